' A dialog for picking the groups, items and criteria that an inspection should cover, for one
' type of accredited party chosen in the prTpCreden combo. Localizar sends the chosen type to the
' Fiscalizacao web service and turns the returned structure into a three-level tree of check
' boxes. AfterCheck keeps ancestors and descendants consistent while the user ticks nodes. OK
' turns the ticked nodes back into grupoFiscalizadoED objects in fiscalizacaoRetorno and closes
' the dialog. Clearing the tree or changing the type throws away the structure, so Localizar must
' run again before a selection exists.
Imports PRD1LibNET
Imports PRCAFLIB.FiscalizacaoWS
Imports PRCAFLIB.BasicWS
Imports PRCAFLIB.TipoServicoWS

Public Class frmSelGrupoItemCrit

#Region "Variáveis de Contexto"
    ''' <summary>
    ''' Flat, pre-order list of tree nodes that PercorreNodo fills; nothing in this form clears it,
    ''' so repeated walks keep appending.
    ''' </summary>
    Dim m_listaEstrutura As New List(Of FiscEstrutImpED)
    ''' <summary>
    ''' Public result the caller reads after the dialog returns OK; btnOK_Click replaces its
    ''' gruposFiscalizados array.
    ''' </summary>
    Public fiscalizacaoRetorno As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

