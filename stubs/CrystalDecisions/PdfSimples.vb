' Part of the Crystal Reports stand-in: a minimal PDF writer (A4 pages of text lines in Helvetica,
' WinAnsi encoding) used by ReportDocument's PDF export.

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' Crystal Reports' PDF export renders the report's own layout, fonts and graphics; this writer
    ''' only puts plain text lines on A4 pages in Helvetica with no embedded font, so any character
    ''' outside WinAnsi prints as '?'.
    ''' </summary>
    Friend Module PdfSimples

        Private Const LarguraMax As Integer = 100
        Private Const LinhasPorPagina As Integer = 60

        ''' <summary>Builds a PDF holding the given lines, long ones wrapped, as many pages as needed.</summary>
        Public Function Gera(ByVal linhas As List(Of String)) As Byte()
            Dim quebradas As New List(Of String)
            For Each l As String In linhas
                quebradas.AddRange(Quebra(If(l, "")))
            Next
            Dim paginas As New List(Of List(Of String))
            For i As Integer = 0 To Math.Max(quebradas.Count - 1, 0) Step LinhasPorPagina
                paginas.Add(quebradas.Skip(i).Take(LinhasPorPagina).ToList())
            Next

            ' Objects: 1 catalog, 2 page tree, 3 font, then per page a page object and its content stream.
            Dim objetos As New List(Of Byte())
            objetos.Add(Nothing)
            objetos.Add(Nothing)
            objetos.Add(Latin("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"))
            Dim kids As New List(Of String)
            For p As Integer = 0 To paginas.Count - 1
                Dim nPag As Integer = objetos.Count + 1
                kids.Add(nPag & " 0 R")
                Dim conteudo As New IO.MemoryStream
                Escreve(conteudo, "BT /F1 9 Tf 12 TL 40 800 Td" & vbLf)
                For Each l As String In paginas(p)
                    Escreve(conteudo, "(")
                    Dim b As Byte() = WinAnsi(l)
                    conteudo.Write(b, 0, b.Length)
                    Escreve(conteudo, ") Tj T*" & vbLf)
                Next
                Escreve(conteudo, "ET" & vbLf & "BT /F1 8 Tf 500 25 Td (Página " & (p + 1) & " / " & paginas.Count & ") Tj ET" & vbLf)
                Dim bytesConteudo As Byte() = conteudo.ToArray()
                objetos.Add(Latin("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (nPag + 1) & " 0 R >>"))
                Dim fluxo As New IO.MemoryStream
                Escreve(fluxo, "<< /Length " & bytesConteudo.Length & " >>" & vbLf & "stream" & vbLf)
                fluxo.Write(bytesConteudo, 0, bytesConteudo.Length)
                Escreve(fluxo, "endstream")
                objetos.Add(fluxo.ToArray())
            Next
            objetos(0) = Latin("<< /Type /Catalog /Pages 2 0 R >>")
            objetos(1) = Latin("<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & paginas.Count & " >>")

            Dim saida As New IO.MemoryStream
            Escreve(saida, "%PDF-1.4" & vbLf)
            saida.Write(New Byte() {&H25, &HE2, &HE3, &HCF, &HD3, &HA}, 0, 6)
            Dim posicoes As New List(Of Long)
            For i As Integer = 0 To objetos.Count - 1
                posicoes.Add(saida.Position)
                Escreve(saida, (i + 1) & " 0 obj" & vbLf)
                saida.Write(objetos(i), 0, objetos(i).Length)
                Escreve(saida, vbLf & "endobj" & vbLf)
            Next
            Dim inicioXref As Long = saida.Position
            Escreve(saida, "xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each pos As Long In posicoes
                Escreve(saida, pos.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            Escreve(saida, "trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & inicioXref & vbLf & "%%EOF" & vbLf)
            Return saida.ToArray()
        End Function

        Private Function Quebra(ByVal linha As String) As List(Of String)
            Dim res As New List(Of String)
            linha = linha.Replace(vbCr, "").Replace(vbTab, " ")
            For Each parte As String In linha.Split(ChrW(10))
                Dim recuo As String = New String(" "c, Math.Min(parte.Length - parte.TrimStart(" "c).Length, 40))
                Dim resto As String = parte
                Dim margem As Integer = recuo.Length
                Do While resto.Length > LarguraMax
                    Dim corte As Integer = resto.LastIndexOf(" "c, LarguraMax)
                    If corte <= margem Then corte = LarguraMax
                    res.Add(resto.Substring(0, corte))
                    resto = recuo & "    " & resto.Substring(corte).TrimStart(" "c)
                    margem = recuo.Length + 4
                Loop
                res.Add(resto)
            Next
            Return res
        End Function

        Private Sub Escreve(ByVal s As IO.Stream, ByVal texto As String)
            Dim b As Byte() = Latin(texto)
            s.Write(b, 0, b.Length)
        End Sub

        Private Function Latin(ByVal texto As String) As Byte()
            Return WinAnsi(texto, False)
        End Function

        ''' <summary>Text to WinAnsi bytes; inside a PDF string, ( ) \ are escaped and other characters become '?'.</summary>
        Private Function WinAnsi(ByVal texto As String, Optional ByVal literal As Boolean = True) As Byte()
            Dim res As New List(Of Byte)
            For Each c As Char In texto
                Dim cod As Integer = AscW(c)
                If literal AndAlso (c = "("c OrElse c = ")"c OrElse c = "\"c) Then
                    res.Add(CByte(AscW("\"c)))
                    res.Add(CByte(cod))
                ElseIf literal AndAlso cod < 32 Then
                    res.Add(32)
                ElseIf cod < 128 OrElse (cod >= 160 AndAlso cod < 256) Then
                    res.Add(CByte(cod))
                Else
                    Select Case cod
                        Case &H20AC : res.Add(&H80)
                        Case &H2026 : res.Add(&H85)
                        Case &H2018 : res.Add(&H91)
                        Case &H2019 : res.Add(&H92)
                        Case &H201C : res.Add(&H93)
                        Case &H201D : res.Add(&H94)
                        Case &H2022 : res.Add(&H95)
                        Case &H2013 : res.Add(&H96)
                        Case &H2014 : res.Add(&H97)
                        Case Else : res.Add(CByte(AscW("?"c)))
                    End Select
                End If
            Next
            Return res.ToArray()
        End Function

    End Module

End Namespace
