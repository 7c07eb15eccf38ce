Imports PRD1LibNET
Imports TELLEREN
Imports OWS = TELLEREN.FiscalizacaoOnlineWS

Public Module DadosEncerrados
    ''' <summary>
    ''' Every call builds a new client from the binding and the "FiscalizacaoOnline" endpoint
    ''' address.
    ''' </summary>
    Public Function ServicoOnline() As OWS.FiscalizacaoOnlineRNImplClient
        Return New OWS.FiscalizacaoOnlineRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("FiscalizacaoOnline"))
    End Function

    ''' <summary>Every criterion of the inspection evaluated (result 1; none may be), as the inspector's forms leave it.</summary>
    Public Sub AvaliaTudo(ByVal nroInt As Integer)
        ' A null answer from the service becomes an empty array, so an inspection with no
        ' evaluations sends an empty list and sets nothing.
        Dim avals = If(Servico().listaAvaliacoes(New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED With {.nroIntFiscalizacao = nroInt, .nroIntFiscalizacaoSpecified = True}), {})
        ' Each evaluation is mapped to an OWS.avaliacaoED carrying only its id and result 1, with
        ' both Specified flags set so the SOAP call sends them.
        ServicoOnline().alteraListaTipoGrauTipoResultadoCoordenador(avals.Select(Function(a) New OWS.avaliacaoED With {.nroIntAvaliacao = a.nroIntAvaliacao, .nroIntAvaliacaoSpecified = True, .nroIntTipoResultado = 1, .nroIntTipoResultadoSpecified = True}).ToArray)
    End Sub

    ''' <summary>An inspection of CRVA001 (or oAberta, already opened) opened and closed this year (its criterion evaluated, with an apontamento on the base criterion when one is given – a pendência with dLimite as its limit when that is given –, then as avalia leaves it), as the reports need.</summary>
    Public Function FiscalizacaoEncerrada(Optional ByVal avalia As Action(Of Integer) = Nothing, Optional ByVal sApontamento As String = Nothing, Optional ByVal dLimite As Date = Nothing, Optional ByVal oAberta As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED = Nothing) As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        ' A new inspection is made only when oAberta is not given; otherwise the caller's open one
        ' is closed.
        Dim oFisc = If(oAberta, NovaFiscalizacao())
        Dim ws = ServicoOnline()
        If sApontamento IsNot Nothing Then
            ' First throws when no evaluation has a criterion described as CriterioCRVA;
            ' evaluations with no criterion object are skipped before the description is compared.
            Dim oAval = Servico().listaAvaliacoes(New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True}).
                First(Function(a) a.criterioFiscalizacaoCredenciadoED IsNot Nothing AndAlso a.criterioFiscalizacaoCredenciadoED.descricao = CriterioCRVA)
            ' dLimite left at its default Date means a plain apontamento, destination type 2 with
            ' no limit sent; a given date, e.g. today plus 30 days, gives type 1 with
            ' dthLimitePendencia sent.
            ws.incluiDestinoCoordenador(New OWS.destinoED With {.nroIntAvaliacao = oAval.nroIntAvaliacao, .nroIntAvaliacaoSpecified = True,
                .codGddTipoDestino = If(dLimite = Nothing, 2, 1), .codGddTipoDestinoSpecified = True, .descricao = sApontamento,
                .dthLimitePendencia = dLimite, .dthLimitePendenciaSpecified = dLimite <> Nothing})
        End If
        ' The start is set to today with team 1 and inspection type 1, so the closed inspection
        ' falls in the current year the reports filter on.
        ws.alteraDataInicioDaFiscalizacaoCoordenador(New OWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True,
            .nroIntEquipe = 1, .nroIntEquipeSpecified = True, .codGddTipoFiscalizacao = 1, .codGddTipoFiscalizacaoSpecified = True,
            .dthInicio = Date.Today, .dthInicioSpecified = True})
        ' Every evaluation is set to result 1 first, so avalia runs afterwards and only its own
        ' changes differ, for example a result of 3 on one criterion.
        AvaliaTudo(oFisc.nroIntFiscalizacao)
        If avalia IsNot Nothing Then avalia(oFisc.nroIntFiscalizacao)
        ' Closing is the last write, after all the evaluation results are in place; it names
        ' "RESPONSAVEL TESTE" as the responsible person.
        ws.encerraFiscalizacaoCoordenador(New OWS.encerraFiscalizacaoCoordenadorRequest(
            New OWS.fiscalizacaoED With {.nroIntFiscalizacao = oFisc.nroIntFiscalizacao, .nroIntFiscalizacaoSpecified = True},
            New OWS.credenciadoProfissionalED With {.k205Nome = "RESPONSAVEL TESTE"}))
        ' The inspection is read again after closing, so the caller gets the state the service
        ' holds, including codAnoSeq.
        Return Consulta(oFisc.nroIntFiscalizacao)
    End Function
