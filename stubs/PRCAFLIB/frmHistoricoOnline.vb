' Stand-in for the CAF library's panel frmHistoricoOnline: the history of the inspected party read
' online, its penalties (Profissional service) in the grid dgvPenalidades and, below it, one box
' per earlier inspection with its pending items and findings (HistoricoFiscalizacao service).
Option Strict Off
Option Explicit On

Public Class frmHistoricoOnline
    Inherits UserControl

    Public WithEvents dgvPenalidades As New DataGridView With {.Location = New Point(8, 8), .Size = New Size(610, 170), .AllowUserToAddRows = False,
                                                               .ReadOnly = True, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

    Public Sub New()
        For Each c As String() In {New String() {"tipoPenalidade", "Penalidade"}, New String() {"dataHora", "Data/Hora"}, New String() {"dataImposicao", "Imposição"},
                                   New String() {"valorMulta", "Multa"}, New String() {"dataInicioSuspensao", "Início Suspensão"}, New String() {"dataFimSuspensao", "Fim Suspensão"},
                                   New String() {"descricaoMotivoPenalidade", "Motivo"}}
            dgvPenalidades.Columns.Add(c(0), c(1))
        Next
        Controls.Add(dgvPenalidades)
        AutoSize = True
        Size = New Size(630, 400)
    End Sub

    Public Sub New(ByVal fiscalizacaoED As FiscalizacaoWS.fiscalizacaoED)
        Me.New()
        Dim bProfissional As Boolean = (fiscalizacaoED.tpProfisKgid206 = 14)
        CarregaPenalidades(fiscalizacaoED, bProfissional)
        CarregaHistorico(fiscalizacaoED, bProfissional)
    End Sub

    Private Shared Function Data(ByVal oSamd As Object) As String
        Dim s As String = Format(Val("" & oSamd), "00000000")
        If Val(s) = 0 Then Return ""
        Return s.Substring(6, 2) & "/" & s.Substring(4, 2) & "/" & s.Substring(0, 4)
    End Function

    Private Sub CarregaPenalidades(ByVal f As FiscalizacaoWS.fiscalizacaoED, ByVal bProfissional As Boolean)
        Dim c As New ProfissionalWS.ProfissionalRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Profissional"))
        CCafGen.gSubSetaDadosSessao(c)
        Dim lista() As ProfissionalWS.profissionalED
        If bProfissional Then
            lista = c.listaPenalidadesCredenciadoProfissional(New ProfissionalWS.credenciadoProfissionalED With {.k205DocIdent = f.docIdentKgid205, .k205UfDocIdent = f.ufDocIdentKgid205})
        Else
            lista = c.listaPenalidadesCredenciado(New ProfissionalWS.credenciadoED With {.k200CodCliente = f.codClienteKgid200})
        End If
        If lista Is Nothing Then Exit Sub
        For Each p As ProfissionalWS.profissionalED In lista
            dgvPenalidades.Rows.Add(p.cafPenalidadeDescricao, Trim(Data(p.k228SamdTrans) & " " & If(Val("" & p.k228HmsTrans) > 0, CCafGen.ForHora(p.k228HmsTrans), "")),
                                    Data(p.k228SamdImposic), p.k228ValorMulta, Data(p.k228SamdEncvinc), Data(p.k228SamdValid), p.cafPenalidadeTextoKgid260)
        Next
    End Sub

    Private Sub CarregaHistorico(ByVal f As FiscalizacaoWS.fiscalizacaoED, ByVal bProfissional As Boolean)
        Dim c As New HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("HistoricoFiscalizacao"))
        CCafGen.gSubSetaDadosSessao(c)
        Dim filtro As New HistoricoFiscalizacaoWS.historicoFiscalizacaoED
        If bProfissional Then
            filtro.docIdentKgid205 = f.docIdentKgid205
            filtro.ufDocIdentKgid205 = f.ufDocIdentKgid205
        Else
            filtro.codClienteKgid200 = f.codClienteKgid200
        End If
        Dim lista() As HistoricoFiscalizacaoWS.historicoFiscalizacaoED = c.lista(filtro, New HistoricoFiscalizacaoWS.propriedadesLista)
        If lista Is Nothing Then Exit Sub
        Dim posY As Integer = dgvPenalidades.Bottom + 10
        For Each grupo In lista.Where(Function(h) h.nroIntFiscalizacao <> f.nroIntFiscalizacao AndAlso Not h.indNaoExibirHistorico).GroupBy(Function(h) h.nroIntFiscalizacao)
            Dim h0 As HistoricoFiscalizacaoWS.historicoFiscalizacaoED = grupo.First()
            Dim box As New GroupBox With {.Location = New Point(8, posY), .Width = dgvPenalidades.Width, .AutoSize = True,
                                          .Text = "Cod. Fiscalização: " & h0.codAnoSeq & "   Data: " & If(h0.dthAberturaSpecified, h0.dthAbertura.ToString("dd/MM/yyyy"), "")}
            Dim y As Integer = 20
            ' its pending items and findings (destination types 1 and 2, as frmHistorico lists them)
            For Each h As HistoricoFiscalizacaoWS.historicoFiscalizacaoED In grupo.Where(Function(x) x.codGddTipoDestino = 1 OrElse x.codGddTipoDestino = 2)
                Dim sLinha As String = h.descricaoItemFiscalizado & "/ " & h.descricaoNomeGrupo & "/ " & h.descricaoCriterio & ": " & h.descricao
                If h.dthLimitePendenciaSpecified Then sLinha &= "  (limite " & h.dthLimitePendencia.ToString("dd/MM/yyyy") & ")"
                ' wrapped to the box (Mono's AutoSize label ignores MaximumSize)
                Dim lbl As New Label With {.Text = sLinha, .Width = box.Width - 16, .Location = New Point(8, y)}
                lbl.Height = lbl.GetPreferredSize(New Size(lbl.Width, 0)).Height
                box.Controls.Add(lbl)
                y += lbl.Height + 1
            Next
            Controls.Add(box)
            posY = box.Bottom + 10
        Next
    End Sub
End Class
