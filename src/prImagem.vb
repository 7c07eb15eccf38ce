''' <summary>
''' Image button beside a criterion or sub-criterion: opens frmSelecionaImagem for its evaluation.
''' </summary>
Public Class prImagem

    Private miNroIntAvaliacao As Integer
    Private miNroIntFiscalizacao As Integer
    Private msCriterio As String
    Private mbPodeEditar As Boolean

    Public Sub New(ByVal nroIntAvaliacao As Integer, ByVal nroIntFiscalizacao As Integer, ByVal sCriterio As String, ByVal podeEditar As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        miNroIntAvaliacao = nroIntAvaliacao
        miNroIntFiscalizacao = nroIntFiscalizacao
        msCriterio = sCriterio
        mbPodeEditar = podeEditar
    End Sub

    Private Sub btnImagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImagem.Click
        Try
            Dim oForm As New frmSelecionaImagem(miNroIntAvaliacao, msCriterio, miNroIntFiscalizacao, mbPodeEditar)
            oForm.ShowDialog()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir as imagens do critério.", ex)
        End Try
    End Sub
End Class
