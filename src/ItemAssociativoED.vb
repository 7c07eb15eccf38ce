''' <summary>
''' Holds nroInt, descricao and ajuda, which start at zero and empty strings instead of Nothing.
''' </summary>
Public Class ItemAssociativoED
    Public nroInt As Int32
    Public descricao As String
    Public ajuda As String

    Public Sub New()
        Me.nroInt = 0
        Me.descricao = String.Empty
        Me.ajuda = String.Empty
    End Sub
End Class