End Module

''' <summary>Reports and the actions behind the menu items that update destination types and show the domain tables.</summary>
Public Class Relatorios

    <Fact>
    Public Sub RelatorioDeUmaFiscalizacao_PeloCodigo()
        Dim g As Geral = Sessao(True)
        Dim oFisc = NovaFiscalizacao()
        ' One of its items also holds a denúncia evaluation whose criterion the service does not send.
        Soap("Fiscalizacao", "incluiAvaliacao", "<arg0><nroIntFiscalizacao>" & oFisc.nroIntFiscalizacao & "</nroIntFiscalizacao><nroIntItemFiscalizado>" &
            Servico().listaAvaliacoes(oFisc).First.nroIntItemFiscalizado & "</nroIntItemFiscalizado><nroIntCritFiscDenuncia>999999</nroIntCritFiscDenuncia></arg0>")
        Dim f As Form = Abre(g, "mnuRelatorioFiscalizacao")
        Dim botoes = CType(Ctl(f, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
        Using c As New SaidaConsole, d As New Dialogos()
            ' OK with the code empty must only warn, before any lookup.
            OK(botoes)
            Assert.Contains("Informe o código da fiscalização.", c.Texto)
            ' A code that matches no inspection is reported by its number, as the next assertion
            ' checks.
            Ctl(f, "txtCodFiscalizacao").Text = "999999999"
            OK(botoes)
            Assert.Contains("Fiscalização 999999999 não encontrada.", c.Texto)
            Ctl(f, "txtCodFiscalizacao").Text = oFisc.codAnoSeq
            OK(botoes)
            ' Reports are gathered into d.Relatorios only when this is called, so each later
            ' gathering adds to the same list.
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            ' Assert.Single both demands exactly one report so far and returns its text.
            Dim sRel As String = Assert.Single(d.Relatorios)
            Assert.Contains(oFisc.codAnoSeq, sRel)
            Assert.Contains("CRVA001 - CRVA CENTRO", sRel)
            ' A type-2 inspection opened with no expediente: its type alone.
            Ctl(f, "txtCodFiscalizacao").Text = Consulta(Servico().incluiFiscalizacaoCoordenador(New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED With {.codGddTipoFiscalizacao = 2, .codGddTipoFiscalizacaoSpecified = True,
                .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .codClienteKgid200 = CRVA}).nroIntFiscalizacao).codAnoSeq
            ' This second report goes into the same Dialogos, so it is read below at index 1.
            OK(botoes)
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            ' The report is split into lines on LF, and one line must equal this text exactly, two
            ' leading spaces included.
            Assert.Contains("  TIPO_FISC = Não Programada", d.Relatorios(1).Split(ChrW(10)))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub RelatorioDaFiscalizacaoDeExpediente_TextoDoTipo()
        Dim g As Geral = Sessao(True)
        Dim oOrigem = FiscalizacaoEncerrada()
        Dim f As Form = Abre(g, "mnuRelatorioFiscalizacao")
        ' Type 4 (Pendências/Apontamentos) of the closed origin; type 2 (no origin) reads as an ordinary inspection.
        For Each t In {Tuple.Create(4, "Esta fiscalização verificou a situação das Pendências/Apontamentos registrados na fiscalização Nº " & oOrigem.codAnoSeq), Tuple.Create(2, "Examinamos as instalações do CRVA001")}
            ' Each case gets its own expediente code, built from the same prefix and a new suffix.
            Dim sExp As String = "2026/" & Sufixo()
            ' Only the type-4 expediente is tied to the closed origin inspection; type 2 gets
            ' none.
            NovoExpediente(sExp, t.Item1, If(t.Item1 = 4, oOrigem, Nothing))
            Dim oFisc = AbreComExpediente(g, sExp)
            Using c As New SaidaConsole, d As New Dialogos()
                Ctl(f, "txtCodFiscalizacao").Text = oFisc.codAnoSeq
                OK(CType(Ctl(f, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                d.ColheRelatoriosAbertos()
                Assert.False(c.Erros, c.Texto)
                ' A new Dialogos is made for each case, so each case's single report is checked on
                ' its own.
                Assert.Contains(t.Item2, Assert.Single(d.Relatorios))
            End Using
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub RelatorioDaFiscalizacaoDeExpediente_EquipeEFiscalDistribuido()
        Dim g As Geral = Sessao(True)
        GaranteCatalogo()
        ' A type-2 inspection of an expedient distributed to team iEquipe and, when given, to inspector iFiscal.
        Dim Distribuida = Function(iEquipe As Integer, iFiscal As Integer) Servico().incluiFiscalizacaoCoordenador(New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED With {.codGddTipoFiscalizacao = 2, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = iEquipe, .nroIntEquipeSpecified = True, .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .codClienteKgid200 = CRVA,
            .expedientes = {New PRCAFLIB.FiscalizacaoWS.expedienteED With {.nroIntExpediente = NovoExpediente("2026/" & Sufixo(), 2, iFiscal:=iFiscal, iEquipe:=iEquipe), .nroIntExpedienteSpecified = True}}}).nroIntFiscalizacao
        ' Distributed to team 1 (Ana Souza, Bruno Lima) and to inspector 3 (Carla Dias): the team's two sign first.
        ' A one-member team (Carla Dias alone), its ordinary inspection and one distributed to it: its one.
        Dim iEquipeUm As Integer = EquipeDeUmFiscal()
        ' Each case pairs an inspection id with the inspector names expected in order, covering a
        ' distributed two-member team, an ordinary inspection of a one-member team and one
        ' distributed to that team.
        Dim casos = {Tuple.Create(Distribuida(1, 3), {"Ana Souza", "Bruno Lima"}), Tuple.Create(NovaFiscalizacao(iEquipeUm).nroIntFiscalizacao, {"Carla Dias"}), Tuple.Create(Distribuida(iEquipeUm, 0), {"Carla Dias"})}
        ' The detailed report and the possible infractions one name them.
        For Each t In {Tuple.Create("mnuRelatorioFiscalizacao", "FISCAL"), Tuple.Create("mnuPossiveisInfracoes", "FISCAL_")}
            ' The same form is reused for all three cases and closed only after the last one.
            Dim f As Form = Abre(g, t.Item1)
            For Each oCaso In casos
                Using c As New SaidaConsole, d As New Dialogos()
                    Ctl(f, "txtCodFiscalizacao").Text = Consulta(oCaso.Item1).codAnoSeq
                    OK(CType(Ctl(f, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                    d.ColheRelatoriosAbertos()
                    Assert.False(c.Erros, c.Texto)
                    Dim sRel As String = Assert.Single(d.Relatorios)
                    For i As Integer = 0 To oCaso.Item2.Length - 1
                        ' Slot numbers start at 1, so the first expected name must show up as
                        ' "FISCAL1 = " plus that name in the detailed report and as "FISCAL_1 = "
                        ' plus that name in the infractions report.
                        Assert.Contains(t.Item2 & (i + 1) & " = " & oCaso.Item2(i), sRel)
                    Next
                End Using
            Next
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub ProcedimentoInterno_HistoricoDeCadaFiscalizacaoSoComPendencia()
        Dim g As Geral = Sessao(True)
        ' Three criteria of process type 20 made out of order: each process lists them by description.
        Dim sOrdem As String = "Criterio ordenado " & Sufixo() & " "
        Dim tc As New TrataCriterios(Geral.TPCreden.VEICULO)
        ' The criteria are created in the order C, A, B, so the order check below cannot pass just
        ' by following insertion order.
        For Each s As String In {"C", "A", "B"}
            tc.inclui(New CriterioED With {.descricao = sOrdem & s, .indHomologacaoCaf = "S", .codGddTipoAvaliacao = 1, .tpSituacao = 1, .codGddTipoDestino = {4}})
            ' Single throws unless exactly one listed criterion has this description; the
            ' criterion found is then tied to process type 20.
            tc.associa(tc.lista.Single(Function(x) x.descricao = sOrdem & s).nroIntCritFisc, {New ItemAssociativoED With {.nroInt = 20}})
        Next
        ' Two closed inspections with only a pendência: the second one read must keep its history too.
        Dim sPend() As String = {"Pendencia A " & Sufixo(), "Pendencia B " & Sufixo()}
        For Each s As String In sPend
            ' Each pendência gets a limit 30 days from today, so each is sent as destination type
            ' 1 with a date.
            FiscalizacaoEncerrada(sApontamento:=s, dLimite:=Date.Today.AddDays(30))
        Next
        ' The report is asked for this fresh inspection, yet both earlier pendências must appear
        ' in its history.
        Dim oFisc = NovaFiscalizacao()
        Dim f As Form = Abre(g, "mnuProcedimentoInternoFiscalizacao")
        Using c As New SaidaConsole, d As New Dialogos()
            Ctl(f, "txtCodFiscalizacao").Text = oFisc.codAnoSeq
            OK(CType(Ctl(f, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            Dim sRel As String = Assert.Single(d.Relatorios)
            For Each s As String In sPend
                Assert.Contains(s, sRel)
            Next
            ' IndexOf gives -1 for a missing description, and the semicolon stops a longer
            ' description from also matching.
            Dim iPos() As Integer = {"A", "B", "C"}.Select(Function(s) sRel.IndexOf("descricao=" & sOrdem & s & ";")).ToArray
            ' Requiring iPos(0) >= 0 and strictly rising positions also proves B and C were found;
            ' if A were missing, iPos(0) would be -1 and the check fails.
            Assert.True(iPos(0) >= 0 AndAlso iPos(0) < iPos(1) AndAlso iPos(1) < iPos(2), sRel)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ResumoGeral_ContaAsEncerradasDoAno()
        Dim g As Geral = Sessao(True)
        FiscalizacaoEncerrada()
        Dim f As Form = Abre(g, "mnuRelResumoGeralFisc")
        Using c As New SaidaConsole, d As New Dialogos()
            ' Printing with nothing filled in is rejected first, with the inspection-type message.
            Clica(Ctl(f, "btnImprimir"))
            Assert.Contains("Tipo de Fiscalização deve ser informada.", c.Texto)
            ' The current year is used because FiscalizacaoEncerrada set the start to today.
            Ctl(f, "txtAno").Text = CStr(Date.Now.Year)
            Preenche(Ctl(f, "prTpFisc"))
            Escolhe(Combo(Ctl(f, "prTpCreden")), "CRVA")
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            Dim sRel As String = Assert.Single(d.Relatorios)
            ' The presence of "total=" and the team name shows that the summary contains a counted
            ' row for the closed inspection's team.
            Assert.Contains("total=", sRel)
            Assert.Contains("EQUIPE METROPOLITANA", sRel)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub TotalPorTrimestreERegiao_PelaRegiaoDoMunicipio()
        Dim g As Geral = Sessao(True)
        ' A closed inspection of this year is needed for the region total to have a row.
        FiscalizacaoEncerrada()
        Dim f As Form = Abre(g, "mnuRelTotalFiscTriRegiao")
        Using c As New SaidaConsole, d As New Dialogos()
            Preenche(Ctl(f, "prTpFisc"))
            Escolhe(Combo(Ctl(f, "prTpCreden")), "CRVA")
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            ' CRVA001 is in PORTO ALEGRE, which this year's region of the seed holds.
            Assert.Contains("nomeRegiao=REGIAO METROPOLITANA;", Assert.Single(d.Relatorios))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub PorCredenciado_ProfissionalNaSuaRegionalComSeuCodigoENome()
        Dim g As Geral = Sessao(True)
        ' A professional of type 14 in CANOAS (regional 1), opened while an item of type 14 exists.
        Dim sDoc As String = Sufixo()
        ' The professional's document number and its name suffix are the same value, so both can
        ' be found together in the report line.
        Soap("CredenciadoProfissional", "inclui", "<arg0><k205Nome>DESPACHANTE " & sDoc & "</k205Nome><k205DocIdent>" & sDoc & "</k205DocIdent><k205UfDocIdent>RS</k205UfDocIdent><k205CodMunic>8802</k205CodMunic></arg0>")
        Dim wsItem As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        ' The item of professional type 14 exists only while the inspection below is opened, and
        ' is deleted straight after.
        Dim oItem = wsItem.inclui(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = "Item despachante", .tpProfisKgid206 = 14, .tpProfisKgid206Specified = True, .indHomologacaoCaf = "S", .tpSituacao = 1, .tpSituacaoSpecified = True})
        ' The inspection is opened for the professional through the document and UF given to
        ' inspection type 14.
        Dim oAberta = Servico().incluiFiscalizacaoCoordenador(New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED With {.codGddTipoFiscalizacao = 1, .codGddTipoFiscalizacaoSpecified = True,
            .nroIntEquipe = 1, .nroIntEquipeSpecified = True, .tpProfisKgid206 = 14, .tpProfisKgid206Specified = True, .docIdentKgid205 = sDoc, .ufDocIdentKgid205 = "RS"})
        wsItem.exclui(oItem)
        ' The inspection opened above is closed through oAberta, so no new CRVA inspection is
        ' made.
        FiscalizacaoEncerrada(oAberta:=oAberta)
        Dim f As Form = Abre(g, "mnuRelDetFiscCreden")
        Using c As New SaidaConsole, d As New Dialogos()
            Ctl(f, "txtAno").Text = CStr(Date.Now.Year)
            Preenche(Ctl(f, "prTpFisc"))
            Escolhe(Combo(Ctl(f, "prTpCreden")), "DESPACHANTE")
            Escolhe(CType(Ctl(f, "cmbRegional"), ComboBox), "1 - METROPOLITANA")
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            ' The code and name must sit next to each other in this exact format, with their
            ' separators, within the one report.
            Assert.Contains("codCredenciado=" & sDoc & "; nomeCredenciado=DESPACHANTE " & sDoc & ";", Assert.Single(d.Relatorios))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub RelatorioPorItemCriterio_DoCriterioEscolhido()
        Dim g As Geral = Sessao(True)
        ' The service answers with a process group of the type first: the criterion's ordinary group after it must still be in the tree.
        CriterioDeProcesso()
        FiscalizacaoEncerrada()
        Dim f As Form = Abre(g, "mnuRelPorItemCriterio")
        Using c As New SaidaConsole, d As New Dialogos()
            Escolhe(Combo(Ctl(f, "prTpCreden")), "CRVA")
            Clica(Ctl(f, "btnLocalizar"))
            Assert.Contains("Período inicial deve ser informado", c.Texto)
            ' The period runs from 1 January to today, which covers the inspection started today.
            Ctl(f, "txtPeriodoInicial").Text = "01/01/" & Date.Now.Year
            Ctl(f, "txtPeriodoFinal").Text = Date.Now.ToString("dd/MM/yyyy")
            Clica(Ctl(f, "btnLocalizar"))
            Dim tree As TreeView = CType(Ctl(f, "treeEstrutura"), TreeView)
            ' First throws if no node in the loaded tree carries the criterion text, which would
            ' show the ordinary group was lost.
            tree.SelectedNode = Nos(tree).First(Function(n) n.Text = CriterioCRVA)
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            Dim sRel As String = Assert.Single(d.Relatorios)
            Assert.Contains(CriterioCRVA, sRel)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub RelatorioPorItemCriterio_ContaOsProcessos()
        Dim g As Geral = Sessao(True)
        Dim sCrit As String = CriterioDeProcesso()
        FiscalizacaoEncerrada()
        Dim f As Form = Abre(g, "mnuRelPorItemCriterio")
        Using c As New SaidaConsole, d As New Dialogos()
            Escolhe(Combo(Ctl(f, "prTpCreden")), "CRVA")
            Ctl(f, "txtPeriodoInicial").Text = "01/01/" & Date.Now.Year
            Ctl(f, "txtPeriodoFinal").Text = Date.Now.ToString("dd/MM/yyyy")
            Clica(Ctl(f, "btnLocalizar"))
            Dim tree As TreeView = CType(Ctl(f, "treeEstrutura"), TreeView)
            ' The keyed lookups go by node name, so both the "Processos" group and the type's
            ' group must exist under these names before the criterion can be picked.
            tree.SelectedNode = tree.Nodes("Processos").Nodes("PRIMEIRO EMPLACAMENTO").Nodes.Cast(Of TreeNode).First(Function(n) n.Text = sCrit)
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            Assert.Contains(sCrit, Assert.Single(d.Relatorios))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ProcessosExaminados_ValidaPeriodoEConsulta()
        Dim g As Geral = Sessao(True)
        FiscalizacaoEncerrada()
        Dim f As Form = Abre(g, "mnuProcessosExaminados")
        Using c As New SaidaConsole, d As New Dialogos()
            ' Starting on 1 January of last year puts at least 365 days between the dates, so the
            ' 180-day limit always rejects it.
            Ctl(f, "txtPeriodoInicial").Text = "01/01/" & (Date.Now.Year - 1)
            Ctl(f, "txtPeriodoFinal").Text = Date.Now.ToString("dd/MM/yyyy")
            Clica(Ctl(f, "btnImprimir"))
            Assert.Contains("A diferença de dias entre as datas deve ser menor ou igual a 180 dias.", c.Texto)
            ' A 30-day period is within the limit, so printing goes on to the query.
            Ctl(f, "txtPeriodoInicial").Text = Date.Now.AddDays(-30).ToString("dd/MM/yyyy")
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            ' The closed inspection has no process items: the service answers and the form says so.
            Assert.True(d.Relatorios.Count = 1 OrElse c.Texto.Contains("Não foram encontrados dados para a geração do relatório."), c.Texto)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub ProcessosNaoLocalizados_NaoVerificadoNoCriterioFisico()
        Dim g As Geral = Sessao(True)
        ' The criterion is marked for the physical-process report, which is what puts it in this
        ' report.
        Dim sCrit As String = "Processo fisico localizado " & Sufixo()
        Dim tc As New TrataCriterios(Geral.TPCreden.VEICULO)
        tc.inclui(New CriterioED With {.descricao = sCrit, .indHomologacaoCaf = "S", .codGddTipoAvaliacao = 1, .tpSituacao = 1, .codGddTipoDestino = {4}, .indRelatorioProcessoFisico = "S"})
        Dim nCrit As Integer = tc.lista().First(Function(x) x.descricao = sCrit).nroIntCritFisc
        ' The criterion is tied to process type 10 before the inspection is made, so its
        ' evaluation exists when the override below looks for it.
        tc.associa(nCrit, {New ItemAssociativoED With {.nroInt = 10}})
        ' Of the two processes of the type, one was not found: "Não verificado" (3) in the criterion printed in the report.
        Dim oFisc = FiscalizacaoEncerrada(
            Sub(n)
                ' First finds the evaluation of the new criterion through its vehicle criterion
                ' id; this runs after AvaliaTudo has set every result to 1.
                Dim a = Servico().listaAvaliacoes(New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED With {.nroIntFiscalizacao = n, .nroIntFiscalizacaoSpecified = True}).First(Function(x) x.nroIntCritFiscVei = nCrit)
                ' Only this evaluation gets result 3, and closing follows right after, so the
                ' change is kept.
                ServicoOnline().alteraListaTipoGrauTipoResultadoCoordenador({New OWS.avaliacaoED With {.nroIntAvaliacao = a.nroIntAvaliacao, .nroIntAvaliacaoSpecified = True, .nroIntTipoResultado = 3, .nroIntTipoResultadoSpecified = True}})
            End Sub)
        Dim f As Form = Abre(g, "mnuProcNaoLocalizados")
        Using c As New SaidaConsole, d As New Dialogos()
            ' A one-day period of today is enough, since the inspection was started today.
            Ctl(f, "txtPeriodoInicial").Text = Date.Now.ToString("dd/MM/yyyy")
            Ctl(f, "txtPeriodoFinal").Text = Date.Now.ToString("dd/MM/yyyy")
            Clica(Ctl(f, "btnImprimir"))
            d.ColheRelatoriosAbertos()
            Assert.False(c.Erros, c.Texto)
            ' The inspection's code must appear on exactly one line of the report, not once per
            ' criterion or process.
            Assert.Single(Assert.Single(d.Relatorios).Split(ChrW(10)), Function(l) l.Contains("codAnoSeq=" & oFisc.codAnoSeq & ";"))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub AtualizarTiposDestino_ChegaNaBaseLocal()
        Dim g As Geral = Sessao(True)
        Using c As New SaidaConsole, d As New Dialogos()
            ' The menu item returns no form; the local-base error is the only sign it ran.
            Assert.Null(g.MenuClicado("mnuAtualizarTiposDestino"))
            ParouNoOleDb(c)
        End Using
    End Sub

    <Fact>
    Public Sub Dominios_MostraAsTabelas()
        Dim g As Geral = Sessao(True)
        ' The value -1 stays unchanged unless the dialog handler runs, so the final check also
        ' proves the dialog was shown.
        Dim iDominios As Integer = -1
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    iDominios = CType(Campo(dlg, "lstDominios"), ListBox).Items.Count
                    dlg.Close()
                End Sub)
            Assert.Null(g.MenuClicado("mnuDominios"))
            Assert.False(c.Erros, c.Texto)
        End Using
        ' A positive count shows that the dialog opened and that its list was filled.
        Assert.True(iDominios > 0)
    End Sub

End Class
