' Builds a tree of inspection groups, items and criteria for a chosen credential type, then prints
' a report for the node selected in that tree. Searching calls the Fiscalizacao service with only
' the credential type and fills the tree in two passes: ordinary groups become roots, and groups
' holding one of four process items go under one root chosen by type. Printing splits the selected
' node's path into group, item and criterion filters and sends them with the validated date range
' to the Relatorio service. The returned rows are shown in a Crystal Reports document. The print
' button is enabled only by a successful search, and clearing the form or changing the type
' empties the tree and disables it again.
Imports PRCAFLIB

Public Class frmRelPorItemCriterio


    Private m_listaEstrutura As New List(Of FiscEstrutImpED)

    ''' <summary>
    ''' Resets every input and the tree, and disables printing, because no node remains for the
    ''' print path to read.
    ''' </summary>
    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click
        Try
            Me.prTpCreden.cmbTipoCredenciado.Text = ""

            Me.txtPeriodoInicial.Text = ""
            Me.txtPeriodoFinal.Text = ""

            Me.treeEstrutura.Nodes.Clear()
            Me.btnImprimir.Enabled = False
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Erro ao limpar a tela.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a tree built for one credential type from being printed under another, because
    ''' btnImprimir_Click reads the type from the combo again when it maps the "Processos" root to
    ''' CRVA or CRD.
    ''' </summary>
    Private Sub prTpCreden_ComboTextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles prTpCreden.ComboTextChange
        Try
            Me.txtPeriodoInicial.Text = ""
            Me.txtPeriodoFinal.Text = ""

            Me.treeEstrutura.Nodes.Clear()
            Me.btnImprimir.Enabled = False
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Erro ao modificar o conteúdo do campo Tipo Credenciado.", ex)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalizar.Click
        ' The message is changed before each stage, so the catch at the end reports the step that
        ' failed.
        Dim strMensagemErro As String = ""
        Dim proxy As FiscalizacaoWS.FiscalizacaoRNImplClient = Nothing
        Try
            strMensagemErro = "Erro ao localizar as informações."

            ' The proxy is created before the type check, so the Finally block also closes it when
            ' the method leaves early at the missing-type warning.
            proxy = New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(proxy)

            Dim fisc As New FiscalizacaoWS.fiscalizacaoED

            If prTpCreden.cmbTipoCredenciado.SelectedItem Is Nothing Or Trim(prTpCreden.cmbTipoCredenciado.Text).Equals("") Then
                goGeral.FunGen.Aviso("Selecione um tipo de credenciado.", Me.prTpCreden)
                Exit Sub
            Else
                ' Despachante codes go in tpProfisKgid206 and all other types in tpCredenKgid213.
                ' Each value is paired with its Specified flag so the proxy serializes it.
                If prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = Geral.TPCreden.eDespachante Then
                    fisc.tpProfisKgid206 = prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                    fisc.tpProfisKgid206Specified = True
                Else
                    fisc.tpCredenKgid213 = prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                    fisc.tpCredenKgid213Specified = True
                End If
            End If

            ' The dates are validated here but are not sent in this query. Only the report request
            ' uses them.
            If ValidaCampos() Then

                ' The response replaces the request object, so fisc holds the returned structure
                ' from here on.
                fisc = proxy.consultaEstruturaFiscalizacao(fisc)

                strMensagemErro = "Erro ao montar a árvore de grupos/itens/critérios."

                Me.treeEstrutura.Nodes.Clear()

                If Not fisc.gruposFiscalizados Is Nothing Then
                    Dim strNivelExpandido As String
                    Dim node As TreeNode

                    For Each grupo As FiscalizacaoWS.grupoFiscalizadoED In fisc.gruposFiscalizados
                        If Not grupo.itensFiscalizados Is Nothing Then

                            ' A group whose first item is one of these four process items is
                            ' left to the second pass below; the groups after it are still added.
                            If grupo.itensFiscalizados(0).descricao.ToUpper = "PROCESSO - CRVA" Or _
                               grupo.itensFiscalizados(0).descricao.ToUpper = "PROCESSO - CRD" Or _
                               grupo.itensFiscalizados(0).descricao.ToUpper = "AUTORIZAÇÕES - FPT" Or _
                               grupo.itensFiscalizados(0).descricao.ToUpper = "RENACH - CFC" Then Continue For

                            Me.treeEstrutura.Nodes.Add(grupo.nomeGrupoFiscalizado, grupo.nomeGrupoFiscalizado)

                            For Each item As FiscalizacaoWS.itemFiscalizadoED In grupo.itensFiscalizados

                                ' The group node is fetched again by key for every item, because
                                ' node is moved down to the item at the next step. Two groups
                                ' sharing a name would put their items under the first one.
                                node = Me.treeEstrutura.Nodes(grupo.nomeGrupoFiscalizado)
                                node.Nodes.Add(item.descricao, item.descricao)

                                node = node.Nodes(item.descricao)

                                If Not item.criterioFiscalizacaoCredenciado Is Nothing Then
                                    For Each criterio As FiscalizacaoWS.criterioFiscalizacaoCredenciadoED In item.criterioFiscalizacaoCredenciado
                                        ' Criterion nodes are added with text only and no key, so
                                        ' the help child is reached through the last index, Count
                                        ' - 1.
                                        node.Nodes.Add(criterio.descricao)
                                        If Not Trim(criterio.ajuda).Equals("") Then
                                            ' The help text becomes a child keyed "Help_" plus the
                                            ' criterion text, and the "HELP_ONLINE" tag sets it
                                            ' apart from criterion nodes.
                                            node.Nodes(node.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                                            node.Nodes(node.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                                        End If
                                    Next
                                End If

                            Next

                        End If
                    Next

                    ' Picks the single root that the second pass fills. For example, eCFC adds
                    ' "RENACHs". Despachante has no such root, so its tree is finished after the
                    ' first pass.
                    Select Case prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                        Case Geral.TPCreden.eCFC '- RENACH

                            Me.treeEstrutura.Nodes.Add("RENACHs", "RENACHs")
                            strNivelExpandido = "RENACHs"

                        Case Geral.TPCreden.eCRVA, Geral.TPCreden.eCRD '- Credenciado RVA - CRVA

                            Me.treeEstrutura.Nodes.Add("Processos", "Processos")
                            strNivelExpandido = "Processos"

                        Case Geral.TPCreden.eFPT '- Credenciado Papel de Segurança
                            Me.treeEstrutura.Nodes.Add("Autorizações", "Autorizações")
                            strNivelExpandido = "Autorizações"
                        Case Geral.TPCreden.eDespachante
                            Me.treeEstrutura.ExpandAll()
                            Me.treeEstrutura.SelectedNode = Me.treeEstrutura.Nodes(0)
                            btnImprimir.Enabled = True
                            Exit Sub
                    End Select

                    ' Starts the second pass at the type's root node, which sits at Level 0.
                    node = Me.treeEstrutura.Nodes(strNivelExpandido)

                    For Each grupo As FiscalizacaoWS.grupoFiscalizadoED In fisc.gruposFiscalizados
                        If Not grupo.itensFiscalizados Is Nothing Then
                            For Each item As FiscalizacaoWS.itemFiscalizadoED In grupo.itensFiscalizados


                                If item.descricao.ToUpper = "PROCESSO - CRVA" Or _
                               item.descricao.ToUpper = "PROCESSO - CRD" Or _
                               item.descricao.ToUpper = "AUTORIZAÇÕES - FPT" Or _
                               item.descricao.ToUpper = "RENACH - CFC" Then

                                    ' Trace: for the first matching item, node is the root, so the
                                    ' group is added under it and node moves to that group at
                                    ' Level 1. For the next matching item, Level is 1, so node
                                    ' resets to the root. Every group therefore lands directly
                                    ' under the root instead of nesting.
                                    If node.Level = 1 Then 'é grupo
                                        node = Me.treeEstrutura.Nodes(strNivelExpandido)
                                    End If

                                    node.Nodes.Add(grupo.nomeGrupoFiscalizado, grupo.nomeGrupoFiscalizado)
                                    node = node.Nodes(grupo.nomeGrupoFiscalizado)


                                    ' Each item kind carries its criteria in its own typed array,
                                    ' so the same add-with-help step is repeated per type.
                                    Select Case item.descricao.ToUpper
                                        Case "PROCESSO - CRVA"
                                            For Each criterio As FiscalizacaoWS.criterioFiscalizacaoVeiED In item.veiCriterioFiscalizacao
                                                node.Nodes.Add(criterio.descricao)
                                                If Not Trim(criterio.ajuda).Equals("") Then
                                                    node.Nodes(node.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                                                    node.Nodes(node.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                                                End If
                                            Next

                                        Case "PROCESSO - CRD"
                                            For Each criterio As FiscalizacaoWS.criterioFiscalizacaoCrdED In item.crdCriterioFiscalizacao
                                                node.Nodes.Add(criterio.descricao)
                                                If Not Trim(criterio.ajuda).Equals("") Then
                                                    node.Nodes(node.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                                                    node.Nodes(node.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                                                End If
                                            Next
                                        Case "RENACH - CFC"
                                            For Each criterio As FiscalizacaoWS.criterioFiscalizacaoHabED In item.habCriterioFiscalizacao
                                                node.Nodes.Add(criterio.descricao)
                                                If Not Trim(criterio.ajuda).Equals("") Then
                                                    node.Nodes(node.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                                                    node.Nodes(node.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                                                End If
                                            Next
                                        Case "AUTORIZAÇÕES - FPT"
                                            For Each criterio As FiscalizacaoWS.criterioFiscFptED In item.fptCriterioFiscalizacao
                                                node.Nodes.Add(criterio.descricao)
                                                If Not Trim(criterio.ajuda).Equals("") Then
                                                    node.Nodes(node.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                                                    node.Nodes(node.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                                                End If
                                            Next
                                    End Select

                                End If

                            Next
                        End If
                    Next
                    ' Selecting the first root gives the print path a node, since ValidaCriterio
                    ' and btnImprimir_Click both read SelectedNode.FullPath.
                    Me.treeEstrutura.ExpandAll()
                    Me.treeEstrutura.SelectedNode = Me.treeEstrutura.Nodes(0)
                    btnImprimir.Enabled = True
                Else
                    ' Reached when the service returns no groups. The tree was already cleared
                    ' above and stays empty.
                    goGeral.FunGen.Aviso("Não foram encontrados resultados")
                End If
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro(strMensagemErro, ex)
        Finally
            ' Runs on success, error and early exit alike.
            FechaCliente(proxy)
        End Try
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim proxy As RelatorioWS.RelatorioRNImplClient = Nothing
        Try
            ' Dates are checked again because they can be edited after a search without disabling
            ' printing.
            If ValidaCampos() Then

                Dim relat As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                proxy = New RelatorioWS.RelatorioRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Relatorio"))
                CCafGen.gSubSetaDadosSessao(proxy)

                Dim relatorio As New RelatorioWS.relatorioED

                relatorio.tipoCredenciado = prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                relatorio.tipoCredenciadoSpecified = True

                ' The masked texts are sent exactly as typed. ValidaCampos has only confirmed that
                ' they parse as dates and are in order.
                relatorio.dtEncerramentoInicial = Me.txtPeriodoInicial.TextMask
                relatorio.dtEncerramentoInicialSpecified = True

                relatorio.dtEncerramentoFinal = Me.txtPeriodoFinal.TextMask
                relatorio.dtEncerramentoFinalSpecified = True

                ' Set when the selected path starts at one of the process roots, so the ordinary
                ' mapping further down is skipped.
                Dim determinar As Boolean = False
                Dim aTemp As Array

                If ValidaCriterio() Then

                    ' FullPath joins node texts with the TreeView path separator, which is a
                    ' backslash by default. The Split below relies on that, so a node text
                    ' containing a backslash would shift the parts.
                    Dim arvore As String = treeEstrutura.SelectedNode.FullPath

                    aTemp = Split(arvore, "\")

                    ' Example: "RENACHs\Grupo X\Critério Y" sends item "Renach - CFC", group
                    ' "Grupo X" and criterion "Critério Y". Selecting only "RENACHs" leaves the
                    ' group as a single space. A help node at depth 4 still sends aTemp(2), which
                    ' is its parent criterion.
                    If aTemp(0) = "RENACHs" Then
                        determinar = True
                        relatorio.descricaoItemFiscalizado = "Renach - CFC"
                        relatorio.nomeGrupoFiscalizado = " "

                        If aTemp.Length > 1 Then relatorio.nomeGrupoFiscalizado = aTemp(1)
                        If aTemp.Length > 2 Then relatorio.descricaoCriterio = aTemp(2)

                    End If

                    ' CRVA and CRD share the "Processos" root, so the type in the combo decides
                    ' which item description is sent.
                    If aTemp(0) = "Processos" And prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = Geral.TPCreden.eCRVA Then

                        determinar = True
                        relatorio.descricaoItemFiscalizado = "Processo - CRVA"
                        relatorio.nomeGrupoFiscalizado = " "

                        If aTemp.Length > 1 Then relatorio.nomeGrupoFiscalizado = aTemp(1)
                        If aTemp.Length > 2 Then relatorio.descricaoCriterio = aTemp(2)

                    End If

                    If aTemp(0) = "Processos" And prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = Geral.TPCreden.eCRD Then

                        determinar = True
                        relatorio.descricaoItemFiscalizado = "Processo - CRD"
                        relatorio.nomeGrupoFiscalizado = " "

                        If aTemp.Length > 1 Then relatorio.nomeGrupoFiscalizado = aTemp(1)
                        If aTemp.Length > 2 Then relatorio.descricaoCriterio = aTemp(2)

                    End If

                    If aTemp(0) = "Autorizações" And prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = Geral.TPCreden.eFPT Then

                        determinar = True
                        relatorio.descricaoItemFiscalizado = "Autorizações - FPT"
                        relatorio.nomeGrupoFiscalizado = " "

                        If aTemp.Length > 1 Then relatorio.nomeGrupoFiscalizado = aTemp(1)
                        If aTemp.Length > 2 Then relatorio.descricaoCriterio = aTemp(2)

                    End If

                    ' An ordinary path is Group\Item or Group\Item\Criterion. ValidaCriterio has
                    ' already rejected other lengths, so aTemp(1) exists here.
                    If Not determinar Then
                        relatorio.nomeGrupoFiscalizado = aTemp(0)
                        relatorio.descricaoItemFiscalizado = aTemp(1)
                        If aTemp.Length = 3 Then relatorio.descricaoCriterio = aTemp(2)
                    End If

                    ' The filled request is sent and replaced by the service's answer.
                    relatorio = proxy.getRelatorioPorItemCriterioED(relatorio)

                    ' Each of the three empty-result checks has its own number, so the warning
                    ' shows which level came back empty.
                    If relatorio Is Nothing Then
                        goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório 1.")
                        Exit Sub
                    End If

                    If relatorio.relatorioPorItemCriterioED Is Nothing Then
                        goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório 2.")
                        Exit Sub
                    End If

                    If relatorio.relatorioPorItemCriterioED.Length = 0 Then
                        goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório 3.")
                        Exit Sub
                    End If

                    ' Loads the report file and binds the returned rows as the named data source.
                    ' Formulas are set only after that binding.
                    SetaCaminhoRel(relat, "CAFRelPorItemCriterio.rpt")
                    SetaDataSourceRel(relat, "PRCAFLIB_RelatorioWS_relatorioPorItemCriterioED", relatorio.relatorioPorItemCriterioED)

                    ' The period shown on the report is taken from the fields as typed, not from
                    ' the service reply.
                    SetaFormulaRel(relat, "periodo_inicial", txtPeriodoInicial.TextMask)
                    SetaFormulaRel(relat, "periodo_final", txtPeriodoFinal.TextMask)

                    SetaFormulaRel(relat, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
                    SetaFormulaRel(relat, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)

                    ' The report window is opened non-modally, so this form stays usable.
                    Dim frm As New PRD1LibRpt.frmShowRelatorio(relat)
                    frm.Show()

                End If
            End If
        Catch ex As Exception
            ' Errors here go to a different handler from the one used by the search, and it
            ' receives no context message.
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            FechaCliente(proxy)
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: empty text first, then parsability of each masked value, then
    ''' ordering. Equal start and end dates pass. A start after the end, for example a start on the
    ''' 10th and an end on the 5th of the same month, is rejected.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Try

            Dim dt As DateTime
            Dim dataInicial As DateTime
            Dim dataFinal As DateTime

            If Trim(Me.txtPeriodoInicial.Text).Equals("") Then
                goGeral.FunGen.Aviso("Período inicial deve ser informado")
                Return False
            End If

            If Trim(Me.txtPeriodoFinal.Text).Equals("") Then
                goGeral.FunGen.Aviso("Período final deve ser informado")
                Return False
            End If

            ' dt is discarded, because the parse only proves the text is a date. The values are
            ' read again with CDate below.
            If DateTime.TryParse(Me.txtPeriodoInicial.TextMask, dt) = False Then
                goGeral.FunGen.Aviso("Período inicial inválido")
                Return False
            End If

            If DateTime.TryParse(Me.txtPeriodoFinal.TextMask, dt) = False Then
                goGeral.FunGen.Aviso("Período final inválido")
                Return False
            End If

            dataInicial = CDate(Me.txtPeriodoInicial.TextMask)
            dataFinal = CDate(Me.txtPeriodoFinal.TextMask)

            If (dataInicial > dataFinal) Then
                goGeral.FunGen.Aviso("Período inicial deve ser menor que Período final.")
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Rethrows, so the calling handler's catch reports the failure.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Under the process roots, any depth is accepted, including the root alone. Elsewhere the path
    ''' must have two parts (group and item) or three (group, item and criterion). Selecting a group
    ''' root gives one part and selecting a help node gives four, and both are rejected.
    ''' </summary>
    Private Function ValidaCriterio() As Boolean
        Try
            Dim strArvore As String = treeEstrutura.SelectedNode.FullPath
            Dim aTemp As Array

            aTemp = Split(strArvore, "\")

            ' The three names match the roots added in btnLocalizar_Click, so renaming one there
            ' requires the same change here and in btnImprimir_Click.
            If aTemp(0) <> "RENACHs" And aTemp(0) <> "Processos" And aTemp(0) <> "Autorizações" Then

                If aTemp.Length <> 2 And aTemp.Length <> 3 Then
                    goGeral.FunGen.Aviso("Item ou Critério deve ser informado")
                    Return False
                End If

            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Clears the tree and re-enables the credential type combo.
    ''' </summary>
    Private Sub rbtnTipoCredenciado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.treeEstrutura.Nodes.Clear()
            Me.prTpCreden.cmbTipoCredenciado.Enabled = True
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na Sub rbtnTipoCredenciado_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Printing starts disabled because there is no tree to select from until a search succeeds.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.btnImprimir.Enabled = False
    End Sub

   
End Class
