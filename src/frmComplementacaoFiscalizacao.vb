' Edits the observation and the attached media of one complementation of a fiscalization, and
' saves both through web-service clients. The constructor loads an existing complementation, or
' none when its number is 0, and then calls AtualizarLista to fill the media grid from the server.
' Rows added with btnAdicionar exist only in the grid until OK is pressed. PrSalvar_Click then
' creates the complementation if it is new, uploads every grid row that has no media number yet,
' and rebuilds the complementation report. moNroIntFiscalizacao and moNroIntComplementacao are the
' shared keys that every service query and upload in the form is built on.
Imports System.Drawing.Printing
Public Class frmComplementacaoFiscalizacao

    Private stream As System.IO.Stream
    Private moNroIntMidia As Integer
    Private podeEditar As Boolean

#Region "Methods"

#Region "private"

    Private moNroIntFiscalizacao As Integer
    ''' <summary>
    ''' Zero means the complementation does not exist on the server yet; PrSalvar_Click replaces it
    ''' with the number returned by the inclusion call.
    ''' </summary>
    Private moNroIntComplementacao As Integer


    Private ComplementacaoFiscWS As ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient
    Private complementacaoFiscED As ComplementacaoFiscalizacaoWS.complementacaoFiscED = New ComplementacaoFiscalizacaoWS.complementacaoFiscED
    ''' <summary>
    ''' Holds the complementation as last returned by the service, from consultaSimples in the
    ''' constructor or inclui when saving, so its other fields travel along when the record is sent
    ''' back.
    ''' </summary>
    Private retComplementacaoFiscED As ComplementacaoFiscalizacaoWS.complementacaoFiscED = New ComplementacaoFiscalizacaoWS.complementacaoFiscED
#End Region
#End Region
#Region "Functions"
    ''' <summary>
    ''' Retorna a mensagem de validação, caso algum campo seja inválido
    ''' Retorna "" caso todos os campos sejam válidos e passíveis de Gravação
    ''' </summary>
    Public Function ValidaCampos() As String
        Try
            If txtObs.Text.Equals("") Then
                Return "Informe Observações"
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

        Return ""
    End Function
#End Region
    ''' <summary>
    ''' Saving runs in a fixed order: create the complementation if needed, upload new media under
    ''' its number, then rebuild the report. The media need the complementation number, so the
    ''' record must exist before the upload loop runs.
    ''' </summary>
    Private Sub PrSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        Dim moGrid As New MidiaRN()
        Dim moMidia As New MidiaED()
        Dim moLista As New List(Of MidiaED)

        Try

            Dim lsRet As String = ValidaCampos()

            If lsRet.Equals("") Then
                ComplementacaoFiscWS = New ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(GetBind, GetEndpointAddress("ComplementacaoFisc"))
                gSubSetaDadosSessao(ComplementacaoFiscWS)

                ' Starts from the record loaded in the constructor, so fields not shown on the
                ' form keep the values the service sent.
                complementacaoFiscED = retComplementacaoFiscED
                complementacaoFiscED.observacao = txtObs.Text
                ' Only a new complementation is sent to the service here; for an existing one this
                ' method makes no update call and goes straight to uploading the new media.
                If moNroIntComplementacao = 0 Then
                    complementacaoFiscED.nroIntFiscalizacao = moNroIntFiscalizacao
                    complementacaoFiscED.nroIntFiscalizacaoSpecified = True

                    ' Cleared before the call so a response without a number is not mixed with a
                    ' previously loaded record.
                    retComplementacaoFiscED = New ComplementacaoFiscalizacaoWS.complementacaoFiscED
                    If chkDesabilitarCorregedoria.Visible Then
                        complementacaoFiscED.desativarEncaminhamento = chkDesabilitarCorregedoria.Checked
                        complementacaoFiscED.desativarEncaminhamentoSpecified = chkDesabilitarCorregedoria.Checked
                    End If

                    ' Users with the IC permission on COMPL-FISC go through incluiCoordenador;
                    ' everyone else uses the plain inclui.
                    If Modulo.PossuiPerm("CAF", "COMPL-FISC", "IC") Then
                        retComplementacaoFiscED = ComplementacaoFiscWS.incluiCoordenador(complementacaoFiscED)
                    Else
                        retComplementacaoFiscED = ComplementacaoFiscWS.inclui(complementacaoFiscED)
                    End If

                    ' Keeping the new number means the media below are linked to it, and a second
                    ' OK after a later failure takes the existing-record path instead of including
                    ' again.
                    If retComplementacaoFiscED.nroIntComplementacaoFiscSpecified Then
                        moNroIntComplementacao = retComplementacaoFiscED.nroIntComplementacaoFisc
                    End If

                End If
                ComplementacaoFiscWS.Close()

                ' Rows whose media number is empty or not positive have not been uploaded yet.
                ' Prefixing "0" turns an empty cell into 0, so "" becomes "0" and gives 0, while
                ' "15" becomes "015" and gives 15.
                For i = 0 To prListaMidia.DgvListaNroRegistros - 1

                    If CInt(0 & prListaMidia.Item("nroIntMidia", i)) <= 0 Then
                        ' Paths come from text split on carriage returns only, so every line after
                        ' the first starts with a line feed that must be stripped before the file
                        ' can be found.
                        Dim fiMidiaOrg As New IO.FileInfo(prListaMidia.Item("midia", i).ToString.Replace(vbLf, ""))
                        Dim codTipoMidia As Integer = prListaMidia.Item("codTipoMidia", i)
                        Dim fiMidia As IO.FileInfo
                        ' 10485760 bytes is 10 MB. A larger file stops the whole save: the
                        ' complementation already created stays, earlier rows stay uploaded, and
                        ' the later rows are not sent.
                        If fiMidiaOrg.Length > 10485760 Then
                            goGeral.FunGen.Aviso("Tamanho da mídia não deve ultrapassar 10 mb. (" & prListaMidia.Item("codTipoMidia", i) & ")")
                            Exit Sub
                        Else
                            ' Images (type 1) above 524288 bytes go through ResizeImage and the
                            ' returned path is uploaded. Smaller images are sent as they are, and
                            ' any other type is first passed to SalvaMidiaLocal and its returned
                            ' path is used.
                            If codTipoMidia = 1 And fiMidiaOrg.Length > 524288 Then 'maior que 0,5mb
                                Dim strImagemReduzida As String = ResizeImage(fiMidiaOrg.DirectoryName & "\", fiMidiaOrg.Name, moNroIntFiscalizacao, True)
                                fiMidia = New IO.FileInfo(strImagemReduzida)
                            ElseIf codTipoMidia = 1 And fiMidiaOrg.Length <= 524288 Then 'menor ou igual a 0,5mb
                                fiMidia = fiMidiaOrg
                            Else
                                Dim strMidiaLocal As String = SalvaMidiaLocal(fiMidiaOrg.FullName, fiMidiaOrg.Name, moNroIntFiscalizacao)
                                fiMidia = New IO.FileInfo(strMidiaLocal)
                            End If

                        End If

                        Dim loMidiaWS As New MidiaWS.MidiaRNImplClient(GetBind, GetEndpointAddress("Midia"))
                        Dim loMidiaED As New MidiaWS.midiaED

                        gSubSetaDadosSessao(loMidiaWS)

                        loMidiaED.nroIntComplementacaoFisc = moNroIntComplementacao
                        loMidiaED.nroIntComplementacaoFiscSpecified = True

                        loMidiaED.codGddTipoMidia = prListaMidia.Item("codTipoMidia", i)
                        loMidiaED.codGddTipoMidiaSpecified = True
                        ' The path and name are stored with the trailing backslash so that
                        ' concatenating them gives the full file path read just below.
                        loMidiaED.caminhoArquivo = fiMidia.DirectoryName & "\"
                        loMidiaED.nomeArquivo = fiMidia.Name
                        loMidiaED.indRelatorio = "S"

                        If loMidiaED.codGddTipoMidia = 1 Then
                            ' The file content goes to the service as a Base64 string in
                            ' blobMidiaW.
                            loMidiaED.blobMidiaW = ConvertFileToBase64(loMidiaED.caminhoArquivo & loMidiaED.nomeArquivo)
                        Else
                            loMidiaED.blobMidiaW = ConvertFileToBase64(loMidiaED.caminhoArquivo & loMidiaED.nomeArquivo)
                        End If

                        loMidiaED = loMidiaWS.inclui(loMidiaED)
                        loMidiaWS.Close()
                        If loMidiaED IsNot Nothing AndAlso loMidiaED.nroIntMidiaSpecified Then
                            ' Writing the server's number back into the row marks it as uploaded,
                            ' so a retry after a later error skips it instead of sending it twice.
                            prListaMidia.AdicionaRegistro("nroIntMidia", i, loMidiaED.nroIntMidia.ToString)
                        End If

                    End If

                Next

                'Gerar relatório caso exista um relatório de complementação
                Dim loFiscalizacaoPdfWS As New FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoPdf"))
                gSubSetaDadosSessao(loFiscalizacaoPdfWS)
                Dim fiscPDFED As New FiscalizacaoPdfWS.fiscalizacaoPdfED
                fiscPDFED.nroIntFiscalizacaoSpecified = True
                fiscPDFED.nroIntFiscalizacao = moNroIntFiscalizacao
                ' Lists the PDFs of the whole fiscalization. Only the first one whose type is
                ' Complementacao is acted on; if none exists, no report is produced.
                Dim listaPDF() As FiscalizacaoPdfWS.fiscalizacaoPdfED = loFiscalizacaoPdfWS.lista(fiscPDFED, New FiscalizacaoPdfWS.propriedadesLista)
                If listaPDF.Length > 0 Then
                    For Each itemPdf In listaPDF
                        If itemPdf.tpRelatorio = enTipoRelatorio.Complementacao Then
                            Dim fiscWS As New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                            gSubSetaDadosSessao(fiscWS)
                            Dim fiscED = New FiscalizacaoWS.fiscalizacaoED
                            fiscED.nroIntFiscalizacaoSpecified = True
                            fiscED.nroIntFiscalizacao = moNroIntFiscalizacao
                            ' The fiscalization is consulted only for its codAnoSeq, which the
                            ' report builder needs.
                            Dim retFiscED = fiscWS.consulta(fiscED)
                            fiscWS.Close()

                            Dim pdfED = New FiscalizacaoPdfWS.fiscalizacaoPdfED
                            pdfED.nroIntFiscPdfSpecified = True
                            pdfED.nroIntFiscPdf = itemPdf.nroIntFiscPdf
                            ' The old PDF is deleted on the server before
                            ' MontaRelatorioComplementacao builds the replacement.
                            loFiscalizacaoPdfWS.exclui(pdfED)
                            Modulo.MontaRelatorioComplementacao(moNroIntFiscalizacao, retFiscED.codAnoSeq, False)
                            Exit For
                        End If
                    Next
                End If
                loFiscalizacaoPdfWS.Close()

                goGeral.FunGen.Aviso("Complementação gravada com sucesso.")
                ' OK tells the caller the save finished; closing through btnCancelar returns Abort
                ' instead.
                DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()

            Else
                goGeral.FunGen.Aviso(lsRet)
            End If
        Catch ex As Exception
            ' Reloading from the server after an error drops rows that were never uploaded and
            ' keeps those that were, so the grid matches the server.
            Call AtualizarLista()
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar a(s) mídia(s).", ex)
        End Try


    End Sub


    ''' <summary>
    ''' A nroIntComplementacao of 0 opens the form for a new complementation. With podeEditar left
    ''' False the form is view-only.
    ''' </summary>
    Public Sub New(ByVal nroIntFiscalizacao As Integer, Optional ByVal podeEditar As Boolean = False, Optional ByVal nroIntComplementacao As Integer = 0, Optional ByVal entre30e60Dias As Boolean = False)
        InitializeComponent()
        Try
            moNroIntComplementacao = nroIntComplementacao
            moNroIntFiscalizacao = nroIntFiscalizacao
            txtMidia.ReadOnly = True

            ' Only an existing complementation is consulted; its observation fills the text box
            ' and its media fill the grid.
            If nroIntComplementacao > 0 Then
                ComplementacaoFiscWS = New ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(GetBind, GetEndpointAddress("ComplementacaoFisc"))
                gSubSetaDadosSessao(ComplementacaoFiscWS)

                complementacaoFiscED.nroIntFiscalizacao = moNroIntFiscalizacao
                complementacaoFiscED.nroIntFiscalizacaoSpecified = True
                complementacaoFiscED.nroIntComplementacaoFisc = moNroIntComplementacao
                complementacaoFiscED.nroIntComplementacaoFiscSpecified = True
                retComplementacaoFiscED = ComplementacaoFiscWS.consultaSimples(complementacaoFiscED)
                ComplementacaoFiscWS.Close()

                txtObs.Text = retComplementacaoFiscED.observacao
                ' Must run after both key fields are set, because AtualizarLista builds its query
                ' from them.
                Call AtualizarLista()

            End If

            Me.podeEditar = podeEditar

            ' Locks every editing control, including OK, so the form can only display and open
            ' media.
            If Not podeEditar Then
                btnExcluir.Enabled = False
                btnProcurar.Enabled = False
                PrOkCancelarAjuda1.OKEnabled = False
                cmbTipoMidia.Enabled = False
                txtObs.ReadOnly = True
                btnAdicionar.Enabled = False
                prListaMidia.BotaoMovBaixo = False
                prListaMidia.BotaoMovCima = False
            End If

            ' The context-menu items copy the buttons' enabled state, which AtualizarLista has
            ' just set when media were loaded.
            Me.mnuAbrirMidia.Enabled = btnAbrirMidia.Enabled
            Me.mnuExcluir.Enabled = btnExcluir.Enabled


            ' The option to deactivate the forwarding is offered only to users with the IC
            ' permission, and only when the fiscalization's first forwarding has type code 3 and
            ' is active. Any other forwarding in the array is not looked at.
            If Modulo.PossuiPerm("CAF", "COMPL-FISC", "IC") Then
                Dim loFiscalizacaoWS As New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                Dim fiscED As New FiscalizacaoWS.fiscalizacaoED
                gSubSetaDadosSessao(loFiscalizacaoWS)

                fiscED.nroIntFiscalizacao = nroIntFiscalizacao
                fiscED.nroIntFiscalizacaoSpecified = True
                fiscED = loFiscalizacaoWS.consulta(fiscED)
                loFiscalizacaoWS.Close()

                If Not fiscED.encaminhamentos Is Nothing Then
                    If fiscED.encaminhamentos(0).codGddTipoEncaminhamento = 3 Then
                        If fiscED.encaminhamentos(0).tpSituacao = Geral.Situacao.Ativo Then
                            Me.chkDesabilitarCorregedoria.Visible = True
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a tela de seleção de imagem.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the server. The service is queried by fiscalization and
    ''' complementation, and the result is filtered again on the complementation number, so only
    ''' media of this complementation are shown.
    ''' </summary>
    Private Sub AtualizarLista()
        Dim moGrid As New MidiaRN()
        Dim moListaMidia As New List(Of MidiaED)
        Dim moTipoMidiaRN As New PRCAFLIB.GddTipoMidiaRN()
        Dim i As Integer
        Dim loMidiaWS As New PRCAFLIB.MidiaWS.MidiaRNImplClient(GetBind, GetEndpointAddress("Midia"))
        Dim loMidiaED As New PRCAFLIB.MidiaWS.midiaED
        Dim lista() As PRCAFLIB.MidiaWS.midiaED
        Dim listapropriedade As New PRCAFLIB.MidiaWS.propriedadesLista

        Try
            Me.prListaMidia.LimpaLista()

            gSubSetaDadosSessao(loMidiaWS)

            loMidiaED.nroIntFiscalizacao = moNroIntFiscalizacao
            loMidiaED.nroIntFiscalizacaoSpecified = True
            loMidiaED.nroIntComplementacaoFisc = moNroIntComplementacao
            loMidiaED.nroIntComplementacaoFiscSpecified = True
            lista = loMidiaWS.lista(loMidiaED, listapropriedade)
            loMidiaWS.Close()

            If Not lista Is Nothing Then
                If lista.Length > 0 Then
                    For Each midia In lista
                        If midia.nroIntComplementacaoFisc.Equals(moNroIntComplementacao) Then
                            ' i counts only the accepted records, so the grid rows stay contiguous
                            ' from 0 even when some records are filtered out.
                            Me.prListaMidia.AdicionaRegistro("codTipoMidia", i, midia.codGddTipoMidia.ToString)
                            Me.prListaMidia.AdicionaRegistro("tipo", i, moTipoMidiaRN.Consulta(midia.codGddTipoMidia).Descricao)
                            Me.prListaMidia.AdicionaRegistro("midia", i, midia.caminhoArquivo & midia.nomeArquivo)
                            Me.prListaMidia.AdicionaRegistro("nroIntMidia", i, midia.nroIntMidia.ToString)
                            i = i + 1
                        End If
                    Next

                End If
            End If

            ' Delete and open are available only while the grid has at least one row; the menu
            ' items below follow the buttons.
            If Me.prListaMidia.DgvListaNroRegistros > 0 Then
                btnExcluir.Enabled = True
                btnAbrirMidia.Enabled = True
            Else
                btnExcluir.Enabled = False
                btnAbrirMidia.Enabled = False
            End If

            Me.mnuAbrirMidia.Enabled = btnAbrirMidia.Enabled
            Me.mnuExcluir.Enabled = btnExcluir.Enabled


        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a tela de seleção de imagem.", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Selected rows that already exist on the server are deleted through the service before they
    ''' leave the grid; rows never uploaded are only removed from the grid.
    ''' </summary>
    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Dim i As Integer
        Dim moGrid As New MidiaRN()

        Try

            Select Case MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes

                    Dim lista() As PRCAFLIB.MidiaWS.midiaED

                    ' i is still 0 here, so the first selected row alone decides whether the
                    ' service is called for the whole selection.
                    If CLng(0 & prListaMidia.Item("nroIntMidia", prListaMidia.LinhasSelecionadas.Item(i).Index)) > 0 Then

                        Dim loMidiaWS As New PRCAFLIB.MidiaWS.MidiaRNImplClient(GetBind, GetEndpointAddress("Midia"))

                        gSubSetaDadosSessao(loMidiaWS)

                        ReDim lista(0)

                        ' Builds one request item per selected row, growing the array by one slot
                        ' on each pass while keeping earlier entries.
                        For i = 0 To Me.prListaMidia.LinhasSelecionadas.Count - 1
                            ReDim Preserve lista(i)
                            lista(i) = New PRCAFLIB.MidiaWS.midiaED
                            lista(i).nroIntMidia = Me.prListaMidia.Item("nroIntMidia", Me.prListaMidia.LinhasSelecionadas(i).Index)
                            lista(i).nroIntMidiaSpecified = True
                            lista(i).nroIntComplementacaoFisc = moNroIntComplementacao
                            lista(i).nroIntComplementacaoFiscSpecified = True
                            lista(i).nroIntFiscalizacao = moNroIntFiscalizacao
                            lista(i).nroIntFiscalizacaoSpecified = True
                        Next

                        ' The service delete runs only with the PFC or PFF permission; without
                        ' either, nothing is removed from the grid.
                        If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                            loMidiaWS.excluiLista(lista)
                        ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                            loMidiaWS.excluiLista(lista)
                        Else
                            goGeral.FunGen.Aviso("Usuário sem permissão para excluir mídias.")
                            Exit Sub
                        End If
                        loMidiaWS.Close()

                        ' The loop count is fixed when the loop starts, and each pass removes
                        ' whichever row is first in the selection. Three selected rows give three
                        ' passes, each removing the current first one.
                        For i = 0 To Me.prListaMidia.LinhasSelecionadas.Count - 1
                            Me.prListaMidia.RemoveRegistro(Me.prListaMidia.LinhasSelecionadas(0).Index)
                        Next

                    Else
                        For i = 0 To Me.prListaMidia.LinhasSelecionadas.Count - 1
                            Me.prListaMidia.RemoveRegistro(Me.prListaMidia.LinhasSelecionadas(0).Index)
                        Next

                    End If

                    goGeral.FunGen.Aviso("Registros excluídos com sucesso!")
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro", ex)
        End Try

    End Sub
    'Mídia
    Private Sub btnAbrirMidia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirMidia.Click
        Try

            ' A negative index means no row is selected.
            If prListaMidia.LinhaSelecionada < 0 Then
                CCafGen.goGeral.FunGen.Aviso("Selecione uma mídia")
                Exit Sub
            End If

            Dim midiaWSBind As New System.ServiceModel.BasicHttpBinding
            ' The binding from GetBind is enlarged because the whole file comes back inside one
            ' message as a Base64 string.
            midiaWSBind = CCafGen.GetBind()
            midiaWSBind.MaxReceivedMessageSize = 2147399999
            midiaWSBind.ReaderQuotas.MaxStringContentLength = 2147399999

            Dim loMidiaWS As New PRCAFLIB.MidiaWS.MidiaRNImplClient(midiaWSBind, CCafGen.GetEndpointAddress("Midia"))
            CCafGen.gSubSetaDadosSessao(loMidiaWS)
            Dim loMidiaED As New MidiaWS.midiaED
            Dim lista As New MidiaWS.propriedadesLista

            ' A positive media number means the file is fetched from the server; otherwise the row
            ' holds a local path that has not been uploaded yet.
            If prListaMidia.Item("nroIntMidia", prListaMidia.LinhaSelecionada) > 0 Then

                loMidiaED.nroIntMidia = prListaMidia.Item("nroIntMidia", prListaMidia.LinhaSelecionada)
                loMidiaED.nroIntMidiaSpecified = True
                loMidiaED = loMidiaWS.consulta(loMidiaED)
                loMidiaWS.Close()

                If Not loMidiaED Is Nothing Then

                    ' An absent blob gives Nothing instead of an exception, so each branch below
                    ' handles the missing content itself.
                    Dim imageBytes As Byte() = If(loMidiaED.blobMidiaW Is Nothing, Nothing, Convert.FromBase64String(loMidiaED.blobMidiaW))

                    ' Type 1 is decoded into an image for the image viewer, type 4 is written
                    ' under the temporary folder with a "~" prefix and opened from there, and any
                    ' other type goes to the video viewer as bytes.
                    If loMidiaED.codGddTipoMidia = 1 Then
                        Dim st As New System.IO.MemoryStream(imageBytes)
                        Dim img As System.Drawing.Image
                        img = System.Drawing.Image.FromStream(st)
                        Dim fImgVisualiza As New PRCAFLIB.frmVisualizaImagem(img, loMidiaED.caminhoArquivo & loMidiaED.nomeArquivo)
                    ElseIf loMidiaED.codGddTipoMidia = 4 Then
                        If Not loMidiaED.blobMidiaW Is Nothing Then
                            PRCAFLIB.CCafGen.AbrirArquivo(loMidiaED.blobMidiaW, "~" & loMidiaED.nomeArquivo, PRCAFLIB.CCafGen.PastaTemp & "~" & loMidiaED.nomeArquivo)
                        Else
                            goGeral.FunGen.Aviso("Mídia " & loMidiaED.nomeArquivo & " não atualizada na base on-line.")
                        End If
                    Else
                        Dim fvisualizaVideo As New PRCAFLIB.frmVisualizaVideo(imageBytes)
                    End If
                Else
                    CCafGen.goGeral.FunGen.Aviso("Mídia não encontrada na base online!")
                End If
            Else
                ' TrimStart removes the line feed left at the start of the path by the
                ' carriage-return split in btnAdicionar_Click.
                Dim mediaPath As String = prListaMidia.Item("midia", prListaMidia.LinhaSelecionada).TrimStart()
                If prListaMidia.Item("codTipoMidia", prListaMidia.LinhaSelecionada) = 1 Then
                    Dim fImgVisualiza As New PRCAFLIB.frmVisualizaImagem(mediaPath)
                ElseIf prListaMidia.Item("codTipoMidia", prListaMidia.LinhaSelecionada) = 4 Then
                    'Arquivo
                Else
                    Dim fvisualizaVideo As New PRCAFLIB.frmVisualizaVideo(mediaPath)
                End If
            End If


        Catch ex As Exception
            CCafGen.goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir a mídia.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each line of txtMidia becomes one grid row with the selected media type. Nothing is uploaded
    ''' until OK is pressed.
    ''' </summary>
    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Dim arquivos As String
        Dim vetorLinhas As List(Of MidiaED) = New List(Of MidiaED)

        Try
            Dim i As Integer
            Dim iMidia As Integer = 0
            Dim lnQtdeMidias As Integer = IIf(prListaMidia.DgvListaNroRegistros > 0, prListaMidia.DgvListaNroRegistros, 0)

            arquivos = txtMidia.Text()

            ' Each path is expected to end with a carriage return. The element after the last
            ' return is therefore ignored by the loop below, and later elements keep a leading
            ' line feed.
            Dim arrLinhas As String() = arquivos.Split(Chr(13))

            If cmbTipoMidia.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Selecione o tipo de mídia.")
                Exit Sub
            End If

            ' New rows are appended after the existing ones. With 2 rows already in the grid and
            ' three paths each ending in CR LF, the split gives 4 elements, so i runs from 2 to 4
            ' and adds 3 rows while iMidia reads elements 0 to 2.
            For i = lnQtdeMidias To arrLinhas.Length - 2 + lnQtdeMidias
                Me.prListaMidia.AdicionaRegistro("tipo", i, cmbTipoMidia.Text)
                Me.prListaMidia.AdicionaRegistro("midia", i, arrLinhas(iMidia))
                Me.prListaMidia.AdicionaRegistro("codTipoMidia", i, cmbTipoMidia.SelectedItem.CodGddTipoMidia)
                iMidia += 1
            Next

            ' Clearing the inputs keeps the same paths from being added twice.
            txtMidia.Text = String.Empty
            cmbTipoMidia.SelectedIndex = -1

        Catch ex As Exception
            Call AtualizarLista()
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar a(s) mídia(s).", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Abort lets the caller tell a cancel apart from a completed save, which returns OK.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
End Class
