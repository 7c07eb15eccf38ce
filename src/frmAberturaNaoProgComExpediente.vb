' Searches expedientes distributed to a team or a fiscal and opens a non-programmed fiscalização
' from the ones the user selects. CarregaForm fills the team and expediente-type combos, limits
' them by permission and shows the dialog modally. The list's locate event runs btnLocalizar,
' which queries the Expediente service and stores each result as a row of prLista plus its record
' in ItemED under the same index. The list's OK menu runs btnOK, which reads the selected rows
' back through ItemED and merges them into one fiscalizacaoED. It then hands that record to
' frmInclusaoFiscalAuxiliar, and LimpaExpedientesSelecionados removes the processed rows.
' btnPesquisa_Click leaves the chosen credenciado in txtCredenciado.Tag, where btnLocalizar reads
' it as a filter.
Imports PRD1LibC
Imports PRD1LibNET
Imports PRCAFLIB
Imports TELLEREN.EquipeWS
Imports System.Windows.Forms.ListView
Imports TELLEREN.FiscalWS
Imports PRCAFLIB.FiscalizacaoWS
Imports PRCAFLIB.HistoricoFiscalizacaoWS
Imports PRCAFLIB.ExpedienteWS

Public Class frmAberturaNaoProgComExpediente

    Private dgvTemp As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Builds the search filters from the form and calls pesquisaExpedienteDistribuidos. It
    ''' rebuilds prLista so that row i shows result i and ItemED(i) holds that same record, which is
    ''' the pairing btnOK depends on. Exceptions are shown through CFunGen.TrataErro and are not
    ''' rethrown.
    ''' </summary>
    Private Sub btnLocalizar()
        Try
            Dim oServico As New PRCAFLIB.ExpedienteWS.ExpedienteRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Expediente"))
            Dim oED As New PRCAFLIB.ExpedienteWS.expedienteED
            Dim oED2 As New PRCAFLIB.ExpedienteWS.distribuicaoExpedienteED
            Dim retorno() As PRCAFLIB.ExpedienteWS.expedienteED
            Dim TemCriterio As Boolean
            Dim oEquipeRN As New PRCAFLIB.EquipeRN
            Dim oFiscalRN As New PRCAFLIB.FiscalRN
            Dim oED1 As New PRCAFLIB.ExpedienteWS.propriedadesLista
            Dim i As Integer
            Dim Saida(,) As String
            gSubSetaDadosSessao(oServico)

            ' Team and fiscal are exclusive in the distribution filter: when a team is chosen, the
            ' fiscal combo is never read. The And operator evaluates both operands, so Text is
            ' read even when SelectedItem is Nothing.
            If Not cmbEquipe.SelectedItem Is Nothing And Not cmbEquipe.Text.Equals("") Then
                TemCriterio = True
                oED2.nroIntEquipe = cmbEquipe.SelectedItem.nroIntEquipe
                oED2.nroIntEquipeSpecified = True
            ElseIf Not PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing And Not PrSelecionaFiscal1.cmbFiscal1.Text.Equals("") Then
                TemCriterio = True
                oED2.nroIntFiscal = PrSelecionaFiscal1.cmbFiscal1.SelectedItem.nroIntFiscal
                oED2.nroIntFiscalSpecified = True
            End If

            If Not cmbTipoExpediente.SelectedItem Is Nothing And Not cmbTipoExpediente.Text.Equals("") Then
                TemCriterio = True
                oED.codGddTipoExpediente = cmbTipoExpediente.Value
                oED.codGddTipoExpedienteSpecified = True
            End If

            ' The runtime type of the Tag, as set by btnPesquisa_Click, decides the filter. A
            ' credenciadoED filters by client code, a credenciadoProfissionalED filters by
            ' document and state, and any other Tag adds no filter.
            If Not txtCredenciado.Tag Is Nothing Then
                If TypeOf (txtCredenciado.Tag) Is PRCAFLIB.FiscalizacaoWS.credenciadoED Then
                    oED.codClienteKgid200 = txtCredenciado.Tag.k200CodCliente
                ElseIf TypeOf (txtCredenciado.Tag) Is PRCAFLIB.FiscalizacaoWS.credenciadoProfissionalED Then
                    oED.docIdentKgid205 = txtCredenciado.Tag.k205DocIdent
                    oED.ufDocIdentKgid205 = txtCredenciado.Tag.k205UfDocIdent
                End If
            End If
            ' The situation filter is always sent as code 2, whatever the user chose.
            oED.codGddSituacaoExpediente = 2
            oED.codGddSituacaoExpedienteSpecified = True
            retorno = oServico.pesquisaExpedienteDistribuidos(oED, oED2, oED1)
            Me.prLista.LimpaLista()
            If Not retorno Is Nothing Then
                ' Columns run along the second dimension. With 3 results Saida is 9 x 3, indexes
                ' 0..8 by 0..2. Indexes 5 and 6 are never assigned and stay Nothing.
                ReDim Saida(8, retorno.Length - 1)
                i = 0
                For Each oED In retorno
                    ' The selection flag starts unchecked. Because Saida is a String array, False
                    ' is stored as its text form.
                    Saida(0, i) = False
                    Saida(1, i) = oED.codAnoSeq
                    Saida(2, i) = ""
                    ' The distribution name comes from the team when nroIntEquipe is nonzero,
                    ' otherwise from the fiscal when nroIntFiscal is nonzero. With no distribution
                    ' the cell stays blank.
                    If Not oED.distribuicaoExpedienteDevolNull Is Nothing Then
                        If oED.distribuicaoExpedienteDevolNull.nroIntEquipe <> 0 Then
                            Saida(2, i) = oEquipeRN.BuscaNomeEquipe(oED.distribuicaoExpedienteDevolNull.nroIntEquipe)
                        ElseIf oED.distribuicaoExpedienteDevolNull.nroIntFiscal <> 0 Then
                            Saida(2, i) = oFiscalRN.ConsultaNomeFiscal(oED.distribuicaoExpedienteDevolNull.nroIntFiscal)
                        End If
                    End If
                    Saida(3, i) = ""
                    If oED.codGddTipoExpediente <> 0 Then
                        Saida(3, i) = goTrataBD.DescrDominio("TIPO_EXPEDIENTE", oED.codGddTipoExpediente)
                    End If
                    Saida(4, i) = ""
                    If Not oED.credenciadoED Is Nothing Then
                        Saida(4, i) = oED.credenciadoED.k200CodCliente & " - " & oED.credenciadoED.k200NomeAbrev
                    ElseIf Not oED.credenciadoProfissionalED Is Nothing Then
                        Saida(4, i) = oED.credenciadoProfissionalED.k205Nome
                    End If
                    Saida(7, i) = ""
                    ' A DateTime with year 1 is the type's default value, so it is treated as "no
                    ' forecast date" and left blank instead of shown as 01/01/0001.
                    If oED.dthPrevFiscalizCompl.Year <> 1 Then
                        Saida(7, i) = oED.dthPrevFiscalizCompl.ToString("dd/MM/yyyy")
                    End If
                    Saida(8, i) = oED.codFiscalizacaoFormatado
                    i += 1
                Next
                Me.prLista.AddElemento(Saida, False)
                Me.prLista.AjustaColunas()

                ' ItemED is filled only after AddElemento has created the rows, so each index has
                ' a row to attach to. The loop direction does not change the pairing.
                prLista.ItemMenu("btnOK").Enabled = True
                For i = retorno.Length - 1 To 0 Step -1
                    Me.prLista.ItemED(i) = retorno(i)
                Next
            Else
                ' A Nothing result means no matches: the list is emptied and OK is disabled so
                ' btnOK cannot run on stale rows.
                goGeral.FunGen.Aviso("Nenhum registro encontrado")
                Me.prLista.LimpaLista()
                prLista.ItemMenu("btnOK").Enabled = False
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Merges every selected row into one fiscalizacaoED. The first selected row sets the reference
    ''' type, credenciado code, team and fiscal, and each later row must match them. Any mismatch
    ''' shows a warning and returns, so the locally built record is discarded and nothing is opened.
    ''' Exceptions are wrapped and rethrown to prLista_MenuClick.
    ''' </summary>
    Private Sub btnOK()
        Try
            Dim oServico As New PRCAFLIB.ExpedienteWS.ExpedienteRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Expediente"))
            Dim oServicoFisc As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Fiscalizacao"))
            Dim oServicoHistFisc As New PRCAFLIB.HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("HistoricoFiscalizacao"))
            Dim oED As PRCAFLIB.ExpedienteWS.expedienteED
            Dim ED_SALVAR As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            Dim ED_HIST As New PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
            Dim codCliente As String
            Dim lContador As Integer
            Dim Equipe, Fiscal, tpExpediente As Integer
            Dim oED1 As New PRCAFLIB.ExpedienteWS.propriedadesLista
            Dim listaFiscalizacao As New List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)
            Dim listaFiscalizacao2 As New List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)

            gSubSetaDadosSessao(oServico)
            gSubSetaDadosSessao(oServicoFisc)
            gSubSetaDadosSessao(oServicoHistFisc)

            ' Every fiscalização built here carries tipo fiscalização code 2.
            ED_SALVAR.codGddTipoFiscalizacao = 2
            ED_SALVAR.codGddTipoFiscalizacaoSpecified = True

            For lContador = 0 To Me.prLista.ContaItens - 1
                If Me.prLista.Item("selecionado", lContador) Then
                    oED = Me.prLista.ItemED(lContador)
                    ' verifica qual o tipo que fará a seleçao do credenciado. NULO caso seja profissional e preenchido caso seja credenciado.
                    If oED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                        ' The credenciado fields are rewritten for each selected row. This is
                        ' harmless because the checks below return unless every row has the same
                        ' credenciado.
                        ED_SALVAR.docIdentKgid205 = oED.docIdentKgid205
                        ED_SALVAR.ufDocIdentKgid205 = oED.ufDocIdentKgid205
                        ED_SALVAR.tpProfisKgid206 = oED.tpProfisKgid206
                        ED_SALVAR.tpProfisKgid206Specified = True
                    Else
                        ED_SALVAR.tpCredenKgid213 = oED.tpCredenKgid213
                        ED_SALVAR.tpCredenKgid213Specified = True
                        ED_SALVAR.codClienteKgid200 = oED.codClienteKgid200
                    End If
                    If ED_SALVAR.expedientes Is Nothing Then
                        ' The first selected row creates the one-element expedientes array and
                        ' records the reference values that later rows are compared against.
                        ReDim ED_SALVAR.expedientes(0)
                        ED_SALVAR.expedientes(0) = New PRCAFLIB.FiscalizacaoWS.expedienteED
                        ED_SALVAR.expedientes(0).nroIntExpediente = oED.nroIntExpediente
                        ED_SALVAR.expedientes(0).nroIntExpedienteSpecified = True

                        tpExpediente = oED.codGddTipoExpediente
                        ED_SALVAR.expedientes(0).codGddTipoExpediente = tpExpediente
                        ED_SALVAR.expedientes(0).codGddTipoExpedienteSpecified = True
                        If oED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                            ' Despachante rows are keyed by k205CodIndiv and all others by
                            ' k200CodCliente. A despachante row therefore needs
                            ' credenciadoProfissionalED, and any other row needs credenciadoED.
                            codCliente = oED.credenciadoProfissionalED.k205CodIndiv
                        Else
                            codCliente = oED.credenciadoED.k200CodCliente
                        End If

                        ' When the first row has no distribution, Equipe and Fiscal stay 0, and
                        ' the type-4 fiscal branch after the loop is not taken.
                        If Not oED.distribuicaoExpedienteDevolNull Is Nothing Then
                            Equipe = oED.distribuicaoExpedienteDevolNull.nroIntEquipe
                            Fiscal = oED.distribuicaoExpedienteDevolNull.nroIntFiscal
                        End If

                        ' For expediente type 4 the origin fiscalização and its number are copied.
                        ' The origin's history is also checked, and opening is refused while its
                        ' pendency deadline is later than now.
                        If tpExpediente = 4 Then
                            ED_SALVAR.expedientes(0).nroIntFiscalizacaoOrigem = oED.nroIntFiscalizacaoOrigem
                            ED_SALVAR.expedientes(0).nroIntFiscalizacaoOrigemSpecified = True

                            ED_SALVAR.expedientes(0).seqNroExp = oED.seqNroExp
                            ED_SALVAR.expedientes(0).seqNroExpSpecified = True

                            ED_SALVAR.expedientes(0).anoNroExp = oED.anoNroExp
                            ED_SALVAR.expedientes(0).anoNroExpSpecified = True

                            ED_HIST.nroIntFiscalizacao = oED.nroIntFiscalizacaoOrigem
                            ED_HIST.nroIntFiscalizacaoSpecified = True

                            ED_HIST = oServicoHistFisc.consultaPorNroIntFiscalizacao(ED_HIST)
                            If ED_HIST.dthLimitePendencia > DateTime.Now Then
                                goGeral.FunGen.Aviso("A fiscalização não pode ser aberta, porque a data limite da pendência da fiscalização " _
                                                     + oED.codFiscalizacaoFormatado + " é maior que a data atual.")
                                Return
                            End If
                        End If
                    Else ' ED_SALVAR.expedientes Is Nothing = FALSE 
                        ' ReDim Preserve with the current Length as the upper bound grows the
                        ' array by one. For example, length 1 becomes indexes 0..1, and the new
                        ' last slot is 1.
                        ReDim Preserve ED_SALVAR.expedientes(ED_SALVAR.expedientes.Length)
                        ED_SALVAR.expedientes(ED_SALVAR.expedientes.Length - 1) = New PRCAFLIB.FiscalizacaoWS.expedienteED
                        ED_SALVAR.expedientes(ED_SALVAR.expedientes.Length - 1).nroIntExpediente = oED.nroIntExpediente
                        ED_SALVAR.expedientes(ED_SALVAR.expedientes.Length - 1).nroIntExpedienteSpecified = True

                        ED_SALVAR.expedientes(ED_SALVAR.expedientes.Length - 1).codGddTipoExpediente = oED.codGddTipoExpediente
                        ED_SALVAR.expedientes(ED_SALVAR.expedientes.Length - 1).codGddTipoExpedienteSpecified = True

                        ' The type check runs after the element has been appended. That is
                        ' harmless because Return drops the whole local record.
                        If tpExpediente <> oED.codGddTipoExpediente Then
                            goGeral.FunGen.Aviso("Os expedientes selecionados devem ser do mesmo tipo")
                            Return
                        End If

                        If tpExpediente = 4 Then
                            ED_HIST.nroIntFiscalizacao = oED.nroIntFiscalizacaoOrigem
                            ED_HIST.nroIntFiscalizacaoSpecified = True

                            ED_HIST = oServicoHistFisc.consultaPorNroIntFiscalizacao(ED_HIST)
                            If ED_HIST.dthLimitePendencia > DateTime.Now Then
                                goGeral.FunGen.Aviso("A fiscalização não pode ser aberta, porque a data limite da pendência da fiscalização " _
                                                     + oED.codFiscalizacaoFormatado + " é maior que a data atual.")
                                Return
                            End If
                        End If

                        If oED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then 'se não tiver credenciado codigo interno do credenciado vai ser o documento de identificação do profissional                                   
                            If codCliente <> oED.credenciadoProfissionalED.k205CodIndiv Then
                                goGeral.FunGen.Aviso("Os expedientes selecionados devem ser do mesmo credenciado.")
                                Return
                            End If
                        Else
                            If codCliente <> oED.credenciadoED.k200CodCliente Then
                                goGeral.FunGen.Aviso("Os expedientes selecionados devem ser do mesmo credenciado.")
                                Return
                            End If
                        End If

                        If Not oED.distribuicaoExpedienteDevolNull Is Nothing Then
                            ' VB evaluates these comparisons left to right as (Equipe <> x) =
                            ' True. The row fails if either its team or its fiscal differs from
                            ' the first row's. For example, a first row with team 5 and fiscal 0
                            ' accepts team 5 and fiscal 0 but rejects team 7. Rows without a
                            ' distribution skip this check.
                            If Equipe <> oED.distribuicaoExpedienteDevolNull.nroIntEquipe = True Or Fiscal <> oED.distribuicaoExpedienteDevolNull.nroIntFiscal = True Then
                                goGeral.FunGen.Aviso("Os expedientes selecionados devem estar distribuídos para a mesma equipe ou para o mesmo fiscal.")
                                Return
                            End If
                        End If
                    End If ' ' ED_SALVAR.expedientes Is Nothing = TRUE

                    oED = Nothing
                End If ' prLista.Item("selecionado", lContador) = True
            Next ' Me.prLista.ContaItens - 1
            ' expedientes is still Nothing only when no row had its selection flag set.
            If Not ED_SALVAR.expedientes Is Nothing Then
                ' Type 4 distributed to a fiscal first builds a selector limited to available
                ' fiscais. The auxiliary form is created with True only if that selector lists at
                ' least one fiscal.
                If tpExpediente = 4 And Fiscal > 0 Then
                    Dim oFisc As New PRCAFLIB.prSelecionaFiscal

                    oFisc.ListarSomenteDisponiveis = True
                    oFisc.PrimeiraLinhaEmBranco = False

                    If oFisc.cmbFiscal1.Items.Count > 0 Then
                        Dim oFrm As New frmInclusaoFiscalAuxiliar(ED_SALVAR, True)
                        If oFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                            LimpaExpedientesSelecionados()
                        End If
                    Else
                        goGeral.FunGen.Aviso("Não existe fiscal disponível")
                        Return
                    End If
                Else
                    If tpExpediente = 2 Then
                        Dim tpCreden As Integer
                        ' The credential type passed to frmSelGrupoItemCrit comes from
                        ' tpProfisKgid206 for a despachante and from tpCredenKgid213 otherwise.
                        If ED_SALVAR.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                            tpCreden = ED_SALVAR.tpProfisKgid206
                        Else
                            tpCreden = ED_SALVAR.tpCredenKgid213
                        End If
                        Dim frm1 As New frmSelGrupoItemCrit(tpCreden)
                        frm1.ShowDialog()

                        ' Only an OK result adds the merged record and the criteria fiscalização
                        ' to the two lists.
                        If frm1.DialogResult = DialogResult.OK Then
                            listaFiscalizacao2.Add(frm1.fiscalizacaoRetorno)
                            listaFiscalizacao.Add(ED_SALVAR)
                            Dim Frm = New frmInclusaoFiscalAuxiliar(listaFiscalizacao, listaFiscalizacao2)
                            If Frm.DialogResult = Windows.Forms.DialogResult.OK Then
                                LimpaExpedientesSelecionados()
                            End If
                        Else
                            ' When criteria selection is not confirmed, the auxiliary form
                            ' receives both lists still empty.
                            Dim Frm = New frmInclusaoFiscalAuxiliar(listaFiscalizacao, listaFiscalizacao2)
                            If Frm.DialogResult = Windows.Forms.DialogResult.OK Then
                                LimpaExpedientesSelecionados()
                            End If
                        End If
                    Else
                    ' Any other expediente type, or type 4 without a distributed fiscal, passes
                    ' the merged record with False.
                    Dim oFrm As New frmInclusaoFiscalAuxiliar(ED_SALVAR, False)
                    If oFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                        LimpaExpedientesSelecionados()
                    End If
                    End If
                End If
            Else
                goGeral.FunGen.Aviso("É obrigatório selecionar no mínimo um expediente")
                Return
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every row flagged selecionado and keeps the unselected rows in their order. Example:
    ''' for rows [selected, selected, unselected], index 0 is removed twice, the counter then moves
    ''' past the remaining unselected row, and the loop ends with one row left.
    ''' </summary>
    Private Sub LimpaExpedientesSelecionados()
        Try
            Dim lContador As Integer

            lContador = 0
            ' ContaItens is read again on each pass, so the bound shrinks as rows are removed. A
            ' removal moves the next row into the same index, so the counter stays there.
            Do While lContador <= Me.prLista.ContaItens - 1
                If Me.prLista.Item("selecionado", lContador) Then
                    Me.prLista.RemoveRegistro(lContador)
                Else
                    lContador += 1
                End If
            Loop
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the chosen credenciado in txtCredenciado.Tag together with its display name. When the
    ''' search returns Nothing, the text and Tag are cleared, so btnLocalizar stops filtering by
    ''' credenciado.
    ''' </summary>
    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        Try
            Dim frm As New PRCAFLIB.frmPesquisaCredenciado
            Dim ED As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

            ED = frm.CarregaForm(PRCAFLIB.frmPesquisaCredenciado.enTipoPesquisaProfissional.Credenciado)
            If Not ED Is Nothing Then
                If Not ED.credenciadoED Is Nothing Then
                    txtCredenciado.Text = ED.credenciadoED.k200NomeAbrev
                    txtCredenciado.Tag = ED.credenciadoED
                ElseIf Not ED.credenciadoProfissionalED Is Nothing Then
                    txtCredenciado.Text = ED.credenciadoProfissionalED.k205Nome
                    txtCredenciado.Tag = ED.credenciadoProfissionalED
                End If
            Else
                txtCredenciado.Text = ""
                txtCredenciado.Tag = Nothing
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Public entry point. It loads the team and type combos, applies the permission rules,
    ''' disables OK until a search succeeds, then shows the form modally. Errors are shown through
    ''' CFunGen.TrataErro.
    ''' </summary>
    Public Sub CarregaForm()
        Try
            Dim oFiscRetorno() As PRCAFLIB.FiscalWS.fiscalED
            Dim oEquipeRetorno() As TELLEREN.EquipeWS.equipeED
            Dim oED2 As New TELLEREN.EquipeWS.equipeED
            Dim oED1 As New PRCAFLIB.FiscalWS.fiscalED
            Dim ED_Equipe As PRCAFLIB.FiscalWS.equipeED
            Dim oED3 As New TELLEREN.EquipeWS.propriedadesLista
            Dim oED4 As New PRCAFLIB.FiscalWS.propriedadesLista
            Dim ED_FISC As New PRCAFLIB.FiscalWS.fiscalED
            Dim oServico As New TELLEREN.EquipeWS.EquipeRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Equipe"))
            Dim oServico2 As New PRCAFLIB.FiscalWS.FiscalRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Fiscal"))

            CCafGen.gSubSetaDadosSessao(oServico)
            CCafGen.gSubSetaDadosSessao(oServico2)

            Me.cmbEquipe.Sorted = True
            ' oED2 is first sent as an empty query and then appended to the result with a blank
            ' description. This gives the sorted combo a blank entry that the user can pick to
            ' clear the team.
            oEquipeRetorno = oServico.lista(oED2, oED3)
            oED2.descricao = ""
            ReDim Preserve oEquipeRetorno(oEquipeRetorno.Length)
            oEquipeRetorno(oEquipeRetorno.Length - 1) = oED2
            Me.cmbEquipe.DataSource = oEquipeRetorno
            Me.cmbEquipe.DisplayMember = "Descricao"
            ' Index -1 starts the combo with no team selected, so btnLocalizar adds no team filter
            ' until the user picks one.
            Me.cmbEquipe.SelectedIndex = -1

            goTrataBD.MontaComboDominio(cmbTipoExpediente, "TIPO_EXPEDIENTE", False, True)

            ' With IC permission nothing is restricted. With IF permission the operator's own
            ' fiscal record is looked up and the fiscal and team combos are fixed and disabled.
            ' With neither permission the form opens unrestricted.
            If PossuiPerm("CAF", "FISCALIZACAO", "IC") Then
            ElseIf PossuiPerm("CAF", "FISCALIZACAO", "IF") Then
                ED_FISC.codOperSCA = goGeral.MTM.pMTM.Operador
                ED_FISC.codOperSCASpecified = True
                ED_FISC.siglaClienteSCA = goGeral.MTM.pMTM.Cliente
                oFiscRetorno = oServico2.lista(ED_FISC, oED4)

                ' A Nothing result means the operator has no fiscal record. Locate is disabled and
                ' the method returns before ShowDialog, so the form is never displayed.
                If oFiscRetorno Is Nothing Then
                    goGeral.FunGen.Aviso("Operador não é fiscal e não pode abrir fiscalização.")
                    prLista.ItemMenu("btnLocalizar").Enabled = False
                    Me.cmbEquipe.Enabled = False
                    Return
                End If

                ' Only the first fiscal returned for the operator is shown.
                Me.PrSelecionaFiscal1.cmbFiscal1.Text = oFiscRetorno(0).nomeFiscal
                Me.PrSelecionaFiscal1.cmbFiscal1.Enabled = False

                ' The team linked to that fiscal, if any, is shown as text in the disabled combo.
                ED_Equipe = oServico2.getEquipeED(ED_FISC)
                If Not ED_Equipe Is Nothing Then
                    Me.cmbEquipe.Text = ED_Equipe.descricao
                End If

                Me.cmbEquipe.Enabled = False

            End If
            prLista.ItemMenu("btnOK").Enabled = False
            Me.ShowDialog()

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With IC permission, choosing a team clears the fiscal. This keeps the two filters exclusive,
    ''' in line with btnLocalizar reading the team first.
    ''' </summary>
    Private Sub cmbEquipe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEquipe.SelectedIndexChanged
        Try
            If PossuiPerm("CAF", "FISCALIZACAO", "IC") Then
                If Not cmbEquipe.SelectedItem Is Nothing And Not cmbEquipe.Text.Equals("") Then
                    PrSelecionaFiscal1.cmbFiscal1.SelectedIndex = -1
                End If
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With IC permission, choosing a fiscal clears the team, the counterpart of
    ''' cmbEquipe_SelectedIndexChanged.
    ''' </summary>
    Private Sub PrSelecionaFiscal1_ComboTextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrSelecionaFiscal1.ComboTextChange
        Try
            If PossuiPerm("CAF", "FISCALIZACAO", "IC") Then
                If Not PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing And Not PrSelecionaFiscal1.cmbFiscal1.Text.Equals("") Then
                    Me.cmbEquipe.SelectedIndex = -1
                End If
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The list's locate button is the only path into btnLocalizar.
    ''' </summary>
    Private Sub prLista_BotaoLocalizarEnvia() Handles prLista.BotaoLocalizarEnvia
        Try
            btnLocalizar()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the "btnOK" menu text is handled. Exceptions that btnOK wraps and rethrows are shown
    ''' here.
    ''' </summary>
    Private Sub prLista_MenuClick(ByRef texto As String) Handles prLista.MenuClick
        Try
            If texto = "btnOK" Then
                btnOK()
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
