' Writes the inspection-history section of an XML document through a caller-supplied XmlWriter, in
' two variants with the same element layout: one reads through HistoricoFiscalizacaoRN and the
' other through the HistoricoFiscalizacao web service client. Each variant gets the inspection
' numbers for a client code, or for a document identity with its UF. For each inspection it writes
' a historico_fisc element holding cod_fisc, data and tipo, then item_hist children for pendências
' followed by apontamentos. When no number list comes back, one fully empty historico_fisc is
' written. Errors go to goGeral.FunGen.TrataErro and the method returns False.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Web.Services.Protocols
Imports System.Reflection
Imports TELLEREN.GDDcolecoesTableAdapters
Imports System.Security.Cryptography
Imports System.Xml
Imports PRD1LibNET.PRD1NET
Imports TELLEREN.AexXMLDatabaseRN
Imports TELLEREN.PontuacaoED
Imports System.ServiceModel
Imports PRD1LibC._GDDtrataBD

Partial Module Modulo

    ''' <summary>
    ''' Local-data variant. The element order written here (cod_fisc, data, tipo, then the item_hist
    ''' children) must match the online variant below, because both fill the same section. The
    ''' writer must already be positioned where historico_fisc elements belong. Returns True when
    ''' every element was written, or False after an exception was reported.
    ''' </summary>
    Private Function MontaHistoricoFiscalizacao(ByRef writer As XmlWriter, ByVal nroIntFiscalizacao As Integer, ByVal fiscalizacaoED As FiscalizacaoED) As Boolean

        Dim historicoFiscalizacaoListED As New List(Of HistoricoFiscalizacaoED)
        Dim historicoFiscalizacaoRN As New HistoricoFiscalizacaoRN
        Dim semRegistrosFisc As Boolean = False
        Dim listaNroIntFiscalizacao As New List(Of Integer)
        Dim historicoFiscalizacaoED As New HistoricoFiscalizacaoED
        Dim grupoFiscalizadoRN As New GrupoFiscalizadoRN
        ' Tracks whether the current inspection produced at least one item_hist. It is reset at
        ' the start of each inspection so that an empty placeholder can be written for that
        ' inspection alone.
        Dim existeItemHist As Boolean = False

        Try


            ' Chooses the lookup key. When the professional type is eDespachante, the history is
            ' searched by document identity and its UF. Otherwise it is searched by the client
            ' code.
            If fiscalizacaoED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                historicoFiscalizacaoListED = historicoFiscalizacaoRN.BuscaHistoricoFiscalizacao(fiscalizacaoED.docIdentKgid205, fiscalizacaoED.ufDocIdentKgid205)
                listaNroIntFiscalizacao = historicoFiscalizacaoRN.BuscaNroFiscalizacoesHistorico(fiscalizacaoED.ufDocIdentKgid205, fiscalizacaoED.docIdentKgid205)

            Else
                historicoFiscalizacaoListED = historicoFiscalizacaoRN.BuscaHistoricoFiscalizacao(fiscalizacaoED.codClienteKgid200)
                listaNroIntFiscalizacao = historicoFiscalizacaoRN.BuscaNroFiscalizacoesHistorico(fiscalizacaoED.codClienteKgid200)
            End If

            Dim pendencia As String
            Dim apontamento As String
            Dim grupoPendencia As String
            Dim grupoApontamento As String

            ' One historico_fisc element per inspection number. The pendência and apontamento
            ' queries below reuse the same key choice for each number.
            For Each nroFiscalizacao As Integer In listaNroIntFiscalizacao
                existeItemHist = False

                ' Loads the header data for this inspection. If the returned record has no
                ' NroIntFiscalizacao, the inspection is skipped and writes no element at all.
                historicoFiscalizacaoED = historicoFiscalizacaoRN.BuscaDadosFiscalizacao(fiscalizacaoED.codClienteKgid200, nroFiscalizacao)

                If historicoFiscalizacaoED.NroIntFiscalizacao.HasValue Then
                    writer.WriteStartElement("historico_fisc")   ' ----------------------   inicia component historico_fisc 

                    writer.WriteStartElement("cod_fisc")
                    ' The cod_fisc value is written as SeqCodApresentacao, with no further
                    ' formatting. The online variant instead builds the code from a year and a
                    ' zero-padded sequence.
                    writer.WriteValue(historicoFiscalizacaoED.SeqCodApresentacao)
                    writer.WriteEndElement()

                    writer.WriteStartElement("data")
                    ' A DateTime that was never set defaults to year 1, so in that case the data
                    ' element is left empty instead of showing that default date.
                    If Not historicoFiscalizacaoED.DthAbertura.Year.Equals(1) Then
                        writer.WriteValue(historicoFiscalizacaoED.DthAbertura.ToString("dd/MM/yyyy"))
                    End If
                    writer.WriteEndElement()
                    Dim tipo As String

                    ' The type text is the TIPO_FISCALIZACAO domain description of the type code.
                    ' When the code is 2, the TIPO_EXPEDIENTE description is appended after " - ",
                    ' giving text of the form "<tipo> - <expediente>".
                    tipo = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", historicoFiscalizacaoED.CodGddTpFiscalizacao)

                    writer.WriteStartElement("tipo")
                    If historicoFiscalizacaoED.CodGddTpFiscalizacao = 2 Then
                        tipo = tipo & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", historicoFiscalizacaoED.CodGddTipoExpediente)
                    End If
                    writer.WriteValue(tipo)
                    writer.WriteEndElement()

                    ' Pendências for this inspection, queried by destination. Professional type 14
                    ' selects the document-identity overload. Any other type selects the
                    ' client-code overload.
                    If fiscalizacaoED.TpProfisKgid206 = 14 Then
                        historicoFiscalizacaoListED = historicoFiscalizacaoRN.BuscaHistoricoPorDestino(fiscalizacaoED.ufDocIdentKgid205, fiscalizacaoED.docIdentKgid205, nroFiscalizacao, _GDDConstantesMTM.GDDTpDestinos.Pendencia)
                    Else
                        historicoFiscalizacaoListED = historicoFiscalizacaoRN.BuscaHistoricoPorDestino(fiscalizacaoED.codClienteKgid200, nroFiscalizacao, _GDDConstantesMTM.GDDTpDestinos.Pendencia)
                    End If

                    ' The loop reuses historicoFiscalizacaoED as its iteration variable, which
                    ' replaces the header record. This is harmless only because cod_fisc, data and
                    ' tipo have already been written above.
                    For Each historicoFiscalizacaoED In historicoFiscalizacaoListED
                        ' Items without a group name are skipped entirely. They do not set
                        ' existeItemHist, so an inspection whose items all lack a group still
                        ' gets the empty placeholder.
                        If historicoFiscalizacaoED.DescricaoNomeGrupo IsNot Nothing Then
                            writer.WriteStartElement("item_hist")   ' ----------------------------------------   inicia component item_hist
                            writer.WriteStartElement("tipo")
                            writer.WriteValue("Pendências")
                            writer.WriteEndElement()
                            grupoPendencia = ""
                            ' The item label starts as the item description, and each later
                            ' non-empty identifier overwrites it. The last match wins:
                            ' authorization beats NSU, NSU beats process number, and process
                            ' number beats RENACH. For example, with a RENACH form filled in and
                            ' NroProcessoKvin80Crva = 123, the label is "PROCESSO: 123".
                            pendencia = historicoFiscalizacaoED.DescricaoItemFisc

                            If Not historicoFiscalizacaoED.FormRenachKgid161Cfc = "" Then
                                pendencia = "RENACH: " & historicoFiscalizacaoED.FormRenachKgid161Cfc
                            End If

                            If historicoFiscalizacaoED.NroProcessoKvin80Crva > 0 Then
                                pendencia = "PROCESSO: " & historicoFiscalizacaoED.NroProcessoKvin80Crva
                            End If

                            If historicoFiscalizacaoED.NsuKcrd100Crd > 0 Then
                                pendencia = "PROCESSO: " & historicoFiscalizacaoED.NsuKcrd100Crd
                            End If

                            If historicoFiscalizacaoED.NroAutorizaKvin245FPT > 0 Then
                                pendencia = "AUTORIZAÇÃO: " & historicoFiscalizacaoED.NroAutorizaKvin245FPT
                            End If

                            ' VerificaSeGrupoFixo decides which part comes first. With group G and
                            ' label L, a fixed group gives "G / L" and any other group gives "L /
                            ' G".
                            If VerificaSeGrupoFixo(historicoFiscalizacaoED.DescricaoNomeGrupo) Then
                                grupoPendencia = historicoFiscalizacaoED.DescricaoNomeGrupo & " / " & pendencia
                            Else
                                grupoPendencia = pendencia & " / " & historicoFiscalizacaoED.DescricaoNomeGrupo

                            End If

                            writer.WriteStartElement("grupo_item")
                            writer.WriteValue(grupoPendencia)
                            writer.WriteEndElement()

                            writer.WriteStartElement("criterio")
                            writer.WriteValue(historicoFiscalizacaoED.DescricaoCriterio)
                            writer.WriteEndElement()

                            writer.WriteStartElement("avaliacao")
                            writer.WriteValue(historicoFiscalizacaoED.DescricaoAvaliacao)
                            writer.WriteEndElement()

                            writer.WriteStartElement("descricao")
                            writer.WriteValue(historicoFiscalizacaoED.Descricao)
                            writer.WriteEndElement()

                            writer.WriteStartElement("data_limite")
                            ' Pendências carry their limit date, formatted as dd/MM/yyyy. Unlike
                            ' apontamentos, they get no situacao element.
                            writer.WriteValue(historicoFiscalizacaoED.DthLimitePendencia.ToString("dd/MM/yyyy"))
                            writer.WriteEndElement()

                            writer.WriteEndElement()    ' ---------------------------------   finaliza o component item_hist
                            ' At least one real item was written, so the empty placeholder for
                            ' this inspection will be skipped.
                            existeItemHist = True
                        End If
                    Next

                    ' Apontamentos are queried the same way, with the same type-14 split, but with
                    ' the Apontamento destination.
                    If fiscalizacaoED.TpProfisKgid206 = 14 Then
                        historicoFiscalizacaoListED = historicoFiscalizacaoRN.BuscaHistoricoPorDestino(fiscalizacaoED.ufDocIdentKgid205, fiscalizacaoED.docIdentKgid205, nroFiscalizacao, _GDDConstantesMTM.GDDTpDestinos.Apontamento)
                    Else
                        historicoFiscalizacaoListED = historicoFiscalizacaoRN.BuscaHistoricoPorDestino(fiscalizacaoED.codClienteKgid200, nroFiscalizacao, _GDDConstantesMTM.GDDTpDestinos.Apontamento)
                    End If

                    ' Items without a group name are skipped here as well, and they do not count
                    ' toward existeItemHist.
                    For Each historicoFiscalizacaoED In historicoFiscalizacaoListED
                        If historicoFiscalizacaoED.DescricaoNomeGrupo IsNot Nothing Then
                            writer.WriteStartElement("item_hist")   ' -----------------------------------------  inicia component item_hist
                            writer.WriteStartElement("tipo")
                            writer.WriteValue("Apontamentos")
                            writer.WriteEndElement()
                            grupoApontamento = ""
                            ' Same label precedence as for pendências: authorization, then NSU,
                            ' then process number, then RENACH, then the item description.
                            apontamento = historicoFiscalizacaoED.DescricaoItemFisc
                            If Not historicoFiscalizacaoED.FormRenachKgid161Cfc = "" Then
                                apontamento = "RENACH: " & historicoFiscalizacaoED.FormRenachKgid161Cfc
                            End If

                            If historicoFiscalizacaoED.NroProcessoKvin80Crva > 0 Then
                                apontamento = "PROCESSO: " & historicoFiscalizacaoED.NroProcessoKvin80Crva
                            End If

                            If historicoFiscalizacaoED.NsuKcrd100Crd > 0 Then
                                apontamento = "PROCESSO: " & historicoFiscalizacaoED.NsuKcrd100Crd
                            End If

                            If historicoFiscalizacaoED.NroAutorizaKvin245FPT > 0 Then
                                apontamento = "AUTORIZAÇÃO: " & historicoFiscalizacaoED.NroAutorizaKvin245FPT
                            End If

                            If VerificaSeGrupoFixo(historicoFiscalizacaoED.DescricaoNomeGrupo) Then
                                grupoApontamento = historicoFiscalizacaoED.DescricaoNomeGrupo & " / " & apontamento
                            Else
                                grupoApontamento = apontamento & " / " & historicoFiscalizacaoED.DescricaoNomeGrupo

                            End If

                            writer.WriteStartElement("grupo_item")
                            writer.WriteValue(grupoApontamento)
                            writer.WriteEndElement()


                            writer.WriteStartElement("criterio")
                            writer.WriteValue(historicoFiscalizacaoED.DescricaoCriterio)
                            writer.WriteEndElement()

                            writer.WriteStartElement("avaliacao")
                            writer.WriteValue(historicoFiscalizacaoED.DescricaoAvaliacao)
                            writer.WriteEndElement()

                            writer.WriteStartElement("descricao")
                            writer.WriteValue(historicoFiscalizacaoED.Descricao)
                            writer.WriteEndElement()

                            ' Apontamentos always get an empty data_limite. They also get an empty
                            ' situacao, which keeps their child list fixed.
                            writer.WriteStartElement("data_limite")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteStartElement("situacao")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteEndElement()   ' ----------------------------------   finaliza o component item_hist
                            existeItemHist = True
                        End If
                    Next
                    ' No pendência or apontamento was written for this inspection. One item_hist
                    ' with every child empty keeps each historico_fisc containing at least one
                    ' item_hist.
                    If existeItemHist = False Then
                        writer.WriteStartElement("item_hist")
                        writer.WriteStartElement("tipo")
                        writer.WriteValue("")
                        writer.WriteEndElement()

                        writer.WriteStartElement("grupo_item")
                        writer.WriteValue("")
                        writer.WriteEndElement()


                        writer.WriteStartElement("criterio")
                        writer.WriteValue("")
                        writer.WriteEndElement()

                        writer.WriteStartElement("avaliacao")
                        writer.WriteValue("")
                        writer.WriteEndElement()

                        writer.WriteStartElement("descricao")
                        writer.WriteValue("")
                        writer.WriteEndElement()

                        writer.WriteStartElement("data_limite")
                        writer.WriteValue("")
                        writer.WriteEndElement()

                        writer.WriteStartElement("situacao")
                        writer.WriteValue("")
                        writer.WriteEndElement()
                        writer.WriteEndElement()
                    End If
                    ' Closes the historico_fisc opened for this inspection. The item_hist elements
                    ' above must already be closed, or the nesting would shift.
                    writer.WriteEndElement()    ' ------------------------------------------   finaliza o component historico_fisc
                End If
            Next

            ' A fully empty historico_fisc is written only when the number list itself is empty.
            ' If the list has numbers but every inspection is skipped by the HasValue check,
            ' nothing is written for this section.
            If listaNroIntFiscalizacao.Count = 0 Then
                writer.WriteStartElement("historico_fisc")

                writer.WriteStartElement("cod_fisc")
                writer.WriteEndElement()

                writer.WriteStartElement("data")
                writer.WriteEndElement()

                writer.WriteStartElement("tipo")
                writer.WriteEndElement()

                writer.WriteStartElement("item_hist")
                writer.WriteStartElement("tipo")
                writer.WriteEndElement()

                writer.WriteStartElement("grupo_item")
                writer.WriteEndElement()


                writer.WriteStartElement("criterio")
                writer.WriteEndElement()

                writer.WriteStartElement("avaliacao")
                writer.WriteEndElement()

                writer.WriteStartElement("descricao")
                writer.WriteEndElement()

                writer.WriteStartElement("data_limite")
                writer.WriteEndElement()

                writer.WriteStartElement("situacao")
                writer.WriteEndElement()

                ' The first close ends the item_hist and the second ends the historico_fisc opened
                ' at the start of this block.
                writer.WriteEndElement()

                writer.WriteEndElement()
            End If

        Catch ex As Exception
            ' Any failure during the queries or the writing is reported here. Elements already
            ' written stay in the writer, and the caller sees only the False result.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de histórico", ex)
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Web-service variant. It has the same output layout as MontaHistoricoFiscalizacao, but the
    ''' data comes from the HistoricoFiscalizacao service. One filter object is changed between
    ''' calls to pick the inspection and the destination.
    ''' </summary>
    Private Function MontaHistoricoFiscalizacaoOnline(ByRef writer As XmlWriter, ByVal nroIntFiscalizacao As Integer, ByVal fiscalizacaoED As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim listaNroIntFiscalizacao() As Integer
        ' The client is built from the shared binding and the endpoint registered as
        ' "HistoricoFiscalizacao". It is closed in the Finally block on both the success path and
        ' the error path.
        Dim wsHistFisc As New PRCAFLIB.HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("HistoricoFiscalizacao"))
        Dim propriedadesLista As New PRCAFLIB.HistoricoFiscalizacaoWS.propriedadesLista
        Dim historicoFiscalizacaoED As New PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
        Dim grupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim existeItemHist As Boolean = False

        ' Session data is applied before the Try block, so an exception here reaches the caller
        ' directly. In that case it is neither reported through TrataErro nor followed by
        ' FechaCliente.
        gSubSetaDadosSessao(wsHistFisc)
        Try


            ' A professional type of 0 filters by client code. Any other type filters by document
            ' identity and its UF. Only the chosen fields are set on the filter.
            If fiscalizacaoED.tpProfisKgid206 = 0 Then
                historicoFiscalizacaoED.codClienteKgid200 = fiscalizacaoED.codClienteKgid200
            Else
                historicoFiscalizacaoED.docIdentKgid205 = fiscalizacaoED.docIdentKgid205
                historicoFiscalizacaoED.ufDocIdentKgid205 = fiscalizacaoED.ufDocIdentKgid205
            End If

            ' Returns the distinct inspection numbers for the filter. A Nothing result leads to
            ' the empty placeholder in the Else branch. An empty array writes no historico_fisc at
            ' all.
            listaNroIntFiscalizacao = wsHistFisc.getNroFiscalizacaoDistinct(historicoFiscalizacaoED)

            If Not IsNothing(listaNroIntFiscalizacao) Then
                For Each nroFiscalizacao As Integer In listaNroIntFiscalizacao
                    existeItemHist = False

                    ' The filter is narrowed to this inspection number. The Specified flags tell
                    ' the serializer to send the optional values.
                    historicoFiscalizacaoED.nroIntFiscalizacao = nroFiscalizacao
                    historicoFiscalizacaoED.nroIntFiscalizacaoSpecified = True
                    ' The previous iteration left the destination set to Apontamento. Clearing its
                    ' Specified flag lets this first query return the inspection's entries without
                    ' a destination filter.
                    historicoFiscalizacaoED.codGddTipoDestinoSpecified = False

                    Dim temAposFinalLista() As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
                    ' This unfiltered result supplies the header fields from its first entry. When
                    ' it is Nothing, the inspection writes no historico_fisc.
                    temAposFinalLista = wsHistFisc.lista(historicoFiscalizacaoED, propriedadesLista)

                    Dim pendencia As String

                    Dim historicoPendenciasLista() As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
                    If Not temAposFinalLista Is Nothing Then
                        ' Second query on the same filter object, now restricted to the Pendencia
                        ' destination.
                        historicoFiscalizacaoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia
                        historicoFiscalizacaoED.codGddTipoDestinoSpecified = True
                        historicoFiscalizacaoED.nroIntFiscalizacao = nroFiscalizacao
                        historicoFiscalizacaoED.nroIntFiscalizacaoSpecified = True
                        historicoPendenciasLista = wsHistFisc.lista(historicoFiscalizacaoED, propriedadesLista)

                        Dim apontamento As String

                        Dim historicoApontamentosLista() As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
                        ' Third query, switching the same filter to the Apontamento destination.
                        ' Both item lists are fetched before any element of this inspection is
                        ' written.
                        historicoFiscalizacaoED.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento
                        historicoFiscalizacaoED.codGddTipoDestinoSpecified = True
                        historicoFiscalizacaoED.nroIntFiscalizacao = nroFiscalizacao
                        historicoFiscalizacaoED.nroIntFiscalizacaoSpecified = True
                        historicoApontamentosLista = wsHistFisc.lista(historicoFiscalizacaoED, propriedadesLista)

                        writer.WriteStartElement("historico_fisc")   ' ----------------------   inicia component historico_fisc 

                        writer.WriteStartElement("cod_fisc")
                        ' The code is the year, a slash and the sequence left-padded with zeros to
                        ' six digits. For example, sequence 42 becomes "000042" after the year and
                        ' the slash.
                        writer.WriteValue((temAposFinalLista(0).anoCodFisc.ToString + "/" + temAposFinalLista(0).seqCodFisc.ToString.PadLeft(6, "0"c)))
                        writer.WriteEndElement()

                        writer.WriteStartElement("data")
                        ' As in the local variant, a year of 1 means the DateTime was never set,
                        ' so the data element stays empty.
                        If Not temAposFinalLista(0).dthAbertura.Year.Equals(1) Then
                            writer.WriteValue(temAposFinalLista(0).dthAbertura.ToString("dd/MM/yyyy"))
                        End If
                        writer.WriteEndElement()
                        Dim tipo As String

                        ' Same type text rule as the local variant. Code 2 appends the
                        ' TIPO_EXPEDIENTE description after " - ".
                        tipo = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", temAposFinalLista(0).codGddTipoFiscalizacao)

                        writer.WriteStartElement("tipo")
                        If temAposFinalLista(0).codGddTipoFiscalizacao = 2 Then
                            tipo = tipo & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", temAposFinalLista(0).codGddTipoExpediente)
                        End If
                        writer.WriteValue(tipo)
                        writer.WriteEndElement()


                        ' When the service returns Nothing for pendências, this section is
                        ' skipped. If apontamentos are also absent, existeItemHist stays False
                        ' and the placeholder is written.
                        If Not historicoPendenciasLista Is Nothing Then
                            ' Here existeItemHist is set for every returned entry, with no check
                            ' on the group name, so any non-empty list suppresses the placeholder.
                            For Each pendenciaED As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED In historicoPendenciasLista
                                existeItemHist = True
                                writer.WriteStartElement("item_hist")   ' ----------------------------------------   inicia component item_hist
                                writer.WriteStartElement("tipo")
                                writer.WriteValue("Pendências")
                                writer.WriteEndElement()
                                Dim grupoPendencia = ""
                                ' The label keeps the same precedence as the local variant, with
                                ' the last non-empty identifier winning. For example, an entry
                                ' with nroAutorizaKvin245Fpt = 7 and a RENACH form gets
                                ' "AUTORIZAÇÃO: 7".
                                pendencia = pendenciaED.descricaoItemFiscalizado

                                If Not pendenciaED.formRenachKgid161Cfc = "" Then
                                    pendencia = "RENACH: " & pendenciaED.formRenachKgid161Cfc
                                End If

                                If pendenciaED.nroProcessoKvin80Crva > 0 Then
                                    pendencia = "PROCESSO: " & pendenciaED.nroProcessoKvin80Crva
                                End If

                                If pendenciaED.nsuKCrd100Crd > 0 Then
                                    pendencia = "PROCESSO: " & pendenciaED.nsuKCrd100Crd
                                End If

                                If pendenciaED.nroAutorizaKvin245Fpt > 0 Then
                                    pendencia = "AUTORIZAÇÃO: " & pendenciaED.nroAutorizaKvin245Fpt
                                End If

                                ' Fixed groups put the group name first. Other groups put it after
                                ' the label, separated by " / ".
                                If VerificaSeGrupoFixo(pendenciaED.descricaoNomeGrupo) Then
                                    grupoPendencia = pendenciaED.descricaoNomeGrupo & " / " & pendencia
                                Else
                                    grupoPendencia = pendencia & " / " & pendenciaED.descricaoNomeGrupo

                                End If

                                writer.WriteStartElement("grupo_item")
                                writer.WriteValue(grupoPendencia)
                                writer.WriteEndElement()

                                writer.WriteStartElement("criterio")
                                writer.WriteValue(pendenciaED.descricaoCriterio)
                                writer.WriteEndElement()

                                writer.WriteStartElement("avaliacao")
                                writer.WriteValue(pendenciaED.descricaoAvaliacao)
                                writer.WriteEndElement()

                                writer.WriteStartElement("descricao")
                                writer.WriteValue(pendenciaED.descricao)
                                writer.WriteEndElement()

                                writer.WriteStartElement("data_limite")
                                ' Only pendências carry a limit date and have no situacao element,
                                ' mirroring the local variant.
                                writer.WriteValue(pendenciaED.dthLimitePendencia.ToString("dd/MM/yyyy"))
                                writer.WriteEndElement()

                                writer.WriteEndElement()
                                ' ---------------------------------   finaliza o component item_hist


                            Next
                        End If
                        ' A Nothing apontamento list is skipped, just as pendências are above.
                        If Not historicoApontamentosLista Is Nothing Then

                            For Each apontamentoED As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED In historicoApontamentosLista
                                existeItemHist = True
                                writer.WriteStartElement("item_hist")   ' -----------------------------------------  inicia component item_hist
                                writer.WriteStartElement("tipo")
                                writer.WriteValue("Apontamentos")
                                writer.WriteEndElement()
                                Dim grupoApontamento = ""
                                ' The label is built with the same overwrite order as for
                                ' pendências.
                                apontamento = apontamentoED.descricaoItemFiscalizado
                                If Not apontamentoED.formRenachKgid161Cfc = "" Then
                                    apontamento = "RENACH: " & apontamentoED.formRenachKgid161Cfc
                                End If

                                If apontamentoED.nroProcessoKvin80Crva > 0 Then
                                    apontamento = "PROCESSO: " & apontamentoED.nroProcessoKvin80Crva
                                End If

                                If apontamentoED.nsuKCrd100Crd > 0 Then
                                    apontamento = "PROCESSO: " & apontamentoED.nsuKCrd100Crd
                                End If

                                If apontamentoED.nroAutorizaKvin245Fpt > 0 Then
                                    apontamento = "AUTORIZAÇÃO: " & apontamentoED.nroAutorizaKvin245Fpt
                                End If

                                ' Group and label order follow the same VerificaSeGrupoFixo rule.
                                If VerificaSeGrupoFixo(apontamentoED.descricaoNomeGrupo) Then
                                    grupoApontamento = apontamentoED.descricaoNomeGrupo & " / " & apontamento
                                Else
                                    grupoApontamento = apontamento & " / " & apontamentoED.descricaoNomeGrupo

                                End If


                                writer.WriteStartElement("grupo_item")
                                writer.WriteValue(grupoApontamento)
                                writer.WriteEndElement()

                                writer.WriteStartElement("criterio")
                                writer.WriteValue(apontamentoED.descricaoCriterio)
                                writer.WriteEndElement()

                                writer.WriteStartElement("avaliacao")
                                writer.WriteValue(apontamentoED.descricaoAvaliacao)
                                writer.WriteEndElement()

                                writer.WriteStartElement("descricao")
                                writer.WriteValue(apontamentoED.descricao)
                                writer.WriteEndElement()

                                ' Apontamentos get empty data_limite and situacao elements,
                                ' matching the local variant's layout.
                                writer.WriteStartElement("data_limite")
                                writer.WriteValue("")
                                writer.WriteEndElement()

                                writer.WriteStartElement("situacao")
                                writer.WriteValue("")
                                writer.WriteEndElement()

                                writer.WriteEndElement()

                            Next
                        End If

                        ' Both lists were Nothing or empty, so one empty item_hist keeps the
                        ' historico_fisc from being written without items.
                        If existeItemHist = False Then
                            writer.WriteStartElement("item_hist")
                            writer.WriteStartElement("tipo")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteStartElement("grupo_item")
                            writer.WriteValue("")
                            writer.WriteEndElement()


                            writer.WriteStartElement("criterio")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteStartElement("avaliacao")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteStartElement("descricao")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteStartElement("data_limite")
                            writer.WriteValue("")
                            writer.WriteEndElement()

                            writer.WriteStartElement("situacao")
                            writer.WriteValue("")
                            writer.WriteEndElement()
                            writer.WriteEndElement()
                        End If
                        ' Closes this inspection's historico_fisc. It is written only when the
                        ' header query returned data.
                        writer.WriteEndElement()   ' ------------------------------------------   finaliza o component historico_fisc

                    End If

                Next
            Else
                ' The service returned no number list, so one historico_fisc with all children
                ' empty is written, nested exactly like the local variant's placeholder.
                writer.WriteStartElement("historico_fisc")

                writer.WriteStartElement("cod_fisc")
                writer.WriteEndElement()

                writer.WriteStartElement("data")
                writer.WriteEndElement()

                writer.WriteStartElement("tipo")
                writer.WriteEndElement()

                writer.WriteStartElement("item_hist")
                writer.WriteStartElement("tipo")
                writer.WriteEndElement()

                writer.WriteStartElement("grupo_item")
                writer.WriteEndElement()


                writer.WriteStartElement("criterio")
                writer.WriteEndElement()

                writer.WriteStartElement("avaliacao")
                writer.WriteEndElement()

                writer.WriteStartElement("descricao")
                writer.WriteEndElement()

                writer.WriteStartElement("data_limite")
                writer.WriteEndElement()

                writer.WriteStartElement("situacao")
                writer.WriteEndElement()

                writer.WriteEndElement()

                writer.WriteEndElement()

            End If

        Catch ex As Exception
            ' Service or writer failures are reported and turned into a False result. The Finally
            ' block still closes the client.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a sessão de histórico ", ex)
            Return False
        Finally
            ' Runs after both the normal return and the Return False in Catch, so the client is
            ' always closed once the Try block has been entered.
            FechaCliente(wsHistFisc)
        End Try
        ' Reached only when no exception occurred inside the Try block.
        Return True

    End Function

End Module
