' Builds the verification screen for one inspected item of a fiscalização: one row of controls per
' evaluated criterion. Changed evaluations are saved when the screen is disposed. The constructor
' loads data from the Fiscalizacao web service when Logado() is true, or from the local RN classes
' otherwise. It fills itemAvaliacaoCriteriosLista and sets the permission and layout fields, then
' calls MontaTela, which reads those fields to build the rows. Each row control gets the shared
' AvaliacaoCriterioED objects. The Disposed handler later scans the same list for entries flagged
' AvaliacaoModificada and saves them through the online or local path.
Imports PRD1LibNET.CGeneric
Imports PRD1LibNET.CFunGen
Imports PRCAFLIB
Public Class frmVerificacoes
    ''' <summary>
    ''' One ItemAvaliacaoCriteriosED per matching inspected item, each holding its sorted
    ''' AvaliacaoCriterioED list. MontaTela renders rows from it and the Disposed handler saves from
    ''' it, so both depend on the constructor having assigned it.
    ''' </summary>
    Private itemAvaliacaoCriteriosLista As List(Of ItemAvaliacaoCriteriosED)
    ''' <summary>
    ''' Starts True and is overwritten on both constructor paths. It governs whether the row
    ''' controls allow editing and whether the Disposed handler saves anything at all.
    ''' </summary>
    Private podeEditar As Boolean = True
    ''' <summary>
    ''' Enables the destino and image buttons. The offline path always sets it True. The online path
    ''' sets it False only when editing is refused and the situation code is neither 3 nor 6.
    ''' </summary>
    Private podeVisualizar As Boolean
    ''' <summary>
    ''' Set True only for fiscalization type 2 whose first expediente has type 3 or 4. It adds a
    ''' history button at x=700 in every row and moves the close and help buttons further right.
    ''' </summary>
    Private habilitarHistorico As Boolean = False
    ''' <summary>
    ''' Passed to every prDestino. It takes tpCredenKgid213 when that is positive, otherwise
    ''' tpProfisKgid206.
    ''' </summary>
    Private mTpCreden As Integer
    ''' <summary>
    ''' Keeps the constructor's fiscalization number for the row controls and for the save in the
    ''' Disposed handler.
    ''' </summary>
    Private moNroFiscalizacao As Long = 0
    ''' <summary>
    ''' Stays 0 unless the fiscalization is type 2 and has at least one expediente. Then it holds
    ''' the first expediente's type and is passed to each prDestino.
    ''' </summary>
    Private iTpExpediente As Int16 = 0
    ''' <summary>
    ''' Assigned only on the online path. Offline it keeps its default 0, so the help buttons there
    ''' are not disabled by the situation check.
    ''' </summary>
    Private miSituacaoFisc As Integer

    ''' <summary>
    ''' Only item.NroItemFiscalizado is used from item, to pick which inspected item's evaluations
    ''' are loaded. Any failure is wrapped in a new exception, and the web-service client is always
    ''' handed to FechaCliente.
    ''' </summary>
    Public Sub New(ByVal item As ItemFiscalizadoED, ByVal nroFiscalizacao As Long)

        InitializeComponent()

        Dim oGrupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim oGrupoFiscalizado As New GrupoFiscalizadoED
        Dim oItemFiscalizadoRN As New ItemFiscalizadoRN
        Dim oItemFiscalizadoED As New ItemFiscalizadoED
        Dim oListaItensFiscalizadosED As New List(Of ItemFiscalizadoED)
        Dim oItemAvaliacaoCriteriosED As New ItemAvaliacaoCriteriosED
        ' Ids of credenciado criteria that have sub-criteria. MontaTela locks the evaluation,
        ' image and help controls of those rows and stops the destino from editing.
        Dim oListaSubCritCred As New List(Of Integer)
        ' Starts as Nothing, so FechaCliente in the Finally block receives Nothing on the offline
        ' path or when the client could not be created.
        Dim wsFisca As FiscalizacaoWS.FiscalizacaoRNImplClient = Nothing

        Dim count As Integer = 0
        Try
            moNroFiscalizacao = nroFiscalizacao

            '30/10/2019 - usuário - seção de logado ou não admin
            btnFechar.Location = New Point(720, 17)
            btnAjuda.Location = New Point(720, 46)

            ' Selects the data source. Online reads everything through FiscalizacaoWS; offline
            ' uses ItemFiscalizadoRN, FiscalizacaoRN, ExpedienteRN and AvaliacaoRN.
            If Logado() Then
                'Aqui vem a parte para obter informações no servidor
                wsFisca = New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                ' Session data is set on the client before the first service call below.
                gSubSetaDadosSessao(wsFisca)

                Dim oFiscED As New FiscalizacaoWS.fiscalizacaoED
                oFiscED.nroIntFiscalizacao = nroFiscalizacao
                ' Under the XmlSerializer convention a value whose Specified flag is False is left
                ' out of the request, so the number would not reach the service.
                oFiscED.nroIntFiscalizacaoSpecified = True
                ' Fetches every evaluation of the fiscalization. It is used only to find
                ' credenciado criteria that have sub-criteria, not to build the rows.
                Dim oLstSubCrit() = wsFisca.listaAvaliacoes(oFiscED)

                If Not oLstSubCrit Is Nothing Then
                    For Each oSubCrit In oLstSubCrit
                        ' Keeps only evaluations that link both a credenciado criterion and a
                        ' sub-criterion. For example, pairs (10,5), (10,7) and (12,0) leave the
                        ' list as [10]: 12 has no sub-criterion, and the second 10 is dropped by
                        ' the Contains check.
                        If oSubCrit.nroIntCritFiscCreden > 0 And oSubCrit.nroIntSubCritAssocCrit > 0 Then
                            If Not oListaSubCritCred.Contains(oSubCrit.nroIntCritFiscCreden) Then
                                oListaSubCritCred.Add(oSubCrit.nroIntCritFiscCreden)
                            End If
                        End If
                    Next
                End If
                'chamar método web 
                oFiscED = wsFisca.consulta(oFiscED)

                ' Online edit permission comes from VerificaPermissaoPreencherFormularioOnLine.
                ' When it is refused, the screen can still be viewed, but only for situation codes
                ' 3 and 6.
                podeEditar = VerificaPermissaoPreencherFormularioOnLine(oFiscED)
                If Not podeEditar Then
                    If oFiscED.codGddSituacaoFiscaliz = 3 Or oFiscED.codGddSituacaoFiscaliz = 6 Then
                        podeVisualizar = True
                    Else
                        podeVisualizar = False
                    End If
                Else
                    podeVisualizar = True
                End If
                'montar tela do preenchimento online usando a resposta como parametro

                'variável para qual situação a fiscalização se encontra 
                miSituacaoFisc = oFiscED.codGddSituacaoFiscaliz

                '23/04/2014
                'Proteção se existir alguma fiscalização antiga que esteja sem o tipo de expediente relacionado
                If oFiscED.codGddTipoFiscalizacao = 2 Then
                    ' Only a Nothing array is guarded. The first element is read directly, and
                    ' only that first expediente decides the type and the history column.
                    If Not oFiscED.fiscalizacaoExpedienteED Is Nothing Then
                        iTpExpediente = oFiscED.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente

                        ' Expediente types 3 and 4 turn on the history column and shift the
                        ' buttons to x=750 to make room for it.
                        If oFiscED.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente = 3 Or oFiscED.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente = 4 Then
                            habilitarHistorico = True
                            btnAjuda.Location = New Point(750, 46)
                            btnFechar.Location = New Point(750, 17)
                        End If
                    End If
                End If

                '07/10/2016
                'VINCULAR HISTÓRICO DE ALTERAÇÕES EXECUTADAS PELO ALGORITMO DE DOCUMENTOS 
                'Para Criador e Aposentado, ao invés de verificar codProfGddTipo1 verificar tpCredenKgid213
                If oFiscED.tpCredenKgid213 > 0 Then
                    mTpCreden = oFiscED.tpCredenKgid213
                Else
                    mTpCreden = oFiscED.tpProfisKgid206
                End If

                Dim grupos() As FiscalizacaoWS.grupoFiscalizadoED = oFiscED.gruposFiscalizados

                ' The list is rebuilt from scratch. Only items matching the constructor's item get
                ' an entry.
                itemAvaliacaoCriteriosLista = New List(Of ItemAvaliacaoCriteriosED)

                For Each grupo As FiscalizacaoWS.grupoFiscalizadoED In grupos

                    Dim itens() As FiscalizacaoWS.itemFiscalizadoED = grupo.itensFiscalizados
                    Dim nomeGrupoFiscalizado As String = grupo.nomeGrupoFiscalizado

                    ' Groups whose itensFiscalizados is Nothing are skipped without adding
                    ' anything.
                    If Not itens Is Nothing Then
                        For Each ItemFiscalizado As FiscalizacaoWS.itemFiscalizadoED In itens

                            ' Every item is converted into a local ItemFiscalizadoED, but only the
                            ' one whose number matches is kept. The others are discarded after the
                            ' comparison.
                            Dim novoItemFiscalizado As New ItemFiscalizadoED

                            novoItemFiscalizado.NroIntGrupoFiscalizado = ItemFiscalizado.nroIntGrupoFiscalizado
                            novoItemFiscalizado.Descricao = ItemFiscalizado.descricao
                            novoItemFiscalizado.NroItemFiscalizado = ItemFiscalizado.nroIntItemFiscalizado
                            novoItemFiscalizado.DocIdentRgIvd = ItemFiscalizado.docIdentRgIvd
                            novoItemFiscalizado.DtProcessoCrva = ItemFiscalizado.dtProcessoCrva
                            novoItemFiscalizado.NomeIvdCrva = ItemFiscalizado.nomeIvdCrva
                            novoItemFiscalizado.NroProcessoKvin80Crva = ItemFiscalizado.nroProcessoKvin80Crva
                            novoItemFiscalizado.PlacaCrva = ItemFiscalizado.placaCrva
                            novoItemFiscalizado.UfDocIdentIvd = ItemFiscalizado.ufDocIdentIvd

                            ' Matching is by NroItemFiscalizado alone. If the same number appeared
                            ' in more than one group, each occurrence would add its own entry.
                            If (item.NroItemFiscalizado = novoItemFiscalizado.NroItemFiscalizado) Then
                                oItemAvaliacaoCriteriosED = New ItemAvaliacaoCriteriosED
                                ' AvaliacaoCriterio is an ArrayList so that it can be sorted with
                                ' the non-generic comparer below.
                                oItemAvaliacaoCriteriosED.AvaliacaoCriterio = New ArrayList
                                oItemAvaliacaoCriteriosED.ItemFiscalizado = novoItemFiscalizado

                                ' Each evaluation becomes one AvaliacaoCriterioED. Avaliacao is
                                ' always set, and each criterion object is attached only when the
                                ' service returned it.
                                For Each avaliacao As FiscalizacaoWS.avaliacaoED In ItemFiscalizado.avaliacoes
                                    Dim oAvaliacaoED As New AvaliacaoED
                                    Dim critFiscCredenED As New CriterioFiscCredenED
                                    Dim critFiscVeiED As New criterioFiscalizacaoVeiED
                                    Dim criterioFiscalizacaoCrd As New CriterioFiscalizacaoCrdED
                                    Dim criterioFiscalizacaoHab As New criterioFiscalizacaoHabED
                                    Dim critFiscDenunED As New CriterioFiscDenunED
                                    Dim oAvalCriterioED As New AvaliacaoCriterioED

                                    oAvaliacaoED.CodGddTipoAvaliacao = avaliacao.codGddTipoAvaliacao
                                    oAvaliacaoED.NroIntAvaliacao = avaliacao.nroIntAvaliacao
                                    oAvaliacaoED.NroIntCritFiscCrd = avaliacao.nroIntCritFiscCrd
                                    oAvaliacaoED.NroIntCritFiscCreden = avaliacao.nroIntCritFiscCreden
                                    oAvaliacaoED.NroIntCritFiscHab = avaliacao.nroIntCritFiscHab
                                    oAvaliacaoED.NroIntCritVei = avaliacao.nroIntCritFiscVei
                                    oAvaliacaoED.NroIntItemFiscalizado = avaliacao.nroIntItemFiscalizado
                                    oAvaliacaoED.NroIntTipoGrau = avaliacao.nroIntTipoGrau
                                    oAvaliacaoED.NroIntTipoResultado = avaliacao.nroIntTipoResultado
                                    oAvaliacaoED.NroIntCritFiscDenun = avaliacao.nroIntCritFiscDenuncia
                                    ' controlePropriedades is read without a check, so every
                                    ' evaluation from the service must carry it.
                                    oAvaliacaoED.CtrDthAtu = avaliacao.controlePropriedades.ctrDthAtu
                                    ' Evaluation-level help text. It is overwritten just below
                                    ' when a credenciado criterion is present.
                                    oAvaliacaoED.Ajuda = avaliacao.ajuda

                                    Dim critFiscCreden As New FiscalizacaoWS.criterioFiscalizacaoCredenciadoED
                                    critFiscCreden = avaliacao.criterioFiscalizacaoCredenciadoED

                                    ' The criterion kinds are checked independently, so one
                                    ' evaluation can carry several. MontaTela then draws only the
                                    ' first non-null one, in the order Creden, Vei, Hab, Crd,
                                    ' Denun.
                                    If Not IsNothing(critFiscCreden) Then
                                        critFiscCredenED.CodGddTipoAvaliacao = critFiscCreden.codGddTipoAvaliacao
                                        critFiscCredenED.Descricao = critFiscCreden.descricao
                                        critFiscCredenED.NroIntCritFiscCreden = critFiscCreden.nroIntCritFiscCreden
                                        critFiscCredenED.NroIntItemCreden = critFiscCreden.nroIntItemCreden
                                        critFiscCredenED.TpSituacao = critFiscCreden.tpSituacao
                                        ' For credenciado criteria, the help text shown in
                                        ' MontaTela comes from the criterion rather than from the
                                        ' evaluation.
                                        oAvaliacaoED.Ajuda = critFiscCreden.ajuda
                                        oAvalCriterioED.CriterioFiscCreden = critFiscCredenED
                                    End If
                                    ' Set whether or not a credenciado criterion exists, because
                                    ' MontaTela and the Disposed handler read Avaliacao on every
                                    ' entry.
                                    oAvalCriterioED.Avaliacao = oAvaliacaoED

                                    Dim critFiscVei As New FiscalizacaoWS.criterioFiscalizacaoVeiED
                                    critFiscVei = avaliacao.veiCriterioFiscalizacaoED

                                    If Not IsNothing(critFiscVei) Then
                                        critFiscVeiED.CodGddTipoAvaliacao = critFiscVei.codGddTipoAvaliacao
                                        critFiscVeiED.Descricao = critFiscVei.descricao
                                        critFiscVeiED.NroIntCritFiscVei = critFiscVei.nroIntCritFiscVei
                                        critFiscVeiED.TpSituacao = critFiscVei.tpSituacao
                                        oAvalCriterioED.CriterioFiscVei = critFiscVeiED
                                    End If

                                    Dim criterioFiscCrd As New FiscalizacaoWS.criterioFiscalizacaoCrdED
                                    criterioFiscCrd = avaliacao.crdCriterioFiscalizacaoED

                                    If Not IsNothing(criterioFiscCrd) Then
                                        criterioFiscalizacaoCrd.CodGddTipoAvaliacao = criterioFiscCrd.codGddTipoAvaliacao
                                        criterioFiscalizacaoCrd.Descricao = criterioFiscCrd.descricao
                                        criterioFiscalizacaoCrd.NroIntCritFiscCrd = criterioFiscCrd.nroIntCritFiscCrd
                                        criterioFiscalizacaoCrd.TpSituacao = criterioFiscCrd.tpSituacao
                                        oAvalCriterioED.CriterioFiscCrd = criterioFiscalizacaoCrd
                                    End If

                                    Dim criterioFiscHab As New FiscalizacaoWS.criterioFiscalizacaoHabED
                                    criterioFiscHab = avaliacao.habCriterioFiscalizacaoED

                                    If Not IsNothing(criterioFiscHab) Then
                                        criterioFiscalizacaoHab.CodGddTipoAvaliacao = criterioFiscHab.codGddTipoAvaliacao
                                        criterioFiscalizacaoHab.Descricao = criterioFiscHab.descricao
                                        criterioFiscalizacaoHab.NroIntCritFiscHab = criterioFiscHab.nroIntCritFiscHab
                                        criterioFiscalizacaoHab.TpSituacao = criterioFiscHab.tpSituacao
                                        oAvalCriterioED.CriterioFiscHab = criterioFiscalizacaoHab
                                    End If

                                    Dim critFiscDenun As New FiscalizacaoWS.criterioFiscDenunciaED
                                    critFiscDenun = avaliacao.criterioFiscDenunciaED

                                    If Not IsNothing(critFiscDenun) Then
                                        critFiscDenunED.CodGddTipoAvaliacao = critFiscDenun.codGddTipoAvaliacao
                                        critFiscDenunED.Descricao = critFiscDenun.descricao
                                        ' The service field is nroIntCritFiscDenuncia, while the
                                        ' local property is NroIntCritFiscDenun. The same name
                                        ' difference appears in the evaluation copy above.
                                        critFiscDenunED.NroIntCritFiscDenun = critFiscDenun.nroIntCritFiscDenuncia
                                        critFiscDenunED.TpSituacao = critFiscDenun.tpSituacao
                                        oAvalCriterioED.CriterioFiscDenun = critFiscDenunED
                                    End If

                                    oItemAvaliacaoCriteriosED.AvaliacaoCriterio.Add(oAvalCriterioED)
                                Next
                                ' Sorted before being stored, so MontaTela lays out the rows in
                                ' SimpleComparer order, top to bottom.
                                oItemAvaliacaoCriteriosED.AvaliacaoCriterio.Sort(New SimpleComparer)
                                Me.itemAvaliacaoCriteriosLista.Add(oItemAvaliacaoCriteriosED)
                            End If
                        Next
                    End If
                Next
                ' Must come after every field above is set, because MontaTela reads podeEditar,
                ' podeVisualizar, habilitarHistorico, mTpCreden, iTpExpediente and miSituacaoFisc.
                MontaTela(Me.itemAvaliacaoCriteriosLista, oListaSubCritCred)
            Else
                ' Offline, the RN layer returns the finished item and criteria list, so no
                ' per-field copying is needed.
                Me.itemAvaliacaoCriteriosLista = oItemFiscalizadoRN.BuscaAvaliacaoCriterios(item.NroItemFiscalizado, nroFiscalizacao)
                Dim oFiscalizacaoRN As New FiscalizacaoRN
                Dim ofisc As New FiscalizacaoED
                ofisc = oFiscalizacaoRN.ConsultaFiscalizacao(nroFiscalizacao)

                ' Offline edit rule: situation codes 3 and 6 are read-only and every other code is
                ' editable. Viewing is always allowed below.
                If ofisc.CodGddSituacaoFiscaliz = 3 Or ofisc.CodGddSituacaoFiscaliz = 6 Then
                    podeEditar = False
                Else
                    podeEditar = True
                End If

                podeVisualizar = True

                '23/04/2014
                'Proteção se existir alguma fiscalização antiga que esteja sem o tipo de expediente relacionado
                If ofisc.CodGddTipoFiscaliz = 2 Then
                    Dim oExpedRN As New ExpedienteRN
                    Dim oListaExpedientes As New List(Of ExpedienteED)

                    'alteração para buscar apenas um expediente
                    oListaExpedientes = oExpedRN.BuscaExpedientesDaFiscalizacao(nroFiscalizacao)

                    ' Unlike the online path, the first expediente is read only after checking
                    ' that the list is not empty.
                    If oListaExpedientes.Count > 0 Then
                        iTpExpediente = oListaExpedientes(0).CodGddTpExpediente

                        If (oListaExpedientes(0).CodGddTpExpediente = 3 Or oListaExpedientes(0).CodGddTpExpediente = 4) Then
                            habilitarHistorico = True
                            ' The offline layout pushes the close and help buttons to x=820,
                            ' further than the online 750.
                            btnAjuda.Location = New Point(820, 46)
                            btnFechar.Location = New Point(820, 17)
                        End If
                    End If
                End If

                Dim oAvaliacaoRN As New AvaliacaoRN
                ' The offline counterpart of the loop over listaAvaliacoes: it returns the
                ' credenciado criterion ids that have sub-criteria.
                oListaSubCritCred = oAvaliacaoRN.ListaNroIntAvaliacaoCritCredenComSubCrit(nroFiscalizacao)

                '07/10/2016
                'VINCULAR HISTÓRICO DE ALTERAÇÕES EXECUTADAS PELO ALGORITMO DE DOCUMENTOS
                'Para Criador e Aposentado, ao invés de verificar codProfGddTipo1 verificar tpCredenKgid213
                If ofisc.TpCredenKgid213 > 0 Then
                    mTpCreden = ofisc.TpCredenKgid213
                Else
                    mTpCreden = ofisc.TpProfisKgid206
                End If

                ' Called last for the same reason as on the online path: MontaTela depends on the
                ' fields set above.
                MontaTela(Me.itemAvaliacaoCriteriosLista, oListaSubCritCred)
            End If
        Catch ex As Exception
            ' Any failure in loading or layout, including the exception MontaTela throws for an
            ' unknown evaluation type, reaches the caller wrapped in this message.
            Throw New Exception("Ocorreu um erro ao montar a tela", ex)
        Finally
            ' Runs on success and on failure. On the offline path it receives Nothing.
            FechaCliente(wsFisca)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row of controls per criterion to gbxVerificacoes: a 470x50 label at x=10, an
    ''' evaluation control at 482, destino at 610, image at 640, help at 670 and optional history at
    ''' 700. Rows start at y=30 and are 57 px apart, so the third row sits at 30+2*57=144. An entry
    ''' with no criterion object adds nothing and does not advance the position.
    ''' </summary>
    Private Sub MontaTela(ByVal itemLista As List(Of ItemAvaliacaoCriteriosED), ByVal listaCritCredenComSubCrit As List(Of Integer))
        Try
            Dim tpAvali As Integer
            Dim espContador As Integer = 30
            Dim desabilitaTpAvaliacao As Boolean
            desabilitaTpAvaliacao = False

            ' Loops over the field itemAvaliacaoCriteriosLista. Both constructor paths pass that
            ' same list as itemLista.
            For Each oItemAvaliacao As ItemAvaliacaoCriteriosED In itemAvaliacaoCriteriosLista
                For Each oCriterio As AvaliacaoCriterioED In oItemAvaliacao.AvaliacaoCriterio

                    ' The branches are exclusive and checked in order, so an entry with several
                    ' criterion kinds is drawn only once, under the first non-null kind.
                    If Not oCriterio.CriterioFiscCreden Is Nothing Then

                        '30/08/2016
                        '@@grupo de proteção para não permitir avaliação do Credenciado principal 
                        'se algum subcriterio da área de cursos tenha sido avaliado
                        If listaCritCredenComSubCrit.Contains(oCriterio.CriterioFiscCreden.NroIntCritFiscCreden) Then
                            desabilitaTpAvaliacao = True
                        Else
                            desabilitaTpAvaliacao = False
                        End If

                        'caixa de texto criterio 
                        'formatar caixa de texto para caber seu conteúdo visualmente 
                        Dim criterioTextCrd As New Windows.Forms.Label
                        criterioTextCrd.Text = oCriterio.CriterioFiscCreden.Descricao
                        criterioTextCrd.Size = New System.Drawing.Size(470, 50)
                        criterioTextCrd.Location = New Point(10, espContador)
                        gbxVerificacoes.Controls.Add(criterioTextCrd)
                        'caixa de combo de tipo de avaliação passando o criterio para parametro
                        tpAvali = CInt(oCriterio.Avaliacao.CodGddTipoAvaliacao)

                        ' Any other code throws and stops the layout. Rows already added stay in
                        ' gbxVerificacoes, and the constructor wraps the error.
                        Select Case tpAvali
                            Case 1
                                Dim tpAvalCombo As New prTipoAvaliacaoPesquisa(oCriterio)
                                tpAvalCombo.Location = New Point(482, espContador)

                                ' For example, podeEditar True with the criterion in
                                ' listaCritCredenComSubCrit gives True And Not True, so the
                                ' control is disabled.
                                tpAvalCombo.Enabled = podeEditar And Not desabilitaTpAvaliacao

                                gbxVerificacoes.Controls.Add(tpAvalCombo)
                            Case 2
                                Dim tpGrauCombo As New prTipoGrauPesquisa(oCriterio)
                                tpGrauCombo.Location = New Point(482, espContador)

                                tpGrauCombo.Enabled = podeEditar And Not desabilitaTpAvaliacao

                                gbxVerificacoes.Controls.Add(tpGrauCombo)
                            Case Else
                                Throw New Exception("Ocorreu um erro ao popular combo avaliação")
                        End Select

                        'botão Datagrid de Destino passando item avaliacao critério e  criterio para parametro
                        Dim oDestinoEvento As New prDestino(moNroFiscalizacao, oCriterio)
                        oDestinoEvento.Location = New Point(610, espContador)
                        oDestinoEvento.Criterio = oCriterio.CriterioFiscCreden.Descricao
                        oDestinoEvento.ItemAvalicaoCritED = oItemAvaliacao
                        oDestinoEvento.TpCreden = mTpCreden
                        ' Enabled and PodeEditar are separate properties. The destino button can
                        ' be enabled for viewing while its editing is switched off for read-only
                        ' or sub-criterion rows.
                        oDestinoEvento.PodeEditar = podeEditar And Not desabilitaTpAvaliacao
                        oDestinoEvento.Enabled = podeVisualizar
                        oDestinoEvento.TpExpediente = iTpExpediente
                        gbxVerificacoes.Controls.Add(oDestinoEvento)

                        'botão de imagem passando id Avaliacao, o criterio e parada podeEditar
                        Dim oImagemEvento As New prImagem(oCriterio.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, oCriterio.CriterioFiscCreden.Descricao, podeEditar)
                        oImagemEvento.Location = New Point(640, espContador)
                        'se os itens não estão sendo avaliados não podem gerar imgens.
                        oImagemEvento.Enabled = podeVisualizar And Not desabilitaTpAvaliacao
                        gbxVerificacoes.Controls.Add(oImagemEvento)

                        'botão de ajuda
                        Dim oAjudaEvento As New prAjuda(oCriterio.Avaliacao.Ajuda, oCriterio.CriterioFiscCreden.Descricao)
                        oAjudaEvento.Location = New Point(670, espContador)
                        ' Help is disabled when the text is blank or missing, when the situation
                        ' code is 3 or 6, or when the row has sub-criteria. VB's Trim returns an
                        ' empty string for Nothing, so a missing help text does not throw here.
                        If Trim(oCriterio.Avaliacao.Ajuda).Equals("") Or miSituacaoFisc = 3 Or miSituacaoFisc = 6 Or desabilitaTpAvaliacao Then
                            oAjudaEvento.Enabled = False
                        End If
                        gbxVerificacoes.Controls.Add(oAjudaEvento)

                        If habilitarHistorico Then
                            'botão de hitórico
                            Dim oHistoricoEvento As New prHistorico(Integer.Parse(moNroFiscalizacao), oCriterio.Avaliacao)
                            oHistoricoEvento.Location = New Point(700, espContador)
                            gbxVerificacoes.Controls.Add(oHistoricoEvento)
                        End If

                        ' Set on every row so that the group box and the screen grow to fit the
                        ' rows added so far.
                        gbxVerificacoes.AutoSize = True
                        Me.AutoSize = True

                        ' Moves the next row 57 px down: a 50 px label plus a 7 px gap.
                        espContador = espContador + 57
                    ElseIf Not oCriterio.CriterioFiscVei Is Nothing Then
                        'caixa de texto criterio
                        Dim criterioTextVei As New Windows.Forms.Label
                        criterioTextVei.Text = oCriterio.CriterioFiscVei.Descricao
                        criterioTextVei.Location = New Point(10, espContador)
                        criterioTextVei.Size = New System.Drawing.Size(470, 50)
                        gbxVerificacoes.Controls.Add(criterioTextVei)

                        'caixa de combo de tipo de avaliação passando o criterio para parametro
                        tpAvali = CInt(oCriterio.Avaliacao.CodGddTipoAvaliacao)

                        Select Case tpAvali
                            Case 1
                                Dim tpAvalCombo As New prTipoAvaliacaoPesquisa(oCriterio)
                                tpAvalCombo.Location = New Point(482, espContador)

                                tpAvalCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpAvalCombo)
                            Case 2
                                Dim tpGrauCombo As New prTipoGrauPesquisa(oCriterio)
                                tpGrauCombo.Location = New Point(482, espContador)

                                tpGrauCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpGrauCombo)

                            Case Else
                                Throw New Exception("Ocorreu um erro ao popular combo avaliação")
                        End Select

                        'botão Datagrid de Destino passando item avaliacao critério e  criterio para parametro
                        Dim oDestinoEvento As New prDestino(moNroFiscalizacao, oCriterio)
                        oDestinoEvento.Location = New Point(610, espContador)
                        oDestinoEvento.ItemAvalicaoCritED = oItemAvaliacao
                        '07/10/2016
                        'VINCULAR HISTÓRICO DE ALTERAÇÕES EXECUTADAS PELO ALGORITMO DE DOCUMENTOS
                        oDestinoEvento.TpCreden = mTpCreden
                        oDestinoEvento.Criterio = oCriterio.CriterioFiscVei.Descricao
                        oDestinoEvento.PodeEditar = podeEditar
                        oDestinoEvento.TpExpediente = iTpExpediente
                        oDestinoEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oDestinoEvento)

                        'botão de imagem passando id Avaliacao, o criterio e parada podeEditar
                        Dim oImagemEvento As New prImagem(oCriterio.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, oCriterio.CriterioFiscVei.Descricao, podeEditar)
                        oImagemEvento.Location = New Point(640, espContador)
                        oImagemEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oImagemEvento)

                        'botão de ajuda
                        Dim oAjudaEvento As New prAjuda(oCriterio.Avaliacao.Ajuda, oCriterio.CriterioFiscVei.Descricao)
                        oAjudaEvento.Location = New Point(670, espContador)
                        ' The same help rule as the credenciado row, minus the sub-criterion
                        ' condition.
                        If Trim(oCriterio.Avaliacao.Ajuda).Equals("") Or miSituacaoFisc = 3 Or miSituacaoFisc = 6 Then
                            oAjudaEvento.Enabled = False
                        End If
                        gbxVerificacoes.Controls.Add(oAjudaEvento)

                        If habilitarHistorico Then
                            'botão de hitórico
                            Dim oHistoricoEvento As New prHistorico(Integer.Parse(moNroFiscalizacao), oCriterio.Avaliacao)
                            oHistoricoEvento.Location = New Point(700, espContador)
                            gbxVerificacoes.Controls.Add(oHistoricoEvento)
                        End If

                        gbxVerificacoes.AutoSize = True
                        Me.AutoSize = True

                        espContador = espContador + 57
                    ElseIf Not oCriterio.CriterioFiscHab Is Nothing Then
                        'caixa de texto criterio
                        Dim criterioTextHab As New Windows.Forms.Label
                        criterioTextHab.Text = oCriterio.CriterioFiscHab.Descricao
                        criterioTextHab.Location = New Point(10, espContador)
                        criterioTextHab.Size = New System.Drawing.Size(470, 50)
                        gbxVerificacoes.Controls.Add(criterioTextHab)

                        'caixa de combo de tipo de avaliação passando o criterio para parametro
                        tpAvali = CInt(oCriterio.Avaliacao.CodGddTipoAvaliacao)

                        Select Case tpAvali
                            Case 1
                                Dim tpAvalCombo As New prTipoAvaliacaoPesquisa(oCriterio)
                                tpAvalCombo.Location = New Point(482, espContador)

                                tpAvalCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpAvalCombo)
                            Case 2
                                Dim tpGrauCombo As New prTipoGrauPesquisa(oCriterio)
                                tpGrauCombo.Location = New Point(482, espContador)

                                tpGrauCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpGrauCombo)

                            Case Else
                                Throw New Exception("Ocorreu um erro ao popular combo avaliação")
                        End Select

                        'botão Datagrid de Destino passando item avaliacao critério e  criterio para parametro
                        Dim oDestinoEvento As New prDestino(moNroFiscalizacao, oCriterio)
                        oDestinoEvento.Location = New Point(610, espContador)
                        oDestinoEvento.ItemAvalicaoCritED = oItemAvaliacao
                        '07/10/2016
                        'VINCULAR HISTÓRICO DE ALTERAÇÕES EXECUTADAS PELO ALGORITMO DE DOCUMENTOS
                        oDestinoEvento.TpCreden = mTpCreden
                        oDestinoEvento.Criterio = oCriterio.CriterioFiscHab.Descricao
                        oDestinoEvento.PodeEditar = podeEditar
                        oDestinoEvento.TpExpediente = iTpExpediente
                        oDestinoEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oDestinoEvento)

                        'botão de imagem passando id Avaliacao, o criterio e parada podeEditar
                        Dim oImagemEvento As New prImagem(oCriterio.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, oCriterio.CriterioFiscHab.Descricao, podeEditar)
                        oImagemEvento.Location = New Point(640, espContador)
                        oImagemEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oImagemEvento)

                        'botão de ajuda
                        Dim oAjudaEvento As New prAjuda(oCriterio.Avaliacao.Ajuda, oCriterio.CriterioFiscHab.Descricao)
                        oAjudaEvento.Location = New Point(670, espContador)
                        If Trim(oCriterio.Avaliacao.Ajuda).Equals("") Or miSituacaoFisc = 3 Or miSituacaoFisc = 6 Then
                            oAjudaEvento.Enabled = False
                        End If
                        gbxVerificacoes.Controls.Add(oAjudaEvento)

                        If habilitarHistorico Then
                            'botão de hitórico
                            Dim oHistoricoEvento As New prHistorico(Integer.Parse(moNroFiscalizacao), oCriterio.Avaliacao)
                            oHistoricoEvento.Location = New Point(700, espContador)
                            gbxVerificacoes.Controls.Add(oHistoricoEvento)
                        End If

                        gbxVerificacoes.AutoSize = True
                        Me.AutoSize = True

                        espContador = espContador + 57
                    ElseIf Not oCriterio.CriterioFiscCrd Is Nothing Then
                        'caixa de texto criterio
                        Dim criterioTextCrd As New Windows.Forms.Label
                        criterioTextCrd.Text = oCriterio.CriterioFiscCrd.Descricao
                        criterioTextCrd.Location = New Point(10, espContador)
                        criterioTextCrd.Size = New System.Drawing.Size(470, 50)
                        gbxVerificacoes.Controls.Add(criterioTextCrd)

                        'caixa de combo de tipo de avaliação passando o criterio para parametro
                        tpAvali = CInt(oCriterio.Avaliacao.CodGddTipoAvaliacao)

                        Select Case tpAvali
                            Case 1
                                Dim tpAvalCombo As New prTipoAvaliacaoPesquisa(oCriterio)
                                tpAvalCombo.Location = New Point(482, espContador)

                                tpAvalCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpAvalCombo)
                            Case 2
                                Dim tpGrauCombo As New prTipoGrauPesquisa(oCriterio)
                                tpGrauCombo.Location = New Point(482, espContador)
                                tpGrauCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpGrauCombo)

                            Case Else
                                Throw New Exception("Ocorreu um erro ao popular combo avaliação")
                        End Select

                        'botão Datagrid de Destino passando item avaliacao critério e  criterio para parametro
                        Dim oDestinoEvento As New prDestino(moNroFiscalizacao, oCriterio)
                        oDestinoEvento.Location = New Point(610, espContador)
                        oDestinoEvento.ItemAvalicaoCritED = oItemAvaliacao
                        '07/10/2016
                        'VINCULAR HISTÓRICO DE ALTERAÇÕES EXECUTADAS PELO ALGORITMO DE DOCUMENTOS
                        oDestinoEvento.TpCreden = mTpCreden
                        oDestinoEvento.Criterio = oCriterio.CriterioFiscCrd.Descricao
                        oDestinoEvento.PodeEditar = podeEditar
                        oDestinoEvento.TpExpediente = iTpExpediente
                        oDestinoEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oDestinoEvento)

                        'botão de imagem passando id Avaliacao, o criterio e parada podeEditar
                        Dim oImagemEvento As New prImagem(oCriterio.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, oCriterio.CriterioFiscCrd.Descricao, podeEditar)
                        oImagemEvento.Location = New Point(640, espContador)
                        oImagemEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oImagemEvento)

                        'botão de ajuda
                        Dim oAjudaEvento As New prAjuda(oCriterio.Avaliacao.Ajuda, oCriterio.CriterioFiscCrd.Descricao)
                        oAjudaEvento.Location = New Point(670, espContador)
                        If Trim(oCriterio.Avaliacao.Ajuda).Equals("") Or miSituacaoFisc = 3 Or miSituacaoFisc = 6 Then
                            oAjudaEvento.Enabled = False
                        End If
                        gbxVerificacoes.Controls.Add(oAjudaEvento)

                        If habilitarHistorico Then
                            'botão de hitórico
                            Dim oHistoricoEvento As New prHistorico(Integer.Parse(moNroFiscalizacao), oCriterio.Avaliacao)
                            oHistoricoEvento.Location = New Point(700, espContador)
                            gbxVerificacoes.Controls.Add(oHistoricoEvento)
                        End If

                        gbxVerificacoes.AutoSize = True
                        Me.AutoSize = True

                        espContador = espContador + 57
                    ElseIf Not oCriterio.CriterioFiscDenun Is Nothing Then
                        'caixa de texto criterio
                        Dim criterioTextDenun As New System.Windows.Forms.Label
                        criterioTextDenun.Text = oCriterio.CriterioFiscDenun.Descricao
                        criterioTextDenun.Location = New Point(10, espContador)
                        criterioTextDenun.Size = New System.Drawing.Size(470, 50)
                        gbxVerificacoes.Controls.Add(criterioTextDenun)

                        'caixa de combo de tipo de avaliação passando o criterio para parametro
                        tpAvali = CInt(oCriterio.Avaliacao.CodGddTipoAvaliacao)

                        Select Case tpAvali
                            Case 3
                                Dim tpAvalCombo As New prTipoAvaliacaoPesquisa(oCriterio)
                                tpAvalCombo.Location = New Point(482, espContador)

                                tpAvalCombo.Enabled = podeEditar

                                gbxVerificacoes.Controls.Add(tpAvalCombo)

                            Case Else
                                Throw New Exception("Ocorreu um erro ao popular combo avaliação")
                        End Select
                        'Label Unidade Avaliação
                        lblAvaliacao.Visible = True

                        'botão Datagrid de Destino passando item avaliacao critério e  criterio para parametro
                        Dim oDestinoEvento As New prDestino(moNroFiscalizacao, oCriterio)
                        oDestinoEvento.Location = New Point(610, espContador)
                        oDestinoEvento.ItemAvalicaoCritED = oItemAvaliacao
                        '07/10/2016
                        'VINCULAR HISTÓRICO DE ALTERAÇÕES EXECUTADAS PELO ALGORITMO DE DOCUMENTOS
                        oDestinoEvento.TpCreden = mTpCreden
                        oDestinoEvento.Criterio = oCriterio.CriterioFiscDenun.Descricao
                        oDestinoEvento.PodeEditar = podeEditar
                        oDestinoEvento.TpExpediente = iTpExpediente
                        oDestinoEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oDestinoEvento)

                        'botão de imagem passando id Avaliacao, o criterio e parada podeEditar
                        Dim oImagemEvento As New prImagem(oCriterio.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, oCriterio.CriterioFiscDenun.Descricao, podeEditar)
                        oImagemEvento.Location = New Point(640, espContador)
                        oImagemEvento.Enabled = podeVisualizar
                        gbxVerificacoes.Controls.Add(oImagemEvento)

                        'botão de ajuda
                        Dim oAjudaEvento As New prAjuda(oCriterio.Avaliacao.Ajuda, oCriterio.CriterioFiscDenun.Descricao)
                        oAjudaEvento.Location = New Point(670, espContador)
                        If Trim(oCriterio.Avaliacao.Ajuda).Equals("") Or miSituacaoFisc = 3 Or miSituacaoFisc = 6 Then
                            oAjudaEvento.Enabled = False
                        End If
                        gbxVerificacoes.Controls.Add(oAjudaEvento)

                        If habilitarHistorico Then
                            'botão de hitórico
                            Dim oHistoricoEvento As New prHistorico(Integer.Parse(moNroFiscalizacao), oCriterio.Avaliacao)
                            oHistoricoEvento.Location = New Point(700, espContador)
                            gbxVerificacoes.Controls.Add(oHistoricoEvento)
                        End If

                        gbxVerificacoes.AutoSize = True
                        Me.AutoSize = True

                        espContador = espContador + 57
                    End If
                Next
            Next
        Catch ex As Exception
            ' Passes the failure up to the constructor, which wraps it in its own message.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Saves only when podeEditar is True, and only evaluations flagged AvaliacaoModificada are
    ''' collected. Offline, AtualizaFiscalizacao is called even when nothing changed, with the full
    ''' list plus the changed subset. Online, SalvaFormularioOnLine is called only when at least one
    ''' change exists. Errors go to TrataErro and are not thrown, because this runs during disposal.
    ''' </summary>
    Private Sub frmVerificacoes_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oItemFiscalizadoRN As New ItemFiscalizadoRN
        Dim listaAvalCriterio As New List(Of AvaliacaoCriterioED)
        Try
            If podeEditar Then
                For Each item As ItemAvaliacaoCriteriosED In itemAvaliacaoCriteriosLista
                    For Each avalCrit As AvaliacaoCriterioED In item.AvaliacaoCriterio
                        ' The row controls hold these same AvaliacaoCriterioED objects, so this
                        ' flag is read from the shared objects after the user has finished with
                        ' the screen.
                        If avalCrit.Avaliacao.AvaliacaoModificada Then
                            listaAvalCriterio.Add(avalCrit)
                        End If
                    Next
                Next

                If Not Logado() Then
                    ' The offline save receives both the whole item list and the changed subset.
                    ' The last three arguments are always Nothing from this screen.
                    oFiscalizacaoRN.AtualizaFiscalizacao(Me.itemAvaliacaoCriteriosLista, listaAvalCriterio, Nothing, Nothing, Nothing)
                Else 'caso haja alguma avaliacao criterio modificada
                    If listaAvalCriterio.Count > 0 Then
                        ' Convert.ToInt32 throws OverflowException if the Long number is outside
                        ' the Int32 range. That error would be caught below and reported through
                        ' TrataErro.
                        SalvaFormularioOnLine(listaAvalCriterio, Convert.ToInt32(moNroFiscalizacao))
                    End If
                End If
            End If

        Catch ex As Exception
            ' Reported rather than rethrown, so a failed save does not interrupt disposal. The
            ' user sees only this message.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar os dados", ex)
        End Try

    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ' Closes the containing form first, then disposes this screen. Disposing raises the
        ' Disposed handler above, which performs the save.
        Me.ParentForm.Close()
        Me.Dispose()
    End Sub

End Class
