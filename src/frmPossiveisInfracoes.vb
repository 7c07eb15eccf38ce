Public Class frmPossiveisInfracoes

    Public Sub New(ByVal nroIntFisc As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' Errors building the embedded list are reported and leave this window empty.
            Dim Apontamentos As New frmApontamentos(nroIntFisc, ApontamentoEnum.Infracao)
            Me.Controls.Add(Apontamentos)
            Apontamentos.Show()
        Catch ex As Exception
            Call PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