#End Region

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click
        Try
            treeEstrutura.Nodes.Clear()

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Erro ao limpar a tela.", ex)

        End Try
    End Sub

    ''' <summary>
    ''' Any change to the credential type clears the tree, because the loaded structure belongs to
    ''' the previous type.
    ''' </summary>
    Private Sub prTpCreden_ComboTextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles prTpCreden.ComboTextChange
        Try
            treeEstrutura.Nodes.Clear()

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Erro ao modificar o conteúdo do campo Tipo Credenciado.", ex)

        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalizar.Click
        Dim GRUPO_PROCESSOS As String
        Dim msgErr As String = ""
        Try
            Dim fiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            Dim fiscalizacaoRN As FiscalizacaoRNImplClient

            msgErr = "Erro ao localizar as informações."
            ' The client is built from the module's shared binding and the endpoint named
            ' "Fiscalizacao", and the session data must be set on it before the service call.
            fiscalizacaoRN = New FiscalizacaoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(fiscalizacaoRN)

            fiscalizacao = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED


            ' Missing selections are caught here so that the SelectedItem member accesses below
            ' are never reached with Nothing.
            If prTpCreden.cmbTipoCredenciado.SelectedItem Is Nothing Or Trim(prTpCreden.cmbTipoCredenciado.Text).Equals("") Then
                goGeral.FunGen.Aviso("Selecione um tipo de credenciado.", prTpCreden)

            Else
                ' Despachantes are sent as a profession type (field 206), and every other type as
                ' a credential type (field 213); the matching Specified flag must be True or XML
                ' serialization leaves the optional value out of the request.
                If prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = Geral.TPCreden.eDespachante Then
                    fiscalizacao.tpProfisKgid206 = CShort(prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado)
                    fiscalizacao.tpProfisKgid206Specified = True
                Else
                    fiscalizacao.tpCredenKgid213 = CShort(prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado)
                    fiscalizacao.tpCredenKgid213Specified = True
                End If

                ' The request object is replaced by the service response, which carries the group
                ' → item → criterion structure.
                fiscalizacao = fiscalizacaoRN.consultaEstruturaFiscalizacao(fiscalizacao)

                ' From here on, failures are reported as tree-building errors rather than lookup
                ' errors.
                msgErr = "Erro ao montar a árvore de grupos/itens/critérios."
                treeEstrutura.Nodes.Clear()

                If fiscalizacao.gruposFiscalizados IsNot Nothing Then
                    For Each grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In fiscalizacao.gruposFiscalizados
                        ' A group with no item list gets no node at all.
                        If Not grupo.itensFiscalizados Is Nothing Then
                            ' A group led by a special item is left out of the tree; the groups
                            ' returned after it are still added.
                            If (grupo.itensFiscalizados(0).descricao.ToUpper = "PROCESSO - CRVA") Or (grupo.itensFiscalizados(0).descricao.ToUpper = "PROCESSO - CRD") Or (grupo.itensFiscalizados(0).descricao.ToUpper = "AUTORIZAÇÕES - FPT") Or (grupo.itensFiscalizados(0).descricao.ToUpper = "RENACH - CFC") Then
                                Continue For
                            End If

                            ' The group name is used as both key and text, so the lookup on the
                            ' next lines finds it by key; with duplicate names the key lookup
                            ' returns the first match, so items would collect under the first
                            ' node.
                            treeEstrutura.Nodes.Add(grupo.nomeGrupoFiscalizado, grupo.nomeGrupoFiscalizado)

                            For Each item As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In grupo.itensFiscalizados
                                Dim nodePai As TreeNode = treeEstrutura.Nodes(grupo.nomeGrupoFiscalizado)
                                nodePai.Nodes.Add(item.descricao, item.descricao)

                                ' Criteria are attached to the item node found by its description
                                ' key; duplicate descriptions within one group would share the
                                ' first node.
                                Dim nodeFilho As TreeNode = nodePai.Nodes(item.descricao)

                                If Not item.criterioFiscalizacaoCredenciado Is Nothing Then
                                    For Each criterio As criterioFiscalizacaoCredenciadoED In item.criterioFiscalizacaoCredenciado
                                        ' Criteria are added without a key and become the tree's
                                        ' leaves.
                                        nodeFilho.Nodes.Add(criterio.descricao)
                                    Next
                                End If
                            Next
                        End If
                    Next

                    Dim tpCreden As Object = prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado

                    Dim nodo As TreeNode = treeEstrutura.Nodes.Item(GRUPO_PROCESSOS)
                    For Each grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In fiscalizacao.gruposFiscalizados
                        If Not grupo.itensFiscalizados Is Nothing Then
                            For Each itemFisc As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In grupo.itensFiscalizados
                                If (itemFisc.descricao.ToUpper = "PROCESSO - CRVA") Or (itemFisc.descricao.ToUpper = "PROCESSO - CRD") Or (itemFisc.descricao.ToUpper = "AUTORIZAÇÕES - FPT") Or (itemFisc.descricao.ToUpper = "RENACH - CFC") Then
                                    Exit For
                                End If
                            Next
                        End If
                    Next

                    ' If every group was skipped, the tree has no nodes, Nodes(0) throws, and the
                    ' catch reports the tree-building message.
                    treeEstrutura.ExpandAll()
                    treeEstrutura.SelectedNode = treeEstrutura.Nodes(0)

                    ' OK is enabled only once a structure has been loaded.
                    btnOK.Enabled = True

                Else
                    ' An empty response leaves the tree empty and OK in whatever state it had
                    ' before.
                    goGeral.FunGen.Aviso("Não foram encontrados resultados", Nothing)
                End If

            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro(msgErr, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recursively flattens a node and its descendants into m_listaEstrutura in pre-order,
    ''' recording each node's depth (0 for roots), its parent's text (left unset for roots) and its
    ''' text. A node with children is always recorded. A leaf tagged "HELP_ONLINE" is dropped unless
    ''' bImpHelp is True.
    ''' </summary>
    Private Sub PercorreNodo(ByVal Nodo As TreeNode, _
    ByVal bImpHelp As Boolean)
        Try
            Dim iDir As Integer = 0
            Dim estrut As FiscEstrutImpED
            Dim idxNo As Integer
            If Nodo.Nodes.Count > 0 Then

                ' Adiciono o Nó em minha lista
                estrut = New FiscEstrutImpED
                estrut.Nivel = Nodo.Level
                If Not Nodo.Parent Is Nothing Then
                    estrut.NoPai = Nodo.Parent.Text
                End If
                estrut.Texto = Nodo.Text
                m_listaEstrutura.Add(estrut)
                For idxNo = 0 To Nodo.Nodes.Count - 1
                    PercorreNodo(Nodo.Nodes.Item(idxNo), bImpHelp)
                Next
            Else
                ' Se o nó é um HELP_ONLINE, só o listo se a impressão de help estiver habilitada
                If Not Nodo.Tag Is Nothing Then
                    If Nodo.Tag = "HELP_ONLINE" And Not bImpHelp Then
                        Exit Sub
                    End If
                End If
                'Adiciono o Nó em minha lista
                estrut = New FiscEstrutImpED
                estrut.Nivel = Nodo.Level
                If Not Nodo.Parent Is Nothing Then
                    estrut.NoPai = Nodo.Parent.Text
                End If
                estrut.Texto = Nodo.Text
                m_listaEstrutura.Add(estrut)

            End If
        Catch ex As Exception
            ' Every recursion level wraps the error again, so a failure deep in the tree arrives
            ' nested once per level.
            Throw New Exception("Ocorreu erro na preparação das informações para impressão.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the tree and empties and locks the type combo, so no credential type can be sent.
    ''' </summary>
    Private Sub rbtnDenuncia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            treeEstrutura.Nodes.Clear()
            prTpCreden.cmbTipoCredenciado.SelectedIndex = -1
            prTpCreden.cmbTipoCredenciado.Enabled = False

        Catch ex As Exception
            CFunGen.TrataErro(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the type combo so a type can be chosen again; the tree is cleared because it may not
    ''' match the new choice.
    ''' </summary>
    Private Sub rbtnTipoCredenciado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            treeEstrutura.Nodes.Clear()
            prTpCreden.cmbTipoCredenciado.Enabled = True

        Catch ex As Exception
            CFunGen.TrataErro(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Preselects the combo entry for the given type by fixed position, for example eCRVA selects
    ''' index 2, and any unlisted type leaves it empty (-1). The combo is then locked so the type
    ''' cannot change, and OK stays disabled until Localizar fills the tree.
    ''' </summary>
    Public Sub New(ByVal tpCreden As Integer)
        InitializeComponent()
        If tpCreden = Geral.TPCreden.eCFC Then
            prTpCreden.cmbTipoCredenciado.SelectedIndex = 1
        ElseIf tpCreden = Geral.TPCreden.eCRVA Then
            prTpCreden.cmbTipoCredenciado.SelectedIndex = 2
        ElseIf tpCreden = Geral.TPCreden.eCRD Then
            prTpCreden.cmbTipoCredenciado.SelectedIndex = 3
        ElseIf tpCreden = Geral.TPCreden.eFPT Then
            prTpCreden.cmbTipoCredenciado.SelectedIndex = 4
        ElseIf tpCreden = Geral.TPCreden.eDespachante Then
            prTpCreden.cmbTipoCredenciado.SelectedIndex = 5
        ElseIf tpCreden = Geral.TPCreden.eCDV Then
            prTpCreden.cmbTipoCredenciado.SelectedIndex = 6
        Else
            prTpCreden.cmbTipoCredenciado.SelectedIndex = -1
        End If

        prTpCreden.cmbTipoCredenciado.Enabled = False

        btnOK.Enabled = False

    End Sub


    ''' <summary>
    ''' Rebuilds the request structure from the checked nodes and accepts the dialog. Only checked
    ''' nodes are descended into, which is why AfterCheck checks the ancestors of anything the user
    ''' ticks.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED
        Dim item As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED
        Dim criterio As criterioFiscalizacaoCredenciadoED
        Try
            Dim listaGrupos As New List(Of PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED)
            Dim listaItens As New List(Of PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED)
            Dim listaCriterios As New List(Of criterioFiscalizacaoCredenciadoED)

            ' Each root node is either an ordinary group, or one of the container nodes
            ' "Processos", "RENACHs" or "Autorizações", whose children are themselves groups, one
            ' level deeper.
            For Each node As TreeNode In treeEstrutura.Nodes
                listaItens.Clear()
                listaCriterios.Clear()

                If node.Checked Then
                    ' An ordinary group becomes one grupoFiscalizadoED named after the node.
                    If node.Text <> "Processos" And node.Text <> "RENACHs" And node.Text <> "Autorizações" Then
                        grupo = New PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED
                        grupo.nomeGrupoFiscalizado = node.Text
                        listaGrupos.Add(grupo)
                    End If

                    For Each itemTemp As TreeNode In node.Nodes
                        If itemTemp.Checked Then
                            ' Under a container, each checked child becomes its own group instead
                            ' of an item.
                            If node.Text = "Processos" Or node.Text = "RENACHs" Or node.Text = "Autorizações" Then
                                grupo = New PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED
                                grupo.nomeGrupoFiscalizado = itemTemp.Text
                                listaGrupos.Add(grupo)

                            Else
                                ' Under an ordinary group, each checked child is an item, and its
                                ' checked children are collected as its criteria.
                                item = New PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED
                                item.descricao = itemTemp.Text
                                listaItens.Add(item)
                                listaCriterios.Clear()
                            End If

                            ' For containers the levels shift down by one: grandchildren become
                            ' items and great-grandchildren become criteria.
                            For Each criterioTemp As TreeNode In itemTemp.Nodes
                                If criterioTemp.Checked Then
                                    If node.Text = "Processos" Or node.Text = "RENACHs" Or node.Text = "Autorizações" Then
                                        item = New PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED
                                        item.descricao = criterioTemp.Text
                                        listaItens.Add(item)

                                        For Each critTemp As TreeNode In criterioTemp.Nodes
                                            If critTemp.Checked Then
                                                criterio = New criterioFiscalizacaoCredenciadoED
                                                criterio.descricao = critTemp.Text
                                                listaCriterios.Add(criterio)
                                            End If
                                        Next

                                    Else
                                        criterio = New criterioFiscalizacaoCredenciadoED
                                        criterio.descricao = criterioTemp.Text
                                        listaCriterios.Add(criterio)
                                    End If
                                End If
                            Next

                            ' ToArray copies the list, so the later Clear calls do not empty
                            ' criteria already attached. For example, group "A" with item "i1" and
                            ' ticked criteria "c1" and "c2" yields A → [i1 → [c1, c2]].
                            item.criterioFiscalizacaoCredenciado = listaCriterios.ToArray
                        End If
                    Next

                    ' The items gathered for this root node are attached to the group object
                    ' created most recently.
                    grupo.itensFiscalizados = listaItens.ToArray
                End If
            Next

            fiscalizacaoRetorno.gruposFiscalizados = listaGrupos.ToArray

            ' Setting DialogResult on a modal form closes it, and the caller then reads
            ' fiscalizacaoRetorno.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            CFunGen.TrataErro(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Depth-first, sets every descendant to the given state; because these changes are made in
    ''' code, the AfterCheck events they raise report TreeViewAction.Unknown and are ignored.
    ''' </summary>
    Private Sub CheckTodosFilhos(ByVal treeNode As TreeNode, _
                                     ByVal nodeChecked As Boolean)
        Dim node As TreeNode

        For Each node In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                ' If the current node has child nodes, call the CheckTodosFilhos
                ' method recursively.
                Me.CheckTodosFilhos(node, nodeChecked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks up to the root, setting each ancestor to the given state.
    ''' </summary>
    Private Sub CheckTodosPais(ByVal treeNode As TreeNode, _
                                     ByVal nodeChecked As Boolean)
        If Not treeNode.Parent Is Nothing Then
            treeNode.Parent.Checked = nodeChecked
            Me.CheckTodosPais(treeNode.Parent, nodeChecked)
        End If
    End Sub

    Private Sub node_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeEstrutura.AfterCheck
        ' The code only executes if the user caused the checked state to change.
        If e.Action <> TreeViewAction.Unknown Then
            If Not e.Node.Parent Is Nothing Then
                ' Unchecking an only child unchecks the whole ancestor chain. Any other change,
                ' including unchecking a node that has siblings, checks every ancestor, so a
                ' remaining ticked sibling still reaches btnOK_Click through checked parents.
                If e.Node.Parent.Nodes.Count = 1 And e.Node.Checked = False Then
                    ' Calls the CheckTodosPais method recursively.
                    Me.CheckTodosPais(e.Node, False)
                Else
                    ' Calls the CheckTodosPais method recursively.
                    Me.CheckTodosPais(e.Node, True)
                End If
            End If

            ' Calls the CheckTodosFilhos method, passing in the current 
            ' Checked value of the TreeNode whose checked state changed.
            If e.Node.Nodes.Count > 0 Then
                ' The node's own state then spreads to every descendant, so ticking an item ticks
                ' all of its criteria.
                Me.CheckTodosFilhos(e.Node, e.Node.Checked)
            End If
        End If
    End Sub

End Class
