''' <summary>
''' Modal picker for an irregularity description: CarregaForm fills prLista with the descriptions
''' for the given credential type and shows the form modally. If the OK handler set clicouOK, it
''' copies the selected row's "descricao" into the ByRef argument.
''' </summary>
Public Class frmIrregularidade

    ''' <summary>
    ''' Set only by the OK handler, so closing the form any other way leaves descricao unchanged.
    ''' </summary>
    Private clicouOK As Boolean = False

    Public Sub New()

        ' Esta chamada é necessária pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione quaisquer inicializações após a chamada InitializeComponent().

    End Sub

    Public Function CarregaForm(ByVal tpCreden As Integer, ByRef descricao As String)
        Try

            Dim irrRN As IrregularidadeRN = New IrregularidadeRN
            Dim irrLista As List(Of String) = New List(Of String)
            irrLista = irrRN.Lista(tpCreden)

            If Not (irrLista Is Nothing) AndAlso (irrLista.Count > 0) Then
                Dim i As Integer = 0
                For Each itemDescricao As String In irrLista
                    prLista.AdicionaRegistro(0, i, itemDescricao)
                    i += 1
                Next
                ' Preselects the first row, so pressing OK without clicking returns the first
                ' description.
                prLista.SelecionarLinha(0)
                Call prLista.AjustaColunas()
            End If

            Me.ShowDialog()
            If clicouOK AndAlso (prLista.LinhaSelecionada() >= 0) AndAlso (prLista.LinhasSelecionadas.Count > 0) Then
                descricao = prLista.Item("descricao", prLista.LinhaSelecionada())
            End If

        Catch ex As Exception
            ' Errors are reported rather than rethrown, so descricao keeps its incoming value.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Function

    Private Sub prLista_BotaoOKClick(ByRef bCancelaUnloadAutomatico As Boolean) Handles prLista.BotaoOKClick
        Try
            clicouOK = True
            Me.Close()
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
