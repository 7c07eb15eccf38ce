' Stand-in for the CAF web services: the operations whose callers expect more than the generic rules
' (an inspection's opening, closing and cancelling with its situation codes, teams and their inspectors,
' regions, per-inspection lists, media and PDF files), worked out from the callers in src/.
' Situation of an inspection (codGddSituacaoFiscaliz): 1 open, 2 started, 3 closed, 4 cancelled, 6 closed in
' part (a criterion suspended).
' tpSituacao of teams, absences and criteria: 1 active, 2 inactive.

Public Module Especiais

    Private Const FISC As String = "nroIntFiscalizacao"
    Private Const EQUIPE As String = "nroIntEquipe"
    Private Const EQFISCAL As String = "nroIntEquipeFiscal"
    Private Const FISCAL As String = "nroIntFiscal"
    Private Const REGIAO As String = "nroIntRegiao"
    Private Const REGEQUIPE As String = "nroIntRegiaoEquipe"
    Private Const MIDIA As String = "nroIntMidia"
    Private Const DESTINO As String = "nroIntDestino"
    Private Const AVALIACAO As String = "nroIntAvaliacao"

    ''' <summary>True when the operation is one of these; res gets the returns.</summary>
    Public Function Executa(ByVal servico As String, ByVal op As String, ByVal args As List(Of XElement), ByRef res As List(Of Object)) As Boolean
        Dim a0 As XElement = args.ElementAtOrDefault(0)
        Dim a1 As XElement = args.ElementAtOrDefault(1)
        res = New List(Of Object)
        Select Case op
            ' ---- inspections ----
            Case "incluiFiscalizacaoFiscal", "incluiFiscalizacaoCoordenador"
                Fiscalizacoes.ConfereGrupos(a0)
                Dim r As XElement = Servicos.Inclui(FISC, a0)
                Dim n As Long = Numero(r, FISC)
                Define(r, "codGddSituacaoFiscaliz", 1)
                Define(r, "dthAbertura", Now)
                Define(r, "anoCodFisc", Now.Year)
                Define(r, "seqCodFisc", n)
                Define(r, "codAnoSeq", Now.Year * 1000000 + n)
                If Numero(r, REGIAO) <> 0 Then Define(r, "anoRegiao", Valor(Busca(REGIAO, Numero(r, REGIAO)), "anoRegiao"))
                Fiscalizacoes.MontaEstrutura(r, a0)
                Fiscalizacoes.DadosCredenciado(r)
                ' an unprogrammed inspection takes its expedients: each is linked (fiscalizacaoExpedienteED),
                ' leaves the distributed ones (situation 2 -> 3) and the first one's distribution is its origin
                For Each ex In r.Elements("expedientes").Select(Function(x) Busca("nroIntExpediente", Numero(x, "nroIntExpediente"))).Where(Function(x) x IsNot Nothing).ToList()
                    r.Add(New XElement("fiscalizacaoExpedienteED", New XElement(FISC, n), New XElement("nroIntExpediente", Valor(ex, "nroIntExpediente")),
                                       New XElement("nroIntFiscalizExpediente", ProximoNumero("nroIntFiscalizExpediente")), New XElement("expedienteED", ex.Nodes())))
                    Define(ex, "codGddSituacaoExpediente", 3)
                    If r.Element("distribuicaoExpedienteEDOrigemFiscalizacao") Is Nothing AndAlso ex.Element("distribuicaoExpedienteDevolNull") IsNot Nothing Then
                        Dim d As New XElement("distribuicaoExpedienteEDOrigemFiscalizacao", ex.Element("distribuicaoExpedienteDevolNull").Nodes())
                        Define(d, "expedienteAux", New XElement("e", ex.Elements().Where(Function(x) Not x.HasElements)))
                        r.Add(d)
                    End If
                Next
                res.Add(r)
            Case "consultaEstruturaFiscalizacao"
                Dim n As Long = Numero(a0, FISC)
                If n <> 0 Then
                    res.Add(Fiscalizacao(a0))
                Else
                    Dim r As XElement = Limpa(a0)
                    ' the type's process groups come first, the provider items' groups after them
                    r.Add(Fiscalizacoes.GruposProcessos(Nothing, Numero(a0, "tpCredenKgid213"), Nothing))
                    r.Add(Fiscalizacoes.Catalogo(Numero(a0, "tpCredenKgid213"), Numero(a0, "tpProfisKgid206"), Nothing))
                    res.Add(r)
                End If
            Case "listaAvaliacoes"
                res.AddRange(Fiscalizacoes.Avaliacoes(Numero(Fiscalizacao(a0), FISC)))
            Case "validaPreenchimentoFormularioFiscal", "validaPreenchimentoFormularioCoordenador"
                Dim f As XElement = Fiscalizacao(a0)
                If Not Aberta(f) Then Throw New ApplicationException("A fiscalização não está aberta.")
                Dim r As New XElement(f)
                Define(r, "codGddSituacaoFiscaliz", Fiscalizacoes.Valida(f))
                Define(r, "dthEncerramento", Now)
                Define(r, "possuiDestinoInfrPendApontSimult", Fiscalizacoes.InfracaoComPendencia(f))
                res.Add(r)
            Case "encerraFiscalizacaoFiscal", "encerraFiscalizacaoCoordenador"
                Dim f As XElement = Fiscalizacao(a0)
                If Not Aberta(f) Then Throw New ApplicationException("A fiscalização não está aberta.")
                Fiscalizacoes.Encerra(f, a1)
            Case "alteraDestinosParaInfracao"
                Dim n As Long = Numero(Fiscalizacao(a0), FISC)
                For Each d In Tabela(DESTINO).Where(Function(x) DaFiscalizacao(x, n))
                    Define(d, "codGddTipoDestino", 3)
                Next
            Case "listaProfissionalResponsavel"
                Dim f As XElement = Fiscalizacao(a0)
                Dim cod As String = If(Vazio(Valor(a0, "codClienteKgid200")), Valor(f, "codClienteKgid200"), Valor(a0, "codClienteKgid200"))
                ' a professional's inspection (no provider) offers only the professional named on it
                For Each p In If(Vazio(cod), f.Elements("credenciadoProfissionalED"), Tabela("k205CodIndiv").Where(Function(x) Valor(x, "k205CodCliente") = cod))
                    Dim pr As New XElement("r", New XElement("credenciadoProfissionalED", p.Nodes()))
                    If p.Element("tipoProfissionalED") IsNot Nothing Then
                        pr.Add(New XElement(p.Element("tipoProfissionalED")))
                        Define(pr, "k228TpProfis", Valor(p.Element("tipoProfissionalED"), "k206TpProfis"))
                    End If
                    res.Add(pr)
                Next
            Case "cargaOfflineFiscal", "cargaOfflineCoordenador"
                Dim f As XElement = Fiscalizacao(a0)
                If Not Aberta(f) Then Throw New ApplicationException("Somente fiscalizações abertas podem ser carregadas para o modo off-line.")
                Define(f, "dthCargaOffline", Now)
                Dim r As XElement = Servicos.Completa(f)
                Dim n As Long = Numero(f, FISC)
                Dim dc As XElement = Tabela("nroIntDadosCredenciado").FirstOrDefault(Function(d) Numero(d, FISC) = n)
                Dim cod As String = Valor(f, "codClienteKgid200")
                If dc IsNot Nothing Then
                    Dim d As New XElement("dadosCredenciadoED", dc.Nodes())
                    For Each p In Tabela("k228SeqTexto").Where(Function(x) Valor(x, "k228CodCliente") = cod)
                        d.Add(New XElement("listaPenalidadeED", New XElement("descricao", Valor(p, "cafPenalidadeDescricao")), New XElement("textoKgid260", Valor(p, "cafPenalidadeTextoKgid260"))))
                    Next
                    Define(r, "dadosCredenciadoED", d)
                End If
                res.Add(r)
            Case "cargaOnline"
                ' the inspection worked offline comes back: its own fields, its evaluations' grades and results
                Dim f As XElement = Fiscalizacao(a0)
                For Each campo In {"dthInicio", "nroIntEquipe", "nroIntFiscalAuxiliar", "codGddSituacaoFiscaliz", "dthEncerramento"}
                    If Not Vazio(Valor(a0, campo)) Then Define(f, campo, Valor(a0, campo))
                Next
                For Each a In a0.Elements("gruposFiscalizados").Elements("itensFiscalizados").Elements("avaliacoes")
                    Dim av As XElement = Busca(AVALIACAO, Numero(a, AVALIACAO))
                    If av Is Nothing Then Continue For
                    For Each campo In {"nroIntTipoGrau", "nroIntTipoResultado"}
                        If a.Element(campo) IsNot Nothing Then Define(av, campo, Valor(a, campo))
                    Next
                Next
                Define(f, "dthCargaOnline", Now)
                res.Add(f)
            Case "getNroFiscalizacaoDistinct"
                res.AddRange(Tabela(Servicos.Chaves("HistoricoFiscalizacao")).Where(Function(h) Confere(h, a0)).Select(Function(h) Numero(h, FISC)).Distinct().Cast(Of Object)())
            Case "consultaPorNroIntFiscalizacao"
                If Not servico.Equals("HistoricoFiscalizacao", StringComparison.OrdinalIgnoreCase) Then res = Nothing : Return False
                ' the inspection's pendência row whose limit is latest (frmAberturaNaoProgComExpediente refuses while it is
                ' ahead), else its own row
                Dim hs = Tabela(Servicos.Chaves("HistoricoFiscalizacao")).Where(Function(h) Numero(h, FISC) = Numero(a0, FISC)).ToList()
                Dim r As XElement = hs.Where(Function(h) Not Vazio(Valor(h, "dthLimitePendencia"))).OrderByDescending(Function(h) Date.Parse(Valor(h, "dthLimitePendencia"))).FirstOrDefault()
                If r Is Nothing Then r = hs.FirstOrDefault(Function(h) Numero(h, AVALIACAO) = 0)
                If r IsNot Nothing Then res.Add(r)
            Case "listaHistFiscalizacao"
                ' as the offline twin (HistoricoFiscalizacaoBD.SuspensoPendenciaEncerramento BuscaHistoricoSuspensoPendencia): the history that the origin
                ' inspection of each of the inspection's expedients of type 3 or 4 left on the asked evaluation's criterion
                Dim origens = Fiscalizacao(a0).Elements("fiscalizacaoExpedienteED").Elements("expedienteED").Where(Function(x) {3L, 4L}.Contains(Numero(x, "codGddTipoExpediente"))).Select(Function(x) Numero(x, "nroIntFiscalizacaoOrigem")).ToList()
                Dim av As XElement = Busca(AVALIACAO, Numero(a0, AVALIACAO))
                Dim crits = {"nroIntCritFiscCreden", "nroIntCritFiscVei", "nroIntCritFiscHab", "nroIntCritFiscCrd", "nroIntCritFiscFpt"}.Where(Function(c) Numero(av, c) <> 0).ToList()
                res.AddRange(Tabela(Servicos.Chaves("HistoricoFiscalizacao")).Where(Function(h) origens.Contains(Numero(h, FISC)) AndAlso
                    crits.Any(Function(c) Numero(Busca(AVALIACAO, Numero(h, AVALIACAO)), c) = Numero(av, c))))
            Case "excluiMidiasFiscalizacao"
                Dim n As Long = Numero(a0, FISC)
                Tabela(MIDIA).RemoveAll(Function(m) Numero(m, FISC) = n)
            Case "cancelaFiscalizacaoFiscal", "cancelaFiscalizacaoCoordenador"
                Dim f As XElement = Fiscalizacao(a0)
                Dim sit As Long = Numero(f, "codGddSituacaoFiscaliz")
                If sit = 3 OrElse sit = 4 OrElse sit = 6 Then Throw New ApplicationException("A fiscalização já está encerrada ou cancelada.")
                Dim canc As XElement = Limpa(a0)
                Dim motivo As XElement = Busca("nroIntMotCancFiscaliz", Numero(a0, "nroIntMotCancFiscaliz"))
                If motivo IsNot Nothing Then Define(canc, "motivoCancelamentoFiscalizacaoED", motivo)
                Define(canc, "dthCancelamento", Now)
                Define(canc, "nomeUsuarioCancelamento", NomeUsuario())
                Define(canc, "codUsuarioCancelamento", Servicos.Usuario)
                Define(f, "cancelamentoFiscalizacao", canc)
                Define(f, "dthCancelamento", Now)
                Define(f, "codGddSituacaoFiscaliz", 4)
            Case "alteraDataInicioDaFiscalizacaoFiscal", "alteraDataInicioDaFiscalizacaoCoordenador"
                Dim f As XElement = Fiscalizacao(a0)
                Define(f, "dthInicio", Valor(a0, "dthInicio"))
                If Numero(f, "codGddSituacaoFiscaliz") = 1 Then Define(f, "codGddSituacaoFiscaliz", 2)
            Case "pesquisaFiscalizacao", "pesquisaFiscalizacaoComAviso"
                ' the filled fields, and the opening / closing periods (dthAbertura..dthAberturaFinal, dthEncerramento..dthEncerramentoFinal)
                res.AddRange(Armazem.Pagina(Tabela(FISC).Where(Function(f) ConferePesquisa(f, a0) AndAlso NoPeriodo(f, a0, "dthAbertura") AndAlso NoPeriodo(f, a0, "dthEncerramento")), a1))
            Case "verificaComplementacao"
                Dim cod As String = Valor(a0, "codClienteKgid200"), doc As String = Valor(a0, "docIdentKgid205")
                Dim fiscs = Tabela(FISC).Where(Function(f) (Not Vazio(cod) AndAlso Valor(f, "codClienteKgid200") = cod) OrElse (Not Vazio(doc) AndAlso Valor(f, "docIdentKgid205") = doc)).Select(Function(f) Numero(f, FISC)).ToList()
                Dim pend As XElement = Tabela(Servicos.Chaves("ComplementacaoFisc")).FirstOrDefault(Function(c) fiscs.Contains(Numero(c, FISC)) AndAlso Numero(c, "tpSituacao") = 1)
                res.Add(If(pend Is Nothing, "", "O credenciado possui complementação pendente na fiscalização " & Valor(Busca(FISC, Numero(pend, FISC)), "codAnoSeq") & ". Deseja continuar?"))
            Case "listaPorFiscalizacao"
                Dim n As Long = Numero(a1, FISC)
                Dim f As XElement = Busca(FISC, n)
                For Each d In Tabela(DESTINO).Where(Function(x) DaFiscalizacao(x, n) AndAlso Confere(x, a0))
                    ' each with the group, item and criterion of its evaluation, as the lists show them
                    Dim r As New XElement(d)
                    Dim av As XElement = Busca(AVALIACAO, Numero(d, AVALIACAO))
                    Dim it As XElement = If(f Is Nothing, Nothing, f.Elements("gruposFiscalizados").Elements("itensFiscalizados").FirstOrDefault(Function(i) Numero(i, "nroIntItemFiscalizado") = Numero(av, "nroIntItemFiscalizado")))
                    Define(r, "descricaoGrupoFiscalizado", If(it Is Nothing, "", Valor(it.Parent, "nomeGrupoFiscalizado")))
                    Define(r, "descricaoItemFiscalizado", If(Valor(it, "descricao"), ""))
                    Define(r, "descricaoCriterio", If(Valor(Busca("nroIntCritFiscCreden", Numero(av, "nroIntCritFiscCreden")), "descricao"), ""))
                    res.Add(r)
                Next
            Case "consultaDestinoPorTipo"
                ' the destination of the given type (enum PENDENCIA, APONTAMENTO, INFRACAO, RELATORIO = types 1 to 4)
                ' on the inspection's evaluation of the criterion
                Dim tipo As Integer = Array.IndexOf({"PENDENCIA", "APONTAMENTO", "INFRACAO", "RELATORIO"}, a1.Value.Trim()) + 1
                Dim n As Long = Numero(a0, FISC), crit As Long = Numero(a0, "nroIntCritFiscCreden")
                Dim avs = Tabela(AVALIACAO).Where(Function(a) Numero(a, FISC) = n AndAlso Numero(a, "nroIntCritFiscCreden") = crit).Select(Function(a) Numero(a, AVALIACAO)).ToList()
                Dim dest As XElement = Tabela(DESTINO).FirstOrDefault(Function(d) avs.Contains(Numero(d, AVALIACAO)) AndAlso Numero(d, "codGddTipoDestino") = tipo)
                ' none yet: an unsaved one (nroIntDestino 0) on that evaluation, which the caller then includes
                If dest Is Nothing AndAlso avs.Count > 0 Then dest = New XElement("d", New XElement(AVALIACAO, avs(0)), New XElement(FISC, n), New XElement("codGddTipoDestino", tipo))
                If dest IsNot Nothing Then res.Add(dest)
            Case "listaMidiasIndRelatorioS"
                Dim n As Long = Numero(a0, FISC)
                res.AddRange(Tabela(MIDIA).Where(Function(m) DaFiscalizacao(m, n) AndAlso Valor(m, "indRelatorio") = "S"))
            Case "alteraListaTipoGrauTipoResultadoFiscal", "alteraListaTipoGrauTipoResultadoCoordenador"
                For Each a In args
                    Dim r As XElement = Registro(AVALIACAO, a)
                    For Each campo In {"nroIntTipoGrau", "nroIntTipoResultado"}
                        If a.Element(campo) IsNot Nothing Then Define(r, campo, Valor(a, campo))
                    Next
                Next
            Case "excluiPDFsFiscalizacao"
                Dim n As Long = Numero(a0, FISC)
                Tabela(Servicos.Chaves("FiscalizacaoPdf")).RemoveAll(Function(p) Numero(p, FISC) = n)

            Case "listaCredenciadoAFiscalizar"
                Dim mun As Long = Numero(a0, "k200CodMunic")
                res.AddRange(Tabela("k200CodCliente").Where(Function(c) mun = 0 OrElse Numero(c, "k200CodMunic") = mun))
            Case "listaProfissionalAFiscalizar"
                ' the professionals inspected on their own: type 14 (frmAberturaFiscalizacaoNova opens any other type as a provider)
                Dim mun As Long = Numero(a0, "k205CodMunic")
                res.AddRange(Tabela("k205CodIndiv").Where(Function(c) (mun = 0 OrElse Numero(c, "k205CodMunic") = mun) AndAlso Numero(c.Element("tipoProfissionalED"), "k206TpProfis") = 14))
            Case "consultaDadosCredenciado"
                Dim cod As String = Cliente(args)
                If cod Is Nothing AndAlso Numero(a0, FISC) <> 0 Then cod = Valor(Fiscalizacao(a0), "codClienteKgid200")
                For Each c In Tabela("k200CodCliente").Where(Function(x) Valor(x, "k200CodCliente") = cod).Take(1)
                    ' the provider with the professionals and vehicles bound to it
                    Dim r As New XElement(c)
                    For Each p In Tabela("k205CodIndiv").Where(Function(x) Valor(x, "k205CodCliente") = cod)
                        Dim tp As XElement = p.Element("tipoProfissionalED")
                        r.Add(New XElement("profissionaisVinculados", New XElement("credenciadoProfissionalED", p.Elements().Where(Function(e) e.Name.LocalName <> "tipoProfissionalED")),
                            New XElement("k228DocIdent", Valor(p, "k205DocIdent")), New XElement("k228SamdTrans", Valor(p, "k228SamdTrans")), New XElement("k228UfDocIdent", Valor(p, "k205UfDocIdent")),
                            New XElement("tipoProfissionalED", New XElement("atividadeProfissionalED", New XElement("k208Nome", Valor(tp, "k206Descricao"))), New XElement("k206TpProfis", Valor(tp, "k206TpProfis")))))
                    Next
                    For Each v In Tabela("nroPlaca").Where(Function(x) Valor(x, "codCliente") = cod)
                        r.Add(New XElement("veiculosVinculados", New XElement("ensinaCNH", Valor(v, "txtEnsinaCnh")), New XElement("k230AnoFab", Valor(v, "ano")), New XElement("k230KmAtual", Valor(v, "kmAtual")),
                            New XElement("k230Marca", Valor(v, "txtMarca")), New XElement("k230Placa", Valor(v, "nroPlaca")), New XElement("txtCategoria", Valor(v, "txtCategoria")), New XElement("vinculacao", Valor(v, "txtVinculacao"))))
                    Next
                    res.Add(r)
                Next
            Case "listaPenalidadesCredenciado"
                Dim cod As String = Cliente(args)
                res.AddRange(Tabela("k228SeqTexto").Where(Function(p) Valor(p, "k228CodCliente") = cod))
            Case "listaPenalidadesCredenciadoProfissional"
                res.AddRange(Tabela("k228SeqTexto").Where(Function(p) Not Vazio(Valor(a0, "k205DocIdent")) AndAlso Valor(p, "k228DocIdent") = Valor(a0, "k205DocIdent") AndAlso Valor(p, "k228UfDocIdent") = Valor(a0, "k205UfDocIdent")))
            Case "listaExpedientesCredenciadoPorTipo"
                ' the provider's complementary-inspection expedients (type 4) in the situations named: EMP distributed (2), NDA not yet distributed (1)
                Dim situacoes = args.Skip(1).Select(Function(s) If(s.Value = "EMP", "2", If(s.Value = "NDA", "1", s.Value))).Where(Function(s) s <> "").ToList()
                res.AddRange(Tabela("nroIntExpediente").Where(Function(e) Confere(e, a0) AndAlso Numero(e, "codGddTipoExpediente") = 4 AndAlso (situacoes.Count = 0 OrElse situacoes.Contains(Valor(e, "codGddSituacaoExpediente")))))
            Case "pesquisaExpedienteDistribuidos"
                res.AddRange(Armazem.Pagina(Tabela("nroIntExpediente").Where(Function(e) Confere(e, a0) AndAlso
                    (a1 Is Nothing OrElse e.Element("distribuicaoExpedienteDevolNull") IsNot Nothing AndAlso Confere(e.Element("distribuicaoExpedienteDevolNull"), a1))), args.ElementAtOrDefault(2)))
            Case "getRelatorioResumoGeralED", "getRelatorioFiscalizacaoPorRegionalED", "getRelatorioFiscalizacaoPorCredenciadoED",
                 "getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED", "getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED",
                 "getRelatorioFiscalizacaoTotalPorTrimestreED", "getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED",
                 "getRelatorioPorItemCriterioED", "getRelatorioProcFisicosExaminadosED", "getRelatorioProcFisicosNaoLocalizadosED"
                res.Add(Relatorios.Monta(op, a0))

            ' ---- complementation of a closed inspection ----
            Case "inclui", "incluiCoordenador"
                If servico.StartsWith("CrdMotivo", StringComparison.OrdinalIgnoreCase) Then
                    Dim gdd As String = If(servico.EndsWith("Liberacao", StringComparison.OrdinalIgnoreCase), "codGddMotLiberacao", "codGddMotRetencao")
                    Dim r As XElement = Servicos.Inclui(Servicos.Chaves(servico), a0)
                    Dim g As XElement = Tabela(gdd).FirstOrDefault(Function(x) Numero(x, gdd) = Numero(r, gdd))
                    If Vazio(Valor(r, "descricao")) AndAlso g IsNot Nothing Then Define(r, "descricao", Valor(g, "descricao"))
                    res.Add(r)
                ElseIf servico.Equals("ItemCredenciado", StringComparison.OrdinalIgnoreCase) Then
                    ' a new item starts active (its screen sends no situation)
                    Dim r As XElement = Servicos.Inclui(Servicos.Chaves(servico), a0)
                    If Vazio(Valor(r, "tpSituacao")) Then Define(r, "tpSituacao", 1)
                    res.Add(r)
                ElseIf servico.Equals("MunicipioCompartilhado", StringComparison.OrdinalIgnoreCase) Then
                    ' the shared municipality keeps its municipality with the region of that year
                    Dim r As XElement = Servicos.Inclui(Servicos.Chaves(servico), a0)
                    Dim m As XElement = Busca("k32CodMunic", Numero(r, "codMunicKgid32"))
                    If m IsNot Nothing Then Define(r, "municipioED", ComRegiao(m, Numero(r, "anoMunicCompartilhado")))
                    res.Add(r)
                ElseIf servico.Equals("ComplementacaoFisc", StringComparison.OrdinalIgnoreCase) Then
                    Fiscalizacao(a0)
                    Dim r As XElement = Servicos.Inclui(Servicos.Chaves(servico), a0)
                    Define(r, "dthInclusao", Now)
                    Define(r, "nomeUsuario", NomeUsuario())
                    Define(r, "inclusaoCoordenador", If(op = "incluiCoordenador", 1, 0))
                    Define(r, "tpSituacao", 1)
                    res.Add(r)
                Else
                    res = Nothing
                    Return False
                End If

            ' ---- teams ----
            Case "adicionaEquipeFiscal"
                Dim r As XElement = Servicos.Inclui(EQUIPE, a0)
                Define(r, "tpSituacao", 1)
                DefineFiscais(r, args.Skip(1))
                res.Add(r)
            Case "ativar"
                Dim r As XElement = Registro(EQUIPE, a0)
                Define(r, "tpSituacao", 1)
                DefineFiscais(r, args.Skip(1))
            Case "desativar"
                Dim r As XElement = Registro(EQUIPE, a0)
                Define(r, "tpSituacao", 2)
                DefineFiscais(r, {})
                Dim n As Long = Numero(r, EQUIPE)
                For Each re In Tabela(REGEQUIPE).Where(Function(x) Numero(x, EQUIPE) = n).ToList()
                    Dim nre As Long = Numero(re, REGEQUIPE)
                    Tabela(Servicos.Chaves("MunicipioRegiaoEquipe")).RemoveAll(Function(m) Numero(m, REGEQUIPE) = nre)
                    Tabela(REGEQUIPE).Remove(re)
                Next
            Case "alteraDescricaoEquipe"
                Define(Registro(EQUIPE, a0), "descricao", Valor(a0, "descricao"))
            Case "substituiFiscal"
                For Each a In args
                    DefineFiscais(Registro(EQUIPE, a), a.Elements("equipeFiscal"))
                Next
            Case "listaHistoricoEquipe"
                res.AddRange(Servicos.Lista(EQFISCAL, a0, a1))
            Case "listaEquipesFiscalizacaoAberta"
                For Each a In args
                    Dim n As Long = Numero(a, EQUIPE)
                    If Tabela(FISC).Any(Function(f) Numero(f, EQUIPE) = n AndAlso Aberta(f)) Then res.Add(Registro(EQUIPE, a))
                Next
            Case "listaPorRegiaoMunicipio"
                Dim nreg As Long = Numero(a0, REGIAO)
                Dim mun As Long = Numero(a1, "codMunicKgid32")
                For Each re In Tabela(REGEQUIPE).Where(Function(x) nreg = 0 OrElse Numero(x, REGIAO) = nreg)
                    Dim nre As Long = Numero(re, REGEQUIPE)
                    If mun <> 0 AndAlso Not Tabela(Servicos.Chaves("MunicipioRegiaoEquipe")).Any(Function(m) Numero(m, REGEQUIPE) = nre AndAlso Numero(m, "codMunicKgid32") = mun) Then Continue For
                    Dim eq As XElement = Busca(EQUIPE, Numero(re, EQUIPE))
                    If eq IsNot Nothing AndAlso Not res.Contains(eq) Then res.Add(eq)
                Next
            Case "getEquipeED"
                Dim n As Long = Numero(a0, FISCAL)
                ' frmCarga asks by the operator (codOperSCA, siglaClienteSCA), not by the inspector's number
                If n = 0 AndAlso TemPreenchido(a0) Then n = Numero(Tabela(FISCAL).FirstOrDefault(Function(x) Confere(x, a0)), FISCAL)
                Dim ef As XElement = Tabela(EQFISCAL).FirstOrDefault(Function(x) Numero(x, FISCAL) = n AndAlso Vazio(Valor(x, "dthFinalVigencia")))
                If ef IsNot Nothing Then res.Add(Busca(EQUIPE, Numero(ef, EQUIPE)))
            Case "listaFiscaisDisponiveisParaEquipe"
                Dim ocupados = Tabela(EQFISCAL).Where(Function(x) Vazio(Valor(x, "dthFinalVigencia"))).Select(Function(x) Numero(x, FISCAL)).ToList()
                res.AddRange(Servicos.Lista(FISCAL, a0, a1).Where(Function(f) Not ocupados.Contains(Numero(f, FISCAL))))

            ' ---- inspectors' absences ----
            Case "verificaFiscalAfastado"
                Dim n As Long = Numero(a0, FISCAL)
                ' frmFiscais shows "Sim" (on leave) when nothing comes back: the inspector comes back only when not on leave
                If Not Tabela("nroIntAfastFiscal").Any(Function(x) Numero(x, FISCAL) = n AndAlso Numero(x, "tpSituacao") <> 2 AndAlso Vigente(x, "dthInicio", "dthFim")) AndAlso Busca(FISCAL, n) IsNot Nothing Then res.Add(Busca(FISCAL, n))
            Case "cancelaAfastamento"
                Dim r As XElement = Registro("nroIntAfastFiscal", a0)
                Define(r, "tpSituacao", 2)
                Define(r, "motivoCancelamento", Valor(a0, "motivoCancelamento"))

            ' ---- regions ----
            Case "alteraRegiao"
                ' municipalities taken out of the region leave the teams of the region too
                Dim r As XElement = Registro(REGIAO, a0)
                Dim fora = a0.Elements("municipiosDesassociados").Select(Function(m) Numero(m, "codMunicKgid32")).ToList()
                Dim regEqs = Tabela(REGEQUIPE).Where(Function(x) Numero(x, REGIAO) = Numero(r, REGIAO)).Select(Function(x) Numero(x, REGEQUIPE)).ToList()
                Tabela(Servicos.Chaves("MunicipioRegiaoEquipe")).RemoveAll(Function(m) regEqs.Contains(Numero(m, REGEQUIPE)) AndAlso fora.Contains(Numero(m, "codMunicKgid32")))
                Dim novo As XElement = Limpa(a0)
                novo.Elements("municipiosDesassociados").Remove()
                Mescla(r, novo)
                res = Nothing
            Case "validaExclusao"
                Dim n As Long = Numero(a0, REGIAO)
                Dim q As Integer = Tabela(REGEQUIPE).Where(Function(x) Numero(x, REGIAO) = n).Count()
                res.Add(If(q > 0, "A região possui " & q & " equipe(s) associada(s).", ""))
            Case "listaHistorico"
                res.AddRange(Tabela(REGIAO).Where(Function(r) Numero(r, "anoRegiao") < Now.Year AndAlso Confere(r, a0)).OrderByDescending(Function(r) Numero(r, "anoRegiao")))
            Case "listaAnoReferencia"
                res.AddRange(Tabela(REGIAO).Select(Function(r) Numero(r, "anoRegiao")).Where(Function(x) x <> 0).Distinct().OrderBy(Function(x) x).Cast(Of Object)())
            Case "geraRegioes"
                Dim origem As Long = Numero(a0, "anoReferencia")
                Dim destinoAno As Integer = Now.Year + 1
                For Each r In Tabela(REGIAO).Where(Function(x) Numero(x, "anoRegiao") = origem).ToList()
                    Dim nova As XElement = Servicos.Inclui(REGIAO, r)
                    Define(nova, "anoRegiao", destinoAno)
                    For Each m In nova.Elements("regiaoMunicipioList")
                        Define(m, REGIAO, Valor(nova, REGIAO))
                    Next
                Next
            Case "listarRegiaoAnoAtualeAnoAnterior", "listarRegiaoAnoAtualeAnoPosterior"
                Dim outro As Integer = If(op.EndsWith("Anterior"), Now.Year - 1, Now.Year + 1)
                res.AddRange(Servicos.Lista(REGIAO, Nothing, a1).Where(Function(r) Numero(r, "anoRegiao") = Now.Year OrElse Numero(r, "anoRegiao") = outro))
            Case "listarMunicipiosDisponiveis"
                Dim ano As Long = Numero(a0, "anoRegiao")
                Dim usados = Tabela(REGIAO).Where(Function(r) ano = 0 OrElse Numero(r, "anoRegiao") = ano).
                    SelectMany(Function(r) r.Elements("regiaoMunicipioList")).Select(Function(m) Numero(m, "codMunicKgid32")).ToList()
                res.AddRange(Tabela("k32CodMunic").Where(Function(m) Not usados.Contains(Numero(m, "k32CodMunic"))))
            Case "validaDesassociacao"
                Dim r As XElement = Limpa(a0)
                Dim mun As Long = Numero(a0, "codMunicKgid32")
                Define(r, "municipioFiscalizacaoAberta", Tabela(FISC).Any(Function(f) Aberta(f) AndAlso MunicipioDe(f) = mun))
                Dim nreg As Long = Numero(a1, REGIAO)
                Dim regEqs = Tabela(REGEQUIPE).Where(Function(x) Numero(x, REGIAO) = nreg).Select(Function(x) Numero(x, REGEQUIPE)).ToList()
                Define(r, "municipioRegiaoEquipe", Tabela(Servicos.Chaves("MunicipioRegiaoEquipe")).Any(Function(m) regEqs.Contains(Numero(m, REGEQUIPE)) AndAlso Numero(m, "codMunicKgid32") = mun))
                res.Add(r)
            ' ---- conclusion of an inspection: one per inspection ----
            Case "salva"
                If Not servico.Equals("ConclusaoFiscalizacao", StringComparison.OrdinalIgnoreCase) Then res = Nothing : Return False
                Dim chave As String = Servicos.Chaves("ConclusaoFiscalizacao")
                Dim n As Long = Numero(a0, FISC)
                Dim r As XElement = If(Busca(chave, Numero(a0, chave)), Tabela(chave).FirstOrDefault(Function(c) n <> 0 AndAlso Numero(c, FISC) = n))
                If r Is Nothing Then
                    r = Servicos.Inclui(chave, a0)
                Else
                    Mescla(r, Limpa(a0))
                End If
                res.Add(r)

            ' ---- inspectors ----
            Case "consultaFiscalDisponivel"
                Dim n As Long = Numero(a0, FISCAL)
                Dim naEquipe As Boolean = Tabela(EQFISCAL).Any(Function(x) Numero(x, FISCAL) = n AndAlso Vazio(Valor(x, "dthFinalVigencia")))
                Dim afastado As Boolean = Tabela("nroIntAfastFiscal").Any(Function(x) Numero(x, FISCAL) = n AndAlso Numero(x, "tpSituacao") <> 2 AndAlso Vigente(x, "dthInicio", "dthFim"))
                If Not naEquipe AndAlso Not afastado AndAlso Busca(FISCAL, n) IsNot Nothing Then res.Add(Busca(FISCAL, n))

            ' ---- sub-criteria associated with a criterion ----
            Case "associa"
                If Not servico.Equals("SubCriterioFisc", StringComparison.OrdinalIgnoreCase) Then res = Nothing : Return False
                If a0 Is Nothing Then Return True
                Dim crit As Long = Numero(a0, "nroIntCriterio"), tp As Long = Numero(a0, "tipoProcesso"), ta As Long = Numero(a0, "tipoAssociacao")
                Dim chave As String = Servicos.Chaves("Associacao")
                Tabela(chave).RemoveAll(Function(x) Numero(x, "nroIntCriterio") = crit AndAlso Numero(x, "tipoProcesso") = tp AndAlso Numero(x, "tipoAssociacao") = ta)
                For Each a In args.Where(Function(x) Numero(x, "nroIntSubCriterioFisc") <> 0)
                    Dim r As XElement = Servicos.Inclui(chave, a)
                    Define(r, "tpSituacao", 1)
                Next
            Case "listaAtivos"
                Dim crit As Long = Numero(a0, "nroIntCriterio"), tp As Long = Numero(a0, "tipoProcesso"), ta As Long = Numero(a0, "tipoAssociacao")
                Dim links = Tabela(Servicos.Chaves("Associacao"))
                For Each sc In Armazem.Pagina(Tabela(Servicos.Chaves("SubCriterioFisc")).Where(Function(x) Numero(x, "tpSituacao") <> 2), a1)
                    Dim nsc As Long = Numero(sc, "nroIntSubCriterioFisc")
                    Dim c As New XElement(sc)
                    ' linked to the criterion, process type and association type asked (frmSubCritAssocCritFisc's tick)
                    Dim meu As XElement = links.FirstOrDefault(Function(x) Numero(x, "nroIntSubCriterioFisc") = nsc AndAlso Numero(x, "nroIntCriterio") = crit AndAlso Numero(x, "tipoProcesso") = tp AndAlso Numero(x, "tipoAssociacao") = ta)
                    Define(c, "possuiAssociacao", meu IsNot Nothing)
                    Define(c, "possuiAssociacaoAtiva", meu IsNot Nothing)
                    If meu IsNot Nothing Then Define(c, "nroIntCriterioFixo", Valor(meu, "nroIntCriterioFixo"))
                    res.Add(c)
                Next

            ' ---- release / retention reasons of deposits ----
            Case "listaGddMotivosLiberacao", "listaGddMotivosRetencao"
                Dim gdd As String = If(op.EndsWith("Liberacao"), "codGddMotLiberacao", "codGddMotRetencao")
                Dim usados = Tabela(If(op.EndsWith("Liberacao"), "nroIntMotLiberacaoCrd", "nroIntMotRetencaoCrd")).Select(Function(x) Numero(x, gdd)).ToList()
                res.AddRange(Tabela(gdd).Where(Function(x) Not usados.Contains(Numero(x, gdd))))
            Case "alteraQuantidade"
                Dim chave As String = Servicos.Chaves(servico)
                Dim r As XElement = Registro(chave, a0)
                Define(r, "qtdItem", Valor(a0, "qtdItem"))
                Dim n As Long = Numero(r, chave)
                Dim c As New XElement(r)
                Define(c, "exibeMsg", Not Associacoes(chave).Any(Function(x) Numero(x, chave) = n))
                res.Add(c)

            ' ---- teams and regions ----
            Case "listaRegiaoPorEquipe"
                Dim n As Long = Numero(a1, EQUIPE)
                Dim ids = Tabela(REGEQUIPE).Where(Function(x) Numero(x, EQUIPE) = n).Select(Function(x) Numero(x, REGIAO)).ToList()
                res.AddRange(Tabela(REGIAO).Where(Function(r) ids.Contains(Numero(r, REGIAO)) AndAlso Confere(r, a0)))
            Case "consultaPorRegiaoEquipe"
                Dim re As XElement = Tabela(REGEQUIPE).FirstOrDefault(Function(x) Numero(x, EQUIPE) = Numero(a0, EQUIPE) AndAlso Numero(x, REGIAO) = Numero(a0, REGIAO))
                If re IsNot Nothing Then
                    Dim c As New XElement(re)
                    Dim nre As Long = Numero(re, REGEQUIPE)
                    c.Elements("municipioRegiaoEquipeList").Remove()
                    For Each m In Tabela(Servicos.Chaves("MunicipioRegiaoEquipe")).Where(Function(x) Numero(x, REGEQUIPE) = nre)
                        Dim item As New XElement("municipioRegiaoEquipeList", m.Nodes())
                        Dim mun As XElement = Busca("k32CodMunic", Numero(m, "codMunicKgid32"))
                        If mun IsNot Nothing Then Define(item, "codMunicENomeMunic", Valor(mun, "k32CodMunic") & " - " & Valor(mun, "k32NomeMunic"))
                        c.Add(item)
                    Next
                    res.Add(c)
                End If
            Case "listaMunicipiosNaoCompartilhadosPorAno"
                Dim ano As Long = CLng(Val(a1.Value))
                Dim usados = Tabela(Servicos.Chaves("MunicipioCompartilhado")).Where(Function(x) Numero(x, "anoMunicCompartilhado") = ano).Select(Function(x) Numero(x, "codMunicKgid32")).ToList()
                res.AddRange(Tabela("k32CodMunic").Where(Function(m) Not usados.Contains(Numero(m, "k32CodMunic"))).Select(Function(m) ComRegiao(m, ano)))

            Case Else
                If Associa(servico, op, args, res) Then Return True
                res = Nothing
                Return False
        End Select
        Return True
    End Function

    ''' <summary>Item kind of an association, by a word in the operation's name (else the service's kind).</summary>
    Private ReadOnly ItensAssociacao As String(,) = {
        {"MotivoRetencao", "nroIntMotRetencaoCrd"}, {"MotivoLiberacao", "nroIntMotLiberacaoCrd"},
        {"CriterioItem", "nroIntCritFiscCreden"}, {"CriteriosItem", "nroIntCritFiscCreden"}, {"CriteriosSemItem", "nroIntCritFiscCreden"},
        {"TipoServico", "k154CodServ"}, {"TipoProcesso", "k83TipoProcesso"}, {"TipoCriterio", "k83TipoProcesso"}}

    ''' <summary>The links of one association kind: each holds the owner's key and the item's fields as sent.</summary>
    Public Function Associacoes(ByVal campoItem As String) As List(Of XElement)
        Return Tabela("assoc>" & campoItem)
    End Function

    ''' <summary>associaX(owner, items…) replaces the owner's links; listaXAssociado(s)(owner) gives
    ''' the linked items; listaXDisponive(l|is)(owner) the items not linked to it; listaCriteriosSemItem
    ''' the criteria linked to no item.</summary>
    Private Function Associa(ByVal servico As String, ByVal op As String, ByVal args As List(Of XElement), ByVal res As List(Of Object)) As Boolean
        Dim campoItem As String = Nothing
        For i As Integer = 0 To ItensAssociacao.GetUpperBound(0)
            If op.Contains(ItensAssociacao(i, 0)) Then campoItem = ItensAssociacao(i, 1) : Exit For
        Next
        If campoItem Is Nothing AndAlso Servicos.Chaves.ContainsKey(servico) Then campoItem = Servicos.Chaves(servico)
        If campoItem Is Nothing Then Return False
        Dim links As List(Of XElement) = Associacoes(campoItem)
        Dim a0 As XElement = args.ElementAtOrDefault(0)
        If op = "listaCriteriosSemItem" Then
            Dim ligados = links.Select(Function(x) Numero(x, campoItem)).ToList()
            ' the item sent along (itemCredenciadoED) is the one asking, not a filter
            Dim filtro As New XElement(a0)
            filtro.Elements("itemCredenciadoED").Remove()
            res.AddRange(Armazem.Pagina(Tabela(campoItem).Where(Function(c) Not ligados.Contains(Numero(c, campoItem)) AndAlso Confere(c, filtro)), args.ElementAtOrDefault(1)))
            Return True
        End If
        Dim campoDono As String = DonoDe(a0, campoItem)
        If campoDono Is Nothing Then Return False
        Dim dono As String = Valor(a0, campoDono)
        If op.StartsWith("associa") Then
            links.RemoveAll(Function(x) Valor(x, campoDono) = dono)
            For Each item In args.Skip(1).Where(Function(x) Not Vazio(Valor(x, campoItem)))
                Dim link As XElement = Limpa(item)
                Define(link, campoDono, dono)
                links.Add(link)
            Next
            ' a criterion associated with an item belongs to it (nroIntItemCreden, shown as itemCredenciadoED)
            If campoItem = "nroIntCritFiscCreden" AndAlso campoDono = "nroIntItemCreden" Then
                For Each c In Tabela(campoItem)
                    If Valor(c, campoDono) = dono Then Define(c, campoDono, Nothing)
                    If links.Any(Function(x) Valor(x, campoDono) = dono AndAlso Valor(x, campoItem) = Valor(c, campoItem)) Then Define(c, campoDono, dono)
                Next
            End If
            Return True
        End If
        Dim meus = links.Where(Function(x) Valor(x, campoDono) = dono).ToList()
        If op.StartsWith("lista") AndAlso (op.Contains("Associado") OrElse op = "listaCriteriosItemCredenciado") Then
            For Each link In meus
                Dim item As XElement = Tabela(campoItem).FirstOrDefault(Function(x) Valor(x, campoItem) = Valor(link, campoItem))
                Dim r As New XElement(If(item, link))
                If item IsNot Nothing Then Mescla(r, New XElement("r", link.Elements().Where(Function(e) e.Name.LocalName <> campoDono AndAlso Not Vazio(e.Value))))
                res.Add(r)
            Next
            Return True
        End If
        If op.StartsWith("lista") AndAlso op.Contains("Disponive") Then
            Dim ligados = meus.Select(Function(x) Valor(x, campoItem)).ToList()
            res.AddRange(Tabela(campoItem).Where(Function(x) Not ligados.Contains(Valor(x, campoItem))))
            Return True
        End If
        Return False
    End Function

    ''' <summary>The owner's key: the first filled field of the argument that is a known record key.</summary>
    Private Function DonoDe(ByVal a As XElement, ByVal campoItem As String) As String
        If a Is Nothing Then Return Nothing
        Dim chaves = Servicos.Chaves.Values.ToList()
        Dim e As XElement = a.Elements().FirstOrDefault(Function(x) x.Name.LocalName <> campoItem AndAlso Not x.HasElements AndAlso Not Vazio(x.Value) AndAlso chaves.Contains(x.Name.LocalName))
        Return If(e Is Nothing, Nothing, e.Name.LocalName)
    End Function

    ''' <summary>A copy of a municipality with the region of the year that holds it.</summary>
    Private Function ComRegiao(ByVal m As XElement, ByVal ano As Long) As XElement
        Dim c As New XElement(m)
        Dim cod As Long = Numero(m, "k32CodMunic")
        Dim r As XElement = Tabela(REGIAO).FirstOrDefault(Function(x) Numero(x, "anoRegiao") = ano AndAlso x.Elements("regiaoMunicipioList").Any(Function(rm) Numero(rm, "codMunicKgid32") = cod))
        If r IsNot Nothing Then
            Define(c, REGIAO, Valor(r, REGIAO))
            Define(c, "codigoRegiao", Valor(r, "codRegiao"))
            Define(c, "descricaoRegiao", Valor(r, "descricao"))
            Define(c, "codMunSedeRegiao", Valor(r, "codMunicSede"))
        End If
        Return c
    End Function

    ''' <summary>The stored record with the key the argument carries; a fault when there is none.</summary>
    Public Function Registro(ByVal chave As String, ByVal a As XElement) As XElement
        Dim r As XElement = Busca(chave, Numero(a, chave))
        If r Is Nothing Then Throw New ApplicationException("Registro " & chave & "=" & Valor(a, chave) & " não encontrado.")
        Return r
    End Function

    ''' <summary>The provider's code in any argument (k200CodCliente, codClienteKgid200 or codCliente).</summary>
    Private Function Cliente(ByVal args As List(Of XElement)) As String
        For Each a In args
            For Each campo In {"k200CodCliente", "codClienteKgid200", "codCliente"}
                If Not Vazio(Valor(a, campo)) Then Return Valor(a, campo)
            Next
        Next
        Return Nothing
    End Function

    Private Function Fiscalizacao(ByVal a As XElement) As XElement
        Return Registro(FISC, a)
    End Function

    ''' <summary>With campo and campo & "Final" both in the filter, the record's date must fall between them (days).</summary>
    Private Function NoPeriodo(ByVal r As XElement, ByVal filtro As XElement, ByVal campo As String) As Boolean
        Dim ini, fim, v As Date
        If Not (Date.TryParse(Valor(filtro, campo), ini) AndAlso Date.TryParse(Valor(filtro, campo & "Final"), fim)) Then Return True
        Return Date.TryParse(Valor(r, campo), v) AndAlso v.Date >= ini.Date AndAlso v.Date <= fim.Date
    End Function

    ''' <summary>The search fields of pesquisaFiscalizacao that are not stored as such: the municipality
    ''' (MunicipioDe), the region holding it, the inspector and the team (the
    ''' inspection's own or those of its expedients' distribution); the other filled fields as Confere.</summary>
    Private Function ConferePesquisa(ByVal f As XElement, ByVal filtro As XElement) As Boolean
        If filtro Is Nothing Then Return True
        Dim fl As New XElement(filtro)
        For Each campo In {"codMunicipioPesquisa", REGIAO, "anoRegiao", "nroIntFiscalAuxiliar", EQUIPE}
            fl.Elements(campo).Remove()
        Next
        If Not Confere(f, fl) Then Return False
        Dim mun As Long = MunicipioDe(f)
        If Numero(filtro, "codMunicipioPesquisa") <> 0 AndAlso Numero(filtro, "codMunicipioPesquisa") <> mun Then Return False
        If Numero(filtro, REGIAO) <> 0 Then
            Dim reg As XElement = Busca(REGIAO, Numero(filtro, REGIAO))
            If reg Is Nothing OrElse Not reg.Elements("regiaoMunicipioList").Any(Function(l) Numero(l, "codMunicKgid32") = mun) Then Return False
        End If
        Dim dist As XElement = f.Element("distribuicaoExpedienteEDOrigemFiscalizacao")
        Dim fis As Long = Numero(filtro, "nroIntFiscalAuxiliar"), eq As Long = Numero(filtro, EQUIPE)
        If fis <> 0 AndAlso Numero(f, "nroIntFiscalAuxiliar") <> fis AndAlso Numero(dist, FISCAL) <> fis Then Return False
        If eq <> 0 AndAlso Numero(f, EQUIPE) <> eq AndAlso Numero(dist, EQUIPE) <> eq Then Return False
        Return True
    End Function

    ''' <summary>An inspection's municipality: its own, else its provider's, else that of the professional named on it at opening.</summary>
    Public Function MunicipioDe(ByVal f As XElement) As Long
        If Numero(f, "codMunicKgid32") <> 0 Then Return Numero(f, "codMunicKgid32")
        Dim cod As String = Valor(f, "codClienteKgid200")
        If Vazio(cod) Then Return Numero(f.Element("credenciadoProfissionalED"), "k205CodMunic")
        Return Numero(Tabela("k200CodCliente").FirstOrDefault(Function(c) Valor(c, "k200CodCliente") = cod), "k200CodMunic")
    End Function

    ''' <summary>The signed-in user's name: that of the inspector whose codOperSCA is the user's.</summary>
    Private Function NomeUsuario() As String
        Return Valor(Tabela(FISCAL).FirstOrDefault(Function(x) Valor(x, "codOperSCA") = Servicos.Usuario), "nomeFiscal")
    End Function

    Private Function Aberta(ByVal f As XElement) As Boolean
        Dim s As Long = Numero(f, "codGddSituacaoFiscaliz")
        Return s = 1 OrElse s = 2
    End Function

    Private Function Vigente(ByVal r As XElement, ByVal inicio As String, ByVal fim As String) As Boolean
        Dim di, df As Date
        If Date.TryParse(Valor(r, inicio), di) AndAlso di.Date > Today Then Return False
        If Date.TryParse(Valor(r, fim), df) AndAlso df.Year > 1 AndAlso df.Date < Today Then Return False
        Return True
    End Function

    ''' <summary>A destination or medium belongs to an inspection directly or through its evaluation.</summary>
    Private Function DaFiscalizacao(ByVal r As XElement, ByVal n As Long) As Boolean
        If Numero(r, FISC) = n Then Return True
        Dim av As XElement = r.Element("avaliacaoED")
        If av IsNot Nothing AndAlso Numero(av, FISC) = n Then Return True
        Dim na As Long = Numero(r, AVALIACAO)
        If na = 0 AndAlso av IsNot Nothing Then na = Numero(av, AVALIACAO)
        Dim a As XElement = If(na = 0, Nothing, Busca(AVALIACAO, na))
        Return a IsNot Nothing AndAlso Numero(a, FISC) = n
    End Function

    ''' <summary>Replaces a team's inspectors: the current links end today, the given ones start
    ''' (a link kept unchanged stays as it is), and the team's equipeFiscal list shows the current ones.</summary>
    Private Sub DefineFiscais(ByVal eq As XElement, ByVal fiscais As IEnumerable(Of XElement))
        Dim n As Long = Numero(eq, EQUIPE)
        Dim novos = fiscais.Where(Function(f) f IsNot Nothing).Select(Function(f) Numero(f, FISCAL)).Where(Function(x) x <> 0).Distinct().ToList()
        Dim atuais = Tabela(EQFISCAL).Where(Function(x) Numero(x, EQUIPE) = n AndAlso Vazio(Valor(x, "dthFinalVigencia"))).ToList()
        For Each ef In atuais
            If novos.Contains(Numero(ef, FISCAL)) Then
                novos.Remove(Numero(ef, FISCAL))
            Else
                Define(ef, "dthFinalVigencia", Now)
            End If
        Next
        For Each nf In novos
            Dim ef As New XElement("r")
            Define(ef, EQUIPE, n)
            Define(ef, FISCAL, nf)
            Define(ef, "dthInicioVigencia", Now)
            Define(ef, EQFISCAL, ProximoNumero(EQFISCAL))
            Tabela(EQFISCAL).Add(ef)
        Next
        eq.Elements("equipeFiscal").Remove()
        For Each ef In Tabela(EQFISCAL).Where(Function(x) Numero(x, EQUIPE) = n AndAlso Vazio(Valor(x, "dthFinalVigencia")))
            Dim item As New XElement("equipeFiscal", ef.Nodes())
            Dim fis As XElement = Busca(FISCAL, Numero(ef, FISCAL))
            If fis IsNot Nothing Then item.Add(New XElement("fiscalED", fis.Nodes()))
            eq.Add(item)
        Next
    End Sub

End Module
