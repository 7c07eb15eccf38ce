Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Module Modulo

    ''' <summary>
    ''' Returns the photo at sArquivo as the reports print it: reduced by FuncaoDeResize and saved
    ''' as JPEG. Nothing, after reporting the error, when the file cannot be read as an image.
    ''' </summary>
    Public Function ImagemRelatorio(ByVal sArquivo As String) As Byte()
        Try
            Using oImagem As Image = Image.FromFile(sArquivo)
                Return ImagemReduzida(oImagem)
            End Using
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Same as the file overload, for a photo that came from the service as bytes; sNomeArquivo
    ''' only names it in the error message.
    ''' </summary>
    Public Function ImagemRelatorio(ByVal sNomeArquivo As String, ByVal bArquivo As Byte()) As Byte()
        Try
            Using oStream As New MemoryStream(bArquivo), oImagem As Image = Image.FromStream(oStream)
                Return ImagemReduzida(oImagem)
            End Using
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(New Exception("Imagem " & sNomeArquivo, ex))
        End Try
        Return Nothing
    End Function

    Private Function ImagemReduzida(ByVal oImagem As Image) As Byte()
        Dim oBitmap As Bitmap = Nothing
        FuncaoDeResize(oBitmap, oImagem, True)
        Using oStream As New MemoryStream
            oBitmap.Save(oStream, ImageFormat.Jpeg)
            Return oStream.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Writes the picture into the element the writer has open ("imagem", base64Binary in
    ''' CAFRelFiscDetalhado). A Nothing picture leaves the element empty.
    ''' </summary>
    Public Sub CarregaMidiaRelatorio(ByVal writer As System.Xml.XmlWriter, ByVal bImagem As Byte())
        If bImagem IsNot Nothing Then
            writer.WriteBase64(bImagem, 0, bImagem.Length)
        End If
    End Sub

End Module
