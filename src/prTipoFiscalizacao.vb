Public Class prTipoFiscalizacao

    Event ComboTextChange(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Function SelectedValue() As String
        Dim tipoFiscED As PRCAFLIB.GddTipoFiscalizacaoED = TryCast(cmbTipoFiscalizacao.SelectedItem, PRCAFLIB.GddTipoFiscalizacaoED)
        If tipoFiscED Is Nothing Then Return Nothing
        Return tipoFiscED.CodGddTipoFiscalizacao.ToString()
    End Function
    Public Function SelectedText() As String
        Return cmbTipoFiscalizacao.Text
    End Function

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' Index 0 is a blank entry, so the real types sit at indexes 1 and 2.
            cmbTipoFiscalizacao.Items.Add("")

            'Para nao ficar fazendo acesso ao banco sempre,
            'o Módulo de fiscalização naum tem, e será fechado esta funcionalidade em tabela
            'por enquanto.

            Dim tipoFiscED As New PRCAFLIB.GddTipoFiscalizacaoED
            tipoFiscED.CodGddTipoFiscalizacao = 1
            tipoFiscED.Descricao = "Programada"
            cmbTipoFiscalizacao.Items.Add(tipoFiscED)

            tipoFiscED = New PRCAFLIB.GddTipoFiscalizacaoED
            tipoFiscED.CodGddTipoFiscalizacao = 2
            tipoFiscED.Descricao = "Não Programada"
            cmbTipoFiscalizacao.Items.Add(tipoFiscED)

            ' Starts with nothing selected, not even the blank entry.
            cmbTipoFiscalizacao.SelectedIndex = -1

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub prTipoFiscalizacao_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
    End Sub

    ''' <summary>
    ''' Relays the combo's TextChanged with this control as sender, so hosts can handle it without
    ''' reaching the inner combo.
    ''' </summary>
    Private Sub cmbTipoFiscalizacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoFiscalizacao.TextChanged
        RaiseEvent ComboTextChange(Me, e)
    End Sub
End Class
