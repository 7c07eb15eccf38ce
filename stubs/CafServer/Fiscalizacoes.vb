' Stand-in for the CAF web services: an inspection's structure (groups, items, criteria and their
' evaluations), its validation before closing, its closing and the history it leaves, as the callers
' in src/ (frmSelGrupoItemCrit, frmGeral, frmIdentificacao, frmListarResponsavel, Modulo.HistoricoFiscalizacao) use them.

Public Module Fiscalizacoes

    Private Const FISC As String = "nroIntFiscalizacao"
    Private Const AVAL As String = "nroIntAvaliacao"
    Private Const ITEMCRED As String = "nroIntItemCreden"
    Private Const CRIT As String = "nroIntCritFiscCreden"

    ''' <summary>Groups, items and criteria offered for a provider type (tpCredenKgid213, or
    ''' tpProfisKgid206 for professionals), from the provider items and their criteria; the selection
    ''' (groups/items/criteria named by descricao, as frmSelGrupoItemCrit sends it) narrows it down.</summary>
    Public Function Catalogo(ByVal tpCreden As Long, ByVal tpProfis As Long, ByVal selecao As XElement) As List(Of XElement)
        Dim grupos As New List(Of XElement)
        Dim itens = Tabela(ITEMCRED).Where(Function(i) Numero(i, "tpSituacao") <> 2 AndAlso
                        ((tpCreden <> 0 AndAlso (Numero(i, "tpCredenKgid213") = tpCreden OrElse Numero(i, "codTipoCredenciado") = tpCreden)) OrElse
                         (tpProfis <> 0 AndAlso Numero(i, "tpProfisKgid206") = tpProfis)))
        For Each item In itens
            ' provider items are inspected in the group "Verificações" (the item's own generic group is a
            ' category; the reports take any other group for a process group, Modulo.RelatorioProcIntOnLine, Modulo.ItemFiscalizacao,
            ' Modulo.RelatorioPossiveisInfracoesOff and Modulo.RelatorioPossiveisInfracoesOn)
            Dim nomeGrupo As String = "Verificações"
            Dim selItem As XElement = Nothing
            If selecao IsNot Nothing AndAlso selecao.Elements("gruposFiscalizados").Any() Then
                selItem = selecao.Elements("gruposFiscalizados").Where(Function(g) Valor(g, "nomeGrupoFiscalizado") = nomeGrupo).
                    SelectMany(Function(g) g.Elements("itensFiscalizados")).FirstOrDefault(Function(x) Valor(x, "descricao") = Valor(item, "descricao"))
                If selItem Is Nothing Then Continue For
            End If
            Dim nItem As Long = Numero(item, ITEMCRED)
            Dim links = Especiais.Associacoes(CRIT).Where(Function(l) Numero(l, ITEMCRED) = nItem).ToList()
            Dim ligados = links.Select(Function(l) Numero(l, CRIT)).ToList()
            Dim criterios = Tabela(CRIT).Where(Function(c) Numero(c, "tpSituacao") <> 2 AndAlso (Numero(c, ITEMCRED) = nItem OrElse ligados.Contains(Numero(c, CRIT)))).ToList()
            If selItem IsNot Nothing AndAlso selItem.Elements("criterioFiscalizacaoCredenciado").Any() Then
                Dim nomes = selItem.Elements("criterioFiscalizacaoCredenciado").Select(Function(c) Valor(c, "descricao")).ToList()
                criterios = criterios.Where(Function(c) nomes.Contains(Valor(c, "descricao"))).ToList()
            End If
            Dim grupo As XElement = grupos.FirstOrDefault(Function(g) Valor(g, "nomeGrupoFiscalizado") = nomeGrupo)
            If grupo Is Nothing Then
                grupo = New XElement("gruposFiscalizados", New XElement("nomeGrupoFiscalizado", nomeGrupo))
                grupos.Add(grupo)
            End If
            Dim it As New XElement("itensFiscalizados", New XElement("descricao", Valor(item, "descricao")), New XElement(ITEMCRED, nItem))
            For Each c In criterios
                ' the criterion as the item shows it carries the help of its association with the item
                Dim ce As New XElement("criterioFiscalizacaoCredenciado", c.Nodes())
                Dim ajuda As String = Valor(links.FirstOrDefault(Function(l) Numero(l, CRIT) = Numero(c, CRIT)), "ajuda")
                If Not Vazio(ajuda) Then Define(ce, "ajuda", ajuda)
                it.Add(ce)
            Next
            grupo.Add(it)
        Next
        Return grupos
    End Function

    ''' <summary>Before opening: the module's forms read every opened inspection's groups (frmBase), so an
    ''' inspection that would get none (no item of its provider type, no process group) is refused.</summary>
    Public Sub ConfereGrupos(ByVal f As XElement)
        Dim tpCreden As Long = Numero(f, "tpCredenKgid213"), tpProfis As Long = Numero(f, "tpProfisKgid206")
        If tpCreden = 0 AndAlso tpProfis = 0 Then tpCreden = Numero(Tabela("k200CodCliente").FirstOrDefault(Function(c) Valor(c, "k200CodCliente") = Valor(f, "codClienteKgid200")), "k200TpCreden")
        If Catalogo(tpCreden, tpProfis, f).Count > 0 OrElse GruposProcessos(f, tpCreden, f).Count > 0 Then Exit Sub
        Throw New ApplicationException("A fiscalização de " & If(Vazio(Valor(f, "codClienteKgid200")), Valor(f, "docIdentKgid205"), Valor(f, "codClienteKgid200")) &
            " não foi aberta: não há itens de fiscalização do tipo " & Valor(Busca("codTipoCredenciado", If(tpCreden <> 0, tpCreden, tpProfis)), "descricao") &
            ". Cadastre os itens e os seus critérios antes de abrir a fiscalização.")
    End Sub

    ''' <summary>On opening: the inspection gets its groups and items (numbered) and one evaluation per criterion.</summary>
    Public Sub MontaEstrutura(ByVal f As XElement, ByVal selecao As XElement)
        Dim tpCreden As Long = Numero(f, "tpCredenKgid213"), tpProfis As Long = Numero(f, "tpProfisKgid206")
        If tpCreden = 0 AndAlso tpProfis = 0 Then
            Dim cred As XElement = Tabela("k200CodCliente").FirstOrDefault(Function(c) Valor(c, "k200CodCliente") = Valor(f, "codClienteKgid200"))
            tpCreden = Numero(cred, "k200TpCreden")
            If tpCreden <> 0 Then Define(f, "tpCredenKgid213", tpCreden)
        End If
        Dim n As Long = Numero(f, FISC)
        f.Elements("gruposFiscalizados").Remove()
        ' the provider's items (one evaluation per criterion), then the process groups (evaluations built with them)
        For Each g In Catalogo(tpCreden, tpProfis, selecao).Concat(GruposProcessos(f, tpCreden, selecao))
            Dim ng As Long = ProximoNumero("nroIntGrupoFiscalizado")
            Define(g, "nroIntGrupoFiscalizado", ng)
            Define(g, FISC, n)
            For Each it In g.Elements("itensFiscalizados")
                Dim ni As Long = ProximoNumero("nroIntItemFiscalizado")
                Define(it, "nroIntItemFiscalizado", ni)
                Define(it, "nroIntGrupoFiscalizado", ng)
                Define(it, FISC, n)
                For Each c In it.Elements("criterioFiscalizacaoCredenciado")
                    Dim a As New XElement("r")
                    Define(a, FISC, n)
                    Define(a, "nroIntItemFiscalizado", ni)
                    Define(a, CRIT, Valor(c, CRIT))
                    Define(a, "codGddTipoAvaliacao", Valor(c, "codGddTipoAvaliacao"))
                    Define(a, "ajuda", Valor(c, "ajuda"))
                    a.Add(New XElement("criterioFiscalizacaoCredenciadoED", c.Nodes()))
                    Define(a, AVAL, ProximoNumero(AVAL))
                    Tabela(AVAL).Add(a)
                Next
                For Each a In it.Elements("avaliacoes").ToList()
                    Dim r As New XElement("r", a.Nodes())
                    Define(r, FISC, n)
                    Define(r, "nroIntItemFiscalizado", ni)
                    Define(r, AVAL, ProximoNumero(AVAL))
                    Tabela(AVAL).Add(r)
                    a.Remove()
                Next
            Next
            f.Add(g)
        Next
    End Sub

    ''' <summary>Process groups by provider type (frmGeral): the criterion kind (its key, the element
    ''' that shows it in an evaluation), what its criteria are associated with (process types,
    ''' services, deposit release/retention reasons), the field that ties the provider's processes to
    ''' that, the group's name and quantity of processes, the sub-criteria association type
    ''' (frmAssociacaoCritFisc), and as the structure query shows the group (frmConGrupoItemCrit,
    ''' frmRelPorItemCriterio): its one item's name and the item's list of criteria. CDV is left out:
    ''' frmGeral shows no CDV criterion.</summary>
    Private ReadOnly TiposProcesso As String(,) = {
        {"5", "nroIntCritFiscVei", "veiCriterioFiscalizacaoED", "k83TipoProcesso", "k83TipoProcesso", "k83Descricao", "k83QtdItem", "1", "Processo - CRVA", "veiCriterioFiscalizacao"},
        {"20", "nroIntCritFiscFpt", "criterioFiscFptED", "k83TipoProcesso", "k83TipoProcesso", "k83Descricao", "k83QtdItemFpt", "5", "Autorizações - FPT", "fptCriterioFiscalizacao"},
        {"1", "nroIntCritFiscHab", "habCriterioFiscalizacaoED", "k154CodServ", "k154CodServ", "k154Desc", "k154QtdItem", "2", "Renach - CFC", "habCriterioFiscalizacao"},
        {"10", "nroIntCritFiscCrd", "crdCriterioFiscalizacaoED", "nroIntMotLiberacaoCrd", "codGddMotLiberacao", "descricao", "", "4", "Processo - CRD", "crdCriterioFiscalizacao"},
        {"10", "nroIntCritFiscCrd", "crdCriterioFiscalizacaoED", "nroIntMotRetencaoCrd", "codGddMotRetencao", "descricao", "", "3", "Processo - CRD", "crdCriterioFiscalizacao"}}

    ''' <summary>On opening: one group per process type (service, deposit reason) that has active
    ''' criteria of the provider's type associated, named by it, holding the provider's latest processes
    ''' of it (as many as the type says; seed kind nroIntProcessoCreden) as items, each with one evaluation
    ''' per criterion and one per active sub-criterion associated with that criterion and type (each
    ''' showing the criterion). The opening dialog does not list processes: a selection naming process
    ''' groups keeps only those. Without an inspection (f Nothing, the structure query) each group holds
    ''' one item, named for its kind, listing the criteria.</summary>
    Public Function GruposProcessos(ByVal f As XElement, ByVal tpCreden As Long, ByVal selecao As XElement) As List(Of XElement)
        Dim grupos As New List(Of XElement)
        Dim cod As String = Valor(f, "codClienteKgid200")
        For i As Integer = 0 To TiposProcesso.GetUpperBound(0)
            If CLng(TiposProcesso(i, 0)) <> tpCreden Then Continue For
            Dim chaveCrit As String = TiposProcesso(i, 1), assoc As String = TiposProcesso(i, 3), liga As String = TiposProcesso(i, 4)
            Dim tpAssoc As String = TiposProcesso(i, 7), campoQtd As String = TiposProcesso(i, 6), elemento As String = TiposProcesso(i, 2)
            Dim links = Especiais.Associacoes(assoc).Where(Function(l) Numero(l, chaveCrit) <> 0).ToList()
            For Each tipo In Tabela(assoc).Where(Function(t) links.Any(Function(l) Valor(l, assoc) = Valor(t, assoc))).ToList()
                Dim nome As String = Valor(tipo, TiposProcesso(i, 5))
                If Vazio(nome) Then nome = Valor(Busca(liga, Numero(tipo, liga)), "descricao")
                Dim meus = links.Where(Function(l) Valor(l, assoc) = Valor(tipo, assoc)).ToList()
                Dim criterios = Tabela(chaveCrit).Where(Function(c) Numero(c, "tpSituacao") <> 2 AndAlso meus.Any(Function(l) Valor(l, chaveCrit) = Valor(c, chaveCrit))).ToList()
                Dim qtd As Integer = If(campoQtd = "", Integer.MaxValue, CInt(Numero(tipo, campoQtd)))
                Dim processos = Tabela("nroIntProcessoCreden").Where(Function(p) Valor(p, "codCliente") = cod AndAlso Valor(p, liga) = Valor(tipo, liga)).
                    OrderByDescending(Function(p) Numero(p, "nroIntProcessoCreden")).Take(qtd).ToList()
                ' the criteria as shown carry the help of their association with the type
                Dim copias = criterios.Select(Function(c) New XElement(elemento, c.Elements().Where(Function(e) Not e.HasElements))).ToList()
                For Each ce In copias
                    Dim link As XElement = meus.First(Function(l) Valor(l, chaveCrit) = Valor(ce, chaveCrit))
                    If Not Vazio(Valor(link, "ajuda")) Then Define(ce, "ajuda", Valor(link, "ajuda"))
                Next
                If f Is Nothing AndAlso copias.Count > 0 Then
                    grupos.Add(New XElement("gruposFiscalizados", New XElement("nomeGrupoFiscalizado", nome), New XElement("itensFiscalizados",
                        New XElement("descricao", TiposProcesso(i, 8)), copias.Select(Function(ce) New XElement(TiposProcesso(i, 9), ce.Nodes())))))
                End If
                If criterios.Count = 0 OrElse processos.Count = 0 Then Continue For
                Dim g As New XElement("gruposFiscalizados", New XElement("nomeGrupoFiscalizado", nome))
                If liga = "k154CodServ" Then Define(g, "codServico", Valor(tipo, liga))
                For Each p In processos
                    Dim it As New XElement("itensFiscalizados", p.Elements().Where(Function(e) e.Name.LocalName <> "nroIntProcessoCreden" AndAlso e.Name.LocalName <> "codCliente" AndAlso e.Name.LocalName <> liga))
                    For Each ce In copias
                        Dim nc As Long = Numero(ce, chaveCrit)
                        Dim a As New XElement("avaliacoes")
                        Define(a, chaveCrit, nc)
                        Define(a, "codGddTipoAvaliacao", Valor(ce, "codGddTipoAvaliacao"))
                        Define(a, "ajuda", Valor(ce, "ajuda"))
                        a.Add(New XElement(ce))
                        it.Add(a)
                        For Each sc In Tabela("nroIntSubCritAssocCrit").Where(Function(x) Numero(x, "nroIntCriterio") = nc AndAlso Valor(x, "tipoProcesso") = Valor(tipo, assoc) AndAlso Valor(x, "tipoAssociacao") = tpAssoc).ToList()
                            Dim subc As XElement = Busca("nroIntSubCriterioFisc", Numero(sc, "nroIntSubCriterioFisc"))
                            If subc Is Nothing OrElse Numero(sc, "tpSituacao") = 2 OrElse Numero(subc, "tpSituacao") = 2 Then Continue For
                            Dim s As New XElement("avaliacoes")
                            Define(s, chaveCrit, nc)
                            Define(s, "codGddTipoAvaliacao", 1)
                            Define(s, "nroIntSubCritAssocCrit", Valor(sc, "nroIntSubCritAssocCrit"))
                            s.Add(New XElement(ce))
                            s.Add(New XElement("subCritAssocCritED", New XElement("nroIntSubCritAssocCrit", Valor(sc, "nroIntSubCritAssocCrit")),
                                               New XElement("nroIntSubCriterioFisc", Valor(subc, "nroIntSubCriterioFisc")), New XElement("nroIntCritFiscCreden", Numero(sc, "nroIntCriterioFixo")),
                                               New XElement("subCriterioFiscED", subc.Elements().Where(Function(e) Not e.HasElements))))
                            it.Add(s)
                        Next
                    Next
                    g.Add(it)
                Next
                grupos.Add(g)
            Next
        Next
        Dim nomes = If(selecao Is Nothing, New List(Of String), selecao.Elements("gruposFiscalizados").Select(Function(x) Valor(x, "nomeGrupoFiscalizado")).ToList())
        If grupos.Any(Function(x) nomes.Contains(Valor(x, "nomeGrupoFiscalizado"))) Then grupos.RemoveAll(Function(x) Not nomes.Contains(Valor(x, "nomeGrupoFiscalizado")))
        Return grupos
    End Function

    ''' <summary>An inspection's provider; for a professional's (no provider), one made of the professional named on it at
    ''' opening (credenciadoProfissionalED): its document as the code, its name, municipality and that municipality's regional.</summary>
    Public Function Credenciado(ByVal f As XElement) As XElement
        Dim cod As String = Valor(f, "codClienteKgid200"), p As XElement = f.Element("credenciadoProfissionalED")
        Dim cred As XElement = Tabela("k200CodCliente").FirstOrDefault(Function(c) Valor(c, "k200CodCliente") = cod)
        If cred IsNot Nothing OrElse p Is Nothing Then Return cred
        Return New XElement("r", New XElement("k200CodCliente", Valor(p, "k205DocIdent")), New XElement("k200RzSocial", Valor(p, "k205Nome")), New XElement("k200NomeAbrev", Valor(p, "k205Nome")),
                            New XElement("k200CodMunic", Valor(p, "k205CodMunic")), New XElement("k200Regional", Valor(Busca("k32CodMunic", Numero(p, "k205CodMunic")), "k32RegionalAdm")))
    End Function

    ''' <summary>On opening: the provider's data as the inspection found it (DadosCredenciado), with
    ''' the vehicles and professionals bound to the provider.</summary>
    Public Sub DadosCredenciado(ByVal f As XElement)
        Dim cod As String = Valor(f, "codClienteKgid200")
        Dim cred As XElement = Credenciado(f)
        If cred Is Nothing Then
            ' a professional (tpProfisKgid206 14), found by document and state, is named on the inspection (credenciadoProfissionalED)
            Dim p As XElement = Tabela("k205CodIndiv").FirstOrDefault(Function(x) Not Vazio(Valor(f, "docIdentKgid205")) AndAlso Valor(x, "k205DocIdent") = Valor(f, "docIdentKgid205") AndAlso Valor(x, "k205UfDocIdent") = Valor(f, "ufDocIdentKgid205"))
            If p Is Nothing Then Exit Sub
            Define(f, "credenciadoProfissionalED", Servicos.Completa(p))
            cred = Credenciado(f)
        End If
        Dim d As New XElement("r")
        Define(d, FISC, Valor(f, FISC))
        Define(d, "nome", Valor(cred, "k200RzSocial"))
        Define(d, "nomeFantasia", Valor(cred, "k200NomeAbrev"))
        Define(d, "cep", Valor(cred, "k200Cep"))
        Define(d, "codMunicipio", Valor(cred, "k200CodMunic"))
        Define(d, "nomeMunicipio", Valor(Busca("k32CodMunic", Numero(cred, "k200CodMunic")), "k32NomeMunic"))
        Define(d, "codRegional", Valor(cred, "k200Regional"))
        Define(d, "nomeRegional", Valor(Busca("nroIntRegional", Numero(cred, "k200Regional")), "descRegional"))
        For Each v In Tabela("nroPlaca").Where(Function(x) Not Vazio(cod) AndAlso Valor(x, "codCliente") = cod)
            d.Add(New XElement("listaVeiculosVinculados", v.Elements().Where(Function(e) e.Name.LocalName <> "codCliente")))
        Next
        For Each p In Tabela("k205CodIndiv").Where(Function(x) Not Vazio(cod) AndAlso Valor(x, "k205CodCliente") = cod)
            ' the licence as consultaDadosCredenciado gives it: the professional's own record when k205CodIndiv is 0, else its individuoED (frmCarga's rule)
            Dim proprio As Boolean = Numero(p, "k205CodIndiv") = 0, ind As XElement = p.Element("individuoED")
            d.Add(New XElement("listaProfissionaisVinculados",
                               New XElement("docIdentProfis", Valor(p, "k205DocIdent")), New XElement("nomeProfis", Valor(p, "k205Nome")),
                               New XElement("txtFuncao", Valor(p.Element("tipoProfissionalED"), "k206Descricao")), New XElement("ufDocIdentProfis", Valor(p, "k205UfDocIdent")),
                               New XElement("dthContrat", Valor(p, "k228SamdTrans")), New XElement("dthEncerram", Valor(p, "k228SamdEncvinc")),
                               New XElement("dthVenctoGad", Valor(p.Element("tipoProfissionalED"), "k206SamdVenGad")),
                               New XElement("nroCnh", If(proprio, Valor(p, "k205Registro"), Valor(ind, "k251Registro"))),
                               New XElement("dthValidadeCnh", If(proprio, Valor(p, "k205DtValCnh"), Valor(ind, "k251SamdValid"))),
                               New XElement("tpCateg2r", If(proprio, Valor(p, "k205Categ2r"), Valor(ind, "k251CategAtual"))), New XElement("tpCateg4r", If(proprio, Valor(p, "k205Categ4r"), Nothing))))
        Next
        Define(d, "nroIntDadosCredenciado", ProximoNumero("nroIntDadosCredenciado"))
        Tabela("nroIntDadosCredenciado").Add(d)
    End Sub

    ''' <summary>The item and criterion of an evaluation of a process group as the by-item report names
    ''' them ("Processo - CRVA" …, the criterion's description); Nothing for any other evaluation.</summary>
    Public Function CriterioDeProcesso(ByVal a As XElement) As String()
        For i As Integer = 0 To TiposProcesso.GetUpperBound(0)
            If Numero(a, TiposProcesso(i, 1)) <> 0 Then Return {TiposProcesso(i, 8), Valor(a.Element(TiposProcesso(i, 2)), "descricao")}
        Next
        Return Nothing
    End Function

    ''' <summary>On the way out: each item of an inspection lists its current evaluations.</summary>
    Public Sub PreencheAvaliacoes(ByVal f As XElement)
        For Each it In f.Elements("gruposFiscalizados").Elements("itensFiscalizados")
            Dim ni As Long = Numero(it, "nroIntItemFiscalizado")
            it.Elements("avaliacoes").Remove()
            For Each a In Tabela(AVAL).Where(Function(x) Numero(x, "nroIntItemFiscalizado") = ni)
                it.Add(New XElement("avaliacoes", Servicos.Completa(a).Nodes()))
            Next
        Next
    End Sub

    Public Function Avaliacoes(ByVal n As Long) As List(Of XElement)
        Return Tabela(AVAL).Where(Function(a) Numero(a, FISC) = n).ToList()
    End Function

    Private Function Destinos(ByVal a As XElement) As List(Of XElement)
        Dim na As Long = Numero(a, AVAL)
        Return Tabela("nroIntDestino").Where(Function(d) Numero(d, AVAL) = na).ToList()
    End Function

    ''' <summary>The checks before closing (start date filled and not in the future, every evaluation
    ''' graded or with a result, a suspended one without pending/pointing/infraction destinations);
    ''' a fault with the message when one fails. Returns the situation the closing gives: 6 (partial)
    ''' when an evaluation is suspended (result 5), else 3.</summary>
    Public Function Valida(ByVal f As XElement) As Integer
        Dim inicio As Date
        If Not Date.TryParse(Valor(f, "dthInicio"), inicio) OrElse inicio.Year < 1900 Then Throw New ApplicationException("A data de início da fiscalização deve ser preenchida.")
        If inicio.Date > Today Then Throw New ApplicationException("A data de início da fiscalização deve ser menor ou igual a data do sistema.")
        Dim parcial As Boolean = False
        For Each a In Avaliacoes(Numero(f, FISC))
            If Numero(a, "nroIntTipoGrau") = 0 AndAlso Numero(a, "nroIntTipoResultado") = 0 Then Throw New ApplicationException("Todos critérios devem ter avaliação.")
            If Numero(a, "nroIntTipoResultado") = 5 Then
                parcial = True
                If Destinos(a).Any(Function(d) Numero(d, "codGddTipoDestino") >= 1 AndAlso Numero(d, "codGddTipoDestino") <= 3) Then
                    Throw New ApplicationException("Critério suspenso não pode ter destino do tipo pendência, apontamento e/ou infração")
                End If
            End If
        Next
        Return If(parcial, 6, 3)
    End Function

    ''' <summary>Whether an evaluation holds an infraction together with a pending item or a pointing.</summary>
    Public Function InfracaoComPendencia(ByVal f As XElement) As Boolean
        For Each a In Avaliacoes(Numero(f, FISC))
            Dim tipos = Destinos(a).Select(Function(d) Numero(d, "codGddTipoDestino")).ToList()
            If tipos.Contains(3) AndAlso (tipos.Contains(1) OrElse tipos.Contains(2)) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Closes an inspection (situation 3, or 6 when partial) and writes its history: one
    ''' record for the inspection and one for each of its destinations.</summary>
    Public Sub Encerra(ByVal f As XElement, ByVal responsavel As XElement)
        Dim sit As Integer = Valida(f)
        Define(f, "codGddSituacaoFiscaliz", sit)
        Define(f, "dthEncerramento", Now)
        If responsavel IsNot Nothing Then Define(f, "credenciadoProfissionalResponsavel", Limpa(responsavel))
        Dim n As Long = Numero(f, FISC)
        Dim chave As String = Servicos.Chaves("HistoricoFiscalizacao")
        Tabela(chave).RemoveAll(Function(h) Numero(h, FISC) = n)
        Dim linhas As New List(Of XElement) From {Nothing}
        For Each a In Avaliacoes(n)
            linhas.AddRange(Destinos(a))
        Next
        For Each d In linhas
            Dim h As New XElement("r")
            For Each campo In {FISC, "codClienteKgid200", "docIdentKgid205", "ufDocIdentKgid205", "codAnoSeq", "anoCodFisc", "seqCodFisc",
                               "dthAbertura", "dthEncerramento", "codGddTipoFiscalizacao"}
                If Not Vazio(Valor(f, campo)) Then Define(h, campo, Valor(f, campo))
            Next
            If d IsNot Nothing Then
                For Each campo In {AVAL, "codGddTipoDestino", "descricao", "dthLimitePendencia"}
                    If Not Vazio(Valor(d, campo)) Then Define(h, campo, Valor(d, campo))
                Next
                ' and the group, item and criterion of its evaluation, from the inspection (frmHistorico shows them)
                Dim a As XElement = Busca(AVAL, Numero(d, AVAL))
                Dim it As XElement = f.Elements("gruposFiscalizados").Elements("itensFiscalizados").FirstOrDefault(Function(i) Numero(i, "nroIntItemFiscalizado") = Numero(a, "nroIntItemFiscalizado"))
                Dim chaveCrit As String = {CRIT, "nroIntCritFiscVei", "nroIntCritFiscHab", "nroIntCritFiscCrd", "nroIntCritFiscFpt"}.FirstOrDefault(Function(c) Numero(a, c) <> 0)
                Define(h, "descricaoNomeGrupo", Valor(it?.Parent, "nomeGrupoFiscalizado"))
                Define(h, "descricaoItemFiscalizado", Valor(it, "descricao"))
                If chaveCrit IsNot Nothing Then Define(h, "descricaoCriterio", Valor(Busca(chaveCrit, Numero(a, chaveCrit)), "descricao"))
            End If
            Define(h, chave, ProximoNumero(chave))
            Tabela(chave).Add(h)
        Next
    End Sub

End Module
