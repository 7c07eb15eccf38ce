' Builds the Crystal Reports "possible infractions" report for one inspection, then either exports
' it to PDF or opens it in a viewer form. The inspection is loaded through the Fiscalizacao
' service, and its infraction-type destinations come from the Destino service. Each destination
' becomes one or more RelProcessosED rows, optionally with photos fetched from the Midia service,
' and those rows are the report's data source. Report formulas are then filled with the
' inspection's number, situation, type, closing date, accredited entity, inspectors, team,
' responsible person and closing text. Every service client is opened inside the call and closed
' in the Finally block. VerificaSeGrupoFixo is a standalone check of a group name against a fixed
' set.
Imports PRD1LibNET
Imports PRD1LibRpt
Imports PRCAFLIB
Imports TELLEREN.DestinoWS
Imports TELLEREN.EquipeWS
Imports System.ServiceModel.Channels
Imports System.ServiceModel
Imports PRD1LibC._GDDtrataBD

Partial Module Modulo

    ''' <summary>
    ''' Returns True once the report is shown or exported. On any exception the error goes to
    ''' CFunGen.TrataErro and control falls out of the Function, so the caller gets Boolean's
    ''' default, False. iSituacao overrides the stored situation only when above zero.
    ''' sDataEncerramento is printed only when non-empty. A non-empty sArquivoPDF switches from
    ''' viewing to exporting.
    ''' </summary>
    Function MontaRelatorioPossiveisInfracoesOn(ByVal nroIntFisc As Integer,
                                                 Optional ByVal nomeResponsavel As String = "", Optional ByVal funcaoResponsavel As String = "", Optional ByVal respPresente As String = "S", Optional ByVal sArquivoPDF As String = "",
                                                 Optional ByVal sDataEncerramento As String = "", Optional ByVal iSituacao As Integer = 0, Optional ByVal bComFotos As Boolean = False) As Boolean
        Dim vOrdServEDAux As PRCAFLIB.FiscalizacaoWS.distribuicaoExpedienteED
        Dim vOrdServED As PRCAFLIB.FiscalizacaoWS.expedienteED
        Dim vTxEquipe As String
        Dim vProps As New PRCAFLIB.MidiaWS.propriedadesLista
        Dim vFiscalizacaoED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim vMaximoHeight As Integer = 16
        Dim vTipoGrauRN As New TipoGrauRN
        Dim vTipoResultadoRN As New TipoResultadoRN
        Dim vDestinoED As New DestinoWS.destinoED
        Dim vMidiaED As New PRCAFLIB.MidiaWS.midiaED
        Dim vFiscalizacaoED2 As New DestinoWS.fiscalizacaoED
        Dim vListaProcessosED As New List(Of RelProcessosED)
        ' The report document is built here and handed to frmShowRelatorio. After the form exists
        ' this method no longer closes or disposes it.
        Dim mRelCreds As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Collects inspectors in print order. Type 2 inspections can add up to four entries: two
        ' team members, the main inspector and the auxiliary. Only the first two are printed.
        Dim vListaFiscaisED As New List(Of PRCAFLIB.FiscalizacaoWS.fiscalED)
        Dim vTxCredenciado As String
        Dim vTxMsg As String
        Dim vTxInfracoes As String
        Dim vTxItemFiscalizado As String
        Dim vListaDestinoED() As DestinoWS.destinoED
        Dim vRelProcessosED As RelProcessosED
        Dim vFiscalizacaoRN As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient
        Dim vListaMidiaED() As PRCAFLIB.MidiaWS.midiaED
        Dim vDestinoRN As DestinoWS.DestinoRNImplClient
        Dim vContExp As Integer
        Dim vMidiaRN As PRCAFLIB.MidiaWS.MidiaRNImplClient
        Dim vFoto As System.Drawing.Image
        Dim vMemoryStream As System.IO.MemoryStream, vMemoryStream2 As System.IO.MemoryStream
        Dim vCredED As PRCAFLIB.CredenciadoWS.credenciadoED
        Dim vCredRN As PRCAFLIB.CredenciadoWS.CredenciadoRNImplClient
        Dim vCredProfED As PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED
        Dim vCredProfRN As PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient
        Dim vIntNroIntEquipe, vIntNroIntFisc As Integer
        Dim vEquipeED As EquipeWS.equipeED
        Dim vEquipeRN As EquipeWS.EquipeRNImplClient
        Dim vFiscalAux, vFiscalAux2 As PRCAFLIB.FiscalizacaoWS.fiscalED
        Dim vFiscal As PRCAFLIB.FiscalED
        Dim vFiscAux As PRCAFLIB.FiscalizacaoWS.fiscalED
        ' Stays Nothing until a viewer form is constructed. The outer Catch uses that to decide
        ' whether the report document still belongs to this method.
        Dim vRelatorio As frmShowRelatorio

        Try

            ' OBTER A ESTRUTURA DA FISCALIZAÇÃO COMPLETA

            vFiscalizacaoRN = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
            vDestinoRN = New DestinoWS.DestinoRNImplClient(GetBind(), GetEndpointAddress("Destino"))
            vMidiaRN = New PRCAFLIB.MidiaWS.MidiaRNImplClient(GetBind(), GetEndpointAddress("Midia"))

            ' Session data is attached to each client before its first call.
            gSubSetaDadosSessao(vFiscalizacaoRN)
            gSubSetaDadosSessao(vDestinoRN)
            gSubSetaDadosSessao(vMidiaRN)

            ' The request carries only the key. The matching Specified flag must be True for the
            ' serializer to send the value type at all. The returned object then replaces the
            ' request.
            vFiscalizacaoED.nroIntFiscalizacao = nroIntFisc
            vFiscalizacaoED.nroIntFiscalizacaoSpecified = True
            vFiscalizacaoED = vFiscalizacaoRN.consulta(vFiscalizacaoED)

            ' 1. OBTER POSSÍVEIS INFRACOES

            If vFiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao IsNot Nothing Then
                ' The distribution record is kept in vOrdServEDAux because the team branch below
                ' reads its inspector, team number and embedded team. vOrdServED stays Nothing
                ' when no expediente is attached, and later tests depend on that.
                vOrdServEDAux = vFiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao
                If vOrdServEDAux.expedienteAux IsNot Nothing Then
                    vOrdServED = vOrdServEDAux.expedienteAux
                End If
            End If

            ' The Destino service uses its own fiscalizacaoED proxy type, so the key is copied
            ' field by field. tpCredenKgid213 is sent only when non-zero.
            vFiscalizacaoED2.nroIntFiscalizacao = vFiscalizacaoED.nroIntFiscalizacao
            vFiscalizacaoED2.nroIntFiscalizacaoSpecified = True
            If vFiscalizacaoED.tpCredenKgid213 <> 0 Then
                vFiscalizacaoED2.tpCredenKgid213 = vFiscalizacaoED.tpCredenKgid213
                vFiscalizacaoED2.tpCredenKgid213Specified = True
            End If
            ' Restricts the listing to destinations of the Infracao type, which makes these the
            ' report's rows.
            vDestinoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Infracao ' possiveis infracoes
            vDestinoED.codGddTipoDestinoSpecified = True
            vListaDestinoED = vDestinoRN.listaPorFiscalizacao(vDestinoED, vFiscalizacaoED2)

            If vListaDestinoED IsNot Nothing Then
                ' Each destination yields at least one row. With photos it yields one row per
                ' photo flagged for the report; otherwise it yields a single row with Campo4 =
                ' "N".
                For Each vDestinoED In vListaDestinoED
                    vRelProcessosED = New RelProcessosED
                    vTxItemFiscalizado = vDestinoED.descricaoItemFiscalizado
                    ' Known item descriptions get a label prefix. For example, item "Processo -
                    ' CRD" with process P, group G and criterion C gives "PROCESSO: P / G / C".
                    ' Other items give "G / item", with the criterion appended as described below.
                    Select Case vTxItemFiscalizado
                        Case "Renach - CFC"
                            vRelProcessosED.Campo1 = "RENACH: " & vDestinoED.descricaoProcesso & " / " & vDestinoED.descricaoGrupoFiscalizado & " / " & vDestinoED.descricaoCriterio
                        Case "Processo - CRVA", "Processo - CRD"
                            vRelProcessosED.Campo1 = "PROCESSO: " & vDestinoED.descricaoProcesso & " / " & vDestinoED.descricaoGrupoFiscalizado & " / " & vDestinoED.descricaoCriterio
                        Case "Autorizações - FPT"
                            vRelProcessosED.Campo1 = "AUTORIZAÇÃO: " & vDestinoED.descricaoProcesso & " / " & vDestinoED.descricaoGrupoFiscalizado & " / " & vDestinoED.descricaoCriterio
                        Case Else
                            vRelProcessosED.Campo1 = vDestinoED.descricaoGrupoFiscalizado & " / " & vDestinoED.descricaoItemFiscalizado
                            If vDestinoED.avaliacaoED.criterioFiscDenunciaED Is Nothing Then
                                ' Verifica se o objeto equivale a um critério de Denúncia - sem registro de critério de Denúncia - não considera o critério.
                                vRelProcessosED.Campo1 &= " / " & vDestinoED.descricaoCriterio
                            End If
                    End Select
                    ' Campo1 and Campo2 are set only on the destination's first row. Extra rows
                    ' created for later photos carry just Campo4 and the image.
                    vRelProcessosED.Campo2 = vDestinoED.descricao
                    If bComFotos Then
                        vMidiaED = New PRCAFLIB.MidiaWS.midiaED
                        vMidiaED.nroIntAvaliacao = vDestinoED.nroIntAvaliacao
                        vMidiaED.nroIntAvaliacaoSpecified = True
                        ' The list call returns the media attached to the destination's
                        ' evaluation. Each item is then fetched again with consulta, and only the
                        ' result's indRelatorio and blobMidiaW are read.
                        vListaMidiaED = vMidiaRN.lista(vMidiaED, vProps)
                        vContExp = 0
                        If vListaMidiaED IsNot Nothing Then
                            For Each vMidiaED In vListaMidiaED
                                vMidiaED = vMidiaRN.consulta(vMidiaED)
                                If vMidiaED.indRelatorio = "S" Then
                                    ' vContExp marks whether a flagged photo has been placed yet.
                                    ' The first one fills the row that already holds the text;
                                    ' each further one gets a new row. Three flagged photos give
                                    ' three rows, and only the first has Campo1 and Campo2.
                                    If vContExp = 0 Then
                                        vContExp = 1
                                    Else
                                        vRelProcessosED = New RelProcessosED
                                    End If

                                    vRelProcessosED.Campo4 = "S"

                                    ' blobMidiaW holds the image as Base64, which is decoded into
                                    ' a stream for System.Drawing.
                                    vMemoryStream = New System.IO.MemoryStream(System.Convert.FromBase64String(vMidiaED.blobMidiaW))
                                    vFoto = System.Drawing.Image.FromStream(vMemoryStream)
                                    ' Wider-than-tall images are rotated 90 degrees and re-encoded
                                    ' as JPEG, so every stored image is portrait. Portrait images
                                    ' keep their original decoded bytes without re-encoding.
                                    If vFoto.Width > vFoto.Height Then
                                        vFoto.RotateFlip(System.Drawing.RotateFlipType.Rotate90FlipNone)
                                        vMemoryStream2 = New System.IO.MemoryStream
                                        vFoto.Save(vMemoryStream2, System.Drawing.Imaging.ImageFormat.Jpeg)
                                        vRelProcessosED.Imagem1 = vMemoryStream2.ToArray ' Imagem landscape
                                        vMemoryStream2.Dispose()
                                    Else
                                        vRelProcessosED.Imagem1 = System.Convert.FromBase64String(vMidiaED.blobMidiaW)  ' Seta imagem portrait
                                    End If
                                    ' The image is disposed before its stream because
                                    ' Image.FromStream needs the stream open for the image's
                                    ' lifetime.
                                    vFoto.Dispose()
                                    vMemoryStream.Dispose()
                                    vListaProcessosED.Add(vRelProcessosED)
                                End If

                            Next
                        End If
                        ' Covers both an empty media list and a list with nothing flagged. The
                        ' destination still appears once, with its text and Campo4 = "N".
                        If vContExp = 0 Then    ' MIDIA NÃO ENCONTRADA
                            vRelProcessosED.Campo4 = "N"
                            vListaProcessosED.Add(vRelProcessosED)
                        End If
                    Else    ' há a opção de gerar o relatório sem as imagens para impressão no verso de receituário
                        ' Without photos, each destination contributes exactly one row.
                        vRelProcessosED.Campo4 = "N"
                        vListaProcessosED.Add(vRelProcessosED)
                    End If  ' If bComFotos Then
                Next
            End If

            ' Setando Parâmetros no Crystal Reports
            SetaCaminhoRel(mRelCreds, "CAFPossiveisInfracoesRel.rpt")
            ' Counts rows, not destinations. With photos, two destinations with three and zero
            ' flagged photos give 3 + 1 = 4.
            SetaFormulaRel(mRelCreds, "INFRACOES_COUNT", vListaProcessosED.Count)

            ' The name passed here must match the table the report's layout expects for
            ' RelProcessosED data.
            SetaDataSourceRel(mRelCreds, "TELLEREN_RelProcessosED", vListaProcessosED)

            ' a. Número
            SetaFormulaRel(mRelCreds, "COD_FISC", vFiscalizacaoED.codAnoSeq)

            ' b. Situação
            SetaFormulaRel(mRelCreds, "SITUACAO", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", IIf(iSituacao > 0, iSituacao, vFiscalizacaoED.codGddSituacaoFiscaliz)))

            ' c. Tipo (Fiscalização e Expediente)
            If vFiscalizacaoED.codGddTipoFiscalizacao = 1 Then  ' FISCALIZAÇÃO
                ' Type 1 prints only the inspection type's description.
                SetaFormulaRel(mRelCreds, "TIPO_FISC", GetTipoFiscalizacao(vFiscalizacaoED.codGddTipoFiscalizacao)) ' OBTER DESCRICAO
            Else                                                ' OUTROS
                ' Inspections of other types add the expediente type, read from the distribution
                ' record loaded above when there is one.
                If vOrdServED IsNot Nothing Then
                    ' The expediente type code is turned into text through the TIPO_EXPEDIENTE
                    ' domain and appended as "type - expediente type".
                    SetaFormulaRel(mRelCreds, "TIPO_FISC", GetTipoFiscalizacao(vFiscalizacaoED.codGddTipoFiscalizacao) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", vOrdServED.codGddTipoExpediente))
                Else
                    SetaFormulaRel(mRelCreds, "TIPO_FISC", GetTipoFiscalizacao(vFiscalizacaoED.codGddTipoFiscalizacao))
                End If
            End If

            ' d. Data de Encerramento
            If sDataEncerramento <> "" Then ' EXECUTOU NA MESMA
                ' When no date is passed, DATA_ENCER is not touched and keeps whatever the report
                ' itself defines.
                SetaFormulaRel(mRelCreds, "DATA_ENCER", sDataEncerramento)
            End If

            ' e. Credenciado
            If vFiscalizacaoED.tpCredenKgid213 > 0 Then
                ' A tpCredenKgid213 above zero selects the accredited-entity lookup by
                ' codClienteKgid200. Zero or negative falls to the professional lookup by identity
                ' document and state.
                vCredRN = New PRCAFLIB.CredenciadoWS.CredenciadoRNImplClient(GetBind(), GetEndpointAddress("Credenciado"))
                gSubSetaDadosSessao(vCredRN)
                vCredED = New PRCAFLIB.CredenciadoWS.credenciadoED
                vCredED.k200CodCliente = vFiscalizacaoED.codClienteKgid200
                vCredED = vCredRN.consultaSimples(vCredED)
                If vCredED IsNot Nothing Then
                    ' The text has the form "code - short name". It is reused in the closing
                    ' paragraph under TEXTO.
                    vTxCredenciado = vFiscalizacaoED.codClienteKgid200 & " - " & vCredED.k200NomeAbrev
                    SetaFormulaRel(mRelCreds, "COD_CREDEN", vTxCredenciado)
                    If vCredED.municipioED IsNot Nothing Then
                        SetaFormulaRel(mRelCreds, "MUNIC_CREDEN", vCredED.municipioED.k32NomeMunic)
                    End If
                    ' The substitution note is printed only for CFC entities whose responsible
                    ' person was present and whose role is exactly "Diretor de Ensino CFC".
                    If vFiscalizacaoED.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cfc And respPresente = "S" And funcaoResponsavel = "Diretor de Ensino CFC" Then
                        SetaFormulaRel(mRelCreds, "SUBSTITUINDO", "Substituindo o Diretor Geral")
                    End If
                Else
                    ' A missing entity aborts the whole report. The outer Catch handles the
                    ' exception, and the function returns False.
                    Throw New Exception("Credenciado não encontrado.")
                End If
            Else
                ' For the professional lookup the request carries only the identity document and
                ' its issuing state.
                vCredProfRN = New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind(), GetEndpointAddress("CredenciadoProfissional"))
                gSubSetaDadosSessao(vCredProfRN)
                vCredProfED = New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED
                vCredProfED.k205DocIdent = vFiscalizacaoED.docIdentKgid205
                vCredProfED.k205UfDocIdent = vFiscalizacaoED.ufDocIdentKgid205
                vCredProfED = vCredProfRN.consultaSimples(vCredProfED)
                If vCredProfED IsNot Nothing Then
                    ' Professionals are shown by name alone, with no code prefix.
                    vTxCredenciado = vCredProfED.k205Nome
                    SetaFormulaRel(mRelCreds, "COD_CREDEN", vTxCredenciado)
                    If vCredProfED.municipioED IsNot Nothing Then
                        SetaFormulaRel(mRelCreds, "MUNIC_CREDEN", vCredProfED.municipioED.k32NomeMunic)
                    End If
                Else
                    Throw New Exception("Credenciado não encontrado.")
                End If

            End If
            ' d. Equipe
            If vFiscalizacaoED.codGddTipoFiscalizacao = 1 Then
                ' Type 1 inspections read the first two entries of the inspection's own team; a
                ' one-member team gives only the first.
                vListaFiscaisED.Add(vFiscalizacaoED.equipeED.equipeFiscal(0).fiscalED)
                If vFiscalizacaoED.equipeED.equipeFiscal.Length > 1 Then vListaFiscaisED.Add(vFiscalizacaoED.equipeED.equipeFiscal(1).fiscalED)
                vTxEquipe = vFiscalizacaoED.equipeED.descricao
            ElseIf vFiscalizacaoED.codGddTipoFiscalizacao = 2 Then
                If vOrdServED IsNot Nothing Then
                    ' Both numbers come from the distribution record. The inspector number
                    ' decides, further down, whether the main and auxiliary inspectors are added
                    ' after the team.
                    vIntNroIntFisc = vOrdServEDAux.nroIntFiscal
                    vIntNroIntEquipe = vOrdServEDAux.nroIntEquipe
                    If vIntNroIntEquipe > 0 Then
                        ' An embedded team on the distribution record is used directly. Otherwise
                        ' the team is fetched from the Equipe service by the team number on the
                        ' first expediente's distribution.
                        If vOrdServEDAux.equipeED IsNot Nothing Then
                            vTxEquipe = vOrdServEDAux.equipeED.descricao
                            vListaFiscaisED.Add(vOrdServEDAux.equipeED.equipeFiscal(0).fiscalED)
                            If vOrdServEDAux.equipeED.equipeFiscal.Length > 1 Then vListaFiscaisED.Add(vOrdServEDAux.equipeED.equipeFiscal(1).fiscalED)
                        Else
                            ' This branch uses the CCafGen versions of the binding, endpoint and
                            ' session helpers, unlike the other clients in this method.
                            vEquipeRN = New EquipeWS.EquipeRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Equipe"))
                            vEquipeED = New EquipeWS.equipeED
                            CCafGen.gSubSetaDadosSessao(vEquipeRN)
                            vEquipeED.nroIntEquipe = vFiscalizacaoED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe
                            vEquipeED.nroIntEquipeSpecified = True
                            vEquipeED = vEquipeRN.consulta(vEquipeED)
                            If vEquipeED IsNot Nothing Then
                                vTxEquipe = vEquipeED.descricao
                                vFiscalAux = New PRCAFLIB.FiscalizacaoWS.fiscalED
                                vFiscalAux2 = New PRCAFLIB.FiscalizacaoWS.fiscalED
                                ' The list is typed as FiscalizacaoWS.fiscalED, so team members
                                ' from the Equipe service go through CFunGen.ClonarObjeto into new
                                ' objects of that type rather than being added directly.
                                CFunGen.ClonarObjeto(vFiscalAux, vEquipeED.equipeFiscal(0).fiscalED)
                                If vEquipeED.equipeFiscal.Length > 1 Then CFunGen.ClonarObjeto(vFiscalAux2, vEquipeED.equipeFiscal(1).fiscalED)

                                ' The second member is added only when the team has one, matching
                                ' the guarded clone above.
                                vListaFiscaisED.Add(vFiscalAux)
                                If vEquipeED.equipeFiscal.Length > 1 Then vListaFiscaisED.Add(vFiscalAux2)
                            End If
                        End If
                    End If

                    ' The main inspector is appended after any team members. Only the number and
                    ' name are copied, since only nomeFiscal is printed. With a two-member team
                    ' this entry is third and does not reach FISCAL_1 or FISCAL_2.
                    If vIntNroIntFisc > 0 Then
                        vFiscal = New PRCAFLIB.FiscalRN().Consulta(vOrdServEDAux.nroIntFiscal)
                        vFiscAux = New PRCAFLIB.FiscalizacaoWS.fiscalED
                        vFiscAux.nroIntFiscal = vFiscal.NroIntFiscal
                        vFiscAux.nomeFiscal = vFiscal.NomeFiscal
                        vListaFiscaisED.Add(vFiscAux)

                        ' The auxiliary inspector is considered only when a main inspector exists,
                        ' and it lands after the main one in the list.
                        If vFiscalizacaoED.nroIntFiscalAuxiliar > 0 Then
                            vFiscal = New PRCAFLIB.FiscalRN().Consulta(vFiscalizacaoED.nroIntFiscalAuxiliar)
                            vFiscAux = New PRCAFLIB.FiscalizacaoWS.fiscalED
                            vFiscAux.nroIntFiscal = vFiscal.NroIntFiscal
                            vFiscAux.nomeFiscal = vFiscal.NomeFiscal
                            vListaFiscaisED.Add(vFiscAux)
                        End If
                    End If

                End If

            End If
            ' exibir os fiscais e equipe
            If vListaFiscaisED.Count >= 1 Then
                ' With an empty list FISCAL_1 is never set, so the report keeps its own value for
                ' it.
                SetaFormulaRel(mRelCreds, "FISCAL_1", vListaFiscaisED(0).nomeFiscal)
            End If
            ' FISCAL_2 is set when the list holds two or more entries. With one entry it is set
            ' to an empty string, and only the first name is printed.
            If vListaFiscaisED.Count >= 2 Then
                SetaFormulaRel(mRelCreds, "FISCAL_2", vListaFiscaisED(1).nomeFiscal)
            Else
                SetaFormulaRel(mRelCreds, "FISCAL_2", "")
            End If
            ' When no branch assigned the team description, it is still Nothing, and Trim then
            ' yields an empty string.
            SetaFormulaRel(mRelCreds, "EQUIPE", Trim(vTxEquipe))

            ' f. Responsável
            SetaFormulaRel(mRelCreds, "TITULAR", nomeResponsavel)
            ' The responsible person's name, role and presence flag are passed through unchanged
            ' from the parameters. The presence flag defaults to "S".
            SetaFormulaRel(mRelCreds, "FUNCAO_TITULAR", funcaoResponsavel)
            SetaFormulaRel(mRelCreds, "ASSINATURA_TITULAR", respPresente)

            ' g. Texto
            If vListaProcessosED.Count = 0 Then
                ' Zero rows means no possible infractions were recorded, and the text says so.
                ' Otherwise the text introduces the list that follows it in the report.
                vTxInfracoes = "Encerrada a fiscalização Nº " & vFiscalizacaoED.codAnoSeq &
                    " no credenciado " & vTxCredenciado & ", não foram constatadas possíveis infrações nesse credenciado."
            Else
                vTxInfracoes = "Encerrada a fiscalização Nº " & vFiscalizacaoED.codAnoSeq &
                    " no credenciado " & vTxCredenciado & ", constatou-se necessário o registro das seguintes possíveis infrações:"
            End If

            SetaFormulaRel(mRelCreds, "TEXTO", vTxInfracoes)

            ' The logged-in client, operator and municipality are read from the global session
            ' object for the report's footer.
            SetaFormulaRel(mRelCreds, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
            SetaFormulaRel(mRelCreds, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
            SetaFormulaRel(mRelCreds, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)

            ' The message is chosen before the inner Try so the wrapping exception says whether
            ' opening or PDF generation failed.
            vTxMsg = IIf(sArquivoPDF = "", "Ocorreu um erro ao abrir o relatório de fiscalização", "Ocorreu um erro ao gerar PDF do relatório de fiscalização")
            Try
                If sArquivoPDF <> "" Then
                    ' With a file name, the report is written to disk and then shown modally, so
                    ' the method returns after the form closes. Without one, Show returns
                    ' immediately and the viewer stays open.
                    mRelCreds.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sArquivoPDF)
                    vRelatorio = New frmShowRelatorio(mRelCreds)
                    vRelatorio.ShowDialog()
                Else
                    vRelatorio = New frmShowRelatorio(mRelCreds)
                    vRelatorio.Show()
                End If
            Catch ex As Exception
                ' The original exception is kept as the inner exception. The outer Catch handles
                ' the wrapped one like any other failure.
                Throw New Exception(vTxMsg, ex)
            End Try

            Return True ' SUCESSO

        Catch ex As Exception
            ' The report is released here only when no viewer form took it. Disposing it after a
            ' form exists would affect that form.
            If vRelatorio Is Nothing Then
                mRelCreds.Close()
                mRelCreds.Dispose()
            End If
            CFunGen.TrataErro(ex)
        Finally
            ' Runs on success and on failure. FechaCliente is called for all six client variables,
            ' including any that the branch taken left as Nothing.
            FechaCliente(vFiscalizacaoRN)
            FechaCliente(vDestinoRN)
            FechaCliente(vMidiaRN)
            FechaCliente(vCredRN)
            FechaCliente(vCredProfRN)
            FechaCliente(vEquipeRN)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only for an exact, case-sensitive match with one of four group names and False
    ''' for any other string. Because it uses Or, all four comparisons run every time.
    ''' </summary>
    Function VerificaSeGrupoFixo(ByVal pGrupoFiscalizado As String) As Boolean

        If pGrupoFiscalizado.Equals("Verificações") Or pGrupoFiscalizado.Equals("Pesquisa de Satisfação") Or pGrupoFiscalizado.Equals("Fiscalização Geral") Or pGrupoFiscalizado.Equals("Denúncia") Then
            Return True
        Else
            Return False
        End If

    End Function

End Module
