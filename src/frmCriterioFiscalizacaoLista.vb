''' <summary>
''' Lists the inspection criteria of one credential type in a grid and lets the user add, edit,
''' delete or print them, or open association windows for the selected criterion. The constructor
''' picks the transaction code, icon, caption and extra-button setup from the credential type, then
''' fills the grid through AtualizaLista, which reads TrataCriterios and ends by calling
''' HabilitarBotoes. HabilitarBotoes derives the button states from the row count and permission
''' checks, and the menu items copy those states. Actions that change data reload the grid through
''' AtualizaLista, so the rows and button states follow the stored criteria. Menu handlers forward
''' to the button handlers.
''' </summary>
Public Class frmCriterioFiscalizacaoLista

    ' Descrição:    Mostra lista de critérios cadastrados no sistema, podendo ser critérios para habilitação,
    '               veículos ou depósitos, que podem ser novos, editados ou excluídos.
    '==============================================================================================================

    Private miTpCreden As Geral.TPCreden
    ''' <summary>
    ''' Transaction code passed to the permission checks in HabilitarBotoes; set per credential type
    ''' in the constructor and empty until then.
    ''' </summary>
    Private msTransacao As String = ""
    ''' <summary>
    ''' Permission code checked when enabling btnFuncao1.
    ''' </summary>
    Private msFuncao1 As String = ""
    ''' <summary>
    ''' Permission code for btnFuncao2, set only for the depot type (eCRD), the only type whose
    ''' constructor makes that button visible.
    ''' </summary>
    Private msFuncao2 As String = ""

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ' The icons of imgIcones, made once per run by IconeDaImagem.
    Private Shared maIcones(3) As Icon

    ''' <summary>
    ''' Configures the form from iTpCreden before the first load. A credential type outside the five
    ''' cases leaves the transaction and function codes empty and keeps the default caption.
    ''' AtualizaLista runs inside New, so a failing load raises out of the constructor and no form
    ''' is created.
    ''' </summary>
    Public Sub New(ByVal iTpCreden As Geral.TPCreden)
        Try
            InitializeComponent()

            ' Kept for the list load, button enabling and the new, edit, delete and association
            ' handlers.
            Me.miTpCreden = iTpCreden
            Select Case Me.miTpCreden
                Case Geral.TPCreden.eLDA
                    msTransacao = "CRIT-FISC-HAB"
                    ' The icon index follows the credential type: 0 habilitação, 1 veículo, 2
                    ' depósito, and 3 shared by plate makers and dismantling.
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 0)
                    Me.Text = "Critério Fiscalização Habilitação"
                    btnFuncao1.Text = "Tipos de Serviço"
                    btnFuncao1.Visible = True
                    msFuncao1 = "LDA"
                    btnFuncao2.Visible = False
                Case Geral.TPCreden.eVEI
                    msTransacao = "CRIT-FISC-VEI"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 1)
                    Me.Text = "Critério Fiscalização Veículo"
                    btnFuncao1.Text = "Tipos de Processo"
                    btnFuncao1.Visible = True
                    msFuncao1 = "LDA"
                    btnFuncao2.Visible = False
                Case Geral.TPCreden.eCRD
                    msTransacao = "CRIT-FISC-CRD"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 2)
                    Me.Text = "Critério Fiscalização Depósito"
                    btnFuncao1.Text = "Motivos de Liberação"
                    btnFuncao1.Visible = True
                    btnFuncao2.Text = "Motivos de Retenção"
                    btnFuncao2.Visible = True
                    ' Depot criteria use two function codes, one for each association window
                    ' (release and retention).
                    msFuncao1 = "LML"
                    msFuncao2 = "LMR"
                Case Geral.TPCreden.eFPT
                    msTransacao = "CRIT-FISC-FPT"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 3)
                    Me.Text = "Critério Fiscalização Fabricante de Placas"
                    btnFuncao1.Text = "Tipos de Processo"
                    btnFuncao1.Visible = True
                    msFuncao1 = "LDA"
                    ' Fabricante de placas não tem Relatório de Processo Físico
                    dgvCriterioFisc.Columns.Item("impProcFisc").Visible = False
                Case Geral.TPCreden.eDSM
                    ' This case reuses the plate-maker transaction code and icon, so its
                    ' permissions are checked under that same code.
                    msTransacao = "CRIT-FISC-FPT"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 3)
                    Me.Text = "Critério Fiscalização Desmanche de Veículos"
                    btnFuncao1.Text = "Tipos de Processo"
                    btnFuncao1.Visible = True
                    msFuncao1 = "LDA"
                    ' Desmanche não tem Relatório de Processo Físico
                    dgvCriterioFisc.Columns.Item("impProcFisc").Visible = False
            End Select

            ' The grid is filled last, after the impProcFisc column may have been hidden, so
            ' HabilitarBotoes sees the final transaction code.
            AtualizaLista()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from TrataCriterios and keeps the selected position. It remembers the first
    ''' selected row's index, rebuilds one row per criterion, then selects that index again if it
    ''' still exists. The selection follows position, not the criterion, so after a delete the row
    ''' that moved into that slot becomes selected.
    ''' </summary>
    Private Sub AtualizaLista()
        Dim oCrit As CriterioED
        Dim liRow, liSelIndex As Integer
        Dim loRow As DataGridViewRow

        Try

            liSelIndex = -1
            ' Only the first selected row's index is kept; with several rows selected, the others
            ' are not restored.
            If dgvCriterioFisc.SelectedRows.Count > 0 Then liSelIndex = dgvCriterioFisc.SelectedRows(0).Index
            ' Rows are rebuilt from scratch on each call, so the grid mirrors the latest read
            ' rather than patching changed rows.
            dgvCriterioFisc.Rows.Clear()

            Dim loCrit As New TrataCriterios(miTpCreden)
            Dim laCrit() As CriterioED = loCrit.lista
            ' liRow tracks the index of the row just added, because cells are written by column
            ' name and row index after an empty row is added.
            liRow = 0
            If Not laCrit Is Nothing Then
                For Each oCrit In laCrit
                    loRow = New DataGridViewRow
                    ' Each Add raises RowsAdded, which rewrites the status label with the current
                    ' row count.
                    dgvCriterioFisc.Rows.Add(loRow)
                    dgvCriterioFisc.Item("criterio", liRow).Value = oCrit.descricao
                    dgvCriterioFisc.Item("homologado", liRow).Value = oCrit.indHomologacaoCaf
                    ' nroInt holds the criterion's internal number. Edit, delete and the
                    ' association windows read it from the selected row to identify the record.
                    dgvCriterioFisc.Item("nroInt", liRow).Value = oCrit.nroIntCritFisc
                    dgvCriterioFisc.Item("situacao", liRow).Value = IIf(oCrit.tpSituacao = Geral.Situacao.Ativo, "Ativo", "Inativo")
                    ' Only the exact value "S" shows "Sim"; any other value, including an empty
                    ' one, shows "Não".
                    dgvCriterioFisc.Item("impProcFisc", liRow).Value = IIf(oCrit.indRelatorioProcessoFisico = "S", "Sim", "Não")
                    ' The nature text comes from the NATUREZA_INFR domain through goTrataBD, with
                    ' one lookup per row.
                    dgvCriterioFisc.Item("naturezaInfr", liRow).Value = goTrataBD.DescrDominio("NATUREZA_INFR", oCrit.naturezaInfracao)
                    liRow += 1
                Next
            Else
                ' A Nothing array gets a notice and leaves the grid empty; the buttons are still
                ' updated below.
                goGeral.FunGen.Aviso("Nenhum item encontrado")
            End If

            HabilitarBotoes()
            ' Example: row 5 is selected and the reload returns 4 rows, so 5 < 4 is false and
            ' nothing is reselected. With 6 or more rows, row 5 is selected again. CurrentCell is
            ' also set so keyboard focus follows the selection.
            If (liSelIndex >= 0) And (liSelIndex < dgvCriterioFisc.Rows.Count) Then
                dgvCriterioFisc.ClearSelection()
                dgvCriterioFisc.CurrentCell = dgvCriterioFisc.Rows.Item(liSelIndex).Cells(0)
                dgvCriterioFisc.Rows.Item(liSelIndex).Selected = True
            End If

        Catch ex As Exception
            ' Buttons are updated even on failure, so their states match whatever rows remain
            ' before the error is rethrown with context.
            HabilitarBotoes()
            Throw New Exception("Ocorreu um erro ao atualizar a lista", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the toolbar and context-menu states. New depends only on permission. Edit, delete,
    ''' print and the extra functions also need at least one row. Each menu item copies its button.
    ''' </summary>
    Private Sub HabilitarBotoes()
        Dim lbTemItens As Boolean

        Try
            lbTemItens = (dgvCriterioFisc.Rows.Count > 0)

            btnNovo.Enabled = PossuiPerm("CAF", Me.msTransacao, "I")
            ' VB's And evaluates both sides, so PossuiPerm still runs when the grid is empty.
            btnEditar.Enabled = lbTemItens And PossuiPerm("CAF", Me.msTransacao, "A")
            btnExcluir.Enabled = lbTemItens And PossuiPerm("CAF", Me.msTransacao, "E")
            ' Printing needs rows but no permission.
            btnImprimir.Enabled = lbTemItens

            ' For habilitação and veículo the extra button is checked against a fixed transaction;
            ' for depósito it uses the form's own transaction. For other types, btnFuncao1's
            ' enabled state is left unchanged here.
            Select Case Me.miTpCreden
                Case Geral.TPCreden.eLDA
                    btnFuncao1.Enabled = lbTemItens And PossuiPerm("CAF", "HAB-SERV", Me.msFuncao1)
                    btnFuncao2.Visible = False
                Case Geral.TPCreden.eVEI
                    btnFuncao1.Enabled = lbTemItens And PossuiPerm("CAF", "TIPO-PROC", Me.msFuncao1)
                    btnFuncao2.Visible = False
                Case Geral.TPCreden.eCRD
                    btnFuncao1.Enabled = lbTemItens And PossuiPerm("CAF", Me.msTransacao, Me.msFuncao1)
                    btnFuncao2.Enabled = lbTemItens And PossuiPerm("CAF", Me.msTransacao, Me.msFuncao2)
            End Select

            ' Menu states are copied after the buttons are final, so this block must stay after
            ' the Select Case.
            mnuNovo.Enabled = btnNovo.Enabled
            mnuEditar.Enabled = btnEditar.Enabled
            mnuEditar.Text = btnEditar.Text
            mnuExcluir.Enabled = btnExcluir.Enabled
            mnuImprimir.Enabled = btnImprimir.Enabled

            ' A menu item is shown only when its button has non-blank text, so an extra function
            ' without a caption has no menu entry.
            mnuFuncao1.Text = btnFuncao1.Text
            If Not Trim(mnuFuncao1.Text).Equals("") Then
                mnuFuncao1.Visible = True
            Else
                mnuFuncao1.Visible = False
            End If
            mnuFuncao1.Enabled = btnFuncao1.Enabled

            mnuFuncao2.Text = btnFuncao2.Text
            If Not Trim(mnuFuncao2.Text).Equals("") Then
                mnuFuncao2.Visible = True
            Else
                mnuFuncao2.Visible = False
            End If
            mnuFuncao2.Enabled = btnFuncao2.Enabled

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao habilitar os botões", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the grid to the shared print helper. BeginPrint runs before the first PrintPage of
    ''' each print or preview pass.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Try
            PrintDocument_BeginPrint(dgvCriterioFisc)
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            PrintDocument_PrintPage(dgvCriterioFisc, e, Me.Text)
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The preview dialog renders PrintDocument1, which raises the BeginPrint and PrintPage
    ''' handlers above. The dialog is disposed in Finally even when showing it fails.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim loPrintPreview As PrintPreviewDialog = New PrintPreviewDialog
        Try
            loPrintPreview.Document = Me.PrintDocument1
            loPrintPreview.ShowDialog()

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a janela de visualização de impressão", ex)
        Finally
            loPrintPreview.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the association window only for exactly one selected criterion; zero or several
    ''' selected rows produce a notice instead.
    ''' </summary>
    Private Sub btnFuncao1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFuncao1.Click
        Try

            If Me.dgvCriterioFisc.SelectedRows.Count = 1 Then
                ' Busca pelo critério de fiscalização e TCRed
                Dim loFrmAssociacaoCritFisc As Object
                ' The last constructor argument picks the association kind: "L" for depot and
                ' empty for the other types.
                If Me.miTpCreden = Geral.TPCreden.eCRD Then
                    ' Para critério de depósito sempre será libeação
                    loFrmAssociacaoCritFisc = New frmAssociacaoCritFisc(Me.miTpCreden, Me.dgvCriterioFisc.Item("nroInt", Me.dgvCriterioFisc.SelectedRows(0).Index).Value, "L")
                Else
                    loFrmAssociacaoCritFisc = New frmAssociacaoCritFisc(Me.miTpCreden, Me.dgvCriterioFisc.Item("nroInt", Me.dgvCriterioFisc.SelectedRows(0).Index).Value, "")
                End If
                ' Abre a janela
                loFrmAssociacaoCritFisc.ShowDialog()
            ElseIf Me.dgvCriterioFisc.SelectedRows.Count > 1 Then
                goGeral.FunGen.Aviso("Selecione apenas um critério")
            Else
                goGeral.FunGen.Aviso("Selecione um critério")
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only for depot criteria, opening the same association window with "R". For other types,
    ''' a single selection does nothing.
    ''' </summary>
    Private Sub btnFuncao2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFuncao2.Click
        Try

            If Me.dgvCriterioFisc.SelectedRows.Count = 1 Then
                If Me.miTpCreden = Geral.TPCreden.eCRD Then
                    ' Abre a janela para o critério de depósito retenção
                    Dim loFrmAssociacaoCritFisc As Object
                    loFrmAssociacaoCritFisc = New frmAssociacaoCritFisc(Me.miTpCreden, Me.dgvCriterioFisc.Item("nroInt", Me.dgvCriterioFisc.SelectedRows(0).Index).Value, "R")
                    loFrmAssociacaoCritFisc.ShowDialog()
                End If
            ElseIf Me.dgvCriterioFisc.SelectedRows.Count > 1 Then
                goGeral.FunGen.Aviso("Selecione apenas um critério")
            Else
                goGeral.FunGen.Aviso("Selecione um critério")
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub btnNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Try
            Dim loFrmCriterioNovo As New frmCriterioFiscalizacaoNovo(miTpCreden)
            ' The list is reloaded only when the dialog returns OK, so cancelling keeps the grid
            ' and its selection as they are.
            If loFrmCriterioNovo.ShowDialog = Windows.Forms.DialogResult.OK Then
                AtualizaLista()
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes each selected criterion by nroInt through one TrataCriterios
    ''' instance, then reloads.
    ''' </summary>
    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Dim loRsp As Windows.Forms.DialogResult
        Dim loTrataCrit As TrataCriterios
        Dim i, liQtdeRegistros As Integer

        Try

            If Me.dgvCriterioFisc.SelectedRows.Count = 0 Then
                ' Valida a seleção
                goGeral.FunGen.Aviso("Selecione ao menos um registro")
            Else
                ' Pede confirmação de exclusão
                If Me.dgvCriterioFisc.SelectedRows.Count = 1 Then
                    loRsp = MsgBox("Deseja excluir o registro selecionado?", MsgBoxStyle.YesNo)
                Else
                    loRsp = MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo)
                End If
            End If

            ' With no selection, loRsp keeps its default value, which is not Yes, so nothing is
            ' deleted.
            If loRsp = Windows.Forms.DialogResult.Yes Then
                loTrataCrit = New TrataCriterios(miTpCreden)
                ' The loop's upper bound is count minus one: three selected rows give 2, so i runs
                ' 0, 1, 2.
                liQtdeRegistros = Me.dgvCriterioFisc.SelectedRows.Count - 1
                For i = 0 To liQtdeRegistros
                    ' The grid is not changed inside the loop, so SelectedRows stays stable while
                    ' each row's nroInt is read.
                    loTrataCrit.exclui(Me.dgvCriterioFisc.Item("nroInt", Me.dgvCriterioFisc.SelectedRows(i).Index).Value)
                Next
                goGeral.FunGen.Aviso("Registro(s) excluído(s) com sucesso.")
                AtualizaLista()
            End If

        Catch ex As Exception
            ' A failure stops the loop at that row, and rows after it are not attempted.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro", ex)
            ' Recarrega a lista para realizar o refresh com o banco de dados
            Try
                ' A reload failure is reported separately so it does not replace the original
                ' error.
                AtualizaLista()
            Catch exAtualiza As Exception
                PRD1LibNET.CFunGen.TrataErro(exAtualiza)
            End Try
        End Try
    End Sub

    Private Sub btnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        Dim loNewFrm As frmCriterioFiscalizacaoNovo

        Try
            ' Edita um registro selecionado
            If Me.dgvCriterioFisc.SelectedRows.Count = 1 Then
                ' The two-argument constructor receives the criterion number, unlike the
                ' one-argument form used for a new criterion. The grid reloads only on OK.
                loNewFrm = New frmCriterioFiscalizacaoNovo(Me.miTpCreden, Me.dgvCriterioFisc.Item("nroInt", Me.dgvCriterioFisc.SelectedRows(0).Index).Value)
                If loNewFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    AtualizaLista()
                End If
            ElseIf Me.dgvCriterioFisc.SelectedRows.Count > 1 Then
                goGeral.FunGen.Aviso("Selecione apenas um critério para editar")
            Else
                goGeral.FunGen.Aviso("Selecione um critério")
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' RowsAdded and RowsRemoved both recompute the count from Rows.Count rather than from the
    ''' event arguments, so the label is correct however many rows changed.
    ''' </summary>
    Private Sub dgvCriterioFisc_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvCriterioFisc.RowsAdded
        Try
            Me.ToolStripStatusLabel1.Text = Me.dgvCriterioFisc.Rows.Count & " registros na lista"
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvCriterioFisc_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvCriterioFisc.RowsRemoved
        Try
            Me.ToolStripStatusLabel1.Text = Me.dgvCriterioFisc.Rows.Count & " registros na lista"
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The menu handlers forward to the button handlers, so menu and toolbar run the same selection
    ''' checks and messages.
    ''' </summary>
    Private Sub mnuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNovo.Click
        btnNovo_Click(sender, e)
    End Sub

    Private Sub mnuEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditar.Click
        btnEditar_Click(sender, e)
    End Sub

    Private Sub mnuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcluir.Click
        btnExcluir_Click(sender, e)
    End Sub

    Private Sub mnuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImprimir.Click
        btnImprimir_Click(sender, e)
    End Sub

    Private Sub mnuFuncao1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFuncao1.Click
        btnFuncao1_Click(sender, e)
    End Sub

    Private Sub mnuFuncao2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFuncao2.Click
        btnFuncao2_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A right-click on a cell makes that row the only selection, so context-menu actions act on
    ''' the row under the pointer rather than the previous selection.
    ''' </summary>
    Private Sub dgvCriterioFisc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvCriterioFisc.MouseDown
        Dim hti As DataGridView.HitTestInfo
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                hti = dgvCriterioFisc.HitTest(e.X, e.Y)
                ' Right-clicks on headers or empty areas leave the selection unchanged.
                If hti.Type = DataGridViewHitTestType.Cell Then
                    Me.dgvCriterioFisc.ClearSelection()
                    Me.dgvCriterioFisc.Rows(hti.RowIndex).Selected = True
                End If
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
