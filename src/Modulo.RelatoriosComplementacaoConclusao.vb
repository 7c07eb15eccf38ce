' Builds two Crystal Reports PDFs for an inspection: one listing the complements added after it
' was closed, and one for its conclusion. Each function gathers data from web service clients,
' sets report formulas, exports the report to a PDF file, uploads that file base64-encoded through
' the FiscalizacaoPdf service, and then shows it in a modal viewer. Every client is created with
' GetBind/GetEndpointAddress and must get session data through gSubSetaDadosSessao before its
' first call. Both reports also take the logged client, operator and municipality from
' goGeral.MTM.pMTM, and any failure is rethrown to the caller.
Imports PRCAFLIB
Imports PRD1LibNET
Imports PRD1LibRpt
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.ServiceModel
Imports System.Web
Partial Module Modulo
    ''' <summary>
    ''' Fetches every complement of the inspection and turns each one into report rows. A complement
    ''' with media gets one row per media item, carrying the decoded image and Campo4 "S". A
    ''' complement without media gets a single row with Campo4 "N". For example, a complement with 3
    ''' media items yields 3 rows that repeat the same date, user and note. The function then
    ''' exports the report, uploads it, and shows it only when bShowForm is True.
    ''' </summary>
    Public Function MontaRelatorioComplementacao(ByVal nroIntFiscalizacao As Integer, ByVal codAnoSeqFisc As String, Optional ByVal bShowForm As Boolean = True)
        Try
            Dim lisComplementacaoRel As List(Of RelProcessosED) = New List(Of RelProcessosED)
            ' All three clients are created before the inner Try, so the Finally at the end closes
            ' them whether or not the report is produced.
            Dim BindingMidia As MidiaWS.MidiaRNImplClient = New MidiaWS.MidiaRNImplClient(GetBind, GetEndpointAddress("Midia"))
            Dim BindingInfraPdf As FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient = New FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoPdf"))
            Dim BindingComplementacaoFisc As ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient = New ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(GetBind, GetEndpointAddress("ComplementacaoFisc"))
            Try
            Dim filtroComplementacaoED As ComplementacaoFiscalizacaoWS.complementacaoFiscED = New ComplementacaoFiscalizacaoWS.complementacaoFiscED
            Dim propLista As ComplementacaoFiscalizacaoWS.propriedadesLista = New ComplementacaoFiscalizacaoWS.propriedadesLista
            Dim propListaMidia As MidiaWS.propriedadesLista = New MidiaWS.propriedadesLista
            gSubSetaDadosSessao(BindingMidia)
            gSubSetaDadosSessao(BindingInfraPdf)
            ' The temp name is keyed by the inspection number, for example 57 gives
            ' "~CAFReComplementacao-57.pdf" in the temp folder. Any leftover file is deleted so
            ' the export writes a fresh one.
            Dim sArquivoComplementacao As String = CCafGen.PastaTemp() & "~CAFReComplementacao-" & nroIntFiscalizacao & ".pdf"
            If File.Exists(sArquivoComplementacao) Then
                Kill(sArquivoComplementacao)
            End If
            Dim midiaED As ComplementacaoFiscalizacaoWS.midiaED = New ComplementacaoFiscalizacaoWS.midiaED
            Dim listaEnvolvidos As List(Of String) = New List(Of String)
            filtroComplementacaoED.nroIntFiscalizacao = nroIntFiscalizacao
            ' The proxy only sends nroIntFiscalizacao when its Specified flag is True. Without it,
            ' the filter would go out without the inspection number.
            filtroComplementacaoED.nroIntFiscalizacaoSpecified = True

            gSubSetaDadosSessao(BindingComplementacaoFisc)
            Dim complementacaoED As ComplementacaoFiscalizacaoWS.complementacaoFiscED() = BindingComplementacaoFisc.lista(filtroComplementacaoED, propLista)

            ' If the service returns Nothing, no rows and no user names are collected. The report
            ' is still exported and uploaded with an empty data source and no coordinator names.
            If complementacaoED IsNot Nothing Then

                For Each complementacao As ComplementacaoFiscalizacaoWS.complementacaoFiscED In complementacaoED

                    If complementacao.midia IsNot Nothing Then
                        ' A separate media client is opened for each complement that has media.
                        ' Its own Finally closes it even if a lookup or decode fails partway
                        ' through the loop.
                        Dim BindingMidiaBlob As MidiaWS.MidiaRNImplClient = New MidiaWS.MidiaRNImplClient(PRCAFLIB.CCafGen.GetBind(), PRCAFLIB.CCafGen.GetEndpointAddress("Midia"))
                        PRCAFLIB.CCafGen.gSubSetaDadosSessao(BindingMidiaBlob)
                        Try
                        For Each midia As ComplementacaoFiscalizacaoWS.midiaED In complementacao.midia
                            Dim midiaBlobED As MidiaWS.midiaED = New MidiaWS.midiaED
                            midiaBlobED.nroIntMidia = midia.nroIntMidia
                            midiaBlobED.nroIntMidiaSpecified = True
                            ' The lookup returns the record whose blobMidiaW holds base64 content.
                            ' If that text is not valid base64, FromBase64String throws and the
                            ' whole report is abandoned through the outer handler.
                            midiaBlobED = BindingMidiaBlob.consulta(midiaBlobED)
                            Dim objComplementacaoRel As RelProcessosED = New RelProcessosED
                            objComplementacaoRel.Campo1 = complementacao.dthInclusao
                            objComplementacaoRel.Campo2 = complementacao.nomeUsuario
                            objComplementacaoRel.Campo3 = complementacao.observacao
                            objComplementacaoRel.Campo4 = "S"
                            objComplementacaoRel.Imagem1 = Convert.FromBase64String(midiaBlobED.blobMidiaW)
                            lisComplementacaoRel.Add(objComplementacaoRel)
                        Next
                        Finally
                            FechaCliente(BindingMidiaBlob)
                        End Try
                    Else
                        Dim objComplementacaoRel As RelProcessosED = New RelProcessosED
                        objComplementacaoRel.Campo1 = complementacao.dthInclusao
                        objComplementacaoRel.Campo2 = complementacao.nomeUsuario
                        objComplementacaoRel.Campo3 = complementacao.observacao
                        objComplementacaoRel.Campo4 = "N"
                        lisComplementacaoRel.Add(objComplementacaoRel)
                    End If

                    ' Collects distinct user names in first-seen order. List.Contains also matches
                    ' Nothing, so a missing name is stored once and later skipped by the IsNot
                    ' Nothing checks.
                    If Not listaEnvolvidos.Contains(complementacao.nomeUsuario) Then
                        listaEnvolvidos.Add(complementacao.nomeUsuario)
                    End If
                Next
            End If

            Dim sTexto = "Após o encerramento da fiscalização " & codAnoSeqFisc & " foram incluídos os complementos listados abaixo."

            Dim report As ReportDocument = New ReportDocument
            Try
            SetaCaminhoRel(report, "CAFRelFiscComplementacao.rpt")
            SetaDataSourceRel(report, "TELLEREN_RelProcessosED", lisComplementacaoRel)

            ' Coordinator formulas are set only when there are exactly one or two distinct users.
            ' For example, users A, B, A give [A, B], so COORD1=A and COORD2=B. Users A, B, C
            ' leave both formulas unset.
            If listaEnvolvidos.Count = 1 Then
                If listaEnvolvidos.Item(0) IsNot Nothing Then
                    SetaFormulaRel(report, "NOME_COORD1", listaEnvolvidos.Item(0))
                End If
            ElseIf listaEnvolvidos.Count = 2 Then
                If listaEnvolvidos.Item(0) IsNot Nothing Then
                    SetaFormulaRel(report, "NOME_COORD1", listaEnvolvidos.Item(0))
                End If
                If listaEnvolvidos.Item(1) IsNot Nothing Then
                    SetaFormulaRel(report, "NOME_COORD2", listaEnvolvidos.Item(1))
                End If
            End If
            SetaFormulaRel(report, "COD_FISC", codAnoSeqFisc)
            SetaFormulaRel(report, "TEXTO", sTexto)
            SetaFormulaRel(report, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
            SetaFormulaRel(report, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
            SetaFormulaRel(report, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)
            ' The export must finish before ConvertFileToBase64 reads the same path below.
            report.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sArquivoComplementacao)

            Dim pdfED As FiscalizacaoPdfWS.fiscalizacaoPdfED = New FiscalizacaoPdfWS.fiscalizacaoPdfED
            pdfED.nroIntFiscalizacao = nroIntFiscalizacao
            pdfED.nroIntFiscalizacaoSpecified = True
            pdfED.tpRelatorio = enTipoRelatorio.Complementacao
            pdfED.tpRelatorioSpecified = True
            ' The stored name drops the temp prefix, for example "CAFRelComplementacao-57.pdf",
            ' and the same string is also sent as caminhoArquivo.
            pdfED.nomeArquivo = "CAFRelComplementacao-" & nroIntFiscalizacao & ".pdf"
            pdfED.caminhoArquivo = pdfED.nomeArquivo
            pdfED.arquivoPdfW = ConvertFileToBase64(sArquivoComplementacao)
            BindingInfraPdf.inclui(pdfED)
            If bShowForm Then

                ' The viewer receives the same ReportDocument and opens modally. The Finally that
                ' closes and disposes the report therefore runs only after the dialog is
                ' dismissed.
                Dim FormRelatorio = New frmShowRelatorio(report)
                FormRelatorio.ShowDialog()
            End If
            Finally
                report.Close()
                report.Dispose()
            End Try
            Finally
                FechaCliente(BindingMidia)
                FechaCliente(BindingInfraPdf)
                FechaCliente(BindingComplementacaoFisc)
            End Try
        Catch ex As Exception
            ' By the time the exception reaches here, the inner Finally blocks have already closed
            ' the report and all three clients.
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Sets the formulas from the parameters, then reads the inspection to choose up to two
    ''' inspector names according to its type. It exports to the caller-supplied sArquivoPDF,
    ''' uploads the file as "CAFRelFiscConc-&lt;number&gt;.pdf" with report type code 8, and always
    ''' opens the viewer.
    ''' </summary>
    Public Function MontaRelatorioConclusao(ByVal sCreden As String, ByVal sCidade As String, _
                                     ByVal sSPD As String, ByVal sDescricao As String, _
                                     ByVal sSeqCodFisc As String, ByVal iNroIntFisc As Integer, _
                                     ByVal sArquivoPDF As String)

        Try
            Dim report As ReportDocument = New ReportDocument
            Dim ms As MemoryStream = New System.IO.MemoryStream
            '============================================
            ' CONCLUSÃO
            '============================================
            SetaCaminhoRel(report, "CAFRelFiscConclusao.rpt")
            Dim bindingConclusaoFiscalizacao As ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImplClient = New ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Fiscalizacao"))
            SetaFormulaRel(report, "COD_FISC", sSeqCodFisc)
            SetaFormulaRel(report, "TEXTO", sDescricao)
            SetaFormulaRel(report, "CREDENCIADO", sCreden)
            SetaFormulaRel(report, "CIDADE", sCidade)
            SetaFormulaRel(report, "SPD", sSPD)
            SetaFormulaRel(report, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
            SetaFormulaRel(report, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
            SetaFormulaRel(report, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)

            Dim Binding As FiscalizacaoWS.FiscalizacaoRNImplClient = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(Binding)
            Dim listaFiscais As List(Of FiscalizacaoWS.fiscalED) = New List(Of FiscalizacaoWS.fiscalED)
            Dim nomeEquipe As String = ""

            ' The inspection is read by its internal number. Its type code, team, origin
            ' distribution and auxiliary inspector decide which names reach FISCAL1 and FISCAL2.
            Dim fiscED As FiscalizacaoWS.fiscalizacaoED = Binding.consulta(New FiscalizacaoWS.fiscalizacaoED With {.nroIntFiscalizacaoSpecified = True, .nroIntFiscalizacao = iNroIntFisc})

            ' Type 1 reads the first two members of the inspection's team; a one-member team gives
            ' only the first. Types other than 1 and 2 leave the list empty.
            If fiscED.codGddTipoFiscalizacao = 1 Then
                'Tipo FISCALIZAÇÃO
                listaFiscais.Add(fiscED.equipeED.equipeFiscal(0).fiscalED)
                ' Only the first two team members are read; any further members of the team never
                ' reach the list.
                If fiscED.equipeED.equipeFiscal.Length > 1 Then listaFiscais.Add(fiscED.equipeED.equipeFiscal(1).fiscalED)
            ElseIf fiscED.codGddTipoFiscalizacao = 2 Then
                'TIPO MDF-e...
                If fiscED.distribuicaoExpedienteEDOrigemFiscalizacao IsNot Nothing Then
                    ' For type 2, names can come from the origin distribution's team and from its
                    ' individual inspector. Team members are added first, then the titular, then
                    ' the auxiliary, and the report shows only the first two entries. For example,
                    ' a two-member team plus a titular gives three entries, and the titular is not
                    ' printed.
                    Dim distExpEDOrig As FiscalizacaoWS.distribuicaoExpedienteED = fiscED.distribuicaoExpedienteEDOrigemFiscalizacao
                    Dim nroIntFiscal As Integer = distExpEDOrig.nroIntFiscal
                    Dim nroIntEquipe As Integer = distExpEDOrig.nroIntEquipe

                    If nroIntEquipe > 0 Then
                        'Se tiver Equipe...
                        If distExpEDOrig.equipeED IsNot Nothing Then
                            nomeEquipe = distExpEDOrig.equipeED.descricao
                            listaFiscais.Add(distExpEDOrig.equipeED.equipeFiscal(0).fiscalED)
                            If distExpEDOrig.equipeED.equipeFiscal.Length > 1 Then listaFiscais.Add(distExpEDOrig.equipeED.equipeFiscal(1).fiscalED)
                        Else
                            'Consultar Equipe e carregar os 2 fiscais
                            Dim bindingEquipe As EquipeWS.EquipeRNImplClient = New EquipeWS.EquipeRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Equipe"))
                            Dim equipeED As EquipeWS.equipeED = New EquipeWS.equipeED
                            CCafGen.gSubSetaDadosSessao(bindingEquipe)
                            ' When the origin distribution carries no team object, the team number
                            ' for the lookup is read from the first expedient's
                            ' distribuicaoExpedienteDevolNull.
                            equipeED.nroIntEquipe = fiscED.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe
                            equipeED.nroIntEquipeSpecified = True
                            equipeED = bindingEquipe.consulta(equipeED)
                            If equipeED IsNot Nothing Then
                                nomeEquipe = equipeED.descricao
                                Dim fiscalArray1 As FiscalizacaoWS.fiscalED = New FiscalizacaoWS.fiscalED
                                Dim fiscalArray2 As FiscalizacaoWS.fiscalED = New FiscalizacaoWS.fiscalED
                                ' Team members come back as EquipeWS types, but the list holds
                                ' FiscalizacaoWS.fiscalED. Each member is therefore passed with a
                                ' new FiscalizacaoWS.fiscalED to CFunGen.ClonarObjeto before it is
                                ' added, and the second member only when the team has more than
                                ' one.
                                CFunGen.ClonarObjeto(fiscalArray1, equipeED.equipeFiscal(0).fiscalED)
                                If equipeED.equipeFiscal.Length > 1 Then CFunGen.ClonarObjeto(fiscalArray2, equipeED.equipeFiscal(1).fiscalED)
                                listaFiscais.Add(fiscalArray1)
                                If equipeED.equipeFiscal.Length > 1 Then listaFiscais.Add(fiscalArray2)
                            End If
                        End If
                    End If

                    If nroIntFiscal > 0 Then
                        ' For this one client, the titular and auxiliary lookups are skipped
                        ' entirely. The same check below also blanks both inspector formulas for
                        ' that client.
                        If goGeral.MTM.pMTM.Cliente.Equals("OBTATO") Then
                            'Órgão pede para não exibir o fiscal

                        Else
                            ' The titular comes from FiscalRN in PRCAFLIB. Only its number and
                            ' name are copied, because the report reads nothing but nomeFiscal.
                            Dim fiscalTitular As PRCAFLIB.FiscalED = New PRCAFLIB.FiscalRN().Consulta(distExpEDOrig.nroIntFiscal)
                            Dim fiscalTitularArray As FiscalizacaoWS.fiscalED = New FiscalizacaoWS.fiscalED
                            fiscalTitularArray.nroIntFiscal = fiscalTitular.NroIntFiscal
                            fiscalTitularArray.nomeFiscal = fiscalTitular.NomeFiscal
                            listaFiscais.Add(fiscalTitularArray)
                            ' The auxiliary inspector is taken from the inspection record itself
                            ' and is added only in this branch, after the titular.
                            If fiscED.nroIntFiscalAuxiliar > 0 Then
                                Dim fiscalAuxiliar As PRCAFLIB.FiscalED = New PRCAFLIB.FiscalRN().Consulta(fiscED.nroIntFiscalAuxiliar)
                                Dim fiscalAuxiliarArray As FiscalizacaoWS.fiscalED = New FiscalizacaoWS.fiscalED
                                fiscalAuxiliarArray.nroIntFiscal = fiscalAuxiliar.NroIntFiscal
                                fiscalAuxiliarArray.nomeFiscal = fiscalAuxiliar.NomeFiscal
                                listaFiscais.Add(fiscalAuxiliarArray)
                            End If
                        End If
                    End If
                End If
            End If

            ' For this client, FISCAL1 and FISCAL2 are set to empty strings whatever the list
            ' holds.
            If goGeral.MTM.pMTM.Cliente.Equals("OBTATO") Then
                SetaFormulaRel(report, "FISCAL1", "")
                SetaFormulaRel(report, "FISCAL2", "")
            Else
                If listaFiscais.Count >= 1 Then
                    SetaFormulaRel(report, "FISCAL1", listaFiscais.Item(0).nomeFiscal)
                End If


                ' FISCAL2 is filled when the list holds two or more names. With one entry it is
                ' blank, and FISCAL1 shows only the first name.
                If listaFiscais.Count >= 2 Then
                    SetaFormulaRel(report, "FISCAL2", listaFiscais.Item(1).nomeFiscal)
                Else
                    SetaFormulaRel(report, "FISCAL2", "")
                End If
            End If


            ' The export writes the caller's path, which is then read back for the upload, so it
            ' must finish first.
            report.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, sArquivoPDF)

            Dim BindingPDF As FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient = New FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoPdf"))
            gSubSetaDadosSessao(BindingPDF)

            Dim pdfED As FiscalizacaoPdfWS.fiscalizacaoPdfED = New FiscalizacaoPdfWS.fiscalizacaoPdfED
            pdfED = New FiscalizacaoPdfWS.fiscalizacaoPdfED
            pdfED.nroIntFiscalizacao = iNroIntFisc
            pdfED.nroIntFiscalizacaoSpecified = True
            pdfED.tpRelatorio = 8
            pdfED.tpRelatorioSpecified = True
            pdfED.nomeArquivo = "CAFRelFiscConc-" & iNroIntFisc & ".pdf"
            pdfED.caminhoArquivo = pdfED.nomeArquivo
            pdfED.arquivoPdfW = ConvertFileToBase64(sArquivoPDF)
            BindingPDF.inclui((pdfED))

            Dim FormRelatorio = New frmShowRelatorio(report)
            FormRelatorio.ShowDialog()

        Catch Ex As Exception
            ' Any failure in building, exporting or uploading the report reaches the caller here.
            Throw Ex
        End Try
    End Function

End Module
