' Gathers helpers shared by the fiscalização screens: image, icon and Base64 handling that writes
' into per-fiscalização Midia and PDF folders under the module path, text, hour and date
' formatting, name and ValidaCiRS identity checks, and web-service calls about filling a
' fiscalização form online. Several members only forward to CCafGen or CFunGen. For the online
' form, VerificaPreencherFormularioOnLine loads the fiscalização and may ask the user twice before
' SalvaFormularioOnLine sends all evaluations in one call.
' VerificaPermissaoPreencherFormularioOnLine decides access and, for the PFF permission, calls
' VerificaEquipeFiscalDoUsuario, which gets the user's team and inspector numbers from
' ObtemEquipeFiscalDoUsuario.
Imports TELLEREN.FiscalizacaoWS
Imports TELLEREN.FiscalizacaoOnlineWS
Imports System.IO
Imports PRD1LibNET.CFunGen
Imports System.Text
Imports System.Drawing
Imports System.Drawing.Imaging
Imports PRCAFLIB
Imports System.ServiceModel

Partial Module Modulo

    ''' <summary>
    ''' The icon of image indice of imagens, kept in icones: Icon.FromHandle never destroys the
    ''' handle GetHicon makes, so each form makes it once per image for the whole run, not once
    ''' per opening.
    ''' </summary>
    Friend Function IconeDaImagem(ByVal icones() As Icon, ByVal imagens As ImageList, ByVal indice As Integer) As Icon
        ' The icon is built only on the first request for this index; later calls reuse the cached
        ' entry in the caller's array.
        If icones(indice) Is Nothing Then icones(indice) = Icon.FromHandle(CType(imagens.Images(indice), Bitmap).GetHicon)
        Return icones(indice)
    End Function
    
    ''' <summary>
    ''' Closes a WCF client without letting a close failure escape. A null client is ignored.
    ''' </summary>
    Friend Sub FechaCliente(ByVal cliente As ICommunicationObject)
        If cliente Is Nothing Then Return
        Try
            ' Close on a faulted channel throws, so a faulted client is aborted instead.
            If cliente.State = CommunicationState.Faulted Then
                cliente.Abort()
            Else
                cliente.Close()
            End If
        Catch
            ' If a graceful Close fails, for example on a timeout, Abort still tears the channel
            ' down.
            cliente.Abort()
        End Try
    End Sub

    ''' <summary>
    ''' Reads path &amp; name, scales it with FuncaoDeResize, and writes it as a quality-100 JPEG
    ''' under the same file name in Midia\&lt;nroIntFiscalizacao&gt;\ under the module path. It
    ''' returns that new full path. Errors are passed to TrataErro instead of being thrown.
    ''' </summary>
    Public Function ResizeImage(ByVal path As String, ByVal name As String, ByVal nroIntFiscalizacao As Integer, ByVal bGirarImagem As Boolean) As String
        Dim outstr As String
        Dim b As Bitmap = Nothing
        Dim fsOrigem As FileStream = Nothing
        Dim imgOrigem As Image = Nothing

        Try
            ' SalvaMidiaLocal uses this same folder layout, so both helpers put an inspection's
            ' media in one place.
            Dim folder As String = goPaths.CaminhoModulo(goGeral.GDDModuloID) & "Midia\" & nroIntFiscalizacao & "\"
            Dim infofolder As New DirectoryInfo(folder)
            If Not infofolder.Exists Then infofolder.Create()

            ' The source stream stays open until Finally because GDI+ needs the stream behind an
            ' image created by FromStream for as long as the image lives.
            fsOrigem = File.OpenRead(path & name)
            imgOrigem = System.Drawing.Image.FromStream(fsOrigem)
            ' FuncaoDeResize fills b through ByRef. If it fails, b stays Nothing, and the Save
            ' below raises an error that the Catch passes to TrataErro.
            FuncaoDeResize(b, imgOrigem, bGirarImagem)

            ' Get an ImageCodecInfo object that represents the JPEG codec.
            Dim imageEncoderInfo As ImageCodecInfo()

            ' Create an Encoder object that is based on the GUID 
            ' for the Quality parameter category.
            Dim myEncoder As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Quality

            ' Create an EncoderParameters object. 
            ' An EncoderParameters object has an array of EncoderParameter 
            ' objects. In this case, there is only one 
            ' EncoderParameter object in the array.
            Dim myEncoderParameters As New EncoderParameters(1)

            'Create a new EncoderParameter object
            Dim myEncoderParameter As New EncoderParameter(myEncoder, 100L)
            ' The encoder is taken by its position in the installed encoder list, not looked up by
            ' MIME type.
            imageEncoderInfo = ImageCodecInfo.GetImageEncoders()
            myEncoderParameters.Param(0) = myEncoderParameter
            ' File.Create overwrites any earlier file with the same name in the target folder.
            Using fs As FileStream = File.Create(folder & name)
                b.Save(fs, imageEncoderInfo(1), myEncoderParameters)
            End Using

            outstr = folder & name
        Catch ex As Exception
            TrataErro(ex)
        Finally
            ' The three objects are disposed in reverse order of creation. Each is checked for
            ' Nothing because a failure can happen before any of them is assigned.
            If b IsNot Nothing Then b.Dispose()
            If imgOrigem IsNot Nothing Then imgOrigem.Dispose()
            If fsOrigem IsNot Nothing Then fsOrigem.Dispose()
        End Try

        Return outstr
    End Function


    ''' <summary>
    ''' Scales imgToResize so it fits inside 2048x1024 while keeping its aspect ratio. The new
    ''' bitmap is returned through b, and the caller must dispose it. Smaller images are enlarged as
    ''' well, because the scale factor is not capped at 1.
    ''' </summary>
    Private Sub FuncaoDeResize(ByRef b As Bitmap, ByVal imgToResize As Image, Optional bGirarImagem As Boolean = True)

        Try
            Dim fatorScale As Double
            Dim newWidth As Integer
            Dim newHeight As Integer
            Dim tamanhoMaximo As Size

            ' The size is captured before the optional rotation. A 180-degree turn does not swap
            ' width and height, so the captured size still matches.
            Dim sizeOriginal As Size = New Size(imgToResize.Width, imgToResize.Height)
            Dim fatorScaleWidth As Double
            Dim fatorScaleHeight As Double
            fatorScale = 0
            fatorScaleWidth = 0
            fatorScaleHeight = 0


            tamanhoMaximo = New Size(2048, 1024)

            ' Only landscape images (width greater than height) are turned, and only when
            ' bGirarImagem is set. RotateFlip changes the caller's image in place.
            If (imgToResize.Width > imgToResize.Height) And bGirarImagem = True Then
                imgToResize.RotateFlip(RotateFlipType.Rotate180FlipNone)
            End If


            ' Each factor is the target size divided by the source size. Example: a 4000x3000
            ' source gives 2048/4000 = 0.512 and 1024/3000 = 0.3413.
            fatorScaleWidth = Double.Parse(tamanhoMaximo.Width.ToString()) / Double.Parse(sizeOriginal.Width.ToString())
            fatorScaleHeight = Double.Parse(tamanhoMaximo.Height.ToString()) / Double.Parse(sizeOriginal.Height.ToString())

            ' The smaller factor is used so both sides fit. In the example, 0.3413 gives
            ' 1365x1024. An 800x600 source gives min(2.56, 1.7067), which is also 1365x1024.
            If fatorScaleHeight < fatorScaleWidth Then
                fatorScale = fatorScaleHeight
            Else
                fatorScale = fatorScaleWidth
            End If

            ' Int truncates toward zero, so each side is at most the exact scaled value, for
            ' example 1365.33 becomes 1365.
            newWidth = Int(sizeOriginal.Width * fatorScale)
            newHeight = Int(sizeOriginal.Height * fatorScale)

            b = New Bitmap(newWidth, newHeight)
            Dim g As Graphics = Graphics.FromImage(b)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.CompositingMode = Drawing2D.CompositingMode.SourceOver
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit

            ' The whole source is drawn stretched into the new bounds with the high-quality
            ' settings above. g is disposed right after, but b is left for the caller.
            g.DrawImage(imgToResize, 0, 0, newWidth, newHeight)

            g.Dispose()

        Catch ex As Exception
            TrataErro(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Rewinds the stream and reads all bytes from position 0, so the caller's current position
    ''' does not matter. Closing the BinaryReader also closes objMemoria, so the stream cannot be
    ''' used after this call.
    ''' </summary>
    Public Function ConvertFileToBase64(ByVal objMemoria As MemoryStream) As String
        Try

            Dim result As String = ""
            Dim bytes As Byte()
            ' Set the position to the beginning of the stream.
            objMemoria.Position = 0
            ' Read the entire stream into a byte array.
            Dim br As New BinaryReader(objMemoria)
            ' The length is cast to Integer, which caps the readable size at Integer.MaxValue
            ' bytes.
            bytes = br.ReadBytes(CInt(objMemoria.Length))
            result = Convert.ToBase64String(bytes)
            br.Close()
            Return result
        Catch ex As Exception
            Throw New Exception("Erro na conversão dos dados de Base64", ex)
        End Try
    End Function


    Public Function ConvertFileToBase64(ByVal fileName As String) As String
        Return CCafGen.ConvertFileToBase64(fileName)
    End Function

    Public Function GetBind() As System.ServiceModel.BasicHttpBinding
        Return CCafGen.GetBind()
    End Function

    ''' <summary>
    ''' Função que prepara o DataGridView para impressão.
    ''' </summary>
    ''' <param name="dgv"></param>
    ''' <remarks></remarks>
    Public Sub PrintDocument_BeginPrint(ByVal dgv As DataGridView)
        PRD1LibNET.CFunGen.PrintDocument_BeginPrint(dgv)
    End Sub

    ''' <summary>
    ''' Função que imprime o DataGridView
    ''' </summary>
    ''' <param name="dgv"></param>
    ''' <param name="e"></param>
    ''' <param name="header"></param>
    ''' <remarks></remarks>
    Public Sub PrintDocument_PrintPage(ByVal dgv As DataGridView, ByVal e As Printing.PrintPageEventArgs, ByVal header As String)
        PRD1LibNET.CFunGen.PrintDocument_PrintPage(dgv, e, header)
    End Sub

    ''' <summary>
    ''' Accepts a name only if it has at least two space-separated parts longer than one character,
    ''' and every character is a letter or a space. Example: "Ana Li" passes, "Ana B" fails because
    ''' only one part is longer than one character, and "Ana" fails because it has one part.
    ''' </summary>
    Public Function ValidaNomePessoa(ByVal sNome As String) As Boolean
        ' The name is split on single spaces, so repeated spaces create empty parts. Those parts
        ' are not counted because their length is 0.
        Dim sNomes() As String = sNome.Split(" "c)
        Dim c As Char
        Dim contador As Integer
        If sNomes.Length <= 1 Then
            Return False
        Else
            contador = 0
            For Each s As String In sNomes
                If s.Length > 1 Then
                    contador = contador + 1
                End If
            Next

            If contador <= 1 Then
                Return False
            Else

                For Each c In sNome
                    ' Char.IsLetter accepts accented letters. Digits, hyphens and apostrophes
                    ' reject the name.
                    If Not Char.IsLetter(c) And Not c.Equals(" "c) Then
                        Return False
                    End If
                Next
            End If
        End If
        Return True
    End Function


    Public Function TiraMascaraCPF(ByVal CpfComMascara As String) As Long
        Return CCafGen.TiraMascaraCPF(CpfComMascara)
    End Function


    Public Function ValidaCPF(ByVal CPF) As Boolean
        Try
            Return CCafGen.ValidaCPF(CPF)
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Checks a 10-digit identity number that carries two check digits: the first digit checks
    ''' digits 2 to 9, and the last digit checks digits 1 to 9. Any other length, any non-numeric
    ''' input, or a check-digit mismatch returns False. An exception shows a message box and also
    ''' returns False.
    ''' </summary>
    Public Function ValidaCiRS(ByVal NroIdentidade) As Boolean

        Dim bRetorno As Boolean

        Try

            Dim i As Integer
            Dim DigitoVerificador, Resto As Integer
            Dim Soma As Long
            Dim Reverso As String
            Dim RGLimpo As String

            bRetorno = False

            RGLimpo = Trim(NroIdentidade)

            ' Se for caráter não numérico
            If Not IsNumeric(RGLimpo) Then
                Exit Try
            End If

            If Len(RGLimpo) <> 10 Then
                Exit Try
            Else
                ' Digits 2 to 9 are weighted 2 to 9 in order. Example: for 2123456788 these digits
                ' are 1 to 8, the sum is 2+6+12+20+30+42+56+72 = 240, 240 Mod 11 = 9, and the
                ' check digit is 11 - 9 = 2, which matches the leading 2.
                Reverso = Format(Mid(RGLimpo, 2, 8), "00000000")
            End If

            Soma = 0
            For i = 1 To 8 Step 1
                Soma = Soma + Val(Mid(Reverso, i, 1)) * (i + 1)
            Next i
            Resto = CInt(Soma Mod 11)
            ' A remainder of 0 or 1 maps to 1, so the first check digit is always between 1 and 9.
            If Resto = 0 Or Resto = 1 Then
                DigitoVerificador = 1
            Else
                DigitoVerificador = 11 - Resto
            End If

            ' Str puts a leading space before positive numbers, so Right(..., 1) takes just the
            ' digit.
            If Not Right(Str(DigitoVerificador), 1) = Left(RGLimpo, 1) Then
                Exit Try
            End If

            Reverso = Format(Mid(RGLimpo, 1, 9), "000000000")
            Soma = 0
            ' The multiplication binds tighter than Mod, so each odd-position digit is doubled and
            ' then reduced mod 9. A 9 would then give 0, which the "9" checks below put back as 9.
            Soma = Soma + Val(Mid(Reverso, 9, 1)) * 2 Mod 9
            Soma = Soma + Val(Mid(Reverso, 7, 1)) * 2 Mod 9
            Soma = Soma + Val(Mid(Reverso, 5, 1)) * 2 Mod 9
            Soma = Soma + Val(Mid(Reverso, 3, 1)) * 2 Mod 9
            Soma = Soma + Val(Mid(Reverso, 1, 1)) * 2 Mod 9
            ' Digits at even positions are added without change. Example 2123456788: the odd
            ' positions 2,2,4,6,8 give 4+4+8+3+7 = 26, and the even positions 1,3,5,7 give 16, for
            ' a total of 42.
            Soma = Soma + Val(Mid(Reverso, 8, 1))
            Soma = Soma + Val(Mid(Reverso, 6, 1))
            Soma = Soma + Val(Mid(Reverso, 4, 1))
            Soma = Soma + Val(Mid(Reverso, 2, 1))
            If Mid(Reverso, 9, 1) = "9" Then Soma = Soma + 9
            If Mid(Reverso, 7, 1) = "9" Then Soma = Soma + 9
            If Mid(Reverso, 5, 1) = "9" Then Soma = Soma + 9
            If Mid(Reverso, 3, 1) = "9" Then Soma = Soma + 9
            If Mid(Reverso, 1, 1) = "9" Then Soma = Soma + 9
            ' In the example, 42 Mod 10 = 2, so the check digit is 10 - 2 = 8, which matches the
            ' last digit. A remainder of 0 maps to 1 instead of 10.
            Resto = CInt(Soma Mod 10)
            If Resto = 0 Then
                DigitoVerificador = 1
            Else
                DigitoVerificador = 10 - Resto
            End If

            If Right(Str(DigitoVerificador), 1) <> Right(RGLimpo, 1) Then
                Exit Try
            End If

            bRetorno = True

        Catch ex As Exception
            MsgBox("RG inválido")
        End Try
        Return bRetorno
    End Function

    ''' <summary>
    ''' Maps a Geral.TPCreden code to its display text. Any code not listed returns Nothing.
    ''' </summary>
    Public Function TextoTipoCredenciado(ByVal cod As Integer) As String
        Select Case cod
            Case Geral.TPCreden.eCFC
                Return "CFC Centro de Formação de Condutores"
            Case Geral.TPCreden.eCRVA
                Return "CRVA Centro de Reg de Veic Automotores"
            Case Geral.TPCreden.eCRD
                Return "CRD Centro de Remoção e Depósito"
            Case Geral.TPCreden.eFPT
                Return "FPT Fábrica de Placas e Tarjetas"
            Case Geral.TPCreden.eDespachante
                Return "Despachante de Trânsito"
            Case Geral.TPCreden.eCDV
                Return "CDV Centro de Desmanche de Veículos"
            Case Geral.TPCreden.eTodos
                Return "Todos"
        End Select
        Return Nothing
    End Function

    Public Function ForHora(ByVal sHora As String, Optional ByVal NoSeconds As Boolean = False) As String
        Try
            sHora = Replace(sHora, ":", "")
            If NoSeconds Then
                ' Val reads only the leading digits, so text that is not a number becomes 0 and
                ' formats as all zeros.
                sHora = Format(Val(sHora), "0000")
                Return sHora.Substring(0, 2) & ":" & sHora.Substring(2, 2)
            Else
                sHora = Format(Val(sHora), "000000")
                Return sHora.Substring(0, 2) & ":" & sHora.Substring(2, 2) & ":" & sHora.Substring(4, 2)
            End If
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na formatação da hora.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Turns a yyyymmdd number into a Date at midnight: the first four digits are the year, the
    ''' next two the month, and the last two the day. Zero returns Nothing, and an impossible date
    ''' or a number with fewer than eight digits returns Date.MinValue. Both results are the same
    ''' value.
    ''' </summary>
    Public Function FormataDataYYYYMMDD(ByVal data As Long) As Date
        Try
            If Not data.Equals(0) Then
                ' Assigning the formatted text back to a Long removes the padding again, so the
                ' substrings below read the number's own digits.
                data = Format(Val(data), "00000000")
                Dim dData As New DateTime(CInt(data.ToString.Substring(0, 4)), CInt(data.ToString.Substring(4, 2)), CInt(data.ToString.Substring(6, 2)))
                Return FormatDateTime(dData, DateFormat.ShortDate)
            End If
        Catch ex As Exception
            Return Date.MinValue
        End Try
        Return Nothing
    End Function

    Public Function GetStringConexao() As String
        Return CCafGen.GetStringConexao()
    End Function

    ''' <summary>
    ''' Only code 1 counts as "Programada". Every other value, including 0 and unknown codes, is
    ''' reported as "Não Programada".
    ''' </summary>
    Public Function GetTipoFiscalizacao(ByVal codGddTipoFiscalizacao As Integer) As String
        If codGddTipoFiscalizacao.Equals(1) Then
            Return "Programada"
        End If
        ' Por termos apenas dois tipos de fiscalização, não foi utilizado a instrução case para que facilite a manutenção e respeite a legibilidade do código
        Return "Não Programada"
    End Function

    ''' <summary>
    ''' Code 1 is "Incluído" and code 2 is "Cancelado". Any other code returns an empty string
    ''' instead of Nothing.
    ''' </summary>
    Public Function funSituacaoAfastamento(ByVal iTpSituacao As Integer) As String
        Select Case iTpSituacao
            Case 1
                Return "Incluído"
            Case 2
                Return "Cancelado"
            Case Else
                Return ""
        End Select
    End Function

    Public Function ConvertFileFromBase64(ByVal codigoBinario As String, ByVal nomeArquivo As String) As Boolean
        Try
            Return CCafGen.ConvertFileFromBase64(codigoBinario, nomeArquivo)
        Catch ex As Exception
            Throw New Exception("Erro na conversão dos dados em Base64", ex)
        End Try
    End Function

    ''' <summary>
    ''' Cria o diretório caso não exista e retorna o caminho da pasta PDF com o número da fiscalização
    ''' </summary>
    ''' <param name="sNomePDF">String: Nome do PDF para concatenar ao caminho</param>
    ''' <param name="nroIntFiscalizacao">Número da fiscalização</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CaminhoPDF(ByVal sNomePDF As String, ByVal nroIntFiscalizacao As Integer) As String
        Try
            ' The folder is created on demand, so the returned path can be written to at once.
            Dim sFolder As String = goPaths.CaminhoModulo(goGeral.GDDModuloID) & "PDF\" & nroIntFiscalizacao & "\"
            Dim dif As New DirectoryInfo(sFolder)

            If Not dif.Exists Then dif.Create()
            Return sFolder & sNomePDF
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro no caminho especificado do PDF.", ex)
        End Try
    End Function

    ''' <summary>
    ''' When Logado() is false, copies the media into the Midia\&lt;nroIntFiscalizacao&gt;\ folder
    ''' that ResizeImage also uses, overwriting a file with the same name, and returns the copy's
    ''' path. When logged in, it leaves the file where it is and returns the original path.
    ''' </summary>
    Public Function SalvaMidiaLocal(ByVal sCaminhoOriginal As String, ByVal sNomeMidia As String, ByVal nroIntFiscalizacao As Integer) As String
        Dim sFolder As String
        Try
            If Not Logado() Then
                sFolder = goPaths.CaminhoModulo(goGeral.GDDModuloID) & "Midia\" & nroIntFiscalizacao & "\"
                Dim dif As New DirectoryInfo(sFolder)
                If Not dif.Exists Then dif.Create()
                File.Copy(sCaminhoOriginal, sFolder & sNomeMidia, True)
                Return sFolder & sNomeMidia
            Else
                Return sCaminhoOriginal
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Obtem a equipe e fiscal selecionado no menu do fiscal
    ''' </summary>
    ''' <returns>iNroIntEquipe ou iNroIntFiscal</returns>
    ''' <remarks></remarks>
    Public Sub ObtemEquipeFiscalDoUsuario(ByRef iNroIntEquipe As Integer, ByRef iNroIntFiscal As Integer)
        Try
            ' The fiscal filter is built only from the session's operator and client, so the
            ' lookup returns the logged-in user's own records.
            Dim fiscalRN = New FiscalWS.FiscalRNImplClient(GetBind, GetEndpointAddress("Fiscal"))
            gSubSetaDadosSessao(fiscalRN)
            ' Consideração da Equipe atual
            Dim fiscalEDWS As New FiscalWS.fiscalED
            fiscalEDWS.codOperSCA = goGeral.MTM.pMTM.Operador
            fiscalEDWS.codOperSCASpecified = True
            fiscalEDWS.siglaClienteSCA = goGeral.MTM.pMTM.Cliente

            ' Como pode ocorrer de ter duas equipes de outros agentes, fiscaliza/opera/opera
            ' neste caso o processo de obter fica indeterminado

            ' Pega a lista de equipes e fiscais do próprio usuário logado no agente
            Dim fiscais As FiscalWS.fiscalED() = fiscalRN.lista(fiscalEDWS, New FiscalWS.propriedadesLista())
            If fiscais IsNot Nothing Then
                ' Only the first fiscal in the list is used. A Nothing list leaves the fiscal
                ' number at 0, which callers treat as "no fiscal".
                iNroIntFiscal = fiscais(0).nroIntFiscal
            Else
                iNroIntFiscal = 0
            End If

            ' Pega o nro Int Equipe do próprio Fiscal dele
            Dim equipeEDWS As FiscalWS.equipeED = fiscalRN.getEquipeED(fiscalEDWS)
            If equipeEDWS IsNot Nothing Then
                iNroIntEquipe = equipeEDWS.nroIntEquipe
            Else
                iNroIntEquipe = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Tells whether the logged-in user's team or inspector is responsible for the fiscalização. A
    ''' team match is checked first, then an inspector match. Any failure is rethrown, and no match
    ''' returns False.
    ''' </summary>
    Public Function VerificaEquipeFiscalDoUsuario(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        Dim iNroIntEquipeFiscalLogado As Integer
        Dim iNroIntFiscalLogado As Integer
        Try
            iNroIntEquipeFiscalLogado = 0
            ObtemEquipeFiscalDoUsuario(iNroIntEquipeFiscalLogado, iNroIntFiscalLogado)
            If iNroIntEquipeFiscalLogado > 0 Then
                ' For a programmed fiscalização (type 1) the team is read from the fiscalização
                ' itself. For any other type it is read from its origin distribution, if there is
                ' one.
                If fiscalizacaoEDWS.codGddTipoFiscalizacao = 1 Then
                    If fiscalizacaoEDWS.nroIntEquipe = iNroIntEquipeFiscalLogado Then
                        Return True
                    End If
                Else
                    If fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao IsNot Nothing Then
                        If fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntEquipe = iNroIntEquipeFiscalLogado Then
                            Return True
                        End If
                    End If
                End If
            End If
            If iNroIntFiscalLogado > 0 Then
                ' The inspector is matched only for the non-programmed type 2, either as the
                ' auxiliary inspector or as the inspector of the origin distribution.
                If fiscalizacaoEDWS.codGddTipoFiscalizacao = 2 Then
                    If fiscalizacaoEDWS.nroIntFiscalAuxiliar = iNroIntFiscalLogado Then
                        Return True
                    End If
                    If fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao IsNot Nothing Then
                        If fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntFiscal = iNroIntFiscalLogado Then
                            Return True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Verifica permissão e também código de situação da tela
    ''' </summary>
    ''' <param name="fiscalizacaoEDWS"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VerificaPermissaoPreencherFormularioOnLine(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        Try
            ' Only situations 1 and 2 can be edited. PFC grants access on its own, while PFF also
            ' needs a team or inspector match. A user without either permission is refused.
            If fiscalizacaoEDWS.codGddSituacaoFiscaliz = 1 Or fiscalizacaoEDWS.codGddSituacaoFiscaliz = 2 Then
                If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                    Return True
                ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                    Return VerificaEquipeFiscalDoUsuario(fiscalizacaoEDWS)
                End If
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Verifica se está na base online, tipo e situação da fiscalização, e mensagem para pegar off ou online
    ''' </summary>
    ''' <param name="iNroIntFiscalizacao"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VerificaPreencherFormularioOnLine(ByVal iNroIntFiscalizacao) As Boolean
        ' The parameter has no type, so an Integer argument binds to this overload, while a
        ' fiscalizacaoED argument binds to the more specific one below. Situation and offline
        ' state are read from the server record, not from the caller's copy.
        Try
            Dim fiscalizacaoRN = New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(fiscalizacaoRN)

            Dim fiscalizacaoEDWS As New FiscalizacaoWS.fiscalizacaoED
            fiscalizacaoEDWS.nroIntFiscalizacao = iNroIntFiscalizacao
            fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True
            ' consultaSimples replaces the request object with the server's answer. Nothing means
            ' the id was not found, and the method returns False.
            fiscalizacaoEDWS = fiscalizacaoRN.consultaSimples(fiscalizacaoEDWS)
            If fiscalizacaoEDWS IsNot Nothing Then
                Return VerificaPreencherFormularioOnLine(fiscalizacaoEDWS)
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Verifica se está na base online, tipo e situação da fiscalização, e mensagem para pegar off ou online
    ''' </summary>
    ''' <param name="fiscalizacaoEDWS"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VerificaPreencherFormularioOnLine(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        Try
            ' In situation 1, a load date with year 1 is the default DateTime value, which means
            ' the record was never loaded offline, so online filling is allowed without asking.
            If fiscalizacaoEDWS.codGddSituacaoFiscaliz = 1 Then
                If fiscalizacaoEDWS.dthCargaOffline.Year.Equals(1) Then
                    'está na base online
                    Return True
                Else
                    ' Both prompts default to No, and both must be answered Yes. A No at the first
                    ' prompt falls through to the final False.
                    If MsgBox("Esta fiscalização está na base OFF-LINE. Deseja fiscalizar na base ON-LINE?", vbQuestion Or vbYesNo Or vbDefaultButton2) = MsgBoxResult.Yes Then
                        If MsgBox("A fiscalização da base OFF-LINE será desconsiderada. Confirma fiscalização na base ON-LINE?", vbQuestion Or vbYesNo Or vbDefaultButton2) = MsgBoxResult.Yes Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                End If
            ElseIf fiscalizacaoEDWS.codGddSituacaoFiscaliz = 2 Then
                ' Situation 2 is always allowed online without a prompt. Every other situation
                ' returns False.
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends the whole evaluation list to the server in one call, but only after
    ''' VerificaPreencherFormularioOnLine agrees, which may prompt the user. The service method is
    ''' chosen by permission: PFC uses the coordinator method, PFF the fiscal method, and without
    ''' either nothing is sent.
    ''' </summary>
    Public Sub SalvaFormularioOnLine(ByVal listaAvalCritED As List(Of AvaliacaoCriterioED), ByVal iNroIntFiscalizacao As Integer)
        Try
            If VerificaPreencherFormularioOnLine(iNroIntFiscalizacao) Then

                Dim formularioOnlineRN = New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoOnline"))
                gSubSetaDadosSessao(formularioOnlineRN)

                Dim avalEDWS As FiscalizacaoOnlineWS.avaliacaoED
                Dim avalsEDWS As FiscalizacaoOnlineWS.avaliacaoED()

                For Each avalCritED As AvaliacaoCriterioED In listaAvalCritED
                    avalEDWS = New FiscalizacaoOnlineWS.avaliacaoED()
                    avalEDWS.nroIntAvaliacao = avalCritED.Avaliacao.NroIntAvaliacao
                    avalEDWS.nroIntAvaliacaoSpecified = True
                    avalEDWS.controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades
                    ' The evaluation's update timestamp is sent with each item and marked as
                    ' specified, so the server receives the version that was read.
                    avalEDWS.controlePropriedades.ctrDthAtu = avalCritED.Avaliacao.CtrDthAtu
                    avalEDWS.controlePropriedades.ctrDthAtuSpecified = True
                    ' A grade takes precedence over a result type. If neither is positive, neither
                    ' field is marked as specified.
                    If avalCritED.Avaliacao.NroIntTipoGrau > 0 Then
                        avalEDWS.nroIntTipoGrau = avalCritED.Avaliacao.NroIntTipoGrau
                        avalEDWS.nroIntTipoGrauSpecified = True
                    ElseIf avalCritED.Avaliacao.NroIntTipoResultado > 0 Then
                        avalEDWS.nroIntTipoResultado = avalCritED.Avaliacao.NroIntTipoResultado
                        avalEDWS.nroIntTipoResultadoSpecified = True
                    End If
                    ' The array grows by one slot for each item. An empty list leaves it Nothing,
                    ' and Nothing is what gets sent.
                    If avalsEDWS Is Nothing Then
                        ReDim avalsEDWS(0)
                    Else
                        ReDim Preserve avalsEDWS(avalsEDWS.Length)
                    End If
                    avalsEDWS(avalsEDWS.Length - 1) = avalEDWS
                Next
                If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                    formularioOnlineRN.alteraListaTipoGrauTipoResultadoCoordenador(avalsEDWS)
                ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                    formularioOnlineRN.alteraListaTipoGrauTipoResultadoFiscal(avalsEDWS)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Module
