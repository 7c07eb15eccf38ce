Imports PRCAFLIB

Public Class prTipoDestino

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Reloads the destination types from GddTipoDestinoRN each time the control is entered,
    ''' replacing the bound list.
    ''' </summary>
    Private Sub prTipoDestino_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            cmbTipoDestino.DataSource = Nothing
            cmbTipoDestino.Items.Clear()
            Dim lstTipoDestino As New List(Of GddTipoDestinoED)
            Dim oTipoDestinoRN As New GddTipoDestinoRN
            lstTipoDestino = oTipoDestinoRN.Lista
            cmbTipoDestino.DataSource = lstTipoDestino
            cmbTipoDestino.DisplayMember = "Descricao"


        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
