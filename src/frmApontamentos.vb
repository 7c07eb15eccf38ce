' Builds a read-only list of findings for one fiscalização, filtered by destination type, and does
' so while the object is being constructed. When TELLEREN.Modulo.Logado is true it reads the data
' from the Fiscalizacao and Destino web services; otherwise it walks local groups, items and
' ratings. Both paths lay out controls by hand from one running Y coordinate. Each entry gets an
' item text box, a rating row, an optional deadline, a "Descrição:" label and a multi-line text
' box. When nothing is listed, a single label at (16,16) names the destination type instead.
Imports System.Windows.Forms
Imports PRCAFLIB.SerAutenticacao
Imports PRD1LibNET
Imports PRCAFLIB

''' <summary>
''' Everything except the designer controls, such as btnFechar, is added to Me.Controls by the two
''' Apresenta methods, so the layout lives entirely in code.
''' </summary>
Public Class frmApontamentos
    Private moNroIntFiscalizacao As Integer

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist before the dynamic ones are
    ''' appended. The whole list is built here, before Load, whose handler is empty.
    ''' </summary>
    Public Sub New(ByVal iNroIntFiscalizacao As Integer, ByVal iCodDestino As Integer)

        ' Essa chamada é exigida pelo designer.
        InitializeComponent()

        ' Both paths take the same two arguments; only the data source and the error handling
        ' differ.
        If TELLEREN.Modulo.Logado Then
            ApresentaApontamentoONLine(iNroIntFiscalizacao, iCodDestino)
        Else
            ApresentaApontamentOFFLine(iNroIntFiscalizacao, iCodDestino)
        End If

    End Sub
    ''' <summary>
    ''' Fetches the fiscalização record first. If its situation code is 1 it shows only a
    ''' "Fiscalização Aberta" notice; otherwise it asks the Destino service for the entries of type
    ''' iCodDestino and draws one block per entry.
    ''' </summary>
    Private Sub ApresentaApontamentoONLine(ByVal iNroIntFiscalizacao As Integer, ByVal iCodDestino As Integer)

        Dim iY As Integer
        Dim srtMensagemApontamento As String
        Dim sDataLimite As String
        ' The client gets its binding from PRCAFLIB.Modulo.GetBind and its address from the
        ' endpoint named "Fiscalizacao"; the Destino client at 78 is built the same way.
        Dim oFiscalizacaoRN As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(PRCAFLIB.Modulo.GetBind, TELLEREN.Modulo.GetEndpointAddress("Fiscalizacao"))
        Dim oFiscalizacaoED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        ' Running top coordinate shared by every control in the loop. Per entry it grows by 30
        ' (only when an "Avaliação:" row is opened), then 25, then 80. Example: 16 → item box at
        ' 16, rating row at 46, description at 71, next entry at 151.
        Dim iInicioY As Integer = 16

        ' Local look-up classes that turn result and grade numbers from the service records into
        ' descriptions at 139 and 143.
        Dim oTipoGrauRN As New TipoGrauRN
        Dim oTipoResultadoRN As New TipoResultadoRN

        Dim oDestinoRN As TELLEREN.DestinoWS.DestinoRNImplClient
        Dim oDestinoED As TELLEREN.DestinoWS.destinoED
        Dim oFiscalizacao As TELLEREN.DestinoWS.fiscalizacaoED
        Dim aoDestino() As TELLEREN.DestinoWS.destinoED
        Dim oDestino As TELLEREN.DestinoWS.destinoED

        Dim sDescItemFiscalizado As String
        Dim strMensagem As String
        Dim lblItem As Label
        Dim TxtMensagem As TextBox
        Dim TxtItemfiscalizado As TextBox
        Dim lblAvaliacao As Label
        Dim oTipoResultadoED As TipoRESULTADOED
        Dim oTipoGrauED As TipoGrauED
        Dim lblDataLimite As Label

        Try

            ' gSubSetaDadosSessao is applied to each service client before its first request; the
            ' Destino client gets the same call at 81.
            PRCAFLIB.Modulo.gSubSetaDadosSessao(oFiscalizacaoRN)
            oFiscalizacaoED.nroIntFiscalizacao = iNroIntFiscalizacao
            ' With these generated proxies a value is sent only when its matching Specified flag
            ' is True, so without this line the number would not be sent.
            oFiscalizacaoED.nroIntFiscalizacaoSpecified = True

            ' The reply replaces the request object, so every later read, including
            ' nroIntFiscalizacao at 82, comes from the returned record.
            oFiscalizacaoED = oFiscalizacaoRN.consulta(oFiscalizacaoED)

            ' Situation code 1 ends the method with one notice label; no Destino request is made
            ' in that case.
            If oFiscalizacaoED.codGddSituacaoFiscaliz = 1 Then

                lblItem = New Label

                ' Only the four ApontamentoEnum values have a notice text here.
                Select Case iCodDestino
                    Case ApontamentoEnum.Pendencia
                        strMensagem = "Fiscalização Aberta: não constam informações para Pendências."
                    Case ApontamentoEnum.Apontamento
                        strMensagem = "Fiscalização Aberta: não constam informações para Apontamentos."
                    Case ApontamentoEnum.Infracao
                        strMensagem = "Fiscalização Aberta: não constam informações para Infrações."
                    Case ApontamentoEnum.Relatorio
                        strMensagem = "Fiscalização Aberta: não constam informações para Relatórios."
                End Select
                ' The notice sits at the first row (16,16) because iInicioY has not moved yet.
                lblItem.Text = strMensagem
                lblItem.Location = New Point(16, iInicioY)
                lblItem.AutoSize = True
                Me.Controls.Add(lblItem)

            Else
                ' The Destino client is created only in this branch, after the situation check.
                oDestinoRN = New TELLEREN.DestinoWS.DestinoRNImplClient(PRCAFLIB.Modulo.GetBind, TELLEREN.Modulo.GetEndpointAddress("Destino"))
                oDestinoED = New TELLEREN.DestinoWS.destinoED
                oFiscalizacao = New TELLEREN.DestinoWS.fiscalizacaoED
                PRCAFLIB.Modulo.gSubSetaDadosSessao(oDestinoRN)
                ' The fiscalização filter is built from the returned record rather than from the
                ' iNroIntFiscalizacao argument.
                oFiscalizacao.nroIntFiscalizacao = oFiscalizacaoED.nroIntFiscalizacao
                oFiscalizacao.nroIntFiscalizacaoSpecified = True
                ' tpCredenKgid213 is forwarded only when nonzero. For zero its Specified flag
                ' stays False and the value is not sent.
                If Not oFiscalizacaoED.tpCredenKgid213 = 0 Then
                    oFiscalizacao.tpCredenKgid213 = oFiscalizacaoED.tpCredenKgid213
                    oFiscalizacao.tpCredenKgid213Specified = True
                End If
                ' The destination type is the filter that decides whether pendências,
                ' apontamentos, infrações or relatórios are listed.
                oDestinoED.codGddTipoDestino = iCodDestino
                oDestinoED.codGddTipoDestinoSpecified = True
                ' A Nothing result leads to the "Nenhum…" label at 186. An empty array instead
                ' enters the loop zero times and adds no controls at all.
                aoDestino = oDestinoRN.listaPorFiscalizacao(oDestinoED, oFiscalizacao)

                If Not aoDestino Is Nothing Then
                    For Each oDestino In aoDestino

                        TxtItemfiscalizado = New TextBox

                        ' Known item descriptions are replaced by a prefix plus descricaoProcesso,
                        ' and any other description is shown unchanged. Example: "Processo - CRVA"
                        ' with process "123" becomes "PROCESSO: 123".
                        sDescItemFiscalizado = oDestino.descricaoItemFiscalizado
                        Select Case sDescItemFiscalizado
                            Case Is = "Renach - CFC"
                                sDescItemFiscalizado = "RENACH: " + oDestino.descricaoProcesso
                            Case Is = "Processo - CRVA"
                                sDescItemFiscalizado = "PROCESSO: " + oDestino.descricaoProcesso
                            Case Is = "Processo - CRD"
                                sDescItemFiscalizado = "PROCESSO: " + oDestino.descricaoProcesso
                            Case Is = "Autorizações - FPT"
                                sDescItemFiscalizado = "AUTORIZAÇÃO: " + oDestino.descricaoProcesso
                        End Select

                        ' For the three general groups the group name comes first. For any other
                        ' group the item comes first, e.g. "RENACH: 55/Group/Criterion" versus
                        ' "Verificações/Item/Criterion".
                        If Not oDestino.descricaoGrupoFiscalizado.Equals("Fiscalização Geral") And Not _
                                oDestino.descricaoGrupoFiscalizado.Equals("Pesquisa de Satisfação") And Not _
                                oDestino.descricaoGrupoFiscalizado.Equals("Verificações") Then

                            TxtItemfiscalizado.Text = sDescItemFiscalizado + "/" + oDestino.descricaoGrupoFiscalizado + "/" + oDestino.descricaoCriterio
                        Else
                            TxtItemfiscalizado.Text = oDestino.descricaoGrupoFiscalizado + "/" + sDescItemFiscalizado + "/" + oDestino.descricaoCriterio
                        End If
                        TxtItemfiscalizado.Multiline = True
                        TxtItemfiscalizado.ReadOnly = True
                        TxtItemfiscalizado.ScrollBars = ScrollBars.Vertical
                        ' The item box spans x 16 to 616 and is one 25-pixel line high. Longer
                        ' text scrolls vertically because the box is multi-line and read-only.
                        TxtItemfiscalizado.Location = New Point(16, iInicioY)
                        TxtItemfiscalizado.Size = New Point(600, 25)
                        TxtItemfiscalizado.Location = New Point(16, iInicioY)
                        Me.Controls.Add(TxtItemfiscalizado)

                        'LblAvaliacao
                        If Not oDestino.avaliacaoED.codGddTipoAvaliacao = 3 Then
                            ' For rating types other than 3, a separate "Avaliação:" row is opened
                            ' 30 pixels lower. For type 3 the result label at 147 shares the item
                            ' box's row.
                            iInicioY = iInicioY + 30
                            lblAvaliacao = New Label
                            lblAvaliacao.Text = "Avaliação: "
                            lblAvaliacao.Location = New Point(16, iInicioY)
                            lblAvaliacao.AutoSize = True
                            Me.Controls.Add(lblAvaliacao)
                        End If


                        ' The result takes precedence over the grade. When both numbers are 0 the
                        ' label is still added, with no text.
                        lblAvaliacao = New Label
                        If Not oDestino.avaliacaoED.nroIntTipoResultado.Equals(0) Then
                            oTipoResultadoED = New TipoRESULTADOED
                            ' Consulta maps the number to a record whose Descricao becomes the
                            ' label text; the freshly created object on the previous line is
                            ' replaced by this result.
                            oTipoResultadoED = oTipoResultadoRN.Consulta(oDestino.avaliacaoED.nroIntTipoResultado)
                            lblAvaliacao.Text = oTipoResultadoED.Descricao
                        ElseIf Not oDestino.avaliacaoED.nroIntTipoGrau.Equals(0) Then
                            oTipoGrauED = New TipoGrauED
                            oTipoGrauED = oTipoGrauRN.Consulta(oDestino.avaliacaoED.nroIntTipoGrau)
                            lblAvaliacao.Text = oTipoGrauED.Descricao
                        End If

                        ' The result text sits at x = 100, just right of the "Avaliação:" caption
                        ' at x = 16.
                        lblAvaliacao.Location = New Point(100, iInicioY)
                        lblAvaliacao.AutoSize = True
                        Me.Controls.Add(lblAvaliacao)

                        ' Only pendências have a deadline, formatted here as day/month/year. The
                        ' offline path converts the value without an explicit format.
                        If oDestino.codGddTipoDestino = ApontamentoEnum.Pendencia Then
                            lblDataLimite = New Label
                            sDataLimite = oDestino.dthLimitePendencia.ToString("dd/MM/yyyy")
                            lblDataLimite.Text = "Data Limite:  " + sDataLimite
                            lblDataLimite.Location = New Point(300, iInicioY)
                            lblDataLimite.AutoSize = True
                            Me.Controls.Add(lblDataLimite)
                        End If


                        ' 25 pixels below the rating row is the "Descrição:" row.
                        iInicioY = iInicioY + 25

                        srtMensagemApontamento = ""
                        ' In VB, "" + Nothing gives "", so a Nothing descricao shows as an empty
                        ' box rather than failing.
                        srtMensagemApontamento = srtMensagemApontamento + oDestino.descricao
                        lblItem = New Label
                        lblItem.Text = "Descrição: "
                        lblItem.Location = New Point(16, iInicioY)
                        lblItem.AutoSize = True
                        Me.Controls.Add(lblItem)

                        'Txtmensagem
                        TxtMensagem = New TextBox
                        TxtMensagem.Multiline = True
                        ' At x = 100 with width 516, the box's right edge is 616, aligned with the
                        ' item box above it.
                        TxtMensagem.Size = New Point(516, 60)
                        TxtMensagem.ReadOnly = True
                        TxtMensagem.Text = srtMensagemApontamento
                        TxtMensagem.Location = New Point(100, iInicioY)
                        TxtMensagem.ScrollBars = ScrollBars.Vertical
                        Me.Controls.Add(TxtMensagem)

                        ' AutoSize is set on every pass so the container grows to enclose each new
                        ' block.
                        Me.AutoSize = True

                        ' The step of 80 clears the 60-pixel description box and leaves a 20-pixel
                        ' gap before the next entry.
                        iInicioY = iInicioY + 80
                    Next
                Else
                    ' This label is reached only when the service returned Nothing. It always goes
                    ' to (16,16).
                    Dim lblItemSemapontamentos As Label
                    lblItemSemapontamentos = New Label

                    Select Case iCodDestino
                        Case ApontamentoEnum.Pendencia
                            strMensagem = "Nenhuma Pendência encontrada."
                        Case ApontamentoEnum.Apontamento
                            strMensagem = "Nenhum Apontamento encontrado."
                        Case ApontamentoEnum.Infracao
                            strMensagem = "Nenhuma Infração encontrada."
                        Case ApontamentoEnum.Relatorio
                            strMensagem = "Nenhum Relatório encontrado."
                    End Select
                    lblItemSemapontamentos.Text = strMensagem
                    lblItemSemapontamentos.Location = New Point(16, 16)
                    lblItemSemapontamentos.AutoSize = True
                    Me.Controls.Add(lblItemSemapontamentos)

                End If
            End If

        Catch ex As Exception
            ' Controls added before the exception stay on screen, so a failure midway leaves a
            ' partial list.
            CFunGen.TrataErro(ex)
        Finally
            ' Both clients are passed to FechaCliente whether the requests succeeded or threw.
            FechaCliente(oFiscalizacaoRN)
            FechaCliente(oDestinoRN)
        End Try
    End Sub
    ''' <summary>
    ''' Walks groups, then items, then ratings, in the order the local RN classes return them. It
    ''' keeps only ratings of type 3 or with a nonzero result or grade, then draws one block per
    ''' destination of type iCodDestino linked to each kept rating. Errors are shown with MsgBox.
    ''' </summary>
    Private Sub ApresentaApontamentOFFLine(ByVal iNroIntFiscalizacao As Integer, ByVal iCodDestino As Integer)

        Dim iY As Integer
        Dim sMensagemApontamento As String
        Dim GrupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim TodosGruposED As New List(Of GrupoFiscalizadoED)

        Dim ItemFiscalizadoRN As New ItemFiscalizadoRN
        Dim ItemFiscalizadoED As New List(Of ItemFiscalizadoED)

        Dim AvaliacaoRN As New AvaliacaoRN
        Dim AvaliacaoED As New List(Of AvaliacaoED)

        Dim DestinoRN As New DestinoRN
        Dim ListaDestinoED As New List(Of DestinoED)

        Dim oCriterioFiscCredenRN As New CriterioFiscCredenRN
        Dim oCriterioFiscCredenED As New CriterioFiscCredenED

        Dim oCriterioFiscVeiRN As New CafCriterioFiscalizacaoVeiRN
        Dim oCriterioFiscVeiED As New criterioFiscalizacaoVeiED

        Dim oCriterioFiscalizacaoCrdRN As New CafCriterioFiscalizacaoCrdRN
        Dim oCriterioFiscalizacaoCrdED As New CriterioFiscalizacaoCrdED

        Dim oCriterioFiscalizacaoHabRN As New CafCriterioFiscalizacaoHabRN
        Dim oCriterioFiscalizacaoHabED As New criterioFiscalizacaoHabED

        Dim oCriterioFiscFptRN As New CriterioFiscFptRN
        Dim oCriterioFiscFptED As New CriterioFiscFptED

        Dim oCriterioFiscDenunRN As New CriterioFiscDenunRN
        Dim oCriterioFiscDenunED As New CriterioFiscDenunED

        Dim sTxtMensagem As String
        Dim sTxtDescItemFiscalizado As String
        Dim oDestinoED As DestinoED

        ' Starts True and is cleared after every drawn block. If it is still True after all loops,
        ' the "Nenhum…" label is shown.
        Dim SemApontamentos As Boolean = True
        Dim sDescItemFiscalizado As String = ""
        ' Same layout scheme as the online path: 16 to start, then +30 for a rating row, +25 and
        ' +80 per block.
        Dim iInicioY As Integer = 16
        Dim lblItem As Label
        Dim lblDataLimite As Label
        Dim TxtMensagem As TextBox
        Dim TxtItem As TextBox
        Dim lblAvaliacao As Label
        Dim oTipoResultadoED As TipoRESULTADOED
        Dim oTipoGrauED As TipoGrauED
        Dim sDataLimite As String


        Dim oTipoResultadoRN As New TipoResultadoRN
        Dim oTipoGrauRN As New TipoGrauRN

        Dim myGrupo As GrupoFiscalizadoED
        Dim myItem As ItemFiscalizadoED
        Dim myAvaliacao As AvaliacaoED
        Dim dsitem As DestinoED

        Try

            ' Each level runs one query per parent, so item and rating lists are fetched once per
            ' group and once per item.
            TodosGruposED = GrupoFiscalizadoRN.BuscaTodosGrupos(iNroIntFiscalizacao)
            For Each myGrupo In TodosGruposED

                ItemFiscalizadoED = ItemFiscalizadoRN.Lista(myGrupo.NroIntGrupoFiscalizado)
                For Each myItem In ItemFiscalizadoED

                    AvaliacaoED = AvaliacaoRN.ListaAvaliacao(myItem.NroItemFiscalizado)

                    For Each myAvaliacao In AvaliacaoED

                        ' A rating is kept when its type is 3, or when it has a nonzero result or
                        ' grade. Example: type 1 with both numbers Nothing is skipped, while type
                        ' 1 with grade 4 is kept.
                        If (3 = myAvaliacao.CodGddTipoAvaliacao) Or _
                           (myAvaliacao.NroIntTipoResultado.HasValue And Not myAvaliacao.NroIntTipoResultado.Equals(0)) Or _
                           (myAvaliacao.NroIntTipoGrau.HasValue And Not myAvaliacao.NroIntTipoGrau.Equals(0)) Then

                            ' The three general groups always describe the criterion through the
                            ' credenciado criterion. Every other group picks one of six criterion
                            ' sources at 383.
                            If myGrupo.NomeGrupoFiscalizado = "Verificações" Or _
                               myGrupo.NomeGrupoFiscalizado = "Pesquisa de Satisfação" Or _
                               myGrupo.NomeGrupoFiscalizado = "Fiscalização Geral" Then

                                ' The criterion is looked up once per rating, before its
                                ' destinations are drawn, and is reused for each of them.
                                oCriterioFiscCredenED = oCriterioFiscCredenRN.Consulta(myAvaliacao.NroIntCritFiscCreden)
                                ListaDestinoED = DestinoRN.ListaAvaliacaoTipo(myAvaliacao.NroIntAvaliacao, iCodDestino)

                                For Each dsitem In ListaDestinoED

                                    TxtItem = New TextBox

                                    ' This branch is entered only for the three named groups, so
                                    ' the text takes the group-first form at 307.
                                    If Not myGrupo.NomeGrupoFiscalizado.Equals("Fiscalização Geral") And Not _
                                                                myGrupo.NomeGrupoFiscalizado.Equals("Pesquisa de Satisfação") And Not _
                                                                myGrupo.NomeGrupoFiscalizado.Equals("Verificações") Then

                                        'Aqui é a descrição eua mostra no txt dos itens para avaliaçao
                                        TxtItem.Text = myItem.Descricao + " / " + myGrupo.NomeGrupoFiscalizado + " / " + oCriterioFiscCredenED.Descricao
                                    Else
                                        TxtItem.Text = myGrupo.NomeGrupoFiscalizado + " / " + myItem.Descricao + " / " + oCriterioFiscCredenED.Descricao
                                    End If
                                    TxtItem.Multiline = True
                                    TxtItem.ReadOnly = True
                                    TxtItem.ScrollBars = ScrollBars.Vertical
                                    TxtItem.Location = New Point(16, iInicioY)
                                    TxtItem.Size = New Point(600, 25)
                                    TxtItem.Location = New Point(16, iInicioY)
                                    Me.Controls.Add(TxtItem)

                                    'lblAvaliacao
                                    If myAvaliacao.CodGddTipoAvaliacao <> 3 Then
                                        ' As online, types other than 3 get their own "Avaliação:"
                                        ' row 30 pixels lower; type 3 keeps the result on the item
                                        ' row.
                                        iInicioY = iInicioY + 30
                                        lblAvaliacao = New System.Windows.Forms.Label
                                        lblAvaliacao.Text = "Avaliação: "
                                        lblAvaliacao.Location = New Point(16, iInicioY)
                                        lblAvaliacao.AutoSize = True
                                        Me.Controls.Add(lblAvaliacao)
                                    End If
                                    'lblResultado
                                    lblAvaliacao = New System.Windows.Forms.Label
                                    ' HasValue guards the Nullable numbers. A result with a value
                                    ' takes precedence over a grade, and with neither the label
                                    ' stays blank.
                                    If myAvaliacao.NroIntTipoResultado.HasValue And Not myAvaliacao.NroIntTipoResultado.Equals(0) Then
                                        oTipoResultadoED = New TipoRESULTADOED
                                        oTipoResultadoED = oTipoResultadoRN.Consulta(myAvaliacao.NroIntTipoResultado)
                                        lblAvaliacao.Text = oTipoResultadoED.Descricao
                                    ElseIf myAvaliacao.NroIntTipoGrau.HasValue And Not myAvaliacao.NroIntTipoGrau.Equals(0) Then
                                        oTipoGrauED = New TipoGrauED
                                        oTipoGrauED = oTipoGrauRN.Consulta(myAvaliacao.NroIntTipoGrau)
                                        lblAvaliacao.Text = oTipoGrauED.Descricao
                                    End If

                                    lblAvaliacao.Location = New Point(100, iInicioY)
                                    lblAvaliacao.AutoSize = True
                                    Me.Controls.Add(lblAvaliacao)
                                    'data Limite
                                    If dsitem.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                                        lblDataLimite = New Label
                                        ' The value is assigned to a String without an explicit
                                        ' format, unlike the fixed format used online.
                                        sDataLimite = dsitem.DthLimitePendencia
                                        lblDataLimite.Text = "Data Limite:  " + sDataLimite
                                        lblDataLimite.Location = New Point(300, iInicioY)
                                        lblDataLimite.AutoSize = True
                                        Me.Controls.Add(lblDataLimite)
                                    End If

                                    iInicioY = iInicioY + 25

                                    sMensagemApontamento = ""

                                    ' A Nothing Descricao yields an empty box, as on the online
                                    ' path.
                                    sMensagemApontamento = sMensagemApontamento + dsitem.Descricao

                                    lblItem = New System.Windows.Forms.Label
                                    lblItem.Text = "Descrição: "
                                    lblItem.Location = New Point(16, iInicioY)
                                    lblItem.AutoSize = True
                                    Me.Controls.Add(lblItem)

                                    'TxtMensagem
                                    TxtMensagem = New TextBox
                                    TxtMensagem.Multiline = True
                                    TxtMensagem.Size = New Point(516, 60)
                                    TxtMensagem.ReadOnly = True
                                    TxtMensagem.Text = sMensagemApontamento
                                    TxtMensagem.Location = New Point(100, iInicioY)
                                    'Setar a barra de rolagem vertical 
                                    TxtMensagem.ScrollBars = ScrollBars.Vertical
                                    Me.Controls.Add(TxtMensagem)

                                    Me.AutoSize = True

                                    iInicioY = iInicioY + 80
                                    ' Cleared per drawn block, not per rating, so a kept rating
                                    ' with no destinations still counts as nothing found.
                                    SemApontamentos = False

                                Next
                            Else
                                ' The destinations are fetched before the criterion is chosen, but
                                ' the criterion text is fixed before the loop and shared by all of
                                ' them.
                                ListaDestinoED = DestinoRN.ListaAvaliacaoTipo(myAvaliacao.NroIntAvaliacao, iCodDestino)

                                ' The first nonzero criterion number wins, in the order Vei,
                                ' Creden, Crd, Hab, Denun, Fpt. Example: Vei 0 and Crd 5 picks the
                                ' Crd description. If all are 0 the text stays empty.
                                sTxtDescItemFiscalizado = ""
                                If Not myAvaliacao.NroIntCritVei.Equals(0) Then
                                    oCriterioFiscVeiED = oCriterioFiscVeiRN.Consulta(myAvaliacao.NroIntCritVei)
                                    sTxtDescItemFiscalizado = oCriterioFiscVeiED.Descricao
                                ElseIf Not myAvaliacao.NroIntCritFiscCreden.Equals(0) Then
                                    oCriterioFiscCredenED = oCriterioFiscCredenRN.Consulta(myAvaliacao.NroIntCritFiscCreden)
                                    sTxtDescItemFiscalizado = oCriterioFiscCredenED.Descricao
                                ElseIf Not myAvaliacao.NroIntCritFiscCrd.Equals(0) Then
                                    oCriterioFiscalizacaoCrdED = oCriterioFiscalizacaoCrdRN.Consulta(myAvaliacao.NroIntCritFiscCrd)
                                    sTxtDescItemFiscalizado = oCriterioFiscalizacaoCrdED.Descricao
                                ElseIf Not myAvaliacao.NroIntCritFiscHab.Equals(0) Then
                                    oCriterioFiscalizacaoHabED = oCriterioFiscalizacaoHabRN.Consulta(myAvaliacao.NroIntCritFiscHab)
                                    sTxtDescItemFiscalizado = oCriterioFiscalizacaoHabED.Descricao
                                ElseIf Not myAvaliacao.NroIntCritFiscDenun.Equals(0) Then
                                    oCriterioFiscDenunED = oCriterioFiscDenunRN.Consulta(myAvaliacao.NroIntCritFiscDenun)
                                    sTxtDescItemFiscalizado = oCriterioFiscDenunED.Descricao
                                ElseIf Not myAvaliacao.NroIntCritFiscFpt.Equals(0) Then
                                    oCriterioFiscFptED = oCriterioFiscFptRN.Consulta(myAvaliacao.NroIntCritFiscFpt)
                                    sTxtDescItemFiscalizado = oCriterioFiscFptED.Descricao
                                End If

                                For Each dsitem In ListaDestinoED

                                    TxtItem = New TextBox

                                    ' Starts with the item description, and each following check
                                    ' may overwrite it, so the last match wins. Example: a Renach
                                    ' value plus nroProcessoFPT 7 gives "AUTORIZAÇÃO: 7".
                                    sTxtMensagem = myItem.Descricao

                                    ' VB string comparison treats Nothing as "", so a Nothing
                                    ' Renach value keeps the previous text.
                                    If myItem.formRenachKgid161Cfc <> "" Then
                                        sTxtMensagem = "RENACH: " + myItem.formRenachKgid161Cfc
                                    End If

                                    If myItem.nroProcessoKvin80Crva > 0 Then
                                        ' & is used so the numeric process number is turned into
                                        ' text before joining.
                                        sTxtMensagem = "PROCESSO: " & myItem.nroProcessoKvin80Crva
                                    End If

                                    If myItem.nsuKcrd100Crd > 0 Then
                                        sTxtMensagem = "PROCESSO: " & myItem.nsuKcrd100Crd
                                    End If

                                    If myItem.nroProcessoFPT > 0 Then
                                        sTxtMensagem = "AUTORIZAÇÃO: " & myItem.nroProcessoFPT
                                    End If

                                    ' This branch runs only for groups outside the three named
                                    ' ones, so the item-first form at the next assignment is the
                                    ' one used.
                                    If Not myGrupo.NomeGrupoFiscalizado.Equals("Fiscalização Geral") And Not _
                                                                myGrupo.NomeGrupoFiscalizado.Equals("Pesquisa de Satisfação") And Not _
                                                                myGrupo.NomeGrupoFiscalizado.Equals("Verificações") Then

                                        'Aqui é a descrição eua mostra no txt dos itens para avaliaçao
                                        TxtItem.Text = sTxtMensagem + "/" + myGrupo.NomeGrupoFiscalizado + "/" + sTxtDescItemFiscalizado
                                    Else
                                        TxtItem.Text = myGrupo.NomeGrupoFiscalizado + "/" + sTxtMensagem + "/" + sTxtDescItemFiscalizado
                                    End If

                                    TxtItem.Multiline = True
                                    TxtItem.ReadOnly = True
                                    'Setar a barra de rolagem vertical 
                                    TxtItem.ScrollBars = ScrollBars.Vertical
                                    TxtItem.Location = New Point(16, iInicioY)
                                    TxtItem.Size = New Point(600, 25)
                                    TxtItem.Location = New Point(16, iInicioY)
                                    Me.Controls.Add(TxtItem)

                                    ' Unlike the other two branches, the "Avaliação:" row is
                                    ' opened here for every rating, including type 3.
                                    iInicioY = iInicioY + 30
                                    lblAvaliacao = New Label
                                    lblAvaliacao.Text = "Avaliação: "
                                    lblAvaliacao.Location = New Point(16, iInicioY)
                                    lblAvaliacao.AutoSize = True
                                    Me.Controls.Add(lblAvaliacao)


                                    'lblAvaliacao

                                    lblAvaliacao = New Label
                                    ' Same precedence as at 328: result first, then grade,
                                    ' otherwise a blank label.
                                    If myAvaliacao.NroIntTipoResultado.HasValue And Not myAvaliacao.NroIntTipoResultado.Equals(0) Then
                                        oTipoResultadoED = New TipoRESULTADOED
                                        oTipoResultadoED = oTipoResultadoRN.Consulta(myAvaliacao.NroIntTipoResultado)
                                        lblAvaliacao.Text = oTipoResultadoED.Descricao
                                    ElseIf myAvaliacao.NroIntTipoGrau.HasValue And Not myAvaliacao.NroIntTipoGrau.Equals(0) Then
                                        oTipoGrauED = New TipoGrauED
                                        oTipoGrauED = oTipoGrauRN.Consulta(myAvaliacao.NroIntTipoGrau)
                                        lblAvaliacao.Text = oTipoGrauED.Descricao
                                    End If

                                    lblAvaliacao.Location = New Point(100, iInicioY)
                                    lblAvaliacao.AutoSize = True
                                    Me.Controls.Add(lblAvaliacao)

                                    ' Only pendência destinations get a deadline label.
                                    If dsitem.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                                        lblDataLimite = New Label
                                        sDataLimite = dsitem.DthLimitePendencia
                                        lblDataLimite.Text = "Data Limite:  " + sDataLimite
                                        ' As in the other branches, the deadline sits at x = 300,
                                        ' on the rating row, beside the rating.
                                        lblDataLimite.Location = New Point(300, iInicioY)
                                        lblDataLimite.AutoSize = True
                                        Me.Controls.Add(lblDataLimite)
                                    End If

                                    ' Moves down to the description row, 25 pixels below the
                                    ' rating row.
                                    iInicioY = iInicioY + 25

                                    sMensagemApontamento = ""

                                    sMensagemApontamento = sMensagemApontamento + dsitem.Descricao

                                    lblItem = New System.Windows.Forms.Label
                                    lblItem.Text = "Descrição: "
                                    lblItem.Location = New Point(16, iInicioY)
                                    lblItem.AutoSize = True
                                    Me.Controls.Add(lblItem)

                                    'TxtMensagem
                                    TxtMensagem = New TextBox
                                    TxtMensagem.Multiline = True
                                    ' Same geometry as the other branches: 516 wide from x = 100,
                                    ' ending at 616.
                                    TxtMensagem.Size = New Point(516, 60)
                                    TxtMensagem.ReadOnly = True
                                    TxtMensagem.Text = sMensagemApontamento
                                    TxtMensagem.Location = New Point(100, iInicioY)
                                    'Setar a barra de rolagem vertical 
                                    TxtMensagem.ScrollBars = ScrollBars.Vertical
                                    Me.Controls.Add(TxtMensagem)

                                    Me.AutoSize = True

                                    iInicioY = iInicioY + 80
                                    ' Marks that at least one block was drawn, so the empty
                                    ' message at 515 is skipped.
                                    SemApontamentos = False
                                Next
                            End If
                        End If
                    Next
                Next
            Next

            ' The message label is placed at (16,16), the same first-row position every block
            ' would start from.
            If SemApontamentos = True Then
                Dim lblItemSemapontamentos As Label
                lblItemSemapontamentos = New Label

                ' Reuses sMensagemApontamento for the message text. Only the four ApontamentoEnum
                ' values have a text.
                Select Case iCodDestino
                    Case ApontamentoEnum.Pendencia
                        sMensagemApontamento = "Nenhuma Pendência encontrada."
                    Case ApontamentoEnum.Apontamento
                        sMensagemApontamento = "Nenhum Apontamento encontrado."
                    Case ApontamentoEnum.Infracao
                        sMensagemApontamento = "Nenhuma Infração encontrada."
                    Case ApontamentoEnum.Relatorio
                        sMensagemApontamento = "Nenhum Relatório encontrado."
                End Select
                lblItemSemapontamentos.Text = sMensagemApontamento
                lblItemSemapontamentos.Location = New Point(16, 16)
                lblItemSemapontamentos.AutoSize = True
                Me.Controls.Add(lblItemSemapontamentos)
            End If

        Catch ex As Exception
            ' Only the exception message is shown. Blocks drawn before the failure stay on screen
            ' and the empty message is not added.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form that contains this control (ParentForm), not just this control.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click

        ParentForm.Close()

    End Sub

    ''' <summary>
    ''' Left empty because all content is built in the constructor.
    ''' </summary>
    Private Sub frmApontamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class

''' <summary>
''' Destination type each frmApontamentos instance lists; the values are the codGddTipoDestino codes.
''' </summary>
Public Enum ApontamentoEnum
    ''' <summary>
    ''' Pendencia is the only type whose entries show a deadline label on both paths.
    ''' </summary>
    Pendencia = 1
    Apontamento = 2
    Infracao = 3
    ''' <summary>
    ''' These four values are also the cases in the "Fiscalização Aberta" and "Nenhum…" message
    ''' selections.
    ''' </summary>
    Relatorio = 4
End Enum
