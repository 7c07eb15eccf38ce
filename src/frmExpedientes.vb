''' <summary>
''' Displays, read-only, the expedientes linked to a fiscalização, stacking one GroupBox per
''' expediente down the control. Two constructors build the same layout from different sources. One
''' reads the expediente data already carried on a web-service fiscalizacaoED object. The other
''' fetches it through ExpedienteRN, DistribuicaoExpedienteRN, TipoDenunciaRN and
''' HistoricoFiscalizacaoRN. Both show a single "Não constam expedientes" box through
''' AdicionaMensagem when the fiscalização type is 1 or no expediente collection is returned. Any
''' exception while building goes to TrataErro, and the controls added up to that point stay on
''' screen.
''' </summary>
Public Class frmExpedientes

    ''' <summary>
    ''' Bold copy of the control's font, created with the instance from the font it has at that
    ''' moment. Only the message label in AdicionaMensagem uses it.
    ''' </summary>
    Dim myFont As New Drawing.Font(Me.Font, FontStyle.Bold)

    ''' <summary>
    ''' Builds the panel from data already present on the web-service object, with one remote call
    ''' per denúncia expediente to fetch the denúncia type description.
    ''' </summary>
    Public Sub New(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            ' Type 1 shows the empty message without looking at the expedientes, and type 2 lays
            ' them out. Any other code adds no groups, and only AutoSize is set.
            If fiscalizacaoEDWS.codGddTipoFiscalizacao = 1 Then 'Denúncia
                AdicionaMensagem()

            ElseIf fiscalizacaoEDWS.codGddTipoFiscalizacao = 2 Then 'Programada
                ' A null array falls back to the message, while an empty array runs the loop zero
                ' times and leaves the control with no groups and no message.
                If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then
                    ' dyGrupoTopo is the Y of the next GroupBox, starting at 6. dyGrupoPasso is
                    ' the row height inside a group. dyEspacoGrupos is the vertical space reserved
                    ' for a denúncia group, which has the most rows.
                    Dim dyGrupoTopo As Integer = 6
                    Dim dyGrupoPasso As Integer = 22
                    Const dyEspacoGrupos As Integer = 230

                    For Each fiscalizacaoExpediente As PRCAFLIB.FiscalizacaoWS.fiscalizacaoExpedienteED In fiscalizacaoEDWS.fiscalizacaoExpedienteED

                        ' Rows inside each group start at Y 15 and advance by 22. The three common
                        ' rows therefore sit at 15, 37 and 59, and the first type-specific row
                        ' sits at 81.
                        Dim dy As Integer = 15

                        Dim GroupBox As New GroupBox
                        GroupBox.Location = New Point(8, dyGrupoTopo)
                        GroupBox.Width = 500
                        GroupBox.AutoSize = True
                        ' The group caption is the text goTrataBD.DescrDominio returns for the
                        ' expediente type code under the TIPO_EXPEDIENTE domain.
                        GroupBox.Text = goTrataBD.DescrDominio("TIPO_EXPEDIENTE", fiscalizacaoExpediente.expedienteED.codGddTipoExpediente)
                        Controls.Add(GroupBox)

                        Dim lblTpExpLabel As New Label()
                        lblTpExpLabel.Text = "Nº Expediente: "
                        lblTpExpLabel.Location = New Point(5, dy)
                        lblTpExpLabel.AutoSize = True
                        GroupBox.Controls.Add(lblTpExpLabel)

                        Dim lblCodExpForm As New Label()
                        ' The expediente number is shown exactly as codAnoSeq arrives. The other
                        ' constructor formats it from year and sequence itself.
                        lblCodExpForm.Text = fiscalizacaoExpediente.expedienteED.codAnoSeq
                        lblCodExpForm.Location = New Point(120, dy)
                        lblCodExpForm.AutoSize = True
                        GroupBox.Controls.Add(lblCodExpForm)

                        dy = dy + dyGrupoPasso
                        Dim lblDtIncLabel As New Label()
                        lblDtIncLabel.Text = "Data Inclusão: "
                        lblDtIncLabel.Location = New Point(5, dy)
                        lblDtIncLabel.AutoSize = True
                        GroupBox.Controls.Add(lblDtIncLabel)

                        Dim lblDtInc As New Label()
                        lblDtInc.Location = New Point(120, dy)
                        ' Year 1 is the default DateTime value, taken as "no date", so the label
                        ' is left empty instead of showing 01/01/0001. The receipt, fact and
                        ' forecast dates below use the same test.
                        If Not fiscalizacaoExpediente.expedienteED.dthInclusao.Year = 1 Then
                            lblDtInc.Text = fiscalizacaoExpediente.expedienteED.dthInclusao.ToString("dd/MM/yyyy")
                        End If
                        GroupBox.Controls.Add(lblDtInc)

                        dy = dy + dyGrupoPasso
                        Dim lblDtRecLabel As New Label()
                        lblDtRecLabel.Text = "Data Recebimento: "
                        lblDtRecLabel.Location = New Point(5, dy)
                        lblDtRecLabel.AutoSize = True
                        GroupBox.Controls.Add(lblDtRecLabel)

                        Dim lblDtRec As New Label()
                        lblDtRec.Location = New Point(120, dy)
                        ' The receipt date is read from the distribuicaoExpedienteDevolNull object
                        ' nested in the expediente.
                        If Not fiscalizacaoExpediente.expedienteED.distribuicaoExpedienteDevolNull.dthRecebimentoDistribuicao.Year = 1 Then
                            lblDtRec.Text = fiscalizacaoExpediente.expedienteED.distribuicaoExpedienteDevolNull.dthRecebimentoDistribuicao.ToString("dd/MM/yyyy")
                        End If
                        GroupBox.Controls.Add(lblDtRec)


                        dy = dy + dyGrupoPasso

                        ' Only these three branches move dyGrupoTopo forward. An expediente whose
                        ' type code matches none of them gets only the three common rows, and the
                        ' next group is placed at the same top.
                        If fiscalizacaoExpediente.expedienteED.codGddTipoExpediente = 1 Then 'Denuncia

                            ' A new service client is created for each denúncia expediente, using
                            ' the binding and the "TipoDenuncia" endpoint address from CCafGen.
                            ' gSubSetaDadosSessao is applied to the client before the call.
                            Dim ObjTipoDenunciaRN As New PRCAFLIB.TipoDenunciaWS.TipoDenunciaRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("TipoDenuncia"))
                            PRCAFLIB.CCafGen.gSubSetaDadosSessao(ObjTipoDenunciaRN)
                            Dim objTipoDenunciaED As New PRCAFLIB.TipoDenunciaWS.tipoDenunciaED

                            Dim lblTpDenLabel As New Label()
                            lblTpDenLabel.Text = "Tipo Denúncia: "
                            lblTpDenLabel.Location = New Point(5, dy)
                            lblTpDenLabel.AutoSize = True
                            GroupBox.Controls.Add(lblTpDenLabel)

                            Dim lblTpDen As New Label()
                            lblTpDen.Location = New Point(120, dy)
                            lblTpDen.AutoSize = True

                            objTipoDenunciaED.nroIntTipoDenuncia = fiscalizacaoExpediente.expedienteED.nroIntTipoDenuncia
                            ' In serializer-generated proxies a value field is sent only when its
                            ' Specified flag is True. Without this flag the number would not reach
                            ' the service.
                            objTipoDenunciaED.nroIntTipoDenunciaSpecified = True
                            ' Finally closes the client even if consulta throws. The exception
                            ' then reaches the outer Catch, so the remaining expedientes are not
                            ' drawn.
                            Try
                                objTipoDenunciaED = ObjTipoDenunciaRN.consulta(objTipoDenunciaED)
                            Finally
                                FechaCliente(ObjTipoDenunciaRN)
                            End Try
                            lblTpDen.Text = objTipoDenunciaED.descricao
                            GroupBox.Controls.Add(lblTpDen)

                            dy = dy + dyGrupoPasso
                            Dim lblDtFatoLabel As New Label()
                            lblDtFatoLabel.Text = "Data do Fato: "
                            lblDtFatoLabel.Location = New Point(5, dy)
                            lblDtFatoLabel.AutoSize = True
                            GroupBox.Controls.Add(lblDtFatoLabel)

                            Dim lblDtFato As New Label()
                            lblDtFato.Location = New Point(120, dy)
                            If Not fiscalizacaoExpediente.expedienteED.dthFato.Year = 1 Then
                                lblDtFato.Text = fiscalizacaoExpediente.expedienteED.dthFato.ToString("dd/MM/yyyy")
                            End If
                            GroupBox.Controls.Add(lblDtFato)

                            dy = dy + dyGrupoPasso
                            Dim lblSinteseLabel As New Label()
                            lblSinteseLabel.Text = "Síntese: "
                            lblSinteseLabel.Location = New Point(5, dy)
                            lblSinteseLabel.AutoSize = True
                            GroupBox.Controls.Add(lblSinteseLabel)

                            ' The read-only multiline box is 75 pixels tall with a vertical scroll
                            ' bar, so a long síntese scrolls instead of growing the group.
                            Dim TxtSintese As New TextBox()
                            TxtSintese.Location = New Point(120, dy)
                            TxtSintese.Multiline = True
                            TxtSintese.Width = 400
                            TxtSintese.Height = 75
                            TxtSintese.Text = fiscalizacaoExpediente.expedienteED.sinteseExpediente
                            TxtSintese.ReadOnly = True
                            TxtSintese.ScrollBars = ScrollBars.Vertical
                            GroupBox.Controls.Add(TxtSintese)

                            dy = dy + dyGrupoPasso

                            ' Worked example: the síntese box starts at row Y 125 and ends near
                            ' 200 within the group. The next group's top moves by 230, from 6 to
                            ' 236, leaving room for that box.
                            dyGrupoTopo = dyGrupoTopo + dyEspacoGrupos

                        ElseIf fiscalizacaoExpediente.expedienteED.codGddTipoExpediente = 2 Then 'OF.OS
                            Dim lblDtPrevLabel As New Label()
                            lblDtPrevLabel.Text = "Data Previsão: "
                            lblDtPrevLabel.Location = New Point(5, dy)
                            lblDtPrevLabel.AutoSize = True
                            GroupBox.Controls.Add(lblDtPrevLabel)

                            Dim lblDtPrev As New Label()
                            lblDtPrev.Location = New Point(120, dy)
                            If Not fiscalizacaoExpediente.expedienteED.dthPrevFiscalizCompl.Year = 1 Then
                                lblDtPrev.Text = fiscalizacaoExpediente.expedienteED.dthPrevFiscalizCompl.ToString("dd/MM/yyyy")
                            End If
                            GroupBox.Controls.Add(lblDtPrev)

                            dy = dy + dyGrupoPasso

                            ' An OF.OS group has only four rows, ending near Y 81 + 22, so the
                            ' next group's top advances by 230 - 100 = 130 instead of 230.
                            dyGrupoTopo = dyGrupoTopo + (dyEspacoGrupos - 100)

                        ElseIf fiscalizacaoExpediente.expedienteED.codGddTipoExpediente = 3 Or fiscalizacaoExpediente.expedienteED.codGddTipoExpediente = 4 Then 'Desdobramento ou Fiscalização Complementar

                            Dim lblCodFiscOrigLabel As New Label()
                            lblCodFiscOrigLabel.Text = "Cód. Fiscalização Origem: "
                            lblCodFiscOrigLabel.Location = New Point(5, dy)
                            lblCodFiscOrigLabel.AutoSize = True
                            GroupBox.Controls.Add(lblCodFiscOrigLabel)

                            Dim lblCodFiscOrig As New Label()
                            ' Placed at X 135 instead of the usual 120, beside the longer "Cód.
                            ' Fiscalização Origem" caption.
                            lblCodFiscOrig.Location = New Point(135, dy)
                            lblCodFiscOrig.Text = fiscalizacaoExpediente.expedienteED.codFiscalizacaoFormatado
                            GroupBox.Controls.Add(lblCodFiscOrig)

                            dy = dy + dyGrupoPasso

                            dyGrupoTopo = dyGrupoTopo + (dyEspacoGrupos - 100)

                        End If
                    Next
                Else
                    AdicionaMensagem()
                End If
            End If
            ' Set after all groups are added, so the control grows to fit the stacked groups. If
            ' an exception occurs earlier, this line is skipped.
            Me.AutoSize = True
        Catch ex As Exception
            ' The error is handled here and not rethrown, so construction completes with whatever
            ' groups were already added.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one fixed 520×110 box at (8, 6), the same spot a first expediente group would occupy,
    ''' holding the bold "Não constam expedientes" text.
    ''' </summary>
    Private Sub AdicionaMensagem()
        Dim GroupBox As New GroupBox
        GroupBox.Location = New Point(8, 6)
        GroupBox.Height = 110
        GroupBox.Width = 520

        Controls.Add(GroupBox)

        Dim lblMsgSemVigencia As New Label()
        lblMsgSemVigencia.Text = "Não constam expedientes"
        lblMsgSemVigencia.Location = New Point(15, 45)
        lblMsgSemVigencia.Font = myFont
        lblMsgSemVigencia.AutoSize = True
        GroupBox.Controls.Add(lblMsgSemVigencia)
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Closes the form that hosts this control, not the control alone.
        Me.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' Builds the same layout as the web-service constructor, but loads each piece of data through
    ''' the local RN classes. This adds one query per expediente for the receipt date, plus one per
    ''' denúncia or origin-fiscalização lookup.
    ''' </summary>
    Public Sub New(ByVal fiscalizacaoED As FiscalizacaoED)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            If fiscalizacaoED.CodGddTipoFiscaliz = 1 Then 'Denúncia
                AdicionaMensagem()

            ElseIf fiscalizacaoED.CodGddTipoFiscaliz = 2 Then 'Programada

                Dim objExpedienteRN As New ExpedienteRN
                Dim objExpedienteEDColl As New List(Of ExpedienteED)

                ' Loads the expedientes by the fiscalização's NroIntFiscalizacao. The list created
                ' just above is replaced by this result.
                objExpedienteEDColl = objExpedienteRN.BuscaExpedientesDaFiscalizacao(fiscalizacaoED.NroIntFiscalizacao)

                ' As in the other constructor, Nothing shows the message, while an empty list
                ' leaves the control with no groups at all.
                If Not objExpedienteEDColl Is Nothing Then

                    Dim dyGrupoTopo As Integer = 6
                    Dim dyGrupoPasso As Integer = 22
                    Const dyEspacoGrupos As Integer = 230

                    For Each objExpedienteED As ExpedienteED In objExpedienteEDColl

                        Dim dy As Integer = 15

                        Dim GroupBox As New GroupBox
                        GroupBox.Location = New Point(8, dyGrupoTopo)
                        GroupBox.Width = 500
                        GroupBox.AutoSize = True
                        GroupBox.Text = goTrataBD.DescrDominio("TIPO_EXPEDIENTE", objExpedienteED.CodGddTpExpediente)
                        Controls.Add(GroupBox)

                        Dim lblTpExpLabel As New Label()
                        lblTpExpLabel.Text = "Nº Expediente: "
                        lblTpExpLabel.Location = New Point(5, dy)
                        lblTpExpLabel.AutoSize = True
                        GroupBox.Controls.Add(lblTpExpLabel)

                        Dim lblCodExpForm As New Label()
                        ' Builds the displayed expediente number from its year and sequence parts
                        ' through CCafGen.FormataCod.
                        lblCodExpForm.Text = PRCAFLIB.CCafGen.FormataCod(objExpedienteED.AnoNroExp, objExpedienteED.SeqNroExp)
                        lblCodExpForm.Location = New Point(120, dy)
                        lblCodExpForm.AutoSize = True
                        GroupBox.Controls.Add(lblCodExpForm)

                        dy = dy + dyGrupoPasso
                        Dim lblDtIncLabel As New Label()
                        lblDtIncLabel.Text = "Data Inclusão: "
                        lblDtIncLabel.Location = New Point(5, dy)
                        lblDtIncLabel.AutoSize = True
                        GroupBox.Controls.Add(lblDtIncLabel)

                        Dim lblDtInc As New Label()
                        lblDtInc.Location = New Point(120, dy)
                        ' Here the inclusion date, and below the fact and forecast dates, are
                        ' formatted without the Year = 1 test that the web-service constructor
                        ' applies.
                        lblDtInc.Text = objExpedienteED.DthInclusao.ToString("dd/MM/yyyy")
                        GroupBox.Controls.Add(lblDtInc)

                        dy = dy + dyGrupoPasso
                        Dim lblDtRecLabel As New Label()
                        lblDtRecLabel.Text = "Data Recebimento: "
                        lblDtRecLabel.Location = New Point(5, dy)
                        lblDtRecLabel.AutoSize = True
                        GroupBox.Controls.Add(lblDtRecLabel)

                        Dim objDistribuicaoExpedienteRN As New DistribuicaoExpedienteRN
                        Dim lblDtRec As New Label()
                        lblDtRec.Location = New Point(120, dy)
                        ' The receipt date comes from a separate query per expediente. A result
                        ' whose year is 1899 is treated as no receipt, and the label stays blank.
                        Dim dataRec As Date = objDistribuicaoExpedienteRN.BuscaDataRecebimento(objExpedienteED.NroIntExpediente)
                        If dataRec.Year <> 1899 Then
                            lblDtRec.Text = dataRec.ToString("dd/MM/yyyy")
                        End If
                        GroupBox.Controls.Add(lblDtRec)

                        dy = dy + dyGrupoPasso

                        If objExpedienteED.CodGddTpExpediente = 1 Then 'Denuncia

                            Dim lblTpDenLabel As New Label()
                            lblTpDenLabel.Text = "Tipo Denúncia: "
                            lblTpDenLabel.Location = New Point(5, dy)
                            lblTpDenLabel.AutoSize = True
                            GroupBox.Controls.Add(lblTpDenLabel)

                            Dim ObjTipoDenunciaRN As New PRCAFLIB.TipoDenunciaRN

                            Dim lblTpDen As New Label()
                            lblTpDen.AutoSize = True
                            lblTpDen.Location = New Point(120, dy)
                            ' The denúncia type description comes directly from
                            ' TipoDenunciaRN.Consulta, with no client to open or close.
                            lblTpDen.Text = ObjTipoDenunciaRN.Consulta(objExpedienteED.NroIntTipoDenuncia).Descricao
                            GroupBox.Controls.Add(lblTpDen)

                            dy = dy + dyGrupoPasso
                            Dim lblDtFatoLabel As New Label()
                            lblDtFatoLabel.Text = "Data do Fato: "
                            lblDtFatoLabel.Location = New Point(5, dy)
                            lblDtFatoLabel.AutoSize = True
                            GroupBox.Controls.Add(lblDtFatoLabel)

                            Dim lblDtFato As New Label()
                            lblDtFato.Location = New Point(120, dy)
                            lblDtFato.Text = objExpedienteED.DthFato.ToString("dd/MM/yyyy")
                            GroupBox.Controls.Add(lblDtFato)

                            dy = dy + dyGrupoPasso
                            Dim lblSinteseLabel As New Label()
                            lblSinteseLabel.Text = "Síntese: "
                            lblSinteseLabel.Location = New Point(5, dy)
                            lblSinteseLabel.AutoSize = True
                            GroupBox.Controls.Add(lblSinteseLabel)

                            Dim TxtSintese As New TextBox()
                            TxtSintese.Location = New Point(120, dy)
                            TxtSintese.Multiline = True
                            TxtSintese.Width = 400
                            TxtSintese.Height = 75
                            TxtSintese.Text = objExpedienteED.SinteseExpediente
                            TxtSintese.ReadOnly = True
                            TxtSintese.ScrollBars = ScrollBars.Vertical
                            GroupBox.Controls.Add(TxtSintese)

                            dy = dy + dyGrupoPasso

                            ' Uses the same spacing as the web-service constructor: 230 after a
                            ' denúncia group, 130 after the other two types.
                            dyGrupoTopo = dyGrupoTopo + dyEspacoGrupos

                        ElseIf objExpedienteED.CodGddTpExpediente = 2 Then 'OF.OS
                            Dim lblDtPrevLabel As New Label()
                            lblDtPrevLabel.Text = "Data Previsão: "
                            lblDtPrevLabel.Location = New Point(5, dy)
                            lblDtPrevLabel.AutoSize = True
                            GroupBox.Controls.Add(lblDtPrevLabel)

                            Dim lblDtPrev As New Label()
                            lblDtPrev.Location = New Point(120, dy)
                            lblDtPrev.Text = objExpedienteED.DthPrevFiscalizCompl.ToString("dd/MM/yyyy")
                            GroupBox.Controls.Add(lblDtPrev)

                            dy = dy + dyGrupoPasso

                            dyGrupoTopo = dyGrupoTopo + (dyEspacoGrupos - 100)

                        ElseIf objExpedienteED.CodGddTpExpediente = 3 Or objExpedienteED.CodGddTpExpediente = 4 Then 'Desdobramento ou Fiscalização Complementar

                            Dim objHistoricoFiscalizacaoRN As New HistoricoFiscalizacaoRN

                            Dim lblCodFiscOrigLabel As New Label()
                            lblCodFiscOrigLabel.Text = "Cód. Fiscalização Origem: "
                            lblCodFiscOrigLabel.Location = New Point(5, dy)
                            lblCodFiscOrigLabel.AutoSize = True
                            GroupBox.Controls.Add(lblCodFiscOrigLabel)

                            Dim lblCodFiscOrig As New Label()
                            lblCodFiscOrig.Location = New Point(135, dy)
                            ' The formatted origin-fiscalização code is looked up by
                            ' NroIntFiscalizOrigem, where the web-service constructor reads it
                            ' ready-made from codFiscalizacaoFormatado.
                            lblCodFiscOrig.Text = objHistoricoFiscalizacaoRN.BuscaCodFiscalizacaoFormatado(objExpedienteED.NroIntFiscalizOrigem)
                            GroupBox.Controls.Add(lblCodFiscOrig)

                            dy = dy + dyGrupoPasso

                            dyGrupoTopo = dyGrupoTopo + (dyEspacoGrupos - 100)

                        End If
                    Next

                Else
                    AdicionaMensagem()
                End If

            End If
            ' Lets the control grow to the height of all stacked groups. This line is skipped if
            ' any lookup above throws.
            Me.AutoSize = True
        Catch ex As Exception
            ' Errors from any of the queries end up here, leaving the groups already built in
            ' place.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
