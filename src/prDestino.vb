''' <summary>
''' Destination button beside a criterion: opens frmDestinoSeleciona with the item, criterion and
''' evaluation the form set on it.
''' </summary>
Public Class prDestino

    Private miNroIntFiscalizacao As Integer
    Private moAvaliacaoCriterioED As AvaliacaoCriterioED

    Public ItemAvalicaoCritED As ItemAvaliacaoCriteriosED
    Public TpCreden As Integer
    Public Criterio As String
    Public PodeEditar As Boolean
    Public TpExpediente As Short

    Public Sub New(ByVal nroIntFiscalizacao As Integer, ByVal avaliacaoCriterioED As AvaliacaoCriterioED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        miNroIntFiscalizacao = nroIntFiscalizacao
        moAvaliacaoCriterioED = avaliacaoCriterioED
    End Sub

    Private Sub btnDestino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDestino.Click
        Try
            Dim oForm As New frmDestinoSeleciona(ItemAvalicaoCritED, Criterio, moAvaliacaoCriterioED.Avaliacao.NroIntAvaliacao, PodeEditar, TpCreden, miNroIntFiscalizacao, moAvaliacaoCriterioED, TpExpediente)
            oForm.ShowDialog()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir os destinos do critério.", ex)
        End Try
    End Sub
End Class
