Option Strict Off

Imports System.Xml
Imports PRCAFLIB

Partial Module Modulo

    ''' <summary>
    ''' Builds and exports to sArquivoPDF the report that forwards one inspection to internal
    ''' affairs: the forwarding type and remark as formulas, and one "registros" row per history
    ''' entry of the inspection (pendencies, notes, possible infractions). During the online load
    ''' (bCargaOnLine) the rows come from the request being sent; otherwise the inspection is read
    ''' from the service first. As in MontaRelatorioNotificacaoOn, errors go to TrataErro and the
    ''' result is False.
    ''' </summary>
    Public Function MontaRelatorioEncaminhamentoCorregeOn(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED, ByVal sArquivoPDF As String, ByVal bCargaOnLine As Boolean, ByVal tpEncaminhamento As Integer) As Boolean
        Try
            Dim rptDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' Holds the XML rows for the report data source. XmlWriterSettings leaves CloseOutput
            ' at False, so closing the writer at the end of the Using block leaves this stream
            ' open for SetaDataSourceXMLRel.
            Dim msXML As New IO.MemoryStream
            ' Stays empty unless the last forwarding has a remark number above zero, in which case
            ' the OBSERVACAO formula gets that remark.
            Dim sObservacao As String = ""

            ' The template is loaded first because every later SetaFormulaRel and
            ' SetaDataSourceXMLRel call acts on this document.
            SetaCaminhoRel(rptDocument, "CAFRelEncaminCorrege.rpt")

            If Not bCargaOnLine Then
                Dim fiscalizacaoRN As New FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Fiscalizacao"))
                CCafGen.gSubSetaDadosSessao(fiscalizacaoRN)
                ' Only nroIntFiscalizacao of the argument is used. The service result then
                ' replaces the local parameter, which leaves the caller's variable unchanged
                ' because it is passed ByVal.
                Dim fiscalizacaoEDAux As New FiscalizacaoWS.fiscalizacaoED
                fiscalizacaoEDAux.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                ' Without the Specified flag XmlSerializer leaves the Integer out of the request.
                fiscalizacaoEDAux.nroIntFiscalizacaoSpecified = True
                fiscalizacaoEDWS = fiscalizacaoRN.consulta(fiscalizacaoEDAux)
            End If

            ' The remark is the one of the last forwarding, the same one that set tpEncaminhamento.
            If Not fiscalizacaoEDWS.encaminhamentos Is Nothing AndAlso fiscalizacaoEDWS.encaminhamentos.Length > 0 Then
                ' Index Length - 1 picks the last entry, so with three forwardings it reads index
                ' 2.
                Dim encaminhamentoED As FiscalizacaoWS.encaminhamentoED = fiscalizacaoEDWS.encaminhamentos(fiscalizacaoEDWS.encaminhamentos.Length - 1)
                If encaminhamentoED.nroIntObsEncaminhamento > 0 Then
                    sObservacao = New ObsEncaminhamentoRN().Consulta(encaminhamentoED.nroIntObsEncaminhamento).Descricao
                End If
            End If

            Dim xmlWriterSettings As New XmlWriterSettings()
            xmlWriterSettings.Indent = True
            xmlWriterSettings.Encoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
            Using writer As XmlWriter = XmlWriter.Create(msXML, xmlWriterSettings)
                writer.WriteStartDocument()
                writer.WriteStartElement("tabela")
                If Not fiscalizacaoEDWS.historicoFiscalizacao Is Nothing Then
                    For Each histFiscalizacaoED As FiscalizacaoWS.historicoFiscalizacaoED In fiscalizacaoEDWS.historicoFiscalizacao
                        writer.WriteStartElement("registros")
                        writer.WriteElementString("nroIntFiscalizacao", CStr(fiscalizacaoEDWS.nroIntFiscalizacao))
                        ' The sequence is zero-padded to six digits, so year A with sequence 45
                        ' gives "A/000045". PadLeft only pads, so a longer sequence is kept whole.
                        writer.WriteElementString("nroFiscalizacao", histFiscalizacaoED.anoCodFisc & "/" & CStr(histFiscalizacaoED.seqCodFisc).PadLeft(6, "0"c))
                        ' Year 1 marks an unset DateTime, whose default value is the first day of
                        ' year 1. That case prints as an empty string instead of a date.
                        writer.WriteElementString("dthAbertura", IIf(histFiscalizacaoED.dthAbertura.Year.Equals(1), "", histFiscalizacaoED.dthAbertura.ToString("dd/MM/yyyy")))
                        writer.WriteElementString("codGddTipoDestino", CStr(CInt(histFiscalizacaoED.codGddTipoDestino)))
                        writer.WriteElementString("descrTipoDestino", goTrataBD.DescrDominio("TIPO_DESTINO", histFiscalizacaoED.codGddTipoDestino))
                        ' Three descriptions are joined by " / " and end with a colon, for example
                        ' "G / I / C:".
                        writer.WriteElementString("descrItem", String.Concat(histFiscalizacaoED.descricaoNomeGrupo, " / ", histFiscalizacaoED.descricaoItemFiscalizado, " / ", histFiscalizacaoED.descricaoCriterio, ":"))
                        writer.WriteElementString("descrItemObs", histFiscalizacaoED.descricao)
                        writer.WriteEndElement() 'registros
                    Next
                End If
                writer.WriteEndElement() 'tabela
                writer.WriteEndDocument()
            End Using

            ' IIf evaluates both branches. When tpCredenKgid213 is above zero it shows
            ' codClienteKgid200, otherwise docIdentKgid205.
            SetaFormulaRel(rptDocument, "CREDENCIADO", IIf(fiscalizacaoEDWS.tpCredenKgid213 > 0, fiscalizacaoEDWS.codClienteKgid200, fiscalizacaoEDWS.docIdentKgid205))
            SetaFormulaRel(rptDocument, "TIPO_ENCAMINHAMENTO", goTrataBD.DescrDominio("TIPO_ENCAMINHAMENTO", tpEncaminhamento))
            SetaFormulaRel(rptDocument, "OBSERVACAO", sObservacao)
            ' Built from today's date: on day 5 of month 3 it gives ", 5 de ", then MonthName(3)
            ' in the current culture, then " de " and the year.
            SetaFormulaRel(rptDocument, "DATA_EMISSAO", "Porto Alegre, " + Date.Today.Day.ToString() + " de " + MonthName(Date.Today.Month) + " de " + Date.Today.Year.ToString())
            SetaFormulaRel(rptDocument, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
            SetaFormulaRel(rptDocument, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
            SetaFormulaRel(rptDocument, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)

            ' This runs after the Using block, so the writer has already flushed and closed the
            ' tabela element before the stream is read.
            SetaDataSourceXMLRel(rptDocument, msXML, Nothing)

            rptDocument.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sArquivoPDF)
        Catch ex As Exception
            ' Any failure, including a service, remark lookup or export error, is reported through
            ' TrataErro and makes the function return False. The True below is reached only after
            ' ExportToDisk completes.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar o relatório de encaminhamento à corregedoria ", ex)
            Return False
        End Try

        Return True
    End Function

End Module
