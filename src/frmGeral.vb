' Builds and saves the evaluation screen for one inspected group of an inspection. The constructor
' loads the inspection either through the CAF web service client, when `Logado()` is true, or
' through the local `FiscalizacaoRN`. It works out edit, view and history rights and, for the web
' service path, rebuilds the item list by grouping each item's flat evaluations into one entry per
' criterion. `MontaTela` then lays out one block of labels and per-criterion controls for each
' item, using `MontaComboAvaliacao`, `MontaBotaoDestino` and `MontaSubCriterios`. When the form is
' disposed, the `Disposed` handler derives parent results from sub-criterion results and sends
' changed evaluations back through the same online or local path the constructor chose.
Imports CAF = PRCAFLIB.FiscalizacaoWS

Public Class frmGeral
    ''' <summary>
    ''' The list the screen is built from. The `Disposed` handler walks these same objects and their
    ''' `AvaliacaoModificada` flags to decide what to save, so it must stay the list passed to
    ''' `MontaTela`.
    ''' </summary>
    Private itemAvaliacaoCriteriosLista As List(Of ItemAvaliacaoCriteriosED)
    ''' <summary>
    ''' Controls whether the result combos can be changed, is passed on to the image and destination
    ''' buttons, and decides in the `Disposed` handler whether anything is saved at all.
    ''' </summary>
    Private podeEditar As Boolean = True
    ''' <summary>
    ''' Defaults to True and is cleared only on the web service path, when editing is denied and the
    ''' situation code is neither 3 nor 6.
    ''' </summary>
    Private podeVisualizar As Boolean = True ' para saber se pode ter acesso aos anexos e ao botão de histórico
    ''' <summary>
    ''' Set only when the inspection's type code is 2 and its first linked expediente has type 3 or
    ''' 4. It adds a `prHistorico` button at x 700 on every criterion row.
    ''' </summary>
    Private habilitarHistorico As Boolean = False
    ''' <summary>
    ''' Holds the inspection's `tpCredenKgid213` when that is positive, otherwise its
    ''' `tpProfisKgid206`. It is handed to every destination button.
    ''' </summary>
    Private mTpCreden As Integer
    ''' <summary>
    ''' Stored as `Long`, although it is filled from the constructor's `Integer` argument. It is
    ''' passed to the image, destination and history buttons and to every save call.
    ''' </summary>
    Private moNroFiscalizacao As Long = 0
    ''' <summary>
    ''' Type code of the first expediente linked to the inspection. It stays 0 when there is none or
    ''' the inspection's type code is not 2.
    ''' </summary>
    Private iTpExpediente As Short
    ''' <summary>
    ''' Scratch list used only on the web service path, so the rebuilt items can be sorted with
    ''' `ComparerNomeCandidato` before being copied into the typed list.
    ''' </summary>
    Private itemListaON As ArrayList
    ''' <summary>
    ''' Kept so the web service save in the `Disposed` handler can pass the group to
    ''' `IncluiDestinoApontamentoCritAssociadoON`, and the local path can pass it to
    ''' `AtualizaFiscalizacao`.
    ''' </summary>
    Private mGrupoFiscalizado As GrupoFiscalizadoED
    ''' <summary>
    ''' Situation code copied from the loaded inspection. `MontaTela` reads it to disable help
    ''' buttons for codes 3 and 6.
    ''' </summary>
    Private mSitFiscaliz As SByte = 0

    ''' <summary>
    ''' The `itemLista` argument is used as is only on the local path. On the web service path it is
    ''' replaced by a list rebuilt from the service response, and because it is `ByVal` the caller's
    ''' list is not touched.
    ''' </summary>
    Public Sub New(ByVal itemLista As List(Of ItemAvaliacaoCriteriosED), ByVal grupoFisc As GrupoFiscalizadoED, ByVal nroIntFiscalizacao As Integer)
        InitializeComponent()
        Try
            moNroFiscalizacao = nroIntFiscalizacao
            ' Default positions for the close and help buttons. They move to x 750 further down
            ' when history buttons will occupy x 700 on each row.
            btnFechar.Location = New Point(720, 17)
            btnAjuda.Location = New Point(720, 46)

            mGrupoFiscalizado = grupoFisc
            If Logado() Then
                ' The service client is built from the shared binding and the endpoint named
                ' "Fiscalizacao". Session data is set on it before `consulta` is called.
                Dim irn As New CAF.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                Modulo.gSubSetaDadosSessao(irn)
                Dim fiscON As New CAF.fiscalizacaoED
                fiscON.nroIntFiscalizacao = nroIntFiscalizacao
                ' The Specified flag must be set for the optional numeric field to be serialised
                ' into the request. Without it the query would go out without the inspection
                ' number.
                fiscON.nroIntFiscalizacaoSpecified = True
                fiscON = irn.consulta(fiscON)
                mSitFiscaliz = fiscON.codGddSituacaoFiscaliz

                itemListaON = New ArrayList
                ' Edit rights on this path come from `VerificaPermissaoPreencherFormularioOnLine`
                ' rather than from the situation code checks used on the local path.
                podeEditar = VerificaPermissaoPreencherFormularioOnLine(fiscON)

                If podeEditar = False Then
                    If fiscON.codGddSituacaoFiscaliz = 3 Or fiscON.codGddSituacaoFiscaliz = 6 Then 'cancelada e finalizada
                        podeVisualizar = True
                    Else
                        podeVisualizar = False
                    End If
                Else
                    podeVisualizar = True
                End If

                ' Only the first element of `fiscalizacaoExpedienteED` is examined. A Nothing
                ' array leaves `iTpExpediente` at 0 and history disabled.
                If fiscON.codGddTipoFiscalizacao = 2 Then 'verifica se possui expediente associado
                    If Not fiscON.fiscalizacaoExpedienteED Is Nothing Then
                        iTpExpediente = fiscON.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente ' armazena o tipo do expediente
                        If fiscON.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente = 3 Or fiscON.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente = 4 Then
                            habilitarHistorico = True
                            btnFechar.Location = New Point(750, btnFechar.Location.Y)
                            btnAjuda.Location = New Point(750, btnAjuda.Location.Y)
                        End If
                    End If
                End If

                ' A positive credential type wins. Otherwise the professional type is used, even
                ' when that is 0.
                If fiscON.tpCredenKgid213 > 0 Then
                    mTpCreden = fiscON.tpCredenKgid213
                Else
                    mTpCreden = fiscON.tpProfisKgid206
                End If

                ' Only the group whose number matches `grupoFisc` is converted. Items of every
                ' other group in the response are ignored.
                For Each grupoONED As CAF.grupoFiscalizadoED In fiscON.gruposFiscalizados
                    If grupoONED.nroIntGrupoFiscalizado = grupoFisc.NroIntGrupoFiscalizado Then
                        For Each itemONED As CAF.itemFiscalizadoED In grupoONED.itensFiscalizados
                            Dim itemFiscED As ItemFiscalizadoED

                            ' A fresh item object is filled field by field from the service item,
                            ' so the screen and the save work on the local types rather than the
                            ' CAF ones.
                            itemFiscED = New ItemFiscalizadoED
                            itemFiscED.NroIntGrupoFiscalizado = itemONED.nroIntGrupoFiscalizado
                            itemFiscED.Descricao = itemONED.descricao
                            itemFiscED.NroItemFiscalizado = itemONED.nroIntItemFiscalizado
                            itemFiscED.FormRenachKgid161Cfc = itemONED.formRenachKgid161Cfc
                            itemFiscED.CodCursoK510Cfc = itemONED.codCursoK510Cfc
                            itemFiscED.CodIndivCfc = itemONED.codIndivCfc
                            itemFiscED.NomeCandidatoCfc = itemONED.nomeCandidatoCfc
                            itemFiscED.DocIdentCandCfc = itemONED.docIdentCandCfc
                            itemFiscED.UfDocIdentCandCfc = itemONED.ufDocIdentCandCfc
                            itemFiscED.NomeExaminadorCfc = itemONED.nomeExaminadorCfc
                            itemFiscED.DocIdentExamCfc = itemONED.docIdentExamCfc
                            itemFiscED.UfDocIdentExamCfc = itemONED.ufDocIdentExamCfc
                            itemFiscED.NomeInstrutorCfc = itemONED.nomeInstrutorCfc
                            itemFiscED.DocIdentInstrutorCfc = itemONED.docIdentInstrutorCfc
                            itemFiscED.UfDocIdentInstrutorCfc = itemONED.ufDocIdentInstrutorCfc
                            itemFiscED.HoraCfc = itemONED.horaCfc
                            itemFiscED.NroQuilometragemCfc = itemONED.nroQuilometragemCfc
                            itemFiscED.PlacaCfc = itemONED.placaCfc
                            itemFiscED.DtConclusaoCfc = itemONED.dtConclusaoCfc
                            itemFiscED.SituacaoKgid161Cfc = itemONED.situacaoKgid161Cfc
                            itemFiscED.NomeIvdCrva = itemONED.nomeIvdCrva
                            itemFiscED.DocIdentRgIvd = itemONED.docIdentRgIvd
                            itemFiscED.UfDocIdentIvd = itemONED.ufDocIdentIvd
                            itemFiscED.NroProcessoKvin80Crva = itemONED.nroProcessoKvin80Crva
                            itemFiscED.DtProcessoCrva = itemONED.dtProcessoCrva
                            itemFiscED.PlacaCrva = itemONED.placaCrva
                            itemFiscED.ChassiCrd = itemONED.chassiCrd
                            itemFiscED.DtProcessoCrd = itemONED.dtProcessoCrd
                            itemFiscED.NsuKcrd100Crd = itemONED.nsuKcrd100Crd
                            itemFiscED.PlacaCrd = itemONED.placaCrd
                            itemFiscED.DtFabrFPT = itemONED.dtFabrFpt
                            itemFiscED.NroAutorizKvin245FPT = itemONED.nroAutorizaKvin245Fpt
                            itemFiscED.NroProcessoFPT = itemONED.nroProcessoFpt
                            itemFiscED.PlacaFPT = itemONED.placaFpt
                            itemFiscED.DtAberturaProcesso = itemONED.dtAberturaProcesso

                            If itemONED.nroIntItemFiscalizado = itemFiscED.NroItemFiscalizado Then
                                Dim itemAvalCrit As New ItemAvaliacaoCriteriosED
                                itemAvalCrit.AvaliacaoCriterio = New ArrayList
                                itemAvalCrit.ItemFiscalizado = itemFiscED
                                ' The loop below turns the flat evaluation array into one
                                ' `AvaliacaoCriterioED` per criterion. Each contains the
                                ' criterion's own evaluation plus a list of its sub-criterion
                                ' evaluations. `iavalpo` counts evaluations consumed, and each
                                ' while-pass gathers every evaluation sharing the first criterion
                                ' not yet grouped.
                                Dim arrAvalONED As CAF.avaliacaoED() = itemONED.avaliacoes
                                Dim criteriosAgrupados As New List(Of Integer)
                                Dim listSubCritAssocCritED As New List(Of SubCritAssocCritED)
                                Dim avalED As New AvaliacaoED
                                Dim criterioFiscalizacaoED As New AvaliacaoCriterioED
                                Dim iavalpo As Integer = 0
                                Dim nrointCriterioCabecalho As Integer = 0 'variável que armazena o número interno do critério principal
                                Dim nrointCriterio As Integer = 0 'variával que armazena o número interno do critério

                                ' An item whose service record has no evaluations array is never
                                ' added to `itemListaON`, so it does not appear on screen.
                                If Not arrAvalONED Is Nothing Then
                                    ' Worked example: evaluations with criterion numbers 5, 5 and
                                    ' 7. Pass one takes 5 as header, consumes both 5s (`iavalpo`
                                    ' becomes 2) and records 5. Pass two skips the 5s, takes 7,
                                    ' consumes it (`iavalpo` becomes 3) and the loop ends.
                                    While iavalpo < arrAvalONED.Length
                                        ' A new sub-criterion list and a zeroed header start each
                                        ' pass, so every group gets its own list.
                                        listSubCritAssocCritED = New List(Of SubCritAssocCritED)
                                        nrointCriterioCabecalho = 0

                                        For Each avalONED As CAF.avaliacaoED In arrAvalONED
                                            ' The criterion number is the first positive one among
                                            ' the Crd, Fpt, Hab and Vei fields, checked in that
                                            ' order.
                                            If avalONED.nroIntCritFiscCrd > 0 Then
                                                nrointCriterio = avalONED.nroIntCritFiscCrd
                                            ElseIf avalONED.nroIntCritFiscFpt > 0 Then
                                                nrointCriterio = avalONED.nroIntCritFiscFpt
                                            ElseIf avalONED.nroIntCritFiscHab > 0 Then
                                                nrointCriterio = avalONED.nroIntCritFiscHab
                                            ElseIf avalONED.nroIntCritFiscVei > 0 Then
                                                nrointCriterio = avalONED.nroIntCritFiscVei
                                            End If

                                            ' criteriosAgrupados holds the numbers of criteria grouped
                                            ' in earlier passes, and those are skipped.
                                            If criteriosAgrupados.Contains(nrointCriterio) Then
                                                Continue For
                                            End If

                                            ' The first evaluation that survives the skip in this
                                            ' pass fixes the criterion gathered for the whole
                                            ' pass.
                                            If nrointCriterioCabecalho = 0 Then
                                                nrointCriterioCabecalho = nrointCriterio
                                            End If

                                            If nrointCriterio = nrointCriterioCabecalho Then
                                                ' An evaluation carrying a sub-criterion association
                                                ' goes into the sub-criterion list. One without it
                                                ' becomes the criterion's own evaluation in
                                                ' `avalED`.
                                                If Not avalONED.subCritAssocCritED Is Nothing Then
                                                    Dim onedinClassASubCrit As New SubCritAssocCritED
                                                    Dim inClassSubCriterio As New SubCriterioFiscED
                                                    Dim inONSubCrit As CAF.subCritAssocCritED

                                                    inONSubCrit = avalONED.subCritAssocCritED
                                                    ' Fields are copied only when the association has a
                                                    ' sub-criterion description. The association object
                                                    ' is still added to the list when it has none, and
                                                    ' `MontaSubCriterios` later draws no row for it.
                                                    If Not inONSubCrit.subCriterioFiscED Is Nothing Then
                                                        inClassSubCriterio.Descricao = inONSubCrit.subCriterioFiscED.descricao
                                                        inClassSubCriterio.NroIntSubCriterioFisc = inONSubCrit.subCriterioFiscED.nroIntSubCriterioFisc
                                                        inClassSubCriterio.TpSituacao = inONSubCrit.subCriterioFiscED.tpSituacao
                                                        inClassSubCriterio.NroIntCriterioFixo = inONSubCrit.nroIntCritFiscCreden
                                                        onedinClassASubCrit.SubCriterioFisc = inClassSubCriterio
                                                        onedinClassASubCrit.NroIntAvaliacao = avalONED.nroIntAvaliacao
                                                        onedinClassASubCrit.NroIntTipoResultado = avalONED.nroIntTipoResultado
                                                        onedinClassASubCrit.CtrDthAtu = avalONED.controlePropriedades.ctrDthAtu
                                                    End If
                                                    ' Every sub-criterion association counts as
                                                    ' consumed here.
                                                    iavalpo += 1

                                                    inONSubCrit = Nothing
                                                    listSubCritAssocCritED.Add(onedinClassASubCrit)
                                                Else
                                                    ' The evaluation type is chosen by which criterion
                                                    ' number is positive, checked here as Crd, Vei, Fpt,
                                                    ' Hab. Each branch copies the same evaluation fields
                                                    ' and attaches the matching criterion description
                                                    ' object. The help text is taken from that
                                                    ' criterion.
                                                    If avalONED.nroIntCritFiscCrd > 0 Then
                                                        avalED.CodGddTipoAvaliacao = avalONED.codGddTipoAvaliacao
                                                        avalED.NroIntAvaliacao = avalONED.nroIntAvaliacao
                                                        avalED.NroIntCritFiscCrd = avalONED.nroIntCritFiscCrd
                                                        avalED.NroIntCritFiscCreden = avalONED.nroIntCritFiscCreden
                                                        avalED.NroIntCritFiscHab = avalONED.nroIntCritFiscHab
                                                        avalED.NroIntCritVei = avalONED.nroIntCritFiscVei
                                                        avalED.NroIntCritFiscDenun = avalONED.nroIntCritFiscDenuncia
                                                        avalED.NroIntCritFiscFpt = avalONED.nroIntCritFiscFpt
                                                        avalED.NroIntItemFiscalizado = avalONED.nroIntItemFiscalizado
                                                        avalED.NroIntTipoGrau = avalONED.nroIntTipoGrau
                                                        avalED.NroIntTipoResultado = avalONED.nroIntTipoResultado
                                                        avalED.NroIntSubCritAssocCrit = avalONED.nroIntSubCritAssocCrit
                                                        avalED.CtrDthAtu = avalONED.controlePropriedades.ctrDthAtu


                                                        ' When the Crd criterion object is absent,
                                                        ' `CriterioFiscCrd` stays unset. `MontaTela` reads
                                                        ' its `Descricao` for items shown in the Crd block.
                                                        If Not avalONED.crdCriterioFiscalizacaoED Is Nothing Then
                                                            Dim criterioCredED As New CriterioFiscalizacaoCrdED

                                                            criterioCredED.CodGddTipoAvaliacao = avalONED.crdCriterioFiscalizacaoED.codGddTipoAvaliacao
                                                            criterioCredED.Descricao = avalONED.crdCriterioFiscalizacaoED.descricao
                                                            criterioCredED.NroIntCritFiscCrd = avalONED.crdCriterioFiscalizacaoED.nroIntCritFiscCrd
                                                            criterioCredED.TpSituacao = avalONED.crdCriterioFiscalizacaoED.tpSituacao
                                                            avalED.Ajuda = avalONED.crdCriterioFiscalizacaoED.ajuda
                                                            criterioFiscalizacaoED.CriterioFiscCrd = criterioCredED
                                                        End If

                                                        iavalpo += 1
                                                    ElseIf avalONED.nroIntCritFiscVei > 0 Then
                                                        avalED.CodGddTipoAvaliacao = avalONED.codGddTipoAvaliacao
                                                        avalED.NroIntAvaliacao = avalONED.nroIntAvaliacao
                                                        avalED.NroIntCritFiscCrd = avalONED.nroIntCritFiscCrd
                                                        avalED.NroIntCritFiscCreden = avalONED.nroIntCritFiscCreden
                                                        avalED.NroIntCritFiscHab = avalONED.nroIntCritFiscHab
                                                        avalED.NroIntCritVei = avalONED.nroIntCritFiscVei
                                                        avalED.NroIntCritFiscDenun = avalONED.nroIntCritFiscDenuncia
                                                        avalED.NroIntCritFiscFpt = avalONED.nroIntCritFiscFpt
                                                        avalED.NroIntItemFiscalizado = avalONED.nroIntItemFiscalizado
                                                        avalED.NroIntTipoGrau = avalONED.nroIntTipoGrau
                                                        avalED.NroIntTipoResultado = avalONED.nroIntTipoResultado
                                                        avalED.NroIntSubCritAssocCrit = avalONED.nroIntSubCritAssocCrit
                                                        avalED.CtrDthAtu = avalONED.controlePropriedades.ctrDthAtu

                                                        If Not avalONED.veiCriterioFiscalizacaoED Is Nothing Then
                                                            Dim criterioVeiED As New criterioFiscalizacaoVeiED

                                                            criterioVeiED.CodGddTipoAvaliacao = avalONED.veiCriterioFiscalizacaoED.codGddTipoAvaliacao
                                                            criterioVeiED.Descricao = avalONED.veiCriterioFiscalizacaoED.descricao
                                                            criterioVeiED.NroIntCritFiscVei = avalONED.veiCriterioFiscalizacaoED.nroIntCritFiscVei
                                                            criterioVeiED.TpSituacao = avalONED.veiCriterioFiscalizacaoED.tpSituacao
                                                            avalED.Ajuda = avalONED.veiCriterioFiscalizacaoED.ajuda
                                                            criterioFiscalizacaoED.CriterioFiscVei = criterioVeiED
                                                        End If

                                                        iavalpo += 1
                                                    ElseIf avalONED.nroIntCritFiscFpt > 0 Then
                                                        avalED.CodGddTipoAvaliacao = avalONED.codGddTipoAvaliacao
                                                        avalED.NroIntAvaliacao = avalONED.nroIntAvaliacao
                                                        avalED.NroIntCritFiscCrd = avalONED.nroIntCritFiscCrd
                                                        avalED.NroIntCritFiscCreden = avalONED.nroIntCritFiscCreden
                                                        avalED.NroIntCritFiscHab = avalONED.nroIntCritFiscHab
                                                        avalED.NroIntCritVei = avalONED.nroIntCritFiscVei
                                                        avalED.NroIntCritFiscDenun = avalONED.nroIntCritFiscDenuncia
                                                        avalED.NroIntCritFiscFpt = avalONED.nroIntCritFiscFpt
                                                        avalED.NroIntItemFiscalizado = avalONED.nroIntItemFiscalizado
                                                        avalED.NroIntTipoGrau = avalONED.nroIntTipoGrau
                                                        avalED.NroIntTipoResultado = avalONED.nroIntTipoResultado
                                                        avalED.NroIntSubCritAssocCrit = avalONED.nroIntSubCritAssocCrit
                                                        avalED.CtrDthAtu = avalONED.controlePropriedades.ctrDthAtu

                                                        If Not avalONED.criterioFiscFptED Is Nothing Then
                                                            Dim criterioFptED As New CriterioFiscFptED

                                                            criterioFptED.CodGddTipoAvaliacao = avalONED.criterioFiscFptED.codGddTipoAvaliacao
                                                            criterioFptED.Descricao = avalONED.criterioFiscFptED.descricao
                                                            criterioFptED.NroIntCritFiscFpt = avalONED.criterioFiscFptED.nroIntCritFiscFpt
                                                            criterioFptED.TpSituacao = avalONED.criterioFiscFptED.tpSituacao
                                                            avalED.Ajuda = avalONED.criterioFiscFptED.ajuda
                                                            criterioFiscalizacaoED.CriterioFiscFpt = criterioFptED
                                                        End If

                                                        iavalpo += 1
                                                    ElseIf avalONED.nroIntCritFiscHab > 0 Then
                                                        avalED.CodGddTipoAvaliacao = avalONED.codGddTipoAvaliacao
                                                        avalED.NroIntAvaliacao = avalONED.nroIntAvaliacao
                                                        avalED.NroIntCritFiscCrd = avalONED.nroIntCritFiscCrd
                                                        avalED.NroIntCritFiscCreden = avalONED.nroIntCritFiscCreden
                                                        avalED.NroIntCritFiscHab = avalONED.nroIntCritFiscHab
                                                        avalED.NroIntCritVei = avalONED.nroIntCritFiscVei
                                                        avalED.NroIntCritFiscDenun = avalONED.nroIntCritFiscDenuncia
                                                        avalED.NroIntCritFiscFpt = avalONED.nroIntCritFiscFpt
                                                        avalED.NroIntItemFiscalizado = avalONED.nroIntItemFiscalizado
                                                        avalED.NroIntTipoGrau = avalONED.nroIntTipoGrau
                                                        avalED.NroIntTipoResultado = avalONED.nroIntTipoResultado
                                                        avalED.NroIntSubCritAssocCrit = avalONED.nroIntSubCritAssocCrit
                                                        avalED.CtrDthAtu = avalONED.controlePropriedades.ctrDthAtu
                                                        If Not avalONED.habCriterioFiscalizacaoED Is Nothing Then
                                                            Dim criterioHabED As New criterioFiscalizacaoHabED

                                                            criterioHabED.CodGddTipoAvaliacao = avalONED.habCriterioFiscalizacaoED.codGddTipoAvaliacao
                                                            criterioHabED.Descricao = avalONED.habCriterioFiscalizacaoED.descricao
                                                            criterioHabED.NroIntCritFiscHab = avalONED.habCriterioFiscalizacaoED.nroIntCritFiscHab
                                                            criterioHabED.TpSituacao = avalONED.habCriterioFiscalizacaoED.tpSituacao
                                                            avalED.Ajuda = avalONED.habCriterioFiscalizacaoED.ajuda
                                                            criterioFiscalizacaoED.CriterioFiscHab = criterioHabED
                                                        End If

                                                        iavalpo += 1
                                                    Else
                                                        ' An evaluation with none of the four criterion
                                                        ' numbers positive is still counted as consumed, so
                                                        ' `iavalpo` keeps advancing toward the array length.
                                                        iavalpo += 1
                                                    End If
                                                End If
                                            End If

                                        Next

                                        ' The pass is closed by attaching the gathered
                                        ' sub-criteria and main evaluation to the criterion entry
                                        ' and adding it to the item.
                                        criterioFiscalizacaoED.SubCritAssocCritLista = listSubCritAssocCritED
                                        criterioFiscalizacaoED.Avaliacao = avalED

                                        itemAvalCrit.AvaliacaoCriterio.Add(criterioFiscalizacaoED)
                                        ' New instances are created so the next group does not
                                        ' write into objects already stored in the item.
                                        avalED = New AvaliacaoED
                                        criterioFiscalizacaoED = New AvaliacaoCriterioED

                                        ' Recording the header makes later passes skip every
                                        ' evaluation of this criterion.
                                        criteriosAgrupados.Add(nrointCriterioCabecalho)
                                    End While

                                    ' Criteria within the item are ordered by `SimpleComparer`
                                    ' before the item joins the list.
                                    itemAvalCrit.AvaliacaoCriterio.Sort(New SimpleComparer)
                                    itemListaON.Add(itemAvalCrit)
                                End If
                            End If
                        Next

                    End If

                Next

                ' Items are ordered with `ComparerNomeCandidato` and copied into a new typed list,
                ' which replaces the argument for the rest of the constructor.
                itemListaON.Sort(New ComparerNomeCandidato)
                itemLista = New List(Of ItemAvaliacaoCriteriosED)
                For Each colleItem As ItemAvaliacaoCriteriosED In itemListaON
                    itemLista.Add(colleItem)
                Next
            Else
                ' Local path: the inspection comes from `FiscalizacaoRN`, and the item list given
                ' by the caller is used unchanged.
                Dim fiscRN As New FiscalizacaoRN

                Dim fiscED As FiscalizacaoED = New FiscalizacaoED
                fiscED = fiscRN.ConsultaFiscalizacao(nroIntFiscalizacao)
                mSitFiscaliz = fiscED.CodGddSituacaoFiscaliz

                ' Editing is denied for situation codes 4, 3 and 6. Viewing stays at its default
                ' of True here.
                If (fiscED.CodGddSituacaoFiscaliz = 4) Or (fiscED.CodGddSituacaoFiscaliz = 3) Or (fiscED.CodGddSituacaoFiscaliz = 6) Then
                    podeEditar = False
                End If

                If fiscED.CodGddTipoFiscaliz = 2 Then 'verifica se possui expediente associado

                    Dim expedienteRN As New ExpedienteRN
                    Dim arrExpedientes As New List(Of ExpedienteED)

                    ' Linked expedientes are fetched separately on this path. As with the service
                    ' path, only the first one decides the expediente type and history.
                    arrExpedientes = expedienteRN.BuscaExpedientesDaFiscalizacao(nroIntFiscalizacao)

                    If arrExpedientes.Count > 0 Then
                        iTpExpediente = arrExpedientes(0).CodGddTpExpediente ' armazena o tipo do expediente

                        If arrExpedientes(0).CodGddTpExpediente = 3 Or arrExpedientes(0).CodGddTpExpediente = 4 Then
                            habilitarHistorico = True
                            btnFechar.Location = New Point(750, btnFechar.Location.Y)
                            btnAjuda.Location = New Point(750, btnAjuda.Location.Y)
                        End If
                    End If
                    podeVisualizar = True
                End If

                If fiscED.TpCredenKgid213 > 0 Then
                    mTpCreden = fiscED.TpCredenKgid213
                Else
                    mTpCreden = fiscED.TpProfisKgid206
                End If

            End If
            ' The list used to build the screen is kept for the `Disposed` handler, which saves
            ' from the same objects.
            itemAvaliacaoCriteriosLista = itemLista
            MontaTela(itemLista)
        Catch ex As Exception
            ' Any failure while loading or building the screen is reported through `TrataErro`.
            ' The form remains with whatever controls were added before the error.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao montar a tela", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Monta a tela de avaliação
    ''' </summary>
    ''' <param name="itemLista">Conjunto de itens</param>
    ''' <remarks></remarks>
    Private Sub MontaTela(ByVal itemLista As List(Of ItemAvaliacaoCriteriosED))
        ' Rows are stacked down `gbxGeral` using `iyPosicao`. Each item's header row is placed at
        ' the current position, its first criterion 20 below, and each further criterion or
        ' sub-criterion 55 below the last. The next item starts 57 further down.
        Try
            Dim iprim As Boolean = True
            Dim inDescFiscalizado As New Font(Me.Font, FontStyle.Bold)
            Dim iyPosicao As Integer = 40
            ' These two are passed `ByRef` to `MontaComboAvaliacao`, which replaces them with a
            ' new control on every call.
            Dim res As prTipoAvaliacaoPesquisa = Nothing
            Dim grau As prTipoGrauPesquisa = Nothing
            ' Local copy of the situation code read by every help button check below.
            Dim isitfisc As SByte = mSitFiscaliz

            ' Each item is drawn by whichever of four blocks match its filled fields: CRVA process
            ' number, CRD number, RENACH form, or FPT authorisation number. An item matching more
            ' than one block is drawn once per matching block.
            For Each itemAvalicaoCritED As ItemAvaliacaoCriteriosED In itemLista
                ' CRVA block: adds column headers at y 16, then the process number, opening date,
                ' plate, closing date and IVD name on the item's row.
                If itemAvalicaoCritED.ItemFiscalizado.NroProcessoKvin80Crva > 0 Then
                    Dim iDtAbertura As New Label
                    iDtAbertura.Text = "Dt.Abertura"
                    iDtAbertura.Location = New Point(85, 16)
                    iDtAbertura.AutoSize = True
                    iDtAbertura.Font = inDescFiscalizado
                    gbxGeral.Controls.Add(iDtAbertura)

                    ' Designer labels are repositioned and renamed to fit this block's columns. A
                    ' later block drawn in the same screen moves them again.
                    Label2.Location = New Point(162, 16)
                    Label3.Location = New Point(215, 16)
                    Label3.Text = "Dt.Encerra"

                    Dim iDtIVD As New Label
                    iDtIVD.Text = "IVD"
                    iDtIVD.Location = New Point(322, 16)
                    iDtIVD.AutoSize = True
                    iDtIVD.Font = inDescFiscalizado
                    gbxGeral.Controls.Add(iDtIVD)

                    Dim iLblProcesso As New Label
                    iLblProcesso.Text = itemAvalicaoCritED.ItemFiscalizado.NroProcessoKvin80Crva
                    iLblProcesso.Location = New Point(7, iyPosicao)
                    iLblProcesso.AutoSize = True
                    gbxGeral.Controls.Add(iLblProcesso)

                    Dim iLblDtAbertura As New Label
                    ' A `DateTime` left at its default has year 1, so this check leaves the label
                    ' empty for an unset opening date.
                    If itemAvalicaoCritED.ItemFiscalizado.DtAberturaProcesso.Year > 1 Then
                        iLblDtAbertura.Text = itemAvalicaoCritED.ItemFiscalizado.DtAberturaProcesso.ToString("dd/MM/yyyy")
                    End If
                    iLblDtAbertura.Location = New Point(85, iyPosicao)
                    iLblDtAbertura.AutoSize = True
                    gbxGeral.Controls.Add(iLblDtAbertura)

                    Dim iLblPlaca As New Label
                    iLblPlaca.Text = itemAvalicaoCritED.ItemFiscalizado.PlacaCrva
                    iLblPlaca.Location = New Point(162, iyPosicao)
                    iLblPlaca.AutoSize = True
                    gbxGeral.Controls.Add(iLblPlaca)

                    Dim iLblDtEncerra As New Label
                    If itemAvalicaoCritED.ItemFiscalizado.DtProcessoCrva.Year <> 1 Then
                        iLblDtEncerra.Text = itemAvalicaoCritED.ItemFiscalizado.DtProcessoCrva.ToString("dd/MM/yyyy")
                    End If
                    iLblDtEncerra.Location = New Point(215, iyPosicao)
                    iLblDtEncerra.AutoSize = True
                    gbxGeral.Controls.Add(iLblDtEncerra)

                    Dim iLblIvd As New Label
                    iLblIvd.Text = itemAvalicaoCritED.ItemFiscalizado.NomeIvdCrva
                    iLblIvd.Location = New Point(285, iyPosicao)
                    iLblIvd.AutoSize = True
                    gbxGeral.Controls.Add(iLblIvd)

                    iprim = True
                    ' Each criterion row gets a description label (x 30, 450 wide), result control
                    ' (x 482), destination button (x 610), image button (x 640) and help button (x
                    ' 670). A history button (x 700) is added when enabled.
                    For Each avaliacoCriterioED As AvaliacaoCriterioED In itemAvalicaoCritED.AvaliacaoCriterio
                        ' Example: item row at 40, first criterion at 60, second at 115. If the
                        ' second has two sub-criteria with descriptions, these land at 170 and
                        ' 225, and the next item row starts at 282.
                        If iprim Then
                            iyPosicao += 20
                            iprim = False
                        Else
                            iyPosicao += 55
                        End If

                        Dim iLblDescricao As New Label
                        ' Reads `CriterioFiscVei`, so every criterion of an item shown in this
                        ' block must carry the vehicle criterion object.
                        iLblDescricao.Text = avaliacoCriterioED.CriterioFiscVei.Descricao
                        iLblDescricao.Location = New Point(30, iyPosicao)
                        iLblDescricao.Size = New Size(450, 55)
                        gbxGeral.Controls.Add(iLblDescricao)

                        ' Only `iyPosicao` feeds the control position here. The method does not
                        ' change it.
                        MontaComboAvaliacao(avaliacoCriterioED, res, grau, iyPosicao)

                        MontaBotaoDestino(avaliacoCriterioED, itemAvalicaoCritED, avaliacoCriterioED.CriterioFiscVei.Descricao, iyPosicao)

                        ' The image button receives edit rights for its own use, while whether it
                        ' can be clicked at all depends on view rights.
                        Dim btnImagem As New prImagem(avaliacoCriterioED.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, avaliacoCriterioED.CriterioFiscVei.Descricao, podeEditar)
                        btnImagem.Location = New Point(640, iyPosicao)
                        ' Criteria with sub-criteria have their image button disabled. The
                        ' sub-criterion rows drawn below carry their own image buttons.
                        btnImagem.Enabled = podeVisualizar And avaliacoCriterioED.SubCritAssocCritLista.Count = 0
                        gbxGeral.Controls.Add(btnImagem)

                        Dim btnAjuda As New prAjuda(avaliacoCriterioED.Avaliacao.Ajuda, avaliacoCriterioED.CriterioFiscVei.Descricao)
                        btnAjuda.Location = New Point(670, iyPosicao)
                        ' Help is disabled when the help text is blank, or when the situation code
                        ' is 3 or 6.
                        If Trim(avaliacoCriterioED.Avaliacao.Ajuda).Equals("") Or (isitfisc = 3 Or isitfisc = 6) Then
                            btnAjuda.Enabled = False
                        End If
                        gbxGeral.Controls.Add(btnAjuda)

                        If habilitarHistorico Then
                            ' The history button receives the criterion's `AvaliacaoED` together
                            ' with the inspection number.
                            Dim btnHistorico As New prHistorico(moNroFiscalizacao, avaliacoCriterioED.Avaliacao)
                            btnHistorico.Location = New Point(700, iyPosicao)
                            gbxGeral.Controls.Add(btnHistorico)
                        End If

                        If avaliacoCriterioED.SubCritAssocCritLista.Count > 0 Then
                            ' `iyPosicao` is passed `ByRef`, so each sub-criterion row pushes the
                            ' following criterion further down.
                            MontaSubCriterios(avaliacoCriterioED, iyPosicao)
                        End If

                    Next
                    ' AutoSize lets the group box and the form grow to fit rows added past their
                    ' designed size.
                    gbxGeral.AutoSize = True
                    Me.AutoSize = True
                    iyPosicao += 57
                End If

                ' CRD block: adds a CHASSI header and shows the number, plate, process date and
                ' chassis. The process date is formatted without the unset-year check used in the
                ' other blocks.
                If itemAvalicaoCritED.ItemFiscalizado.NsuKcrd100Crd > 0 Then
                    Dim iDtChassi As New Label
                    iDtChassi.Text = "CHASSI"
                    iDtChassi.Location = New Point(292, 16)
                    iDtChassi.AutoSize = True
                    iDtChassi.Font = inDescFiscalizado
                    gbxGeral.Controls.Add(iDtChassi)

                    Dim iLblNumero As New Label
                    iLblNumero.Text = itemAvalicaoCritED.ItemFiscalizado.NsuKcrd100Crd
                    iLblNumero.Location = New Point(7, iyPosicao)
                    iLblNumero.AutoSize = True
                    gbxGeral.Controls.Add(iLblNumero)

                    Dim iLblPlaca As New Label
                    iLblPlaca.Text = itemAvalicaoCritED.ItemFiscalizado.PlacaCrd
                    iLblPlaca.Location = New Point(122, iyPosicao)
                    iLblPlaca.AutoSize = True
                    gbxGeral.Controls.Add(iLblPlaca)

                    Dim iLblData As New Label
                    iLblData.Text = itemAvalicaoCritED.ItemFiscalizado.DtProcessoCrd.ToString("dd/MM/yyyy")
                    iLblData.Location = New Point(205, iyPosicao)
                    iLblData.AutoSize = True
                    gbxGeral.Controls.Add(iLblData)

                    Dim iLblChassi As New Label
                    iLblChassi.Text = itemAvalicaoCritED.ItemFiscalizado.ChassiCrd
                    iLblChassi.Location = New Point(285, iyPosicao)
                    iLblChassi.AutoSize = True
                    gbxGeral.Controls.Add(iLblChassi)

                    iprim = True
                    For Each avaliacoCriterioED As AvaliacaoCriterioED In itemAvalicaoCritED.AvaliacaoCriterio
                        If iprim Then
                            iyPosicao += 20
                            iprim = False
                        Else
                            iyPosicao += 55
                        End If

                        Dim iLblDescricao As New Label
                        ' Descriptions in this block come from `CriterioFiscCrd`, the object
                        ' attached by the Crd branch in the constructor.
                        iLblDescricao.Text = avaliacoCriterioED.CriterioFiscCrd.Descricao
                        iLblDescricao.Location = New Point(30, iyPosicao)
                        iLblDescricao.Size = New Size(450, 55)
                        gbxGeral.Controls.Add(iLblDescricao)

                        MontaComboAvaliacao(avaliacoCriterioED, res, grau, iyPosicao)

                        MontaBotaoDestino(avaliacoCriterioED, itemAvalicaoCritED, avaliacoCriterioED.CriterioFiscCrd.Descricao, iyPosicao)

                        Dim btnImagem As New prImagem(avaliacoCriterioED.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, avaliacoCriterioED.CriterioFiscCrd.Descricao, podeEditar)
                        btnImagem.Location = New Point(640, iyPosicao)
                        btnImagem.Enabled = podeVisualizar And avaliacoCriterioED.SubCritAssocCritLista.Count = 0
                        gbxGeral.Controls.Add(btnImagem)

                        Dim btnAjuda As New prAjuda(avaliacoCriterioED.Avaliacao.Ajuda, avaliacoCriterioED.CriterioFiscCrd.Descricao)
                        btnAjuda.Location = New Point(670, iyPosicao)
                        If Trim(avaliacoCriterioED.Avaliacao.Ajuda).Equals("") Or (isitfisc = 3 Or isitfisc = 6) Then
                            btnAjuda.Enabled = False
                        End If
                        gbxGeral.Controls.Add(btnAjuda)

                        If habilitarHistorico Then
                            Dim btnHistorico As New prHistorico(moNroFiscalizacao, avaliacoCriterioED.Avaliacao)
                            btnHistorico.Location = New Point(700, iyPosicao)
                            gbxGeral.Controls.Add(btnHistorico)
                        End If

                        If avaliacoCriterioED.SubCritAssocCritLista.Count > 0 Then
                            MontaSubCriterios(avaliacoCriterioED, iyPosicao)
                        End If

                    Next
                    gbxGeral.AutoSize = True
                    Me.AutoSize = True
                    iyPosicao += 57
                End If


                ' RENACH block: triggered by a non-Nothing form number rather than a positive
                ' value. It relabels the first designer label, hides the second, and shows the
                ' form number, conclusion date and candidate name.
                If Not itemAvalicaoCritED.ItemFiscalizado.FormRenachKgid161Cfc Is Nothing Then
                    Dim iDtProc As New Label
                    iDtProc.Text = "CANDIDATO"
                    iDtProc.Location = New Point(250, 16)
                    iDtProc.AutoSize = True
                    iDtProc.Font = inDescFiscalizado
                    gbxGeral.Controls.Add(iDtProc)

                    Label1.Text = "RENACH"
                    Label2.Visible = False

                    Dim iLblNumero As New Label
                    iLblNumero.Text = itemAvalicaoCritED.ItemFiscalizado.FormRenachKgid161Cfc
                    iLblNumero.Location = New Point(7, iyPosicao)
                    iLblNumero.AutoSize = True
                    gbxGeral.Controls.Add(iLblNumero)

                    Label3.Location = New Point(140, 16)

                    Dim iLblDtConclusao As New Label
                    If itemAvalicaoCritED.ItemFiscalizado.DtConclusaoCfc.Year <> 1 Then
                        iLblDtConclusao.Text = itemAvalicaoCritED.ItemFiscalizado.DtConclusaoCfc.ToString("dd/MM/yyyy")
                    End If
                    iLblDtConclusao.Location = New Point(140, iyPosicao)
                    iLblDtConclusao.AutoSize = True
                    gbxGeral.Controls.Add(iLblDtConclusao)

                    Dim iLblNome As New Label
                    iLblNome.Text = itemAvalicaoCritED.ItemFiscalizado.NomeCandidatoCfc
                    iLblNome.Location = New Point(250, iyPosicao)
                    iLblNome.AutoSize = True
                    gbxGeral.Controls.Add(iLblNome)

                    iprim = True
                    For Each avaliacoCriterioED As AvaliacaoCriterioED In itemAvalicaoCritED.AvaliacaoCriterio
                        If iprim Then
                            iyPosicao += 20
                            iprim = False
                        Else
                            iyPosicao += 55
                        End If

                        Dim iLblDescricao As New Label
                        ' Descriptions in this block come from `CriterioFiscHab`.
                        iLblDescricao.Text = avaliacoCriterioED.CriterioFiscHab.Descricao
                        iLblDescricao.Location = New Point(30, iyPosicao)
                        iLblDescricao.Size = New Size(450, 55)
                        gbxGeral.Controls.Add(iLblDescricao)

                        MontaComboAvaliacao(avaliacoCriterioED, res, grau, iyPosicao)

                        MontaBotaoDestino(avaliacoCriterioED, itemAvalicaoCritED, avaliacoCriterioED.CriterioFiscHab.Descricao, iyPosicao)

                        Dim btnImagem As New prImagem(avaliacoCriterioED.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, avaliacoCriterioED.CriterioFiscHab.Descricao, podeEditar)
                        btnImagem.Location = New Point(640, iyPosicao)
                        btnImagem.Enabled = podeVisualizar And avaliacoCriterioED.SubCritAssocCritLista.Count = 0
                        gbxGeral.Controls.Add(btnImagem)

                        Dim btnAjuda As New prAjuda(avaliacoCriterioED.Avaliacao.Ajuda, avaliacoCriterioED.CriterioFiscHab.Descricao)
                        btnAjuda.Location = New Point(670, iyPosicao)
                        If Trim(avaliacoCriterioED.Avaliacao.Ajuda).Equals("") Or (isitfisc = 3 Or isitfisc = 6) Then
                            btnAjuda.Enabled = False
                        End If
                        gbxGeral.Controls.Add(btnAjuda)

                        If habilitarHistorico Then
                            Dim btnHistorico As New prHistorico(moNroFiscalizacao, avaliacoCriterioED.Avaliacao)
                            btnHistorico.Location = New Point(700, iyPosicao)
                            gbxGeral.Controls.Add(btnHistorico)
                        End If

                        If avaliacoCriterioED.SubCritAssocCritLista.Count > 0 Then
                            MontaSubCriterios(avaliacoCriterioED, iyPosicao)
                        End If

                    Next
                    gbxGeral.AutoSize = True
                    Me.AutoSize = True
                    iyPosicao += 57
                End If

                ' FPT block: shows the authorisation number, opening date, plate, manufacture date
                ' and process number, and relabels the third designer label.
                If itemAvalicaoCritED.ItemFiscalizado.NroAutorizKvin245FPT > 0 Then
                    Dim iLblAprovacao As New Label
                    iLblAprovacao.Text = "Nro. Autorização"
                    iLblAprovacao.Location = New Point(322, 16)
                    iLblAprovacao.AutoSize = True
                    iLblAprovacao.Font = inDescFiscalizado
                    gbxGeral.Controls.Add(iLblAprovacao)

                    Dim iLblNumero As New Label
                    iLblNumero.Text = itemAvalicaoCritED.ItemFiscalizado.NroAutorizKvin245FPT
                    iLblNumero.Location = New Point(327, iyPosicao)
                    iLblNumero.AutoSize = True
                    gbxGeral.Controls.Add(iLblNumero)

                    Label2.Location = New Point(172, 16)
                    Label3.Location = New Point(235, 16)
                    Label3.Text = "Dt.Fabric"

                    Dim inDtAbertura As New Label
                    inDtAbertura.Text = "Dt.Abertura"
                    inDtAbertura.Location = New Point(90, 16)
                    inDtAbertura.AutoSize = True
                    inDtAbertura.Font = inDescFiscalizado
                    gbxGeral.Controls.Add(inDtAbertura)

                    Dim inDtProcesso As New Label
                    If itemAvalicaoCritED.ItemFiscalizado.DtAberturaProcesso.Year > 1 Then
                        inDtProcesso.Text = itemAvalicaoCritED.ItemFiscalizado.DtAberturaProcesso.ToString("dd/MM/yyyy")
                    End If
                    inDtProcesso.Location = New Point(90, iyPosicao)
                    inDtProcesso.AutoSize = True
                    gbxGeral.Controls.Add(inDtProcesso)

                    Dim iLblPlaca As New Label
                    iLblPlaca.Text = itemAvalicaoCritED.ItemFiscalizado.PlacaFPT
                    iLblPlaca.Location = New Point(172, iyPosicao)
                    iLblPlaca.AutoSize = True
                    gbxGeral.Controls.Add(iLblPlaca)

                    Dim iLblDtFabric As New Label
                    ' The manufacture date is formatted directly, without a year check.
                    iLblDtFabric.Text = itemAvalicaoCritED.ItemFiscalizado.DtFabrFPT.ToString("dd/MM/yyyy")
                    iLblDtFabric.Location = New Point(235, iyPosicao)
                    iLblDtFabric.AutoSize = True
                    gbxGeral.Controls.Add(iLblDtFabric)

                    Dim iLblProcesso As New Label
                    iLblProcesso.Text = itemAvalicaoCritED.ItemFiscalizado.NroProcessoFPT
                    iLblProcesso.Location = New Point(7, iyPosicao)
                    iLblProcesso.AutoSize = True
                    gbxGeral.Controls.Add(iLblProcesso)

                    iprim = True
                    For Each avaliacoCriterioED As AvaliacaoCriterioED In itemAvalicaoCritED.AvaliacaoCriterio
                        If iprim Then
                            iyPosicao += 20
                            iprim = False
                        Else
                            iyPosicao += 55
                        End If

                        Dim iLblDescricao As New Label
                        ' Descriptions in this block come from `CriterioFiscFpt`.
                        iLblDescricao.Text = avaliacoCriterioED.CriterioFiscFpt.Descricao
                        iLblDescricao.Location = New Point(30, iyPosicao)
                        iLblDescricao.Size = New Size(450, 55)
                        gbxGeral.Controls.Add(iLblDescricao)

                        MontaComboAvaliacao(avaliacoCriterioED, res, grau, iyPosicao)

                        MontaBotaoDestino(avaliacoCriterioED, itemAvalicaoCritED, avaliacoCriterioED.CriterioFiscFpt.Descricao, iyPosicao)

                        Dim btnImagem As New prImagem(avaliacoCriterioED.Avaliacao.NroIntAvaliacao, moNroFiscalizacao, avaliacoCriterioED.CriterioFiscFpt.Descricao, podeEditar)
                        btnImagem.Location = New Point(640, iyPosicao)
                        btnImagem.Enabled = podeVisualizar And avaliacoCriterioED.SubCritAssocCritLista.Count = 0
                        gbxGeral.Controls.Add(btnImagem)

                        Dim btnAjuda As New prAjuda(avaliacoCriterioED.Avaliacao.Ajuda, avaliacoCriterioED.CriterioFiscFpt.Descricao)
                        btnAjuda.Location = New Point(670, iyPosicao)
                        If Trim(avaliacoCriterioED.Avaliacao.Ajuda).Equals("") Or (isitfisc = 3 Or isitfisc = 6) Then
                            btnAjuda.Enabled = False
                        End If
                        gbxGeral.Controls.Add(btnAjuda)

                        If habilitarHistorico Then
                            Dim btnHistorico As New prHistorico(moNroFiscalizacao, avaliacoCriterioED.Avaliacao)
                            btnHistorico.Location = New Point(700, iyPosicao)
                            gbxGeral.Controls.Add(btnHistorico)
                        End If

                        If avaliacoCriterioED.SubCritAssocCritLista.Count > 0 Then
                            MontaSubCriterios(avaliacoCriterioED, iyPosicao)
                        End If

                    Next
                    gbxGeral.AutoSize = True
                    Me.AutoSize = True
                    iyPosicao += 57
                End If
            Next
        Catch ex As Exception
            ' Errors propagate to the constructor, whose handler reports them.
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Adds the result control for one criterion at x 482 on row `y`. Evaluation type code 1 gets a
    ''' `prTipoAvaliacaoPesquisa` and code 2 a `prTipoGrauPesquisa`. Any other code throws, and the
    ''' error ends up in the constructor's error report.
    ''' </summary>
    Private Sub MontaComboAvaliacao(ByVal avaliacao As AvaliacaoCriterioED, ByRef res As prTipoAvaliacaoPesquisa, ByRef grau As prTipoGrauPesquisa, ByRef y As Integer)
        Try
            Select Case avaliacao.Avaliacao.CodGddTipoAvaliacao
                Case 1

                    res = New prTipoAvaliacaoPesquisa(avaliacao)
                    ' The combo is editable only with edit rights and when the criterion has no
                    ' sub-criteria. In that case the parent's result is derived from the
                    ' sub-criteria when the form is disposed.
                    res.Enabled = podeEditar And avaliacao.SubCritAssocCritLista.Count = 0
                    res.Location = New Point(482, y)
                    gbxGeral.Controls.Add(res)

                Case 2

                    grau = New prTipoGrauPesquisa(avaliacao)
                    grau.Enabled = podeEditar And avaliacao.SubCritAssocCritLista.Count = 0
                    grau.Location = New Point(482, y)
                    gbxGeral.Controls.Add(grau)

                Case Else
                    Throw New Exception("Ocorreu um erro ao popular combo avaliação")
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Monta um botão DESTINO no Tela da FRmFisc
    ''' </summary>
    ''' <param name="avaliacao">Informações necessárias para inserir no botão destino</param>
    ''' <param name="y">Posição Y do objeto em questão</param>
    ''' <remarks></remarks>
    Private Sub MontaBotaoDestino(ByVal avaliacao As AvaliacaoCriterioED,
                                  ByVal itemAvaliacaoCrit As ItemAvaliacaoCriteriosED,
                                  ByVal descCriterio As String,
                                  ByVal y As Integer)
        Try
            ' The destination button is given the inspection number, the criterion, its item, the
            ' description text, credential type, edit rights and expediente type, and is placed at
            ' x 610 on row `y`.
            Dim btnDestino As New prDestino(moNroFiscalizacao, avaliacao)

            btnDestino.ItemAvalicaoCritED = itemAvaliacaoCrit
            btnDestino.Location = New Point(610, y)
            btnDestino.TpCreden = mTpCreden
            btnDestino.Criterio = descCriterio
            btnDestino.PodeEditar = podeEditar
            btnDestino.TpExpediente = iTpExpediente
            ' Same rule as the image button: clickable only with view rights and only for criteria
            ' without sub-criteria.
            btnDestino.Enabled = podeVisualizar And avaliacao.SubCritAssocCritLista.Count = 0

            gbxGeral.Controls.Add(btnDestino)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Draws one row per sub-criterion under its parent criterion, 55 below the previous row. `y`
    ''' is updated through `ByRef` so the caller continues below the last sub-criterion.
    ''' </summary>
    Private Sub MontaSubCriterios(ByVal avaliacao As AvaliacaoCriterioED, ByRef y As Integer)
        Try
            ' The sub-criteria are copied into a separate list for sorting with
            ' `ComparerSubCriterio`, which leaves the order of the criterion's own list unchanged.
            Dim itemLista As New ArrayList

            For Each subCrit As SubCritAssocCritED In avaliacao.SubCritAssocCritLista
                itemLista.Add(subCrit)
            Next

            itemLista.Sort(New ComparerSubCriterio)

            For Each subCrit As SubCritAssocCritED In itemLista
                ' Associations without a sub-criterion description draw nothing and do not advance
                ' `y`.
                If Not subCrit.SubCriterioFisc Is Nothing Then

                    y += 55
                    Dim iLabel As New Label
                    iLabel.Text = subCrit.SubCriterioFisc.Descricao

                    iLabel.Location = New Point(50, y)
                    iLabel.Size = New Size(430, 55)
                    gbxGeral.Controls.Add(iLabel)

                    ' Sub-criteria always use the `prTipoAvaliacaoPesquisa` control, and it is
                    ' enabled by edit rights alone.
                    Dim res As New prTipoAvaliacaoPesquisa(subCrit)
                    res.Enabled = podeEditar
                    res.Location = New Point(482, y)
                    gbxGeral.Controls.Add(res)

                    ' The sub-criterion image button sits at x 610, where criterion rows put the
                    ' destination button. Sub-criterion rows have no destination, help or history
                    ' button.
                    Dim btnImagem As New prImagem(subCrit.NroIntAvaliacao, moNroFiscalizacao, subCrit.SubCriterioFisc.Descricao, podeEditar)
                    btnImagem.Location = New Point(610, y)
                    btnImagem.Enabled = podeVisualizar
                    gbxGeral.Controls.Add(btnImagem)


                End If

            Next
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Saving runs here, when the form is disposed, and only with edit rights. Criteria whose
    ''' evaluation is flagged modified are collected. Every criterion with sub-criteria also has its
    ''' sub-criteria collected and its own result recomputed from theirs. The two lists are then
    ''' sent through the web service or the local `FiscalizacaoRN`, depending on `Logado`.
    ''' </summary>
    Private Sub frmGeral_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim irn As New FiscalizacaoRN
        Dim iritnRN As New ItemFiscalizadoRN
        Dim iavalListaCriterio As New List(Of AvaliacaoCriterioED)
        Dim inClassSubCriteriosED As New List(Of SubCritAssocCritED)
        ' Integers assigned Nothing start at 0. `ilinha`, `icontrRes` and `inSolteCont` count
        ' sub-criteria with result codes 1, 2 and 4, and `inContTotal` counts those with any
        ' positive result.
        Dim ilinha As Integer = Nothing
        Dim icontrRes As Integer = Nothing
        Dim inSolteCont As Integer = Nothing
        Dim inContTotal As Integer = Nothing
        Dim iflagTotal As Boolean = False
        ' `iflag` makes `DescItem` be set only once per criterion, on its first sub-criterion, and
        ' is set back to True after each criterion.
        Dim iflag As Boolean = True
        ' Becomes True once any criterion with sub-criteria is seen. It triggers the extra
        ' destination call on the web service save.
        Dim iflagSub As Boolean = False

        Try
            If podeEditar Then
                For Each itemAvalCritlinha As ItemAvaliacaoCriteriosED In itemAvaliacaoCriteriosLista
                    For Each avaliacaoCriterio As AvaliacaoCriterioED In itemAvalCritlinha.AvaliacaoCriterio
                        If avaliacaoCriterio.Avaliacao.AvaliacaoModificada = True Then
                            iavalListaCriterio.Add(avaliacaoCriterio)
                        End If
                        If Not avaliacaoCriterio.SubCritAssocCritLista Is Nothing Then
                            If avaliacaoCriterio.SubCritAssocCritLista.Count > 0 Then
                                iflagSub = True
                                For Each onedsubcrit As SubCritAssocCritED In avaliacaoCriterio.SubCritAssocCritLista
                                    inClassSubCriteriosED.Add(onedsubcrit)
                                    ' Each sub-criterion is queued for saving regardless of
                                    ' changes, and its modified flag is cleared after it is added.
                                    onedsubcrit.AvaliacaoModificada = False
                                    iflagTotal = True
                                    If onedsubcrit.NroIntTipoResultado > 0 Then
                                        inContTotal += 1
                                        Select Case onedsubcrit.NroIntTipoResultado
                                            Case 1
                                                ilinha += 1
                                            Case 2
                                                icontrRes += 1
                                            ' Code 3 adds nothing to a specific counter, but it
                                            ' still raises `inContTotal`, so it blocks the all-1,
                                            ' all-2 and all-4 outcomes below.
                                            Case 3

                                            Case 4
                                                inSolteCont += 1
                                        End Select
                                    End If
                                    If iflag Then
                                        ' `DescItem` takes the item identifier that matches the
                                        ' criterion's type: CRVA process, CRD number, FPT process
                                        ' or RENACH form.
                                        If Not avaliacaoCriterio.CriterioFiscVei Is Nothing Then
                                            avaliacaoCriterio.DescItem = itemAvalCritlinha.ItemFiscalizado.NroProcessoKvin80Crva
                                        ElseIf Not avaliacaoCriterio.CriterioFiscCrd Is Nothing Then
                                            avaliacaoCriterio.DescItem = itemAvalCritlinha.ItemFiscalizado.NsuKcrd100Crd
                                        ElseIf Not avaliacaoCriterio.CriterioFiscFpt Is Nothing Then
                                            avaliacaoCriterio.DescItem = itemAvalCritlinha.ItemFiscalizado.NroProcessoFPT
                                        ElseIf Not avaliacaoCriterio.CriterioFiscHab Is Nothing Then
                                            avaliacaoCriterio.DescItem = itemAvalCritlinha.ItemFiscalizado.FormRenachKgid161Cfc
                                        End If
                                        iflag = False
                                    End If
                                Next
                                iflag = True
                                ' A parent result is derived only when every sub-criterion has a
                                ' positive result. If any is still 0, the parent is set to 3 and
                                ' is not queued by this step.
                                If inContTotal = avaliacaoCriterio.SubCritAssocCritLista.Count And avaliacaoCriterio.SubCritAssocCritLista.Count > 0 And iflagTotal Then

                                    ' Example: sub-results 1, 4, 4 give `ilinha` 1 and
                                    ' `inSolteCont` 2, which sum to the total of 3, so the parent
                                    ' gets 1. Results 2, 2 give 2. Results 4, 4 give 4. A mix such
                                    ' as 1 and 2 gives 3.
                                    If ilinha = inContTotal Or (ilinha + inSolteCont = inContTotal And ilinha > 0) Then

                                        avaliacaoCriterio.Avaliacao.NroIntTipoResultado = 1

                                    ElseIf icontrRes = inContTotal Or (icontrRes + inSolteCont = inContTotal And icontrRes > 0) Then

                                        avaliacaoCriterio.Avaliacao.NroIntTipoResultado = 2

                                    ElseIf inSolteCont = inContTotal Then

                                        avaliacaoCriterio.Avaliacao.NroIntTipoResultado = 4

                                    Else
                                        avaliacaoCriterio.Avaliacao.NroIntTipoResultado = 3

                                    End If
                                    iavalListaCriterio.Add(avaliacaoCriterio)
                                Else
                                    avaliacaoCriterio.Avaliacao.NroIntTipoResultado = 3
                                End If
                                ' Counters are zeroed so the next criterion's sub-criteria are
                                ' counted from scratch.
                                ilinha = Nothing
                                icontrRes = Nothing
                                inSolteCont = Nothing
                                inContTotal = Nothing
                            End If

                        End If
                    Next
                Next
                ' Web service save: the criteria list is sent only when not empty, followed by the
                ' destination call for associated criteria when sub-criteria were seen. The
                ' sub-criteria list is sent separately.
                If Logado Then
                    If iavalListaCriterio.Count > 0 Then
                        SalvaFormularioOnLine(iavalListaCriterio, moNroFiscalizacao)
                        If iflagSub Then
                            irn.IncluiDestinoApontamentoCritAssociadoON(iavalListaCriterio, moNroFiscalizacao, mGrupoFiscalizado)
                        End If

                    End If

                    If inClassSubCriteriosED.Count > 0 Then
                        SalvaFormularioOnLine(inClassSubCriteriosED, moNroFiscalizacao)
                    End If
                Else
                    ' Local save: a single call receives the whole item list, the criteria list
                    ' (passed twice), the sub-criteria list and the group.
                    irn.AtualizaFiscalizacao(itemAvaliacaoCriteriosLista, iavalListaCriterio, inClassSubCriteriosED, iavalListaCriterio, mGrupoFiscalizado)
                End If

            End If

        Catch ex As Exception
            ' Save errors are reported through `TrataErro` rather than thrown, because this runs
            ' inside disposal.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar os dados", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the containing form, then disposes this one. Disposal raises `Disposed`, whose
    ''' handler performs the save.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.ParentForm.Close()
        Me.Dispose()
    End Sub
End Class
