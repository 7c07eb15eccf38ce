' Lists the fiscal sub-criteria returned by the SubCriterioFisc web service in the prListaSubCrit
' grid, and opens frmSubCriterio to insert, view or edit one. The constructor loads the grid and
' sets menu permissions. Each menu click is routed through prListaSubCrit_MenuClick to a Btn
' routine. Each routine updates the grid in place rather than reloading it, then re-runs the
' enable routine so the buttons match the row count.
Imports PRD1LibNET
Imports PRCAFLIB

Public Class frmSubCriterioLista

    ''' <summary>
    ''' Holds the last record returned by frmSubCriterio.CarregaForm in insert or edit mode; it is
    ''' overwritten on each such call.
    ''' </summary>
    Private mSubCriterioFiscED As SubCriterioFiscWS.subCriterioFiscED

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Dim sc As SubCriterioFiscWS.SubCriterioFiscRNImplClient = Nothing
        Try

            ' A new client is opened for this load only and is closed in the Finally block below.
            sc = New SubCriterioFiscWS.SubCriterioFiscRNImplClient( _
                                    CCafGen.GetBind, CCafGen.GetEndpointAddress("SubCriterioFisc"))
            Dim oED As New SubCriterioFiscWS.subCriterioFiscED
            Dim oPropList As New SubCriterioFiscWS.propriedadesLista

            ' Session data is set on the client before any service call is made on it.
            CCafGen.gSubSetaDadosSessao(sc)

            Me.prListaSubCrit.ItemMenu("btnNovo").SetaPermissao(New CPermTrans("CAF", "SUB-CRIT-FISC", "I"))
            Me.prListaSubCrit.ItemMenu("btnDetalhes").SetaPermissao(New CPermTrans("CAF", "SUB-CRIT-FISC", "C"))
            Me.prListaSubCrit.ItemMenu("btnEditar").SetaPermissao(New CPermTrans("CAF", "SUB-CRIT-FISC", "A"))
            Me.prListaSubCrit.ItemMenu("btnExcluir").SetaPermissao(New CPermTrans("CAF", "SUB-CRIT-FISC", "E"))

            ' Inclusão dos dados na grid
            Dim oEDsResult() As SubCriterioFiscWS.subCriterioFiscED
            ' An empty record and an empty property list are passed, so lista's result depends
            ' only on how the service treats empty input; a Nothing result leaves the grid empty.
            oEDsResult = sc.lista(oED, oPropList)

            If Not oEDsResult Is Nothing Then
                Me.prListaSubCrit.AddElemento(oEDsResult, True)
            End If
            ' Coloca status dos botões
            prListaSubCrit_HabilitaItensMenuLista()

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        Finally
            ' Runs whether lista succeeds or throws, so the client is closed on both paths.
            FechaCliente(sc)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid raises the event and also after each grid change made in this class. The
    ''' three buttons that need a selected row are enabled only when the grid has at least one row;
    ''' btnNovo is never changed here.
    ''' </summary>
    Private Sub prListaSubCrit_HabilitaItensMenuLista() Handles prListaSubCrit.HabilitaItensMenuLista
        Try
            prListaSubCrit.ItemMenu("btnDetalhes").Enabled = prListaSubCrit.DgvListaNroRegistros() > 0
            prListaSubCrit.ItemMenu("btnEditar").Enabled = prListaSubCrit.DgvListaNroRegistros() > 0
            prListaSubCrit.ItemMenu("btnExcluir").Enabled = prListaSubCrit.DgvListaNroRegistros() > 0
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub prListaSubCrit_MenuClick(ByRef texto As String) Handles prListaSubCrit.MenuClick
        Try
            ' Any menu text not listed here is ignored.
            Select Case texto
                Case "btnNovo"
                    BtnNovo()
                Case "btnDetalhes"
                    BtnDetalhes()
                Case "btnEditar"
                    BtnEditar()
                Case "btnExcluir"
                    BtnExcluir()
            End Select
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub BtnNovo()
        Try

            Dim frm As New frmSubCriterio

            ' Insert mode passes no starting record.
            mSubCriterioFiscED = frm.CarregaForm(Nothing, "I"c)

            If Not mSubCriterioFiscED Is Nothing Then

                ' A returned record whose nroIntSubCriterioFisc is 0 or less is not added to the
                ' grid.
                If mSubCriterioFiscED.nroIntSubCriterioFisc > 0 Then
                    Me.prListaSubCrit.AddElemento(mSubCriterioFiscED, True)

                    'coloca status dos botões
                    prListaSubCrit_HabilitaItensMenuLista()
                End If
            End If
           
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub BtnDetalhes()
        Try

            Dim frm As New frmSubCriterio

            ' The returned value is discarded, so the grid is never changed in details mode.
            frm.CarregaForm(Me.prListaSubCrit.ItemEDSelecionado, "D"c)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub BtnEditar()
        Try

            Dim frm As New frmSubCriterio

            mSubCriterioFiscED = frm.CarregaForm(Me.prListaSubCrit.ItemEDSelecionado, "A"c)

            If Not mSubCriterioFiscED Is Nothing Then
                ' Replaces the row at the selected line with the edited record instead of
                ' reloading the list.
                Me.prListaSubCrit.AtualizaElemento(mSubCriterioFiscED, prListaSubCrit.LinhaSelecionada, True)
                prListaSubCrit_HabilitaItensMenuLista()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub BtnExcluir()
        Try
            ' DefaultButton2 makes No the default answer.
            If MsgBox("Deseja excluir o(s) registro(s) selecionado(s)?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then

                Dim sc As New SubCriterioFiscWS.SubCriterioFiscRNImplClient( _
                     CCafGen.GetBind, CCafGen.GetEndpointAddress("SubCriterioFisc"))
                Dim lIndices As New List(Of Integer)
                Try
                    CCafGen.gSubSetaDadosSessao(sc)

                    Dim lSubCriteriosED As New List(Of SubCriterioFiscWS.subCriterioFiscED)

                    ' Monta a List com os subcritérios a serem excluidos
                    For i As Integer = 0 To Me.prListaSubCrit.LinhasSelecionadas.Count - 1
                        ' Both lists are filled in the same order, so each record lines up with
                        ' its grid row index.
                        lSubCriteriosED.Add(CType(Me.prListaSubCrit.ItemED(Me.prListaSubCrit.LinhasSelecionadas(i).Index), SubCriterioFiscWS.subCriterioFiscED))
                        lIndices.Add(Me.prListaSubCrit.LinhasSelecionadas(i).Index)
                    Next
                    ' Executa a exclusão
                    sc.excluiLista(lSubCriteriosED.ToArray)
                Finally
                    ' The client is closed even if excluiLista throws. The exception then skips
                    ' the success message and the removal of grid rows.
                    FechaCliente(sc)
                End Try

                Modulo.goGeral.FunGen.Aviso("Registro(s) excluído(s) com sucesso.", Nothing)
                ' Rows are removed from the highest index down so each removal does not shift the
                ' indices still pending. For example, with rows 2 and 5 selected, row 5 is removed
                ' first and row 2 is still at index 2.
                lIndices.Sort()
                For j As Integer = lIndices.Count - 1 To 0 Step -1
                    Me.prListaSubCrit.RemoveRegistro(lIndices(j))
                Next

                ' Habilita/Desabilita os botões conforme status
                prListaSubCrit_HabilitaItensMenuLista()

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
