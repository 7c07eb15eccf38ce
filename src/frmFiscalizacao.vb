' Searches fiscalizações and lists them in the prLista grid, using the web service when Logado()
' is true and local RN classes when it is not. The constructor fills the filter combos for the
' current mode. Localizar then either clears the grid or keeps it, and calls LocalizarOnLine or
' LocalizarOffLine; each turns the filled filters into search criteria and the results into an
' 18-row string matrix, after which HabilitaBotoes runs. The online search fetches 100 records per
' call: miContinuacao holds the next offset, and the grid's footer button asks for the next page
' through prLista_MenuClick. While rows load, mbPopulandoLista keeps HabilitaBotoes from touching
' the menu, and several combo handlers stop competing filters, such as credenciado versus região
' and equipe versus fiscal, from being set together.
Imports System.Data.OleDb
Imports TELLEREN.EquipeWS
Imports PRCAFLIB

Public Class frmFiscalizacao
    ''' <summary>
    ''' Page size for the online search: each call asks for this many rows, and only a page that
    ''' comes back with exactly this many enables the footer button for the next page.
    ''' </summary>
    Private Const miQtdReg As Integer = 100
    ''' <summary>
    ''' Offset of the first record of the next online page. Localizar(False) resets it to 0 and
    ''' LocalizarOnLine adds miQtdReg after each page, so it grows 0, 100, 200 and so on.
    ''' </summary>
    Private miContinuacao As Integer = 0
    ''' <summary>
    ''' True while rows and their ED objects are being put into prLista. HabilitaBotoes makes no
    ''' changes while it is set, and the Finally in Localizar clears it even when a search throws.
    ''' </summary>
    Private mbPopulandoLista As Boolean = False
    ''' <summary>
    ''' The logged-in user's team and fiscal numbers, filled only by ObtemEquipeFiscalDoUsuario in
    ''' the online constructor. HabilitaBotoes compares them with the selected row to grant own-team
    ''' or own-fiscal rights (CAF, PFF). They stay 0 offline or when the team list comes back
    ''' Nothing. Because the comparison also requires a nonzero row value, those rights then never
    ''' match.
    ''' </summary>
    Private m_nroIntEquipe As Integer
    Private m_nroIntFiscal As Integer

    ''' <summary>
    ''' Opens the dialog for a new programmed fiscalização modally; the grid is not searched again
    ''' afterwards. The constructor enables this menu item only online with the IC or IF permission.
    ''' </summary>
    Private Sub btnNovaProgramada()
        Dim oForm As New frmAberturaFiscalizacaoNova
        oForm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the forms of the selected fiscalização in a maximized frmBase, then refreshes that
    ''' row's situation so the grid reflects what is stored once the form has been shown.
    ''' </summary>
    Private Sub btnFormularios()
        Try
            ' The fiscalização number is read by column name from the selected row and reused
            ' below for both the form and the status refresh.
            Dim nroIntFiscalizacao As Long = prLista.ItemSelecionadoPorColuna("nroIntFiscalizacao")
            Dim l As DataGridViewRow = prLista.LinhasSelecionadas.Item(0)
            Dim oFormF As New frmBase(nroIntFiscalizacao)

            oFormF.WindowState = FormWindowState.Maximized

            ' Online, the result of VerificaPermissaoPreencherFormularioOnLine goes to ShowForm as
            ' its second argument, and only a permitted opening triggers the status refresh from
            ' the web service.
            If Logado() Then
                'Verifica se a fiscalização é programada, se não estiver pendente ou preenchendo o fiscal logado deve estar
                'designado para preenchê-la.
                Dim Permite As Boolean = VerificaPermissaoPreencherFormularioOnLine(prLista.ItemEDSelecionado)
                goGeral.ShowForm(oFormF, Permite)
                If Permite Then
                    AtualizaStatusFiscalizacao(True, CInt(nroIntFiscalizacao))
                End If

            Else
                ' Offline the form is always opened with True, and the status is always re-read
                ' from the local store.
                goGeral.ShowForm(oFormF, True)
                AtualizaStatusFiscalizacao(False, CInt(nroIntFiscalizacao))

            End If

            l = Nothing

        Catch ex As Exception
            ' Errors are shown through CFunGen.TrataErro instead of propagating, as in most
            ' handlers of this class.
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works online only, because the constructor disables this button when not logged in. It opens
    ''' the credenciado search in mode 2 and puts the single result into cmbCredenciado through
    ''' Items, since the combo has no DataSource online. DisplayMember is chosen by whether the
    ''' result carries a company or a professional record.
    ''' </summary>
    Private Sub btnPesquisaCredenciado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisaCredenciado.Click
        Try
            Dim oForm = New frmPesquisaCredenciado()
            Dim oCredenciado As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED = oForm.CarregaForm(2)

            ' The previous choice is dropped even when the search returns Nothing.
            cmbCredenciado.Items.Clear()
            If oCredenciado IsNot Nothing Then
                ' The credenciado-type filter is cleared because a specific credenciado replaces
                ' it. prTipoCredenciado_ComboTextChange empties this combo whenever the type text
                ' is not empty, so the two filters are kept exclusive.
                prTipoCredenciado.cmbTipoCredenciado.SelectedIndex = -1
                If oCredenciado.credenciadoED IsNot Nothing Then
                    cmbCredenciado.Items.Add(oCredenciado.credenciadoED)
                    cmbCredenciado.DisplayMember = "k200NomeAbrev"
                ElseIf oCredenciado.credenciadoProfissionalED IsNot Nothing Then
                    cmbCredenciado.Items.Add(oCredenciado.credenciadoProfissionalED)
                    cmbCredenciado.DisplayMember = "k205Nome"
                End If
                ' The only item sits at index 0, which fails the SelectedIndex > 0 test in
                ' cmbCredenciado_SelectedValueChanged.
                cmbCredenciado.SelectedIndex = 0
                ' For that reason the year is cleared here by hand, which keeps the credenciado
                ' and região filters apart.
                cmbAnoRegiao.SelectedIndex = -1
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmAlteracaoFiscalizacao for the selected row. The mode is "D" when HabilitaBotoes has
    ''' titled the menu item exactly "Detalhes" and "A" otherwise, so the menu title doubles as the
    ''' edit mode.
    ''' </summary>
    Private Sub btnEditar()
        Try
            If prLista.LinhasSelecionadas.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione uma fiscalização")
                Exit Sub
            End If

            ' IIf evaluates both branches and returns Object, which is converted to String here.
            Dim tEdita As String = IIf(prLista.ItemMenu("btnEditarPer").Titulo = "Detalhes", "D", "A")
            Dim oForm As New frmAlteracaoFiscalizacao(tEdita, prLista.ItemSelecionadoPorColuna("nroIntFiscalizacao"))

            goGeral.ShowForm(oForm, True)

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The grid's search button always starts a fresh search (bMais = False); the footer button
    ''' goes through Localizar(True) in prLista_MenuClick instead.
    ''' </summary>
    Private Sub prLista_BotaoLocalizarEnvia() Handles prLista.BotaoLocalizarEnvia
        Try
            Localizar(False)
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Offline search. It validates the filters, collects them as CriteriosBusca name/value pairs,
    ''' queries FiscalizacaoRN and then fills the grid from the hits. Everything is loaded in one
    ''' go, with no paging. The parameter i is the matrix column of the first new row, and Localizar
    ''' passes prLista.ContaItens for it.
    ''' </summary>
    Private Sub LocalizarOffLine(ByVal i As Integer)
        Try
            Dim lista As New List(Of FiscalizacaoED)
            Dim oFiscalizacao As New FiscalizacaoED
            Dim oCredenciadoRN As New DadosCredenciadoRN
            Dim oCredenciado As New DadosCredenciadoED
            Dim oCredenciadoRN2 As New DadosCredenciadoRN
            Dim oCriterios As List(Of CriteriosBusca) = New List(Of CriteriosBusca)
            Dim oExpedienteRN As ExpedienteRN = New ExpedienteRN
            Dim oExpedientes As List(Of ExpedienteED) = New List(Of ExpedienteED)
            Dim oEquipeRN As EquipeRN = New EquipeRN
            Dim oFiscalRN As FiscalRN = New FiscalRN
            Dim oDist As DistribuicaoExpedienteRN = New DistribuicaoExpedienteRN
            Dim oFiscalizacaoRN As New FiscalizacaoRN
            Dim oFiscalizacaoED As New FiscalizacaoED
            Dim codGddTipoFiscalizacao As Integer

            ' The footer paging button is switched off because the offline search returns all hits
            ' at once.
            prLista.BotaoRodapeEnable = False

            ' When ValidaCampos fails it has already shown its own warning; nothing is searched,
            ' and the grid stays as Localizar left it.
            If ValidaCampos() Then
                ' ValidaCampos has already rejected dates that TryParse cannot read, so Date.Parse
                ' here gets values known to parse.
                If Not txtPeriodoInicial.Text = "" And Not txtPeriodoFinal.Text = "" Then
                    Dim dInicial As Date = Date.Parse(txtPeriodoInicial.TextMask)
                    Dim dFinal As Date = Date.Parse(txtPeriodoFinal.TextMask)
                    oCriterios.Add(New CriteriosBusca("dthAberturaInicial", dInicial))       'Período Inicial
                    oCriterios.Add(New CriteriosBusca("dthAberturaFinal", dFinal))       'Período Final
                End If

                If Not txtEncerInicial.Text = "" And Not txtEncerFinal.Text = "" Then
                    Dim dInicial As Date = Date.Parse(txtEncerInicial.TextMask)
                    Dim dFinal As Date = Date.Parse(txtEncerFinal.TextMask)
                    oCriterios.Add(New CriteriosBusca("dthEncerramentoInicial", dInicial))       'Período Inicial
                    oCriterios.Add(New CriteriosBusca("dthEncerramentoFinal", dFinal))       'Período Final
                End If

                ' Despachantes are filtered through tpProfisKgid206 and every other type through
                ' tpCredenKgid213; the online search makes the same split.
                If Not prTipoCredenciado.cmbTipoCredenciado.SelectedItem Is Nothing And Not prTipoCredenciado.cmbTipoCredenciado.Text.Equals("") Then
                    Dim tipoC As Integer = prTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                    If tipoC = Geral.TPCreden.eDespachante Then
                        oCriterios.Add(New CriteriosBusca("tpProfisKgid206", tipoC))     'Tipo de credenciado
                    Else
                        oCriterios.Add(New CriteriosBusca("tpCredenKgid213", tipoC))     'Tipo de credenciado
                    End If
                End If

                If Not prTipoSituacaoFiscalizacao.prSituacaoFisc.Value Is Nothing And Not prTipoSituacaoFiscalizacao.prSituacaoFisc.Text.Equals("") Then
                    oCriterios.Add(New CriteriosBusca("codGddSituacFiscaliz", prTipoSituacaoFiscalizacao.prSituacaoFisc.Value))     'Situação
                End If

                ' In VB, And binds tighter than Or, so this reads (região chosen) Or (ano chosen).
                ' ValidaCampos has already rejected an ano without a região, so
                ' cmbRegiao.SelectedItem is set whenever this branch runs.
                If Not cmbRegiao.SelectedItem Is Nothing And Not cmbRegiao.Text.Equals("") Or Not cmbAnoRegiao.SelectedItem Is Nothing And Not cmbAnoRegiao.Text.Equals("") Then
                    oCriterios.Add(New CriteriosBusca("nroIntRegiao", cmbRegiao.SelectedItem.nroIntRegiao))  'Região
                End If

                ' A município code of 0 is taken as no município chosen.
                If Not cmbMunicipio.SelectedItem Is Nothing Then
                    If cmbMunicipio.SelectedItem.CodMunicipio <> 0 Then
                        oCriterios.Add(New CriteriosBusca("codMunicipioPesquisa", cmbMunicipio.SelectedItem.CodMunicipio))           'Município
                    End If
                End If
                If Not prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem Is Nothing And Not prTipoFiscalizacao.cmbTipoFiscalizacao.Text.Equals("") Then
                    oCriterios.Add(New CriteriosBusca("codGddTipoFiscaliz", prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem.CodGddTipoFiscalizacao))     'Tipo Fiscalização
                    ' codGddTipoFiscalizacao stays 0 when no type is chosen, and that value drives
                    ' which ListaFiscalizacoes overload is used below.
                    codGddTipoFiscalizacao = prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem.CodGddTipoFiscalizacao 'Para usar na validação do combo
                End If

                If Not cmbCredenciado.SelectedItem Is Nothing And Not cmbCredenciado.Text.Equals("") Then
                    oCriterios.Add(New CriteriosBusca("nroIntDadosCreden", cmbCredenciado.SelectedItem.NroIntDadosCreden))     'Credenciado
                End If

                If Not cmbEquipe.SelectedItem Is Nothing And Not cmbEquipe.Text.Equals("") Then
                    oCriterios.Add(New CriteriosBusca("nroIntEquipe", cmbEquipe.SelectedItem.nroIntEquipe))     'Equipe
                End If

                'Filtra por Fiscal auxiliar Kgfd263
                If codGddTipoFiscalizacao = 2 And (Not PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing Or Not cmbEquipe.SelectedItem Is Nothing) Then
                    ' Type 2 with a fiscal or a team chosen passes the fiscal's number as the
                    ' second argument, or 0 when only a team is chosen. VB's And and Or evaluate
                    ' both sides.
                    If Not PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing Then
                        lista = oFiscalizacaoRN.ListaFiscalizacoes(oCriterios, PrSelecionaFiscal1.cmbFiscal1.SelectedItem.nroIntFiscal)
                    Else
                        lista = oFiscalizacaoRN.ListaFiscalizacoes(oCriterios, 0)
                    End If
                ElseIf codGddTipoFiscalizacao = 0 And Not cmbEquipe.SelectedItem Is Nothing And cmbEquipe.Text <> "" Then
                    'Traz as listagens de móvel e da equipe que abriu o ex.
                    lista = oFiscalizacaoRN.ListaFiscalizacoes(oCriterios)
                    ' The two result lists are concatenated as returned: first the criteria-only
                    ' query, then the same criteria with 0.
                    lista.AddRange(oFiscalizacaoRN.ListaFiscalizacoes(oCriterios, 0))
                Else
                    ' Covers every other case, for example type 1, or type 2 with neither a fiscal
                    ' nor a team, or no type and no team.
                    lista = oFiscalizacaoRN.ListaFiscalizacoes(oCriterios)
                End If

                ' An empty result shows a warning and leaves the grid as cleared by Localizar.
                If lista.Count = 0 Then
                    goGeral.FunGen.Aviso("Nenhum registro encontrado")
                    Exit Sub
                End If

                If Not lista Is Nothing Then
                    ' The first dimension holds 18 display fields (0 to 17) and the second holds
                    ' one entry per hit, indexed from the caller's i.
                    Dim s(17, lista.Count - 1) As String
                    For Each oFiscalizacao In lista
                        ' Each hit is re-read in full with ConsultaFiscalizacao, and its
                        ' credenciado is fetched by fiscalização number. Every row therefore costs
                        ' two further lookups, and type 2 rows cost more below.
                        oFiscalizacao = oFiscalizacaoRN.ConsultaFiscalizacao(oFiscalizacao.NroIntFiscalizacao)
                        oCredenciado = oCredenciadoRN2.BuscaCredenciado(oFiscalizacao.NroIntFiscalizacao)
                        s(0, i) = oFiscalizacao.SeqCodFisc
                        s(1, i) = ""
                        ' With no profession type, the name is the client code plus " - " and the
                        ' fantasy name. Otherwise a name is shown only when tpCredenKgid213 is 0,
                        ' and the cell stays empty in the remaining cases.
                        If oFiscalizacao.TpProfisKgid206 = 0 Then
                            s(1, i) = oFiscalizacao.CodClienteKgid200.ToString & " - " & oCredenciado.NomeFantasia
                        Else
                            If oFiscalizacao.TpCredenKgid213 = 0 Then 'Pessoa Jurídica
                                s(1, i) = oCredenciado.Nome
                            End If
                        End If

                        s(2, i) = ""
                        'Se a fiscalização estiver pendente, não exibe a data de abertura.
                        If oFiscalizacao.DthAbertura.Year <> 1 Then
                            s(2, i) = oFiscalizacao.DthAbertura.ToString("dd/MM/yyyy")
                        End If
                        s(3, i) = oCredenciado.TxtMunicipio
                        s(4, i) = ""
                        ' The team name is shown only for type 1 here; for type 2, the block below
                        ' may fill the cell.
                        If oFiscalizacao.CodGddTipoFiscaliz = 1 Then s(4, i) = oEquipeRN.BuscaNomeEquipe(oFiscalizacao.NroIntEquipe)
                        ' DescrDominio turns the stored situation and type codes into their
                        ' display text.
                        s(5, i) = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", oFiscalizacao.CodGddSituacaoFiscaliz)
                        s(6, i) = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", oFiscalizacao.CodGddTipoFiscaliz)
                        s(7, i) = ""
                        ' The same Year 1 test used for the opening date treats DateTime's default
                        ' value (01/01/0001) as no date.
                        If oFiscalizacao.DthCargaOffline.Year <> 1 Then s(7, i) = oFiscalizacao.DthCargaOffline
                        s(8, i) = ""
                        If oFiscalizacao.DthCargaOnline.Year <> 1 Then s(8, i) = oFiscalizacao.DthCargaOnline
                        s(9, i) = ""
                        ' For the closing date, a year of 1899 is the no-date marker instead of
                        ' year 1.
                        If oFiscalizacao.DthEncerramento.Year <> 1899 Then s(9, i) = oFiscalizacao.DthEncerramento
                        ' Rows 10 to 12 stay empty offline; the online search puts team and fiscal
                        ' numbers in rows 11 and 12.
                        s(10, i) = ""
                        s(11, i) = ""
                        s(12, i) = ""
                        s(13, i) = (oFiscalizacao.TpCredenKgid213)
                        s(14, i) = oCredenciado.NomeMunicipioSede & " - " & oCredenciado.NroIntRegiao
                        ' Rows 15 to 17 carry the raw situation code, the fiscalização number and
                        ' the type code as text.
                        s(15, i) = oFiscalizacao.CodGddSituacaoFiscaliz
                        s(16, i) = CStr(oFiscalizacao.NroIntFiscalizacao)
                        s(17, i) = oFiscalizacao.CodGddTipoFiscaliz


                        'Exibe os dados do Fiscal Destinatário de Ex. caso a fiscalização esteja pendente
                        If oFiscalizacao.CodGddTipoFiscaliz = 2 Then
                            ' Only the first expediente is used. Its type is appended to the type
                            ' text, and both its team and its fiscal are looked up. The fiscal is
                            ' assigned last, so with team 5 and fiscal 12 the cell shows the
                            ' fiscal's name; the online search prefers the team.
                            oExpedientes = oExpedienteRN.BuscaExpedientesDaFiscalizacao(oFiscalizacao.NroIntFiscalizacao)

                            If Not oExpedientes Is Nothing Then
                                If oExpedientes.Count > 0 Then
                                    s(6, i) = s(6, i) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", oExpedientes.Item(0).CodGddTpExpediente)
                                    Dim nroIntFiscal As Integer = oDist.BuscaNroIntFiscal(oExpedientes.Item(0).NroIntExpediente)
                                    Dim nroIntEquipe As Integer = oDist.BuscaNroIntEquipe(oExpedientes.Item(0).NroIntExpediente)
                                    If nroIntEquipe > 0 Then s(4, i) = oEquipeRN.BuscaNomeEquipe(nroIntEquipe)
                                    If nroIntFiscal > 0 Then s(4, i) = oFiscalRN.ConsultaNomeFiscal(nroIntFiscal)
                                End If
                            End If
                        End If

                        ' Moves on to the next matrix column for the next hit.
                        i += 1
                    Next

                    ' Setting the flag makes HabilitaBotoes a no-op while rows and ED objects are
                    ' added.
                    mbPopulandoLista = True

                    prLista.AddElemento(s)

                    prLista.AjustaColunas()

                    ' ED objects are attached counting down from lista.Count - 1 to 0, pairing
                    ' grid row n with lista(n). These indexes start at 0 whatever i was passed in.
                    For i = lista.Count() - 1 To 0 Step -1
                        prLista.ItemED(i) = lista.Item(i)
                    Next

                    mbPopulandoLista = False

                End If

            End If
        Catch ex As Exception
            ' Rethrown to Localizar, which wraps it and lets the caller's TrataErro show it.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Online search. It puts all filters into one fiscalizacaoED and asks pesquisaFiscalizacao for
    ''' one page at offset miContinuacao. Each returned ED is mapped to a matrix column, and the
    ''' page is appended to the grid. ValidaCampos is not called on this path.
    ''' </summary>
    Private Sub LocalizarOnLine(ByVal i As Integer)
        Try
            ' A new client is built for each search with the shared binding and the "Fiscalizacao"
            ' endpoint, and gSubSetaDadosSessao attaches the session data before the call.
            Dim ws As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(ws)
            Dim ed As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
            Dim p As New PRCAFLIB.FiscalizacaoWS.propriedadesLista()
            Dim eds As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
            Dim lEquipeRN As EquipeRN
            Dim lFiscalRN As FiscalRN
            Dim ss(,) As String

            ' The page window: the third page of a search asks for first = 200 and quantidade =
            ' 100.
            p.primeiro = miContinuacao
            p.quantidade = miQtdReg

            ' Each filter value is paired with its Specified flag, because XmlSerializer-based
            ' proxies send a value-type member only when that flag is True. A date that fails
            ' TryParse leaves its flag False and is simply left out of the filter.
            If Not txtPeriodoInicial.Text = "" And Not txtPeriodoFinal.Text = "" Then
                If DateTime.TryParse(txtPeriodoInicial.TextMask, ed.dthAbertura) Then ed.dthAberturaSpecified = True
                If DateTime.TryParse(txtPeriodoFinal.TextMask, ed.dthAberturaFinal) Then ed.dthAberturaFinalSpecified = True
            End If
            If Not txtEncerInicial.Text = "" And Not txtEncerFinal.Text = "" Then
                If DateTime.TryParse(txtEncerInicial.TextMask, ed.dthEncerramento) Then ed.dthEncerramentoSpecified = True
                If DateTime.TryParse(txtEncerFinal.TextMask, ed.dthEncerramentoFinal) Then ed.dthEncerramentoFinalSpecified = True
            End If
            If Not prTipoCredenciado.cmbTipoCredenciado.SelectedItem Is Nothing And Not prTipoCredenciado.cmbTipoCredenciado.Text.Equals("") Then
                Dim tipoC As Integer = prTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                ' Same split as offline: despachante goes to tpProfisKgid206, and other types go
                ' to tpCredenKgid213.
                If tipoC = Geral.TPCreden.eDespachante Then
                    ed.tpProfisKgid206 = tipoC
                    ed.tpProfisKgid206Specified = True
                Else
                    ed.tpCredenKgid213 = tipoC
                    ed.tpCredenKgid213Specified = True
                End If
            End If
            If Not prTipoSituacaoFiscalizacao.prSituacaoFisc.Value Is Nothing And Not prTipoSituacaoFiscalizacao.prSituacaoFisc.Text.Equals("") Then
                ed.codGddSituacaoFiscaliz = prTipoSituacaoFiscalizacao.prSituacaoFisc.Value
                ed.codGddSituacaoFiscalizSpecified = True
            End If
            If Not prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem Is Nothing And Not prTipoFiscalizacao.cmbTipoFiscalizacao.Text.Equals("") Then
                ed.codGddTipoFiscalizacao = prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem.CodGddTipoFiscalizacao
                ed.codGddTipoFiscalizacaoSpecified = True
            End If
            ' The região filter is sent only when both ano and região are chosen; an ano on its
            ' own sends nothing.
            If Not cmbAnoRegiao.SelectedItem Is Nothing And Not cmbAnoRegiao.Text.Equals("") Then

                If Not cmbRegiao.SelectedItem Is Nothing And Not cmbRegiao.Text.Equals("") Then
                    ed.anoRegiao = cmbAnoRegiao.SelectedItem
                    ed.anoRegiaoSpecified = True
                    ed.nroIntRegiao = cmbRegiao.SelectedItem.nroIntRegiao
                    ed.nroIntRegiaoSpecified = True
                End If
            End If
            ' A company credenciado is matched by client code, and a professional one by identity
            ' document plus issuing UF. No Specified flags are set for these members.
            If Not cmbCredenciado.SelectedItem Is Nothing Then
                If TypeOf cmbCredenciado.SelectedItem Is PRCAFLIB.FiscalizacaoWS.credenciadoED Then
                    ed.codClienteKgid200 = cmbCredenciado.SelectedItem.k200CodCliente
                ElseIf TypeOf cmbCredenciado.SelectedItem Is PRCAFLIB.FiscalizacaoWS.credenciadoProfissionalED Then
                    ed.docIdentKgid205 = cmbCredenciado.SelectedItem.k205DocIdent
                    ed.ufDocIdentKgid205 = cmbCredenciado.SelectedItem.k205UfDocIdent
                End If
            End If
            ' A município code of 0 means no município.
            If Not cmbMunicipio.SelectedItem Is Nothing Then
                If cmbMunicipio.SelectedItem.codigoMunicipio <> 0 Then
                    ed.codMunicipioPesquisa = cmbMunicipio.SelectedItem.codigoMunicipio
                    ed.codMunicipioPesquisaSpecified = True
                End If
            End If
            If Not cmbEquipe.SelectedItem Is Nothing And Not cmbEquipe.Text.Equals("") Then
                ed.nroIntEquipe = cmbEquipe.SelectedItem.nroIntEquipe
                ed.nroIntEquipeSpecified = True
            End If
            ' A chosen fiscal forces type code 2 and overrides any type set above. That is why
            ' this block comes after the type block.
            If Not PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing And Not PrSelecionaFiscal1.cmbFiscal1.Text.Equals("") Then
                ed.nroIntFiscalAuxiliar = PrSelecionaFiscal1.cmbFiscal1.SelectedItem.nroIntFiscal
                ed.nroIntFiscalAuxiliarSpecified = True
                ed.codGddTipoFiscalizacao = 2
                ed.codGddTipoFiscalizacaoSpecified = True
            End If

            ' FechaCliente runs in Finally, so the client is closed even when the call throws; the
            ' exception still reaches Localizar.
            Try
                eds = ws.pesquisaFiscalizacao(ed, p)
            Finally
                FechaCliente(ws)
            End Try
            ed = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()

            ' Nothing shows the "no records" warning. An empty array passes this test, adds no
            ' rows and turns the footer button off, since 0 <> 100.
            If Not eds Is Nothing Then
                ReDim ss(17, eds.Length - 1)
                ' ss holds only this page, so it is indexed from 0. The grid position of earlier
                ' pages is applied through miContinuacao when the ED objects are attached.
                i = 0
                For Each ed In eds
                    ss(0, i) = ed.codAnoSeq
                    ss(1, i) = ""
                    ' Company credenciados show the client code plus the abbreviated name. For
                    ' professionals with tpCredenKgid213 = 0, a despachante shows the
                    ' professional's name and any other type shows the razão social.
                    If ed.tpProfisKgid206 = 0 Then
                        If Not ed.credenciadoED Is Nothing Then
                            ss(1, i) = ed.codClienteKgid200.ToString & " - " & ed.credenciadoED.k200NomeAbrev
                        End If
                    Else
                        If ed.tpCredenKgid213 = 0 Then 'Profis. Vig
                            If ed.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                                If Not ed.credenciadoProfissionalED Is Nothing Then
                                    ss(1, i) = ed.credenciadoProfissionalED.k205Nome
                                End If
                            Else
                                If Not ed.credenciadoED Is Nothing Then
                                    ss(1, i) = ed.credenciadoED.k200RzSocial
                                End If
                            End If
                        End If
                    End If

                    ' The opening date is copied without the Year 1 check that the other dates
                    ' get.
                    ss(2, i) = ed.dthAbertura
                    ss(3, i) = ""

                    ' The município name comes from the company record when one exists and
                    ' otherwise from the professional record.
                    If Not ed.credenciadoED Is Nothing Then
                        If Not ed.credenciadoED.municipioED Is Nothing Then ss(3, i) = ed.credenciadoED.municipioED.k32NomeMunic
                    ElseIf Not ed.credenciadoProfissionalED Is Nothing Then
                        If Not ed.credenciadoProfissionalED.municipioED Is Nothing Then ss(3, i) = ed.credenciadoProfissionalED.municipioED.k32NomeMunic
                    End If
                    ' The type text is set before the branch because the expediente type may be
                    ' appended to it below.
                    ss(6, i) = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", ed.codGddTipoFiscalizacao)
                    ss(4, i) = ""
                    ss(11, i) = ""
                    ss(12, i) = ""
                    ' Type 1 stores the fiscalização's own team number in row 11 and the team's
                    ' name in row 4.
                    If ed.codGddTipoFiscalizacao = 1 Then

                        ss(11, i) = ed.nroIntEquipe
                        lEquipeRN = New EquipeRN()
                        ss(4, i) = lEquipeRN.BuscaNomeEquipe(ed.nroIntEquipe)

                    Else
                        If Not ed.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing Then
                            'Busca a equipe do fiscal que recebeu o ex. para preencher automaticamente o campo 'Equipe' por motivos de que a localização por equipe 
                            'também traga as fiscalizações de expedientes distribuídos e encerrados por seus integrantes.
                            ss(11, i) = ed.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntEquipe
                            ss(12, i) = ed.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntFiscal
                            ' The team is preferred: the fiscal's name is shown only when the
                            ' origin has no team (team number not above 0).
                            If ed.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntEquipe > 0 Then
                                lEquipeRN = New EquipeRN()
                                ss(4, i) = lEquipeRN.BuscaNomeEquipe(ed.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntEquipe)
                            ElseIf ed.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntFiscal > 0 Then
                                lFiscalRN = New FiscalRN
                                ss(4, i) = lFiscalRN.ConsultaNomeFiscal(ed.distribuicaoExpedienteEDOrigemFiscalizacao.nroIntFiscal)
                            End If

                            ' The expediente type is appended to the type text only when the
                            ' distribution carries expedienteAux.
                            If Not ed.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux Is Nothing Then
                                ss(6, i) = ss(6, i) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", ed.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux.codGddTipoExpediente)
                            End If

                        End If
                    End If
                    ss(5, i) = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", ed.codGddSituacaoFiscaliz)
                    ss(7, i) = ""
                    ' Year 1 is DateTime's default and is shown as an empty cell.
                    If Not ed.dthCargaOffline.Year.Equals(1) Then ss(7, i) = ed.dthCargaOffline
                    ss(8, i) = ""
                    ss(10, i) = ""
                    ' Row 10 is filled only for situation 4, the code that btnCancelarFiscalizacao
                    ' writes after a cancel. It reads "Off-Line" when an online load date exists
                    ' and "On-Line" when it does not.
                    If Not ed.dthCargaOnline.Year.Equals(1) Then
                        ss(8, i) = ed.dthCargaOnline
                        If (ed.codGddSituacaoFiscaliz = 4) Then ss(10, i) = "Off-Line"
                    Else
                        If (ed.codGddSituacaoFiscaliz = 4) Then ss(10, i) = "On-Line"
                    End If

                    ss(9, i) = ""
                    If Not ed.dthEncerramento.Year.Equals(1) Then ss(9, i) = ed.dthEncerramento
                    ss(13, i) = ed.tpCredenKgid213
                    ss(14, i) = ""
                    ' Row 14 holds the sede município and the region code, taken from the
                    ' professional record for despachantes and from the company record otherwise.
                    If ed.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                        If Not ed.credenciadoProfissionalED Is Nothing AndAlso Not ed.credenciadoProfissionalED.municipioED Is Nothing Then
                            ss(14, i) = ed.credenciadoProfissionalED.municipioED.nomeMunicipioSede & " - " & ed.credenciadoProfissionalED.municipioED.codigoRegiao
                        End If
                    Else
                        If Not ed.credenciadoED Is Nothing AndAlso Not ed.credenciadoED.municipioED Is Nothing Then
                            ss(14, i) = ed.credenciadoED.municipioED.nomeMunicipioSede & " - " & ed.credenciadoED.municipioED.codigoRegiao
                        End If
                    End If

                    ss(15, i) = ed.codGddSituacaoFiscaliz
                    ss(16, i) = ed.nroIntFiscalizacao
                    ss(17, i) = ed.codGddTipoFiscalizacao

                    i += 1
                Next
                ' Flag set so HabilitaBotoes stays quiet while this page is added.
                mbPopulandoLista = True
                prLista.AddElemento(ss)

                ' ED objects go to absolute grid positions. On a second page of 100 hits,
                ' miContinuacao is 100 and i runs from 199 down to 100, taking eds(99) down to
                ' eds(0).
                For i = eds.Length + miContinuacao - 1 To miContinuacao Step -1
                    prLista.ItemED(i) = eds(i - miContinuacao)
                Next
                prLista.AjustaColunas()

                ' The offset advances by the full page size. The footer button stays on only for a
                ' full page: 100 hits allow a further request, while 37 switch it off.
                miContinuacao += miQtdReg
                prLista.BotaoRodapeEnable = (miQtdReg = eds.Length)
                ' The print header is built from the visible type and situation texts, which may
                ' be empty.
                prLista.CabecalhoTituloImpressao = "Fiscalização " & prTipoFiscalizacao.cmbTipoFiscalizacao.Text & " " & prTipoSituacaoFiscalizacao.prSituacaoFisc.Text
                ' The criteria bar lists the filled date ranges; when neither pair is filled, it
                ' is not set here.
                If Not txtPeriodoInicial.Text = "" And Not txtPeriodoFinal.Text = "" Then
                    If Not txtEncerInicial.Text = "" And Not txtEncerFinal.Text = "" Then
                        prLista.BarraCriteriosInfoMsg = "Período Abertura: " & txtPeriodoInicial.TextMask & " a " & txtPeriodoFinal.TextMask & vbCrLf & "Período Encerramento: " & txtEncerInicial.TextMask & " a " & txtEncerFinal.TextMask
                    Else
                        prLista.BarraCriteriosInfoMsg = "Período Abertura: " & txtPeriodoInicial.TextMask & " a " & txtPeriodoFinal.TextMask
                    End If
                ElseIf Not txtEncerInicial.Text = "" And Not txtEncerFinal.Text = "" Then
                    prLista.BarraCriteriosInfoMsg = "Período Encerramento: " & txtEncerInicial.TextMask & " a " & txtEncerFinal.TextMask
                End If
                ' Localizar's Finally clears the flag as well, so it also ends up False when the
                ' code above throws.
                mbPopulandoLista = False

            Else
                ' On a later page the rows already loaded stay in the grid; only the first page
                ' starts from a cleared list.
                goGeral.FunGen.Aviso("Nenhum registro encontrado")
                Exit Sub

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for both searches. With bMais False the grid and the page offset are reset; with
    ''' True the next online page is appended after the existing rows.
    ''' </summary>
    Private Sub Localizar(ByVal bMais As Boolean)
        Try

            Dim i As Integer

            If Not bMais Then
                prLista.LimpaLista()
                miContinuacao = 0
            End If
            i = prLista.ContaItens() 'Posição inicial para add nova lista ao final dos itens existentes (usado para busca em lote).

            ' The mode is decided by Logado() on every search, not only once in the constructor.
            If Logado() Then
                LocalizarOnLine(i)
            Else
                LocalizarOffLine(i)
            End If

            ' Re-evaluates the menu items for whatever row is now selected.
            HabilitaBotoes()

        Catch ex As Exception
            ' The wrapped exception reaches the callers (BotaoLocalizarEnvia and MenuClick), which
            ' show it through TrataErro.
            Throw New Exception(ex.Message, ex)
        Finally
            ' Clearing the flag in Finally keeps a search that failed mid-load from leaving
            ' HabilitaBotoes permanently inert.
            mbPopulandoLista = False
        End Try
    End Sub
    ''' <summary>
    ''' Validates the filters before an offline search. Each date pair must be filled on both sides
    ''' or neither, must parse, must be in order and must span at most 365 days. An ano needs a
    ''' região. retorno records whether at least one criterion is present, and a chosen fiscal also
    ''' counts as one.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Dim retorno As Boolean
        Dim min, Max As Date
        Dim ndays As TimeSpan

        Try
            'Valida Período
            If (Not txtPeriodoInicial.Text = "" And txtPeriodoFinal.Text = "") Or (txtPeriodoInicial.Text = "" And Not txtPeriodoFinal.Text = "") Then
                goGeral.FunGen.Aviso("Se deseja filtrar por período de abertura, preencha as duas datas.")
                Return False
            End If
            ' A pair is checked only when both dates are filled; the test above already rejected a
            ' pair with one side filled.
            If Not txtPeriodoInicial.Text = "" And Not txtPeriodoFinal.Text = "" Then
                min = Nothing : Max = Nothing
                If Not Date.TryParse(txtPeriodoInicial.TextMask, min) Then
                    goGeral.FunGen.Aviso("Data inicial do período de abertura inválida.")
                    Return False
                End If
                If Not Date.TryParse(txtPeriodoFinal.TextMask, Max) Then
                    goGeral.FunGen.Aviso("Data final do período de abertura inválida.")
                    Return False
                End If
                If min > Max Then
                    goGeral.FunGen.Aviso("Data inicial deve ser menor que a data final de abertura.")
                    Return False
                End If
                ' TimeSpan.Days counts whole days. 01/03/2022 to 01/03/2023 is 365 days and
                ' passes, while 01/03/2023 to 01/03/2024 crosses 29/02 and gives 366, which is
                ' rejected.
                ndays = Max.Subtract(min)
                If ndays.Days > 365 Then
                    goGeral.FunGen.Aviso("A diferença de dias entre as datas deve ser menor ou igual a 365 dias.")
                    Return False
                End If
                retorno = True
            End If

            ' The same rules as for the opening dates apply to the closing dates.
            If (Not txtEncerInicial.Text = "" And txtEncerFinal.Text = "") Or (txtEncerInicial.Text = "" And Not txtEncerFinal.Text = "") Then
                goGeral.FunGen.Aviso("Se deseja filtrar por período de encerramento, preencha as duas datas.")
                Return False
            End If
            If Not txtEncerInicial.Text = "" And Not txtEncerFinal.Text = "" Then
                min = Nothing : Max = Nothing
                If Not Date.TryParse(txtEncerInicial.TextMask, min) Then
                    goGeral.FunGen.Aviso("Data inicial do período de encerramento inválida.")
                    Return False
                End If
                If Not Date.TryParse(txtEncerFinal.TextMask, Max) Then
                    goGeral.FunGen.Aviso("Data final do período de encerramento inválida.")
                    Return False
                End If
                If min > Max Then
                    goGeral.FunGen.Aviso("Data inicial deve ser menor que a data final de encerramento.")
                    Return False
                End If
                ndays = Max.Subtract(min)
                If ndays.Days > 365 Then
                    goGeral.FunGen.Aviso("A diferença de dias entre as datas deve ser menor ou igual a 365 dias.")
                    Return False
                End If
                retorno = True
            End If

            'Valida Tipo Credenciado
            If Not prTipoCredenciado.cmbTipoCredenciado.SelectedItem Is Nothing And Not prTipoCredenciado.cmbTipoCredenciado.Text.Equals("") Then
                retorno = True
            End If

            'Valida Situação Fiscalização
            If Not prTipoSituacaoFiscalizacao.prSituacaoFisc.Value Is Nothing And Not prTipoSituacaoFiscalizacao.prSituacaoFisc.Text.Equals("") Then
                retorno = True
            End If

            'Valida Região
            If Not cmbRegiao.SelectedItem Is Nothing And Not cmbRegiao.Text.Equals("") Or Not cmbAnoRegiao.SelectedItem Is Nothing And Not cmbAnoRegiao.Text.Equals("") Then
                ' The ano warning appears only when an item is selected but its text is empty. The
                ' região warning below fires when no região is selected or its text is empty.
                If Not cmbAnoRegiao.SelectedItem Is Nothing And cmbAnoRegiao.Text.Equals("") Then
                    goGeral.FunGen.Aviso("O campo Ano deve ser informado")
                    Return False
                End If
                If Not cmbRegiao.SelectedItem Is Nothing And cmbRegiao.Text.Equals("") Or cmbRegiao.SelectedItem Is Nothing Then
                    goGeral.FunGen.Aviso("O campo Região deve ser informado")
                    Return False
                End If
                retorno = True
            End If

            'Valida Município
            If Not cmbMunicipio.SelectedItem Is Nothing Then
                If cmbMunicipio.SelectedItem.CodMunicipio <> 0 Then
                    retorno = True
                End If
            End If

            'Valida Tipo de Fiscalização
            If Not prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem Is Nothing And Not prTipoFiscalizacao.cmbTipoFiscalizacao.Text.Equals("") Then
                retorno = True
            End If

            'Valida Credenciado
            If Not cmbCredenciado.SelectedItem Is Nothing And Not cmbCredenciado.Text.Equals("") Then
                retorno = True
            End If

            'Valida Equipe
            If Not cmbEquipe.SelectedItem Is Nothing And Not cmbEquipe.Text.Equals("") Then
                retorno = True
            End If

            'Pelo menos um critério deve ser informado
            If Not retorno And (PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing Or PrSelecionaFiscal1.cmbFiscal1.Text.Equals("")) Then
                ' Reached with retorno False only when no fiscal is chosen either, since the
                ' fiscal combo counts as a criterion without setting retorno.
                goGeral.FunGen.Aviso("É obrigatório informar no mínimo um critério de pesquisa")
                Return False
            End If

            ' True here means no date or região rule failed and at least one criterion is present.
            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Fills the filter combos according to the connection mode found at construction. Offline it
    ''' uses local lists with blank entries and switches off creation, cancel, complement,
    ''' conclusion and the credenciado search button. Online it disables the credenciado combo,
    ''' loads the teams from the web service along with the user's own team and fiscal, and loads
    ''' municípios and years.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        Try

            If Not Logado() Then
                ' Offline the edit item is titled "Detalhes...", and the rows offer read-only
                ' details.
                Me.prLista.ItemMenu("btnNovaProgramada").Enabled = False
                Me.prLista.ItemMenu("btnNovaNaoProgramada").Enabled = False
                Me.prLista.ItemMenu("btnEditarPer").Titulo = "Detalhes..."
                Me.prLista.ItemMenu("btnCancelar").Enabled = False
                Me.prLista.ItemMenu("btnComplementar").Enabled = False
                Me.prLista.ItemMenu("btnConclusao").Enabled = False

                Me.btnPesquisaCredenciado.Enabled = False
                Dim oCredenciado As New DadosCredenciadoED
                Dim oCredenciadoRN As New DadosCredenciadoRN
                Dim lista As New List(Of DadosCredenciadoED)
                Dim l As New List(Of DadosCredenciadoED)


                lista = oCredenciadoRN.ListaCredenciados()
                ' A blank DadosCredenciadoED is put at index 0 as the no-choice entry.
                ' cmbCredenciado_SelectedValueChanged tests SelectedIndex > 0, so picking it does
                ' not clear the região.
                lista.Insert(0, oCredenciado)

                ' The combo is bound through DataSource, so it is later cleared by SelectedIndex
                ' rather than Items.Clear, which WinForms does not allow on a bound combo.
                Me.cmbCredenciado.DataSource = lista
                Me.cmbCredenciado.DisplayMember = "NomeFantasia"
                Me.cmbCredenciado.SelectedIndex = -1

                'Combo Municipio
                Me.cmbMunicipio.Sorted = True
                l = oCredenciadoRN.ListaMunicipios
                ' The município list gets the same blank entry at index 0, and both município
                ' handlers likewise test SelectedIndex > 0.
                l.Insert(0, oCredenciado)
                Me.cmbMunicipio.DataSource = l
                Me.cmbMunicipio.DisplayMember = "TxtMunicipio"
                Me.cmbMunicipio.SelectedIndex = -1

                'Equipe
                Dim oEquipeRN As New EquipeRN
                Dim lista2 As New List(Of PRCAFLIB.EquipeED)
                Dim oEq As New PRCAFLIB.EquipeED

                lista2 = oEquipeRN.ListaEquipes()
                ' Here the blank team is appended at the end of the list rather than inserted
                ' first.
                lista2.Add(oEq)
                Me.cmbEquipe.DataSource = lista2
                Me.cmbEquipe.DisplayMember = "Descricao"
                Me.cmbEquipe.SelectedIndex = -1

                gCarregaComboAnoRegiaoOff(cmbAnoRegiao)

                ' The canceladaPor column is hidden in offline mode.
                prLista.Colunas.Item("canceladaPor").Visible = False
            Else
                ' Online the credenciado can be set only through btnPesquisaCredenciado_Click.
                cmbCredenciado.Enabled = False
                Dim ws As New EquipeWS.EquipeRNImplClient(GetBind, GetEndpointAddress("Equipe"))
                gSubSetaDadosSessao(ws)
                Dim ed As New EquipeWS.equipeED()
                Dim p As New EquipeWS.propriedadesLista()
                Dim eds() As EquipeWS.equipeED

                Try
                    ' Called with an empty filter and default list properties; the client is
                    ' closed in Finally even if the call throws.
                    eds = ws.lista(ed, p)
                Finally
                    FechaCliente(ws)
                End Try
                ' The same empty request object is reused as the blank team entry.
                ed.descricao = ""

                If Not eds Is Nothing Then
                    ' ReDim Preserve grows the array by one: 8 teams occupy indexes 0 to 8, with
                    ' the blank entry at 8.
                    ReDim Preserve eds(eds.Length)
                    eds(eds.Length - 1) = ed
                    cmbEquipe.DataSource = eds
                    cmbEquipe.DisplayMember = "Descricao"
                    cmbEquipe.SelectedIndex = -1
                    ' Runs only when the team list is not Nothing; otherwise m_nroIntEquipe and
                    ' m_nroIntFiscal stay 0.
                    ObtemEquipeFiscalDoUsuario(m_nroIntEquipe, m_nroIntFiscal)
                End If

                cmbMunicipio.Sorted = True
                CCafGen.goEndereco.MontaComboMunicCEP(cmbMunicipio, "RS", True, True)
                gCarregaComboAnoRegiao(cmbAnoRegiao)

                ' Creating a programmed fiscalização requires either the IC or the IF permission.
                Me.prLista.ItemMenu("btnNovaProgramada").Enabled = (PossuiPerm("CAF", "FISCALIZACAO", "IC") Or PossuiPerm("CAF", "FISCALIZACAO", "IF"))

            End If

            ' The fiscal combo starts empty in both modes.
            Me.PrSelecionaFiscal1.cmbFiscal1.SelectedIndex = -1

            ' Row-dependent items start disabled; HabilitaBotoes enables them once a row is
            ' selected.
            Me.prLista.ItemMenu("btnEditarPer").Enabled = False
            Me.prLista.ItemMenu("btnFormularios").Enabled = False
            Me.prLista.ItemMenu("btnCancelar").Enabled = False
            Me.prLista.ItemMenu("btnComplementar").Enabled = False
            Me.prLista.ItemMenu("btnConclusao").Enabled = False

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a real credenciado (index above 0) clears ano and região, keeping the credenciado
    ''' and região filters apart.
    ''' </summary>
    Private Sub cmbCredenciado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCredenciado.SelectedValueChanged
        Try
            If Me.cmbCredenciado.SelectedIndex > 0 Then
                Me.cmbRegiao.SelectedIndex = -1
                Me.cmbAnoRegiao.SelectedIndex = -1
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any credenciado text clears the credenciado-type filter, mirroring
    ''' prTipoCredenciado_ComboTextChange.
    ''' </summary>
    Private Sub cmbCredenciado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCredenciado.TextChanged
        Try
            If Not cmbCredenciado.Text.Equals("") Then
                Me.prTipoCredenciado.cmbTipoCredenciado.SelectedIndex = -1
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a credenciado type clears the chosen credenciado. Online the combo is filled
    ''' through Items and can be emptied; offline it is bound to a DataSource, so it is only
    ''' deselected.
    ''' </summary>
    Private Sub prTipoCredenciado_ComboTextChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prTipoCredenciado.ComboTextChange
        Try
            If Not Me.prTipoCredenciado.cmbTipoCredenciado.Text.Equals("") Then
                If Logado() Then
                    Me.cmbCredenciado.Items.Clear()
                    Me.cmbCredenciado.Text = String.Empty
                    Me.cmbCredenciado.Refresh()
                Else
                    Me.cmbCredenciado.SelectedIndex = -1
                    Me.cmbCredenciado.Text = String.Empty
                End If
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cancel dialog for the selected row. On OK the row is set to situation 4 and its
    ''' text locally, without a new query, and the menu is re-evaluated. The cancel item then turns
    ''' off, since it is allowed only for situations 1 and 2.
    ''' </summary>
    Private Sub btnCancelarFiscalizacao()
        Try
            Dim ocancfisc As frmCancelaFiscalizacao

            ocancfisc = New frmCancelaFiscalizacao(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscalizacao").Value, prLista.LinhasSelecionadas.Item(0).Cells("SeqCodFisc").Value)

            If ocancfisc.DialogResult = Windows.Forms.DialogResult.OK Then
                prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 4
                prLista.LinhasSelecionadas.Item(0).Cells("situacao").Value = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", 4)
                HabilitaBotoes()
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the complement list for the selected row's number and sequence code.
    ''' </summary>
    Private Sub btnComplementar()
        Try
            Dim ocompfisc As frmComplementacaoFiscalizacaoLista

            ocompfisc = New frmComplementacaoFiscalizacaoLista(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscalizacao").Value, prLista.LinhasSelecionadas.Item(0).Cells("SeqCodFisc").Value)

            goGeral.ShowForm(ocompfisc, True)

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fiscal and team filters are exclusive. Choosing a fiscal clears the team and selects index 2
    ''' of the type combo, as the online search forces type code 2 for a fiscal. Clearing the fiscal
    ''' clears the type.
    ''' </summary>
    Private Sub PrSelecionaFiscal1_ComboTextChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrSelecionaFiscal1.ComboTextChange
        Try
            If Not PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing And Not PrSelecionaFiscal1.cmbFiscal1.Text.Equals("") Then
                ' This triggers cmbEquipe_SelectedIndexChanged, whose test fails with no
                ' selection, so the fiscal is not cleared back.
                Me.cmbEquipe.SelectedIndex = -1
                Me.cmbEquipe.Refresh()
                Me.prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedIndex = 2
            Else
                Me.prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedIndex = -1
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to both TextChanged and SelectedIndexChanged, so typing and picking a team both clear
    ''' the fiscal.
    ''' </summary>
    Private Sub cmbEquipe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEquipe.TextChanged, cmbEquipe.SelectedIndexChanged
        Try
            If Not (cmbEquipe.SelectedItem Is Nothing Or cmbEquipe.Text.Equals("")) Then
                Me.PrSelecionaFiscal1.cmbFiscal1.SelectedIndex = -1
                Me.PrSelecionaFiscal1.cmbFiscal1.Text = String.Empty
                Me.PrSelecionaFiscal1.cmbFiscal1.Refresh()
            End If


        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the title and enabled state of the menu items from the selected row's situation
    ''' (tpSituacao), the user's permissions and the user's own team and fiscal. Val turns an empty
    ''' cell into 0. Only the first selected row is considered.
    ''' </summary>
    Private Sub HabilitaBotoes()
        Try
            ' Does nothing while a search is filling the list.
            If Not mbPopulandoLista Then
                If prLista.LinhasSelecionadas.Count > 0 Then
                    If Logado() Then
                        If PossuiPerm("CAF", "FISCALIZACAO", "AE") Then
                            ' "Editar" is shown only for situation 1 with no offline load date,
                            ' and even then a row with a team above 0 and type 2 gets "Detalhes".
                            ' btnEditar reads this title to choose its mode.
                            If CBool(prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 1 And prLista.LinhasSelecionadas.Item(0).Cells("DthCargaOffline").Value = "") Then
                                If Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntEquipe").Value) > 0 And prLista.LinhasSelecionadas.Item(0).Cells("tpFiscalizacao").Value = 2 Then
                                    prLista.ItemMenu("btnEditarPer").Titulo = "Detalhes"
                                Else
                                    prLista.ItemMenu("btnEditarPer").Titulo = "Editar"
                                End If
                            Else
                                prLista.ItemMenu("btnEditarPer").Titulo = "Detalhes"
                            End If
                            prLista.ItemMenu("btnEditarPer").Enabled = True
                        Else
                            If PossuiPerm("CAF", "FISCALIZACAO", "C") Then
                                prLista.ItemMenu("btnEditarPer").Titulo = "Detalhes"
                                prLista.ItemMenu("btnEditarPer").Enabled = True
                            Else
                                prLista.ItemMenu("btnEditarPer").Enabled = False
                            End If
                        End If

                        ' CAC allows cancelling any row. CAF allows only rows of the user's team
                        ' or fiscal: (team matches and team <> 0) Or (fiscal matches and fiscal <>
                        ' 0), since And binds tighter than Or.
                        If PossuiPerm("CAF", "FISCALIZACAO", "CAC") Then
                            prLista.ItemMenu("btnCancelar").Enabled = True
                        Else
                            If PossuiPerm("CAF", "FISCALIZACAO", "CAF") Then
                                prLista.ItemMenu("btnCancelar").Enabled = (Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntEquipe").Value) = m_nroIntEquipe And Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntEquipe").Value) <> 0) Or Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscal").Value) = m_nroIntFiscal And Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscal").Value) <> 0
                            Else
                                prLista.ItemMenu("btnCancelar").Enabled = False
                            End If
                        End If

                        ' Conclusion needs the RCF report permission and situation 3 or 6.
                        prLista.ItemMenu("btnConclusao").Enabled = PossuiPerm("CAF", "RELATORIO", "RCF") And (prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 3 Or prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 6)
                    Else
                        ' Offline, every selected row gets details and cancel, and conclusion is
                        ' off.
                        prLista.ItemMenu("btnEditarPer").Titulo = "Detalhes"
                        prLista.ItemMenu("btnEditarPer").Enabled = True
                        prLista.ItemMenu("btnCancelar").Enabled = True
                        prLista.ItemMenu("btnConclusao").Enabled = False
                    End If

                    ' Whatever was decided above, cancel stays on only for situations 1 and 2. A
                    ' CAF user with m_nroIntEquipe 7 on a row of team "7" keeps cancel on in
                    ' situation 2 but loses it in situation 3.
                    prLista.ItemMenu("btnCancelar").Enabled = prLista.ItemMenu("btnCancelar").Enabled And _
                    (prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 1 Or _
                    prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 2)

                    ' The forms item is reset first and re-enabled only by the rules below; for
                    ' online situations other than 1, 2, 3 and 6, it stays off.
                    prLista.ItemMenu("btnFormularios").Enabled = False
                    If Logado() Then
                        If prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 3 Or prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 6 Then
                            prLista.ItemMenu("btnFormularios").Enabled = PossuiPerm("CAF", "FISCALIZACAO", "C")
                            prLista.ItemMenu("btnComplementar").Enabled = PossuiPerm("CAF", "COMPL-FISC", "L")
                        ElseIf prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 1 Or prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 2 Then
                            If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                                prLista.ItemMenu("btnFormularios").Enabled = True
                            Else
                                If PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                                    prLista.ItemMenu("btnFormularios").Enabled = (Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntEquipe").Value) = m_nroIntEquipe And Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntEquipe").Value) <> 0) Or Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscal").Value) = m_nroIntFiscal And Val(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscal").Value) <> 0
                                End If
                            End If
                            ' For situations 1 and 2 the complement item is off; for other
                            ' situations outside 3 and 6, it keeps its previous state.
                            prLista.ItemMenu("btnComplementar").Enabled = False
                        End If
                    Else
                        ' Offline, forms are available for every situation except 4.
                        If prLista.LinhasSelecionadas.Item(0).Cells("tpSituacao").Value = 4 Then
                            prLista.ItemMenu("btnFormularios").Enabled = False
                        Else
                            prLista.ItemMenu("btnFormularios").Enabled = True
                        End If
                    End If

                Else
                    ' With no row selected, edit, forms and cancel are switched off; complement
                    ' and conclusion are not changed here.
                    prLista.ItemMenu("btnEditarPer").Enabled = False
                    prLista.ItemMenu("btnFormularios").Enabled = False
                    prLista.ItemMenu("btnCancelar").Enabled = False
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Choosing type 1 clears the fiscal, since the fiscal filter goes with type 2.
    ''' </summary>
    Private Sub prTipoFiscalizacao_ComboTextChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prTipoFiscalizacao.ComboTextChange
        Try
            If Not Me.prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem Is Nothing And Not Me.prTipoFiscalizacao.cmbTipoFiscalizacao.Text.Equals("") Then
                If Me.prTipoFiscalizacao.cmbTipoFiscalizacao.SelectedItem.CodGddTipoFiscalizacao = 1 Then
                    Me.PrSelecionaFiscal1.cmbFiscal1.SelectedIndex = -1
                End If
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog for a non-programmed fiscalização with an expediente through CarregaForm.
    ''' </summary>
    Private Sub btnNovaNaoProgramada()
        Try
            Dim ofrmExp As New frmAberturaNaoProgComExpediente()
            ofrmExp.CarregaForm()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the situation code and text of the selected grid row: online with consultaSimples
    ''' and offline with FiscalizacaoRN. The values are written to whichever row is selected, so the
    ''' selection must still be the fiscalização whose number is passed.
    ''' </summary>
    Private Sub AtualizaStatusFiscalizacao(ByVal bLogado As Boolean, ByVal nrIntFiscalizacao As Integer)
        Try
            If bLogado Then
                Dim ws As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                gSubSetaDadosSessao(ws)
                Dim ed As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
                ed.nroIntFiscalizacao = nrIntFiscalizacao
                ed.nroIntFiscalizacaoSpecified = True

                Try
                    ed = ws.consultaSimples(ed)
                Finally
                    FechaCliente(ws)
                End Try

                ' The situation code is stored as text in tpSituacao, which HabilitaBotoes
                ' compares with 1, 2, 3, 4 and 6.
                prLista.ItemSelecionadoPorColuna("tpSituacao") = CStr(ed.codGddSituacaoFiscaliz)
                prLista.ItemSelecionadoPorColuna("situacao") = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", ed.codGddSituacaoFiscaliz)
            Else
                Dim fRN As FiscalizacaoRN = New FiscalizacaoRN
                Dim fED As FiscalizacaoED = New FiscalizacaoED
                fED = fRN.ConsultaFiscalizacao(CLng(nrIntFiscalizacao))

                prLista.ItemSelecionadoPorColuna("tpSituacao") = fED.CodGddSituacaoFiscaliz
                prLista.ItemSelecionadoPorColuna("situacao") = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fED.CodGddSituacaoFiscaliz)

            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The list asks for its menu to be updated, for example on a selection change, and
    ''' HabilitaBotoes does the work.
    ''' </summary>
    Private Sub prLista_HabilitaItensMenuLista() Handles prLista.HabilitaItensMenuLista
        Try
            HabilitaBotoes()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches a menu click by item name, so these strings must match the ItemMenu keys.
    ''' "btnRodape" is the footer button, and it appends the next online page.
    ''' </summary>
    Private Sub prLista_MenuClick(ByRef texto As String) Handles prLista.MenuClick
        Try
            Select Case texto
                Case "btnNovaProgramada"
                    btnNovaProgramada()
                Case "btnNovaNaoProgramada"
                    btnNovaNaoProgramada()
                Case "btnEditarPer"
                    btnEditar()
                Case "btnFormularios"
                    btnFormularios()
                Case "btnCancelar"
                    btnCancelarFiscalizacao()
                Case "btnComplementar"
                    btnComplementar()
                Case "btnConclusao"
                    btnConclusao()
                Case "btnRodape"
                    Localizar(True)
            End Select
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The região combo is enabled only when an ano is selected and the região list has items.
    ''' </summary>
    Private Sub cmbAnoRegiao_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnoRegiao.Changed
        Try
            cmbRegiao.Enabled = Not (cmbAnoRegiao.SelectedItem Is Nothing) And cmbRegiao.Items.Count > 0
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Changing the ano clears the região. When the ano is not empty, it also clears município and
    ''' credenciado and reloads the regiões for that year. Offline items expose anoRegiao, while
    ''' online the item itself converts to Short.
    ''' </summary>
    Private Sub cmbAnoRegiao_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnoRegiao.SelectedIndexChanged
        Try
            cmbRegiao.SelectedIndex = -1
            If cmbAnoRegiao.Text <> "" Then
                cmbMunicipio.SelectedIndex = -1
                cmbCredenciado.SelectedIndex = -1
                If Not Logado() Then
                    gCarregaComboRegiaoAnoOff(CShort(cmbAnoRegiao.SelectedItem.anoRegiao), cmbRegiao)
                Else
                    gCarregaComboRegiaoAno(CType(cmbAnoRegiao.SelectedItem, Short), cmbRegiao)
                End If
                cmbRegiao.Enabled = cmbRegiao.Items.Count > 0
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing a real município (index above 0, past the offline blank entry) clears região and
    ''' ano.
    ''' </summary>
    Private Sub cmbMunicipio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMunicipio.SelectedValueChanged
        Try
            If Me.cmbMunicipio.SelectedIndex > 0 Then
                Me.cmbRegiao.SelectedIndex = -1
                Me.cmbAnoRegiao.SelectedIndex = -1
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the value-changed handler, so typing a município has the same effect.
    ''' </summary>
    Private Sub cmbMunicipio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMunicipio.TextChanged
        Try
            If cmbMunicipio.SelectedIndex > 0 Then
                Me.cmbRegiao.SelectedIndex = -1
                Me.cmbAnoRegiao.SelectedIndex = -1
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the conclusion form with the selected row's number, sequence code, credenciado name
    ''' and município read from the grid cells.
    ''' </summary>
    Private Sub btnConclusao()
        Try

            Dim nroIntFiscalizacao As Integer = CInt(prLista.LinhasSelecionadas.Item(0).Cells("nroIntFiscalizacao").Value)
            Dim sSeqCodFisc As String = CStr(prLista.LinhasSelecionadas.Item(0).Cells("SeqCodFisc").Value)
            Dim sNomeCred As String = CStr(prLista.LinhasSelecionadas.Item(0).Cells("credenciado").Value)
            Dim sNomeMun As String = CStr(prLista.LinhasSelecionadas.Item(0).Cells("Municipio").Value)
            Dim ofConclusao As frmConclusao = New frmConclusao()
            ofConclusao.CarregaForm(nroIntFiscalizacao, sSeqCodFisc, sNomeCred, sNomeMun)
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Online-only check of the ano/região pair, the same rule ValidaCampos applies offline during
    ''' the search. It does not stop at the first failure, so both warnings can appear. Offline,
    ''' validou stays True.
    ''' </summary>
    Private Sub prLista_Valida(ByRef validou As Boolean) Handles prLista.Valida
        Try
            validou = True
            'valida Região
            If Logado() Then
                If Not cmbRegiao.SelectedItem Is Nothing And Not cmbRegiao.Text.Equals("") Or Not cmbAnoRegiao.SelectedItem Is Nothing And Not cmbAnoRegiao.Text.Equals("") Then
                    If Not cmbAnoRegiao.SelectedItem Is Nothing And cmbAnoRegiao.Text.Equals("") Then
                        goGeral.FunGen.Aviso("O campo Ano deve ser informado")
                        validou = False
                    End If
                    If Not cmbRegiao.SelectedItem Is Nothing And cmbRegiao.Text.Equals("") Or cmbRegiao.SelectedItem Is Nothing Then
                        goGeral.FunGen.Aviso("O campo Região deve ser informado")
                        validou = False
                    End If
                End If
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
