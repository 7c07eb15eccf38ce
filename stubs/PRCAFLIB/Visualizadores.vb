' Stand-in for the CAF library's media viewers frmVisualizaImagem and frmVisualizaVideo: each opens
' modally when created. The image viewer shows the picture; the video viewer keeps the media in a
' file and plays it with the system's player.
Option Strict Off
Option Explicit On
Imports System.IO

Public Class frmVisualizaImagem
    Inherits Form

    Private picImagem As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New(ByVal oImagem As Image, ByVal sCaminho As String)
        Text = "Imagem - " & Path.GetFileName("" & sCaminho)
        Size = New Size(640, 480)
        StartPosition = FormStartPosition.CenterParent
        picImagem.Image = oImagem
        Controls.Add(picImagem)
        ShowDialog()
    End Sub

    Public Sub New(ByVal sCaminho As String)
        Me.New(CarregaImagem(sCaminho), sCaminho)
    End Sub

    Private Shared Function CarregaImagem(ByVal sCaminho As String) As Image
        Using oArq As New MemoryStream(File.ReadAllBytes(Trim(sCaminho)))
            Return New Bitmap(Image.FromStream(oArq))
        End Using
    End Function
End Class

Public Class frmVisualizaVideo
    Inherits Form

    Private msArquivo As String

    Public Sub New(ByVal bVideo As Byte())
        Me.New(GravaTemp(bVideo))
    End Sub

    Public Sub New(ByVal sCaminho As String)
        msArquivo = Trim(sCaminho)
        Text = "Vídeo - " & Path.GetFileName(msArquivo)
        Size = New Size(420, 140)
        StartPosition = FormStartPosition.CenterParent
        Dim lblArquivo As New Label With {.Text = msArquivo, .AutoSize = True, .Location = New Point(12, 15)}
        Dim btnReproduzir As New Button With {.Text = "Reproduzir", .Location = New Point(12, 50), .Width = 100}
        Dim btnFechar As New Button With {.Text = "Fechar", .Location = New Point(120, 50), .Width = 100, .DialogResult = DialogResult.Cancel}
        AddHandler btnReproduzir.Click, AddressOf Reproduzir
        Controls.AddRange(New Control() {lblArquivo, btnReproduzir, btnFechar})
        CancelButton = btnFechar
        ShowDialog()
    End Sub

    Private Shared Function GravaTemp(ByVal bVideo As Byte()) As String
        Dim sArquivo As String = CCafGen.PastaTemp() & "~video-" & Guid.NewGuid().ToString("N")
        File.WriteAllBytes(sArquivo, bVideo)
        Return sArquivo
    End Function

    Private Sub Reproduzir(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Process.Start(msArquivo)
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro("Não foi possível reproduzir " & msArquivo, ex)
        End Try
    End Sub
End Class
