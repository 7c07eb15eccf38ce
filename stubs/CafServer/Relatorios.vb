' Stand-in for the CAF web services: the Relatorio service's summaries, counted from the inspections
' stored in this run (closed ones: situation 3 or 6), as frmRelResumoFiscalizacoes, frmRelPorItemCriterio
' and frmRelatorioProcesso ask for them.

Public Module Relatorios

    Private Const FISC As String = "nroIntFiscalizacao"

    ''' <summary>The report asked for, in the relatorioED sent, under the list element the caller reads.</summary>
    Public Function Monta(ByVal op As String, ByVal filtro As XElement) As XElement
        Dim rel As XElement = Limpa(filtro)
        Dim fiscs = Encerradas(filtro)
        Dim nome As String = op.Substring(3, 1).ToLower() & op.Substring(4)
        Select Case op
            Case "getRelatorioResumoGeralED"
                nome = "relatorioResumoGeral"
                For Each g In fiscs.GroupBy(AddressOf Tipo)
                    rel.Add(Linha(nome, "descricaoTipoCredenciado", TipoCredenciado(g.Key), "total", g.Count()))
                Next
                For Each g In fiscs.Where(Function(f) Numero(f, "nroIntEquipe") <> 0).GroupBy(Function(f) New With {Key .e = Numero(f, "nroIntEquipe"), Key .r = Regional(f)})
                    rel.Add(Linha("relatorioEquipePorRegionalED", "descricaoEquipe", Valor(Busca("nroIntEquipe", g.Key.e), "descricao"), "nomeRegional", g.Key.r, "total", g.Count()))
                Next
            Case "getRelatorioFiscalizacaoPorRegionalED"
                For Each g In fiscs.GroupBy(AddressOf Regional)
                    rel.Add(Linha(nome, "nomeRegional", g.Key, "total", g.Count()))
                Next
            Case "getRelatorioFiscalizacaoPorCredenciadoED"
                Dim reg As Long = Numero(filtro, "nroIntRegional")
                For Each g In fiscs.Where(Function(f) reg = 0 OrElse Numero(Credenciado(f), "k200Regional") = reg).GroupBy(Function(f) Valor(Credenciado(f), "k200CodCliente"))
                    rel.Add(Linha(nome, "codCredenciado", g.Key, "nomeCredenciado", Valor(Credenciado(g.First()), "k200NomeAbrev"), "total", g.Count()))
                Next
            Case "getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED"
                For Each g In fiscs.Where(Function(f) TrimestreEscolhido(filtro, f)).GroupBy(Function(f) Valor(Credenciado(f), "k200CodCliente"))
                    rel.Add(Trimestres(Linha(nome, "codCredenciado", g.Key, "nomeCredenciado", Valor(Credenciado(g.First()), "k200NomeAbrev")), g))
                Next
            Case "getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED"
                For Each f In fiscs.Where(Function(x) TrimestreEscolhido(filtro, x))
                    rel.Add(Linha(nome, "codAnoSeq", Valor(f, "codAnoSeq"), "codCredenciado", Valor(Credenciado(f), "k200CodCliente"), "dthEncerramento", Valor(f, "dthEncerramento"),
                                  "nomeCredenciado", Valor(Credenciado(f), "k200NomeAbrev"), "trimestre", Trimestre(f)))
                Next
            Case "getRelatorioFiscalizacaoTotalPorTrimestreED"
                For Each g In fiscs.GroupBy(AddressOf Tipo)
                    rel.Add(Trimestres(Linha(nome, "descricaoTipoCredenciado", TipoCredenciado(g.Key)), g))
                Next
            Case "getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED"
                For Each g In fiscs.GroupBy(AddressOf Regiao)
                    rel.Add(Trimestres(Linha(nome, "nomeRegiao", If(g.Key, "(sem região)")), g))
                Next
            Case "getRelatorioPorItemCriterioED"
                Dim linhas As New List(Of String())
                For Each f In fiscs
                    For Each g In f.Elements("gruposFiscalizados")
                        For Each it In g.Elements("itensFiscalizados")
                            For Each c In it.Elements("criterioFiscalizacaoCredenciado")
                                linhas.Add({Valor(g, "nomeGrupoFiscalizado"), Valor(it, "descricao"), Valor(c, "descricao")})
                            Next
                            ' a process group's item (one process) counts each evaluation of its criteria
                            Dim ni As Long = Numero(it, "nroIntItemFiscalizado")
                            For Each a In Tabela("nroIntAvaliacao").Where(Function(x) Numero(x, "nroIntItemFiscalizado") = ni AndAlso Numero(x, "nroIntSubCritAssocCrit") = 0)
                                Dim p As String() = Fiscalizacoes.CriterioDeProcesso(a)
                                If p IsNot Nothing Then linhas.Add({Valor(g, "nomeGrupoFiscalizado"), p(0), p(1)})
                            Next
                        Next
                    Next
                Next
                For Each g In linhas.Where(Function(l) Casa(filtro, "nomeGrupoFiscalizado", l(0)) AndAlso Casa(filtro, "descricaoItemFiscalizado", l(1)) AndAlso Casa(filtro, "descricaoCriterio", l(2))).
                        GroupBy(Function(l) String.Join(vbTab, l))
                    Dim l As String() = g.First()
                    rel.Add(Linha(nome, "descricaoCriterio", l(2), "descricaoItemFiscalizado", l(1), "nomeGrupoFiscalizado", l(0), "total", g.Count()))
                Next
            Case "getRelatorioProcFisicosExaminadosED", "getRelatorioProcFisicosNaoLocalizadosED"
                ' a process item counts when an evaluation of a criterion printed in the physical processes report
                ' (frmCriterioFiscalizacaoNovo: indRelatorioProcessoFisico, indRelProcFis for vehicles) is graded; as not
                ' found when one has result 3 (Não verificado: offered for a process's criterion, never for a sub-criterion)
                Dim examinados As Boolean = op.Contains("Examinados")
                For Each f In fiscs
                    For Each it In f.Elements("gruposFiscalizados").Elements("itensFiscalizados")
                        Dim nro As String = {"nroProcessoKvin80Crva", "nroProcessoFpt", "nsuKcrd100Crd", "formRenachKgid161Cfc"}.Select(Function(c) Valor(it, c)).FirstOrDefault(Function(v) Not Vazio(v))
                        If nro Is Nothing Then Continue For
                        Dim ni As Long = Numero(it, "nroIntItemFiscalizado")
                        Dim avs = Tabela("nroIntAvaliacao").Where(Function(a) Numero(a, "nroIntItemFiscalizado") = ni AndAlso Fisico(a) AndAlso (Numero(a, "nroIntTipoGrau") <> 0 OrElse Numero(a, "nroIntTipoResultado") <> 0)).ToList()
                        If avs.Count = 0 OrElse avs.Any(Function(a) Numero(a, "nroIntTipoResultado") = 3) = examinados Then Continue For
                        rel.Add(Linha(nome, "codAnoSeq", Valor(f, "codAnoSeq"), "dthEncerramento", Valor(f, "dthEncerramento"), "nomeCredenciado", Valor(Credenciado(f), "k200NomeAbrev"), "nroProcesso", nro))
                    Next
                Next
        End Select
        Return rel
    End Function

    ''' <summary>Closed inspections of the year (ano) or of the closing period, of the inspection
    ''' type and provider type asked for.</summary>
    Private Function Encerradas(ByVal filtro As XElement) As List(Of XElement)
        Dim ano As Long = Numero(filtro, "ano"), tipo As Long = Numero(filtro, "tipoFiscalizacao"), tpCred As Long = Numero(filtro, "tipoCredenciado")
        Dim ini, fim As Date
        Dim temIni As Boolean = Date.TryParse(Valor(filtro, "dtEncerramentoInicial"), ini) AndAlso ini.Year > 1
        Dim temFim As Boolean = Date.TryParse(Valor(filtro, "dtEncerramentoFinal"), fim) AndAlso fim.Year > 1
        Return Tabela(FISC).Where(Function(f)
                                      Dim s As Long = Numero(f, "codGddSituacaoFiscaliz")
                                      Dim enc As Date
                                      If (s <> 3 AndAlso s <> 6) OrElse Not Date.TryParse(Valor(f, "dthEncerramento"), enc) Then Return False
                                      If ano <> 0 AndAlso enc.Year <> ano Then Return False
                                      If temIni AndAlso enc.Date < ini.Date Then Return False
                                      If temFim AndAlso enc.Date > fim.Date Then Return False
                                      If tipo <> 0 AndAlso Numero(f, "codGddTipoFiscalizacao") <> tipo Then Return False
                                      Return tpCred = 0 OrElse Numero(f, "tpCredenKgid213") = tpCred OrElse Numero(f, "tpProfisKgid206") = tpCred
                                  End Function).ToList()
    End Function

    Private Function Linha(ByVal nome As String, ByVal ParamArray campos As Object()) As XElement
        Dim r As New XElement(nome)
        For i As Integer = 0 To campos.Length - 2 Step 2
            If campos(i + 1) IsNot Nothing Then r.Add(New XElement(CStr(campos(i)), Texto(campos(i + 1))))
        Next
        Return r
    End Function

    Private Function Trimestre(ByVal f As XElement) As Integer
        Return (CDate(Valor(f, "dthEncerramento")).Month - 1) \ 3 + 1
    End Function

    ''' <summary>With no quarter ticked (credenciadoTrimestre1..4) every quarter counts.</summary>
    Private Function TrimestreEscolhido(ByVal filtro As XElement, ByVal f As XElement) As Boolean
        Dim escolhidos = Enumerable.Range(1, 4).Where(Function(t) Numero(filtro, "credenciadoTrimestre" & t) = 1).ToList()
        Return escolhidos.Count = 0 OrElse escolhidos.Contains(Trimestre(f))
    End Function

    Private Function Trimestres(ByVal linha As XElement, ByVal fiscs As IEnumerable(Of XElement)) As XElement
        linha.Add(New XElement("total", fiscs.Count()))
        For t As Integer = 1 To 4
            Dim q As Integer = t
            linha.Add(New XElement("trimestre" & t, fiscs.Where(Function(f) Trimestre(f) = q).Count()))
        Next
        Return linha
    End Function

    Private Function Credenciado(ByVal f As XElement) As XElement
        Return Fiscalizacoes.Credenciado(f)
    End Function

    ''' <summary>The provider type; a professional's type (tpProfisKgid206) when the inspection has none.</summary>
    Private Function Tipo(ByVal f As XElement) As Long
        Return If(Numero(f, "tpCredenKgid213") <> 0, Numero(f, "tpCredenKgid213"), Numero(f, "tpProfisKgid206"))
    End Function

    Private Function Regional(ByVal f As XElement) As String
        Return If(Valor(Busca("nroIntRegional", Numero(Credenciado(f), "k200Regional")), "descRegional"), "(sem regional)")
    End Function

    ''' <summary>The region of the inspection's year (anoCodFisc) holding its municipality (Especiais.MunicipioDe).</summary>
    Private Function Regiao(ByVal f As XElement) As String
        Dim mun As Long = Especiais.MunicipioDe(f)
        Return Valor(Tabela("nroIntRegiao").FirstOrDefault(Function(r) Numero(r, "anoRegiao") = Numero(f, "anoCodFisc") AndAlso
                         r.Elements("regiaoMunicipioList").Any(Function(l) Numero(l, "codMunicKgid32") = mun)), "descricao")
    End Function

    ''' <summary>An evaluation of a criterion marked for the physical processes report.</summary>
    Private Function Fisico(ByVal a As XElement) As Boolean
        Dim c As XElement = {"nroIntCritFiscVei", "nroIntCritFiscCrd", "nroIntCritFiscHab"}.Where(Function(k) Numero(a, k) <> 0).Select(Function(k) Busca(k, Numero(a, k))).FirstOrDefault()
        Return Valor(c, "indRelatorioProcessoFisico") = "S" OrElse Valor(c, "indRelProcFis") = "S"
    End Function

    Private Function TipoCredenciado(ByVal codigo As Long) As String
        Return If(Valor(Busca("codTipoCredenciado", codigo), "descricao"), codigo.ToString())
    End Function

    Private Function Casa(ByVal filtro As XElement, ByVal campo As String, ByVal valor As String) As Boolean
        Dim v As String = Armazem.Valor(filtro, campo)
        Return Vazio(v) OrElse (valor IsNot Nothing AndAlso valor.IndexOf(v, StringComparison.OrdinalIgnoreCase) >= 0)
    End Function

End Module
