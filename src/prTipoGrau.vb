Public Class prTipoGrau

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Reloads the grades from TipoGrauRN each time the control is entered, replacing the bound
    ''' list.
    ''' </summary>
    Private Sub prTipoGrau_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            cmbTipoGrau.DataSource = Nothing
            cmbTipoGrau.Items.Clear()
            Dim lstTipoGrau As New List(Of TipoGrauED)
            Dim oTipoGrauRN As New TipoGrauRN
            lstTipoGrau = oTipoGrauRN.Lista
            cmbTipoGrau.DataSource = lstTipoGrau
            cmbTipoGrau.DisplayMember = "Descricao"


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
