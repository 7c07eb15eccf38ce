''' <summary>
''' Lets the user pick which items (service types, process types, or release or retention reasons,
''' depending on the credential type) are associated with one fiscal criterion, using two grids:
''' available and associated. The constructor sets titles, icon, permission and association type for
''' the credential type, reads the criterion through TrataCriterios and fills both grids. The four
''' move buttons carry rows between the grids, and the help text of the selected associated row is
''' edited through txtAjuda. The transferindoRegistro flag is shared by the move and selection
''' handlers so that selection changes made by code are not treated as user clicks. OK sends each
''' associated row's nroInt and ajuda to TrataCriterios.associa and closes the form.
''' </summary>
Public Class frmAssociacaoCritFisc

    Private c_nroIntCritFisc As Int32 'Número interno do critério sendo exibido/ será exibido.
    Private miTpCreden As Int32 = 0 'Tipo do Credenciado ao qual este Critério se refere
    Private msMotCRD As String = String.Empty 'Destino ao qual este Critério se refere (L = Liberação; R=Retenção)
    ''' <summary>
    ''' The add-one and remove-one moves keep it True across every row of a multi-row move, not just
    ''' one, so the selection handlers cannot clear the rows still waiting to be moved.
    ''' </summary>
    Private transferindoRegistro As Boolean 'Impede que os procedimentos definidos no evento SelectionChanged seja chamado quando estivermos transeferindo um registro de uma tabela para a outra.
    ''' <summary>
    ''' Set in the constructor to 1 (vehicle), 2 (habilitação), 3 (deposit retention), 4 (deposit
    ''' release), 5 (plate maker) or 6 (desmanche), and passed to the sub-criterion form. It stays 0
    ''' for a deposit whose motive is neither "L" nor "R".
    ''' </summary>
    Private mTpAssociacao As Int32 'Tipo de associação que est form está configurada a efetuar
    Private mCritED As CriterioED 'Dados básicos do Critérios sendo associado/ que será associado
    ''' <summary>
    ''' sMotCRD is only read for a deposit credential type; the other types keep msMotCRD empty, so
    ''' TrataCriterios gets an empty motive for them.
    ''' </summary>
    Public Sub New(ByVal iTpCreden As Int32, ByVal nroIntCritFisc As Int32, Optional ByVal sMotCRD As String = "")

        MyBase.new()
        InitializeComponent()

        Try

            transferindoRegistro = False
            c_nroIntCritFisc = nroIntCritFisc
            miTpCreden = iTpCreden

            Select Case miTpCreden
                Case Geral.TPCreden.eLDA 'Habilitação
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 0)
                    Me.Text = "Lista Critério Fiscalização Habilitação"
                    Me.lblTituloCriterio.Text = "Critério Fiscalização Habilitação:"
                    Me.lblTituloLista1.Text = "Tipos serviços:"
                    Me.lblTituloLista2.Text = "Tipos serviços associados:"
                    Me.PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "HAB-SERV", "ATS")
                    mTpAssociacao = 2
                Case Geral.TPCreden.eVEI 'Veículos
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 1)
                    Me.Text = "Associação de Tipo Processo X Critério Fiscalização Veículo"
                    Me.lblTituloCriterio.Text = "Critério Fiscalização Veículo:"
                    Me.lblTituloLista1.Text = "Tipos processos:"
                    Me.lblTituloLista2.Text = "Tipos processos associados:"
                    Me.PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "TIPO-PROC", "ATC")
                    mTpAssociacao = 1
                Case Geral.TPCreden.eCRD 'Depósito
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 2)
                    Me.lblTituloCriterio.Text = "Critério Fiscalização Depósito:"
                    msMotCRD = sMotCRD
                    ' Only "L" and "R" set a window title, permission and association type; any
                    ' other motive leaves the title unchanged, OKEnabled as it was and
                    ' mTpAssociacao at 0.
                    Select Case msMotCRD
                        Case "L"
                            Me.Text = "Associação de Motivo de Liberação X Critério Fiscalização Depósito"
                            Me.lblTituloLista1.Text = "Motivos de liberação:"
                            Me.lblTituloLista2.Text = "Motivos de liberação associados:"
                            Me.PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "CRIT-FISC-CRD", "AML")
                            mTpAssociacao = 4
                        Case "R"
                            Me.Text = "Associação de Motivo de Retenção X Critério Fiscalização Depósito"
                            Me.lblTituloLista1.Text = "Motivos de retenção:"
                            Me.lblTituloLista2.Text = "Motivos de retenção associados:"
                            Me.PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "CRIT-FISC-CRD", "AMR")
                            mTpAssociacao = 3
                    End Select
                Case Geral.TPCreden.eFPT 'Fabricante de placas
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 3)
                    Me.Text = "Associação de Tipo Processo X Critério Fiscalização Fabricante de Placas"
                    Me.lblTituloCriterio.Text = "Critério Fiscalização FPT:"
                    Me.lblTituloLista1.Text = "Tipos processos:"
                    Me.lblTituloLista2.Text = "Tipos processos associados:"
                    Me.PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "TIPO-PROC-FPT", "ATC")
                    mTpAssociacao = 5
                Case Geral.TPCreden.eDSM 'Desmanche
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 3)
                    Me.Text = "Associação de Tipo Processo X Critério Fiscalização Desmanche"
                    Me.lblTituloCriterio.Text = "Critério Fiscalização Desmanche:"
                    Me.lblTituloLista1.Text = "Tipos processos:"
                    Me.lblTituloLista2.Text = "Tipos processos associados:"
                    Me.PrOkCancelarAjuda1.OKEnabled = PossuiPerm("CAF", "TIPO-PROC", "ATC")
                    mTpAssociacao = 6

            End Select


            'Aqui carregamos os dados gerais do critério fiscalização
            Dim tCrit As New TrataCriterios(miTpCreden, msMotCRD)
            ' The same TrataCriterios instance also gives both item lists below, so all three
            ' reads share the credential type and motive passed in.
            Dim criterioED As CriterioED = tCrit.consulta(c_nroIntCritFisc)
            Dim MargDir As Int32 'margem direita do label do critério de fiscalização
            mCritED = criterioED
            'Pegamos o tamanho do lblTituloCriterio e recalculamos a margem do lblCriterioFisc
            MargDir = Me.lblTituloCriterio.Location.X + Me.lblTituloCriterio.Size.Width + 5
            'Setamos o label un pouco mais à direita
            Me.lblCriterioFisc.Location = New System.Drawing.Point(MargDir, Me.lblCriterioFisc.Location.Y)
            Me.lblCriterioFisc.Text = criterioED.descricao

            'Aqui carregamos a lista dos possíveis itens a serem associados
            Dim listaSelect As ItemAssociativoED() = tCrit.listaDisponiveis(c_nroIntCritFisc)
            Dim i As Integer 'uso geral
            If Not listaSelect Is Nothing Then
                Dim itemRow As DataGridViewRow 'uso geral
                ' Each new row is written by index i, which matches the added row only because the
                ' grid starts empty. Every Add also fires dgvDisponiveis_RowsAdded, which turns
                ' the add buttons on.
                For i = 0 To listaSelect.Length - 1
                    itemRow = New DataGridViewRow()
                    Me.dgvDisponiveis.Rows.Add(itemRow)
                    Me.dgvDisponiveis.Item("descricao", i).Value = listaSelect(i).descricao
                    Me.dgvDisponiveis.Item("nroInt", i).Value = listaSelect(i).nroInt
                    Me.dgvDisponiveis.Item("ajuda", i).Value = listaSelect(i).ajuda
                Next i
            End If

            'Aqui carregamos a lista dos itens já associados
            listaSelect = tCrit.listaAssociados(c_nroIntCritFisc)
            If Not listaSelect Is Nothing Then
                Dim itemRow As DataGridViewRow 'uso geral
                ' Same pattern as the available list, with the associated grid's own column names;
                ' each Add turns the remove buttons on through dgvAssociados_RowsAdded.
                For i = 0 To listaSelect.Length - 1
                    itemRow = New DataGridViewRow()
                    Me.dgvAssociados.Rows.Add(itemRow)
                    Me.dgvAssociados.Item("descricaoAssociado", i).Value = listaSelect(i).descricao
                    Me.dgvAssociados.Item("nroIntAssociado", i).Value = listaSelect(i).nroInt
                    Me.dgvAssociados.Item("ajudaAssociado", i).Value = listaSelect(i).ajuda
                Next i
            End If

            ' This must run after both grids are filled, because the RowsAdded handlers enable the
            ' move buttons whatever the user's permission; here every button is set back to the OK
            ' permission.
            Me.btnAddUm.Enabled = Me.PrOkCancelarAjuda1.OKEnabled
            Me.btnAddTodos.Enabled = Me.PrOkCancelarAjuda1.OKEnabled
            Me.btnRemoveUm.Enabled = Me.PrOkCancelarAjuda1.OKEnabled
            Me.btnRemoveTodos.Enabled = Me.PrOkCancelarAjuda1.OKEnabled


            ' An empty grid overrides the permission, so with permission and nothing associated
            ' only the add buttons stay on.
            If Me.dgvAssociados.Rows.Count = 0 Then
                Me.btnRemoveUm.Enabled = False
                Me.btnRemoveTodos.Enabled = False
            End If

            If Me.dgvDisponiveis.Rows.Count = 0 Then
                Me.btnAddUm.Enabled = False
                Me.btnAddTodos.Enabled = False
            End If


        Catch ex As Exception
            ' Any load failure is rethrown with a fixed message and the original as inner
            ' exception, so whoever creates the form must handle it.
            Throw New Exception("Ocorreu um erro ao abrir a tela de associação.", ex)
        End Try

    End Sub

    Private Sub btnSubCriterio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubCriterio.Click

        Try

            'Recupera nroInt e descrição do subcriterio selecionado
            Dim nrIntSubCriterio As Int32 = dgvAssociados.Item("nroIntAssociado", dgvAssociados.SelectedRows(0).Index).Value
            Dim descriSubCriterio As String = dgvAssociados.Item("descricaoAssociado", dgvAssociados.SelectedRows(0).Index).Value
            'Se existir SubCriterio disponível para editar/consultar
            If nrIntSubCriterio > 0 Then
                Dim f As New frmSubCritAssocCritFisc()
                ' Only a row with a positive nroInt opens the sub-criterion form, which gets the
                ' criterion data read in the constructor and the association type.
                f.CarregaForm(miTpCreden, nrIntSubCriterio, descriSubCriterio, mCritED, mTpAssociacao)
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub btnAddUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUm.Click

        Try
            'Adiciona um item na lista de associados
            Dim nroItens As Int32
            Dim i As Integer
            Dim nRow As Integer

            ' Upper bound of the loop, one less than the selected count: 3 selected rows give 0 to
            ' 2, none gives -1 and the loop body never runs.
            nroItens = dgvDisponiveis.SelectedRows.Count - 1

            For i = 0 To nroItens
                transferindoRegistro = True
                With Me.dgvAssociados.Rows
                    ' SelectedRows(0) is read anew on each pass: once that row is removed below,
                    ' the next still-selected row takes its place. Add returns the new row's
                    ' index, used to select it.
                    nRow = .Add(Me.dgvDisponiveis.Item("descricao", Me.dgvDisponiveis.SelectedRows(0).Index).Value, _
                            Me.dgvDisponiveis.Item("nroInt", Me.dgvDisponiveis.SelectedRows(0).Index).Value, _
                            Me.dgvDisponiveis.Item("ajuda", Me.dgvDisponiveis.SelectedRows(0).Index).Value)
                End With
                ' Removing the row changes the available selection, which with the flag still True
                ' is ignored by dgvDisponiveis_SelectionChanged.
                Me.dgvDisponiveis.Rows.RemoveAt(Me.dgvDisponiveis.SelectedRows(0).Index)

                ' The flag is cleared only on the last pass and before the associated grid's
                ' selection is set. On earlier passes the associated grid's handler stays silent
                ' and so does not deselect the available rows still to be moved; on the last pass
                ' it runs, shows the moved row's help and clears the available selection.
                If i = nroItens Then
                    transferindoRegistro = False
                End If

                Me.dgvAssociados.ClearSelection()
                Me.dgvAssociados.Rows.Item(nRow).Selected = True
            Next i
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub btnAddTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTodos.Click

        Try
            Dim nRow As Integer
            'Move todos os itens disponíveis para a lista de associados
            While Me.dgvDisponiveis.Rows.Count > 0
                ' Always takes row 0, so rows keep their order in the associated grid; the flag
                ' only covers the Add.
                transferindoRegistro = True
                With Me.dgvAssociados.Rows
                    nRow = .Add(Me.dgvDisponiveis.Item("descricao", 0).Value, _
                                Me.dgvDisponiveis.Item("nroInt", 0).Value, _
                                Me.dgvDisponiveis.Item("ajuda", 0).Value)
                End With
                transferindoRegistro = False
                ' Runs with the flag already cleared, so removing the row and selecting the newly
                ' added one fire the selection handlers normally; after the loop the last moved
                ' row stays selected.
                Me.dgvDisponiveis.Rows.RemoveAt(0)
                Me.dgvAssociados.ClearSelection()
                Me.dgvAssociados.Rows.Item(nRow).Selected = True
            End While
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub btnRemoveUm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveUm.Click

        'Remove um item associado da lista de associados
        Dim nroItens As Int32
        Dim i As Integer
        Dim nRow As Integer

        Try
            ' Mirror of btnAddUm_Click in the other direction: rows go from the associated grid
            ' back to the available one, each with its help text.
            nroItens = dgvAssociados.SelectedRows.Count - 1

            For i = 0 To nroItens
                transferindoRegistro = True

                With Me.dgvDisponiveis.Rows
                    nRow = .Add(Me.dgvAssociados.Item("descricaoAssociado", Me.dgvAssociados.SelectedRows(0).Index).Value, _
                            Me.dgvAssociados.Item("nroIntAssociado", Me.dgvAssociados.SelectedRows(0).Index).Value, _
                            Me.dgvAssociados.Item("ajudaAssociado", Me.dgvAssociados.SelectedRows(0).Index).Value)
                End With
                Me.dgvAssociados.Rows.RemoveAt(Me.dgvAssociados.SelectedRows(0).Index)
                ' As in the add loop, the flag is cleared only on the last pass, so the available
                ' grid's handler runs just once, for the final selected row, and meanwhile cannot
                ' deselect the associated rows still to be moved.
                If i = nroItens Then
                    transferindoRegistro = False
                End If
                Me.dgvDisponiveis.ClearSelection()
                Me.dgvDisponiveis.Rows.Item(nRow).Selected = True
            Next i
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub btnRemoveTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveTodos.Click

        Try
            'Move todos os itens associados para a lista possível de associação
            Dim nRow As Integer

            ' Mirror of btnAddTodos_Click: the associated grid is emptied from row 0 on, keeping
            ' order, and its RowsRemoved handler disables the remove buttons once it is empty.
            While Me.dgvAssociados.Rows.Count > 0
                transferindoRegistro = True
                With Me.dgvDisponiveis.Rows
                    nRow = .Add(Me.dgvAssociados.Item("descricaoAssociado", 0).Value, _
                            Me.dgvAssociados.Item("nroIntAssociado", 0).Value, _
                            Me.dgvAssociados.Item("ajudaAssociado", 0).Value)
                End With
                transferindoRegistro = False
                Me.dgvAssociados.Rows.RemoveAt(0)
                Me.dgvDisponiveis.ClearSelection()
                Me.dgvDisponiveis.Rows.Item(nRow).Selected = True
            End While

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ' The icons of imgIcones, made once per run by IconeDaImagem.
    Private Shared maIcones(3) As Icon

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        'Associa os processos com a lista pré-definida de Serviços Veículos
        Try
            Dim tCrit As New TrataCriterios(miTpCreden, msMotCRD)
            ' The upper bound is Count - 1, so with no associated rows the array is empty and
            ' associa gets an empty list.
            Dim ListaItens(Me.dgvAssociados.Rows.Count - 1) As ItemAssociativoED
            Dim i As Integer

            'constrói lista de itens associados
            For i = 0 To Me.dgvAssociados.Rows.Count - 1
                ListaItens(i) = New ItemAssociativoED
                ' Only nroInt and ajuda are sent; the description column is not copied.
                ListaItens(i).nroInt = Me.dgvAssociados.Item("nroIntAssociado", i).Value
                ListaItens(i).ajuda = Me.dgvAssociados.Item("ajudaAssociado", i).Value
            Next i

            'Associa critérios
            tCrit.associa(c_nroIntCritFisc, ListaItens)
            'Efetuada a inserção, avisa ao usuário
            goGeral.FunGen.Aviso("Critérios associados com sucesso!", Nothing)
            ' The form closes only after associa returns. On failure it stays open with both grids
            ' as they were, so the user can try again.
            Me.Close()

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao associar os processos", ex)
        End Try

    End Sub

    Private Sub dgvDisponiveis_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvDisponiveis.RowsAdded
        Try
            ' Any new available row turns the add buttons on, whatever the user's permission; the
            ' constructor sets them again after its initial load.
            Me.btnAddUm.Enabled = True
            Me.btnAddTodos.Enabled = True

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvDisponiveis_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvDisponiveis.RowsRemoved
        Try
            ' Checked after each removal, so the add buttons go off only when the last available
            ' row leaves.
            If Me.dgvDisponiveis.Rows.Count = 0 Then
                Me.btnAddUm.Enabled = False
                Me.btnAddTodos.Enabled = False
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvDisponiveis_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDisponiveis.SelectionChanged

        Try
            If Not transferindoRegistro Then
                ' Selecting an available item clears the associated selection and locks the help
                ' box, since help belongs only to associated items. That selection is cleared with
                ' the flag set, and the help box and its title are emptied here.
                If Me.dgvDisponiveis.SelectedRows.Count > 0 Then
                    If Not Me.dgvAssociados.SelectedRows Is Nothing Then
                        Dim row As DataGridViewRow
                        transferindoRegistro = True
                        For Each row In dgvAssociados.SelectedRows
                            row.Selected = False
                        Next row
                        transferindoRegistro = False
                        ' The associated rows are deselected before the help box is cleared, so
                        ' txtAjuda_TextChanged finds no selected associated row and does not write
                        ' the empty text into an item's help.
                        Me.txtAjuda.Text = ""
                        Me.txtTituloAjuda.Text = ""
                    End If
                    Me.txtAjuda.Enabled = False
                Else
                    ' With nothing selected in the available grid, the help box is turned back on.
                    Me.txtAjuda.Enabled = True
                End If

            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    Private Sub dgvAssociados_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvAssociados.RowsAdded
        Try
            Me.btnRemoveUm.Enabled = True
            Me.btnRemoveTodos.Enabled = True
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvAssociados_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvAssociados.RowsRemoved
        Try
            If Me.dgvAssociados.Rows.Count = 0 Then
                Me.btnRemoveUm.Enabled = False
                Me.btnRemoveTodos.Enabled = False
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub dgvAssociados_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAssociados.SelectionChanged

        Try
            If Not transferindoRegistro Then
                If Me.dgvAssociados.SelectedRows.Count > 0 Then
                    ' Tests that the cell exists, not its value; a cell with no help yields an
                    ' empty text box.
                    If Not Me.dgvAssociados("ajudaAssociado", Me.dgvAssociados.SelectedRows(0).Index) Is Nothing Then
                        ' Setting the text fires txtAjuda_TextChanged, which with one row selected
                        ' writes the same value back into the cell.
                        Me.txtAjuda.Text = Me.dgvAssociados.Item("ajudaAssociado", Me.dgvAssociados.SelectedRows(0).Index).Value()
                        ' Column lookup by name is case-sensitive on Mono, so the name is spelt as the
                        ' column is (descricaoAssociado). With several rows selected, only the first one's
                        ' help is shown.
                        Me.txtTituloAjuda.Text = "Ajuda de " & Me.dgvAssociados.Item("descricaoAssociado", Me.dgvAssociados.SelectedRows(0).Index).Value & " em " & Me.lblCriterioFisc.Text
                    End If
                    If Not Me.dgvDisponiveis.SelectedRows Is Nothing Then
                        Dim row As DataGridViewRow
                        ' The flag keeps the available grid's handler from running while its rows
                        ' are deselected here; without it that handler would clear this grid's
                        ' selection and the help box.
                        transferindoRegistro = True
                        For Each row In dgvDisponiveis.SelectedRows
                            row.Selected = False
                        Next row
                        transferindoRegistro = False
                    End If
                    Me.txtAjuda.Enabled = True
                Else
                    ' Clearing the text fires txtAjuda_TextChanged, but with no associated row
                    ' selected nothing is written back.
                    Me.txtAjuda.Text = ""
                    Me.txtAjuda.Enabled = False
                    Me.txtTituloAjuda.Text = ""
                End If
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub txtAjuda_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAjuda.TextChanged
        Try
            ' Edits are stored only with exactly one associated row selected; with two or more
            ' selected the box shows the first row's help, but typing in it changes no row.
            If Me.dgvAssociados.SelectedRows.Count = 1 Then
                Me.dgvAssociados.Item("ajudaAssociado", Me.dgvAssociados.SelectedRows(0).Index).Value() = Me.txtAjuda.Text
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
