' Writes Pendencia and Apontamento destination records into a caller-supplied XmlWriter, as one
' registros element per record. MontaDestinoFiscalizacaoON walks the groups, items and avaliações
' of one fiscalização and builds a header text for each avaliação. It then passes that avaliação
' to MontaDestinoOffLine, which reads the local DestinoRN store, or to MontaDestinoOnLine, which
' calls the Destino service. MontaDestinoExpedienteON writes records taken from the
' HistoricoFiscalizacao service for the origin fiscalização of each expediente. All four methods
' share the ByRef dDataInicial/dDataFinal pair, which they widen to the earliest and latest
' opening date written, with Year 1 meaning unset. Each registros element is opened and closed
' within one loop pass, so the writer's depth is the same on return.
Imports System.Xml
Imports PRD1LibC
Imports PRCAFLIB.FiscalizacaoWS
Imports System.ServiceModel
Imports PRD1LibC._GDDtrataBD
Partial Module Modulo


    ''' <summary>
    ''' Reads the destinos of one avaliação from the local DestinoRN store and writes one registros
    ''' element for each Pendencia or Apontamento record. The dates and the two counters are ByRef
    ''' accumulators owned by the caller, so numbering and the date range continue across calls.
    ''' descricao is written unchanged as descrItem for every record of this avaliação.
    ''' </summary>
    Private Function MontaDestinoOffLine(ByRef writer As XmlWriter,
                                        ByVal nroIntAvaliacao As Integer,
                                        ByVal itensFiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED,
                                        ByRef dDataInicial As Date,
                                        ByRef dDataFinal As Date,
                                        ByVal itemEDWS As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED,
                                        ByRef iCountPendencias As Integer,
                                        ByRef iCountApontamentos As Integer,
                                        ByVal descricao As String)

        Dim destinoOffLine As New DestinoED
        Dim destinoOffBD As New DestinoRN
        Dim destinoOffList As New List(Of DestinoED)

        Try

            ' A Nothing result writes nothing and leaves the dates and counters untouched, the
            ' same outcome as an empty list.
            destinoOffList = destinoOffBD.Lista(nroIntAvaliacao)

            If destinoOffList IsNot Nothing Then

                For Each destinoOffLine In destinoOffList

                    ' Or evaluates both sides. Any other CodGddTipoDestino, such as a Relatorio
                    ' record, produces no element and advances no counter.
                    If destinoOffLine.CodGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Or destinoOffLine.CodGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then

                        ' The child order here (nroIntFiscalizacao, nroFiscalizacao, dthAbertura,
                        ' nroIntItemFiscalizado, nroIntItemOrdem, codGddTipoDestino,
                        ' descrTipoDestino, descrItem, descrItemObs) is repeated in the other two
                        ' writers and should be kept in step with them.
                        writer.WriteStartElement("registros")
                        writer.WriteStartElement("nroIntFiscalizacao")
                        writer.WriteValue(itensFiscalizacao.nroIntFiscalizacao)
                        writer.WriteEndElement()
                        writer.WriteStartElement("nroFiscalizacao")
                        ' The sequence is left-padded to six digits. For example, seqCodFisc 42
                        ' with anoCodFisc A gives "A/000042", and a sequence already longer than
                        ' six digits is left as is.
                        writer.WriteValue(itensFiscalizacao.anoCodFisc & "/" & itensFiscalizacao.seqCodFisc.ToString.PadLeft(6, "0"))
                        writer.WriteEndElement()
                        writer.WriteStartElement("dthAbertura")
                        ' Year 1 is the default Date value and is read as "no opening date". In
                        ' that case the element is written with no text and the date range is left
                        ' unchanged.
                        If itensFiscalizacao.dthAbertura.Year <> 1 Then
                            writer.WriteValue(itensFiscalizacao.dthAbertura.ToString("dd/MM/yyyy"))
                            ' The range is widened as a min/max. The first dated record sets both
                            ' ends. If a later record opens earlier, only dDataInicial moves back,
                            ' and if it opens later, only dDataFinal moves forward. Because these
                            ' are ByRef, the range covers every record written by every call.
                            If dDataInicial.Year = 1 Then
                                dDataInicial = itensFiscalizacao.dthAbertura
                            Else
                                If dDataInicial > itensFiscalizacao.dthAbertura Then
                                    dDataInicial = itensFiscalizacao.dthAbertura
                                End If
                            End If
                            If dDataFinal.Year = 1 Then
                                dDataFinal = itensFiscalizacao.dthAbertura
                            Else
                                If itensFiscalizacao.dthAbertura > dDataFinal Then
                                    dDataFinal = itensFiscalizacao.dthAbertura
                                End If
                            End If
                        Else
                            ' Writing an empty string keeps dthAbertura present with no text, so
                            ' the element layout stays the same.
                            writer.WriteValue("")
                        End If
                        writer.WriteEndElement()
                        writer.WriteStartElement("nroIntItemFiscalizado")
                        writer.WriteValue(itemEDWS.nroIntItemFiscalizado)
                        writer.WriteEndElement()
                        writer.WriteStartElement("nroIntItemOrdem")
                        ' The counter is incremented before it is formatted, so the first
                        ' Pendencia is "01". "00" sets a minimum of two digits: a counter of 9
                        ' becomes 10, written "10", and 99 becomes "100". Pendencias and
                        ' Apontamentos are numbered independently.
                        If destinoOffLine.CodGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                            iCountPendencias += 1
                            writer.WriteValue(iCountPendencias.ToString("00"))
                        Else
                            If destinoOffLine.CodGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                iCountApontamentos += 1
                                writer.WriteValue(iCountApontamentos.ToString("00"))
                            End If
                        End If
                        writer.WriteEndElement()
                        writer.WriteStartElement("codGddTipoDestino")
                        writer.WriteValue(destinoOffLine.CodGddTipoDestino)
                        writer.WriteEndElement()
                        writer.WriteStartElement("descrTipoDestino")
                        writer.WriteValue(goTrataBD.DescrDominio("TIPO_DESTINO", destinoOffLine.CodGddTipoDestino))
                        writer.WriteEndElement()
                        writer.WriteStartElement("descrItem")
                        ' The same caller-built header goes into every record of this avaliação.
                        ' It may be an empty string when no criterion matched in the caller.
                        writer.WriteValue(descricao)
                        writer.WriteEndElement()
                        writer.WriteStartElement("descrItemObs")
                        If destinoOffLine.CodGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                            ' DthLimitePendencia.ToString has no format here, so the text uses the
                            ' current culture's general date-time format, including the time. The
                            ' online writers use dd/MM/yyyy instead.
                            writer.WriteValue("Data Limite: " & destinoOffLine.DthLimitePendencia.ToString & " - " & destinoOffLine.Descricao)
                        Else
                            If destinoOffLine.CodGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                writer.WriteValue(destinoOffLine.Descricao)
                            End If
                        End If
                        writer.WriteEndElement()
                        ' Closes registros. Every WriteStartElement above is matched, including
                        ' the branches where nroIntItemOrdem or descrItemObs gets no value.
                        writer.WriteEndElement()

                    End If

                Next

            End If

        Catch ex As Exception
            ' The exception propagates to the caller. Earlier registros elements remain in the
            ' writer, and the current one may be partly written.
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Produces the same registros output as MontaDestinoOffLine, but reads the avaliação's
    ''' destinos from the Destino web service. The date handling and counter rules are the same, and
    ''' the pending deadline is formatted dd/MM/yyyy.
    ''' </summary>
    Private Function MontaDestinoOnLine(ByRef writer As XmlWriter,
                                        ByVal nroIntAvaliacao As Integer,
                                        ByVal itensFiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED,
                                        ByRef dDataInicial As Date,
                                        ByRef dDataFinal As Date,
                                        ByVal itemEDWS As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED,
                                        ByRef iCountPendencias As Integer,
                                        ByRef iCountApontamentos As Integer,
                                        ByVal descricao As String)

        Dim destinoWS As DestinoWS.destinoED
        Dim destinoWSLista() As DestinoWS.destinoED

        ' The binding and the "Destino" endpoint address come from GetBind and GetEndpointAddress.
        ' The client is closed by FechaCliente in the Finally block on every path out of the Try.
        Dim rnDestinoWS As New DestinoWS.DestinoRNImplClient(GetBind, GetEndpointAddress("Destino"))

        Dim propListaWS As New DestinoWS.propriedadesLista

        Try
            ' Session data is applied to the client before its first call.
            gSubSetaDadosSessao(rnDestinoWS)

            ' Only nroIntAvaliacao is set on the filter. Its Specified flag must be True because
            ' the generated proxy serializes a value-type field only when its Specified companion
            ' is True; without it the query would not be restricted to this avaliação.
            destinoWS = New DestinoWS.destinoED
            destinoWS.nroIntAvaliacao = nroIntAvaliacao
            destinoWS.nroIntAvaliacaoSpecified = True

            ' propListaWS is passed with its defaults. A Nothing result writes nothing.
            destinoWSLista = rnDestinoWS.lista(destinoWS, propListaWS)

            If Not destinoWSLista Is Nothing Then
                For Each destinoWS In destinoWSLista

                    ' The same two-kind filter as the offline writer: records of any other type
                    ' are skipped without output.
                    If destinoWS.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Or destinoWS.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then

                        writer.WriteStartElement("registros")
                        writer.WriteStartElement("nroIntFiscalizacao")
                        writer.WriteValue(itensFiscalizacao.nroIntFiscalizacao)
                        writer.WriteEndElement()
                        writer.WriteStartElement("nroFiscalizacao")
                        ' Same six-digit padding of the sequence as in the offline writer.
                        writer.WriteValue(itensFiscalizacao.anoCodFisc & "/" & itensFiscalizacao.seqCodFisc.ToString.PadLeft(6, "0"))
                        writer.WriteEndElement()
                        writer.WriteStartElement("dthAbertura")
                        ' Year 1 means no opening date: the element gets no text and the shared
                        ' date range is not touched.
                        If itensFiscalizacao.dthAbertura.Year <> 1 Then
                            writer.WriteValue(itensFiscalizacao.dthAbertura.ToString("dd/MM/yyyy"))
                            If dDataInicial.Year = 1 Then
                                dDataInicial = itensFiscalizacao.dthAbertura
                            Else
                                If dDataInicial > itensFiscalizacao.dthAbertura Then
                                    dDataInicial = itensFiscalizacao.dthAbertura
                                End If
                            End If
                            If dDataFinal.Year = 1 Then
                                dDataFinal = itensFiscalizacao.dthAbertura
                            Else
                                If itensFiscalizacao.dthAbertura > dDataFinal Then
                                    dDataFinal = itensFiscalizacao.dthAbertura
                                End If
                            End If
                        Else
                            writer.WriteValue("")
                        End If
                        writer.WriteEndElement()
                        writer.WriteStartElement("nroIntItemFiscalizado")
                        writer.WriteValue(itemEDWS.nroIntItemFiscalizado)
                        writer.WriteEndElement()
                        writer.WriteStartElement("nroIntItemOrdem")
                        ' The shared ByRef counter continues from wherever the previous avaliação
                        ' left it.
                        If destinoWS.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                            iCountPendencias += 1
                            writer.WriteValue(iCountPendencias.ToString("00"))
                        Else
                            If destinoWS.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                iCountApontamentos += 1
                                writer.WriteValue(iCountApontamentos.ToString("00"))
                            End If
                        End If
                        writer.WriteEndElement()
                        writer.WriteStartElement("codGddTipoDestino")
                        writer.WriteValue(destinoWS.codGddTipoDestino)
                        writer.WriteEndElement()
                        writer.WriteStartElement("descrTipoDestino")
                        writer.WriteValue(goTrataBD.DescrDominio("TIPO_DESTINO", destinoWS.codGddTipoDestino))
                        writer.WriteEndElement()
                        writer.WriteStartElement("descrItem")
                        writer.WriteValue(descricao)
                        writer.WriteEndElement()
                        writer.WriteStartElement("descrItemObs")
                        If destinoWS.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                            ' Here the deadline is formatted dd/MM/yyyy, so only the date appears
                            ' before " - " and the description.
                            writer.WriteValue("Data Limite: " & destinoWS.dthLimitePendencia.ToString("dd/MM/yyyy") & " - " & destinoWS.descricao)
                        Else
                            If destinoWS.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                writer.WriteValue(destinoWS.descricao)
                            End If
                        End If
                        writer.WriteEndElement()
                        writer.WriteEndElement()
                    End If
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' The client is closed whether the listing succeeded or threw.
            FechaCliente(rnDestinoWS)
        End Try

    End Function

    ''' <summary>
    ''' For each expediente linked to the fiscalização, reads the HistoricoFiscalizacao records of
    ''' the expediente's origin fiscalização and writes them as registros. The fiscalização number,
    ''' opening date and item come from each history record, not from fiscalizacaoEDWS. The counters
    ''' are local and restart at zero for every expediente. Only the date range is shared with the
    ''' caller.
    ''' </summary>
    Private Function MontaDestinoExpedienteON(ByRef writer As Xml.XmlWriter,
                                            ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED,
                                            ByRef dDataInicial As Date,
                                            ByRef dDataFinal As Date)

        Dim destinoEDWS As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
        Dim propListaWS As PRCAFLIB.HistoricoFiscalizacaoWS.propriedadesLista
        Dim histOnLineRNWS As PRCAFLIB.HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient

        Dim destinoEDWSLista() As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
        Dim destinoRetorno As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED

        Dim expedSUS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoExpedienteED

        Dim iCountPendencias As Integer
        Dim iCountApontamentos As Integer
        Dim iTipoDestino As Integer

        Dim strItemFisc As String

        Try
            ' One filter object serves every query in this method, so a field set for an earlier
            ' query stays set unless cleared, as codGddTipoDestino is before each case file's check.
            destinoEDWS = New PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
            propListaWS = New PRCAFLIB.HistoricoFiscalizacaoWS.propriedadesLista
            ' The client is created inside the Try, so the Finally block closes it on every path.
            histOnLineRNWS = New PRCAFLIB.HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(GetBind, _
                                                                GetEndpointAddress("HistoricoFiscalizacao"))

            gSubSetaDadosSessao(histOnLineRNWS)

            ' With no expediente list, nothing is written. Entries whose expedienteED is Nothing
            ' are skipped.
            If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then

                For Each expedSUS In fiscalizacaoEDWS.fiscalizacaoExpedienteED

                    If Not expedSUS.expedienteED Is Nothing Then

                        ' Numbering restarts here, so each expediente's records begin again at
                        ' "01".
                        iCountPendencias = 0
                        iCountApontamentos = 0

                        destinoEDWS.nroIntFiscalizacao = expedSUS.expedienteED.nroIntFiscalizacaoOrigem
                        destinoEDWS.nroIntFiscalizacaoSpecified = True

                        ' The first query has no type filter. Its rows are never written; a
                        ' Nothing result skips both typed queries below for this expediente.
                        destinoEDWS.codGddTipoDestinoSpecified = False
                        destinoEDWSLista = histOnLineRNWS.lista(destinoEDWS, propListaWS)

                        If Not destinoEDWSLista Is Nothing Then

                            ' Type codes 1 and then 2 are queried separately, so all records of
                            ' code 1 for this expediente are written before those of code 2. The
                            ' filter is fully reset on each pass.
                            For iTipoDestino = 1 To 2

                                destinoEDWS.codGddTipoDestino = iTipoDestino
                                destinoEDWS.codGddTipoDestinoSpecified = True
                                destinoEDWS.nroIntFiscalizacao = expedSUS.expedienteED.nroIntFiscalizacaoOrigem
                                destinoEDWS.nroIntFiscalizacaoSpecified = True
                                destinoEDWSLista = histOnLineRNWS.lista(destinoEDWS, propListaWS)

                                If Not destinoEDWSLista Is Nothing Then

                                    For Each destinoRetorno In destinoEDWSLista

                                        ' Records flagged indNaoExibirHistorico produce no element
                                        ' and do not advance either counter.
                                        If Not destinoRetorno.indNaoExibirHistorico Then

                                            strItemFisc = ""

                                            writer.WriteStartElement("registros")
                                            writer.WriteStartElement("nroIntFiscalizacao")
                                            writer.WriteValue(destinoRetorno.nroIntFiscalizacao)
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("nroFiscalizacao")
                                            writer.WriteValue(destinoRetorno.anoCodFisc & "/" & destinoRetorno.seqCodFisc.ToString.PadLeft(6, "0"))
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("dthAbertura")
                                            ' Same Year 1 rule: no text, and the date range is
                                            ' unchanged.
                                            If destinoRetorno.dthAbertura.Year <> 1 Then
                                                writer.WriteValue(destinoRetorno.dthAbertura.ToString("dd/MM/yyyy"))
                                                If dDataInicial.Year = 1 Then
                                                    dDataInicial = destinoRetorno.dthAbertura
                                                Else
                                                    If dDataInicial > destinoRetorno.dthAbertura Then
                                                        dDataInicial = destinoRetorno.dthAbertura
                                                    End If
                                                End If
                                                If dDataFinal.Year = 1 Then
                                                    dDataFinal = destinoRetorno.dthAbertura
                                                Else
                                                    If destinoRetorno.dthAbertura > dDataFinal Then
                                                        dDataFinal = destinoRetorno.dthAbertura
                                                    End If
                                                End If
                                            Else
                                                writer.WriteValue("")
                                            End If
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("nroIntItemFiscalizado")
                                            writer.WriteValue(destinoRetorno.nroIntItemFiscalizado)
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("nroIntItemOrdem")
                                            ' A counter advances only when the record's code
                                            ' equals the Pendencia or Apontamento constant.
                                            ' Otherwise nroIntItemOrdem is written with no text.
                                            If destinoRetorno.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                                                iCountPendencias += 1
                                                writer.WriteValue(iCountPendencias.ToString("00"))
                                            Else
                                                If destinoRetorno.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                                    iCountApontamentos += 1
                                                    writer.WriteValue(iCountApontamentos.ToString("00"))
                                                End If
                                            End If
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("codGddTipoDestino")
                                            writer.WriteValue(destinoRetorno.codGddTipoDestino)
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("descrTipoDestino")
                                            writer.WriteValue(goTrataBD.DescrDominio("TIPO_DESTINO", destinoRetorno.codGddTipoDestino))
                                            writer.WriteEndElement()
                                            ' The first identifier present wins, in the order
                                            ' RENACH, vehicle process, Crd process, authorization.
                                            ' VB's <> treats a Nothing string as "", so a Nothing
                                            ' RENACH falls through. For example, an empty RENACH,
                                            ' nroProcessoKvin80Crva 0 and nsuKCrd100Crd 55 give
                                            ' "PROCESSO: 55".
                                            If destinoRetorno.formRenachKgid161Cfc <> "" Then
                                                strItemFisc = "RENACH: " & destinoRetorno.formRenachKgid161Cfc
                                            ElseIf destinoRetorno.nroProcessoKvin80Crva > 0 Then
                                                strItemFisc = "PROCESSO: " & destinoRetorno.nroProcessoKvin80Crva
                                            ElseIf destinoRetorno.nsuKCrd100Crd > 0 Then
                                                strItemFisc = "PROCESSO: " & destinoRetorno.nsuKCrd100Crd
                                            ElseIf destinoRetorno.nroAutorizaKvin245Fpt > 0 Then
                                                strItemFisc = "AUTORIZAÇÃO: " & destinoRetorno.nroAutorizaKvin245Fpt
                                            End If

                                            ' When VerificaSeGrupoFixo is True, the identifier
                                            ' prefix is discarded and replaced by group / item /
                                            ' criterion. Otherwise the prefix is kept and followed
                                            ' by group / criterion, giving for example "PROCESSO:
                                            ' 55 / G / C:". When no identifier matched, the text
                                            ' starts with " / ".
                                            If VerificaSeGrupoFixo(destinoRetorno.descricaoNomeGrupo) Then
                                                strItemFisc = destinoRetorno.descricaoNomeGrupo & " / " & _
                                                            destinoRetorno.descricaoItemFiscalizado & " / " & _
                                                            destinoRetorno.descricaoCriterio & ":"
                                            Else
                                                strItemFisc = strItemFisc & " / " & _
                                                            destinoRetorno.descricaoNomeGrupo & " / " & _
                                                            destinoRetorno.descricaoCriterio & ":"
                                            End If
                                            writer.WriteStartElement("descrItem")
                                            writer.WriteValue(strItemFisc)
                                            writer.WriteEndElement()
                                            writer.WriteStartElement("descrItemObs")
                                            If destinoRetorno.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Pendencia Then
                                                ' The deadline is formatted dd/MM/yyyy, matching the
                                                ' online writer.
                                                writer.WriteValue("Data Limite: " & destinoRetorno.dthLimitePendencia.ToString("dd/MM/yyyy") & " - " & destinoRetorno.descricao)
                                            Else
                                                If destinoRetorno.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Apontamento Then
                                                    writer.WriteValue(destinoRetorno.descricao)
                                                End If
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
            Throw ex
        Finally
            ' The history client is closed whether the loop finished or threw.
            FechaCliente(histOnLineRNWS)
        End Try

    End Function

    ''' <summary>
    ''' Walks every group, item and avaliação of the fiscalização, builds a header for each
    ''' avaliação, and delegates the writing of its Pendencia and Apontamento records. The counters
    ''' start at zero once, here, and are passed ByRef, so numbering runs across all groups and
    ''' items of the fiscalização. Local data is used only when bCargaOnline and bFiscAtual are both
    ''' True; every other combination queries the service.
    ''' </summary>
    Private Function MontaDestinoFiscalizacaoON(ByRef writer As XmlWriter, _
                                                    ByVal itensFiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, _
                                                    ByRef dDataInicial As Date, _
                                                    ByRef dDataFinal As Date, _
                                                    ByVal bCargaOnline As Boolean, _
                                                    ByVal bFiscAtual As Boolean)
        Dim destino As DestinoWS.destinoED
        Dim distExped As PRCAFLIB.FiscalizacaoWS.distribuicaoExpedienteED
        Dim expedientFisc As PRCAFLIB.FiscalizacaoWS.expedienteED
        Dim iCountPendencias As Integer
        Dim iCountApontamentos As Integer
        Dim destinoCol() As DestinoWS.destinoED
        Dim propLista As DestinoWS.propriedadesLista
        Dim rnDestino As DestinoWS.DestinoRNImplClient

        Dim chaveGrupoFisc As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED
        Dim itemFiscalizado As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED
        Dim avaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED
        Dim descricao As String

        Try
            destino = New DestinoWS.destinoED
            ' This client is used here only for the Relatorio lookup on denúncia criteria.
            ' MontaDestinoOnLine opens its own Destino client.
            rnDestino = New DestinoWS.DestinoRNImplClient(PRCAFLIB.CCafGen.GetBind, _
                                                            PRCAFLIB.CCafGen.GetEndpointAddress("Destino"))
            propLista = New DestinoWS.propriedadesLista()
            iCountPendencias = 0
            iCountApontamentos = 0

            PRCAFLIB.CCafGen.gSubSetaDadosSessao(rnDestino)

            If Not itensFiscalizacao.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing Then
                distExped = itensFiscalizacao.distribuicaoExpedienteEDOrigemFiscalizacao
                If Not distExped.expedienteAux Is Nothing Then
                    expedientFisc = distExped.expedienteAux
                End If
            End If
            ' Only gruposFiscalizados is checked for Nothing. A group's itensFiscalizados or an
            ' item's avaliacoes must be non-Nothing, since For Each over Nothing throws and the
            ' exception propagates through the Catch.
            If Not itensFiscalizacao.gruposFiscalizados Is Nothing Then
                For Each chaveGrupoFisc In itensFiscalizacao.gruposFiscalizados
                    For Each itemFiscalizado In chaveGrupoFisc.itensFiscalizados
                        For Each avaliacao In itemFiscalizado.avaliacoes
                            ' Reset for each avaliação. If none of the criterion ids below is
                            ' non-zero, the header stays empty and that avaliação's records carry
                            ' an empty descrItem.
                            descricao = ""
                            'descricao de grupo
                            If avaliacao.nroIntCritFiscCreden <> 0 Then
                                descricao = chaveGrupoFisc.nomeGrupoFiscalizado & " / " & itemFiscalizado.descricao & " / " & avaliacao.criterioFiscalizacaoCredenciadoED.descricao & ":" & vbCrLf
                                'Denuncia
                            ElseIf avaliacao.nroIntCritFiscDenuncia <> 0 Then
                                If Not avaliacao.criterioFiscDenunciaED Is Nothing Then
                                    ' The Relatorio lookup runs only when the flag is exactly "S".
                                    If avaliacao.criterioFiscDenunciaED.indRelatorioFiscalizacao = "S" Then
                                        ' A fresh filter is built each time, so nothing from an
                                        ' earlier lookup carries over.
                                        destino = New DestinoWS.destinoED
                                        destino.codGddTipoDestino = _GDDConstantesMTM.GDDTpDestinos.Relatorio
                                        destino.codGddTipoDestinoSpecified = True
                                        destino.nroIntAvaliacao = avaliacao.nroIntAvaliacao
                                        destino.nroIntAvaliacaoSpecified = True
                                        destinoCol = rnDestino.lista(destino, propLista)
                                        If Not destinoCol Is Nothing Then
                                            ' The Relatorio text is used only when exactly one
                                            ' record matches and its descricao is non-empty. No
                                            ' match or several matches add nothing.
                                            If destinoCol.Length = 1 Then
                                                If destinoCol(0).descricao <> "" Then
                                                    descricao = descricao & vbCrLf & destinoCol(0).descricao
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                                ' The header is prepended after the extra text was built. That
                                ' text was appended to an empty string with a leading CrLf, giving
                                ' "header:" CrLf CrLf text. Without a criterioFiscDenunciaED the
                                ' header has an empty criterion description.
                                descricao = chaveGrupoFisc.nomeGrupoFiscalizado & " / " & itemFiscalizado.descricao & " / " & If(avaliacao.criterioFiscDenunciaED Is Nothing, "", avaliacao.criterioFiscDenunciaED.descricao) & ":" & vbCrLf & descricao
                                'HABILITACAO
                            ElseIf avaliacao.nroIntCritFiscHab <> 0 Then
                                ' The prefix and criterion come from the item and the avaliação's
                                ' habilitação criterion. A Nothing habCriterioFiscalizacaoED
                                ' throws here.
                                descricao = "RENACH: " & itemFiscalizado.formRenachKgid161Cfc & " / " & chaveGrupoFisc.nomeGrupoFiscalizado & " / " & avaliacao.habCriterioFiscalizacaoED.descricao & ":" & vbCrLf
                                'Processo
                            ElseIf avaliacao.nroIntCritFiscCrd <> 0 Then
                                ' Uses the item's Crd NSU as the process number, together with the
                                ' Crd criterion text.
                                descricao = "PROCESSO: " & itemFiscalizado.nsuKcrd100Crd & " / " & chaveGrupoFisc.nomeGrupoFiscalizado & " / " & avaliacao.crdCriterioFiscalizacaoED.descricao & ":" & vbCrLf
                                'processo de veiculo
                            ElseIf avaliacao.nroIntCritFiscVei <> 0 Then
                                ' Uses the item's vehicle process number, together with the
                                ' vehicle criterion text.
                                descricao = "PROCESSO: " & itemFiscalizado.nroProcessoKvin80Crva & " /" & chaveGrupoFisc.nomeGrupoFiscalizado & " / " & avaliacao.veiCriterioFiscalizacaoED.descricao & ":" & vbCrLf
                                'Permissionario
                            ElseIf avaliacao.nroIntCritFiscFpt <> 0 Then
                                ' Uses the item's authorization number, together with the Fpt
                                ' criterion text.
                                descricao = "AUTORIZAÇÃO: " & itemFiscalizado.nroAutorizaKvin245Fpt & " /" & chaveGrupoFisc.nomeGrupoFiscalizado & " / " & avaliacao.criterioFiscFptED.descricao & ":" & vbCrLf
                            End If

                            ' Both flags are Boolean, so the non-short-circuit And gives the plain
                            ' conjunction. The counters and dates are passed ByRef, so the
                            ' callee's increments and range changes carry into the next avaliação.
                            If bCargaOnline And bFiscAtual Then
                                MontaDestinoOffLine(writer, avaliacao.nroIntAvaliacao, itensFiscalizacao, dDataInicial, dDataFinal, itemFiscalizado, iCountPendencias, iCountApontamentos, descricao)
                            Else
                                MontaDestinoOnLine(writer, avaliacao.nroIntAvaliacao, itensFiscalizacao, dDataInicial, dDataFinal, itemFiscalizado, iCountPendencias, iCountApontamentos, descricao)
                            End If
                        Next
                    Next
                Next
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' rnDestino is closed whether the walk finished or threw.
            FechaCliente(rnDestino)
        End Try

    End Function

End Module
