' Lets the user choose which fiscalization criteria are tied to one credentialed item, using two
' grids: criteria still available and criteria already associated. The constructor loads the item
' through the ItemCredenciado service, copies it into this service's item type, and fills both
' grids from the CriterioFiscalizacaoCredenciado service. The move buttons shift rows between the
' grids, but an associated row whose temAvaliacao is True is never moved back. While rows are
' moving, the transferindoRegistro flag silences the SelectionChanged handlers. OK sends every
' associated row, with any help text edited in txtAjuda, to associaCriterioItem and closes the
' form.
Imports PRD1LibNET

Public Class frmAssociacaoItemCriterioFiscalizacao

    ''' <summary>
    ''' Criteria service client, created in the constructor and used by both grid loaders and by OK.
    ''' </summary>
    Private ws As CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient
    Private critFiscCredenWSED As CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
    ''' <summary>
    ''' Reused buffer: each loader overwrites it with its own query result before filling its grid.
    ''' </summary>
    Dim listaCriterios As CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
    Dim prop As CriterioFiscalizacaoCredenciadoWS.propriedadesLista
    ''' <summary>
    ''' Item being edited, set once in the constructor; the loaders, the help title and OK all read
    ''' it, so it must be set before any of them runs.
    ''' </summary>
    Private itemCredenciadoWSED As CriterioFiscalizacaoCredenciadoWS.itemCredenciadoED
    ''' <summary>
    ''' True while rows are moving, so both SelectionChanged handlers skip their help-box and
    ''' cross-grid deselect logic for the intermediate selection changes.
    ''' </summary>
    Private transferindoRegistro As Boolean

#Region "MANIPULACAO DE FORMULARIO"


    Private Sub btnAddUm_Click(sender As System.Object, e As System.EventArgs) Handles btnAddUm.Click


        Try
            ' pecorre as linhas selecionadas, e as move.
            Dim final As Integer = dgvDisponiveis.SelectedRows.Count - 1
            Dim indice As Integer = 0
            For indice = 0 To final
                Dim index As Integer

                transferindoRegistro = True
                ' Rows.Add fills cells by column position, so the argument order must follow
                ' dgvAssociados' column order; the trailing False marks the new association as
                ' having no evaluation, so it can be removed again.
                index = dgvAssociados.Rows.Add(dgvDisponiveis("Descricao", dgvDisponiveis.SelectedRows(0).Index).Value, dgvDisponiveis("ajuda", dgvDisponiveis.SelectedRows(0).Index).Value, dgvDisponiveis("situacao", dgvDisponiveis.SelectedRows(0).Index).Value, dgvDisponiveis("nroInt", dgvDisponiveis.SelectedRows(0).Index).Value, False)
                dgvDisponiveis.Rows.RemoveAt(dgvDisponiveis.SelectedRows(0).Index)

                ' The flag is cleared only on the last pass, so the final ClearSelection and
                ' Selected below reach dgvAssociados_SelectionChanged and show that row's help
                ' text.
                If indice = final Then
                    transferindoRegistro = False
                End If
                dgvAssociados.ClearSelection()
                dgvAssociados.Rows(index).Selected = True

            Next

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub btnAddTodos_Click(sender As System.Object, e As System.EventArgs) Handles btnAddTodos.Click

        Try
            ' Always takes row 0 and then removes it, so the loop ends when the available grid is
            ' empty.
            Do While (dgvDisponiveis.Rows.Count() <> 0)
                transferindoRegistro = True
                dgvAssociados.Rows.Add(dgvDisponiveis("Descricao", 0).Value, dgvDisponiveis("ajuda", 0).Value, dgvDisponiveis("situacao", 0).Value, dgvDisponiveis("nroInt", 0).Value, False)

                ' The flag is cleared after each Add, so the ClearSelection and RemoveAt below do
                ' run the selection handlers.
                transferindoRegistro = False


                dgvDisponiveis.ClearSelection()
                dgvDisponiveis.Rows.RemoveAt(0)

            Loop

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub btnRemoveUm_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveUm.Click
        Try

            ' pecorre as linhas selecionadas, e as move.
            Dim final As Integer = dgvAssociados.SelectedRows.Count - 1
            Dim indice As Integer = 0
            For indice = 0 To final
                Dim index As Integer

                ' Criteria that already have an evaluation stay associated; they are only
                ' deselected so the next pass sees a different SelectedRows(0).
                If dgvAssociados("temAvaliacao", dgvAssociados.SelectedRows(0).Index).Value = False Then
                    transferindoRegistro = True
                    ' The values are positional here too and must match dgvDisponiveis' column
                    ' order; temAvaliacao is dropped because the available grid has no such
                    ' column.
                    index = dgvDisponiveis.Rows.Add(dgvAssociados("DescricaoAssociado", dgvAssociados.SelectedRows(0).Index).Value, dgvAssociados("SituacaoAssociado", dgvAssociados.SelectedRows(0).Index).Value, dgvAssociados("nroIntAssociado", dgvAssociados.SelectedRows(0).Index).Value, dgvAssociados("ajudaAssociado", dgvAssociados.SelectedRows(0).Index).Value)
                    dgvAssociados.Rows.RemoveAt(dgvAssociados.SelectedRows(0).Index)
                    If indice = final Then
                        transferindoRegistro = False
                    End If
                    dgvDisponiveis.ClearSelection()
                    dgvDisponiveis.Rows(index).Selected = True
                Else
                    transferindoRegistro = True
                    dgvAssociados.SelectedRows(0).Selected = False
                End If
            Next
            ' Resets the flag in every case, including when the last selected row was skipped in
            ' the else branch.
            transferindoRegistro = False
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub btnRemoveTodos_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveTodos.Click

        Try
            Dim indice As Integer = 0
            ' indice advances only past rows that must stay, because a removal shifts the next row
            ' into the same index. Example: [A, B(evaluated), C] gives: A moved, then [B, C]; B
            ' kept, indice 1; C moved, then [B]; Count 1 = indice 1, so the loop stops.
            Do While (dgvAssociados.Rows.Count <> indice)

                If dgvAssociados("temAvaliacao", indice).Value = False Then
                    transferindoRegistro = True
                    dgvDisponiveis.Rows.Add(dgvAssociados("DescricaoAssociado", indice).Value, dgvAssociados("SituacaoAssociado", indice).Value, dgvAssociados("nroIntAssociado", indice).Value, dgvAssociados("ajudaAssociado", indice).Value)

                    transferindoRegistro = False
                    dgvAssociados.ClearSelection()
                    dgvAssociados.Rows.RemoveAt(indice)
                Else
                    indice = indice + 1
                End If
            Loop
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

