' Builds a history window for one inspection: a grid of the accredited party's penalties, then a
' vertical stack of group boxes, one per past inspection found for the same party. The constructor
' first resolves the party from the inspection number and fills dgvPenalidades. It then fetches
' the list of past inspection numbers and, for each one, its header record and its items for
' destination 1 (listed under PENDÊNCIAS) and destination 2 (APONTAMENTOS). Every lookup is keyed
' either by state plus identity document, when TpProfisKgid206 is 14, or by client code otherwise.
' Layout is done by hand: posY tracks the form-level top of the next box and temppos the vertical
' cursor inside the current box.
Imports PRCAFLIB
Imports PRCAFLIB.FiscalizacaoWS
Imports System.Windows.Forms

Public Class frmHistorico

    ''' <summary>
    ''' All data loading and control creation happen here, after InitializeComponent, so
    ''' dgvPenalidades and the form font exist before rows and boxes are added.
    ''' </summary>
    Sub New(ByRef fiscalizacaoED As FiscalizacaoED)

        Call InitializeComponent()
        Dim oPenalidadeRN As New PenalidadeRN()
        Dim oPenalidadeED As New PenalidadeED()

        Dim lstPenalidades As New List(Of PenalidadeED)
        Dim oDadosCredenciadoRN As New DadosCredenciadoRN()
        Dim oDadosCredenciadoED As New DadosCredenciadoED()

        Dim lstHistHVPorDestino As New List(Of HistoricoFiscalizacaoED)
        Dim oHistFiscRN As New HistoricoFiscalizacaoRN()
        Dim oHistFiscED As New HistoricoFiscalizacaoED()
        Dim oFiscalizacaoRN As New FiscalizacaoRN()
        Dim lstNroFiscalizacoesHist As New List(Of Integer)
        ' Bold copy of the form's font, shared by the PENDÊNCIAS and APONTAMENTOS headings of
        ' every box.
        Dim fontBold As New Drawing.Font(MyBase.Font, FontStyle.Bold)

        ' Per-pass flag: true until the heading of the current destination pass has been drawn; it
        ' is reset before each pass.
        Dim primeiro As Boolean = True

        ' The penalties belong to the accredited party, not to the inspection, so the party is
        ' resolved first and its NroIntDadosCreden keys the penalty list.
        oDadosCredenciadoED = oDadosCredenciadoRN.BuscaIdentificacao(fiscalizacaoED.NroIntFiscalizacao)
        lstPenalidades = oPenalidadeRN.ListaPenalidade(oDadosCredenciadoED.NroIntDadosCreden)

        Dim strLinhaPenalidade As String = ""

        ' Index of the row just added; it lines up with Rows.Add only if the grid holds no data
        ' rows before this loop.
        Dim intLinhaGrid As Integer = 0

        ' One grid row per penalty, in the order ListaPenalidade returns them.
        For Each oPen As PenalidadeED In lstPenalidades

            oPenalidadeED = oPen

            Dim gdvRowPenalidade As New DataGridViewRow()
            dgvPenalidades.Rows.Add(gdvRowPenalidade)

            dgvPenalidades.Item("tipoPenalidade", intLinhaGrid).Value = oPenalidadeED.Descricao

            ' A converted date whose year is 1, the DateTime default, counts as absent: the cell
            ' stays empty, and for this column the time is not shown either.
            If FormataDataYYYYMMDD(oPenalidadeED.SamdTransKgid228).Year.Equals(1) = False Then
                ' Values above 1 are cut as six characters hhmmss, so "093015" shows as 09:30:15;
                ' a shorter value is left-padded with zeros first, so "93015" also shows as 09:30:15.
                If oPenalidadeED.HmsTransKgid228 > 1 Then
                    Dim strHms As String = oPenalidadeED.HmsTransKgid228.ToString().PadLeft(6, "0"c)
                    dgvPenalidades.Item("dataHora", intLinhaGrid).Value = FormataDataYYYYMMDD(oPenalidadeED.SamdTransKgid228).ToString("dd/MM/yyyy") & " " & strHms.Substring(0, 2) & ":" & strHms.Substring(2, 2) & ":" & strHms.Substring(4, 2)
                Else
                    ' Values 0 and 1 are appended after a fixed "00:00:0", giving 00:00:00 and
                    ' 00:00:01.
                    dgvPenalidades.Item("dataHora", intLinhaGrid).Value = FormataDataYYYYMMDD(oPenalidadeED.SamdTransKgid228).ToString("dd/MM/yyyy") & " 00:00:0" & oPenalidadeED.HmsTransKgid228.ToString()
                End If
            End If
            ' The imposition date shows only the day, under the same year-1 rule; suspension start
            ' and end below follow it too.
            If FormataDataYYYYMMDD(oPenalidadeED.SamdImposicKgid228).Year.Equals(1) = False Then
                dgvPenalidades.Item("dataImposicao", intLinhaGrid).Value = FormataDataYYYYMMDD(oPenalidadeED.SamdImposicKgid228).ToString("dd/MM/yyyy")
            End If
            ' The fine value is copied as is, without the date check used for the other columns.
            dgvPenalidades.Item("valorMulta", intLinhaGrid).Value = oPenalidadeED.ValorMultaKgid228D

            If FormataDataYYYYMMDD(oPenalidadeED.SamdEncvincKgid228).Year.Equals(1) = False Then
                dgvPenalidades.Item("dataInicioSuspensao", intLinhaGrid).Value = FormataDataYYYYMMDD(oPenalidadeED.SamdEncvincKgid228).ToString("dd/MM/yyyy")
            End If
            If FormataDataYYYYMMDD(oPenalidadeED.SamdValidKgid228D).Year.Equals(1) = False Then
                dgvPenalidades.Item("dataFimSuspensao", intLinhaGrid).Value = FormataDataYYYYMMDD(oPenalidadeED.SamdValidKgid228D).ToString("dd/MM/yyyy")
            End If

            dgvPenalidades.Item("descricaoMotivoPenalidade", intLinhaGrid).Value = oPenalidadeED.TextoKgid260

            intLinhaGrid += 1
        Next

        ' Busca lista de fiscalizações referentes ao Historico de Verificação na listagem
        If fiscalizacaoED.TpProfisKgid206 = 14 Then

            ' When TpProfisKgid206 is 14 the history is found by state and identity document,
            ' otherwise by client code. Every later history call below makes the same choice, so a
            ' change here must be mirrored there.
            lstNroFiscalizacoesHist = oHistFiscRN.BuscaNroFiscalizacoesHistorico(fiscalizacaoED.UfDocIdentKgid205, fiscalizacaoED.DocIdentKgid205)
        Else

            lstNroFiscalizacoesHist = oHistFiscRN.BuscaNroFiscalizacoesHistorico(fiscalizacaoED.CodClienteKgid200)

        End If

        ' Form-level top of the next group box; 190 is where the first box goes. After a box is
        ' built, the next box starts 10 pixels below its bottom.
        Dim posY As Integer = 190

        Dim primeiroNroFiscalizacao As Boolean = True

        ' Width of the last box built; it is only tested against zero to know whether a box exists
        ' to place the next one under.
        Dim posX As Integer = 0

        ' Placeholder so temp is never Nothing; it is replaced, and added to the form, only when a
        ' record with an inspection number is found.
        Dim temp As New GroupBox

        For Each nroIntFisc As Integer In lstNroFiscalizacoesHist


            ' Example: a previous box at Y 190 with height 150 puts the next one at 190 + 150 + 10
            ' = 350.
            If posX <> 0 Then
                posY = temp.Location.Y + temp.Height + 10
            End If

            ' Vertical cursor inside the current box, restarting at 20 for each inspection.
            Dim temppos As Integer = 20

            If fiscalizacaoED.TpProfisKgid206 = 14 Then

                oHistFiscED = oHistFiscRN.BuscaDadosFiscalizacao(fiscalizacaoED.UfDocIdentKgid205, fiscalizacaoED.DocIdentKgid205, nroIntFisc)
            Else

                oHistFiscED = oHistFiscRN.BuscaDadosFiscalizacao(fiscalizacaoED.CodClienteKgid200, nroIntFisc)
            End If

            ' Records without NroIntFiscalizacao get no box; posX and posY keep their values, so
            ' the next box lines up under the last one shown.
            If oHistFiscED.NroIntFiscalizacao IsNot Nothing Then
                temp = New GroupBox
                temp.Location = New Point(8, posY)
                Controls.Add(temp)

                Dim labelNroFisc = New Label()
                labelNroFisc.Text = "Cod. Fiscalização: "
                labelNroFisc.Location = New Point(8, temppos)
                labelNroFisc.AutoSize = True
                temp.Controls.Add(labelNroFisc)

                Dim labelValueNroFisc = New Label()
                Dim seqCodFisc As String = oHistFiscED.SeqCodFisc
                ' The sequence is left-padded with zeros to six characters, so "123" becomes
                ' "000123" and the label reads year/000123; longer values are kept whole.
                While seqCodFisc.Length < 6
                    seqCodFisc = "0" & seqCodFisc
                End While

                labelValueNroFisc.Text = oHistFiscED.AnoCodFisc & "/" + seqCodFisc
                labelValueNroFisc.Location = New Point(100, temppos)
                labelValueNroFisc.AutoSize = True
                temp.Controls.Add(labelValueNroFisc)

                Dim labelData = New Label()
                labelData.Text = "Data Abertura: "
                labelData.Location = New Point(200, temppos)
                labelData.AutoSize = True
                temp.Controls.Add(labelData)

                Dim labelValueData = New Label()
                labelValueData.Text = oHistFiscED.DthAbertura.ToString("dd/MM/yyyy")
                labelValueData.Location = New Point(280, temppos)
                labelValueData.AutoSize = True
                temp.Controls.Add(labelValueData)

                Dim labelTipo = New Label()
                labelTipo.Text = "Tipo: "
                labelTipo.Location = New Point(360, temppos)

                labelTipo.AutoSize = True
                temp.Controls.Add(labelTipo)
                Dim labelValueTipo = New Label()
                ' The type text comes from goTrataBD.DescrDominio for the TIPO_FISCALIZACAO
                ' domain; type code 2 also gets the TIPO_EXPEDIENTE description appended after a
                ' dash.
                labelValueTipo.Text = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", oHistFiscED.CodGddTpFiscalizacao)
                labelValueTipo.Location = New Point(390, temppos)

                If oHistFiscED.CodGddTpFiscalizacao = 2 Then
                    labelValueTipo.Text += " - " + goTrataBD.DescrDominio("TIPO_EXPEDIENTE", oHistFiscED.CodGddTipoExpediente)
                End If

                temp.Controls.Add(labelValueTipo)

                temp.AutoSize = True

                ' Without a group description the box keeps only its header row; the origin list
                ' and both item passes are skipped.
                If oHistFiscED.DescricaoNomeGrupo IsNot Nothing Then

                    If oHistFiscED.CodGddTpFiscalizacao = 2 Then

                        ' Expediente types 3 and 4 list the inspections they came from, in a
                        ' ListBox to the right of the caption.
                        If oHistFiscED.CodGddTipoExpediente = 3 Or oHistFiscED.CodGddTipoExpediente = 4 Then

                            temppos += 20

                            Dim labelFiscOrigem = New Label()
                            labelFiscOrigem.Location = New Point(8, temppos)
                            labelFiscOrigem.Text = "Fiscalizações de origem:"
                            labelFiscOrigem.AutoSize = True
                            temp.Controls.Add(labelFiscOrigem)

                            Dim listBoxFiscsOrigem As New ListBox()
                            listBoxFiscsOrigem.Location = New Point(8 + labelFiscOrigem.Width, temppos)

                            Dim avaliacaoRN As New HistoricoAvaliacaoRN()
                            Dim avaliacoes As New List(Of HistoricoAvaliacaoED)
                            ' Origins are looked up by this inspection's internal number.
                            avaliacoes = avaliacaoRN.listaFiscalizacaoOrigem(oHistFiscED.NroIntFiscalizacao)

                            If avaliacoes.Count > 0 Then

                                For Each av As HistoricoAvaliacaoED In avaliacoes
                                    ' Each origin is shown as year/000000 with the sequence
                                    ' zero-padded to six digits, so sequence 45 becomes 000045;
                                    ' repeats of the same text are dropped.
                                    If Not listBoxFiscsOrigem.Items.Contains(av.AnoCodFiscOrigem & "/" & Format(CInt(av.SeqCodFiscOrigem), "000000")) Then
                                        listBoxFiscsOrigem.Items.Add(av.AnoCodFiscOrigem & "/" & Format(CInt(av.SeqCodFiscOrigem), "000000"))
                                    End If
                                Next

                            End If


                            ' Exactly one entry gets a 17-pixel box; zero or several entries get
                            ' 30 pixels. temppos moves down by the same height so the next rows
                            ' start below the list.
                            If listBoxFiscsOrigem.Items.Count = 1 Then
                                listBoxFiscsOrigem.Height = 17
                                temppos = temppos + 17
                            Else
                                listBoxFiscsOrigem.Height = 30
                                temppos = temppos + 30

                            End If

                            listBoxFiscsOrigem.Width = 90

                            temp.Controls.Add(listBoxFiscsOrigem)

                        End If

                    End If

                    labelValueTipo.AutoSize = True
                    temp.Controls.Add(labelValueTipo)
                    temp.AutoSize = True
                    ' Form autosizing is switched on here, so the form grows to fit the boxes
                    ' added to Controls.
                    Me.AutoSize = True

                    If fiscalizacaoED.TpProfisKgid206 = 14 Then
                        ' Pass 1: items of destination 1, shown under PENDÊNCIAS.
                        lstHistHVPorDestino = oHistFiscRN.BuscaHistoricoPorDestino(fiscalizacaoED.UfDocIdentKgid205, fiscalizacaoED.DocIdentKgid205, nroIntFisc, 1)
                    Else
                        lstHistHVPorDestino = oHistFiscRN.BuscaHistoricoPorDestino(fiscalizacaoED.CodClienteKgid200, nroIntFisc, 1)
                    End If

                    ' primeiroNroFiscalizacao is reset only here, not before the second pass, so
                    ' the 20-pixel first step applies once per box and every later item, in either
                    ' pass, gets 65.
                    primeiro = True
                    primeiroNroFiscalizacao = True

                    ' The loop reuses oHistFiscED, so the box's header record is overwritten by
                    ' each item; nothing reads the header again until the next inspection fetches
                    ' it anew.
                    For Each oHistFiscED In lstHistHVPorDestino
                        If primeiroNroFiscalizacao = False Then
                            ' 65 is the 60-pixel description box of the previous item plus a
                            ' 5-pixel gap. Example: the first item starts at 40 (20 + 20), heading
                            ' at 40, first line at 60, Avaliação at 76, Descrição and its box from
                            ' 92 to 152, so the next item starts at 157.
                            posY += 75
                            temppos += 65
                        Else
                            temppos += 20
                            primeiroNroFiscalizacao = False

                        End If

                        If primeiro Then
                            Dim avl As New System.Windows.Forms.Label
                            avl.Text = "PENDÊNCIAS"
                            avl.Location = New Point(8, temppos)
                            avl.AutoSize = True
                            avl.Font = fontBold
                            temp.Controls.Add(avl)

                            primeiro = False
                            ' posY is advanced alongside temppos, but the next box takes its top
                            ' from the real bottom of this one; the running total only sets where
                            ' the final label goes.
                            posY += 20
                            temppos += 20
                        End If

                        Dim descricaoItemFisc = oHistFiscED.DescricaoItemFisc

                        ' Later checks override earlier ones: authorization beats NSU, NSU beats
                        ' process number, process number beats RENACH, and RENACH beats the item
                        ' description. Both process number and NSU are labelled PROCESSO.
                        If oHistFiscED.FormRenachKgid161Cfc <> "" Then
                            descricaoItemFisc = "RENACH: " & oHistFiscED.FormRenachKgid161Cfc
                        End If

                        If oHistFiscED.NroProcessoKvin80Crva > 0 Then
                            descricaoItemFisc = "PROCESSO: " & oHistFiscED.NroProcessoKvin80Crva
                        End If

                        If oHistFiscED.NsuKcrd100Crd > 0 Then
                            descricaoItemFisc = "PROCESSO: " & oHistFiscED.NsuKcrd100Crd
                        End If

                        If oHistFiscED.NroAutorizaKvin245FPT > 0 Then
                            descricaoItemFisc = "AUTORIZAÇÃO: " & oHistFiscED.NroAutorizaKvin245FPT
                        End If

                        Dim lblLinha1 = New Label()
                        ' For these three group names the group leads the line; for any other
                        ' group the item description comes first.
                        If oHistFiscED.DescricaoNomeGrupo.Equals("Verificações") Or oHistFiscED.DescricaoNomeGrupo.Equals("Fiscalização Geral") Or oHistFiscED.DescricaoNomeGrupo.Equals("Pesquisa de Satisfação") Then
                            lblLinha1.Text = oHistFiscED.DescricaoNomeGrupo & "/ " & descricaoItemFisc & "/ " & oHistFiscED.DescricaoCriterio
                        Else
                            lblLinha1.Text = descricaoItemFisc & "/ " & oHistFiscED.DescricaoNomeGrupo & "/ " & oHistFiscED.DescricaoCriterio
                        End If
                        lblLinha1.Location = New Point(8, temppos)
                        lblLinha1.AutoSize = True
                        temp.Controls.Add(lblLinha1)

                        ' Denúncia items skip the Avaliação row, so the whole item is 16 pixels
                        ' shorter; the gap to the next item stays 5 pixels because the 65 step is
                        ' counted from the description box's row.
                        If oHistFiscED.DescricaoAvaliacao <> "Denúncia" Then
                            posY += 16
                            temppos += 16

                            Dim labelAvaliacao = New Label()
                            labelAvaliacao.Text = "Avaliação: "
                            labelAvaliacao.Location = New Point(8, temppos)
                            labelAvaliacao.AutoSize = True
                            temp.Controls.Add(labelAvaliacao)

                            Dim valueAvaliacao = New Label()
                            valueAvaliacao.Text = oHistFiscED.DescricaoAvaliacao
                            valueAvaliacao.Location = New Point(75, temppos)
                            valueAvaliacao.AutoSize = True
                            temp.Controls.Add(valueAvaliacao)
                        End If

                        'Se Verificação então adiciona Data Limite 
                        If oHistFiscED.CodGddTipoDestino = 1 Then
                            Dim valueDataLimite = New Label()
                            Dim dataLimite As String = oHistFiscED.DthLimitePendencia
                            valueDataLimite.Text = "Data Limite:  " & dataLimite
                            ' Placed at x 200 on the current row: beside Avaliação, or beside the
                            ' first line when Avaliação is skipped.
                            valueDataLimite.Location = New Point(200, temppos)
                            valueDataLimite.AutoSize = True
                            temp.Controls.Add(valueDataLimite)
                        End If

                        posY += 16
                        temppos += 16

                        Dim labelDescricao = New Label()
                        labelDescricao.Text = "Descrição: "
                        labelDescricao.Location = New Point(8, temppos)
                        labelDescricao.AutoSize = True
                        temp.Controls.Add(labelDescricao)

                        Dim valueDescricao = New TextBox()
                        valueDescricao.ReadOnly = True
                        valueDescricao.Multiline = True
                        ' Fixed 400 by 60 read-only box with a vertical scrollbar; its 60-pixel
                        ' height is what the 65 step before the next item assumes.
                        valueDescricao.Size = New Point(400, 60)
                        valueDescricao.ScrollBars = ScrollBars.Vertical
                        valueDescricao.Text = oHistFiscED.Descricao
                        valueDescricao.Location = New Point(75, temppos)
                        valueDescricao.AutoSize = True
                        temp.Controls.Add(valueDescricao)
                        temp.AutoSize = True
                    Next

                    If fiscalizacaoED.TpProfisKgid206 = 14 Then
                        ' Pass 2: the same layout for destination 2 under the APONTAMENTOS
                        ' heading; primeiro is reset so that heading is drawn once if this pass
                        ' has items.
                        lstHistHVPorDestino = oHistFiscRN.BuscaHistoricoPorDestino(fiscalizacaoED.UfDocIdentKgid205, fiscalizacaoED.DocIdentKgid205, nroIntFisc, 2)
                    Else
                        lstHistHVPorDestino = oHistFiscRN.BuscaHistoricoPorDestino(fiscalizacaoED.CodClienteKgid200, nroIntFisc, 2)
                    End If

                    primeiro = True

                    For Each oHistFiscED In lstHistHVPorDestino
                        If primeiroNroFiscalizacao = False Then
                            ' If pass 1 had items, the first item here also takes the 65-pixel
                            ' step and continues below the last description box of pass 1.
                            posY += 75
                            temppos += 65
                        Else
                            temppos += 20
                            primeiroNroFiscalizacao = False

                        End If

                        If primeiro Then
                            Dim avl As New System.Windows.Forms.Label
                            avl.Text = "APONTAMENTOS"
                            avl.Location = New Point(8, temppos)
                            avl.AutoSize = True
                            avl.Font = fontBold
                            temp.Controls.Add(avl)

                            primeiro = False
                            posY += 20
                            temppos += 20

                        End If

                        Dim descricaoItemFisc = oHistFiscED.DescricaoItemFisc

                        ' Same precedence as in pass 1: authorization, then NSU, then process
                        ' number, then RENACH.
                        If oHistFiscED.FormRenachKgid161Cfc <> "" Then
                            descricaoItemFisc = "RENACH: " & oHistFiscED.FormRenachKgid161Cfc
                        End If

                        If oHistFiscED.NroProcessoKvin80Crva > 0 Then
                            descricaoItemFisc = "PROCESSO: " & oHistFiscED.NroProcessoKvin80Crva
                        End If

                        If oHistFiscED.NsuKcrd100Crd > 0 Then
                            descricaoItemFisc = "PROCESSO: " & oHistFiscED.NsuKcrd100Crd
                        End If

                        If oHistFiscED.NroAutorizaKvin245FPT > 0 Then
                            descricaoItemFisc = "AUTORIZAÇÃO: " & oHistFiscED.NroAutorizaKvin245FPT
                        End If

                        Dim lblLinha1 = New Label()

                        ' Same label order as in pass 1; a change to either pass needs the same
                        ' change in the other.
                        If oHistFiscED.DescricaoNomeGrupo.Equals("Verificações") Or oHistFiscED.DescricaoNomeGrupo.Equals("Fiscalização Geral") Or oHistFiscED.DescricaoNomeGrupo.Equals("Pesquisa de Satisfação") Then
                            lblLinha1.Text = oHistFiscED.DescricaoNomeGrupo & "/ " & descricaoItemFisc & "/ " & oHistFiscED.DescricaoCriterio
                        Else
                            lblLinha1.Text = descricaoItemFisc & "/ " & oHistFiscED.DescricaoNomeGrupo & "/ " & oHistFiscED.DescricaoCriterio
                        End If
                        lblLinha1.Location = New Point(8, temppos)
                        lblLinha1.AutoSize = True
                        temp.Controls.Add(lblLinha1)

                        If oHistFiscED.DescricaoAvaliacao <> "Denúncia" Then
                            posY += 16
                            temppos += 16

                            Dim labelAvaliacao = New Label()
                            labelAvaliacao.Text = "Avaliação: "
                            labelAvaliacao.Location = New Point(8, temppos)
                            labelAvaliacao.AutoSize = True
                            temp.Controls.Add(labelAvaliacao)

                            Dim valueAvaliacao = New Label()
                            valueAvaliacao.Text = oHistFiscED.DescricaoAvaliacao
                            valueAvaliacao.Location = New Point(75, temppos)
                            valueAvaliacao.AutoSize = True
                            temp.Controls.Add(valueAvaliacao)
                        End If

                        'Se Verificação então adiciona Data Limite 
                        If oHistFiscED.CodGddTipoDestino = 1 Then
                            Dim valueDataLimite = New Label()
                            Dim dataLimite As String = oHistFiscED.DthLimitePendencia
                            valueDataLimite.Text = "Data Limite:  " & dataLimite
                            valueDataLimite.Location = New Point(200, temppos)
                            valueDataLimite.AutoSize = True
                            temp.Controls.Add(valueDataLimite)
                        End If

                        posY += 16
                        temppos += 16

                        Dim labelDescricao = New Label()
                        labelDescricao.Text = "Descrição: "
                        labelDescricao.Location = New Point(8, temppos)
                        labelDescricao.AutoSize = True
                        temp.Controls.Add(labelDescricao)

                        Dim valueDescricao = New TextBox()
                        valueDescricao.ReadOnly = True
                        valueDescricao.Multiline = True
                        valueDescricao.Size = New Point(400, 60)
                        valueDescricao.ScrollBars = ScrollBars.Vertical
                        valueDescricao.Text = oHistFiscED.Descricao
                        valueDescricao.Location = New Point(75, temppos)
                        valueDescricao.AutoSize = True
                        temp.Controls.Add(valueDescricao)
                        temp.AutoSize = True
                    Next
                End If

                ' Storing a nonzero width here makes the next inspection's box go below this one.
                posX = temp.Size.Width

            End If

        Next

        ' posY is the top of the last box plus the increments its items added, and 30 more; the
        ' final label, which has no text, is put there at x 75.
        posY += 30

        Dim labelFinal = New Label()
        labelFinal.Location = New Point(75, posY)
        Controls.Add(labelFinal)
    End Sub

    ''' <summary>
    ''' Forwards the web-service fiscalizacaoED to the base class constructor; this overload does
    ''' not call InitializeComponent and builds neither the grid nor the boxes.
    ''' </summary>
    Sub New(ByRef fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)
        MyBase.New(fiscalizacaoEDWS)
    End Sub

End Class
