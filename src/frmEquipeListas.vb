' Lists the teams, lets the user create, consult, edit, activate, deactivate, delete and change
' the fiscals of a team, and opens team history and regions. Each menu key from the grid goes
' through prLista_MenuClick to one handler. When Modulo.Logado is true, the handlers call the
' Equipe and RegiaoEquipe web services through short-lived proxies. Otherwise they read from the
' local EquipeRN and EquipeFiscalRN classes in read-only form. AtualizaLista reloads the grid
' after each successful change. The mbPopulandoLista flag stops the menu-enabling handler from
' running against a half-filled grid.
Imports PRD1LibNET
Imports PRCAFLIB
Imports System.Collections.Generic
Imports System.ServiceModel

Public Class frmEquipeListas
   ''' <summary>
   ''' True only while AtualizaLista is filling the grid. prLista_HabilitaItensMenuLista does
   ''' nothing while it is set, because selection events fire as rows are added.
   ''' </summary>
   Private mbPopulandoLista As Boolean = False

   '=========================================================================
    ' Rotina...: frmEquipeListas
    ' Objetivo.: Construtor do formulário
    ' Entrada..: 
    ' Retorno..: 
    ' Tela.....: 
    ' Testado..: 
    ' Alterado.: 
    '- 07/08/13
    '=========================================================================
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try

            ' Menu setup must run before the first AtualizaLista, because that call ends by asking
            ' the enabling handler to evaluate the buttons.
            With prLista

                ' Without a login only Detalhes and Historico stay visible, since the offline
                ' branches of the handlers only read data.
                If Modulo.Logado = False Then
                    .ItemMenu("btnNovo").Visible = False
                    .ItemMenu("btnDetalhes").Visible = True
                    .ItemMenu("btnEditar").Visible = False
                    .ItemMenu("btnExcluir").Visible = False
                    .ItemMenu("btnAtivar").Visible = False
                    .ItemMenu("btnDesativar").Visible = False
                    .ItemMenu("btnSubstituirFiscal").Visible = False
                    .ItemMenu("btnHistorico").Visible = True
                    .ItemMenu("btnRegioes").Visible = False
                Else
                    ' With a login each button is bound to a permission for system "CAF", entity
                    ' "EQUIPE" and its own operation code. Detalhes has no permission check, and
                    ' Regioes is checked against the "REGIAO-EQUIPE" entity instead.
                    .ItemMenu("btnNovo").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "I"))
                    .ItemMenu("btnDetalhes").Visible = True
                    .ItemMenu("btnEditar").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "AD"))
                    .ItemMenu("btnExcluir").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "E"))
                    .ItemMenu("btnAtivar").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "ATI"))
                    .ItemMenu("btnDesativar").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "DES"))
                    .ItemMenu("btnSubstituirFiscal").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "SF"))
                    .ItemMenu("btnHistorico").SetaPermissao(New CPermTrans("CAF", "EQUIPE", "LH"))
                    .ItemMenu("btnRegioes").SetaPermissao(New CPermTrans("CAF", "REGIAO-EQUIPE", "L"))
                End If

            End With

            ' Loads the grid as soon as the form is built, so the form never opens empty.
            Call AtualizaLista()

        Catch ex As Exception
            ' Rewraps the error with the same message and keeps the original as the inner
            ' exception, so the caller's handler still sees the cause. Every handler below uses
            ' the same pattern.
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    '=========================================================================
    ' Rotina...: btnNovo
    ' Objetivo.: Criar novo formulário de janela
    ' Entrada..: 
    ' Retorno..: novo formulario
    ' Tela.....: TelaEquipe
    ' Testado..: 07/08/13
    ' Alterado.: 
    '=========================================================================
    Private Sub btnNovo()

        Try

            ' A new team has no fiscal link periods yet, so the four link-date labels are hidden
            ' before the dialog opens.
            Dim poForm As New frmEquipeNova()
            poForm.Text = "Nova Equipe"
            poForm.lblFimVinculo1.Visible = False
            poForm.lblFimVinculo2.Visible = False
            poForm.lblInicioVinculo1.Visible = False
            poForm.lblInicioVinculo2.Visible = False
            poForm.ShowDialog()

            ' Reloads only when the dialog reports OK, so a cancelled creation leaves the grid and
            ' its selection unchanged.
            If poForm.DialogResult = Windows.Forms.DialogResult.OK Then
                Call AtualizaLista()
            End If
            poForm.Dispose()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    '=========================================================================
    ' Rotina...: btnEditar
    ' Objetivo.: Criar novo formulário de janela
    ' Entrada..: 
    ' Retorno..: novo formulario
    ' Tela.....: TelaEquipe
    ' Testado..: 07/08/13
    ' Alterado.: 
    '=========================================================================
    Private Sub btnEditar(ByVal bDetalhes As Boolean)

        ' Hold the start and end of the link for the first and second fiscal. Any that is never
        ' assigned stays Nothing and shows as an empty label.
        Dim dtString1, dtString2, dtString3, dtString4 As String

        Try

            ' A negative LinhaSelecionada means no row is selected, so the dialog is not built.
            If prLista.LinhaSelecionada < 0 Then
                goGeral.FunGen.Aviso("Selecione uma equipe.", Nothing)
                Exit Sub
            End If

            Dim poForm As New frmEquipeNova

            ' With a login the title depends on bDetalhes, and the name is editable only in edit
            ' mode. Offline the form is always forced to consult mode further down.
            If Modulo.Logado = True Then
                poForm.Text = IIf(bDetalhes, "Consultar Equipe", "Editar Equipe")

                ' gSubSetaDadosSessao is called on every new proxy before its first call, in each
                ' handler of this form.
                Dim poProxy As New EquipeWS.EquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Equipe"))
                gSubSetaDadosSessao(poProxy)

                Dim poED As New EquipeWS.equipeED
                poED.nroIntEquipe = prLista.ItemEDSelecionado.nroIntEquipe
                poED.nroIntEquipeSpecified = True

                ' The service returns a fully filled ED for the given number. The proxy is closed
                ' right after because nothing else in this method uses it.
                poED = poProxy.consulta(poED)
                FechaCliente(poProxy)

                ' Link dates are read only when the service returned a fiscal list. An empty array
                ' leaves all four strings Nothing.
                If Not poED.equipeFiscal Is Nothing Then
                    If poED.equipeFiscal.Length <> 0 Then

                        dtString1 = poED.equipeFiscal(0).dthInicioVigencia
                        ' A DateTime left at its default has year 1, which is read as "no end
                        ' date". For example, a link starting on a real date with a default end
                        ' gives dtString1 as that date's text and leaves dtString2 empty.
                        If Not poED.equipeFiscal(0).dthFinalVigencia.Year.Equals(1) Then
                            dtString2 = poED.equipeFiscal(0).dthFinalVigencia
                        End If

                        ' The second fiscal is read only when there are at least two entries.
                        ' Entries past the second are ignored.
                        If poED.equipeFiscal.Length > 1 Then
                            dtString3 = poED.equipeFiscal(1).dthInicioVigencia
                            If Not poED.equipeFiscal(1).dthFinalVigencia.Year.Equals(1) Then
                                dtString4 = poED.equipeFiscal(1).dthFinalVigencia
                            End If
                        End If

                    End If
                End If

                ' The status label shows "Ativa" only for Geral.Situacao.Ativo. Any other status
                ' shows "Inativa".
                If poED.tpSituacao = Geral.Situacao.Ativo Then
                    poForm.lblTpSituacao.Text = "Ativa"
                Else
                    poForm.lblTpSituacao.Text = "Inativa"
                End If

                poForm.txtNome.ReadOnly = bDetalhes
            Else

                ' Offline branch: the same data comes from the local RN classes. The fiscal
                ' periods come back as a List instead of an array, and the date rules are the same
                ' as above.
                Dim poEquipeFiscalRN As New EquipeFiscalRN
                Dim poEquipeED As New EquipeED
                Dim poEquipeRN As New EquipeRN
                Dim polstEquipeFiscalED As Generic.List(Of EquipeFiscalED)

                poEquipeED = poEquipeRN.ConsultaEquipe(prLista.ItemEDSelecionado.nroIntEquipe)

                polstEquipeFiscalED = poEquipeFiscalRN.Consulta(prLista.ItemEDSelecionado.nroIntEquipe)

                If Not polstEquipeFiscalED Is Nothing Then
                    If polstEquipeFiscalED.Count > 0 Then
                        dtString1 = polstEquipeFiscalED.Item(0).DthInicioVigencia

                        If Not polstEquipeFiscalED.Item(0).DthFinalVigencia.Year.Equals(1) Then
                            dtString2 = polstEquipeFiscalED.Item(0).DthFinalVigencia
                        End If

                        If polstEquipeFiscalED.Count > 1 Then
                            dtString3 = polstEquipeFiscalED.Item(1).DthInicioVigencia
                            If Not polstEquipeFiscalED.Item(1).DthFinalVigencia.Year.Equals(1) Then
                                dtString4 = polstEquipeFiscalED.Item(1).DthFinalVigencia
                            End If
                        End If

                    End If
                End If

                If poEquipeED.TpSituacao = Geral.Situacao.Ativo Then
                    poForm.lblTpSituacao.Text = "Ativa"
                Else
                    poForm.lblTpSituacao.Text = "Inativa"
                End If

                ' Offline the form is always opened for consultation with a read-only name,
                ' whatever bDetalhes says.
                poForm.Text = "Consultar Equipe"
                poForm.txtNome.ReadOnly = True

            End If

            ' Turns off the "only available" filters on both fiscal selectors, so fiscals already
            ' linked to this team can still appear in the combos.
            poForm.PrSelecionaFiscal.ListarSomenteDisponiveis = False
            poForm.PrSelecionaFiscal2.ListarSomenteDisponiveis = False
            poForm.PrSelecionaFiscal.ListarSomenteDisponiveisEquipe = False
            poForm.PrSelecionaFiscal2.ListarSomenteDisponiveisEquipe = False

            With prLista
                poForm.lblNroIntEquipe.Text = .ItemEDSelecionado.nroIntEquipe
                ' Number and name come from the selected grid item, not from the ED just fetched.
                poForm.txtNome.Text = .ItemEDSelecionado.descricao

                ' The fiscal names come from the fiscal1 and fiscal2 columns that AtualizaLista
                ' fills. They are empty when the team did not have exactly two fiscals at load
                ' time.
                poForm.PrSelecionaFiscal.cmbFiscal1.Text = .ItemSelecionadoPorColuna("fiscal1")
                poForm.PrSelecionaFiscal2.cmbFiscal1.Text = .ItemSelecionadoPorColuna("fiscal2")

                poForm.lblInicioVinculoFiscal1.Text = dtString1
                poForm.lblFimVinculoFiscal1.Text = dtString2

                poForm.lblInicioVinculoFiscal2.Text = dtString3
                poForm.lblFimVinculoFiscal2.Text = dtString4

            End With

            ' Fiscals cannot be changed from this dialog. btnSubstituirFiscal is the only place in
            ' this form that changes them.
            poForm.PrSelecionaFiscal.cmbFiscal1.Enabled = False
            poForm.PrSelecionaFiscal2.cmbFiscal1.Enabled = False

            ' The title set above decides how the form is shown. Consultation goes through
            ' goGeral.ShowForm, while editing is modal and reloads the grid when the dialog
            ' returns OK.
            If poForm.Text.Equals("Consultar Equipe") Then
                goGeral.ShowForm(poForm, True)
            Else
                poForm.ShowDialog()

                If poForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    Call AtualizaLista()
                End If
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    '=========================================================================
    ' Rotina...: AtualizaLista
    ' Objetivo.: Atualizar a lista de equipes
    ' Entrada..: 
    ' Retorno..: 
    ' Tela.....: TelaEquipe
    ' Testado..: 07/08/13
    ' Alterado.: 
    '=========================================================================
    Private Sub AtualizaLista()

        Dim ctrCase As Boolean = False
        Dim intIndex As Integer = 0

        Try

            ' The grid is emptied before the flag is set, so the clear happens while the enabling
            ' handler can still run.
            prLista.LimpaLista()

            mbPopulandoLista = True

            If Modulo.Logado = True Then

                Dim poProxy As New EquipeWS.EquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Equipe"))
                gSubSetaDadosSessao(poProxy)

                Dim poED As New EquipeWS.equipeED
                Dim paEquipe() As EquipeWS.equipeED
                Dim poPL As New EquipeWS.propriedadesLista

                ' The Finally closes the proxy even when the lista call fails. The error still
                ' goes on to the outer Catch.
                Try
                    paEquipe = poProxy.lista(poED, poPL)
                Finally
                    FechaCliente(poProxy)
                End Try

                ' Nothing or an empty array leaves the grid empty, but the columns are still
                ' adjusted and the menus re-evaluated below.
                If (Not paEquipe Is Nothing) AndAlso (paEquipe.Length > 0) Then
                    ' Adds the whole array as grid rows. The loop below relies on row i matching
                    ' paEquipe(i), because it writes the fiscal columns by that same index.
                    prLista.AddElemento(paEquipe, True)

                    For intIndex = 0 To (paEquipe.Length - 1)

                        If Not paEquipe(intIndex).equipeFiscal Is Nothing Then
                            ' Fiscal columns are filled only when a team has exactly two fiscals.
                            ' Teams with one, three or none keep those four cells empty.
                            If paEquipe(intIndex).equipeFiscal.Length = 2 Then
                                prLista.Item("fiscal1", intIndex) = paEquipe(intIndex).equipeFiscal(0).fiscalED.nomeFiscal
                                prLista.Item("nroIntFiscal1", intIndex) = paEquipe(intIndex).equipeFiscal(0).fiscalED.nroIntFiscal

                                prLista.Item("fiscal2", intIndex) = paEquipe(intIndex).equipeFiscal(1).fiscalED.nomeFiscal
                                prLista.Item("nroIntFiscal2", intIndex) = paEquipe(intIndex).equipeFiscal(1).fiscalED.nroIntFiscal
                            End If
                        End If

                    Next
                End If
            Else

                Dim plstEquipeED As New List(Of EquipeED)
                Dim poEquipeRN As New EquipeRN
                Dim poEquipeED As New EquipeED
                Dim polstFiscalED As New List(Of FiscalED)

                ' Offline path: the same grid layout is filled from the local list of teams.
                plstEquipeED = poEquipeRN.ListaEquipes

                If (Not plstEquipeED Is Nothing) AndAlso (plstEquipeED.Count > 0) Then
                    prLista.AddElemento(plstEquipeED.ToArray, True)

                    For intIndex = 0 To (plstEquipeED.Count - 1)
                        poEquipeED = plstEquipeED(intIndex)
                        ' Offline, the fiscal names need a separate query for each team, so a list
                        ' of N teams makes N extra lookups.
                        polstFiscalED = poEquipeRN.BuscaNomeFiscaisPorEquipe(poEquipeED.NroIntEquipe)

                        If Not polstFiscalED Is Nothing Then
                            If polstFiscalED.Count = 2 Then
                                prLista.Item("fiscal1", intIndex) = polstFiscalED(0).NomeFiscal
                                prLista.Item("nroIntFiscal1", intIndex) = polstFiscalED(0).NroIntFiscal

                                prLista.Item("fiscal2", intIndex) = polstFiscalED(1).NomeFiscal
                                prLista.Item("nroIntFiscal2", intIndex) = polstFiscalED(1).NroIntFiscal
                            End If
                        End If

                    Next

                End If

            End If

            ' The flag is cleared before the handler is called directly, otherwise the handler
            ' would return at once and leave the buttons in their previous state.
            prLista.AjustaColunas()
            mbPopulandoLista = False
            prLista_HabilitaItensMenuLista()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            ' Repeats the reset so the flag cannot stay set after a failure. A stuck flag would
            ' freeze the menu enabling for the rest of the form's life.
            mbPopulandoLista = False
        End Try

    End Sub

    ''' <summary>
    ''' Works on every selected row, not just the current one. This is the only action enabled for a
    ''' multiple selection. The proxy is created outside the Try, so the Finally below always has it
    ''' to close.
    ''' </summary>
    Private Sub btnSubstituirFiscal()

        Dim poProxy As New EquipeWS.EquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Equipe"))
        gSubSetaDadosSessao(poProxy)

        Dim intIndex As Integer
        Dim paEquipe As EquipeWS.equipeED() = Nothing
        Dim pnNroIntEquipe() As Integer = Nothing
        Dim poED As New EquipeWS.equipeED
        Dim paEquipeNova As EquipeWS.equipeED()
        Dim poPTR As New EquipeWS.propriedadesLista
        Dim strMensagem As String
        Dim poFrmSubstitui As frmSubstituirFiscal
        Dim lstIndex As List(Of Integer)

        Try
            ' Builds two parallel collections from the selection: plain numbers for the
            ' substitution dialog, and minimal EDs carrying only the number for the
            ' open-inspection check.
            For intIndex = 0 To prLista.LinhasSelecionadas.Count - 1

                ' ReDim Preserve grows each array by one slot per row while keeping earlier
                ' values. With three selected rows the arrays go to lengths 1, 2 and 3.
                ReDim Preserve pnNroIntEquipe(intIndex)
                pnNroIntEquipe(intIndex) = prLista.LinhasSelecionadas(intIndex).Cells("nroIntEquipe").Value

                ReDim Preserve paEquipe(intIndex)
                paEquipe(intIndex) = New EquipeWS.equipeED
                paEquipe(intIndex).nroIntEquipeSpecified = True
                paEquipe(intIndex).nroIntEquipe = prLista.LinhasSelecionadas(intIndex).Cells("nroIntEquipe").Value

                poED.nroIntEquipe = prLista.LinhasSelecionadas(intIndex).Cells("nroIntEquipe").Value
                poED.nroIntEquipeSpecified = True

                ' Each team is fetched before the service check. One inactive team stops the whole
                ' operation.
                poED = poProxy.consulta(poED)

                If poED.tpSituacao = Geral.Situacao.Inativo Then
                    goGeral.FunGen.Aviso("A equipe " & poED.descricao & " está inativa. Substituição de fiscais não pode ser feita", Nothing)
                    ' Leaving here still runs the outer Finally, so the proxy is closed even on
                    ' this early exit.
                    Exit Sub
                End If

            Next

            ' Validar se a equipe está em alguma fiscalização em aberto
            Try
                ' The service returns the subset of the given teams that are in open inspections.
                ' A failure is reported with its own message and keeps the cause.
                paEquipeNova = poProxy.listaEquipesFiscalizacaoAberta(paEquipe)
            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao pesquisar equipes em fiscalizações abertas.", ex)
            End Try

            ' A Nothing result means no selected team is blocked, and only then is the
            ' substitution dialog opened.
            If paEquipeNova Is Nothing Then
                ' Nenhuma equipe tem fiscalizações abertas
                Try
                    poFrmSubstitui = New frmSubstituirFiscal(pnNroIntEquipe)

                    ' After a successful substitution the grid is reloaded, which clears the
                    ' selection.
                    If poFrmSubstitui.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Atualizar a equipe na tela de consulta
                        Call AtualizaLista()

                        ' Selecionar na lista as equipes modificadas
                        prLista.LimparSelecaoLinhas()

                        ' Restores the selection by team number rather than by row position,
                        ' because the reload may reorder rows. For example, with teams 7 and 12
                        ' selected and found at rows 3 and 0, rows 3 and 0 are selected again.
                        lstIndex = New List(Of Integer)

                        For intIndex = 0 To pnNroIntEquipe.Length - 1
                            For nroLinha As Integer = 0 To (prLista.ContaItens - 1)
                                If prLista.Item("nroIntEquipe", nroLinha) = pnNroIntEquipe(intIndex) Then
                                    lstIndex.Add(nroLinha)
                                End If
                            Next
                        Next

                        prLista.SelecionarLinha(lstIndex.ToArray)
                    End If

                Catch ex As Exception
                    ' Errors from the dialog or the reselection are handled here and are not
                    ' rethrown, so the outer Catch only sees errors from the checks above.
                    PRD1LibNET.CFunGen.TrataErro(ex)
                End Try
            Else
                ' Uma ou mais equipes está em alguma fiscalização aberta
                strMensagem = "As equipes abaixo não podem ser modificadas por estarem em fiscalizações abertas:"

                ' Lists every blocked team on its own line under the heading, so the user sees
                ' them all in one warning.
                For intIndex = 0 To paEquipeNova.Length - 1
                    strMensagem &= vbCrLf & "Equipe " & paEquipeNova(intIndex).descricao
                Next

                goGeral.FunGen.Aviso(strMensagem, Nothing)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            FechaCliente(poProxy)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the history of the selected team. A negative selection index shows a warning instead.
    ''' </summary>
    Private Sub btnHistorico()

        Try

            If prLista.LinhaSelecionada > -1 Then

                With prLista.ItemEDSelecionado

                    Dim poForm As New frmEquipeHistorico(.nroIntEquipe, .descricao)

                    ' Opened through goGeral.ShowForm with False, where the consultation path in
                    ' btnEditar passes True.
                    goGeral.ShowForm(poForm, False)

                End With

            Else
                goGeral.FunGen.Aviso("Selecione um equipe.", Nothing)

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Activation reuses the team dialog with the title "Ativar Equipe". The name is filled but
    ''' disabled, and the link-date labels are hidden as in creation.
    ''' </summary>
    Private Sub btnAtivar()

        Try
            If prLista.LinhaSelecionada < 0 Then
                goGeral.FunGen.Aviso("Selecione uma equipe.", Nothing)
                Exit Sub
            End If

            ' Activation works on exactly one team. Both an empty selection and a multiple
            ' selection are rejected before the dialog is built.
            If prLista.LinhasSelecionadas.Count > 1 Then
                goGeral.FunGen.Aviso("Selecione apenas uma equipe.", Nothing)
                Exit Sub
            End If

            Dim poForm As New frmEquipeNova

            poForm.Text = "Ativar Equipe"
            poForm.lblNroIntEquipe.Text = prLista.ItemEDSelecionado.nroIntEquipe
            poForm.txtNome.Text = prLista.ItemEDSelecionado.descricao
            poForm.txtNome.Enabled = False
            poForm.lblFimVinculo1.Visible = False
            poForm.lblFimVinculo2.Visible = False
            poForm.lblInicioVinculo1.Visible = False
            poForm.lblInicioVinculo2.Visible = False

            poForm.ShowDialog()

            If poForm.DialogResult = Windows.Forms.DialogResult.OK Then
                Call AtualizaLista()
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes exactly one team after confirmation. The wording of the confirmation depends on
    ''' whether regions are linked to it.
    ''' </summary>
    Private Sub btnExcluir()

        Try
            ' Excluir uma equipe
            If prLista.LinhaSelecionada < 0 Then
                goGeral.FunGen.Aviso("Selecione uma equipe.", Nothing)
                Exit Sub
            End If

            If prLista.LinhasSelecionadas.Count > 1 Then
                goGeral.FunGen.Aviso("Selecione apenas uma equipe.", Nothing)
                Exit Sub
            End If

            Dim poProxy As New EquipeWS.EquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Equipe"))
            ' A second proxy is needed to ask the RegiaoEquipe service whether regions or
            ' municipalities are linked to the team.
            Dim poProxRegiaoEquipe As New RegiaoEquipeWS.RegiaoEquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("RegiaoEquipe"))

            gSubSetaDadosSessao(poProxy)
            gSubSetaDadosSessao(poProxRegiaoEquipe)

            Dim poED As New EquipeWS.equipeED
            Dim poRegiaoEquipeED As New RegiaoEquipeWS.regiaoEquipeED
            Dim paED() As RegiaoEquipeWS.regiaoEquipeED
            Dim poPL As New RegiaoEquipeWS.propriedadesLista
            Dim intNroIntEquipe As Integer
            intNroIntEquipe = prLista.ItemEDSelecionado.nroIntEquipe

            poED.nroIntEquipe = intNroIntEquipe
            poED.nroIntEquipeSpecified = True

            ' The team is fetched first so the confirmation text can use its stored description.
            poED = poProxy.consulta(poED)

            poRegiaoEquipeED.nroIntEquipe = intNroIntEquipe
            poRegiaoEquipeED.nroIntEquipeSpecified = True

            ' Any non-Nothing result, even an empty array, is treated as "regions exist" and leads
            ' to the longer warning.
            paED = poProxRegiaoEquipe.lista(poRegiaoEquipeED, poPL)

            If Not paED Is Nothing Then
                Dim poResBox As MsgBoxResult = MsgBox("Os fiscais serão excluídos da equipe " & prLista.ItemEDSelecionado.descricao & ". Existem regiões/municípios associados a equipe " & poED.descricao & ". Todas as regiões/municípios serão excluídos. Confirma a exclusão?", MsgBoxStyle.OkCancel)
                If poResBox = MsgBoxResult.Ok Then
                    ' In this branch a fresh ED carrying only the team number is sent to exclui.
                    poED = New EquipeWS.equipeED
                    poED.nroIntEquipe = intNroIntEquipe
                    poED.nroIntEquipeSpecified = True
                    poProxy.exclui(poED)
                    goGeral.FunGen.Aviso("Equipe excluída com sucesso!", Nothing)
                    Call AtualizaLista()
                End If

            Else
                Dim poResBox As MsgBoxResult = MsgBox("Os fiscais serão excluídos da equipe " & prLista.ItemEDSelecionado.descricao & ". Confirma a exclusão?", MsgBoxStyle.OkCancel)
                If poResBox = MsgBoxResult.Ok Then
                    ' In this branch the ED returned by consulta above is sent as it is.
                    poProxy.exclui(poED)
                    goGeral.FunGen.Aviso("Equipe excluída com sucesso!", Nothing)
                    Call AtualizaLista()
                End If
            End If
            ' Both proxies are closed only on the normal path. An exception jumps straight to the
            ' Catch.
            FechaCliente(poProxy)
            FechaCliente(poProxRegiaoEquipe)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deactivates exactly one team after confirmation. The flow matches btnExcluir, but the name
    ''' comes from the grid and desativar is called instead of exclui.
    ''' </summary>
    Private Sub btnDesativar()

        Try

            If prLista.LinhaSelecionada < 0 Then
                goGeral.FunGen.Aviso("Selecione uma equipe.", Nothing)
                Exit Sub
            End If

            If prLista.LinhasSelecionadas.Count > 1 Then
                goGeral.FunGen.Aviso("Selecione apenas uma equipe.", Nothing)
                Exit Sub
            End If

            Dim poProxy As New EquipeWS.EquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Equipe"))
            gSubSetaDadosSessao(poProxy)

            Dim poED As New EquipeWS.equipeED
            Dim poProxRegiaoEquipe As New RegiaoEquipeWS.RegiaoEquipeRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("RegiaoEquipe"))
            gSubSetaDadosSessao(poProxRegiaoEquipe)
            Dim poRegiaoEquipeED As New RegiaoEquipeWS.regiaoEquipeED
            Dim paED() As RegiaoEquipeWS.regiaoEquipeED
            Dim poPL As New RegiaoEquipeWS.propriedadesLista
            Dim intNroIntEquipe As Integer
            Dim strNomeEquipe As String
            intNroIntEquipe = prLista.ItemEDSelecionado.nroIntEquipe
            strNomeEquipe = prLista.ItemEDSelecionado.descricao

            poRegiaoEquipeED.nroIntEquipe = intNroIntEquipe
            poRegiaoEquipeED.nroIntEquipeSpecified = True

            ' The region lookup is done before the team ED is prepared, and it only decides which
            ' confirmation text is shown.
            paED = poProxRegiaoEquipe.lista(poRegiaoEquipeED, poPL)

            poED.nroIntEquipe = intNroIntEquipe
            poED.nroIntEquipeSpecified = True

            If Not paED Is Nothing Then
                Dim poResBox As MsgBoxResult = MsgBox("Os fiscais serão desvinculados da equipe " & strNomeEquipe & ". Existem regiões/municípios associados a equipe " & strNomeEquipe & ". Todas regiões/municípios serão desvinculadas. Confirma a desativação?", MsgBoxStyle.OkCancel)
                If poResBox = MsgBoxResult.Ok Then
                    ' When regions exist, the full team record is fetched before desativar is
                    ' called. In the other branch the ED carries only the number set above.
                    poED = poProxy.consulta(poED)
                    poProxy.desativar(poED)
                    goGeral.FunGen.Aviso("Equipe desativada com sucesso!", Nothing)
                    Call AtualizaLista()
                End If
            Else
                Dim poResBox As MsgBoxResult = MsgBox("Os fiscais serão desvinculados da equipe " & strNomeEquipe & ". Confirma a desativação?", MsgBoxStyle.OkCancel)
                If poResBox = MsgBoxResult.Ok Then
                    poProxy.desativar(poED)
                    goGeral.FunGen.Aviso("Equipe desativada com sucesso!", Nothing)
                    Call AtualizaLista()
                End If
            End If
            FechaCliente(poProxy)
            FechaCliente(poProxRegiaoEquipe)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables menu items according to the selection and the status of the selected team. It runs
    ''' on grid events and directly at the end of AtualizaLista.
    ''' </summary>
    Private Sub prLista_HabilitaItensMenuLista() Handles prLista.HabilitaItensMenuLista

        Try

            ' Skipped while AtualizaLista is filling the grid. The call at the end of that method
            ' does the real evaluation.
            If (Not mbPopulandoLista) Then

                ' Without a login nothing is enabled or disabled here. Visibility set in the
                ' constructor is all that applies.
                If Modulo.Logado() Then
                    If prLista.LinhasSelecionadas.Count = 1 Then
                        ' Status value 1 enables every action except Ativar. Status value 2
                        ' enables Ativar, Editar, Historico and Excluir, and disables Desativar,
                        ' Substituir and Regioes.
                        If prLista.ItemEDSelecionado.tpSituacao = 1 Then
                            prLista.ItemMenu("btnAtivar").Enabled = False
                            prLista.ItemMenu("btnDesativar").Enabled = True
                            prLista.ItemMenu("btnSubstituirFiscal").Enabled = True
                            prLista.ItemMenu("btnEditar").Enabled = True
                            prLista.ItemMenu("btnHistorico").Enabled = True
                            prLista.ItemMenu("btnExcluir").Enabled = True
                            prLista.ItemMenu("btnRegioes").Enabled = True
                        ElseIf prLista.ItemEDSelecionado.tpSituacao = 2 Then
                            prLista.ItemMenu("btnAtivar").Enabled = True
                            prLista.ItemMenu("btnDesativar").Enabled = False
                            prLista.ItemMenu("btnSubstituirFiscal").Enabled = False
                            prLista.ItemMenu("btnEditar").Enabled = True
                            prLista.ItemMenu("btnHistorico").Enabled = True
                            prLista.ItemMenu("btnExcluir").Enabled = True
                            prLista.ItemMenu("btnRegioes").Enabled = False
                        Else
                            ' Any other status disables everything listed here. Excluir is not
                            ' changed in this branch and keeps its previous state.
                            prLista.ItemMenu("btnAtivar").Enabled = False
                            prLista.ItemMenu("btnDesativar").Enabled = False
                            prLista.ItemMenu("btnHistorico").Enabled = False
                            prLista.ItemMenu("btnEditar").Enabled = False
                            prLista.ItemMenu("btnSubstituirFiscal").Enabled = False
                            prLista.ItemMenu("btnRegioes").Enabled = False
                        End If
                    ElseIf prLista.LinhasSelecionadas.Count > 1 Then
                        ' With several rows selected only Substituir remains enabled, matching
                        ' btnSubstituirFiscal, which is the one handler that loops over the
                        ' selection.
                        prLista.ItemMenu("btnAtivar").Enabled = False
                        prLista.ItemMenu("btnDesativar").Enabled = False
                        prLista.ItemMenu("btnHistorico").Enabled = False
                        prLista.ItemMenu("btnExcluir").Enabled = False
                        prLista.ItemMenu("btnEditar").Enabled = False
                        prLista.ItemMenu("btnRegioes").Enabled = False
                        prLista.ItemMenu("btnSubstituirFiscal").Enabled = True
                    End If
                End If

            End If

        Catch ex As Exception
            ' Errors are reported with a fixed message and are not rethrown, so a failure here
            ' does not interrupt the grid event that triggered it.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao habilitar os botões.", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Builds the region list form for the selected team's number and description.
    ''' </summary>
    Private Sub btnRegioes()

        Try

            Dim poForm As frmRegiaoEquipeLista

            poForm = New frmRegiaoEquipeLista(prLista.ItemEDSelecionado.nroIntEquipe, prLista.ItemEDSelecionado.descricao)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Routes the menu key received from the grid to its handler. Detalhes and Editar share
    ''' btnEditar, split by the Boolean argument, and unknown keys are ignored.
    ''' </summary>
    Private Sub prLista_MenuClick(ByRef texto As String) Handles prLista.MenuClick

        Try
            Select Case texto

                Case "btnNovo"
                    Call btnNovo()

                Case "btnDetalhes"
                    Call btnEditar(True)

                Case "btnEditar"
                    Call btnEditar(False)

                Case "btnExcluir"
                    Call btnExcluir()

                Case "btnAtivar"
                    Call btnAtivar()

                Case "btnDesativar"
                    Call btnDesativar()

                Case "btnSubstituirFiscal"
                    Call btnSubstituirFiscal()

                Case "btnHistorico"
                    Call btnHistorico()

                Case "btnRegioes"
                    Call btnRegioes()

            End Select


        Catch ex As Exception
            ' Handlers rethrow their errors wrapped, so this is where the errors of every menu
            ' action are finally reported.
            CFunGen.TrataErro(ex)

        End Try

    End Sub

End Class
