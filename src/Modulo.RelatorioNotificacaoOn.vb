' Builds the inspection notification report as a PDF, opens it and shows it in a viewer, returning
' True on success and False after reporting any error. The inspection is first reloaded from the
' web service, and its credentialed entity or document holder supplies the header formulas of a
' report document. History entries and evaluation destinations are then written as XML into a
' memory stream, while the earliest and latest opening dates seen are tracked for the period line.
' The XML must be fully written and the writer disposed before the stream becomes the report's
' data source, and only then are the export and display done.
Option Strict Off

Imports System.Text
Imports System.Xml
Imports System.IO
Imports PRCAFLIB
Imports PRD1LibC._GDDtrataBD

Partial Module Modulo

    ''' <summary>
    ''' The incoming object is used only for its nroIntFiscalizacao, because it is replaced by the
    ''' fully loaded record. If bCargaOnLine is True the destination rows come from
    ''' MontaDestinoOffLine, and if it is False they come from MontaDestinoOnLine.
    ''' </summary>
    Public Function MontaRelatorioNotificacaoOn(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED, ByVal sArquivoPDF As String, ByVal bCargaOnLine As Boolean) As Boolean
        Try
            ' Nothing gives both dates the value Date.MinValue, whose year is 1. The code treats
            ' year 1 as "not yet set", both here and when reading service dates. These values are
            ' updated by the history loop and also handed to the destination builders.
            Dim dtInicio As Date = Nothing
            Dim dtFim As Date = Nothing
            Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Dim frmRelatorio As PRD1LibRpt.frmShowRelatorio
            ' This one stream is shared by the XmlWriter, which fills it, and by
            ' SetaDataSourceXMLRel, which reads it as the report data. Nothing else holds the
            ' report rows.
            Dim msXML As New IO.MemoryStream 'cria uma Stream de memória.

            ' Binds the report document to its template before any formula or data source is set
            ' on it.
            SetaCaminhoRel(rptDocument, "CAFRelNotificacao.rpt")

            '=============================
            Dim nTomCod As Integer
            Try
                Dim fiscalizacaoRN As New FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Fiscalizacao"))
                CCafGen.gSubSetaDadosSessao(fiscalizacaoRN)
                Dim fiscalizacaoEDAux As New FiscalizacaoWS.fiscalizacaoED
                fiscalizacaoEDAux.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                fiscalizacaoEDAux.nroIntFiscalizacaoSpecified = True
                ' Reloads the complete inspection by its internal number, so every field read
                ' later, such as the type, client code, document, expedientes and groups, comes
                ' from the service and not from the caller.
                fiscalizacaoEDWS = fiscalizacaoRN.consulta(fiscalizacaoEDAux)

                ' A positive credentialed type selects the credentialed-entity path. Zero or less
                ' selects the path that looks up a professional by identity document and state.
                If fiscalizacaoEDWS.tpCredenKgid213 > 0 Then
                    'consulto o credenciado para obter o tipo de credenciado
                    Dim credenciadoRN = New CredenciadoWS.CredenciadoRNImplClient(GetBind(), GetEndpointAddress("Credenciado"))
                    gSubSetaDadosSessao(credenciadoRN)
                    Dim credenciadoED = New CredenciadoWS.credenciadoED()
                    credenciadoED.k200CodCliente = fiscalizacaoEDWS.codClienteKgid200
                    ' A Nothing result aborts the report. The exception is wrapped by the outer
                    ' handler and finally reported through TrataErro.
                    credenciadoED = credenciadoRN.consultaSimples(credenciadoED)
                    If (Not credenciadoED Is Nothing) Then
                        SetaFormulaRel(rptDocument, "CREDENCIADO", fiscalizacaoEDWS.codClienteKgid200)
                    Else
                        Throw New Exception("Credenciado não encontrado.")
                    End If

                    ' Maps the credentialed type to a professional-type code that is later
                    ' compared with k228TpProfis. Any type not listed leaves nTomCod at 0, so
                    ' FUNCAO_TITULAR and TITULAR stay unset for it.
                    If fiscalizacaoEDWS.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cfc Then
                        nTomCod = 5
                        SetaFormulaRel(rptDocument, "TIPO_CREDENCIADO", "Centro")
                    ElseIf fiscalizacaoEDWS.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Crva Then
                        nTomCod = 20
                        SetaFormulaRel(rptDocument, "TIPO_CREDENCIADO", "Centro")
                    ElseIf fiscalizacaoEDWS.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Crd Then
                        nTomCod = 21
                        SetaFormulaRel(rptDocument, "TIPO_CREDENCIADO", "Centro")
                    ElseIf fiscalizacaoEDWS.tpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Fpt Then
                        nTomCod = 46
                        SetaFormulaRel(rptDocument, "TIPO_CREDENCIADO", "FPT")
                    End If

                    Dim fiscalizacaoOnlineRN = New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoOnline"))
                    gSubSetaDadosSessao(fiscalizacaoOnlineRN)
                    Dim fiscalizacaoOnlineED = New FiscalizacaoOnlineWS.fiscalizacaoED()
                    fiscalizacaoOnlineED.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    fiscalizacaoOnlineED.nroIntFiscalizacaoSpecified = True
                    fiscalizacaoOnlineED.codClienteKgid200 = fiscalizacaoEDWS.codClienteKgid200
                    fiscalizacaoOnlineED.tpCredenKgid213 = fiscalizacaoEDWS.tpCredenKgid213
                    fiscalizacaoOnlineED.tpCredenKgid213Specified = True
                    ' Lists the responsible professionals for this inspection and credentialed
                    ' entity. The type fields are marked Specified so that the service takes them
                    ' into account.
                    Dim listProfissionaisED As FiscalizacaoOnlineWS.profissionalED() = fiscalizacaoOnlineRN.listaProfissionalResponsavel(fiscalizacaoOnlineED)

                    If listProfissionaisED IsNot Nothing Then
                        For Each profissionalED As FiscalizacaoOnlineWS.profissionalED In listProfissionaisED
                            ' Matching needs nTomCod to be set and equal to the professional's
                            ' type. If several professionals match, each one overwrites the
                            ' formulas, so the last in the list wins.
                            If nTomCod > 0 And profissionalED.k228TpProfis = nTomCod Then
                                SetaFormulaRel(rptDocument, "FUNCAO_TITULAR", profissionalED.tipoProfissionalED.atividadeProfissionalED.k208Nome)
                                SetaFormulaRel(rptDocument, "TITULAR", profissionalED.credenciadoProfissionalED.k205Nome)
                            End If
                        Next
                    End If
                Else
                    'se for não credenciados ele carrega o privilegiado
                    Dim credenciadoProfisRN = New CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind(), GetEndpointAddress("CredenciadoProfissional"))
                    gSubSetaDadosSessao(credenciadoProfisRN)
                    Dim credenciadoProfisED = New CredenciadoProfissionalWS.credenciadoProfissionalED()
                    credenciadoProfisED.k205DocIdent = fiscalizacaoEDWS.docIdentKgid205
                    credenciadoProfisED.k205UfDocIdent = fiscalizacaoEDWS.ufDocIdentKgid205
                    ' On this path the person is found by identity document and issuing state, and
                    ' TIPO_CREDENCIADO is fixed to "Despachante". The name comes from individuoED
                    ' and not from a credentialed profile.
                    credenciadoProfisED = credenciadoProfisRN.consultaSimples(credenciadoProfisED)
                    If credenciadoProfisED IsNot Nothing Then
                        SetaFormulaRel(rptDocument, "CREDENCIADO", fiscalizacaoEDWS.codClienteKgid200)
                        SetaFormulaRel(rptDocument, "TIPO_CREDENCIADO", "Despachante")
                        SetaFormulaRel(rptDocument, "TITULAR", credenciadoProfisED.individuoED.k251Nome)
                        SetaFormulaRel(rptDocument, "FUNCAO_TITULAR", credenciadoProfisED.tipoProfissionalED.atividadeProfissionalED.k208Nome)
                    Else
                        Throw New Exception("Credenciado não encontrado.")
                    End If
                End If

                'FAZ A CONSULTA PRA PEGAR O COORDENADOR RESPONSAVEL
                Dim objRN = New FiscalizacaoRN()

                'Coordenador
                Dim dbCategoria As Double = 7.006219765E+09
                ' Compares a system parameter with a fixed constant and sets the COORDENADOR
                ' formula to "1" when they are equal and "2" otherwise. The report template
                ' decides what each value displays.
                If (objRN.ConsultaParametro(4)) = dbCategoria Then
                    SetaFormulaRel(rptDocument, "COORDENADOR", "1")
                Else
                    SetaFormulaRel(rptDocument, "COORDENADOR", "2")
                End If

                If fiscalizacaoEDWS.tpCredenKgid213 > 0 Then
                    Dim fiscalizacaoOnlineRN = New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoOnline"))
                    gSubSetaDadosSessao(fiscalizacaoOnlineRN)
                    Dim fiscalizacaoOnlineED = New FiscalizacaoOnlineWS.fiscalizacaoED()
                    fiscalizacaoOnlineED.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    fiscalizacaoOnlineED.nroIntFiscalizacaoSpecified = True
                    fiscalizacaoOnlineED.codClienteKgid200 = fiscalizacaoEDWS.codClienteKgid200
                    fiscalizacaoOnlineED.tpCredenKgid213 = fiscalizacaoEDWS.tpCredenKgid213
                    fiscalizacaoOnlineED.tpCredenKgid213Specified = True
                    Dim listProfissionaisED As FiscalizacaoOnlineWS.profissionalED() = fiscalizacaoOnlineRN.listaProfissionalResponsavel(fiscalizacaoOnlineED)

                Else
                    Dim credenciadoProfisRN = New CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind(), GetEndpointAddress("CredenciadoProfissional"))
                    gSubSetaDadosSessao(credenciadoProfisRN)
                    Dim credenciadoProfisED = New CredenciadoProfissionalWS.credenciadoProfissionalED()
                    credenciadoProfisED.k205DocIdent = fiscalizacaoEDWS.docIdentKgid205
                    credenciadoProfisED.k205UfDocIdent = fiscalizacaoEDWS.ufDocIdentKgid205
                    credenciadoProfisED = credenciadoProfisRN.consultaSimples(credenciadoProfisED)
                End If
            Catch ex As Exception
                ' Wraps any failure of the lookups above so that the message names this stage
                ' while the original exception stays available as InnerException.
                Throw New Exception("Ocorreu um erro ao consultar o credenciado do relatório de notificação", ex)
            End Try

            Try
                Dim xmlWriterSettings As New System.Xml.XmlWriterSettings()
                xmlWriterSettings.Indent = True
                xmlWriterSettings.NewLineOnAttributes = True
                ' ISO-8859-1 is declared as the stream encoding, so accented text in descriptions
                ' such as "AUTORIZAÇÃO" is written in that single-byte encoding. Indentation only
                ' affects layout.
                xmlWriterSettings.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
                Using writer As XmlWriter = XmlWriter.Create(msXML, xmlWriterSettings)
                    ' ===============================================
                    '           Consulta o Histórico da Fiscalização
                    ' ===============================================
                    Try
                        Dim historicoFiscalizacaoED = New HistoricoFiscalizacaoWS.historicoFiscalizacaoED()
                        Dim propriedadesLista = New HistoricoFiscalizacaoWS.propriedadesLista()
                        Dim historicoFiscalizacaoRN = New HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("HistoricoFiscalizacao"))
                        gSubSetaDadosSessao(historicoFiscalizacaoRN)

                        ' The document declaration and the "tabela" root are written only when the
                        ' inspection has expedientes. The root is left open here and is closed
                        ' when the writer is disposed at the end of the Using block.
                        If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then
                            writer.WriteStartDocument()
                            writer.WriteStartElement("tabela")

                            For Each fiscalizacaoExpedienteED As FiscalizacaoWS.fiscalizacaoExpedienteED In fiscalizacaoEDWS.fiscalizacaoExpedienteED
                                If Not fiscalizacaoExpedienteED.expedienteED Is Nothing Then
                                    'limpa os contadores de orgão, IPEM
                                    Dim nSeqOrgao As Integer = 0
                                    Dim nSeqIPEM As Integer = 0

                                    historicoFiscalizacaoED.nroIntFiscalizacao = fiscalizacaoExpedienteED.expedienteED.nroIntFiscalizacaoOrigem
                                    historicoFiscalizacaoED.nroIntFiscalizacaoSpecified = True
                                    historicoFiscalizacaoED.codGddTipoDestinoSpecified = False
                                    ' This unfiltered listing only decides whether the origin
                                    ' inspection has any history. The rows actually written come
                                    ' from the two filtered queries below.
                                    Dim listHistoricoFiscalizacaoED As HistoricoFiscalizacaoWS.historicoFiscalizacaoED() = historicoFiscalizacaoRN.lista(historicoFiscalizacaoED, propriedadesLista)

                                    If Not listHistoricoFiscalizacaoED Is Nothing Then
                                        'Percorre primeiro os itens não conformes, depois os informativos
                                        For chave As Integer = 1 To 2
                                            historicoFiscalizacaoED.codGddTipoDestino = chave
                                            historicoFiscalizacaoED.codGddTipoDestinoSpecified = True
                                            historicoFiscalizacaoED.nroIntFiscalizacao = fiscalizacaoExpedienteED.expedienteED.nroIntFiscalizacaoOrigem
                                            historicoFiscalizacaoED.nroIntFiscalizacaoSpecified = True
                                            Dim listHistoricoFiscalizacaoED2 As HistoricoFiscalizacaoWS.historicoFiscalizacaoED() = historicoFiscalizacaoRN.lista(historicoFiscalizacaoED, propriedadesLista)
                                            If Not listHistoricoFiscalizacaoED2 Is Nothing Then
                                                For Each histFiscalizacaoED As HistoricoFiscalizacaoWS.historicoFiscalizacaoED In listHistoricoFiscalizacaoED2
                                                    ' Entries flagged not to be shown are skipped
                                                    ' completely. They produce no XML row and advance
                                                    ' neither counter nor the report period.
                                                    If histFiscalizacaoED.indNaoExibirHistorico = False Then
                                                        Dim descr As String = ""
                                                        writer.WriteStartElement("registros")
                                                        writer.WriteStartElement("nroIntFiscalizacao")
                                                        writer.WriteValue(histFiscalizacaoED.nroIntFiscalizacao)
                                                        writer.WriteEndElement()
                                                        writer.WriteStartElement("nroFiscalizacao")
                                                        ' The inspection number is the year code, a slash,
                                                        ' and the sequence zero-padded to six digits. For
                                                        ' example, sequence 57 gives "/000057" after the
                                                        ' year part.
                                                        writer.WriteValue(histFiscalizacaoED.anoCodFisc & "/" & histFiscalizacaoED.seqCodFisc.ToString.PadLeft(6, "0"c))
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("dthAbertura")
                                                        ' A year of 1 marks an unset date. Such a row gets
                                                        ' an empty dthAbertura element and leaves the period
                                                        ' untouched.
                                                        If Not (histFiscalizacaoED.dthAbertura.Year.Equals(1)) Then
                                                            writer.WriteValue(histFiscalizacaoED.dthAbertura.ToString("dd/MM/yyyy"))

                                                            ' Keeps the minimum and maximum opening dates. For
                                                            ' example, openings on 10/03, 02/03 and 15/03 of one
                                                            ' year leave dtInicio at 02/03 and dtFim at 15/03.
                                                            ' The first valid date fills both values.
                                                            If (dtInicio.Year.Equals(1)) Then
                                                                dtInicio = histFiscalizacaoED.dthAbertura
                                                            Else
                                                                If (dtInicio > histFiscalizacaoED.dthAbertura) Then
                                                                    dtInicio = histFiscalizacaoED.dthAbertura
                                                                End If
                                                            End If

                                                            If (dtFim.Year.Equals(1)) Then
                                                                dtFim = histFiscalizacaoED.dthAbertura
                                                            Else
                                                                If (dtFim < histFiscalizacaoED.dthAbertura) Then
                                                                    dtFim = histFiscalizacaoED.dthAbertura
                                                                End If
                                                            End If
                                                        Else
                                                            writer.WriteValue("")
                                                        End If
                                                        writer.WriteEndElement()
                                                        writer.WriteStartElement("nroIntItemFiscalizado")
                                                        writer.WriteValue(histFiscalizacaoED.nroIntItemFiscalizado)
                                                        writer.WriteEndElement()
                                                        writer.WriteStartElement("nroIntItemOrdem")
                                                        ' Only pendency and pointing destinations are
                                                        ' numbered, each with its own counter formatted to
                                                        ' two digits, so the third pendency gives "03". Any
                                                        ' other type leaves the element empty.
                                                        If histFiscalizacaoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                                                            nSeqOrgao += 1
                                                            writer.WriteValue(nSeqOrgao.ToString("00"))
                                                        ElseIf histFiscalizacaoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                                            nSeqIPEM += 1
                                                            writer.WriteValue(nSeqIPEM.ToString("00"))
                                                        End If
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("codGddTipoDestino")
                                                        writer.WriteValue(CInt(histFiscalizacaoED.codGddTipoDestino))
                                                        writer.WriteEndElement()
                                                        writer.WriteStartElement("descrTipoDestino")
                                                        ' Looks up the readable name of the destination type
                                                        ' in the TIPO_DESTINO domain of the shared database
                                                        ' helper.
                                                        writer.WriteValue(CType(goTrataBD, PRD1LibC._GDDtrataBD).DescrDominio("TIPO_DESTINO", histFiscalizacaoED.codGddTipoDestino))
                                                        writer.WriteEndElement()

                                                        ' The prefix comes from the first identifier
                                                        ' present, checked in this order: RENACH form, CRVA
                                                        ' process, CRD NSU, then FPT authorization. If none
                                                        ' is present, descr stays empty.
                                                        If histFiscalizacaoED.formRenachKgid161Cfc <> "" Then
                                                            descr = "RENACH: " & histFiscalizacaoED.formRenachKgid161Cfc
                                                        ElseIf histFiscalizacaoED.nroProcessoKvin80Crva > 0 Then
                                                            descr = "PROCESSO: " & histFiscalizacaoED.nroProcessoKvin80Crva
                                                        ElseIf histFiscalizacaoED.nsuKCrd100Crd > 0 Then
                                                            descr = "PROCESSO: " & histFiscalizacaoED.nsuKCrd100Crd
                                                        ElseIf histFiscalizacaoED.nroAutorizaKvin245Fpt > 0 Then
                                                            descr = "AUTORIZAÇÃO: " & histFiscalizacaoED.nroAutorizaKvin245Fpt
                                                        End If
                                                        ' For a fixed group the prefix is discarded, and the
                                                        ' text becomes group / item / criterion. Otherwise
                                                        ' it becomes prefix / group / criterion, for example
                                                        ' "RENACH: X / Grupo / Critério:". With no prefix
                                                        ' the text begins with " / ".
                                                        If VerificaSeGrupoFixo(histFiscalizacaoED.descricaoNomeGrupo) Then
                                                            descr = String.Concat(histFiscalizacaoED.descricaoNomeGrupo, " / ", histFiscalizacaoED.descricaoItemFiscalizado, " / ", histFiscalizacaoED.descricaoCriterio, ":")

                                                        Else
                                                            descr = String.Concat(descr, " / ", histFiscalizacaoED.descricaoNomeGrupo, " / ", histFiscalizacaoED.descricaoCriterio, ":")
                                                        End If

                                                        writer.WriteStartElement("descrItem")
                                                        writer.WriteValue(descr)
                                                        writer.WriteEndElement()

                                                        writer.WriteStartElement("descrItemObs")
                                                        ' A pendency shows its deadline as dd/MM/yyyy
                                                        ' followed by the description. A pointing shows only
                                                        ' the description, and other types write an empty
                                                        ' element.
                                                        If histFiscalizacaoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                                                            writer.WriteValue("Data Limite: " + histFiscalizacaoED.dthLimitePendencia.ToString("dd/MM/yyyy") + " - " + histFiscalizacaoED.descricao)
                                                        ElseIf histFiscalizacaoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                                            writer.WriteValue(histFiscalizacaoED.descricao)
                                                        End If
                                                        writer.WriteEndElement()
                                                        writer.WriteEndElement()
                                                    End If
                                                Next
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                        End If
                    Catch ex As Exception
                        ' Wraps failures of the history stage with a message that names it.
                        ' Because this sits inside the Using block, the writer is still disposed
                        ' when the exception propagates.
                        Throw New Exception("Ocorreu um erro ao consultar o histórico da fiscalização para o relatório de notificação", ex)
                    End Try

                    Try
                        ' ===============================================
                        '           Consulta os Itens da Fiscalização
                        ' ===============================================
                        Dim fiscalizacaoItensED As New FiscalizacaoWS.fiscalizacaoED
                        Dim propriedadesLista As New DestinoWS.propriedadesLista
                        ' Unlike the per-expediente counters above, these counters cover the whole
                        ' items section. They are handed to each destination builder call.
                        Dim contaOrg As Integer = 0
                        Dim contaIpem As Integer = 0
                        Dim destinoRN = New DestinoWS.DestinoRNImplClient(GetBind(), GetEndpointAddress("Destino"))
                        gSubSetaDadosSessao(destinoRN)

                        fiscalizacaoItensED = fiscalizacaoEDWS

                        If Not fiscalizacaoItensED.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing Then
                            Dim distribuicaoExpedientedED As FiscalizacaoWS.distribuicaoExpedienteED = fiscalizacaoItensED.distribuicaoExpedienteEDOrigemFiscalizacao

                            If Not distribuicaoExpedientedED.expedienteAux Is Nothing Then
                                Dim expedienteED As FiscalizacaoWS.expedienteED = distribuicaoExpedientedED.expedienteAux
                            End If
                        End If

                        ' ===============================================
                        '               Qdo Fisc Online
                        ' ===============================================
                        ' objeto gruposFiscalizados
                        If Not fiscalizacaoItensED.gruposFiscalizados Is Nothing Then
                            For Each gruposFiscalizadosED As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoItensED.gruposFiscalizados

                                For Each itensFiscalizadosED As FiscalizacaoWS.itemFiscalizadoED In gruposFiscalizadosED.itensFiscalizados

                                    ' Walks group, then item, then evaluation. Each evaluation
                                    ' gets a description and one call to a destination builder,
                                    ' even when no criterion field is set and descrItem stays
                                    ' empty.
                                    For Each avaliacaoFiscED As FiscalizacaoWS.avaliacaoED In itensFiscalizadosED.avaliacoes
                                        Dim descrItem As String = ""
                                        ' The first non-zero criterion number decides the format.
                                        ' Credentialed and complaint criteria use group / item /
                                        ' criterion. Habilitation, CRD, vehicle and FPT criteria
                                        ' lead with RENACH, PROCESSO or AUTORIZAÇÃO and the item's
                                        ' identifier. Every format ends with ":" and a line break.
                                        If avaliacaoFiscED.nroIntCritFiscCreden <> 0 Then
                                            descrItem = String.Concat(gruposFiscalizadosED.nomeGrupoFiscalizado, " / ", itensFiscalizadosED.descricao, " / ", avaliacaoFiscED.criterioFiscalizacaoCredenciadoED.descricao, ":" & vbNewLine)
                                        ElseIf avaliacaoFiscED.nroIntCritFiscDenuncia <> 0 Then
                                            If Not avaliacaoFiscED.criterioFiscDenunciaED Is Nothing Then
                                                descrItem = String.Concat(gruposFiscalizadosED.nomeGrupoFiscalizado, " / ", itensFiscalizadosED.descricao, " / ", avaliacaoFiscED.criterioFiscDenunciaED.descricao, ":" & vbNewLine)
                                                ' When the complaint criterion is marked for the
                                                ' inspection report, the text of its report-type
                                                ' destination is added.
                                                If avaliacaoFiscED.criterioFiscDenunciaED.indRelatorioFiscalizacao = "S" Then
                                                    Dim destinoED = New DestinoWS.destinoED()
                                                    destinoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Relatorio
                                                    destinoED.codGddTipoDestinoSpecified = True
                                                    destinoED.nroIntAvaliacao = avaliacaoFiscED.nroIntAvaliacao
                                                    destinoED.nroIntAvaliacaoSpecified = True
                                                    Dim listDestinoED As DestinoWS.destinoED() = destinoRN.lista(destinoED, propriedadesLista)

                                                    If listDestinoED IsNot Nothing Then
                                                        ' The destination text is added only when exactly
                                                        ' one destination is returned and its description is
                                                        ' not empty. No match, or more than one, leaves
                                                        ' descrItem unchanged.
                                                        If listDestinoED.Length = 1 Then
                                                            If listDestinoED(0).descricao <> "" Then
                                                                descrItem = descrItem & vbNewLine & listDestinoED(0).descricao
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        ElseIf avaliacaoFiscED.nroIntCritFiscHab <> 0 Then
                                            descrItem = String.Concat("RENACH: ", itensFiscalizadosED.formRenachKgid161Cfc, " / ", gruposFiscalizadosED.nomeGrupoFiscalizado, " / ", avaliacaoFiscED.habCriterioFiscalizacaoED.descricao, ":" & vbNewLine)
                                        ElseIf avaliacaoFiscED.nroIntCritFiscCrd <> 0 Then
                                            descrItem = String.Concat("PROCESSO: ", CStr(itensFiscalizadosED.nsuKcrd100Crd), " / ", gruposFiscalizadosED.nomeGrupoFiscalizado, " / ", avaliacaoFiscED.crdCriterioFiscalizacaoED.descricao, ":" & vbNewLine)
                                        ElseIf avaliacaoFiscED.nroIntCritFiscVei <> 0 Then
                                            descrItem = String.Concat("PROCESSO: ", CStr(itensFiscalizadosED.nroProcessoKvin80Crva), " /", gruposFiscalizadosED.nomeGrupoFiscalizado, " / ", avaliacaoFiscED.veiCriterioFiscalizacaoED.descricao, ":" & vbNewLine)
                                        ElseIf avaliacaoFiscED.nroIntCritFiscFpt <> 0 Then
                                            descrItem = String.Concat("AUTORIZAÇÃO: ", CStr(itensFiscalizadosED.nroAutorizaKvin245Fpt), " /", gruposFiscalizadosED.nomeGrupoFiscalizado, " / ", avaliacaoFiscED.criterioFiscFptED.descricao, ":" & vbNewLine)

                                        End If
                                        ' The same writer, dates, counters and description are
                                        ' passed to either builder, so the destination rows land
                                        ' in the same XML as the history rows.
                                        If bCargaOnLine Then
                                            MontaDestinoOffLine(writer, avaliacaoFiscED.nroIntAvaliacao, fiscalizacaoItensED, dtInicio, dtFim, itensFiscalizadosED, contaOrg, contaIpem, descrItem)
                                        Else
                                            MontaDestinoOnLine(writer, avaliacaoFiscED.nroIntAvaliacao, fiscalizacaoItensED, dtInicio, dtFim, itensFiscalizadosED, contaOrg, contaIpem, descrItem)
                                        End If
                                    Next
                                Next
                            Next
                        End If
                    Catch ex As Exception
                        Throw New Exception("Ocorreu um erro ao consultar os itens da fiscalização para o relatório de notificação", ex)
                    End Try
                End Using

            Catch ex As Exception
                Throw New Exception("Ocorreu um erro ao popular os itens do relatório de notificação", ex)
            End Try
            ' Builds the emission line as the day, the month name from MonthName for the current
            ' culture, and the year, all taken from today's date.
            SetaFormulaRel(rptDocument, "DATA_EMISSAO", "Porto Alegre, " + Date.Today.Day.ToString() + " de " + MonthName(Date.Today.Month) + " de " + Date.Today.Year.ToString())
            ' If no valid opening date was seen and no builder changed the dates, both stay at
            ' Date.MinValue and the period prints as 01/01/0001 a 01/01/0001.
            SetaFormulaRel(rptDocument, "PERIODO", dtInicio.ToString("dd/MM/yyyy") + " a " + dtFim.ToString("dd/MM/yyyy"))
            SetaFormulaRel(rptDocument, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
            SetaFormulaRel(rptDocument, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
            SetaFormulaRel(rptDocument, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)

            ' By this point the Using block has disposed the writer, which flushes all XML into
            ' msXML, so the report reads the complete document.
            SetaDataSourceXMLRel(rptDocument, msXML, Nothing)

            ' Writes the PDF to the given path, replacing any existing file there if the export
            ' allows it.
            rptDocument.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sArquivoPDF)

            ' Opens the exported PDF with the program associated with that file type. Only the
            ' existence of the file is checked.
            If My.Computer.FileSystem.FileExists(sArquivoPDF) Then
                System.Diagnostics.Process.Start(sArquivoPDF)
            End If

            ' The modal dialog blocks until the user closes it, so the function returns only after
            ' the viewer is dismissed.
            frmRelatorio = New PRD1LibRpt.frmShowRelatorio(rptDocument)
            frmRelatorio.ShowDialog()
        Catch ex As Exception
            ' Every exception ends up here, whether raised directly or wrapped by an inner stage.
            ' It is reported through the shared error handler, and the caller gets False instead
            ' of an exception.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar o relatório de notificação ", ex)
            Return False
        End Try

        ' True means the report was exported and the viewer was closed without error.
        Return True
    End Function

End Module
