' Builds a read-only window that lists the history entries of one inspection and evaluation,
' drawing each entry in code as a group box with labels and a description box. The constructor
' chooses the data source from Modulo.Logado. When logged in, it calls the history web service
' once with the evaluation and inspection numbers. Otherwise it uses the local expediente and
' history classes, querying only expedientes of type 3 or 4. Both paths share the same layout
' counters and group design and stack one group per entry, 150 pixels apart. When the web call
' returns no list, or the local path finds no entry, a single message label is shown instead.
Imports PRCAFLIB

Public Class frmHistoricoFiscalizacaoLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing needs no cleanup here, because the constructor already closes its service client.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' avaliacaoED is read without a Nothing check on the web path, and on the local path it is
    ''' passed whole to the history query.
    ''' </summary>
    Sub New(ByVal nroIntFiscalizacao As Integer, ByVal avaliacaoED As AvaliacaoED)

        ' Do Windows Form Designer support this call.
        InitializeComponent()

        Try

            ' Layout values are in pixels. Groups sit at x=10 and captions at x=6 inside a group.
            ' incAlturaAvaliacao is the running top of the next group, starting at 10, and
            ' incAltura is the vertical step between rows inside a group.
            Dim posXGrupos As Integer = 10
            Dim posXRotulos As Integer = 6
            Dim incAlturaAvaliacao As Integer = 10
            Dim incAltura As Integer = 20

            ' Logado picks between the web service and the local business classes. Both branches
            ' render identical groups.
            If Modulo.Logado Then
                Dim histFiscalizacaoRN As historicoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient = New historicoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(
                                                                                    PRCAFLIB.CCafGen.GetBind(),
                                                                                    CCafGen.GetEndpointAddress("HistoricoFiscalizacao"))
                CCafGen.gSubSetaDadosSessao(histFiscalizacaoRN)

                Dim histFiscalizacaoED As historicoFiscalizacaoWS.historicoFiscalizacaoED = New historicoFiscalizacaoWS.historicoFiscalizacaoED
                Dim propriedadesLista As historicoFiscalizacaoWS.propriedadesLista = New historicoFiscalizacaoWS.propriedadesLista
                Dim arrHistoricoFiscalizacaoED() As historicoFiscalizacaoWS.historicoFiscalizacaoED

                ' The query filters by both evaluation and inspection. The Specified flags are
                ' what make the serialized request carry these values.
                histFiscalizacaoED.nroIntAvaliacao = avaliacaoED.NroIntAvaliacao
                histFiscalizacaoED.nroIntAvaliacaoSpecified = True
                histFiscalizacaoED.nroIntFiscalizacao = nroIntFiscalizacao
                histFiscalizacaoED.nroIntFiscalizacaoSpecified = True

                ' The inner Finally closes the client right after the single call, even when the
                ' call throws. The exception then reaches the outer Catch.
                Try
                    arrHistoricoFiscalizacaoED = histFiscalizacaoRN.listaHistFiscalizacao(
                                                        histFiscalizacaoED,
                                                        propriedadesLista)
                Finally
                    FechaCliente(histFiscalizacaoRN)
                End Try
                ' A Nothing result shows the message label. An empty array adds neither groups nor
                ' the message.
                If Not arrHistoricoFiscalizacaoED Is Nothing Then
                    ' The request variable doubles as the loop variable, since the request is not
                    ' used after the call.
                    For Each histFiscalizacaoED In arrHistoricoFiscalizacaoED
                        ' Rows inside each group restart at y=15 and move down by incAltura (20)
                        ' per row. The code row sits at 15, the pending-limit row (if any) at 35,
                        ' and the description at 35 or 55.
                        Dim incValoresAlturaObjetos As Integer = 15

                        Dim grbAvaliacao As GroupBox = New GroupBox
                        grbAvaliacao.AutoSize = True
                        ' AutoSize lets the group grow to fit the rows added below. The group is
                        ' placed on the form before its children are added.
                        grbAvaliacao.Location = New Point(posXGrupos, incAlturaAvaliacao)
                        Me.Controls.Add(grbAvaliacao)

                        Dim lblCodFiscalizacao As Label = New Label
                        lblCodFiscalizacao.Text = "Cód. Fiscalização Origem: "
                        lblCodFiscalizacao.AutoSize = True
                        lblCodFiscalizacao.Location = New Point(posXRotulos, incValoresAlturaObjetos)
                        grbAvaliacao.Controls.Add(lblCodFiscalizacao)

                        Dim txtCodFiscalizacao As Label = New Label
                        txtCodFiscalizacao.Text = histFiscalizacaoED.codAnoSeq
                        txtCodFiscalizacao.AutoSize = True
                        ' Values sit in a column at x=145, apart from the captions at x=6.
                        txtCodFiscalizacao.Location = New Point(145, incValoresAlturaObjetos)
                        grbAvaliacao.Controls.Add(txtCodFiscalizacao)

                        incValoresAlturaObjetos = incValoresAlturaObjetos + incAltura

                        ' Only entries with destination type 1 get the pending-limit date row.
                        ' Other entries go straight from the code row to the description.
                        If (histFiscalizacaoED.codGddTipoDestino = 1) Then
                            Dim lblDthAviso As Label = New Label
                            lblDthAviso.Text = "Data Limite Pendência: "
                            lblDthAviso.AutoSize = True
                            lblDthAviso.Location = New Point(posXRotulos, incValoresAlturaObjetos)
                            grbAvaliacao.Controls.Add(lblDthAviso)

                            Dim txtDthAviso As Label = New Label
                            ' The date is shown as day/month/year.
                            txtDthAviso.Text = histFiscalizacaoED.dthLimitePendencia.ToString("dd/MM/yyyy")
                            txtDthAviso.AutoSize = True
                            txtDthAviso.Location = New Point(145, incValoresAlturaObjetos)
                            grbAvaliacao.Controls.Add(txtDthAviso)

                            incValoresAlturaObjetos = incValoresAlturaObjetos + incAltura
                        End If

                        Dim lblDescricao As Label = New Label
                        lblDescricao.Text = "Descrição: "
                        lblDescricao.AutoSize = True
                        lblDescricao.Location = New Point(posXRotulos, incValoresAlturaObjetos)
                        grbAvaliacao.Controls.Add(lblDescricao)

                        Dim txtDescricao As TextBox = New TextBox
                        txtDescricao.Multiline = True
                        txtDescricao.ScrollBars = ScrollBars.Vertical
                        txtDescricao.ReadOnly = True
                        ' The description box starts at x=70, beside its caption. It is read-only,
                        ' multiline and scrollable, so long text stays within its fixed 80 by 460
                        ' area.
                        txtDescricao.Location = New Point(70, incValoresAlturaObjetos)
                        txtDescricao.Height = 80
                        txtDescricao.Width = 460
                        txtDescricao.Text = histFiscalizacaoED.descricao
                        grbAvaliacao.Controls.Add(txtDescricao)

                        ' Each group takes a fixed 150-pixel slot, so the first starts at y=10,
                        ' the second at 160 and the third at 310. With the date row, the
                        ' description box ends at 55+80=135 inside its group.
                        incAlturaAvaliacao = incAlturaAvaliacao + 150
                    Next
                    ' Form AutoSize lets the window grow to show every stacked group.
                    Me.AutoSize = True
                Else
                    Dim lblMSG As Label = New Label
                    lblMSG.Text = "Nenhum destino relatório encontrado"
                    lblMSG.Location = New Point(10, 50)
                    lblMSG.AutoSize = True

                    Me.Controls.Add(lblMSG)
                End If

            Else

                ' On the local path, history is gathered per expediente of the inspection rather
                ' than with one query.
                Dim arrExpediente As List(Of ExpedienteED) = New List(Of ExpedienteED)
                Dim expRN As ExpedienteRN = New ExpedienteRN
                Dim expED As ExpedienteED = New ExpedienteED
                Dim histRN As HistoricoFiscalizacaoRN = New HistoricoFiscalizacaoRN
                Dim arrHistoricoED As List(Of HistoricoFiscalizacaoED) = New List(Of HistoricoFiscalizacaoED)
                ' possuiHist records whether any group was drawn. The message therefore appears
                ' when there are no expedientes, none of type 3 or 4, or no history for them.
                Dim possuiHist As Boolean = False

                arrExpediente = expRN.BuscaExpedientesDaFiscalizacao(nroIntFiscalizacao)

                If Not arrExpediente Is Nothing Then

                    For Each expED In arrExpediente
                        ' Only expediente types 3 and 4 are searched for history. Other types add
                        ' nothing.
                        If (expED.CodGddTpExpediente = 3 Or expED.CodGddTpExpediente = 4) Then

                            ' Each matching expediente is queried with the same evaluation.
                            ' Entries from all of them go into one stack, so groups from different
                            ' expedientes follow each other without separation.
                            arrHistoricoED = histRN.BuscaHistoricoSuspensoPendencia(expED, avaliacaoED)

                            If Not arrHistoricoED Is Nothing Then
                                For Each histED As HistoricoFiscalizacaoED In arrHistoricoED
                                    possuiHist = True
                                    Dim incValoresAlturaObjetos As Integer = 15

                                    Dim grbAvaliacao As GroupBox = New GroupBox
                                    grbAvaliacao.AutoSize = True
                                    grbAvaliacao.Location = New Point(posXGrupos, incAlturaAvaliacao)
                                    Me.Controls.Add(grbAvaliacao)

                                    Dim lblCodFiscalizacao As Label = New Label
                                    lblCodFiscalizacao.Text = "Cód. Fiscalização Origem: "
                                    lblCodFiscalizacao.AutoSize = True
                                    lblCodFiscalizacao.Location = New Point(posXRotulos, incValoresAlturaObjetos)
                                    grbAvaliacao.Controls.Add(lblCodFiscalizacao)

                                    Dim txtCodFiscalizacao As Label = New Label
                                    ' The local model holds the code in SeqCodApresentacao, where
                                    ' the web model uses codAnoSeq.
                                    txtCodFiscalizacao.Text = histED.SeqCodApresentacao
                                    txtCodFiscalizacao.AutoSize = True
                                    txtCodFiscalizacao.Location = New Point(145, incValoresAlturaObjetos)
                                    grbAvaliacao.Controls.Add(txtCodFiscalizacao)

                                    incValoresAlturaObjetos = incValoresAlturaObjetos + incAltura

                                    If (histED.CodGddTipoDestino = 1) Then
                                        Dim lblDthAviso As Label = New Label
                                        lblDthAviso.Text = "Data Limite Pendência: "
                                        lblDthAviso.AutoSize = True
                                        lblDthAviso.Location = New Point(posXRotulos, incValoresAlturaObjetos)
                                        grbAvaliacao.Controls.Add(lblDthAviso)

                                        Dim txtDthAviso As Label = New Label
                                        txtDthAviso.Text = histED.DthLimitePendencia.ToString("dd/MM/yyyy")
                                        txtDthAviso.AutoSize = True
                                        txtDthAviso.Location = New Point(145, incValoresAlturaObjetos)
                                        grbAvaliacao.Controls.Add(txtDthAviso)

                                        incValoresAlturaObjetos = incValoresAlturaObjetos + incAltura
                                    End If

                                    Dim lblDescricao As Label = New Label
                                    lblDescricao.Text = "Descrição: "
                                    lblDescricao.AutoSize = True
                                    lblDescricao.Location = New Point(posXRotulos, incValoresAlturaObjetos)
                                    grbAvaliacao.Controls.Add(lblDescricao)

                                    Dim txtDescricao As TextBox = New TextBox
                                    txtDescricao.Multiline = True
                                    txtDescricao.ScrollBars = ScrollBars.Vertical
                                    txtDescricao.ReadOnly = True
                                    txtDescricao.Location = New Point(70, incValoresAlturaObjetos)
                                    txtDescricao.Height = 80
                                    txtDescricao.Width = 460
                                    txtDescricao.Text = histED.Descricao
                                    grbAvaliacao.Controls.Add(txtDescricao)

                                    incAlturaAvaliacao = incAlturaAvaliacao + 150
                                Next
                            End If
                        End If

                    Next
                    ' This is set whenever the expediente list exists, even if no group was added.
                    Me.AutoSize = True
                End If

                If Not possuiHist Then
                    Dim lblMSG As Label = New Label
                    lblMSG.Text = "Nenhum destino relatório encontrado"
                    lblMSG.Location = New Point(10, 50)
                    lblMSG.AutoSize = True

                    Me.Controls.Add(lblMSG)
                End If
            End If

        Catch ex As Exception
            ' Any failure in either path is reported here. Controls added before the failure stay
            ' on the form.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

End Class