#End Region

#Region "METODOS AUXILIARES"

    Private Sub btnFechar_Click(sender As System.Object, e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the available grid with the criteria the service reports as not yet tied to the
    ''' item, filtered by the item's credential type.
    ''' </summary>
    Sub montaDgvCritSemItem()
        Try
            Dim critFiscCred As New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
            Dim indice As Integer = 0

            dgvDisponiveis.Rows.Clear()
            ' Despachante items filter by tpProfisKgid206, other types by tpCredenKgid213, and
            ' eTodos sends no type filter. The *Specified flags must be True or the SOAP
            ' serializer omits the value.
            If itemCredenciadoWSED.codTipoCredenciado = Geral.TPCreden.eDespachante Then
                critFiscCred.tpProfisKgid206Specified = True
                critFiscCred.tpProfisKgid206 = itemCredenciadoWSED.codTipoCredenciado
            ElseIf Not itemCredenciadoWSED.codTipoCredenciado = Geral.TPCreden.eDespachante And Not itemCredenciadoWSED.codTipoCredenciado = Geral.TPCreden.eTodos Then
                critFiscCred.tpCredenKgid213Specified = True
                critFiscCred.tpCredenKgid213 = itemCredenciadoWSED.codTipoCredenciado

            End If
            critFiscCred.itemCredenciadoED = itemCredenciadoWSED
            listaCriterios = ws.listaCriteriosSemItem(critFiscCred, prop)

            If Not listaCriterios Is Nothing Then
                For indice = 0 To listaCriterios.Length - 1
                    Dim row As New DataGridViewRow
                    ' Adds an empty row and then sets its cells by indice. This works because the
                    ' grid was just cleared, so the new row's index equals indice.
                    dgvDisponiveis.Rows.Add(row)
                    dgvDisponiveis.Item("nroInt", indice).Value = listaCriterios(indice).nroIntCritFiscCreden
                    dgvDisponiveis.Item("Descricao", indice).Value = listaCriterios(indice).descricao

                    ' Help text is written only when present, so a missing value leaves the cell
                    ' empty instead of Nothing.
                    If Not listaCriterios(indice).ajuda Is Nothing Then
                        dgvDisponiveis.Item("ajuda", indice).Value = listaCriterios(indice).ajuda
                    End If
                    dgvDisponiveis.Item("situacao", indice).Value = IIf(listaCriterios(indice).tpSituacao = Geral.Situacao.Ativo, "Ativo", "Inativo")

                Next
            End If
        Catch ex As Exception
            ' Wraps the error so the constructor's handler gets a message naming which grid
            ' failed.
            Throw New Exception("Erro ao montar a lista de critérios disponíveis.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the associated grid from the criteria already tied to the item, including the
    ''' temAvaliacao flag that later blocks their removal.
    ''' </summary>
    Sub montaDgvCritAssociados()
        Try
            Dim indice As Integer = 0
            dgvAssociados.Rows.Clear()

            ' Runs after montaDgvCritSemItem and overwrites listaCriterios, which is safe only
            ' because that method has finished with it.
            listaCriterios = ws.listaCriteriosItemCredenciado(itemCredenciadoWSED)
            If Not listaCriterios Is Nothing Then

                For indice = 0 To listaCriterios.Length - 1
                    Dim row As New DataGridViewRow
                    dgvAssociados.Rows.Add(row)
                    dgvAssociados.Item("nroIntAssociado", indice).Value = listaCriterios(indice).nroIntCritFiscCreden
                    dgvAssociados.Item("DescricaoAssociado", indice).Value = listaCriterios(indice).descricao

                    If Not listaCriterios(indice).ajuda Is Nothing Then
                        dgvAssociados.Item("ajudaAssociado", indice).Value = listaCriterios(indice).ajuda
                    End If
                    dgvAssociados.Item("SituacaoAssociado", indice).Value = IIf(listaCriterios(indice).tpSituacao = Geral.Situacao.Ativo, "Ativo", "Inativo")
                    dgvAssociados.Item("temAvaliacao", indice).Value = listaCriterios(indice).temAvaliacao

                Next
            End If
        Catch ex As Exception
            Throw New Exception("Erro ao montar a lista de critérios associados.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies an item from the ItemCredenciado service's type into the matching type of the
    ''' criteria service, field by field, since the two proxy classes are distinct types.
    ''' </summary>
    Function mapeiaEDs(ByVal itCredED As ItemCredenciadoWS.itemCredenciadoED) As CriterioFiscalizacaoCredenciadoWS.itemCredenciadoED
        Try

            Dim retorno As New CriterioFiscalizacaoCredenciadoWS.itemCredenciadoED
            retorno.codGddGrupoGenerico = itCredED.codGddGrupoGenerico
            retorno.codGddGrupoGenericoSpecified = itCredED.codGddGrupoGenericoSpecified
            retorno.codTipoCredenciado = itCredED.codTipoCredenciado
            retorno.codTipoCredenciadoSpecified = itCredED.codTipoCredenciadoSpecified
            retorno.nroIntItemCreden = itCredED.nroIntItemCreden
            ' Forced True rather than copied, so the item number is always serialized in later
            ' calls.
            retorno.nroIntItemCredenSpecified = True
            retorno.descricao = itCredED.descricao
            retorno.descricaoTipoCredenciado = itCredED.descricaoTipoCredenciado
            retorno.grupo = itCredED.grupo
            retorno.tpCredenKgid213 = itCredED.tpCredenKgid213
            retorno.tpCredenKgid213Specified = itCredED.tpCredenKgid213Specified
            retorno.tpProfisKgid206 = itCredED.tpProfisKgid206
            retorno.tpProfisKgid206Specified = itCredED.tpProfisKgid206Specified

            Return retorno
        Catch ex As Exception
            Throw New Exception("Erro ao mapear EDs.", ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' The caller passes the internal number of the item to edit. Any failure here is rethrown
    ''' wrapped, so the form is never returned half-built.
    ''' </summary>
    Public Sub New(ByVal iNroIntItemCreden As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        Try
            transferindoRegistro = False
            'Instancia o WebService que será utilizado
            ws = New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(GetBind(), _
                                                                                                    GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
            ' Applies session data to the client before any call is made on it.
            gSubSetaDadosSessao(ws)

            critFiscCredenWSED = New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
            prop = New CriterioFiscalizacaoCredenciadoWS.propriedadesLista

            Dim clienteItemCredenciado As ItemCredenciadoWS.ItemCredenciadoRNImplClient
            clienteItemCredenciado = New ItemCredenciadoWS.ItemCredenciadoRNImplClient(GetBind(), _
                                                                                  GetEndpointAddress("ItemCredenciado"))


            gSubSetaDadosSessao(clienteItemCredenciado)

            Dim itemCredenciadoED As New ItemCredenciadoWS.itemCredenciadoED
            itemCredenciadoED.nroIntItemCreden = iNroIntItemCreden
            itemCredenciadoED.nroIntItemCredenSpecified = True
            ' Replaces the query object with the service's answer; a Nothing answer is turned into
            ' an exception below.
            itemCredenciadoED = clienteItemCredenciado.consulta(itemCredenciadoED)
            ' This client is needed only for this one lookup, so it is closed at once.
            clienteItemCredenciado.Close()
            If Not itemCredenciadoED Is Nothing Then

                itemCredenciadoWSED = mapeiaEDs(itemCredenciadoED)
                lblTipoCredenciado.Text = itemCredenciadoWSED.descricaoTipoCredenciado
                lblItemFiscCreden.Text = itemCredenciadoWSED.descricao

                lblGrupo.Text = itemCredenciadoWSED.grupo

                ' Loading the grids fires the RowsAdded handlers, which enable the move buttons
                ' without checking permissions.
                montaDgvCritSemItem()
                montaDgvCritAssociados()

                ' Only users with this permission may confirm; the four assignments below reuse
                ' the result so the move buttons follow the same rule.
                PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "CRIT-FISC-CRE", "ACI")
            Else
                Throw New Exception("A consulta do item selecionado não retornou resultado")
            End If

            ' Runs after the grids are loaded, so it overrides the buttons the RowsAdded handlers
            ' enabled.
            btnAddUm.Enabled = PrOkCancelarAjuda1.OKEnabled
            btnAddTodos.Enabled = PrOkCancelarAjuda1.OKEnabled
            btnRemoveUm.Enabled = PrOkCancelarAjuda1.OKEnabled
            btnRemoveTodos.Enabled = PrOkCancelarAjuda1.OKEnabled


        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na inicialização do formulário de associação.", ex)
        End Try

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Try

            Dim novosAssociados As CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim indice As Integer = 0
            ' Builds the full list from the grid, not just the changes, taking each row's number
            ' and its possibly edited help text.
            For indice = 0 To dgvAssociados.Rows.Count - 1

                ' The array grows by one each pass; if the grid is empty, the loop never runs and
                ' novosAssociados stays Nothing when sent.
                ReDim Preserve novosAssociados(indice)
                novosAssociados(indice) = New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
                novosAssociados(indice).nroIntCritFiscCreden = dgvAssociados.Item("nroIntAssociado", indice).Value
                novosAssociados(indice).nroIntCritFiscCredenSpecified = True
                novosAssociados(indice).ajuda = dgvAssociados.Item("ajudaAssociado", indice).Value

            Next

            ws.associaCriterioItem(itemCredenciadoWSED, novosAssociados)

            'para o metodo Aviso é necessario passar algo
            goGeral.FunGen.Aviso("Critérios associados com sucesso.", Nothing)

            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao associar critérios.", ex)
        End Try

    End Sub

    Private Sub frmAssociacaoItemCriterioFiscalizacao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Starts with nothing selected in either grid, so no help text is shown until the user
        ' picks an associated row.
        dgvAssociados.ClearSelection()
        dgvDisponiveis.ClearSelection()

    End Sub

#Region "Eventos DataGrid"

    ''' <summary>
    ''' Any added row makes the remove buttons usable again.
    ''' </summary>
    Private Sub dgvAssociados_RowsAdded(sender As Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvAssociados.RowsAdded
        Try
            btnRemoveUm.Enabled = True
            btnRemoveTodos.Enabled = True
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub dgvAssociados_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvAssociados.RowsRemoved
        Try
            ' The remove buttons are disabled only once the grid is empty.
            If dgvAssociados.Rows.Count = 0 Then
                btnRemoveUm.Enabled = False
                btnRemoveTodos.Enabled = False
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub dgvAssociados_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgvAssociados.SelectionChanged
        Try
            If Not transferindoRegistro Then
                If dgvAssociados.SelectedRows.Count > 0 Then
                    ' Removing one is allowed only with the OK permission and only when the
                    ' selected criterion has no evaluation.
                    btnRemoveUm.Enabled = PrOkCancelarAjuda1.OKEnabled AndAlso (dgvAssociados.SelectedRows(0).Cells("temAvaliacao").Value = False)

                    ' Shows the help text of the selected association and a title built from the
                    ' criterion and item descriptions. Setting txtAjuda.Text also fires
                    ' txtAjuda_TextChanged, which writes the same text back to the cell.
                    If Not dgvAssociados.Item("ajudaAssociado", dgvAssociados.SelectedRows(0).Index) Is Nothing Then
                        txtAjuda.Text = dgvAssociados.Item("ajudaAssociado", dgvAssociados.SelectedRows(0).Index).Value
                        txtTituloAjuda.Text = "Ajuda do critério " & dgvAssociados.Item("DescricaoAssociado", dgvAssociados.SelectedRows(0).Index).Value & " no item " & itemCredenciadoWSED.descricao

                    End If

                    If Not dgvDisponiveis.SelectedRows Is Nothing Then
                        ' Keeps a selection in only one grid at a time. Clearing the other grid
                        ' fires dgvDisponiveis_SelectionChanged, whose empty-selection branch
                        ' enables txtAjuda.
                        For Each row As DataGridViewRow In dgvDisponiveis.SelectedRows
                            row.Selected = False
                        Next
                    End If

                    txtAjuda.Enabled = True
                Else
                    ' With no associated row selected, the help box is cleared and locked so no
                    ' edit can land on a stale row.
                    txtAjuda.Text = ""
                    txtAjuda.Enabled = False
                    txtTituloAjuda.Text = ""
                End If

            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub dgvDisponiveis_RowsAdded(sender As Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvDisponiveis.RowsAdded
        Try
            ' Any added row makes the add buttons usable again.
            btnAddUm.Enabled = True
            btnAddTodos.Enabled = True
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvDisponiveis_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvDisponiveis.RowsRemoved
        Try
            ' The add buttons are disabled only once nothing is left to add.
            If dgvDisponiveis.Rows.Count = 0 Then
                btnAddUm.Enabled = False
                btnAddTodos.Enabled = False
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvDisponiveis_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgvDisponiveis.SelectionChanged
        Try
            If Not transferindoRegistro Then
                If dgvDisponiveis.SelectedRows.Count > 0 Then

                    If Not dgvAssociados.SelectedRows Is Nothing Then
                        ' Deselecting associated rows fires dgvAssociados_SelectionChanged, whose
                        ' empty branch clears the help box.
                        For Each row As DataGridViewRow In dgvAssociados.SelectedRows
                            row.Selected = False
                        Next
                    End If

                    ' Help text belongs only to associations, so it cannot be edited while an
                    ' available criterion is selected.
                    txtAjuda.Enabled = False
                Else
                    txtAjuda.Enabled = True
                End If

            End If


        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub txtAjuda_TextChanged(sender As Object, e As System.EventArgs) Handles txtAjuda.TextChanged
        Try
            ' Writes the edit back only when exactly one associated row is selected; btnOK_Click
            ' reads the help text from this cell.
            If dgvAssociados.SelectedRows.Count = 1 Then
                dgvAssociados.Item("ajudaAssociado", dgvAssociados.SelectedRows(0).Index).Value = txtAjuda.Text
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

#End Region

End Class
