' Builds the offline "possible infractions" report for one inspection and shows it, optionally
' after exporting it to PDF. The main function reads the inspection, the accredited party and the
' inspected groups. For each group it walks the items and their evaluations and turns each
' infraction destination of a qualifying evaluation into a report row. It then fills the report
' formulas (closing date, situation, inspection type, accredited name, inspectors, team,
' responsible person and the summary text) and hands the document to the viewer form. A separate
' helper scales an image to fit a fixed-size bitmap, centred on a white background.
Imports PRD1LibC.CFunGen
Imports PRD1LibNET.CFunGen
Imports TELLEREN.NrosUteis
Imports TELLEREN.HashTabUteis
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports PRD1LibC
Imports PRCAFLIB
Imports PRCAFLIB.GlobalVariables
Imports PRD1LibNET
Imports PRD1LibRpt
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports PRD1LibC._GDDtrataBD


Partial Module Modulo

    ''' <summary>
    ''' Returns True once the viewer has been opened. On any error, TrataErro is called and the
    ''' function returns the Boolean default, False. An empty sArquivoPdf means show only. Otherwise
    ''' the PDF is written first and the viewer is shown modally. conn and transaction reach only
    ''' the inspection lookup; every other query here takes only the inspection number.
    ''' </summary>
    Public Function MontaRelatorioPossiveisInfracoesOff(nroIntFisc As Integer, nomeResponsavel As String, funcaoResponsavel As String, respPresente As String, _
                                           sArquivoPdf As String, Optional conn As OleDbConnection = Nothing, Optional transaction As OleDbTransaction = Nothing) As Boolean

        ' Once a viewer form has been created with this document, the form holds it, so the outer
        ' error handler closes and disposes it only when no viewer exists yet.
        Dim ReportDoc As New ReportDocument
        Dim viewerCriado As Boolean = False
        Try
            Dim nomeEquipe As String

            Dim parcelaPreencher As String
            ' Declared without a value, so it stays Nothing when the inspection type is 1 or no
            ' dossier is found. The checks that fill TIPO_FISC and choose the type 2 team and
            ' inspectors both depend on that.
            Dim Exptpexped As ExpedienteED
            Dim avalRN As AvaliacaoRN
            Dim critCREDEN As CriterioFiscCredenED
            Dim avalVei As CafCriterioFiscalizacaoVeiRN
            Dim avalCRD As CafCriterioFiscalizacaoCrdRN
            Dim avalHAB As CafCriterioFiscalizacaoHabRN
            Dim dadosCredenciado As DadosCredenciadoED
            Dim credenRN As DadosCredenciadoRN
            Dim critCRD As CriterioFiscalizacaoCrdED
            Dim critHAB As criterioFiscalizacaoHabED
            Dim critVEI As criterioFiscalizacaoVeiED
            Dim avalCREDEN As CriterioFiscCredenRN
            Dim critEXT As CriterioFiscDenunED
            Dim avalEXT As CriterioFiscDenunRN
            Dim destinoRN As DestinoRN
            Dim itemFiscalizadoRN As ItemFiscalizadoRN
            Dim grupoFiscalizadoRN As GrupoFiscalizadoRN
            Dim listaGrupoFiscalizado As New List(Of GrupoFiscalizadoED)
            Dim listaItemFiscalizado As New List(Of ItemFiscalizadoED)
            Dim listaAvaliacao As List(Of AvaliacaoED)
            Dim listaDestino As List(Of DestinoED)
            Dim listaExpTpexped As List(Of ExpedienteED)
            Dim listaFiscais As List(Of FiscalED)
            ' Collects one row per infraction destination. Its count also decides which summary
            ' sentence goes into TEXTO.
            Dim listaOcorrencia As New List(Of RelProcessosED)
            Dim relProcessosED As RelProcessosED
            Dim equipeRN As EquipeRN
            Dim fiscalRN As FiscalRN
            Dim fiscalizacaoED As FiscalizacaoED
            Dim fiscalizacaoRN As FiscalizacaoRN
            Dim expedienteRN As ExpedienteRN
            Dim critFPT As CriterioFiscFptED
            Dim CriterioFiscFptRN As CriterioFiscFptRN

            fiscalizacaoED = New FiscalizacaoED
            fiscalizacaoRN = New FiscalizacaoRN
            expedienteRN = New ExpedienteRN
            listaExpTpexped = New List(Of ExpedienteED)

            dadosCredenciado = New DadosCredenciadoED
            credenRN = New DadosCredenciadoRN
            ' Starts empty so that the inspection types that fill no inspector list still reach
            ' the count checks on FISCAL_1 and FISCAL_2 with a valid list.
            listaFiscais = New List(Of FiscalED)
            equipeRN = New EquipeRN
            fiscalRN = New FiscalRN

            ' ### GRUPOS DA FISCALIZAÇÃO ###

            itemFiscalizadoRN = New ItemFiscalizadoRN

            listaAvaliacao = New List(Of AvaliacaoED)
            avalRN = New AvaliacaoRN()

            destinoRN = New DestinoRN()
            listaDestino = New List(Of DestinoED)

            avalCREDEN = New CriterioFiscCredenRN
            critCREDEN = New CriterioFiscCredenED
            avalVei = New CafCriterioFiscalizacaoVeiRN
            critVEI = New criterioFiscalizacaoVeiED
            avalCRD = New CafCriterioFiscalizacaoCrdRN
            critCRD = New CriterioFiscalizacaoCrdED
            avalHAB = New CafCriterioFiscalizacaoHabRN
            critHAB = New criterioFiscalizacaoHabED
            CriterioFiscFptRN = New CriterioFiscFptRN
            critFPT = New CriterioFiscFptED
            avalEXT = New CriterioFiscDenunRN
            critEXT = New CriterioFiscDenunED

            grupoFiscalizadoRN = New GrupoFiscalizadoRN
            'Pega o numero de grupos da fiscalizacao
            If conn Is Nothing Then
                fiscalizacaoED = fiscalizacaoRN.ConsultaFiscalizacao(nroIntFisc)
            Else
                fiscalizacaoED = fiscalizacaoRN.ConsultaFiscalizacao(nroIntFisc, conn, transaction)
            End If
            dadosCredenciado = credenRN.BuscaCredenciado(nroIntFisc)
            ' Every group is processed. Three fixed group names take the simpler branch further
            ' down, and all other groups take the per-criterion branch.
            listaGrupoFiscalizado = grupoFiscalizadoRN.BuscaTodosGrupos(nroIntFisc)

            For Each grupoFiscalizado As GrupoFiscalizadoED In listaGrupoFiscalizado
                If grupoFiscalizado.NomeGrupoFiscalizado <> "Verificações" And _
                   grupoFiscalizado.NomeGrupoFiscalizado <> "Fiscalização Geral" And _
                   grupoFiscalizado.NomeGrupoFiscalizado <> "Pesquisa de Satisfação" Then

                    ' ### ITENS DE CADA GRUPO DA FISCALIZAÇÃO ###

                    listaItemFiscalizado = itemFiscalizadoRN.Lista(grupoFiscalizado.NroIntGrupoFiscalizado)

                    For Each itemFiscalizado As ItemFiscalizadoED In listaItemFiscalizado

                        listaAvaliacao = avalRN.ListaAvaliacao(itemFiscalizado.NroItemFiscalizado)

                        For Each avaliacao As AvaliacaoED In listaAvaliacao
                            ' An evaluation qualifies only when its type code is 3 and at least
                            ' one of result or degree is set. For example, type 3 with result 0
                            ' and degree 5 qualifies, while type 3 with both at 0 adds no rows.
                            If (avaliacao.CodGddTipoAvaliacao = 3 And (avaliacao.NroIntTipoResultado <> 0 Or avaliacao.NroIntTipoGrau <> 0)) Then
                                ' Only destinations of the infraction kind become rows. An
                                ' evaluation with none contributes nothing.
                                listaDestino = destinoRN.ListaAvaliacaoTipo(avaliacao.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Infracao)
                                Dim Crit As String = ""
                                Dim Desc As String = ""

                                ' The first non-zero criterion key wins, checked in the order
                                ' vehicle, credentialed, credited, licensed, external, FPT. If all
                                ' are zero, Crit and Desc stay empty and the row text is just " /
                                ' " plus the group name.
                                If avaliacao.NroIntCritVei <> 0 Then 'VEÍCULO
                                    critVEI = avalVei.Consulta(avaliacao.NroIntCritVei)
                                    Crit = " / " & critVEI.Descricao
                                    Desc = "PROCESSO: " & itemFiscalizado.NroProcessoKvin80Crva

                                ElseIf avaliacao.NroIntCritFiscCreden <> 0 Then 'CREDENCIADO
                                    critCREDEN = avalCREDEN.Consulta(avaliacao.NroIntCritFiscCreden)
                                    Crit = " / " & critCREDEN.Descricao
                                    Desc = itemFiscalizado.Descricao

                                ElseIf avaliacao.NroIntCritFiscCrd <> 0 Then 'CREDITADOS
                                    critCRD = avalCRD.Consulta(avaliacao.NroIntCritFiscCrd)
                                    Crit = " / " & critCRD.Descricao
                                    Desc = "PROCESSO: " & itemFiscalizado.NsuKcrd100Crd

                                ElseIf avaliacao.NroIntCritFiscHab <> 0 Then 'HABILITADOS
                                    critHAB = avalHAB.Consulta(avaliacao.NroIntCritFiscHab)
                                    Crit = " / " & critHAB.Descricao
                                    Desc = "RENACH: " & itemFiscalizado.FormRenachKgid161Cfc

                                ElseIf avaliacao.NroIntCritFiscDenun <> 0 Then 'EXTERNA
                                    ' The external criterion is looked up, but its description is
                                    ' not used, so these rows end with the group name and carry no
                                    ' criterion suffix.
                                    critEXT = avalEXT.Consulta(avaliacao.NroIntCritFiscDenun)
                                    Crit = ""
                                    Desc = itemFiscalizado.Descricao

                                ElseIf avaliacao.NroIntCritFiscFpt <> 0 Then 'FPT
                                    critFPT = CriterioFiscFptRN.Consulta(avaliacao.NroIntCritFiscFpt)
                                    Crit = " / " & critFPT.Descricao
                                    Desc = "AUTORIZAÇÃO: " & itemFiscalizado.NroAutorizKvin245FPT

                                End If

                                For Each destino As DestinoED In listaDestino
                                    relProcessosED = New RelProcessosED
                                    ' Text is description, group, then criterion. For example,
                                    ' Desc "PROCESSO: X", group "G" and criterion "C" give
                                    ' "PROCESSO: X / G / C". Campo4 is always "N".
                                    relProcessosED.Campo1 = Desc & " / " & grupoFiscalizado.NomeGrupoFiscalizado & Crit
                                    relProcessosED.Campo2 = destino.Descricao
                                    relProcessosED.Campo4 = "N"
                                    listaOcorrencia.Add(relProcessosED)
                                Next
                            End If
                        Next
                    Next

                Else
                    ' For the three fixed groups the row always uses the item description and the
                    ' credentialed criterion, with the group name first, so the text reads group /
                    ' item / criterion.
                    listaItemFiscalizado = itemFiscalizadoRN.Lista(grupoFiscalizado.NroIntGrupoFiscalizado)
                    For Each itemFiscalizado As ItemFiscalizadoED In listaItemFiscalizado
                        listaAvaliacao = avalRN.ListaAvaliacao(itemFiscalizado.NroItemFiscalizado)
                        For Each avaliacao As AvaliacaoED In listaAvaliacao
                            If (avaliacao.CodGddTipoAvaliacao = 3 And (avaliacao.NroIntTipoResultado <> 0 Or avaliacao.NroIntTipoGrau <> 0)) Then
                                listaDestino = destinoRN.ListaAvaliacaoTipo(avaliacao.NroIntAvaliacao, _GDDConstantesMTM.GDDTpDestinos.Infracao)
                                critCREDEN = avalCREDEN.Consulta(avaliacao.NroIntCritFiscCreden)
                                For Each destino As DestinoED In listaDestino
                                    relProcessosED = New RelProcessosED
                                    relProcessosED.Campo1 = grupoFiscalizado.NomeGrupoFiscalizado & " / " & itemFiscalizado.Descricao & " / " & critCREDEN.Descricao
                                    relProcessosED.Campo2 = destino.Descricao
                                    relProcessosED.Campo4 = "N"
                                    listaOcorrencia.Add(relProcessosED)
                                Next
                            End If
                        Next
                    Next
                End If

            Next

            ' Loads the report template that the formulas and the data source below are set on.
            SetaCaminhoRel(ReportDoc, "CAFPossiveisInfracoesRel.rpt")

            ' A closing date in year 1899 or earlier is treated as absent, and the DATA_ENCER
            ' formula is left as the template has it.
            If fiscalizacaoED.DthEncerramento.Year > 1899 Then
                SetaFormulaRel(ReportDoc, "DATA_ENCER", fiscalizacaoED.DthEncerramento.ToShortDateString)
            End If
            SetaFormulaRel(ReportDoc, "SITUACAO", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacaoED.CodGddSituacaoFiscaliz))

            ' Type 1 shows only the type name. Other types append the dossier type of the first
            ' dossier returned for the inspection, when there is one.
            If fiscalizacaoED.CodGddTipoFiscaliz = 1 Then
                SetaFormulaRel(ReportDoc, "TIPO_FISC", GetTipoFiscalizacao(fiscalizacaoED.CodGddTipoFiscaliz))
            Else
                listaExpTpexped = expedienteRN.BuscaExpedientesDaFiscalizacao(fiscalizacaoED.NroIntFiscalizacao)
                If Not listaExpTpexped Is Nothing Then
                    If listaExpTpexped.Count > 0 Then
                        ' Only the first dossier is kept. For type 2 it also supplies the team and
                        ' the inspector further down.
                        Exptpexped = listaExpTpexped(0)
                    End If
                End If
                If Exptpexped Is Nothing Then
                    SetaFormulaRel(ReportDoc, "TIPO_FISC", GetTipoFiscalizacao(fiscalizacaoED.CodGddTipoFiscaliz))
                Else
                    SetaFormulaRel(ReportDoc, "TIPO_FISC", GetTipoFiscalizacao(fiscalizacaoED.CodGddTipoFiscaliz) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", Exptpexped.CodGddTpExpediente))
                End If
            End If

            SetaFormulaRel(ReportDoc, "COD_FISC", fiscalizacaoED.SeqCodFisc)
            Dim strNomeCred As String
            ' A positive accredited type is treated as a legal entity, shown as the client code
            ' plus trade name. Otherwise the person's name is used. The same text is reused in the
            ' summary sentence.
            If fiscalizacaoED.TpCredenKgid213 > 0 Then ' credenciado jurídico
                strNomeCred = fiscalizacaoED.CodClienteKgid200 & " - " & dadosCredenciado.NomeFantasia
                SetaFormulaRel(ReportDoc, "COD_CREDEN", strNomeCred)
                ' The substitution note appears only when the type is CFC, the responsible person
                ' is present ("S") and the function text matches exactly.
                If fiscalizacaoED.TpCredenKgid213 = _GDDConstantesMTM.GDDTpCreden.Cfc And respPresente = "S" And funcaoResponsavel = "Diretor de Ensino CFC" Then
                    SetaFormulaRel(ReportDoc, "SUBSTITUINDO", "Substituindo o Diretor Geral")
                End If
            Else ' credenciado físico
                strNomeCred = dadosCredenciado.Nome
                SetaFormulaRel(ReportDoc, "COD_CREDEN", strNomeCred)
            End If

            SetaFormulaRel(ReportDoc, "CLIENTE_LOGADO", "OFFLINE")
            SetaFormulaRel(ReportDoc, "MUNIC_CREDEN", dadosCredenciado.TxtMunicipio)

            ' No rows gives the "no possible infractions" sentence. One or more rows gives the
            ' sentence that introduces the list.
            If listaOcorrencia.Count = 0 Then
                parcelaPreencher = "Encerrada a fiscalização Nº " & fiscalizacaoED.SeqCodFisc & " no credenciado " & strNomeCred & ", não foram constatadas possíveis infrações nesse credenciado."
            Else
                parcelaPreencher = "Encerrada a fiscalização Nº " & fiscalizacaoED.SeqCodFisc & " no credenciado " & strNomeCred & ", constatou-se necessário o registro das seguintes possíveis infrações:"
            End If
            SetaFormulaRel(ReportDoc, "TEXTO", parcelaPreencher)

            ' The row list is bound to the report table with this name. Fields the code never
            ' sets, such as Campo3, stay at their defaults.
            SetaDataSourceRel(ReportDoc, "TELLEREN_RelProcessosED", listaOcorrencia) ' popula o paramento Ocorrências

            ' Type 1 takes its inspectors and team from the inspection itself. Type 2 takes them
            ' from the first dossier's distribution. Any other type, or type 2 without a dossier,
            ' leaves the inspector list empty and the team Nothing, so FISCAL_1 and EQUIPE are not
            ' set.
            If fiscalizacaoED.CodGddTipoFiscaliz = 1 Then
                listaFiscais = fiscalRN.BuscaFiscaisDaFiscalizacao(nroIntFisc)
                nomeEquipe = equipeRN.BuscaNomeEquipe(fiscalizacaoED.NroIntEquipe)
            ElseIf fiscalizacaoED.CodGddTipoFiscaliz = 2 Then
                Dim distribuicaoRN As New DistribuicaoExpedienteRN
                Dim nroIntEquipe As Integer
                Dim nroIntFiscal As Integer
                If Not Exptpexped Is Nothing Then
                    nroIntFiscal = distribuicaoRN.BuscaNroIntFiscal(Exptpexped.NroIntExpediente)
                    nroIntEquipe = distribuicaoRN.BuscaNroIntEquipe(Exptpexped.NroIntExpediente)
                    ' With no team, the list stays the empty one created earlier, so the
                    ' distributed inspector below becomes FISCAL_1.
                    If nroIntEquipe > 0 Then
                        nomeEquipe = equipeRN.BuscaNomeEquipe(nroIntEquipe)
                        'Instanciando lista de fiscais
                        listaFiscais = equipeRN.BuscaNomeFiscaisPorEquipe(nroIntEquipe)
                    End If
                    If nroIntFiscal > 0 Then
                        ' Appends after any team members. For example, a team of A and B plus
                        ' inspector C shows A and B, and C does not reach the report, because only
                        ' the first two names are used.
                        listaFiscais.Add(fiscalRN.Consulta(nroIntFiscal))
                        If fiscalizacaoED.NroIntFiscalAuxiliar > 0 Then
                            listaFiscais.Add(fiscalRN.Consulta(fiscalizacaoED.NroIntFiscalAuxiliar))
                        End If
                    End If
                End If
            End If

            ' Only the first two entries of the list are ever printed.
            If listaFiscais.Count >= 1 Then SetaFormulaRel(ReportDoc, "FISCAL_1", listaFiscais.Item(0).NomeFiscal)
            ' FISCAL_2 is filled when there are two or more names. With one name it is blank and
            ' only the first name is shown.
            If listaFiscais.Count >= 2 Then
                SetaFormulaRel(ReportDoc, "FISCAL_2", listaFiscais.Item(1).NomeFiscal)
            Else
                SetaFormulaRel(ReportDoc, "FISCAL_2", "")
            End If

            ' Nothing here means no team was found, and the template's EQUIPE value is kept.
            If Not nomeEquipe Is Nothing Then SetaFormulaRel(ReportDoc, "EQUIPE", nomeEquipe)

            If Not nomeResponsavel Is Nothing Then
                SetaFormulaRel(ReportDoc, "TITULAR", nomeResponsavel)
            End If

            If Not funcaoResponsavel Is Nothing Then
                SetaFormulaRel(ReportDoc, "FUNCAO_TITULAR", funcaoResponsavel)
            End If

            SetaFormulaRel(ReportDoc, "ASSINATURA_TITULAR", respPresente)


            Dim msgMontaRel As String

            ' The message is chosen before the attempt, so a failure in either export or display
            ' is wrapped with text that matches the mode requested.
            msgMontaRel = IIf(sArquivoPdf = "", "Ocorreu um erro ao abrir o relatório de fiscalização", "Ocorreu um erro ao gerar PDF do relatório de fiscalização")

            Try
                If sArquivoPdf <> "" Then
                    ' The file path comes from CaminhoPDF using the given name and the inspection
                    ' number. The modal viewer opens only after the export succeeds.
                    ReportDoc.ExportToDisk(ExportFormatType.PortableDocFormat, CaminhoPDF(sArquivoPdf, nroIntFisc))
                    Dim goFormMostraRel As New frmShowRelatorio(ReportDoc)
                    ' Set right after the form is built, so a failure while showing it does not
                    ' lead the outer handler to close a document the form already holds.
                    viewerCriado = True
                    goFormMostraRel.ShowDialog()
                Else
                    Dim goFormMostraRel As New frmShowRelatorio(ReportDoc)
                    viewerCriado = True
                    goFormMostraRel.Show()
                End If
            Catch ex As Exception
                ' Wraps the failure and passes it to the outer handler, which reports it through
                ' TrataErro.
                Throw New Exception(msgMontaRel, ex)
            End Try

            MontaRelatorioPossiveisInfracoesOff = True
        Catch ex As Exception
            ' Without a viewer, nothing else holds the document, so it is closed and disposed here
            ' before the error is handled.
            If Not viewerCriado Then
                ReportDoc.Close()
                ReportDoc.Dispose()
            End If
            TrataErro(ex)

        End Try
    End Function

    ''' <summary>
    ''' Scales the image by the smaller of the two ratios, so it fits inside Width by Height and
    ''' keeps its proportions. It is centred along the other axis, and the padding is filled with
    ''' white. The caller owns the returned bitmap.
    ''' </summary>
    Private Function FixedSize(ByVal imgPhoto As Image, ByVal Width As Integer, ByVal Height As Integer) As Image
        Dim sourceWidth As Integer = imgPhoto.Width
        Dim sourceHeight As Integer = imgPhoto.Height
        Dim nPercent As Single = 0
        Dim nPercentW As Single = 0
        Dim nPercentH As Single = 0
        Dim destXH As Integer = 0
        Dim destYH As Integer = 0

        nPercentW = (Width / sourceWidth)
        nPercentH = (Height / sourceHeight)

        'if we have to pad the height pad both the top and the bottom
        'with the difference between the scaled height and the desired height
        If nPercentH < nPercentW Then
            nPercent = nPercentH
            ' The height ratio is the smaller one, so the image fills the full height and is
            ' offset horizontally by half the leftover width. For example, a 100x200 source into
            ' 100x100 gives a ratio of 0.5, a 50-pixel width and an x offset of 25.
            destXH = CType(((Width - (sourceWidth * nPercent)) / 2), Short)
            'if we have to pad the width pad both the left and the right
            'with the difference between the scaled width and the desired width
        Else
            ' A 200x100 source into 100x100 gives a width ratio of 0.5 and a height ratio of 1, so
            ' the width ratio is used. The image is drawn 100x50 with a y offset of (100-50)/2 =
            ' 25.
            nPercent = nPercentW
            destYH = CType(((Height - (sourceHeight * nPercent)) / 2), Short)
        End If

        Dim destWidth As Integer = CInt(sourceWidth * nPercent)
        Dim destHeight As Integer = CInt(sourceHeight * nPercent)

        ' The resolution is copied from the source so that the new bitmap keeps the same physical
        ' scale.
        Dim bmPhoto As New Bitmap(Width, Height, System.Drawing.Imaging.PixelFormat.Format48bppRgb)
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        ' White is what remains visible in the padding strips after the scaled image is drawn.
        grPhoto.Clear(Color.White)
        grPhoto.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

        ' The whole source rectangle is drawn into the centred destination rectangle, with bicubic
        ' interpolation.
        grPhoto.DrawImage(imgPhoto, New Rectangle(destXH, destYH, destWidth, destHeight), New Rectangle(0, 0, sourceWidth, sourceHeight), GraphicsUnit.Pixel)

        ' Only the drawing surface is released here. The bitmap goes back to the caller.
        grPhoto.Dispose()
        Return bmPhoto
    End Function
End Module
