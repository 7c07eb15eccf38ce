''' <summary>
''' History button beside a criterion: lists the earlier pendencies and suspensions of its
''' evaluation in frmHistoricoFiscalizacaoLista.
''' </summary>
Public Class prHistorico

    Private miNroIntFiscalizacao As Integer
    Private moAvaliacaoED As AvaliacaoED

    Public Sub New(ByVal nroIntFiscalizacao As Integer, ByVal avaliacaoED As AvaliacaoED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        miNroIntFiscalizacao = nroIntFiscalizacao
        moAvaliacaoED = avaliacaoED
    End Sub

    Private Sub btnHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorico.Click
        Try
            Dim oForm As New frmHistoricoFiscalizacaoLista(miNroIntFiscalizacao, moAvaliacaoED)
            oForm.ShowDialog()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir o histórico do critério.", ex)
        End Try
    End Sub
End Class
