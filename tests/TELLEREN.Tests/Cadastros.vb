Imports PRD1LibNET
Imports TELLEREN

''' <summary>Start, logon and menu, and the plain registers: inspectors and their absences, cancellation, absence and release/retention reasons.</summary>
Public Class Cadastros

    ''' <summary>
    ''' Each of these menu items is expected to give a form once logged on. The offline test checks
    ''' the whole list plus five more items against its expected set, and the logon test opens each
    ''' one.
    ''' </summary>
    Public Shared ReadOnly MenusComTela() As String = {"mnuFiscais", "mnuFiscalizacao", "mnuListaEquipes", "mnuNovaEquipe",
        "mnuItemCredenciado", "mnuCriterioFiscalizacaoCred", "mnuProcedimentoInternoFiscalizacao", "mnuRelatorioFiscalizacao",
        "mnuPossiveisInfracoes", "mnuRelatorioNotificacao", "mnuRelEncaminhamentoCorrege", "mnuRelatorioComplementacao",
        "mnuMotivoCancelFisc", "mnuAtualizacaoOnline", "mnuMotivoAfastFiscal", "mnuMunicipioCompartilhado",
        "mnuCriterioFiscalizacaoVeiculo", "mnuCriterioFiscalizacaoDeposito", "mnuCriterioFiscalizacaoHab", "mnuSubcriterio",
        "mnuRelResumoGeralFisc", "mnuRelResumoFiscRegional", "mnuRelDetFiscCreden", "mnuRelDetFiscCredenTri",
        "mnuRelDetFiscCredenTriRegiao", "mnuRelPorItemCriterio", "mnuRelTotalFiscTri", "mnuRelTotalFiscTriRegiao",
        "mnuMotivoLiberacao", "mnuMotivoRetencao", "mnuTiposProcessos", "mnuTiposServicos", "mnuConGrupoItemCriterio",
        "mnuTipoProcessoFPT", "mnuCriterioFiscalizacaoFPT", "mnuTipoProcessoCDV", "mnuCriterioFiscalizacaoCDV", "mnuRegiao",
        "mnuProcessosExaminados", "mnuProcNaoLocalizados", "mnuProcessosNaoLocalizados", "mnuParametros",
        "mnuObsEncaminhamento", "mnuRelConclusaoFiscalizacao"}

    <Fact>
    Public Sub SemLogon_HabilitaSoOsItensDaListaOffline()
        ' Without logon, HabilitarItemMenu has to decide on the offline rules alone.
        Dim g As Geral = Sessao(False)
        ' Only these seven are expected to be enabled without logon, so every other item checked
        ' below must come back disabled.
        Dim esperados() As String = {"mnuFiscais", "mnuListaEquipes", "mnuMotivoCancelFisc", "mnuProcedimentoInternoFiscalizacao",
                                     "mnuRelatorioFiscalizacao", "mnuPossiveisInfracoes", "mnuRelConclusaoFiscalizacao"}
        Dim todos As New List(Of String)(MenusComTela)
        ' These five items are not in MenusComTela. Adding them checks that they too stay disabled
        ' offline.
        todos.AddRange({"mnuAtualizacaoBaseOffline", "mnuDominios", "mnuLimparBaseOff", "mnuAtualizarTiposDestino", "mnuCarga"})
        ' Keeps only the names HabilitarItemMenu accepts, in list order.
        Dim habilitados = todos.Where(Function(s) g.HabilitarItemMenu(s)).ToArray
        ' Both sides are sorted, so the comparison ignores order. It still needs the same names
        ' with the same counts.
        Assert.Equal(esperados.OrderBy(Function(s) s), habilitados.OrderBy(Function(s) s))
        ' The module ID is already "CAF" on a Geral that has not logged on.
        Assert.Equal("CAF", g.GDDModuloID)
    End Sub

    <Fact>
    Public Sub Logon_HabilitaTudoEMenuClicadoDaUmaTelaPorItem()
        Dim g As Geral = Sessao(True)
        ' Logon must leave the CAF library reporting a logged-on session before any menu is
        ' opened.
        Assert.True(PRCAFLIB.CCafGen.Logado())
        ' Any "[Erro]" written to the console while the forms are built fails the test at the end
        ' of the block, with the captured text as the message.
        Using c As New SaidaConsole
            ' mnuAtualizacaoOnline reads the local base when it opens, so it is left out here.
            For Each s As String In MenusComTela.Where(Function(m) m <> "mnuAtualizacaoOnline")
                Assert.True(g.HabilitarItemMenu(s), s)
                ' TryCast turns a non-Form result into Nothing, so the next assertion fails and
                ' names the item.
                Dim f As Form = TryCast(g.MenuClicado(s), Form)
                Assert.True(f IsNot Nothing, s & " não deu tela")
                ' The form is only constructed, never shown, so disposing it is enough.
                f.Dispose()
            Next
            Assert.False(c.Erros, c.Texto)
        End Using
        ' An unknown item name gives Nothing instead of throwing.
        Assert.Null(g.MenuClicado("mnuInexistente"))
    End Sub

    <Fact>
    Public Sub Fiscais_IncluiPelaTelaEAchaNaPesquisa()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuFiscais")
        ' Mod binds tighter than +, so the letter is A to Z. For example, a suffix of 12345678
        ' gives 12345678 Mod 26 = 20, Chr(85) = "U", and the name "Teste Fiscal Unovo".
        Dim sNome As String = "Teste Fiscal " & Chr(65 + CInt(Sufixo()) Mod 26) & "novo"
        Dim sId As String = Sufixo()
        ' The one action goes to the modal dialog that btnNovo opens. Confirmation message boxes
        ' and unexpected dialogs are handled by Dialogos itself.
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtID").Text = sId
                    Ctl(dlg, "txtNome").Text = sNome
                    Ctl(dlg, "txtCodOperSCA").Text = "777"
                    Ctl(dlg, "txtSiglaClienteSCA").Text = "CAF"
                    ' This CPF is expected to pass the form's check, unlike the one used in the
                    ' required-fields test.
                    Ctl(dlg, "txtCPF").Text = "52998224725"
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Dim lista As prLista = CType(Ctl(f, "prLista"), prLista)
            ' ExecutaItem opens the modal dialog and returns only after the queued action has
            ' closed it.
            Clica(lista, "btnNovo")
            Assert.Empty(d.Inesperados)
            ' With message boxes routed to the console, the success notice appears only in the
            ' captured text.
            Assert.Contains("Fiscal incluído com sucesso!", c.Texto)
            ' The search criterion is the new name, so the search finds only the inspector just
            ' added.
            Ctl(f, "txtNome").Text = sNome
            Localiza(lista)
            ' Exactly one row is expected. This relies on the name being unique within the base.
            Assert.Equal(1, lista.ContaItens)
            ' The ID typed in the dialog comes back as the registration number of the row found.
            Assert.Equal(CLng(sId), CLng(lista.ItemED(0).nroMatriculaId))
            Assert.False(c.Erros, c.Texto)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub FiscalNovo_CamposObrigatoriosAvisamENaoGravam()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuFiscais")
        Dim visivel As New List(Of String)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Dim botoes = CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda)
                    OK(botoes)
                    ' The second OK passes the required fields but carries a CPF that fails the
                    ' check.
                    Ctl(dlg, "txtID").Text = "123"
                    Ctl(dlg, "txtNome").Text = "Nome Qualquer"
                    Ctl(dlg, "txtCodOperSCA").Text = "1"
                    Ctl(dlg, "txtSiglaClienteSCA").Text = "CAF"
                    Ctl(dlg, "txtCPF").Text = "12345678900"
                    OK(botoes)
                    ' Records whether the dialog is still open after the second OK. It is expected
                    ' to be open, because the invalid CPF keeps it from closing.
                    visivel.Add(CStr(dlg.Visible))
                    ' Closing the dialog here keeps Dialogos from recording it as left open after
                    ' the step.
                    dlg.Close()
                End Sub)
            Clica(CType(Ctl(f, "prLista"), prLista), "btnNovo")
            Assert.Contains("O campo ID deve ser informado", c.Texto)
            Assert.Contains("CPF inválido", c.Texto)
            Assert.DoesNotContain("Fiscal incluído", c.Texto)
            ' Exactly one "True" shows that the action ran once and the dialog survived both
            ' rejected OKs.
            Assert.Equal({"True"}, visivel)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub MotivoCancelamento_IncluiPelaLista()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuMotivoCancelFisc")
        Dim sDesc As String = "Motivo cancelamento " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Empty(d.Inesperados)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The save is checked through the business layer rather than through the form's list.
        Dim lista() As MotivoCancFiscalizacaoED = New MotivoCancFiscalizacaoRN().ListaMotivosCancFiscalizacao
        Assert.Contains(lista, Function(m) m.Descricao = sDesc)
        f.Close()
    End Sub

    <Fact>
    Public Sub MotivoCancelamento_EditaPelaLista()
        Dim g As Geral = Sessao(True)
        Dim oRN As New MotivoCancFiscalizacaoRN
        ' The reason is created before the form opens, so the form's initial list already contains
        ' it.
        Dim oNovo = oRN.inclui(New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED With {.descricao = "Antes " & Sufixo()})
        Dim f As Form = Abre(g, "mnuMotivoCancelFisc")
        Dim lista As prLista = CType(Ctl(f, "PrLista"), prLista)
        Dim iLinha As Integer = -1
        ' Rows are matched by internal number, not by position. If several rows matched, the last
        ' one would win.
        For i As Integer = 0 To lista.ContaItens - 1
            If CLng(lista.Item("NroIntMotCancFiscaliz", i)) = oNovo.nroIntMotCancFiscaliz Then iLinha = i
        Next
        Assert.True(iLinha >= 0)
        ' Editar acts on the selected row, so the row must be selected before the click.
        lista.SelecionarLinha(iLinha)
        Dim sDesc As String = "Depois " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Clica(lista, "btnEditar")
            Assert.False(c.Erros, c.Texto)
        End Using
        ' Single also requires that exactly one reason carries that number after the edit.
        Assert.Equal(sDesc, oRN.ListaMotivosCancFiscalizacao.Single(Function(m) m.NroIntMotCancFiscaliz = oNovo.nroIntMotCancFiscaliz).Descricao)
        f.Close()
    End Sub

    <Fact>
    Public Sub MotivoCancelamento_DetalheOKNaoAnunciaAlteracao()
        Dim g As Geral = Sessao(True)
        ' The number only needs to be present for detail mode; the record is never saved.
        Dim objED As New MotivoCancFiscalizacaoED With {.Descricao = "Detalhe " & Sufixo(), .NroIntMotCancFiscaliz = 1}
        Using c As New SaidaConsole
            ' As frmMotivoCancelamentoLista opens it without the edit permission: modeless, read-only.
            Dim f As New frmMotivoCancelamentoFiscalizacao("D", objED)
            ' The form is constructed but never shown, so OK runs directly on it with no Dialogos
            ' needed.
            OK(CType(Ctl(f, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
            Assert.DoesNotContain("com sucesso", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
    End Sub

    <Fact>
    Public Sub MotivoCancelamento_InclusaoPedeAtualizacaoDaTabelaLocal()
        Dim g As Geral = Sessao(True)
        ' Clearing the pending-table list first means the assertion sees only what inclui adds.
        g.TrataBD.TabelasAtualizar.Clear()
        Call New MotivoCancFiscalizacaoRN().inclui(New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED With {.descricao = "Novo " & Sufixo()})
        ' Including a reason must mark the local table for refresh.
        Assert.Contains("CAFMOTCANCELFISC", g.TrataBD.TabelasAtualizar)
    End Sub

    <Fact>
    Public Sub MotivoAfastamento_IncluiComDataFinalObrigatoria()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuMotivoAfastFiscal")
        Dim sDesc As String = "Motivo afastamento " & Sufixo()
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = sDesc
                    ' The first OK has only the description, so it must trigger the required
                    ' end-date warning.
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                    ' Answering the end-date question lets the second OK save.
                    CType(Ctl(dlg, "optSim"), RadioButton).Checked = True
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("Data Final Obrigatória deve ser informada!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The saved record is read straight from the web service, bypassing the form.
        Dim ws As New MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("MotivoAfastamentoFiscal"))
        Dim todos = ws.lista(New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED, New MotivoAfastamentoFiscalWS.propriedadesLista)
        Dim oGravado = todos.Single(Function(m) m.descricao = sDesc)
        ' Choosing optSim is stored as "S".
        Assert.Equal("S", oGravado.indObrigaDthFim)
        f.Close()
    End Sub

    <Theory>
    <InlineData("mnuMotivoLiberacao", "L")>
    <InlineData("mnuMotivoRetencao", "R")>
    Public Sub MotivoLiberacaoRetencao_IncluiComQuantidade(ByVal sMenu As String, ByVal sTipo As String)
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, sMenu)
        ' The quantity falls between 100 and 899. For example, a suffix of 12345678 gives 12345678
        ' Mod 800 = 78, so the quantity is 178.
        Dim iQtd As Integer = 100 + CInt(Sufixo()) Mod 800
        Dim sMotivo As String = Nothing
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' The first OK has a quantity but no reason chosen, which triggers "Informe um
                    ' motivo.".
                    Ctl(dlg, "txtQTD").Text = CStr(iQtd)
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                    Dim cmb = CType(Ctl(dlg, "cmbMotivo"), ComboBox)
                    ' Picks the last entry of the combo and keeps its text to find the saved
                    ' record.
                    cmb.SelectedIndex = cmb.Items.Count - 1
                    sMotivo = cmb.Text
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Clica(CType(Ctl(f, "PrLista"), prLista), "btnNovo")
            Assert.Contains("Informe um motivo.", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim oGravados() As Object
        If sTipo = "L" Then
            oGravados = New CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CrdMotivoLiberacao")).lista(New CrdMotivoLiberacaoWS.crdMotivoLiberacaoED, New CrdMotivoLiberacaoWS.propriedadesLista)
        Else
            oGravados = New CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("CrdMotivoRetencao")).lista(New CrdMotivoRetencaoWS.crdMotivoRetencaoED, New CrdMotivoRetencaoWS.propriedadesLista)
        End If
        ' The saved record must carry both the quantity and the reason text chosen in the dialog.
        Assert.Contains(oGravados, Function(o) CInt(o.qtdItem) = iQtd AndAlso CStr(o.descricao) = sMotivo)
        f.Close()
    End Sub

    <Fact>
    Public Sub MotivoCancelamento_PrimeiroNovoHabilitaEditarEExcluir()
        Dim g As Geral = Sessao(True)
        Dim f As Form = Abre(g, "mnuMotivoCancelFisc")
        Dim lista As prLista = CType(Ctl(f, "PrLista"), prLista)
        ' The list as on a base with no reason yet.
        lista.LimpaLista()
        Chama(f, "habilitaBotoes")
        Assert.False(lista.ItemMenu("btnEditar").Enabled)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    Ctl(dlg, "txtDescricao").Text = "Primeiro motivo " & Sufixo()
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            Clica(lista, "btnNovo")
            Assert.False(c.Erros, c.Texto)
        End Using
        ' The list was emptied, so the reason just added must be its only row.
        Assert.Equal(1, lista.ContaItens)
        Assert.True(lista.ItemMenu("btnEditar").Enabled, "Editar desabilitado depois do primeiro Novo")
        Assert.True(lista.ItemMenu("btnExcluir").Enabled, "Excluir desabilitado depois do primeiro Novo")
        f.Close()
    End Sub

    <Fact>
    Public Sub Afastamento_EditaMantemOFiscal()
        Dim g As Geral = Sessao(True)
        Dim wsMot As New MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("MotivoAfastamentoFiscal"))
        ' indObrigaDthFim "S" makes the end date required on the edit form.
        Dim oMot = wsMot.inclui(New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED With {.descricao = "Licenca " & Sufixo(), .indObrigaDthFim = "S"})
        Dim ws As New AfastamentoFiscalWS.AfastamentoFiscalRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("AfastamentoFiscal"))
        ' Each Specified flag must be True, or the serializer omits the value next to it.
        Dim oAfast = ws.inclui(New AfastamentoFiscalWS.afastamentoFiscalED With {.nroIntFiscal = 3, .nroIntFiscalSpecified = True,
            .nroIntMotAfastFiscal = oMot.nroIntMotAfastFiscal, .nroIntMotAfastFiscalSpecified = True, .tpSituacao = 1, .tpSituacaoSpecified = True,
            .dthInicio = Date.Today, .dthInicioSpecified = True, .dthFim = Date.Today.AddDays(5), .dthFimSpecified = True})
        Dim f As Form = Abre(g, "mnuFiscais")
        Dim lista As prLista = CType(Ctl(f, "prLista"), prLista)
        ' The search by name is expected to bring up the inspector the absence was created for, as
        ' its first row.
        Ctl(f, "txtNome").Text = "Carla Dias"
        Localiza(lista)
        lista.SelecionarLinha(0)
        Using c As New SaidaConsole, d As New Dialogos(
                Sub(dlg)
                    ' frmAfastamentoFiscalLista: the inspector's absence, Editar.
                    Dim pr As prLista = CType(Ctl(dlg, "prLista"), prLista)
                    ' Single over the row indexes selects the one row that holds the absence just
                    ' created, and fails if there is none or more than one.
                    pr.SelecionarLinha(Enumerable.Range(0, pr.ContaItens).Single(Function(n) CLng(pr.ItemED(n).nroIntAfastFiscal) = oAfast.nroIntAfastFiscal))
                    Clica(pr, "btnEditar")
                    ' Reached only after the nested edit dialog closes. Closing the absence list
                    ' ends the first step.
                    dlg.Close()
                End Sub,
                Sub(dlg)
                    ' The second queued action fills the edit dialog that btnEditar opened from
                    ' inside the first one.
                    Ctl(dlg, "txtFim").Text = Date.Today.AddDays(9).ToString("dd/MM/yyyy")
                    OK(CType(Ctl(dlg, "PrOkCancelarAjuda1"), prOkCancelarAjuda))
                End Sub)
            ' btnAfastamento opens the inspector's absence list as a modal dialog.
            Clica(lista, "btnAfastamento")
            Assert.Contains("Afastamento alterado com sucesso!", c.Texto)
            Assert.False(c.Erros, c.Texto)
        End Using
        Dim lido = ws.lista(New AfastamentoFiscalWS.afastamentoFiscalED, New AfastamentoFiscalWS.propriedadesLista).Single(Function(a) a.nroIntAfastFiscal = oAfast.nroIntAfastFiscal)
        ' The edit must not change which inspector the absence belongs to.
        Assert.Equal(3, CInt(lido.nroIntFiscal))
        ' Only the date part is compared, because the service may return a time of day.
        Assert.Equal(Date.Today.AddDays(9), lido.dthFim.Date)
        f.Close()
    End Sub

End Class
