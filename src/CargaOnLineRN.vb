' Loads one inspection stored in the local offline database into the online services, then erases
' it from the local store. PopulaON checks that the inspection exists locally and hands it to
' ProcessaCargaOnLine. That method reads the online copy and stops if the inspection was already
' cancelled or loaded. It then uploads the local PDFs and media, builds one request tree
' (referrals, cancellation, history, groups, items, evaluations, destinations, credential data,
' penalties, vehicles, professionals), may generate and upload report PDFs, and calls cargaOnline.
' The counter tipoEtapa picks which remote uploads are removed on failure, and after success
' ExecutaLimpezaRegistroOffLine deletes the local rows in one transaction and then the local
' folders.
Imports PRCAFLIB
Imports PRCAFLIB.FiscalizacaoWS
Imports System.ServiceModel
Imports PRD1LibNET.CFunGen
Imports System.ServiceModel.Channels

''' <summary>
''' Has no fields; each call creates its own business objects and service clients, and the only
''' shared setting it changes is CCafGen.AumentaTimeout.
''' </summary>
Public Class CargaOnLineRN

    ''' <summary>
    ''' Returns False with a notice when FiscalizacaoRN.VerificaExistencia rejects the id; otherwise
    ''' the result is exactly what ProcessaCargaOnLine returns.
    ''' </summary>
    Public Function PopulaON(ByVal nroIntFiscalizacao As Integer) As Boolean
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim rProcessa As Boolean = False

        If oFiscalizacaoRN.VerificaExistencia(nroIntFiscalizacao) Then
            Return ProcessaCargaOnLine(nroIntFiscalizacao)
        Else
            ' The notice ends with the rejected id, so for id 57 it ends in "- 57".
            goGeral.FunGen.Aviso("Fiscalização inválida para ser atualizada na base On-Line. - " & nroIntFiscalizacao.ToString())
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True only after cargaOnline and the local date update have both succeeded and the
    ''' offline cleanup call has returned without throwing. Every rejection or error path reports
    ''' through goGeral.FunGen and returns False. The Finally block runs on each of these exits.
    ''' </summary>
    <TraceExtension()>
    Public Function ProcessaCargaOnLine(ByVal nroIntFiscalizacao As Integer) As Boolean

        ' Raised for the whole load and lowered in Finally, so it is True only while this call is
        ' running, whichever path leaves the method.
        CCafGen.AumentaTimeout = True

        Dim oFiscalizacaoRN As FiscalizacaoRN
        Dim oFiscalizacaoED As FiscalizacaoED
        Dim wsFiscalizacao As FiscalizacaoRNImplClient
        Dim ws_FiscalizacaoEDCS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim oHistoricoFiscalizacaoED As HistoricoFiscalizacaoED
        Dim oHistoricoFiscalizacaoRN As HistoricoFiscalizacaoRN
        Dim ws_CredenciadoED As PRCAFLIB.CredenciadoWS.credenciadoED
        Dim ws_CredenciadoProfissionaleED As PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED
        ' These four clients are built before the Try, each from GetBind and the endpoint named by
        ' its string. Finally closes them with FechaCliente. An exception while building one of
        ' them is not handled by the stage logic below.
        Dim wsFiscalizacaoPdf As New TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoPdf"))
        Dim wsMidia As New PRCAFLIB.MidiaWS.MidiaRNImplClient(GetBind(), GetEndpointAddress("Midia"))
        Dim wsCredenciado As New PRCAFLIB.CredenciadoWS.CredenciadoRNImplClient(GetBind(), GetEndpointAddress("Credenciado"))
        Dim wsCredenciadoProfissional As New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind(), GetEndpointAddress("CredenciadoProfissional"))
        Dim oFiscalizacaoPdfED As FiscalizacaoPdfED
        Dim ws_FiscalizacaoPdfED As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED
        Dim lFiscalizacaoPdf As List(Of FiscalizacaoPdfED)
        Dim oFiscalizacaoPdfRN As FiscalizacaoPdfRN
        Dim oGrupoFiscalizadoED As GrupoFiscalizadoED
        Dim lGrupoFiscalizado As List(Of GrupoFiscalizadoED)
        Dim oGrupoFiscalizadoRN As GrupoFiscalizadoRN
        Dim oItemFiscalizadoRN As ItemFiscalizadoRN
        Dim oAvaliacaoED As AvaliacaoED
        Dim oDestinoED As DestinoED
        Dim oDestinoRN As DestinoRN
        Dim oAvaliacaoRN As AvaliacaoRN
        Dim bIndDestinoSancao As Boolean
        Dim lMidia As List(Of MidiaED)
        Dim oMidia As MidiaED
        Dim oMidiaRN As MidiaRN
        Dim oPenalidadeRN As PenalidadeRN
        Dim oCancelamentoFiscalizacaoRN As CancelamentoFiscalizacaoRN
        Dim nomeArquivo As String
        Dim caminhoArquivo As String
        Dim caminhoNotificacao As String
        Dim caminhoEncaminhamento As String
        Dim bOK As Boolean
        Dim nomeCredenciado As String = ""
        Dim tipoEtapa As Integer = 0
        Dim tpEncaminhamento As Integer

        Try
            oFiscalizacaoRN = New FiscalizacaoRN
            oFiscalizacaoED = New FiscalizacaoED
            ' Unlike the four clients above, this client is created inside the Try, so a failure
            ' here is reported under stage 0.
            wsFiscalizacao = New FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
            ws_FiscalizacaoEDCS = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            oHistoricoFiscalizacaoED = New HistoricoFiscalizacaoED
            oHistoricoFiscalizacaoRN = New HistoricoFiscalizacaoRN
            ws_CredenciadoED = New PRCAFLIB.CredenciadoWS.credenciadoED
            ws_CredenciadoProfissionaleED = New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED
            lFiscalizacaoPdf = New List(Of FiscalizacaoPdfED)
            oFiscalizacaoPdfED = New FiscalizacaoPdfED
            oFiscalizacaoPdfRN = New FiscalizacaoPdfRN
            oGrupoFiscalizadoED = New GrupoFiscalizadoED
            oGrupoFiscalizadoRN = New GrupoFiscalizadoRN
            lGrupoFiscalizado = New List(Of GrupoFiscalizadoED)
            oItemFiscalizadoRN = New ItemFiscalizadoRN
            oAvaliacaoED = New AvaliacaoED
            oAvaliacaoRN = New AvaliacaoRN
            oDestinoED = New DestinoED
            oDestinoRN = New DestinoRN
            lMidia = New List(Of MidiaED)
            oMidia = New MidiaED
            oMidiaRN = New MidiaRN
            oCancelamentoFiscalizacaoRN = New CancelamentoFiscalizacaoRN
            ' These counters serve as array indexes inside For Each loops. Each must advance in
            ' step with its loop, or entries land in the wrong slot or past the array end.
            Dim contPDF As Integer = 0
            Dim contMalha As Integer = 0
            Dim contGrupo As Integer = 0
            Dim contCredenciado As Integer = 0
            Dim contMidia As Integer = 0
            Dim contAvaliacao As Integer = 0
            Dim contItemFiscalizado As Integer = 0
            Dim contExpedienteRestaurado As Integer = 0
            Dim tipoFiscalizacao As Integer = 0
            Dim nroIntEquipe As Integer = 0
            Dim nroIntAuxiliar As Integer = 0
            Dim nroIntProfissional As Integer = 0
            Dim i As Integer
            Dim contExpediente As Integer = 0
            Dim contDestino As Integer = 0

            'carche fora do array do historico
            contGrupo = 0
            contItemFiscalizado = 0


            'cache dentro do array do grupo
            contCredenciado = 0
            contDestino = 0

            'cache fora do array das penalidades
            contAvaliacao = 0

            'cache fora do array de expedientes
            contExpediente = 0

            'cache fora do array de expedientes restaurados
            contExpedienteRestaurado = 0

            ' Each service client goes through gSubSetaDadosSessao before this method sends its
            ' first request on it.
            gSubSetaDadosSessao(wsFiscalizacao)
            ' The local inspection is read first. Its NroIntFiscalizacao keys the online lookup
            ' and every later local list query.
            oFiscalizacaoED = oFiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao)
            ws_FiscalizacaoEDCS.nroIntFiscalizacao = oFiscalizacaoED.NroIntFiscalizacao
            ws_FiscalizacaoEDCS.nroIntFiscalizacaoSpecified = True
            ' The lookup result replaces the request object. Only its status, type, team,
            ' auxiliary and credential fields are used, and the object is rebuilt from scratch at
            ' stage 3.
            ws_FiscalizacaoEDCS = wsFiscalizacao.consultaSimples(ws_FiscalizacaoEDCS)
            ' No online record means the inspection cannot be loaded. These early returns happen
            ' before any upload, so nothing remote needs removing.
            If ws_FiscalizacaoEDCS Is Nothing Then
                goGeral.FunGen.Aviso("Erro: Fiscalização não encontrada na base On-Line. ")
                Return False
            ElseIf ws_FiscalizacaoEDCS.codGddSituacaoFiscaliz = 4 Then
                goGeral.FunGen.Aviso("Fiscalização já foi cancelada na base online: " + ws_FiscalizacaoEDCS.codAnoSeq.ToString + " " + ws_FiscalizacaoEDCS.codClienteKgid200)
                Return False
            ElseIf ws_FiscalizacaoEDCS.codGddSituacaoFiscaliz = 3 Or ws_FiscalizacaoEDCS.codGddSituacaoFiscaliz = 6 Then
                goGeral.FunGen.Aviso("Fiscalização já foi atualizada na base online: " + ws_FiscalizacaoEDCS.codAnoSeq.ToString + " " + ws_FiscalizacaoEDCS.codClienteKgid200)
                Return False
            End If

            ' Online type 1 keeps the online team number, and any other type keeps the online
            ' auxiliary number. Stage 3 sends the team when it is positive and otherwise the
            ' auxiliary.
            If ws_FiscalizacaoEDCS.codGddTipoFiscalizacao = 1 Then
                nroIntEquipe = ws_FiscalizacaoEDCS.nroIntEquipe
            Else
                nroIntAuxiliar = ws_FiscalizacaoEDCS.nroIntFiscalAuxiliar
            End If
            ' nomeCredenciado is used only in the error messages of the outer handler. It stays
            ' empty when both types are nonzero. Professional type 14 is looked up in the
            ' professional service, and other professional types in the provider service.
            If ws_FiscalizacaoEDCS.tpProfisKgid206 = 0 Then
                nomeCredenciado = ws_FiscalizacaoEDCS.codClienteKgid200.ToString
            ElseIf ws_FiscalizacaoEDCS.tpCredenKgid213 = 0 Then
                If ws_FiscalizacaoEDCS.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                    gSubSetaDadosSessao(wsCredenciadoProfissional)
                    ws_CredenciadoProfissionaleED.k205UfDocIdent = ws_FiscalizacaoEDCS.ufDocIdentKgid205
                    ws_CredenciadoProfissionaleED.k205DocIdent = ws_FiscalizacaoEDCS.docIdentKgid205
                    ws_CredenciadoProfissionaleED = wsCredenciadoProfissional.consultaSimples(ws_CredenciadoProfissionaleED)
                    nomeCredenciado = ws_CredenciadoProfissionaleED.k205Nome
                Else
                    gSubSetaDadosSessao(wsCredenciado)
                    ws_CredenciadoED.k200CodCliente = ws_FiscalizacaoEDCS.codClienteKgid200
                    ws_CredenciadoED = wsCredenciado.consultaSimples(ws_CredenciadoED)
                    nomeCredenciado = ws_CredenciadoED.k200RzSocial
                End If
            End If

            ' From here on, a failure in the outer handler also asks the PDF service to remove
            ' everything already uploaded for this inspection.
            tipoEtapa = 1
            gSubSetaDadosSessao(wsFiscalizacaoPdf)
            contMalha = 0
            ' Each local PDF entry is uploaded with its file content read from CaminhoArquivo as
            ' base64. An empty list skips the stage.
            lFiscalizacaoPdf = oFiscalizacaoPdfRN.Lista(oFiscalizacaoED.NroIntFiscalizacao)
            If lFiscalizacaoPdf.Count > 0 Then
                For Each itemFiscalizacaoPdfED As FiscalizacaoPdfED In lFiscalizacaoPdf
                    ws_FiscalizacaoPdfED = New TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED
                    ws_FiscalizacaoPdfED.nroIntFiscalizacao = itemFiscalizacaoPdfED.NroIntFiscalizacao
                    ws_FiscalizacaoPdfED.nroIntFiscalizacaoSpecified = True
                    ws_FiscalizacaoPdfED.caminhoArquivo = itemFiscalizacaoPdfED.CaminhoArquivo
                    ' CSByte raises an OverflowException for values outside -128 to 127. That
                    ' exception falls into the stage 1 cleanup.
                    ws_FiscalizacaoPdfED.tpRelatorio = CSByte(itemFiscalizacaoPdfED.TpRelatorio)
                    ws_FiscalizacaoPdfED.tpRelatorioSpecified = True
                    ws_FiscalizacaoPdfED.nomeArquivo = itemFiscalizacaoPdfED.NomeArquivo
                    Try
                        ws_FiscalizacaoPdfED.arquivoPdfW = ConvertFileToBase64(itemFiscalizacaoPdfED.CaminhoArquivo)
                    Catch ex As Exception
                        Throw ex
                    End Try
                    ' inclui returns the stored record, and its server id is written back into the
                    ' local entry at the same position. contMalha advances once per For Each pass,
                    ' so it matches that position.
                    ws_FiscalizacaoPdfED = wsFiscalizacaoPdf.inclui(ws_FiscalizacaoPdfED)
                    lFiscalizacaoPdf(contMalha).NroIntFiscPdf = ws_FiscalizacaoPdfED.nroIntFiscPdf
                    contMalha = contMalha + 1
                Next
            End If

            ' From here on, a failure removes both the uploaded PDFs and the uploaded media.
            tipoEtapa = 2
            gSubSetaDadosSessao(wsMidia)
            contMidia = 0
            ' Media entries are sent with the inspection id of the local inspection, not with the
            ' id each entry carries.
            lMidia = oMidiaRN.ListaMidiasDaFiscalizacao(oFiscalizacaoED.NroIntFiscalizacao)
            If lMidia.Count > 0 Then
                For Each itemMidiaED As MidiaED In lMidia
                    Dim ws_MidiaED As New PRCAFLIB.MidiaWS.midiaED
                    ws_MidiaED.nroIntFiscalizacao = oFiscalizacaoED.NroIntFiscalizacao
                    ws_MidiaED.nroIntFiscalizacaoSpecified = True
                    ws_MidiaED.nroIntAvaliacao = itemMidiaED.NroIntAvaliacao
                    ws_MidiaED.nroIntAvaliacaoSpecified = True
                    ws_MidiaED.codGddTipoMidia = CShort(itemMidiaED.CodGddTipoMidia)
                    ws_MidiaED.codGddTipoMidiaSpecified = True
                    ws_MidiaED.caminhoArquivo = itemMidiaED.CaminhoArquivo
                    ws_MidiaED.nomeArquivo = itemMidiaED.NomeArquivo
                    ' CInt throws on values outside the Integer range, which again lands in stage
                    ' 2 cleanup.
                    ws_MidiaED.tamanho_midia = CInt(itemMidiaED.TamanhoMidia)
                    ws_MidiaED.tamanho_midiaSpecified = True
                    ' Chr(0) counts as no value, so indRelatorio stays unset on the request when
                    ' the local flag is empty.
                    If itemMidiaED.IndRelatorio <> Chr(0) Then
                        ws_MidiaED.indRelatorio = itemMidiaED.IndRelatorio
                    End If
                    Select Case itemMidiaED.IndRelatorio.ToString
                        Case "S"
                            ws_MidiaED.indRelatorio = itemMidiaED.IndRelatorio
                    End Select
                    Try
                        ' Path and name are joined with no separator, so CaminhoArquivo must
                        ' already end in one. For example, "C:\m\" and "a.jpg" give "C:\m\a.jpg".
                        If ws_MidiaED.codGddTipoMidia = 1 Then
                            ws_MidiaED.blobMidiaW = ConvertFileToBase64(ws_MidiaED.caminhoArquivo + ws_MidiaED.nomeArquivo)
                        Else
                            ws_MidiaED.blobMidiaW = ConvertFileToBase64(itemMidiaED.CaminhoArquivo + itemMidiaED.NomeArquivo)
                        End If

                    Catch ex As Exception
                        Throw ex
                    End Try

                    ' The server id of the stored media is written back to the local entry,
                    ' indexed by contMidia in step with the loop.
                    ws_MidiaED = wsMidia.inclui(ws_MidiaED)
                    lMidia(contMidia).NroIntMidia = ws_MidiaED.nroIntMidia
                    contMidia = contMidia + 1
                Next
            End If

            'Envio a fiscalização
            tipoEtapa = 3
            ' A fresh request object, so nothing from the online lookup is sent back except the
            ' team or auxiliary number copied below. Failures from here to the end of the Try
            ' remove both PDFs and media.
            ws_FiscalizacaoEDCS = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            ws_FiscalizacaoEDCS.nroIntFiscalizacao = oFiscalizacaoED.NroIntFiscalizacao
            ws_FiscalizacaoEDCS.nroIntFiscalizacaoSpecified = True
            If nroIntEquipe > 0 Then
                ws_FiscalizacaoEDCS.nroIntEquipe = nroIntEquipe
                ws_FiscalizacaoEDCS.nroIntEquipeSpecified = True
            Else
                ws_FiscalizacaoEDCS.nroIntFiscalAuxiliar = nroIntAuxiliar
                ws_FiscalizacaoEDCS.nroIntFiscalAuxiliarSpecified = True
            End If

            ' Dates whose year is 1899 are left unspecified, so the service receives no value for
            ' them. Any other year is sent.
            If oFiscalizacaoED.DthInicio.Year.Equals(1899) = False Then
                ws_FiscalizacaoEDCS.dthInicio = oFiscalizacaoED.DthInicio
                ws_FiscalizacaoEDCS.dthInicioSpecified = True
            End If
            If oFiscalizacaoED.DthEncerramento.Year.Equals(1899) = False Then
                ws_FiscalizacaoEDCS.dthEncerramento = oFiscalizacaoED.DthEncerramento
                ws_FiscalizacaoEDCS.dthEncerramentoSpecified = True
            End If
            ' The status sent is the local one, narrowed with CSByte.
            ws_FiscalizacaoEDCS.codGddSituacaoFiscaliz = CSByte(oFiscalizacaoED.CodGddSituacaoFiscaliz)
            ws_FiscalizacaoEDCS.codGddSituacaoFiscalizSpecified = True
            ' Professional identity is sent only when the local profession type is nonzero, and
            ' credential identity only when the local credential type is nonzero. The history loop
            ' reads these two type fields back from this object to choose which identity each
            ' history row carries.
            If oFiscalizacaoED.TpProfisKgid206 <> 0 Then
                ws_FiscalizacaoEDCS.tpProfisKgid206 = CShort(oFiscalizacaoED.TpProfisKgid206)
                ws_FiscalizacaoEDCS.tpProfisKgid206Specified = True
                ws_FiscalizacaoEDCS.docIdentKgid205 = oFiscalizacaoED.DocIdentKgid205
                ws_FiscalizacaoEDCS.ufDocIdentKgid205 = oFiscalizacaoED.UfDocIdentKgid205
            End If
            If oFiscalizacaoED.TpCredenKgid213 <> 0 Then
                ws_FiscalizacaoEDCS.codClienteKgid200 = oFiscalizacaoED.CodClienteKgid200
                ws_FiscalizacaoEDCS.tpCredenKgid213 = CShort(oFiscalizacaoED.TpCredenKgid213)
                ws_FiscalizacaoEDCS.tpCredenKgid213Specified = True
            End If

            ' The local auxiliary is sent whenever it is positive, even when the team number was
            ' already set above.
            If (oFiscalizacaoED.NroIntFiscalAuxiliar > 0) Then
                ws_FiscalizacaoEDCS.nroIntFiscalAuxiliar = oFiscalizacaoED.NroIntFiscalAuxiliar
                ws_FiscalizacaoEDCS.nroIntFiscalAuxiliarSpecified = True
            End If
            ws_FiscalizacaoEDCS.codGddTipoFiscalizacao = oFiscalizacaoED.CodGddTipoFiscaliz
            ws_FiscalizacaoEDCS.codGddTipoFiscalizacaoSpecified = True

            ws_FiscalizacaoEDCS.indProfisDesvinc = oFiscalizacaoED.IndProfisDesvinc
            ws_FiscalizacaoEDCS.indProfisVinc = oFiscalizacaoED.IndProfisVinc
            ws_FiscalizacaoEDCS.indVeicDesvinc = oFiscalizacaoED.IndVeicDesvinc
            ws_FiscalizacaoEDCS.indVeicVinc = oFiscalizacaoED.IndVeicVinc

            Dim oEncaminhamentoRN As New EncaminhamentoRN
            Dim litoEncaminhamentoED As New List(Of EncaminhamentoED)
            ' Each referral is appended to the request. When the list is empty, encaminhamentos
            ' stays unset and tpEncaminhamento stays 0, so neither report is generated later.
            litoEncaminhamentoED = oEncaminhamentoRN.BuscaEncaminhamentos(oFiscalizacaoED.NroIntFiscalizacao)
            For Each itoEncaminhamentoED As EncaminhamentoED In litoEncaminhamentoED
                Dim ws_encaminhamento As New PRCAFLIB.FiscalizacaoWS.encaminhamentoED
                With ws_encaminhamento
                    .tpSituacao = CSByte(itoEncaminhamentoED.tpSituacao)
                    .tpSituacaoSpecified = True
                    .codGddTipoEncaminhamento = CShort(itoEncaminhamentoED.codGddTipoEncamin)
                    .codGddTipoEncaminhamentoSpecified = True
                    ' This is overwritten on every pass, so after the loop it holds the type of
                    ' the last referral in list order. For example, types 1 then 3 leave 3.
                    tpEncaminhamento = .codGddTipoEncaminhamento
                    .nroIntFiscalizacao = itoEncaminhamentoED.nroIntFiscalizacao
                    .nroIntFiscalizacaoSpecified = True
                    If itoEncaminhamentoED.nroIntObsEncamin > 0 Then
                        .nroIntObsEncaminhamento = itoEncaminhamentoED.nroIntObsEncamin
                        .nroIntObsEncaminhamentoSpecified = True
                    End If
                End With
                ' The array grows by one per referral. For example, a length of 2 becomes ReDim
                ' (2), which is length 3, and the new item goes to index Length - 1 = 2.
                If ws_FiscalizacaoEDCS.encaminhamentos Is Nothing Then
                    ReDim Preserve ws_FiscalizacaoEDCS.encaminhamentos(0)
                Else
                    ReDim Preserve ws_FiscalizacaoEDCS.encaminhamentos(ws_FiscalizacaoEDCS.encaminhamentos.Length)
                End If
                ws_FiscalizacaoEDCS.encaminhamentos(ws_FiscalizacaoEDCS.encaminhamentos.Length - 1) = ws_encaminhamento
            Next

            Dim itoCancelamentoED As New CancelamentoFiscalizacaoED
            ' A cancellation exists when NroIntCancFiscaliz is positive. The cancellation date is
            ' then taken from the local inspection, not from the cancellation record.
            itoCancelamentoED = oCancelamentoFiscalizacaoRN.Consulta(oFiscalizacaoED.NroIntFiscalizacao)
            If itoCancelamentoED.NroIntCancFiscaliz > 0 Then
                Dim ws_CancelamentoFiscalizacaoED As New PRCAFLIB.FiscalizacaoWS.cancelamentoFiscalizacaoED
                ws_CancelamentoFiscalizacaoED.nroIntFiscalizacao = itoCancelamentoED.NroIntFiscalizacao
                ws_CancelamentoFiscalizacaoED.nroIntFiscalizacaoSpecified = True
                ws_CancelamentoFiscalizacaoED.nroIntMotCancFiscaliz = itoCancelamentoED.NroIntMotCancFiscal
                ws_CancelamentoFiscalizacaoED.nroIntMotCancFiscalizSpecified = True
                ws_CancelamentoFiscalizacaoED.descricao = itoCancelamentoED.Descricao
                ws_FiscalizacaoEDCS.dthCancelamento = oFiscalizacaoED.DthCancelamento
                ws_FiscalizacaoEDCS.dthCancelamentoSpecified = True
                ws_FiscalizacaoEDCS.cancelamentoFiscalizacao = ws_CancelamentoFiscalizacaoED
            End If

            Dim contHistorico As New Integer
            contHistorico = 0
            Dim lHistoricoFiscalizacaoED As New List(Of HistoricoFiscalizacaoED)
            ' The array is sized to the list count and filled through contHistorico. It is
            ' attached only when the list has rows, so with no history historicoFiscalizacao stays
            ' unset.
            lHistoricoFiscalizacaoED = oHistoricoFiscalizacaoRN.Lista(oFiscalizacaoED.NroIntFiscalizacao)
            If lHistoricoFiscalizacaoED.Count > 0 Then
                Dim ws_historicoFiscalizacao(lHistoricoFiscalizacaoED.Count - 1) As PRCAFLIB.FiscalizacaoWS.historicoFiscalizacaoED

                For Each aHistoricoFiscalizacaoED As HistoricoFiscalizacaoED In lHistoricoFiscalizacaoED
                    Dim wsHfED As New PRCAFLIB.FiscalizacaoWS.historicoFiscalizacaoED

                    wsHfED.nroIntFiscalizacao = aHistoricoFiscalizacaoED.NroIntFiscalizacao
                    wsHfED.nroIntFiscalizacaoSpecified = True
                    wsHfED.anoCodFisc = aHistoricoFiscalizacaoED.AnoCodFisc
                    wsHfED.anoCodFiscSpecified = True
                    ' Profession type 0 on the outgoing object sends the client code. Nonzero
                    ' profession with credential type 0 sends the document and its state. When
                    ' both are nonzero, neither identity is sent on the history row.
                    If ws_FiscalizacaoEDCS.tpProfisKgid206 = 0 Then
                        wsHfED.codClienteKgid200 = aHistoricoFiscalizacaoED.CodClienteKgid200
                    ElseIf ws_FiscalizacaoEDCS.tpCredenKgid213 = 0 Then
                        wsHfED.docIdentKgid205 = aHistoricoFiscalizacaoED.DocIdentKgid205
                        wsHfED.ufDocIdentKgid205 = aHistoricoFiscalizacaoED.UfDocIdentKgid205
                    End If
                    wsHfED.codGddTipoDestino = aHistoricoFiscalizacaoED.CodGddTipoDestino
                    wsHfED.codGddTipoDestinoSpecified = True
                    ' Only destination type 1 carries a pending-limit date. The same rule is
                    ' applied to the destinations sent under evaluations.
                    If aHistoricoFiscalizacaoED.CodGddTipoDestino = 1 Then
                        wsHfED.dthLimitePendencia = aHistoricoFiscalizacaoED.DthLimitePendencia
                        wsHfED.dthLimitePendenciaSpecified = True
                    End If
                    wsHfED.codGddTipoFiscalizacao = aHistoricoFiscalizacaoED.CodGddTpFiscalizacao
                    wsHfED.codGddTipoFiscalizacaoSpecified = True
                    wsHfED.nroIntGrupoFiscalizado = aHistoricoFiscalizacaoED.NroIntGrupoFiscalizado
                    wsHfED.nroIntGrupoFiscalizadoSpecified = True
                    wsHfED.nroIntItemFiscalizado = aHistoricoFiscalizacaoED.NroIntItemFiscalizado
                    wsHfED.nroIntItemFiscalizadoSpecified = True
                    wsHfED.nroIntAvaliacao = aHistoricoFiscalizacaoED.NroIntAvaliacao
                    wsHfED.nroIntAvaliacaoSpecified = True
                    wsHfED.anoCodFisc = aHistoricoFiscalizacaoED.AnoCodFisc
                    wsHfED.anoCodFiscSpecified = True
                    wsHfED.seqCodFisc = aHistoricoFiscalizacaoED.SeqCodFisc
                    wsHfED.seqCodFiscSpecified = True
                    wsHfED.dthAbertura = aHistoricoFiscalizacaoED.DthAbertura
                    wsHfED.dthAberturaSpecified = True
                    wsHfED.descricaoNomeGrupo = aHistoricoFiscalizacaoED.DescricaoNomeGrupo
                    wsHfED.descricaoItemFiscalizado = aHistoricoFiscalizacaoED.DescricaoItemFisc
                    wsHfED.descricao = aHistoricoFiscalizacaoED.Descricao
                    wsHfED.descricaoCriterio = aHistoricoFiscalizacaoED.DescricaoCriterio
                    wsHfED.descricaoAvaliacao = aHistoricoFiscalizacaoED.DescricaoAvaliacao
                    ' Only the first positive criterion id is sent, checked in the order Crd,
                    ' Creden, Denun, Hab, Vei, Fpt. For example, Crd 0 and Creden 7 send
                    ' nroIntCritFiscCreden = 7 and nothing else.
                    If aHistoricoFiscalizacaoED.NroIntCritFiscCrd > 0 Then
                        wsHfED.nroIntCritFiscCrd = aHistoricoFiscalizacaoED.NroIntCritFiscCrd
                        wsHfED.nroIntCritFiscCrdSpecified = True
                    ElseIf aHistoricoFiscalizacaoED.NroIntCritFiscCreden > 0 Then
                        wsHfED.nroIntCritFiscCreden = aHistoricoFiscalizacaoED.NroIntCritFiscCreden
                        wsHfED.nroIntCritFiscCredenSpecified = True
                    ElseIf aHistoricoFiscalizacaoED.NroIntCritFiscDenun > 0 Then
                        wsHfED.nroIntCritFiscDenuncia = aHistoricoFiscalizacaoED.NroIntCritFiscDenun
                        wsHfED.nroIntCritFiscDenunciaSpecified = True
                    ElseIf aHistoricoFiscalizacaoED.NroIntCritFiscHab > 0 Then
                        wsHfED.nroIntCritFiscHab = aHistoricoFiscalizacaoED.NroIntCritFiscHab
                        wsHfED.nroIntCritFiscHabSpecified = True
                    ElseIf aHistoricoFiscalizacaoED.NroIntCritFiscVei > 0 Then
                        wsHfED.nroIntCritFiscVei = aHistoricoFiscalizacaoED.NroIntCritFiscVei
                        wsHfED.nroIntCritFiscVeiSpecified = True
                    ElseIf aHistoricoFiscalizacaoED.NroIntCritFiscFpt > 0 Then
                        wsHfED.nroIntCritFiscFpt = aHistoricoFiscalizacaoED.NroIntCritFiscFpt
                        wsHfED.nroIntCritFiscFptSpecified = True
                    End If
                    ' The expedient type goes on history rows only when the local inspection type
                    ' is 2.
                    If oFiscalizacaoED.CodGddTipoFiscaliz = 2 Then
                        wsHfED.codGddTipoExpediente = CShort(aHistoricoFiscalizacaoED.CodGddTipoExpediente)
                        wsHfED.codGddTipoExpedienteSpecified = True
                    End If
                    wsHfED.nroProcessoKvin80Crva = aHistoricoFiscalizacaoED.NroProcessoKvin80Crva
                    ' These numeric references are marked specified only when nonzero, so a zero
                    ' reaches the service as absent rather than as 0.
                    If wsHfED.nroProcessoKvin80Crva <> 0 Then
                        wsHfED.nroProcessoKvin80CrvaSpecified = True
                    End If
                    wsHfED.nroAutorizaKvin245Fpt = aHistoricoFiscalizacaoED.NroAutorizaKvin245FPT
                    If wsHfED.nroAutorizaKvin245Fpt <> 0 Then
                        wsHfED.nroAutorizaKvin245FptSpecified = True
                    End If
                    wsHfED.formRenachKgid161Cfc = aHistoricoFiscalizacaoED.FormRenachKgid161Cfc
                    wsHfED.nroProcessoFpt = aHistoricoFiscalizacaoED.NroProcessoFPT
                    If wsHfED.nroProcessoFpt <> 0 Then
                        wsHfED.nroProcessoFptSpecified = True
                    End If
                    wsHfED.nsuKCrd100Crd = aHistoricoFiscalizacaoED.NsuKcrd100Crd
                    If wsHfED.nsuKCrd100Crd <> 0 Then
                        wsHfED.nsuKCrd100CrdSpecified = True
                    End If
                    wsHfED.dthEncerramento = aHistoricoFiscalizacaoED.dthEncerramento
                    wsHfED.dthEncerramentoSpecified = True
                    ws_historicoFiscalizacao(contHistorico) = wsHfED
                    contHistorico = contHistorico + 1
                Next
                ws_FiscalizacaoEDCS.historicoFiscalizacao = ws_historicoFiscalizacao
            End If

            ' Grupos
            oGrupoFiscalizadoED.NroIntFiscalizacao = oFiscalizacaoED.NroIntFiscalizacao
            lGrupoFiscalizado = oGrupoFiscalizadoRN.BuscaTodosGrupos(oGrupoFiscalizadoED.NroIntFiscalizacao)
            ' The array is sized to the group count. With no groups, the zero-length array is
            ' never assigned, and gruposFiscalizados stays unset. Inside the loop, the same array
            ' reference is assigned on each pass.
            Dim ws_grupoFiscalizado(lGrupoFiscalizado.Count - 1) As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED
            For Each oGrupoED As GrupoFiscalizadoED In lGrupoFiscalizado
                Dim ws_grupoFid As New PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED
                ws_grupoFid.nroIntFiscalizacao = oGrupoED.NroIntFiscalizacao
                ws_grupoFid.nroIntFiscalizacaoSpecified = True
                ws_grupoFid.nroIntGrupoFiscalizado = oGrupoED.NroIntGrupoFiscalizado
                ws_grupoFid.nroIntGrupoFiscalizadoSpecified = True
                ws_grupoFiscalizado(contGrupo) = ws_grupoFid
                ws_FiscalizacaoEDCS.gruposFiscalizados = ws_grupoFiscalizado
                contGrupo = contGrupo + 1
            Next

            'Itens fiscalizados
            contGrupo = 0
            ' Second pass over the same groups. contGrupo restarts at 0 so each group's items
            ' attach to the group at the same position in gruposFiscalizados.
            For Each oGrupoED As GrupoFiscalizadoED In lGrupoFiscalizado
                Dim lItemFiscalizado As New List(Of ItemFiscalizadoED)
                lItemFiscalizado = oItemFiscalizadoRN.Lista(oGrupoED.NroIntGrupoFiscalizado)
                Dim ws_itemFiscalizado(lItemFiscalizado.Count - 1) As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED
                contItemFiscalizado = 0
                For Each oItem As ItemFiscalizadoED In lItemFiscalizado
                    Dim ws_itemFid As New PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED
                    ws_itemFid.nroIntItemFiscalizado = oItem.NroItemFiscalizado
                    ws_itemFid.nroIntItemFiscalizadoSpecified = True
                    ws_itemFid.nroIntGrupoFiscalizado = oItem.NroIntGrupoFiscalizado
                    ws_itemFid.nroIntGrupoFiscalizadoSpecified = True
                    ws_itemFiscalizado(contItemFiscalizado) = ws_itemFid
                    ' A group whose item list is empty never reaches this assignment and keeps
                    ' itensFiscalizados unset.
                    ws_FiscalizacaoEDCS.gruposFiscalizados(contGrupo).itensFiscalizados = ws_itemFiscalizado
                    contItemFiscalizado = contItemFiscalizado + 1
                Next
                contGrupo = contGrupo + 1
            Next

            contGrupo = 0
            ' Third pass: items are queried again and addressed by position in itensFiscalizados.
            ' This relies on ItemFiscalizadoRN.Lista returning the same items in the same order as
            ' in the second pass.
            For Each oGrupoED As GrupoFiscalizadoED In lGrupoFiscalizado
                Dim lItemFiscalizado As New List(Of ItemFiscalizadoED)
                lItemFiscalizado = oItemFiscalizadoRN.Lista(oGrupoED.NroIntGrupoFiscalizado)
                contItemFiscalizado = 0
                For Each itoItemED As ItemFiscalizadoED In lItemFiscalizado
                    Dim lAvaliacaoED As New List(Of AvaliacaoED)

                    lAvaliacaoED = oAvaliacaoRN.ListaAvaliacao(itoItemED.NroItemFiscalizado)
                    contAvaliacao = 0
                    ' The evaluation array is rebuilt per item and attached to the item at
                    ' contItemFiscalizado. An item with no evaluations keeps avaliacoes unset.
                    Dim ws_avaliacao(lAvaliacaoED.Count - 1) As PRCAFLIB.FiscalizacaoWS.avaliacaoED
                    For Each aAvaliacao As AvaliacaoED In lAvaliacaoED
                        Dim itoAvaliacao As New PRCAFLIB.FiscalizacaoWS.avaliacaoED
                        itoAvaliacao.nroIntAvaliacao = aAvaliacao.NroIntAvaliacao
                        itoAvaliacao.nroIntAvaliacaoSpecified = True
                        itoAvaliacao.nroIntItemFiscalizado = aAvaliacao.NroIntItemFiscalizado
                        itoAvaliacao.nroIntItemFiscalizadoSpecified = True
                        itoAvaliacao.codGddTipoAvaliacao = aAvaliacao.CodGddTipoAvaliacao
                        itoAvaliacao.codGddTipoAvaliacaoSpecified = True
                        ' Type 1 evaluations send their result and type 2 send their grade, each
                        ' only when nonzero. Other types send neither.
                        If aAvaliacao.CodGddTipoAvaliacao = 1 Then
                            If aAvaliacao.NroIntTipoResultado.Value <> 0 Then
                                itoAvaliacao.nroIntTipoResultado = aAvaliacao.NroIntTipoResultado
                                itoAvaliacao.nroIntTipoResultadoSpecified = True
                            End If
                        ElseIf aAvaliacao.CodGddTipoAvaliacao = 2 Then
                            If aAvaliacao.NroIntTipoGrau.Value <> 0 Then
                                itoAvaliacao.nroIntTipoGrau = aAvaliacao.NroIntTipoGrau
                                itoAvaliacao.nroIntTipoGrauSpecified = True
                            End If
                        End If
                        ws_avaliacao(contAvaliacao) = itoAvaliacao
                        ws_FiscalizacaoEDCS.gruposFiscalizados(contGrupo).itensFiscalizados(contItemFiscalizado).avaliacoes = ws_avaliacao
                        contDestino = 0
                        Dim lDestinosED As New List(Of DestinoED)
                        ' Destinations are read per evaluation, and contDestino restarts at 0 for
                        ' each one.
                        lDestinosED = oDestinoRN.Lista(aAvaliacao.NroIntAvaliacao)
                        If lDestinosED.Count > 0 Then
                            Dim ws_destino(lDestinosED.Count - 1) As PRCAFLIB.FiscalizacaoWS.destinoED

                            For Each atoDestinoED As DestinoED In lDestinosED
                                Dim ws_destinoED_CS As New PRCAFLIB.FiscalizacaoWS.destinoED
                                ws_destinoED_CS.codGddTipoDestino = atoDestinoED.CodGddTipoDestino
                                ws_destinoED_CS.codGddTipoDestinoSpecified = True
                                ' A single type 3 destination anywhere in the inspection sets
                                ' bIndDestinoSancao, and nothing resets it during the call. It
                                ' later suppresses the referral report when the last referral type
                                ' is 3.
                                If atoDestinoED.CodGddTipoDestino = 1 Then
                                    ws_destinoED_CS.dthLimitePendencia = atoDestinoED.DthLimitePendencia
                                    ws_destinoED_CS.dthLimitePendenciaSpecified = True
                                ElseIf atoDestinoED.CodGddTipoDestino = 3 Then
                                    bIndDestinoSancao = True
                                End If
                                ws_destinoED_CS.descricao = atoDestinoED.Descricao
                                ws_destinoED_CS.nroIntAvaliacao = atoDestinoED.NroIntAvaliacao
                                ws_destinoED_CS.nroIntAvaliacaoSpecified = True
                                ws_destino(contDestino) = ws_destinoED_CS
                                contDestino = contDestino + 1
                            Next
                            ' Destinations attach to the evaluation at contAvaliacao. Evaluations
                            ' with no destinations keep destino unset.
                            ws_FiscalizacaoEDCS.gruposFiscalizados(contGrupo).itensFiscalizados(contItemFiscalizado).avaliacoes(contAvaliacao).destino = ws_destino

                        End If
                        contAvaliacao = contAvaliacao + 1
                    Next
                    contItemFiscalizado = contItemFiscalizado + 1
                Next
                contGrupo = contGrupo + 1

            Next

            'Dados do credenciado
            Dim oDadosCredenciadoRN As New DadosCredenciadoRN
            Dim oDadosCredenciadoED As New DadosCredenciadoED
            ' Credential data is looked up by inspection id. Its NroIntDadosCreden then keys the
            ' penalty list below.
            oDadosCredenciadoED = oDadosCredenciadoRN.BuscaCredenciado(oFiscalizacaoED.NroIntFiscalizacao)

            ws_FiscalizacaoEDCS.dadosCredenciadoED = New PRCAFLIB.FiscalizacaoWS.dadosCredenciadoED
            With ws_FiscalizacaoEDCS.dadosCredenciadoED
                .nome = oDadosCredenciadoED.Nome
                .nomeFantasia = oDadosCredenciadoED.NomeFantasia
                .endereco = oDadosCredenciadoED.Endereco
                .codMunicipio = oDadosCredenciadoED.CodMunicipio
                .codMunicipioSpecified = True
                .nomeMunicipio = oDadosCredenciadoED.TxtMunicipio
                .cep = oDadosCredenciadoED.Cep
                .cepSpecified = True
                ' A blank or whitespace-only telephone is sent as 0. Otherwise the trimmed text is
                ' assigned.
                If Trim(oDadosCredenciadoED.Telefone).Equals("") = False Then
                    .telefone = Trim(oDadosCredenciadoED.Telefone)
                Else
                    .telefone = 0
                End If
                .telefoneSpecified = True
                .codMunicipioSede = oDadosCredenciadoED.CodMunicipioSede
                .codMunicipioSedeSpecified = True
                .nomeMunicipioSede = oDadosCredenciadoED.NomeMunicipioSede
                .codRegional = CShort(oDadosCredenciadoED.CodRegional)
                .codRegionalSpecified = True
                .nomeRegional = oDadosCredenciadoED.NomeRegional
                ' The validity date goes through FormataDataYYYYMMDD before it is sent.
                .dthValidadeCreden = FormataDataYYYYMMDD(oDadosCredenciadoED.DthValidadeCreden)
                .dthValidadeCredenSpecified = True
                ' An empty flag (Chr(0)) is sent as "N".
                If oDadosCredenciadoED.IndResponsPresente.Equals(Chr(0)) = False Then
                    .indResponsavelPresente = oDadosCredenciadoED.IndResponsPresente
                Else
                    .indResponsavelPresente = "N"
                End If
            End With

            Dim oPenalidadeED As PenalidadeED
            oPenalidadeRN = New PenalidadeRN
            Dim lPenalidadeR_ED As New List(Of PenalidadeED)
            ' Penalties are appended one by one, with the same grow-by-one ReDim Preserve as the
            ' referrals. With none, listaPenalidadeED stays unset.
            lPenalidadeR_ED = oPenalidadeRN.ListaPenalidade(oDadosCredenciadoED.NroIntDadosCreden)
            For Each oPenalidadeED In lPenalidadeR_ED
                Dim penalidadeED_ws As New PRCAFLIB.FiscalizacaoWS.penalidadeED
                With penalidadeED_ws
                    .descricao = oPenalidadeED.Descricao
                    .tpHistK528 = CShort(oPenalidadeED.TpHistK528)
                    .tpHistK528Specified = True
                    .seqTextoKgid228 = oPenalidadeED.SeqTextoKgid228
                    .seqTextoKgid228Specified = True
                    .seqTextoKgid260 = oPenalidadeED.SeqTextoKgid260
                    .seqTextoKgid260Specified = True
                    .textoKgid260 = oPenalidadeED.TextoKgid260
                    .valorMultaKgid228d = CLng(oPenalidadeED.ValorMultaKgid228D)
                    .valorMultaKgid228dSpecified = True
                    .samdTransKgid228 = oPenalidadeED.SamdTransKgid228
                    .samdTransKgid228Specified = True
                    .samdEncvincKgid228 = oPenalidadeED.SamdEncvincKgid228
                    .samdEncvincKgid228Specified = True
                    .samdValidKgid228d = oPenalidadeED.SamdValidKgid228D
                    .samdValidKgid228dSpecified = True
                    .samdImposicKgid228 = oPenalidadeED.SamdImposicKgid228
                    .samdImposicKgid228Specified = True
                    .hmsTransKgid228 = oPenalidadeED.HmsTransKgid228
                    .hmsTransKgid228Specified = True
                End With
                If ws_FiscalizacaoEDCS.dadosCredenciadoED.listaPenalidadeED Is Nothing Then
                    ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaPenalidadeED(0)
                Else
                    ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaPenalidadeED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaPenalidadeED.Length)
                End If
                ws_FiscalizacaoEDCS.dadosCredenciadoED.listaPenalidadeED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaPenalidadeED.Length - 1) = penalidadeED_ws
            Next

            'Veículos
            If oFiscalizacaoED.TpCredenKgid213 > 0 Then
                ' Vehicles and professionals are sent only when the local credential type is
                ' positive. Linked entries are appended first and unlinked ones after them into
                ' the same array.
                Dim lVeicVinc As New List(Of VeicVincDesvincED)
                Dim oVeicVinc As VeicVincDesvincED
                Dim oVeicVinc_ws As PRCAFLIB.FiscalizacaoWS.veicVincDesvincED
                Dim oVeicVincRN As New VeicVincDesvincRN
                lVeicVinc = oVeicVincRN.BuscaVeiculosVinculados(oFiscalizacaoED.NroIntFiscalizacao)
                For Each oVeicVinc In lVeicVinc
                    oVeicVinc_ws = New PRCAFLIB.FiscalizacaoWS.veicVincDesvincED
                    With oVeicVinc_ws
                        .nroPlaca = oVeicVinc.NroPlaca
                        .txtK230TpVeiculo = oVeicVinc.TxtK203TpVeiculo
                        .txtMarca = oVeicVinc.TxtMarca
                        .ano = oVeicVinc.Ano
                        .anoSpecified = True
                        .txtCategoria = oVeicVinc.TxtCategoria
                        .txtEnsinaCnh = oVeicVinc.TxtEnsinaCnh
                        .dthVenctoLicenc = oVeicVinc.DthVenctoLicenc
                        .dthVenctoLicencSpecified = True
                        .txtVinculacao = oVeicVinc.TxtVinculacao
                        .dthDesvinculacao = oVeicVinc.DthDesvinculacao
                        .dthDesvinculacaoSpecified = True
                        .dthVinculacao = oVeicVinc.DthVinculacao
                        .dthVinculacaoSpecified = True
                        ' Only linked vehicles carry kmAtual. The unlinked loop below leaves it
                        ' unspecified.
                        .kmAtual = oVeicVinc.KmAtual
                        .kmAtualSpecified = True
                    End With
                    If ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED Is Nothing Then
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED(0)
                    Else
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED.Length)
                    End If
                    ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED.Length - 1) = oVeicVinc_ws
                Next

                ' Unlinked vehicles continue in the same array, so the grow-by-one step keeps
                ' extending what the linked loop built.
                lVeicVinc = oVeicVincRN.BuscaVeiculosDesvinculados(oFiscalizacaoED.NroIntFiscalizacao)
                For Each oVeicVinc In lVeicVinc
                    oVeicVinc_ws = New PRCAFLIB.FiscalizacaoWS.veicVincDesvincED
                    With oVeicVinc_ws
                        .nroPlaca = oVeicVinc.NroPlaca
                        .txtK230TpVeiculo = oVeicVinc.TxtK203TpVeiculo
                        .txtMarca = oVeicVinc.TxtMarca
                        .ano = oVeicVinc.Ano
                        .anoSpecified = True
                        .txtCategoria = oVeicVinc.TxtCategoria
                        .txtEnsinaCnh = oVeicVinc.TxtEnsinaCnh
                        .dthVenctoLicenc = oVeicVinc.DthVenctoLicenc
                        .dthVenctoLicencSpecified = True
                        .txtVinculacao = oVeicVinc.TxtVinculacao
                        .dthDesvinculacao = oVeicVinc.DthDesvinculacao
                        .dthDesvinculacaoSpecified = True
                        .dthVinculacao = oVeicVinc.DthVinculacao
                        .dthVinculacaoSpecified = True
                    End With
                    If ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED Is Nothing Then
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED(0)
                    Else
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED.Length)
                    End If
                    ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaVeicVincDesvincED.Length - 1) = oVeicVinc_ws
                Next

                Dim lProfisVinc As New List(Of ProfisVincDesvincED)
                Dim oProfisVinc As ProfisVincDesvincED
                Dim oProfisVinc_ws As PRCAFLIB.FiscalizacaoWS.profisVincDesvincED
                Dim oProfisVincRN As New ProfisVincDesvincRN
                ' Professionals follow the same pattern: linked first, then unlinked, in one array
                ' with identical field mapping.
                lProfisVinc = oProfisVincRN.BuscaProfissionaisVinculados(oFiscalizacaoED.NroIntFiscalizacao)
                For Each oProfisVinc In lProfisVinc
                    oProfisVinc_ws = New PRCAFLIB.FiscalizacaoWS.profisVincDesvincED
                    With oProfisVinc_ws
                        .nomeProfis = oProfisVinc.NomeProfis
                        .nroCnh = oProfisVinc.NroCnh
                        .nroCnhSpecified = True
                        .dthValidadeCnh = oProfisVinc.DthValidadeCnh
                        .dthValidadeCnhSpecified = True
                        .tpCateg2r = oProfisVinc.TpCateg2R
                        .tpCateg4r = oProfisVinc.TpCateg4R
                        .docIdentProfis = oProfisVinc.DocIdentProfis
                        .ufDocIdentProfis = oProfisVinc.UfDocIdentProfis
                        .txtFuncao = oProfisVinc.TxtFuncao
                        .dthContrat = oProfisVinc.DthContrat
                        .dthContratSpecified = True
                        .dthEncerram = oProfisVinc.DthEncerram
                        .dthEncerramSpecified = True
                        .dthVenctoGad = oProfisVinc.DthVenctoGad
                        .dthVenctoGadSpecified = True
                        .tpProfisKgid206 = oProfisVinc.TpProfisKgid206
                        .tpProfisKgid206Specified = True
                        .indResponsavel = oProfisVinc.indResponsavel
                    End With
                    If ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED Is Nothing Then
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED(0)
                    Else
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED.Length)
                    End If
                    ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED.Length - 1) = oProfisVinc_ws
                Next

                lProfisVinc = oProfisVincRN.BuscaProfissionaisDesvinculados(oFiscalizacaoED.NroIntFiscalizacao)
                For Each oProfisVinc In lProfisVinc
                    oProfisVinc_ws = New PRCAFLIB.FiscalizacaoWS.profisVincDesvincED
                    With oProfisVinc_ws
                        .nomeProfis = oProfisVinc.NomeProfis
                        .nroCnh = oProfisVinc.NroCnh
                        .nroCnhSpecified = True
                        .dthValidadeCnh = oProfisVinc.DthValidadeCnh
                        .dthValidadeCnhSpecified = True
                        .tpCateg2r = oProfisVinc.TpCateg2R
                        .tpCateg4r = oProfisVinc.TpCateg4R
                        .docIdentProfis = oProfisVinc.DocIdentProfis
                        .ufDocIdentProfis = oProfisVinc.UfDocIdentProfis
                        .txtFuncao = oProfisVinc.TxtFuncao
                        .dthContrat = oProfisVinc.DthContrat
                        .dthContratSpecified = True
                        .dthEncerram = oProfisVinc.DthEncerram
                        .dthEncerramSpecified = True
                        .dthVenctoGad = oProfisVinc.DthVenctoGad
                        .dthVenctoGadSpecified = True
                        .tpProfisKgid206 = oProfisVinc.TpProfisKgid206
                        .tpProfisKgid206Specified = True
                        .indResponsavel = oProfisVinc.indResponsavel
                    End With
                    If ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED Is Nothing Then
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED(0)
                    Else
                        ReDim Preserve ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED.Length)
                    End If
                    ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED(ws_FiscalizacaoEDCS.dadosCredenciadoED.listaProfisVincDesvincED.Length - 1) = oProfisVinc_ws
                Next
            End If

            ' A notification report is built only when the last referral type is 1. Any old
            ' temporary file is deleted first, so the upload reads the newly generated one. A
            ' generation failure throws into the stage 3 cleanup.
            If tpEncaminhamento = 1 Then
                caminhoNotificacao = CCafGen.PastaTemp() & "~CAFRelNotificacao-" & ws_FiscalizacaoEDCS.nroIntFiscalizacao & ".pdf"
                If System.IO.File.Exists(caminhoNotificacao) Then
                    Kill(caminhoNotificacao)
                End If
                bOK = MontaRelatorioNotificacaoOn(ws_FiscalizacaoEDCS, caminhoNotificacao, True)
                If Not bOK Then
                    Throw New Exception("Erro ao gerar Relatório ne Notificação")
                End If
                ws_FiscalizacaoPdfED = New TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED()
                ws_FiscalizacaoPdfED.nroIntFiscalizacao = ws_FiscalizacaoEDCS.nroIntFiscalizacao
                ws_FiscalizacaoPdfED.nroIntFiscalizacaoSpecified = True
                ' Report type 5. caminhoArquivo is set to the bare file name, without the
                ' temporary folder path.
                ws_FiscalizacaoPdfED.tpRelatorio = 5
                ws_FiscalizacaoPdfED.tpRelatorioSpecified = True
                ws_FiscalizacaoPdfED.nomeArquivo = "CAFRelNotificacao-" & ws_FiscalizacaoEDCS.nroIntFiscalizacao & ".pdf"
                ws_FiscalizacaoPdfED.caminhoArquivo = ws_FiscalizacaoPdfED.nomeArquivo
                ws_FiscalizacaoPdfED.arquivoPdfW = ConvertFileToBase64(caminhoNotificacao)
                nomeArquivo = caminhoNotificacao
                ' If the upload fails, removal of all PDFs and media of this inspection is requested
                ' and the method returns False directly. This path does not go through the stage
                ' cleanup in the outer handler.
                Try
                    wsFiscalizacaoPdf.inclui(ws_FiscalizacaoPdfED)
                Catch ex As Exception
                    wsFiscalizacaoPdf.excluiPDFsFiscalizacao(ws_FiscalizacaoPdfED)
                    ExcluiMidias(wsMidia, nroIntFiscalizacao)
                    Return False
                End Try
            End If

            ' The referral report is built for last referral type 2, or type 3 with no type 3
            ' destination. For example, type 3 with one type 3 destination builds nothing, while
            ' type 2 always builds it.
            If (tpEncaminhamento = 3 And Not bIndDestinoSancao) Or (tpEncaminhamento = 2) Then
                caminhoEncaminhamento = CCafGen.PastaTemp() & "~CAFRelEncaminCorrege-" & ws_FiscalizacaoEDCS.nroIntFiscalizacao & ".pdf"
                If System.IO.File.Exists(caminhoEncaminhamento) Then
                    Kill(caminhoEncaminhamento)
                End If
                bOK = MontaRelatorioEncaminhamentoCorregeOn(ws_FiscalizacaoEDCS, caminhoEncaminhamento, True, tpEncaminhamento)
                If Not bOK Then
                    Throw New Exception("Erro ao gerar Relatório de Encaminhamento")
                End If
                ws_FiscalizacaoPdfED = New TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED()
                ws_FiscalizacaoPdfED.nroIntFiscalizacao = ws_FiscalizacaoEDCS.nroIntFiscalizacao
                ws_FiscalizacaoPdfED.nroIntFiscalizacaoSpecified = True
                ' Report type 6, again with caminhoArquivo equal to the bare file name.
                ws_FiscalizacaoPdfED.tpRelatorio = 6
                ws_FiscalizacaoPdfED.tpRelatorioSpecified = True
                ws_FiscalizacaoPdfED.nomeArquivo = "CAFRelEncaminCorrege-" & ws_FiscalizacaoEDCS.nroIntFiscalizacao & ".pdf"
                ws_FiscalizacaoPdfED.caminhoArquivo = ws_FiscalizacaoPdfED.nomeArquivo
                ws_FiscalizacaoPdfED.arquivoPdfW = ConvertFileToBase64(caminhoEncaminhamento)
                caminhoArquivo = caminhoEncaminhamento
                ' A failure here asks for removal of the inspection's PDFs and is then rethrown,
                ' so the stage cleanup in the outer handler runs and cargaOnline is not called.
                Try
                    wsFiscalizacaoPdf.inclui(ws_FiscalizacaoPdfED)
                Catch ex As Exception
                    wsFiscalizacaoPdf.excluiPDFsFiscalizacao(ws_FiscalizacaoPdfED)
                    Throw
                End Try
            End If

            ' The whole tree goes out in one request, and the response replaces it. The id used
            ' afterwards comes from that response.
            ws_FiscalizacaoEDCS = wsFiscalizacao.cargaOnline(ws_FiscalizacaoEDCS)

            Try
                ' From here on, failures return False without stage cleanup, so the uploaded PDFs,
                ' media and online load remain in place.
                If Not oFiscalizacaoRN.AtualizaDataOnLineFiscalizacao(ws_FiscalizacaoEDCS.nroIntFiscalizacao) Then
                    goGeral.FunGen.Aviso("Problema na atualização da data carga On-line")
                    Return False
                End If
            Catch ex As Exception
                goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar a data da carga On-Line na base local. " & ws_FiscalizacaoEDCS.codClienteKgid200, ex)
                Return False
            End Try
            Try
                ' Only an exception escaping this call makes the load return False here. The
                ' cleanup method reports its own errors.
                ExecutaLimpezaRegistroOffLine(nroIntFiscalizacao)
            Catch ex As Exception
                goGeral.FunGen.TrataErro("Ocorreu um erro ao limpar os registros da base offline do credenciado " & ws_FiscalizacaoEDCS.codClienteKgid200, ex)
                Return False
            End Try

            Return True
        Catch ex As Exception
            Try
                Select Case tipoEtapa
                    Case 0
                        goGeral.FunGen.TrataErro("Ocorreu um erro ao consultar os dados da fiscalização para o credenciado: " & nomeCredenciado, ex)
                    Case 1
                        goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar os arquivos PDF da fiscalização para o credenciado: " & nomeCredenciado, ex)
                        ExcluiPDFs(wsFiscalizacaoPdf, nroIntFiscalizacao)
                    Case 2
                        goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar as mídias da fiscalização para o credenciado: " & nomeCredenciado, ex)
                        ExcluiPDFs(wsFiscalizacaoPdf, nroIntFiscalizacao)
                        ExcluiMidias(wsMidia, nroIntFiscalizacao)
                    Case 3
                        goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar On-Line a fiscalização para o credenciado: " & nomeCredenciado, ex)
                        ExcluiPDFs(wsFiscalizacaoPdf, nroIntFiscalizacao)
                        ExcluiMidias(wsMidia, nroIntFiscalizacao)
                    Case Else
                        goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar On-Line a fiscalização para o credenciado: " & nomeCredenciado, ex)
                        ExcluiPDFs(wsFiscalizacaoPdf, nroIntFiscalizacao)
                        ExcluiMidias(wsMidia, nroIntFiscalizacao)
                End Select
            Catch ex1 As Exception
                goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar On-Line a fiscalização para o credenciado: " & nomeCredenciado, ex1)
                Return False
            End Try
            Return False
        Finally
            CCafGen.AumentaTimeout = False
            FechaCliente(wsFiscalizacaoPdf)
            FechaCliente(wsMidia)
            FechaCliente(wsCredenciado)
            FechaCliente(wsCredenciadoProfissional)
            FechaCliente(wsFiscalizacao)
        End Try
    End Function

    ''' <summary>
    ''' Asks the service to delete every PDF of the inspection using only its id. Any failure is
    ''' rethrown as a new exception carrying the original as its inner exception.
    ''' </summary>
    Private Sub ExcluiPDFs(ws As TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient, nroIntFiscalizacao As Integer)
        Try
            Dim FiscalizacaoPdfED As New TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED
            FiscalizacaoPdfED.nroIntFiscalizacao = nroIntFiscalizacao
            FiscalizacaoPdfED.nroIntFiscalizacaoSpecified = True

            ws.excluiPDFsFiscalizacao(FiscalizacaoPdfED)
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao excluir os PDFs já cadastrados.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for media: one removal request keyed by the inspection id. Failures are wrapped
    ''' with the original as the inner exception.
    ''' </summary>
    Private Sub ExcluiMidias(ws As PRCAFLIB.MidiaWS.MidiaRNImplClient, nroIntFiscalizacao As Integer)
        Try
            Dim midiaED As New PRCAFLIB.MidiaWS.midiaED
            midiaED.nroIntFiscalizacao = nroIntFiscalizacao
            midiaED.nroIntFiscalizacaoSpecified = True

            ws.excluiMidiasFiscalizacao(midiaED)
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao excluir as mídias já cadastradas.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every local row of one inspection through a single OleDb transaction, then removes
    ''' its local PDF and media folders. Errors are reported here and not rethrown.
    ''' </summary>
    Public Function ExecutaLimpezaRegistroOffLine(ByVal nroIntFiscaliz As Integer) As Boolean
        Dim oConn As New OleDb.OleDbConnection
        Dim oComm As New System.Data.OleDb.OleDbCommand

        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oGrupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim oItemFiscalizadoRN As New ItemFiscalizadoRN
        Dim oAvaliacaoRN As New AvaliacaoRN
        Dim oDadosCredenciadoRN As New DadosCredenciadoRN
        Dim oProfisVincDesvincRN As New ProfisVincDesvincRN
        Dim oVeicVincDesvincRN As New VeicVincDesvincRN
        Dim oHistoricoFiscalizacaoRN As New HistoricoFiscalizacaoRN
        Dim oHistoricoAvaliacaoRN As New HistoricoAvaliacaoRN
        Dim oPenalidadeRN As New PenalidadeRN
        Dim oCancelFiscalizRN As New CancelamentoFiscalizacaoRN
        Dim oFiscalizacaoPdfRN As New FiscalizacaoPdfRN
        Dim oMidiaRN As New MidiaRN
        Dim oDestinoRN As New DestinoRN
        Dim oDistribuicaoExpedienteRN As New DistribuicaoExpedienteRN
        Dim oFiscalizacaoExpedienteRN As New FiscalizacaoExpedienteRN
        Dim oExpedienteRN As New ExpedienteRN
        Dim oEncaminhamentoRN As New EncaminhamentoRN

        Dim oTrans As OleDb.OleDbTransaction
        Dim bOK As Boolean

        Try
            ' oComm is bound to the connection and transaction, but each Limpa method receives the
            ' connection and transaction directly.
            oConn.ConnectionString = GetStringConexao()
            oConn.Open()
            oComm.Connection = oConn
            oTrans = oConn.BeginTransaction()
            oComm.Transaction = oTrans

            ' Each step must return True. A False becomes an exception naming the table, and the
            ' catch then rolls back every delete already made in this transaction.
            bOK = oMidiaRN.LimpaRegistroMidia(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFMIDIA")
            End If
            bOK = oDestinoRN.LimpaRegistroDestino(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFDESTINO")
            End If
            bOK = oAvaliacaoRN.LimpaRegistroAvaliacao(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFAVALIACAO")
            End If
            bOK = oItemFiscalizadoRN.LimpaRegistroItemFiscalizado(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFITEMFISCALIZADO")
            End If
            bOK = oFiscalizacaoPdfRN.LimpaRegistroFiscalizacaoPdf(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFFISCALIZACAOPDF")
            End If
            bOK = oCancelFiscalizRN.LimpaRegistroCancelamentoFiscalizacao(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFCANCELFISCALIZ")
            End If
            bOK = oPenalidadeRN.LimpaRegistroPenalidade(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFPENALIDADE")
            End If
            bOK = oHistoricoFiscalizacaoRN.LimpaRegistroHistoricoFiscalizacao(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFHISTORICOFISCALIZ")
            End If
            bOK = oVeicVincDesvincRN.LimpaRegistroVeiVincDesvinc(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFVEICVINCDESVINC")
            End If
            bOK = oProfisVincDesvincRN.LimpaRegistroProfisVincDesvinc(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFPROFISVINCDESVINC")
            End If
            bOK = oGrupoFiscalizadoRN.LimpaRegistroGrupoFiscalizado(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFGRUPOFISCALIZADO")
            End If
            bOK = oDistribuicaoExpedienteRN.LimpaRegistroDistribuicaoExpediente(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFDISTRIBUICAOEXPED")
            End If
            bOK = oFiscalizacaoExpedienteRN.LimpaRegistroFiscalizacaoExpediente(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFFISCALIZEXPEDIEN")
            End If
            bOK = oExpedienteRN.LimpaRegistroExpediente(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFEXPEDIENTE")
            End If
            bOK = oDadosCredenciadoRN.LimpaRegistroDadosCredenciado(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFDADOSCREDENCIADO")
            End If
            bOK = oHistoricoAvaliacaoRN.LimpaRegistroHistoricoAvaliacao(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFHISTAVALIACAO")
            End If
            ' The inspection row is removed near the end, after its dependent tables and before
            ' the referrals.
            bOK = oFiscalizacaoRN.LimpaRegistroFiscalizacao(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFFISCALIZACAO")
            End If
            bOK = oEncaminhamentoRN.LimpaRegistroEncaminhamento(nroIntFiscaliz, oConn, oTrans)
            If Not bOK Then
                Throw New Exception("Erro ao excluir dados de CAFENCAMINHAMENTO")
            End If
            ' Commit happens before the folders are touched, so files are removed only once the
            ' rows are gone. Folder errors are reported by the two helpers and do not affect the
            ' committed rows.
            oTrans.Commit()
            oConn.Close()
            'Limpa os registros da pasta local de PDFs
            LimpaPDFs(nroIntFiscaliz)
            'Limpa os registros da pasta local de Mídias
            LimpaMidias(nroIntFiscaliz)

        Catch ex As Exception
            ' oTrans is still Nothing if opening the connection or BeginTransaction failed, so
            ' Rollback is skipped then. The error is reported and swallowed.
            If oTrans IsNot Nothing Then
                oTrans.Rollback()
            End If
            goGeral.FunGen.TrataErro(ex)
        Finally
            ' The connection is disposed on every path, including after the explicit Close.
            oConn.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Deletes the folder made of the module path, "PDF\" and the id (for id 57 it ends in
    ''' "PDF\57") together with its contents. Returns True, or on error reports it and falls through
    ''' to the default False.
    ''' </summary>
    Private Function LimpaPDFs(ByVal nroIntFiscaliz As Integer) As Boolean
        Try
            Dim dirPathFiscalizacao As String = goPaths.CaminhoModulo(goGeral.GDDModuloID) & "PDF\" & nroIntFiscaliz
            Dim dirCheckForFiscalizacao As New IO.DirectoryInfo(dirPathFiscalizacao)
            If dirCheckForFiscalizacao.Exists Then
                dirCheckForFiscalizacao.Delete(True)
            End If
            Return True
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao limpar a pasta local de PDFs da fiscalização nro: " & nroIntFiscaliz.ToString, ex)
        End Try
    End Function
    ''' <summary>
    ''' Same as LimpaPDFs for the "Midia\" folder. Here the recursive delete goes through
    ''' IO.Directory.Delete on the full name.
    ''' </summary>
    Private Function LimpaMidias(ByVal nroIntFiscaliz As Integer) As Boolean
        Try
            Dim dirPathFiscalizacao As String = goPaths.CaminhoModulo(goGeral.GDDModuloID) & "Midia\" & nroIntFiscaliz
            Dim dirCheckForFiscalizacao As New IO.DirectoryInfo(dirPathFiscalizacao)
            If dirCheckForFiscalizacao.Exists Then
                IO.Directory.Delete(dirCheckForFiscalizacao.FullName, True)
            End If
            Return True
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao limpar a pasta local de mídias da fiscalização nro: " & nroIntFiscaliz.ToString, ex)
        End Try
    End Function
End Class
