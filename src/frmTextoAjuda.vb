Public Class frmTextoAjuda

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The constructor shows the form modally itself, so creating it blocks until it is closed.
    ''' </summary>
    Public Sub New(ByVal texto As String, ByVal titulo As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try

            ' deslocando para o final do texto
            txtTexto.Text = texto
            ' A Nothing texto throws here and goes to TrataErro.
            txtTexto.SelectionStart = texto.Length
            Me.Text = titulo
            Me.ShowDialog()

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub
End Class
