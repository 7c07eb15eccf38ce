' Shows one inspection record as a navigation tree on the left and a detail user control in the
' right panel. The constructor loads the record and its groups either from the Fiscalizacao web
' service (when Logado() is True) or from the RN business classes, then builds the tree and fills
' the group and item lists that the selection handler later searches. Sections that end up with no
' children are removed before the form is shown, and frmIdentificacao is opened first. Each mouse
' selection disposes the current child control and builds the one that matches the node's key, or
' the parent node's caption. Closing the form disposes the remaining child controls.
Imports System.ServiceModel
Imports PRCAFLIB.FiscalizacaoWS
Imports PRD1LibNET.CFunGen

''' <summary>
''' Hosts the inspection tree (treeMenu) and a single detail control in pnlControl; the constructor
''' must run before any selection, because it fills the lists and the record used by
''' TreeView1_AfterSelect.
''' </summary>
Public Class frmBase

#Region "Atributos"
    ''' <summary>
    ''' Every group of the inspection, special groups included in the web-service path. AfterSelect
    ''' searches it by NomeGrupoFiscalizado to resolve a node under the processes section.
    ''' </summary>
    Dim listaGrupo As New List(Of GrupoFiscalizadoED)
    ''' <summary>
    ''' Items of the "Verificações" group, matched by Descricao against the node text when a child
    ''' of that section is selected.
    ''' </summary>
    Dim itemFiscalizadoVerificacoesLista As New List(Of ItemFiscalizadoED)
    ''' <summary>
    ''' Items of the "Pesquisa de Satisfação" group, searched by Descricao in the same way as the
    ''' other item lists.
    ''' </summary>
    Dim itemFiscalizadoPesquisaLista As New List(Of ItemFiscalizadoED)
    ''' <summary>
    ''' Items of the "Fiscalização Geral" group, filled by the constructor and read only by
    ''' AfterSelect.
    ''' </summary>
    Dim itemFiscalizadoFiscalizacaoLista As New List(Of ItemFiscalizadoED)
    ''' <summary>
    ''' Items of the "Denúncia" group, which also back the children of the dynamically inserted
    ''' nodoDenuncia node.
    ''' </summary>
    Dim itemFiscalizadoDenunciaLista As New List(Of ItemFiscalizadoED)
    ''' <summary>
    ''' Inspection number passed to every child control; it is set from the constructor's Long
    ''' argument through CInt, which throws OverflowException outside the Integer range.
    ''' </summary>
    Dim nroIntFiscalizacao As Integer
    ''' <summary>
    ''' Last highlighted node. It starts as a detached node, so it is never Nothing before the first
    ''' selection, and its colour is reset on the next selection.
    ''' </summary>
    Dim nodoBefore As New TreeNode()
    ''' <summary>
    ''' The detail control currently shown in pnlControl. It is disposed and replaced on every mouse
    ''' selection.
    ''' </summary>
    Dim formAberto As New UserControl
    ''' <summary>
    ''' Record loaded through FiscalizacaoRN when not logged in; it stays Nothing on the web-service
    ''' path.
    ''' </summary>
    Private fiscalizacaoED As FiscalizacaoED
    ''' <summary>
    ''' Record returned by the web service; it stays Nothing on the RN path, so each branch below
    ''' picks the field that matches Logado().
    ''' </summary>
    Private fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Replaces the detail control according to the selected node: fixed keys map to dedicated
    ''' controls, and the children of a section are resolved by matching node text against the lists
    ''' the constructor filled.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeMenu.AfterSelect
        Try

            ' Only mouse selections load a control, so keyboard or programmatic selections skip
            ' everything except clearing the label text.
            If e.Action = TreeViewAction.ByMouse Then
                lblCarregando.Text = "Carregando..."
                lblCarregando.Visible = True
                ' Forces the label to repaint now, because the loading that follows runs
                ' synchronously on the UI thread and would otherwise block the paint.
                lblCarregando.Refresh()

                ' Dispose comes before Controls.Clear because removing a control from a collection
                ' does not dispose it.
                formAberto.Dispose()

                pnlControl.Controls.Clear()
                If Not nodoBefore Is Nothing Then
                    nodoBefore.BackColor = Color.Transparent
                End If

                ' Highlights the new node and remembers it, so the next selection can reset its
                ' colour to Transparent.
                e.Node.BackColor = Color.CornflowerBlue

                nodoBefore = e.Node
                If e.Node.Name.Equals("nodoIdentificacao") Then
                    pnlControl.Controls.Clear()
                    If Logado() Then
                        ' Queries the service again instead of reusing the cached record, so the
                        ' identification screen gets the current state, while the other screens
                        ' get the copy loaded in the constructor.
                        Dim ws As New FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
                        gSubSetaDadosSessao(ws)

                        ' The XML-serialized WCF proxy sends an optional value type only when its
                        ' Specified flag is True, so the number already stored in the record is
                        ' included in the request.
                        fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True
                        ' Replaces the cached record with the service's answer, so later
                        ' selections of other nodes also see this refreshed copy.
                        fiscalizacaoEDWS = ws.consulta(fiscalizacaoEDWS)
                        ws.Close()

                        formAberto = New frmIdentificacao(fiscalizacaoEDWS)
                    Else
                        formAberto = New frmIdentificacao(fiscalizacaoED)
                    End If

                    pnlControl.Controls.Add(formAberto)
                ElseIf e.Node.Name.Equals("nodoProfissionais") Then
                    pnlControl.Controls.Clear()
                    If Logado() Then
                        ' Same pattern as the identification node, but without a new service call:
                        ' the cached record of the current mode is passed.
                        formAberto = New frmProfissionais(fiscalizacaoEDWS)
                    Else
                        formAberto = New frmProfissionais(fiscalizacaoED)
                    End If
                    pnlControl.Controls.Add(formAberto)
                    ' Profissionais and Veiculos are sized to the panel and anchored on all four
                    ' sides, so they resize with the form; the other controls keep their own size.
                    formAberto.Size = pnlControl.Size
                    formAberto.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                    formAberto.Refresh()
                ElseIf e.Node.Name.Equals("nodoVeiculos") Then
                    pnlControl.Controls.Clear()
                    If Logado() Then
                        formAberto = New frmVeiculos(fiscalizacaoEDWS)
                    Else
                        formAberto = New frmVeiculos(fiscalizacaoED)
                    End If

                    pnlControl.Controls.Add(formAberto)
                    formAberto.Size = pnlControl.Size
                    formAberto.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                    formAberto.Refresh()
                ElseIf e.Node.Name.Equals("nodoHistorico") Then
                    pnlControl.Controls.Clear()
                    If Logado() Then
                        formAberto = New frmHistorico(fiscalizacaoEDWS)
                    Else
                        formAberto = New frmHistorico(fiscalizacaoED)
                    End If

                    pnlControl.Controls.Add(formAberto)
                ElseIf e.Node.Name.Equals("nodoExpedientes") Then
                    pnlControl.Controls.Clear()
                    If Logado() Then
                        formAberto = New frmExpedientes(fiscalizacaoEDWS)
                    Else
                        formAberto = New frmExpedientes(fiscalizacaoED)
                    End If

                    pnlControl.Controls.Add(formAberto)
                ElseIf e.Node.Name.Equals("nodoRelatorio") Then
                    pnlControl.Controls.Clear()

                    ' The four apontamento nodes share frmApontamentos and differ only in the
                    ' ApontamentoEnum value; they take the inspection number instead of a record,
                    ' so Logado() is not consulted.
                    formAberto = New frmApontamentos(nroIntFiscalizacao, ApontamentoEnum.Relatorio)
                    pnlControl.Controls.Add(formAberto)
                ElseIf e.Node.Name.Equals("nodoApontamentos") Then
                    pnlControl.Controls.Clear()

                    formAberto = New frmApontamentos(nroIntFiscalizacao, ApontamentoEnum.Apontamento)
                    pnlControl.Controls.Add(formAberto)
                ElseIf e.Node.Name.Equals("nodoPendencias") Then
                    pnlControl.Controls.Clear()

                    formAberto = New frmApontamentos(nroIntFiscalizacao, ApontamentoEnum.Pendencia)
                    pnlControl.Controls.Add(formAberto)
                ElseIf e.Node.Name.Equals("nodoInfracoes") Then
                    pnlControl.Controls.Clear()

                    formAberto = New frmApontamentos(nroIntFiscalizacao, ApontamentoEnum.Infracao)
                    pnlControl.Controls.Add(formAberto)
                ElseIf Not e.Node.Parent Is Nothing Then
                    ' These are the three captions nodoProcessos can carry, since the constructor
                    ' renames it to RENACHs or Autorizações according to the credential type.
                    If e.Node.Parent.Text.Equals("Processos") Or e.Node.Parent.Text.Equals("RENACHs") Or e.Node.Parent.Text.Equals("Autorizações") Then
                        If Logado() Then
                            Dim itemFiscalizado As GrupoFiscalizadoED = Nothing
                            Dim itemGerenciador As GrupoFiscalizadoED
                            ' The loop does not exit on a match, so when two groups share a name
                            ' the last one wins. With no match, itemFiscalizado stays Nothing and
                            ' nothing is shown.
                            For Each itemGerenciador In listaGrupo
                                If itemGerenciador.NomeGrupoFiscalizado.Equals(e.Node.Text) Then
                                    itemFiscalizado = itemGerenciador
                                End If
                            Next

                            If Not itemFiscalizado Is Nothing Then
                                pnlControl.Controls.Clear()

                                ' On the web-service path the criteria list is passed as Nothing,
                                ' while the other branch loads it through ItemFiscalizadoRN before
                                ' building frmGeral.
                                formAberto = New frmGeral(Nothing, itemFiscalizado, nroIntFiscalizacao)
                                pnlControl.Controls.Add(formAberto)
                            End If
                        Else
                            Dim itemFiscalizado As GrupoFiscalizadoED = Nothing
                            Dim itemGerenciador As GrupoFiscalizadoED
                            For Each itemGerenciador In listaGrupo
                                If itemGerenciador.NomeGrupoFiscalizado.Equals(e.Node.Text) Then
                                    itemFiscalizado = itemGerenciador
                                End If
                            Next

                            If Not itemFiscalizado Is Nothing Then
                                Dim itemGrupo As New ItemFiscalizadoRN
                                ' Criteria are fetched for the matched group's own group and
                                ' inspection numbers, not for the form's nroIntFiscalizacao field.
                                Dim listaAvaliacaoCriterios As List(Of ItemAvaliacaoCriteriosED) = itemGrupo.BuscaProcessoAvaliacaoCriterios(itemFiscalizado.NroIntGrupoFiscalizado, itemFiscalizado.NroIntFiscalizacao)
                                pnlControl.Controls.Clear()

                                formAberto = New frmGeral(listaAvaliacaoCriterios, itemFiscalizado, nroIntFiscalizacao)
                                pnlControl.Controls.Add(formAberto)
                            End If
                        End If
                    ElseIf e.Node.Parent.Text.Equals("Verificações") Then
                        ' Starts as an empty ItemFiscalizadoED rather than Nothing, so when no
                        ' description matches, frmVerificacoes still receives an object, one with
                        ' no data.
                        Dim itemFiscalizado As New ItemFiscalizadoED
                        Dim itemGerenciador As ItemFiscalizadoED

                        For Each itemGerenciador In itemFiscalizadoVerificacoesLista
                            If itemGerenciador.Descricao.Equals(e.Node.Text) Then
                                itemFiscalizado = itemGerenciador
                            End If
                        Next

                        pnlControl.Controls.Clear()
                        formAberto = New frmVerificacoes(itemFiscalizado, nroIntFiscalizacao)
                        pnlControl.Controls.Add(formAberto)
                    ElseIf e.Node.Parent.Text.Equals("Fiscalização Geral") Then
                        ' Fiscalização Geral, Pesquisa de Satisfação and Denúncia reuse
                        ' frmVerificacoes; only the list searched by Descricao differs.
                        Dim itemFiscalizado As New ItemFiscalizadoED
                        Dim itemGerenciador As ItemFiscalizadoED

                        For Each itemGerenciador In itemFiscalizadoFiscalizacaoLista
                            If itemGerenciador.Descricao.Equals(e.Node.Text) Then
                                itemFiscalizado = itemGerenciador
                            End If
                        Next
                        pnlControl.Controls.Clear()
                        formAberto = New frmVerificacoes(itemFiscalizado, nroIntFiscalizacao)
                        pnlControl.Controls.Add(formAberto)
                    ElseIf e.Node.Parent.Text.Equals("Pesquisa de Satisfação") Then
                        Dim itemFiscalizado As New ItemFiscalizadoED
                        Dim itemGerenciador As ItemFiscalizadoED
                        For Each itemGerenciador In itemFiscalizadoPesquisaLista
                            If itemGerenciador.Descricao.Equals(e.Node.Text) Then
                                itemFiscalizado = itemGerenciador
                            End If
                        Next
                        pnlControl.Controls.Clear()
                        formAberto = New frmVerificacoes(itemFiscalizado, nroIntFiscalizacao)
                        pnlControl.Controls.Add(formAberto)
                    ElseIf e.Node.Parent.Text.Equals("Denúncia") Then
                        Dim itemFiscalizado As New ItemFiscalizadoED
                        Dim itemGerenciador As ItemFiscalizadoED
                        For Each itemGerenciador In itemFiscalizadoDenunciaLista
                            If itemGerenciador.Descricao.Equals(e.Node.Text) Then
                                itemFiscalizado = itemGerenciador
                            End If
                        Next
                        pnlControl.Controls.Clear()
                        formAberto = New frmVerificacoes(itemFiscalizado, nroIntFiscalizacao)
                        pnlControl.Controls.Add(formAberto)
                    End If
                End If
            End If

            ' Only the text is cleared; the label stays Visible with an empty caption.
            lblCarregando.Text = String.Empty
        Catch ex As Exception
            ' Any failure while building a control is passed to TrataErro instead of propagating
            ' out of the event.
            TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the tree 5 pixels narrower than the left split panel, the same gap the constructor
    ''' sets with 190 and 185.
    ''' </summary>
    Private Sub frmBase_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged
        treeMenu.Width = SplitContainer1.Panel1.Width - 5
    End Sub
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Builds the tree for inspection iNroIntFiscalizacao: it loads the record and groups from the
    ''' web service or from the RN classes, adds the groups and items under their sections, removes
    ''' empty sections and opens the identification screen.
    ''' </summary>
    Sub New(ByVal iNroIntFiscalizacao As Long)
        MyBase.New()

        ' InitializeComponent must run first, because the code below looks up the designer-created
        ' nodes by key.
        Me.InitializeComponent()

        ' Each flag records whether a section received at least one child, so empty sections can
        ' be removed at the end. denuncia starts True, unlike the others.
        Dim fiscalizacao, pesquisa, verificacao, processos, despachante, denuncia As Boolean
        fiscalizacao = False
        pesquisa = False
        verificacao = False
        processos = False
        denuncia = True
        despachante = False

        If Logado() Then
            Try
                nroIntFiscalizacao = CInt(iNroIntFiscalizacao)

                Dim nroIntVerificacoes, nroIntFiscalizacaoGeral, nroIntPesquisaSatisfacao As Integer

                Dim ws As New FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
                ' The session data is applied to the proxy before the call; the client is closed
                ' right after the single consulta.
                gSubSetaDadosSessao(ws)

                fiscalizacaoEDWS = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
                ' Only the number is set on the request object, and the call replaces it with the
                ' full record returned by the service.
                fiscalizacaoEDWS.nroIntFiscalizacao = nroIntFiscalizacao
                fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True

                fiscalizacaoEDWS = ws.consulta(fiscalizacaoEDWS)
                ws.Close()


                Dim nroIntDenuncia As Integer

                Dim listaDeGruposWS As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() = fiscalizacaoEDWS.gruposFiscalizados
                ' A missing group array is replaced by an empty one, so the loop below simply runs
                ' zero times.
                If listaDeGruposWS Is Nothing Then listaDeGruposWS = New PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() {}
                ' The processes section is renamed for CFC and FPT credentials. AfterSelect
                ' recognises these captions, so both places must change together.
                If fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eCFC Then
                    treeMenu.Nodes.Item("nodoProcessos").Text = "RENACHs"
                ElseIf fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eFPT Then
                    treeMenu.Nodes.Item("nodoProcessos").Text = "Autorizações"
                End If

                ' For an own inspection whose first expedient is a Vistoria, four sections are
                ' removed up front. despachante then makes the end-of-constructor cleanup skip,
                ' because those keys no longer exist and Remove would be called on Nothing.
                If fiscalizacaoEDWS.codGddTipoFiscalizacao = TipoFiscalizacaoEnum.Proprio Then
                    If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then
                        If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED Is Nothing Then
                            If fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente = TipoExpedienteEnum.Vistoria Then
                                treeMenu.Nodes.Item("nodoPesquisaSatisfacao").Remove()
                                treeMenu.Nodes.Item("nodoVerificacoes").Remove()
                                treeMenu.Nodes.Item("nodoFiscalizacaoGeral").Remove()
                                treeMenu.Nodes.Item("nodoProcessos").Remove()
                                despachante = True
                            End If
                        End If
                    End If
                End If

                ' Every group is copied into listaGrupo, special ones included, while only
                ' ordinary groups become children of nodoProcessos.
                For Each itemGrupoWS As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In listaDeGruposWS
                    Dim itemGerenciador = New GrupoFiscalizadoED
                    itemGerenciador.NroIntGrupoFiscalizado = itemGrupoWS.nroIntGrupoFiscalizado
                    itemGerenciador.NroIntFiscalizacao = itemGrupoWS.nroIntFiscalizacao
                    itemGerenciador.NomeGrupoFiscalizado = itemGrupoWS.nomeGrupoFiscalizado
                    itemGerenciador.CodServico = itemGrupoWS.codServico
                    listaGrupo.Add(itemGerenciador)

                    ' The four special groups get their own sections; every other group name is
                    ' listed under nodoProcessos if that node still exists, since the Vistoria
                    ' case above may have removed it.
                    If Not itemGrupoWS.nomeGrupoFiscalizado = "Verificações" And Not itemGrupoWS.nomeGrupoFiscalizado = "Fiscalização Geral" And Not itemGrupoWS.nomeGrupoFiscalizado = "Pesquisa de Satisfação" And Not itemGrupoWS.nomeGrupoFiscalizado = "Denúncia" AndAlso Not treeMenu.Nodes.Item("nodoProcessos") Is Nothing Then
                        treeMenu.Nodes.Item("nodoProcessos").Nodes.Add(itemGrupoWS.nomeGrupoFiscalizado)
                    End If

                    ' The special groups are recognised only by name; their numbers are kept so
                    ' that items can later be routed by nroIntGrupoFiscalizado.
                    If itemGrupoWS.nomeGrupoFiscalizado = "Verificações" Then
                        nroIntVerificacoes = itemGrupoWS.nroIntGrupoFiscalizado
                    End If

                    If itemGrupoWS.nomeGrupoFiscalizado = "Fiscalização Geral" Then
                        nroIntFiscalizacaoGeral = itemGrupoWS.nroIntGrupoFiscalizado
                    End If

                    If itemGrupoWS.nomeGrupoFiscalizado = "Pesquisa de Satisfação" Then
                        nroIntPesquisaSatisfacao = itemGrupoWS.nroIntGrupoFiscalizado
                    End If

                    If itemGrupoWS.nomeGrupoFiscalizado = "Denúncia" Then
                        ' Denúncia has no designer node, so one is inserted at root index 5 with
                        ' key nodoDenuncia whenever that group appears in the answer.
                        treeMenu.Nodes.Insert(5, "nodoDenuncia", itemGrupoWS.nomeGrupoFiscalizado)
                        nroIntDenuncia = itemGrupoWS.nroIntGrupoFiscalizado
                    End If

                    Dim listaItemFiscalizado = itemGrupoWS.itensFiscalizados

                    If Not listaItemFiscalizado Is Nothing Then
                        For Each itemFiscalizadoWS As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In listaItemFiscalizado
                            ' A fresh criteria holder is built for each item and receives the
                            ' mapped item below.
                            Dim itemAvaliacaoCriteriosED As New ItemAvaliacaoCriteriosED
                            itemAvaliacaoCriteriosED.AvaliacaoCriterio = New ArrayList

                            ' Copies the service item field by field into the local
                            ' ItemFiscalizadoED type that the child controls use, converting
                            ' numeric fields to String with CStr where the local type holds text.
                            Dim itemFiscalizado As New ItemFiscalizadoED
                            itemFiscalizado.NroIntGrupoFiscalizado = itemFiscalizadoWS.nroIntGrupoFiscalizado
                            itemFiscalizado.Descricao = itemFiscalizadoWS.descricao
                            itemFiscalizado.NroItemFiscalizado = itemFiscalizadoWS.nroIntItemFiscalizado
                            itemFiscalizado.FormRenachKgid161Cfc = itemFiscalizadoWS.formRenachKgid161Cfc
                            itemFiscalizado.CodCursoK510Cfc = itemFiscalizadoWS.codCursoK510Cfc
                            itemFiscalizado.CodIndivCfc = itemFiscalizadoWS.codIndivCfc

                            itemFiscalizado.NomeCandidatoCfc = itemFiscalizadoWS.nomeCandidatoCfc
                            itemFiscalizado.DocIdentCandCfc = itemFiscalizadoWS.docIdentCandCfc
                            itemFiscalizado.UfDocIdentCandCfc = itemFiscalizadoWS.ufDocIdentCandCfc

                            itemFiscalizado.NomeExaminadorCfc = itemFiscalizadoWS.nomeExaminadorCfc
                            itemFiscalizado.DocIdentExamCfc = itemFiscalizadoWS.docIdentExamCfc
                            itemFiscalizado.UfDocIdentExamCfc = itemFiscalizadoWS.ufDocIdentExamCfc

                            itemFiscalizado.NomeInstrutorCfc = itemFiscalizadoWS.nomeInstrutorCfc
                            itemFiscalizado.DocIdentInstrutorCfc = itemFiscalizadoWS.docIdentInstrutorCfc
                            itemFiscalizado.UfDocIdentInstrutorCfc = itemFiscalizadoWS.ufDocIdentInstrutorCfc

                            itemFiscalizado.HoraCfc = CStr(itemFiscalizadoWS.horaCfc)
                            itemFiscalizado.NroQuilometragemCfc = itemFiscalizadoWS.nroQuilometragemCfc
                            itemFiscalizado.PlacaCfc = itemFiscalizadoWS.placaCfc
                            itemFiscalizado.DtConclusaoCfc = itemFiscalizadoWS.dtConclusaoCfc
                            itemFiscalizado.SituacaoKgid161Cfc = itemFiscalizadoWS.situacaoKgid161Cfc

                            itemFiscalizado.NomeIvdCrva = itemFiscalizadoWS.nomeIvdCrva
                            itemFiscalizado.DocIdentRgIvd = itemFiscalizadoWS.docIdentRgIvd
                            itemFiscalizado.UfDocIdentIvd = itemFiscalizadoWS.ufDocIdentIvd
                            itemFiscalizado.NroProcessoKvin80Crva = CStr(itemFiscalizadoWS.nroProcessoKvin80Crva)
                            itemFiscalizado.DtProcessoCrva = itemFiscalizadoWS.dtProcessoCrva
                            itemFiscalizado.PlacaCrva = itemFiscalizadoWS.placaCrva

                            itemFiscalizado.ChassiCrd = itemFiscalizadoWS.chassiCrd
                            itemFiscalizado.DtProcessoCrd = itemFiscalizadoWS.dtProcessoCrd
                            itemFiscalizado.NsuKcrd100Crd = CStr(itemFiscalizadoWS.nsuKcrd100Crd)
                            itemFiscalizado.PlacaCrd = itemFiscalizadoWS.placaCrd

                            itemFiscalizado.DtFabrFPT = itemFiscalizadoWS.dtFabrFpt
                            itemFiscalizado.NroAutorizKvin245FPT = CStr(itemFiscalizadoWS.nroAutorizaKvin245Fpt)
                            itemFiscalizado.NroProcessoFPT = CStr(itemFiscalizadoWS.nroProcessoFpt)
                            itemFiscalizado.PlacaFPT = itemFiscalizadoWS.placaFpt

                            itemFiscalizado.DtAberturaProcesso = itemFiscalizadoWS.dtAberturaProcesso

                            itemAvaliacaoCriteriosED.ItemFiscalizado = itemFiscalizado

                            ' Items are routed by group number in this order: Verificações,
                            ' Fiscalização Geral, Pesquisa de Satisfação, Denúncia, and otherwise
                            ' processes. For example, with nroIntVerificacoes = 7, an item of
                            ' group 7 goes under Verificações, while an item of group 12 matches
                            ' none and only sets processos.
                            If itemFiscalizadoWS.nroIntGrupoFiscalizado = nroIntVerificacoes Then
                                ' The node may have been removed by the Vistoria case, so it is
                                ' checked for Nothing, but the item is still added to the list.
                                If Not treeMenu.Nodes.Item("nodoVerificacoes") Is Nothing Then treeMenu.Nodes("nodoVerificacoes").Nodes.Add(itemFiscalizado.Descricao)
                                itemFiscalizadoVerificacoesLista.Add(itemFiscalizado)
                                verificacao = True
                            ElseIf itemFiscalizadoWS.nroIntGrupoFiscalizado = nroIntFiscalizacaoGeral Then
                                If Not treeMenu.Nodes.Item("nodoFiscalizacaoGeral") Is Nothing Then treeMenu.Nodes("nodoFiscalizacaoGeral").Nodes.Add(itemFiscalizado.Descricao)
                                itemFiscalizadoFiscalizacaoLista.Add(itemFiscalizado)
                                fiscalizacao = True
                            ElseIf itemFiscalizadoWS.nroIntGrupoFiscalizado = nroIntPesquisaSatisfacao Then
                                If Not treeMenu.Nodes.Item("nodoPesquisaSatisfacao") Is Nothing Then treeMenu.Nodes("nodoPesquisaSatisfacao").Nodes.Add(itemFiscalizado.Descricao)
                                itemFiscalizadoPesquisaLista.Add(itemFiscalizado)
                                pesquisa = True
                            Else
                                ' Relies on nodoDenuncia having been inserted when the Denúncia
                                ' group was read earlier in this loop.
                                If itemFiscalizadoWS.nroIntGrupoFiscalizado = nroIntDenuncia Then
                                    treeMenu.Nodes("nodoDenuncia").Nodes.Add(itemFiscalizado.Descricao)
                                    itemFiscalizadoDenunciaLista.Add(itemFiscalizado)
                                Else
                                    ' Items of ordinary groups are not added as nodes; their
                                    ' groups already appear under nodoProcessos, and the flag only
                                    ' keeps that section.
                                    processos = True
                                End If
                            End If
                        Next
                    End If
                Next

                ' The label comes from the credential type, except that the despachante case tests
                ' the professional type field and only applies when the credential type is not
                ' CFC, CRVA or CRD.
                If fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eCFC Then
                    lblTPCredenciado.Text = "CFC"
                ElseIf fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eCRVA Then
                    lblTPCredenciado.Text = "CRVA"
                ElseIf fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eCRD Then
                    lblTPCredenciado.Text = "CRD"
                ElseIf fiscalizacaoEDWS.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                    lblTPCredenciado.Text = "DESPACHANTE"
                    ' A despachante has no processes section, so the node is removed here if it
                    ' still exists.
                    If Not treeMenu.Nodes.Item("nodoProcessos") Is Nothing Then treeMenu.Nodes("nodoProcessos").Remove()
                ElseIf fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eFPT Then
                    lblTPCredenciado.Text = "FPT"
                ElseIf fiscalizacaoEDWS.tpCredenKgid213 = Geral.TPCreden.eCDV Then
                    lblTPCredenciado.Text = "CDV"
                End If


                ' Skipped when the Vistoria case already removed these sections, because calling
                ' Remove on Nothing would throw.
                If Not despachante Then
                    If Not fiscalizacao Then
                        treeMenu.Nodes.Item("nodoFiscalizacaoGeral").Remove()
                    End If

                    If Not pesquisa Then
                        treeMenu.Nodes.Item("nodoPesquisaSatisfacao").Remove()
                    End If

                    ' Unlike the other three, nodoProcessos may already be gone (Vistoria or
                    ' despachante), hence the extra check.
                    If Not processos Then
                        If Not treeMenu.Nodes.Item("nodoProcessos") Is Nothing Then
                            treeMenu.Nodes.Item("nodoProcessos").Remove()
                        End If
                    End If

                    If Not verificacao Then
                        treeMenu.Nodes.Item("nodoVerificacoes").Remove()
                    End If
                End If

                'Chamada do primeiro formulário
                pnlControl.Controls.Clear()
                ' The identification screen is shown first with the record just loaded, before any
                ' node is selected.
                formAberto = New frmIdentificacao(fiscalizacaoEDWS)
                pnlControl.Controls.Add(formAberto)

                ' Sets the initial layout: left panel 190 and tree 185, keeping the 5-pixel gap
                ' that frmBase_SizeChanged maintains afterwards.
                SplitContainer1.SplitterDistance = 190
                treeMenu.Width = 185

            Catch ex As Exception
                ' Load failures are rethrown, so the caller's New frmBase fails instead of showing
                ' a half-built tree.
                Throw ex
            End Try
        Else
            ' RN path: the record, credential type, groups and items each come from their own
            ' query instead of one service call.
            Dim grupoRN As New GrupoFiscalizadoRN
            Dim itemGerenciadorDePro As New GrupoFiscalizadoED
            Dim itemFiscalizadoRN As New ItemFiscalizadoRN
            Dim itemFiscalizado As New ItemFiscalizadoED
            Dim fiscalizacaoRN As New FiscalizacaoRN
            Dim expedienteRN As New ExpedienteRN
            Dim listaExpedientes As New List(Of ExpedienteED)

            Try
                nroIntFiscalizacao = CInt(iNroIntFiscalizacao)
                ' ConsultaFiscalizacao receives the original Long, while the later calls use the
                ' Integer field.
                fiscalizacaoED = fiscalizacaoRN.ConsultaFiscalizacao(iNroIntFiscalizacao)

                Dim ted As TipoCredenciadoED = fiscalizacaoRN.ConsultaTipoCredenciado(nroIntFiscalizacao)
                ' The credential type may be Nothing; then the label keeps its designer text and
                ' the processes node keeps its name.
                If Not ted Is Nothing Then
                    lblTPCredenciado.Text = ted.Sigla
                End If

                If Not treeMenu.Nodes.Item("nodoProcessos") Is Nothing AndAlso Not ted Is Nothing Then
                    If ted.Sigla.Equals("CFC") Then
                        treeMenu.Nodes.Item("nodoProcessos").Text = "RENACHs"
                    ElseIf ted.Sigla.Equals("FPT") Then
                        treeMenu.Nodes.Item("nodoProcessos").Text = "Autorizações"
                    ElseIf ted.Sigla.Equals("Despachante de Trânsito") Then
                        treeMenu.Nodes.Item("nodoProcessos").Remove()
                    End If
                End If

                'Chamada do primeiro formulário
                pnlControl.Controls.Clear()
                ' The identification screen is added before the groups are loaded, so it is
                ' already in the panel when the tree is filled below.
                formAberto = New frmIdentificacao(fiscalizacaoED)
                pnlControl.Controls.Add(formAberto)

                SplitContainer1.SplitterDistance = 190
                treeMenu.Width = 185

                ' Here listaGrupo holds exactly what BuscaGruposFiscalizacao returns, and every
                ' group is listed under the processes section with no filtering by name.
                listaGrupo = grupoRN.BuscaGruposFiscalizacao(nroIntFiscalizacao)

                For Each itemGerenciadorDePro In listaGrupo
                    If Not treeMenu.Nodes.Item("nodoProcessos") Is Nothing Then treeMenu.Nodes.Item("nodoProcessos").Nodes.Add(itemGerenciadorDePro.NomeGrupoFiscalizado)
                    processos = True
                Next

                itemGerenciadorDePro = grupoRN.ConsultaGrupoInterface("Verificações", nroIntFiscalizacao)
                ' A group number of 0 counts as not found, and the list then keeps its empty
                ' initial value.
                If Not itemGerenciadorDePro Is Nothing AndAlso Not itemGerenciadorDePro.NroIntGrupoFiscalizado.Equals(0) Then
                    ' Verificações items come from ListaApresentacaoGuiaOFF, while the other
                    ' sections use Lista.
                    itemFiscalizadoVerificacoesLista = itemFiscalizadoRN.ListaApresentacaoGuiaOFF(itemGerenciadorDePro.NroIntGrupoFiscalizado)
                End If

                For Each itemFiscalizado In itemFiscalizadoVerificacoesLista
                    ' nodoVerificacoes is not checked for Nothing on this path; no earlier step in
                    ' this branch removes it.
                    treeMenu.Nodes("nodoVerificacoes").Nodes.Add(itemFiscalizado.Descricao)
                    verificacao = True
                Next

                itemGerenciadorDePro = grupoRN.ConsultaGrupoInterface("Fiscalização Geral", nroIntFiscalizacao)
                If Not itemGerenciadorDePro Is Nothing AndAlso Not itemGerenciadorDePro.NroIntGrupoFiscalizado.Equals(0) Then
                    itemFiscalizadoFiscalizacaoLista = itemFiscalizadoRN.Lista(itemGerenciadorDePro.NroIntGrupoFiscalizado)
                End If


                For Each itemFiscalizado In itemFiscalizadoFiscalizacaoLista
                    treeMenu.Nodes("nodoFiscalizacaoGeral").Nodes.Add(itemFiscalizado.Descricao)
                    fiscalizacao = True
                Next

                itemGerenciadorDePro = grupoRN.ConsultaGrupoInterface("Pesquisa de Satisfação", nroIntFiscalizacao)
                If Not itemGerenciadorDePro Is Nothing AndAlso Not itemGerenciadorDePro.NroIntGrupoFiscalizado.Equals(0) Then
                    itemFiscalizadoPesquisaLista = itemFiscalizadoRN.Lista(itemGerenciadorDePro.NroIntGrupoFiscalizado)
                End If

                For Each itemFiscalizado In itemFiscalizadoPesquisaLista
                    treeMenu.Nodes("nodoPesquisaSatisfacao").Nodes.Add(itemFiscalizado.Descricao)
                    pesquisa = True
                Next

                itemGerenciadorDePro = grupoRN.ConsultaGrupoInterface("Denúncia", nroIntFiscalizacao)
                If Not itemGerenciadorDePro Is Nothing AndAlso Not itemGerenciadorDePro.NroIntGrupoFiscalizado = 0 Then
                    itemFiscalizadoDenunciaLista = itemFiscalizadoRN.Lista(itemGerenciadorDePro.NroIntGrupoFiscalizado)
                    ' nodoDenuncia is inserted only when the Denúncia group exists, and only then
                    ' can the list below be non-empty, so the loop never looks up a missing key.
                    treeMenu.Nodes.Insert(5, "nodoDenuncia", itemGerenciadorDePro.NomeGrupoFiscalizado)
                End If

                For Each itemFiscalizado In itemFiscalizadoDenunciaLista
                    treeMenu.Nodes("nodoDenuncia").Nodes.Add(itemFiscalizado.Descricao)
                    denuncia = True
                Next

                ' The same cleanup as the web-service path: sections that received no children are
                ' removed from the tree.
                If Not fiscalizacao Then
                    treeMenu.Nodes.Item("nodoFiscalizacaoGeral").Remove()
                End If

                If Not pesquisa Then
                    treeMenu.Nodes.Item("nodoPesquisaSatisfacao").Remove()
                End If

                If Not processos Then
                    If Not treeMenu.Nodes.Item("nodoProcessos") Is Nothing Then
                        treeMenu.Nodes.Item("nodoProcessos").Remove()
                    End If

                End If

                If Not verificacao Then
                    treeMenu.Nodes.Item("nodoVerificacoes").Remove()
                End If

                If Not denuncia Then
                    ' The key exists only when the Denúncia group was found, hence the check
                    ' before Remove.
                    If Not treeMenu.Nodes.Item("nodoDenuncia") Is Nothing Then
                        treeMenu.Nodes.Item("nodoDenuncia").Remove()
                    End If

                End If
            Catch ex As Exception
                ' As on the other path, failures are rethrown to the code that creates the form.
                Throw ex
            End Try

        End If

    End Sub
#End Region

#Region "Destructors"

    ''' <summary>
    ''' On close, each top-level child control is disposed, and any exception is passed to
    ''' TrataErro, so closing is not interrupted.
    ''' </summary>
    Private Sub frmBase_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Me.HasChildren Then
                Dim liC As System.Windows.Forms.Control
                For Each liC In Me.Controls
                    liC.Dispose()
                Next liC
            End If
        Catch ex As Exception
            TrataErro(ex)
        End Try
    End Sub

#End Region

End Class
