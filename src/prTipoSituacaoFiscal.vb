''' <summary>
''' Fills cmbTipoSituacaoFiscal with two TipoSituacaoFiscalED entries, Ativo first and Inativo
''' second, when the control is built. As the text changes, it maps a code typed into or assigned to
''' the combo's text to those positions.
''' </summary>
Public Class prTipoSituacaoFiscal

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

        Try
            Me.cmbTipoSituacaoFiscal.Items.Add(New TipoSituacaoFiscalED(Geral.Situacao.Ativo, "Ativo"))
            Me.cmbTipoSituacaoFiscal.Items.Add(New TipoSituacaoFiscalED(Geral.Situacao.Inativo, "Inativo"))


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub cmbTipoSituacaoFiscal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoSituacaoFiscal.TextChanged
        Try
            ' Matches exactly: "1" selects index 0 and "2" selects index 1, while any other text
            ' leaves the selection unchanged.
            If Me.cmbTipoSituacaoFiscal.Text.Equals("1") Then
                Me.cmbTipoSituacaoFiscal.SelectedIndex = 0
            ElseIf Me.cmbTipoSituacaoFiscal.Text.Equals("2") Then
                Me.cmbTipoSituacaoFiscal.SelectedIndex = 1
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
