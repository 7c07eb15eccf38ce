Imports PRD1LibNET
Imports TELLEREN

''' <summary>Teams, items, criteria, sub-criteria, process types, query, municipalities, regions, parameters, remarks.</summary>
Public Class Tabelas

    ''' <summary>
    ''' Looks up a control by name on a form or dialog and casts it to the OK/Cancel/Help button
    ''' bar. The name defaults to "PrOkCancelarAjuda1"; the parameter and observation dialogs name
    ''' theirs "btnOk", so callers pass that name instead.
    ''' </summary>
    Private Shared Function Botoes(ByVal f As Object, Optional ByVal sNome As String = "PrOkCancelarAjuda1") As prOkCancelarAjuda
        Return CType(Ctl(f, sNome), prOkCancelarAjuda)
    End Function

    ''' <summary>
    ''' Saves a team through the form, first trying the same inspector in both slots and then two
    ''' different ones. The team is then read back from the list form instead of the service.
    ''' </summary>
    <Fact>
    Public Sub NovaEquipe_ComDoisFiscais()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuNovaEquipe")
        ' The suffix makes the name unique, so the Single lookup at the end finds exactly this
        ' team and not one left by an earlier run.
        Dim sNome As String = "EQUIPE TESTE " & Sufixo()
        Using c As New SaidaConsole
            Ctl(f, "txtNome").Text = sNome
            Escolhe(Combo(Ctl(f, "PrSelecionaFiscal")), "Carla")
            Escolhe(Combo(Ctl(f, "PrSelecionaFiscal2")), "Carla")
            ' With both combos on "Carla", OK must be refused with the duplicate-inspector
            ' message, and the form must stay open for the second attempt.
            OK(Botoes(f))
            Assert.Contains("Não é permitido escolher dois fiscais iguais", c.Texto)
            Escolhe(Combo(Ctl(f, "PrSelecionaFiscal2")), "Diego")
            OK(Botoes(f))
            Assert.Contains("Equipe incluída com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' Read back through the team list the menu opens.
        Dim lista As Form = Abre(g, "mnuListaEquipes")
        Dim pr As prLista = CType(Ctl(lista, "prLista"), prLista)
        ' Single throws if no row, or more than one row, has the name, so both a failed insert and
        ' a duplicate insert make the test fail here.
        Dim i As Integer = Enumerable.Range(0, pr.ContaItens).Single(Function(n) CStr(pr.ItemED(n).descricao) = sNome)
        ' Both inspector names are sorted before comparing, so the test passes whichever of
        ' fiscal1 or fiscal2 holds each inspector.
        Assert.Equal({"Carla Dias", "Diego Reis"}, {CStr(pr.Item("fiscal1", i)), CStr(pr.Item("fiscal2", i))}.OrderBy(Function(s) s).ToArray)
        lista.Close()
    End Sub

    ''' <summary>
    ''' Creates a one-inspector team straight through the Equipe service and then opens it for
    ''' editing from the list. Editing must show a start date for the first link, and the modeless
    ''' history must name the inspector.
    ''' </summary>
    <Fact>
    Public Sub EditarEquipe_ComUmSoFiscal()
        Dim g As Geral = Sessao(True)
        Dim sNome As String = "EQUIPE UM FISCAL " & Sufixo()
        Dim ws As New EquipeWS.EquipeRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Equipe"))
        ' The Specified flag must go with the value. Without it the generated client leaves
        ' nroIntFiscal out of the request.
        ws.adicionaEquipeFiscal(New EquipeWS.equipeED With {.descricao = sNome}, {New EquipeWS.fiscalED With {.nroIntFiscal = 3, .nroIntFiscalSpecified = True}})
        Dim f As Form = Abre(g, "mnuListaEquipes")
        Dim pr As prLista = CType(Ctl(f, "prLista"), prLista)
        pr.SelecionarLinha(Enumerable.Range(0, pr.ContaItens).Single(Function(n) CStr(pr.ItemED(n).descricao) = sNome))
        ' Filled inside the dialog handler and checked only after the Using block, once the dialog
        ' has been closed.
        Dim sInicio As String = Nothing
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    sInicio = Ctl(dlg, "lblInicioVinculoFiscal1").Text
                    dlg.Close()
                End Sub)
            Clica(pr, "btnEditar")
            Assert.False(c.Erros, c.Texto)
        End Using
        ' An empty label would mean the edit dialog did not load the start of the inspector's
        ' link.
        Assert.False(String.IsNullOrEmpty(sInicio))
        ' The team's history (btnHistorico, shown modeless) lists its one inspector.
        Using c As New SaidaConsole
            Clica(pr, "btnHistorico")
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The history form is not modal, so it stays open after the click. Last takes the most
        ' recently opened one, in case an earlier history form is still open.
        Dim h As frmEquipeHistorico = Application.OpenForms.OfType(Of frmEquipeHistorico).Last
        ' Only labels inside group boxes are searched. A label placed straight on the form would
        ' not count.
        Assert.Contains("Carla Dias", h.Controls.OfType(Of GroupBox).SelectMany(Function(gb) gb.Controls.OfType(Of Label)).Select(Function(l) l.Text))
        h.Close()
        f.Close()
    End Sub

    ''' <summary>
    ''' Adds an accredited item through its dialog. The first OK is pressed with nothing filled, to
    ''' get the missing-type message, and the second with the description and the rest filled in.
    ''' </summary>
    <Fact>
    Public Sub ItemCredenciado_Inclui()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuItemCredenciado")
        Dim sDesc As String = "Item teste " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    OK(Botoes(dlg))
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    Preenche(dlg)
                    OK(Botoes(dlg))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("O campo Tipo Credenciado deve ser informado", c.Texto)
            ' No dialog may open beyond the one the handler deals with.
            Assert.Empty(d.Inesperados)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim ws As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        ' The item is looked up by its unique description through the service. This proves the
        ' dialog's second OK really stored it.
        Dim itens = ws.lista(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = sDesc}, New ItemCredenciadoWS.propriedadesLista)
        Assert.Single(itens)
        ' The stored item must carry "S" in indHomologacaoCaf, even though the handler never sets
        ' that field directly.
        Assert.Equal("S", itens(0).indHomologacaoCaf)
        f.Close()
    End Sub

    ''' <summary>
    ''' Same flow as the item test, but for an accredited-party inspection criterion. Here the
    ''' description is typed before the first OK, so the first rejection is about the type alone.
    ''' </summary>
    <Fact>
    Public Sub CriterioFiscalizacaoCredenciado_Inclui()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuCriterioFiscalizacaoCred")
        Dim sDesc As String = "Criterio credenciado " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    OK(Botoes(dlg))
                    Preenche(dlg)
                    Preenche(dlg)
                    OK(Botoes(dlg))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("Tipo Credenciado deve ser informado", c.Texto)
            Assert.Contains("Critério Fiscalização Credenciado incluído com sucesso", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim ws As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
        Dim crits = ws.lista(New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED With {.descricao = sDesc}, New CriterioFiscalizacaoCredenciadoWS.propriedadesLista)
        ' NotNull comes first because lista can return Nothing, and NotEmpty on Nothing would fail
        ' less clearly.
        Assert.NotNull(crits)
        Assert.NotEmpty(crits)
        f.Close()
    End Sub

    ''' <summary>
    ''' One run per criterion menu. Each run adds a criterion and expects it in the form's own grid,
    ''' without a service read.
    ''' </summary>
    <Theory>
    <InlineData("mnuCriterioFiscalizacaoVeiculo")>
    <InlineData("mnuCriterioFiscalizacaoDeposito")>
    <InlineData("mnuCriterioFiscalizacaoHab")>
    <InlineData("mnuCriterioFiscalizacaoFPT")>
    <InlineData("mnuCriterioFiscalizacaoCDV")>
    Public Sub CriterioPorTipo_IncluiEApareceNaLista(ByVal sMenu As String)
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, sMenu)
        ' Substring(22) starts at the last letter of "Fiscalizacao". For
        ' "mnuCriterioFiscalizacaoVeiculo" it gives "oVeiculo", so the description reads "Criterio
        ' oVeiculo " followed by the suffix.
        Dim sDesc As String = "Criterio " & sMenu.Substring(22) & " " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    Preenche(dlg)
                    Preenche(dlg)
                    OK(Botoes(dlg))
                End Sub)
            ' On these forms btnNovo is a plain control on the form, not a button inside a prLista
            ' as in the other tests.
            Clica(Ctl(f, "btnNovo"))
            Assert.Empty(d.Inesperados)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim dgv As DataGridView = CType(Ctl(f, "dgvCriterioFisc"), DataGridView)
        ' The grid must be refreshed after the insert, since the match is made on the "criterio"
        ' cell of the rows now shown.
        Assert.Contains(dgv.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("criterio").Value) = sDesc)
        f.Close()
    End Sub

    ''' <summary>
    ''' Adds a sub-criterion: the first OK is pressed with no description to get the validation
    ''' message, then one is typed and saved.
    ''' </summary>
    <Fact>
    Public Sub SubCriterio_Inclui()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuSubcriterio")
        Dim sDesc As String = "Subcriterio " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    OK(Botoes(dlg))
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    OK(Botoes(dlg))
                End Sub)
            Clica(CType(Ctl(f, "prListaSubCrit"), prLista), "btnNovo")
            Assert.Contains("Informe uma descrição.", c.Texto)
            Assert.Contains("Registro incluído com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim ws As New SubCriterioFiscWS.SubCriterioFiscRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("SubCriterioFisc"))
        Dim subs = ws.lista(New SubCriterioFiscWS.subCriterioFiscED With {.descricao = sDesc}, New SubCriterioFiscWS.propriedadesLista)
        ' The description is unique, so exactly one record must come back. A second record would
        ' mean the dialog saved twice.
        Assert.Single(subs)
        f.Close()
    End Sub

    ''' <summary>
    ''' Inserts two sub-criteria through the service, selects both rows in the list, deletes them
    ''' with one click, and checks that the same list no longer shows either.
    ''' </summary>
    <Fact>
    Public Sub SubCriterio_ExcluiDoisSelecionadosSaemDaLista()
        Dim g As Geral = Sessao(True)
        Dim ws As New SubCriterioFiscWS.SubCriterioFiscRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("SubCriterioFisc"))
        Dim aDesc() As String = {"Subcriterio exclui A " & Sufixo(), "Subcriterio exclui B " & Sufixo()}
        For Each sDesc As String In aDesc
            ' tpSituacao is set to 1 with its Specified flag so the value reaches the service.
            ws.inclui(New SubCriterioFiscWS.subCriterioFiscED With {.descricao = sDesc, .tpSituacao = 1, .tpSituacaoSpecified = True})
        Next
        Dim f As Form = Abre(g, "mnuSubcriterio")
        Dim pr As prLista = CType(Ctl(f, "prListaSubCrit"), prLista)
        ' Where keeps every row whose description is one of the two. Both indices go to
        ' SelecionarLinha together, giving a multiple selection.
        pr.SelecionarLinha(Enumerable.Range(0, pr.ContaItens).Where(Function(n) aDesc.Contains(CStr(pr.ItemED(n).descricao))).ToArray)
        ' Dialogos is given no handler here. Any confirmation the delete raises is left to its
        ' default handling.
        Using c As New SaidaConsole, d As New Dialogos()
            Clica(pr, "btnExcluir")
            Assert.Contains("Registro(s) excluído(s) com sucesso.", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The check runs on the same prLista instance, so it passes only if the form reloads its
        ' list after deleting.
        Assert.DoesNotContain(Enumerable.Range(0, pr.ContaItens), Function(n) aDesc.Contains(CStr(pr.ItemED(n).descricao)))
        f.Close()
    End Sub

    ''' <summary>
    ''' Edits the quantity of the first process type straight in the grid. A negative value must be
    ''' refused; a value from 1 to 90 must be saved and still be there when the form is opened
    ''' again.
    ''' </summary>
    <Fact>
    Public Sub TipoProcesso_AlteraQuantidadeNaGrade()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuTiposProcessos")
        Dim pr As prLista = CType(Ctl(f, "prLista"), prLista)
        Assert.True(pr.ContaItens > 0)
        ' Mod binds tighter than +, so the value is 1 + (suffix Mod 90). A suffix of 1234 gives
        ' 1234 Mod 90 = 64, and the quantity is 65.
        Dim iQtd As Integer = 1 + CInt(Sufixo()) Mod 90
        Using c As New SaidaConsole, d As New Dialogos()
            ' Only row 0 is edited, which is why the test first requires at least one process
            ' type.
            pr.Item("quantidade", 0) = -1
            OK(Botoes(f))
            Assert.Contains("Não são permitidos valores negativos.", c.Texto)
            pr.Item("quantidade", 0) = iQtd
            OK(Botoes(f))
            ' The successful save must produce exactly one message captured by Dialogos.
            Assert.Equal(1, d.Mensagens.Count)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' A new form instance is opened so the value is read from what was saved, not from the
        ' grid that was edited.
        Dim f2 As Form = Abre(g, "mnuTiposProcessos")
        Assert.Equal(iQtd, CInt(CType(Ctl(f2, "prLista"), prLista).Item("quantidade", 0)))
        f2.Close()
    End Sub

    ''' <summary>
    ''' An item of type 10 is created through the service, then the query form is run before and
    ''' after a credential type is chosen. The new item must appear among the tree's nodes.
    ''' </summary>
    <Fact>
    Public Sub ConsultaGrupoItemCriterio_MostraOItemDoTipo()
        Dim g As Geral = Sessao(True)
        Dim sItem As String = "Item consulta " & Sufixo()
        Dim ws As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        ws.inclui(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = sItem, .tpCredenKgid213 = 10, .tpCredenKgid213Specified = True, .indHomologacaoCaf = "S"})
        Dim f As Form = Abre(g, "mnuConGrupoItemCriterio")
        Using c As New SaidaConsole
            Clica(Ctl(f, "btnLocalizar"))
            ' Searching with no credential type chosen must be refused with a message, not run.
            Assert.Contains("Selecione um tipo de credenciado.", c.Texto)
            Escolhe(Combo(Ctl(f, "prTpCreden")), "CRD")
            Clica(Ctl(f, "btnLocalizar"))
            Assert.False(c.Erros, c.Texto)
        End Using
        ' FullPath is not needed here; matching on node text is enough, wherever in the tree the
        ' item sits.
        Dim nomes = Nos(CType(Ctl(f, "treeEstrutura"), TreeView)).Select(Function(n) n.Text)
        Assert.Contains(sItem, nomes)
        f.Close()
    End Sub

    ''' <summary>
    ''' Builds a type-5 item linked to a criterion that has its own help text. It then checks two
    ''' tree paths: the help under a process criterion, and the help under the item's criterion.
    ''' </summary>
    <Fact>
    Public Sub ConsultaGrupoItemCriterio_ProcessosEAjudaDaAssociacao()
        Dim g As Geral = Sessao(True)
        Dim sProc As String = CriterioDeProcesso()
        ' an item with a criterion associated with help of its own, as frmAssociacaoItemCriterioFiscalizacao's OK sends it
        Dim sItem As String = "Item ajuda " & Sufixo(), sAjuda As String = "Ajuda no item " & Sufixo()
        Dim wsItem As New ItemCredenciadoWS.ItemCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ItemCredenciado"))
        Dim oItem = wsItem.inclui(New ItemCredenciadoWS.itemCredenciadoED With {.descricao = sItem, .tpCredenKgid213 = 5, .tpCredenKgid213Specified = True, .indHomologacaoCaf = "S"})
        Dim wsCrit As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
        ' incluiLista takes and returns arrays; the one criterion sent comes back first, carrying
        ' its generated id.
        Dim oCrit = wsCrit.incluiLista({New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED With {.descricao = "Criterio " & sItem, .codTipoCredenciado = 5, .codTipoCredenciadoSpecified = True,
            .codGddTipoAvaliacao = 1, .codGddTipoAvaliacaoSpecified = True, .tpSituacao = 1, .tpSituacaoSpecified = True}})(0)
        ' The link is made with only the ids plus the help text. The help text is the value
        ' expected as the leaf of the "Verificações" path.
        wsCrit.associaCriterioItem(New CriterioFiscalizacaoCredenciadoWS.itemCredenciadoED With {.nroIntItemCreden = oItem.nroIntItemCreden, .nroIntItemCredenSpecified = True},
            {New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED With {.nroIntCritFiscCreden = oCrit.nroIntCritFiscCreden, .nroIntCritFiscCredenSpecified = True, .ajuda = sAjuda}})
        Dim f As Form = Abre(g, "mnuConGrupoItemCriterio")
        Using c As New SaidaConsole
            Escolhe(Combo(Ctl(f, "prTpCreden")), "CRVA")
            Clica(Ctl(f, "btnLocalizar"))
            Assert.False(c.Erros, c.Texto)
        End Using
        ' FullPath joins node texts with the TreeView's path separator, which is "\" unless
        ' changed. The expected strings are built with that separator.
        Dim caminhos = Nos(CType(Ctl(f, "treeEstrutura"), TreeView)).Select(Function(n) n.FullPath)
        Assert.Contains("Processos\PRIMEIRO EMPLACAMENTO\" & sProc & "\Ajuda de " & sProc, caminhos)
        Assert.Contains("Verificações\" & sItem & "\Criterio " & sItem & "\" & sAjuda, caminhos)
        f.Close()
    End Sub

    ''' <summary>
    ''' Adds a shared municipality through the dialog. The first OK is pressed with no year, then
    ''' the first year and the last municipality are chosen, and the record is looked up by that
    ''' municipality and the current year.
    ''' </summary>
    <Fact>
    Public Sub MunicipioCompartilhado_Inclui()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuMunicipioCompartilhado")
        Dim iCodMunic As Integer = 0
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    OK(Botoes(dlg))
                    Combo(Ctl(dlg, "cmbAno")).SelectedIndex = 0
                    Dim cmb As ComboBox = CType(Ctl(dlg, "cmbMunicipio"), ComboBox)
                    cmb.SelectedIndex = cmb.Items.Count - 1
                    ' SelectedItem is typed Object, so k32CodMunic is read by late binding. This
                    ' relies on the file compiling with Option Strict Off.
                    iCodMunic = CInt(cmb.SelectedItem.k32CodMunic)
                    OK(Botoes(dlg))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("O Ano deve ser informado", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim ws As New MunicipioCompartilhadoWS.MunicipioCompartilhadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("MunicipioCompartilhado"))
        Dim todos = ws.lista(New MunicipioCompartilhadoWS.municipioCompartilhadoED, New MunicipioCompartilhadoWS.propriedadesLista)
        ' The whole list is searched, since a municipality may already be shared in other years.
        Assert.Contains(todos, Function(m) m.codMunicKgid32 = iCodMunic AndAlso m.anoMunicCompartilhado = Date.Now.Year)
        f.Close()
    End Sub

    ''' <summary>
    ''' The same municipality is shared for last year and this year, both rows are selected, and
    ''' delete is clicked. Only this year's row may disappear.
    ''' </summary>
    <Fact>
    Public Sub MunicipioCompartilhado_ExcluiPoupaAnoAnterior()
        Dim g As Geral = Sessao(True)
        Dim ws As New MunicipioCompartilhadoWS.MunicipioCompartilhadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("MunicipioCompartilhado"))
        Dim oAnterior = ws.inclui(New MunicipioCompartilhadoWS.municipioCompartilhadoED With {.codMunicKgid32 = 8801, .codMunicKgid32Specified = True, .anoMunicCompartilhado = CShort(Date.Now.Year - 1), .anoMunicCompartilhadoSpecified = True})
        Dim oAtual = ws.inclui(New MunicipioCompartilhadoWS.municipioCompartilhadoED With {.codMunicKgid32 = 8801, .codMunicKgid32Specified = True, .anoMunicCompartilhado = CShort(Date.Now.Year), .anoMunicCompartilhadoSpecified = True})
        Dim f As Form = Abre(g, "mnuMunicipioCompartilhado")
        Dim pr As prLista = CType(Ctl(f, "PrLista"), prLista)
        ' Maps a record id to its row index in the list. Single fails if the id is missing or
        ' appears twice.
        Dim linha = Function(n As Integer) Enumerable.Range(0, pr.ContaItens).Single(Function(k) CInt(pr.ItemED(k).nroIntMunicipioCompart) = n)
        ' Both rows are selected, this year's row the current one, so delete is enabled.
        pr.SelecionarLinha(linha(oAtual.nroIntMunicipioCompart), linha(oAnterior.nroIntMunicipioCompart))
        Using c As New SaidaConsole, d As New Dialogos()
            Clica(pr, "btnExcluir")
            Assert.False(c.Erros, c.Texto)
        End Using
        ' If(..., {}) turns a Nothing result into an empty array. The assertions then fail on
        ' their own terms instead of throwing on Nothing.
        Dim todos = If(ws.lista(New MunicipioCompartilhadoWS.municipioCompartilhadoED, New MunicipioCompartilhadoWS.propriedadesLista), {})
        Assert.DoesNotContain(todos, Function(m) m.nroIntMunicipioCompart = oAtual.nroIntMunicipioCompart)
        Assert.Contains(todos, Function(m) m.nroIntMunicipioCompart = oAnterior.nroIntMunicipioCompart)
        f.Close()
    End Sub

    ''' <summary>
    ''' Creates a next-year region through the dialog. The first OK has no seat, to get the
    ''' validation message. Then the first available municipality is chosen as seat, and the service
    ''' must return the region with that single municipality and a 01:30 travel time.
    ''' </summary>
    <Fact>
    Public Sub Regiao_NovaComMunicipioSede()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuRegiao")
        ' The code is 100 + (suffix Mod 800), so it falls between 100 and 899. A suffix of 1234
        ' gives 434, so the code is 534.
        Dim iCodigo As Integer = 100 + CInt(Sufixo()) Mod 800
        Dim sSede As String = Nothing
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' Index 1 of the year combo is taken to be next year, matching the
                    ' Date.Now.Year + 1 used in the lookup below.
                    Combo(Ctl(dlg, "cmbAno")).SelectedIndex = 1
                    Ctl(dlg, "txtCodigo").Text = CStr(iCodigo)
                    Ctl(dlg, "txtDescricao").Text = "REGIAO " & iCodigo
                    Ctl(dlg, "txtDeslocamentoRegiao").Text = "0130"
                    ' The seat is still empty here, so this OK gives the missing-seat message and
                    ' the municipality grid is read afterwards.
                    OK(Botoes(dlg))
                    Dim dgv As DataGridView = CType(Ctl(dlg, "dgvMunicipios"), DataGridView)
                    sSede = CStr(dgv.Rows(0).Cells("nomeMunicipio").Value)
                    Assert.False(String.IsNullOrEmpty(sSede), "os municípios disponíveis para a região vieram sem nome")
                    ' Choosing the seat moves it to the associated grid, as the form's code does.
                    Escolhe(Combo(Ctl(dlg, "cmbMunicipioSede")), sSede)
                    OK(Botoes(dlg))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("O campo Município Sede deve ser informado", c.Texto)
            Assert.Contains("Registro incluído com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim ws As New RegiaoWS.RegiaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Regiao"))
        Dim regs = ws.lista(New RegiaoWS.regiaoED With {.codRegiao = iCodigo, .codRegiaoSpecified = True, .anoRegiao = Date.Now.Year + 1, .anoRegiaoSpecified = True}, New RegiaoWS.propriedadesLista)
        Assert.Single(regs)
        ' Only the seat was chosen, so the region must hold exactly one municipality.
        Assert.Equal(1, regs(0).regiaoMunicipioList.Length)
        Assert.Equal("01:30", regs(0).hsDeslocDentroRegiao.ToString("HH:mm"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Sets up a region with three municipalities and a team that covers two of them. It then
    ''' removes those two in the edit dialog, one click each, and checks that 8804 has left the
    ''' team's municipalities.
    ''' </summary>
    <Fact>
    Public Sub Regiao_DesassociaEmDoisCliques()
        Dim g As Geral = Sessao(True)
        Dim iCodigo As Integer = 100 + CInt(Sufixo()) Mod 800
        ' A next-year region (seat 8803) whose 8804 and 8801 belong to a team of the region.
        Dim ws As New RegiaoWS.RegiaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Regiao"))
        Dim oReg = ws.inclui(New RegiaoWS.regiaoED With {.anoRegiao = Date.Now.Year + 1, .anoRegiaoSpecified = True, .codRegiao = iCodigo, .codRegiaoSpecified = True,
            .descricao = "REGIAO " & iCodigo, .codMunicSede = 8803, .codMunicSedeSpecified = True,
            .regiaoMunicipioList = {8803, 8804, 8801}.Select(Function(m) New RegiaoWS.regiaoMunicipioED With {.codMunicKgid32 = m, .codMunicKgid32Specified = True}).ToArray})
        ' The Equipe service is called with raw XML. The new id is the first nroIntEquipe element
        ' in the reply, converted with CInt.
        Dim iEquipe As Integer = CInt(Soap("Equipe", "inclui", "<arg0><descricao>EQUIPE REGIAO " & iCodigo & "</descricao><tpSituacao>1</tpSituacao></arg0>").Descendants("nroIntEquipe").First)
        ' Links the team to the new region. The returned link id is what each team municipality
        ' below is attached to.
        Dim iRegEq As Integer = CInt(Soap("RegiaoEquipe", "inclui", "<arg0><nroIntEquipe>" & iEquipe & "</nroIntEquipe><nroIntRegiao>" & oReg.nroIntRegiao & "</nroIntRegiao></arg0>").Descendants("nroIntRegiaoEquipe").First)
        For Each m In {8804, 8801}
            Soap("MunicipioRegiaoEquipe", "inclui", "<arg0><nroIntRegiaoEquipe>" & iRegEq & "</nroIntRegiaoEquipe><codMunicKgid32>" & m & "</codMunicKgid32></arg0>")
        Next
        Dim f As Form = Abre(g, "mnuRegiao")
        Dim pr As prLista = CType(Ctl(f, "PrLista"), prLista)
        pr.SelecionarLinha(Enumerable.Range(0, pr.ContaItens).Single(Function(n) CInt(pr.ItemED(n).nroIntRegiao) = oReg.nroIntRegiao))
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Dim dgv As DataGridView = CType(Ctl(dlg, "dgvMunicipiosAssociados"), DataGridView)
                    ' Each municipality is removed by its own click (the team warning answered Yes;
                    ' 8801 may stay for an open inspection of other tests).
                    For Each m In {8804, 8801}
                        ' The selection is cleared before each row is picked, so each click of
                        ' Button3 acts on one municipality only.
                        dgv.ClearSelection()
                        dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells("nroIntMunicipioAssociado").Value) = m).Selected = True
                        Clica(Ctl(dlg, "Button3"))
                    Next
                    ' The removals count only once OK saves the region, which gives the "alterado"
                    ' message checked below.
                    OK(Botoes(dlg))
                End Sub)
            Clica(pr, "btnEditar")
            Assert.Contains("Registro alterado com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim wsRE As New RegiaoEquipeWS.RegiaoEquipeRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("RegiaoEquipe"))
        ' The team-region link is looked up by both ids to see which municipalities remain on it.
        Dim oRE = wsRE.consultaPorRegiaoEquipe(New RegiaoEquipeWS.regiaoEquipeED With {.nroIntEquipe = iEquipe, .nroIntEquipeSpecified = True, .nroIntRegiao = oReg.nroIntRegiao, .nroIntRegiaoSpecified = True})
        ' If(..., {}) treats a link with no municipalities left as an empty list instead of
        ' Nothing.
        Assert.DoesNotContain(If(oRE.municipioRegiaoEquipeList, {}), Function(m) m.codMunicKgid32 = 8804)
        f.Close()
    End Sub

    ''' <summary>
    ''' A parameter with value 10 is created through the service and edited in its dialog. An empty
    ''' value must be refused; 25 must be saved and read back.
    ''' </summary>
    <Fact>
    Public Sub Parametro_EditaValor()
        Dim g As Geral = Sessao(True)
        Dim ws As New ParametroWS.ParametroRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Parametro"))
        Dim oPar = ws.inclui(New ParametroWS.parametroED With {.descricao = "Parametro teste " & Sufixo(), .valor = 10, .valorSpecified = True})
        Dim f As Form = Abre(g, "mnuParametros")
        Dim pr As prLista = CType(Ctl(f, "PrListaParametro"), prLista)
        ' nroIntParametro is compared as Long, matching the type oPar returns.
        pr.SelecionarLinha(Enumerable.Range(0, pr.ContaItens).Single(Function(n) CLng(pr.ItemED(n).nroIntParametro) = oPar.nroIntParametro))
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtValor").Text = ""
                    ' This dialog's button bar is named "btnOk", so the name is passed to Botoes.
                    OK(Botoes(dlg, "btnOk"))
                    Ctl(dlg, "txtValor").Text = "25"
                    OK(Botoes(dlg, "btnOk"))
                End Sub)
            Clica(pr, "btnEditar")
            Assert.Contains("Campo Valor é obrigatório.", c.Texto)
            Assert.Contains("Parâmetro alterada com sucesso.", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The record is read back by id instead of description. Only the first result is checked.
        Dim lido = ws.lista(New ParametroWS.parametroED With {.nroIntParametro = oPar.nroIntParametro, .nroIntParametroSpecified = True}, New ParametroWS.propriedadesLista)
        Assert.Equal(25, CInt(lido(0).valor))
        f.Close()
    End Sub

    ''' <summary>
    ''' Adds a forwarding observation. The first OK has only the description, so the
    ''' missing-situation message appears; Preenche then fills the rest and the second OK saves.
    ''' </summary>
    <Fact>
    Public Sub ObservacaoEncaminhamento_Inclui()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuObsEncaminhamento")
        Dim sDesc As String = "Observacao " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    OK(Botoes(dlg, "btnOk"))
                    Preenche(dlg)
                    OK(Botoes(dlg, "btnOk"))
                End Sub)
            Clica(CType(Ctl(f, "PrListaObsEncaminhamento"), prLista), "btnNovo")
            Assert.Contains("Campo Situação é obrigatório.", c.Texto)
            Assert.Contains("Observação incluída com sucesso.", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim ws As New ObsEncaminhamentoWS.ObsEncaminhamentoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("ObsEncaminhamento"))
        Dim obs = ws.lista(New ObsEncaminhamentoWS.obsEncaminhamentoED With {.descricao = sDesc}, New ObsEncaminhamentoWS.propriedadesLista)
        Assert.Single(obs)
        f.Close()
    End Sub

    ''' <summary>
    ''' Saves an accredited criterion with the last entry of the infraction-nature combo, and checks
    ''' the service returns that same value.
    ''' </summary>
    <Fact>
    Public Sub CriterioFiscalizacaoCredenciado_GravaANaturezaDaInfracao()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuCriterioFiscalizacaoCred")
        Dim sDesc As String = "Criterio natureza " & Sufixo()
        Dim iNatureza As Integer = 0
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    Preenche(dlg)
                    Preenche(dlg)
                    Dim pc As prCombo = CType(Ctl(dlg, "prNaturezaInfr"), prCombo)
                    ' ListCount - 1 picks the last entry. Its Value is captured before OK, because
                    ' the dialog closes on save.
                    pc.SelectedIndex = pc.ListCount - 1
                    iNatureza = CInt(pc.Value)
                    OK(Botoes(dlg))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("Critério Fiscalização Credenciado incluído com sucesso", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' A zero here would mean the handler never ran or the combo had no real value, which would
        ' make the comparison below meaningless.
        Assert.NotEqual(0, iNatureza)
        Dim ws As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
        Dim crits = ws.lista(New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED With {.descricao = sDesc}, New CriterioFiscalizacaoCredenciadoWS.propriedadesLista)
        ' Single fails unless exactly one criterion has the description.
        Assert.Equal(iNatureza, CInt(crits.Single.codGddNaturezaInfr))
        f.Close()
    End Sub

    ''' <summary>
    ''' Creates a vehicle criterion, opens its associations, and moves the first available process
    ''' type to the associated grid. The help title must then name that type.
    ''' </summary>
    <Fact>
    Public Sub AssociacaoCriterio_AssociadoSelecionadoMostraSuaAjuda()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuCriterioFiscalizacaoVeiculo")
        Dim sDesc As String = "Criterio associacao " & Sufixo()
        Dim sTipo As String = Nothing, sTitulo As String = Nothing
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    Preenche(dlg)
                    Preenche(dlg)
                    OK(Botoes(dlg))
                End Sub,
                Sub(dlg)
                    ' frmAssociacaoCritFisc: a process type moved to the associated grid is selected there.
                    Dim disp As DataGridView = CType(Ctl(dlg, "dgvDisponiveis"), DataGridView)
                    disp.ClearSelection()
                    disp.Rows(0).Selected = True
                    ' The type's description is read before btnAddUm moves the row out of the
                    ' available grid.
                    sTipo = CStr(disp.Rows(0).Cells("descricao").Value)
                    Clica(Ctl(dlg, "btnAddUm"))
                    ' The title is read after the add, because it has to reflect the type just
                    ' moved and selected.
                    sTitulo = Ctl(dlg, "txtTituloAjuda").Text
                    dlg.Close()
                End Sub)
            Clica(Ctl(f, "btnNovo"))
            ' Opens the association dialog for the new criterion. The second handler passed to
            ' Dialogos deals with that dialog.
            AssociaCriterio(f, sDesc)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' Only the start is compared; the text after " em " is not checked.
        Assert.StartsWith("Ajuda de " & sTipo & " em ", sTitulo)
        f.Close()
    End Sub

    ''' <summary>
    ''' A sub-criterion tied to another criterion on process type 10 must show unmarked when this
    ''' criterion's sub-criteria on type 10 are opened.
    ''' </summary>
    <Fact>
    Public Sub SubCriterios_MarcaSoOsDoCriterioETipo()
        Dim g As Geral = Sessao(True)
        ' a sub-criterion linked to another criterion on process type 10, and this criterion on type 10 too
        Dim sOutro As String = CriterioDeProcesso()
        Dim sCrit As String = "Criterio sem subcriterio " & Sufixo()
        ' The criterion is created and linked through TrataCriterios, so only the association and
        ' sub-criterion dialogs go through the UI.
        Dim tc As New TrataCriterios(Geral.TPCreden.VEICULO)
        tc.inclui(New CriterioED With {.descricao = sCrit, .indHomologacaoCaf = "S", .codGddTipoAvaliacao = 1, .tpSituacao = 1, .codGddTipoDestino = {4}})
        ' The criterion's id comes from listing by its unique description. It is then linked to
        ' item 10.
        tc.associa(tc.lista.Single(Function(x) x.descricao = sCrit).nroIntCritFisc, {New ItemAssociativoED With {.nroInt = 10}})
        Dim f As Form = Abre(g, "mnuCriterioFiscalizacaoVeiculo")
        ' Stays Nothing if the sub-criterion dialog never opens. Assert.False on a Nothing
        ' Boolean? fails, so a missing dialog also fails the test.
        Dim marcado As Boolean? = Nothing
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmAssociacaoCritFisc: the associated process type, Subcritérios.
                    Dim assoc As DataGridView = CType(Ctl(dlg, "dgvAssociados"), DataGridView)
                    assoc.ClearSelection()
                    assoc.Rows(0).Selected = True
                    ' btnSubCriterio opens the sub-criterion list for the selected associated row;
                    ' the second handler reads that list.
                    Clica(Ctl(dlg, "btnSubCriterio"))
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    Dim pr As prLista = CType(Ctl(dlg, "prListaSubCriterio"), prLista)
                    ' The row is found by the "Subcriterio de " description built from
                    ' CriterioDeProcesso's return value. Its "associados" cell is read as the
                    ' mark.
                    marcado = CBool(pr.Item("associados", Enumerable.Range(0, pr.ContaItens).Single(Function(n) CStr(pr.ItemED(n).descricao) = "Subcriterio de " & sOutro)))
                    dlg.Close()
                End Sub)
            AssociaCriterio(f, sCrit)
            Assert.False(c.Erros, c.Texto)
        End Using
        Assert.False(marcado)
        f.Close()
    End Sub

    ''' <summary>The criterion sDesc chosen in the list and its associations (btnFuncao1) opened.</summary>
    Private Sub AssociaCriterio(ByVal f As Form, ByVal sDesc As String)
        ' Used after the criterion is saved, so the grid must already show it.
        Dim dgv As DataGridView = CType(Ctl(f, "dgvCriterioFisc"), DataGridView)
        ' Clearing first leaves only the matching row selected when btnFuncao1 acts. First takes
        ' the earliest row if the description repeats.
        dgv.ClearSelection()
        dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("criterio").Value) = sDesc).Selected = True
        Clica(Ctl(f, "btnFuncao1"))
    End Sub
End Class
