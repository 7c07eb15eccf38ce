''' <summary>
''' Help button beside a criterion: shows the criterion's help text in frmTextoAjuda.
''' </summary>
Public Class prAjuda

    Private msTexto As String
    Private msTitulo As String

    Public Sub New(ByVal texto As String, ByVal titulo As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        msTexto = texto
        msTitulo = titulo
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        Try
            ' frmTextoAjuda shows itself modally from its constructor.
            Dim oForm As New frmTextoAjuda(msTexto, msTitulo)
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a ajuda do critério.", ex)
        End Try
    End Sub
End Class
