' Looks up the inspection structure (groups, items, criteria and optional help text) that the
' Fiscalizacao web service returns for a chosen credentialed type, shows it as a tree, and prints
' it as a report. btnLocalizar_Click builds the tree in two passes: ordinary groups become
' top-level nodes, and groups holding one of four special items go under one category root whose
' name depends on the type code. btnImprimir_Click flattens the tree through the recursive
' PercorreNodo into m_listaEstrutura, which becomes the report's data source. Changing the type or
' clicking either radio button clears the tree, so the tree on screen matches the current
' selection.
Imports PRCAFLIB.FiscalizacaoWS
Imports PRCAFLIB
Imports CrystalDecisions.CrystalReports.Engine
Imports PRD1LibRpt

Public Class frmConGrupoItemCrit
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Rows for the report, filled by PercorreNodo in tree order and cleared before each print so
  ''' repeated prints do not pile up rows.
  ''' </summary>
  Private m_listaEstrutura As New List(Of FiscEstrutImpED)

  Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click
    Try
      Me.prTpCreden.cmbTipoCredenciado.Text = ""
      Me.treeEstrutura.Nodes.Clear()
    Catch ex As Exception
      goGeral.FunGen.TrataErro("Erro ao limpar a tela.", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Any edit to the type combo discards the tree, so a tree on screen never belongs to a type
  ''' other than the one shown.
  ''' </summary>
  Private Sub prTpCreden_ComboTextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles prTpCreden.ComboTextChange
    Try
      Me.treeEstrutura.Nodes.Clear()
    Catch ex As Exception
      goGeral.FunGen.TrataErro("Erro ao modificar o conteúdo do campo Tipo Credenciado.", ex)
    End Try
  End Sub

  Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
    Me.Close()
  End Sub

  Private Sub btnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalizar.Click

    Dim sNoInicial As String
    Dim msgErro As String = ""
    Dim treeNo As TreeNode

    Try
      ' msgErro is swapped as the work moves on, so the single Catch names the phase that failed:
      ' the service call or the tree building.
      msgErro = "Erro ao localizar as informações."

      Dim fiscalizacaoWS As New FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
      gSubSetaDadosSessao(fiscalizacaoWS)
      Dim fiscalizacao As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

      ' Or does not short-circuit, but both sides are safe to evaluate here. The SelectedItem
      ' check must pass before the member accesses that follow.
      If Me.prTpCreden.cmbTipoCredenciado.SelectedItem Is Nothing Or Trim(Me.prTpCreden.cmbTipoCredenciado.Text).Equals("") Then
        goGeral.FunGen.Aviso("Selecione um tipo de credenciado.", Me.prTpCreden)
        Exit Sub
      End If

      ' Type code 14 is sent in the tpProfisKgid206 field, and every other code is sent in
      ' tpCredenKgid213. Each value is paired with its Specified flag, which makes the XML
      ' serializer include it in the request.
      If Me.prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = 14 Then
        fiscalizacao.tpProfisKgid206 = Me.prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
        fiscalizacao.tpProfisKgid206Specified = True
      Else
        fiscalizacao.tpCredenKgid213 = Me.prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
        fiscalizacao.tpCredenKgid213Specified = True
      End If

      fiscalizacao = fiscalizacaoWS.consultaEstruturaFiscalizacao(fiscalizacao)

      msgErro = "Erro ao montar a árvore de grupos/itens/critérios."

      ' The tree is cleared only after the service replies, so a failed call leaves the previous
      ' tree in place.
      Me.treeEstrutura.Nodes.Clear()


      If fiscalizacao.gruposFiscalizados IsNot Nothing Then
        For Each grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In fiscalizacao.gruposFiscalizados

          If grupo.itensFiscalizados IsNot Nothing Then
            ' A group led by a special item is left to the second pass below, and the groups after
            ' it are still added as top-level nodes. An empty but non-null item list fails on
            ' index 0 and is reported with the tree-building message.
            If grupo.itensFiscalizados(0).descricao.ToUpper = "PROCESSO - CRVA" Or _
               grupo.itensFiscalizados(0).descricao.ToUpper = "PROCESSO - CRD" Or _
               grupo.itensFiscalizados(0).descricao.ToUpper = "AUTORIZAÇÕES - FPT" Or _
               grupo.itensFiscalizados(0).descricao.ToUpper = "RENACH - CFC" Then
              Continue For
            End If

            ' Group and item nodes are keyed by their text, so the Nodes(key) lookups below can
            ' find them again. If two groups share a name, the lookup returns the first one, and
            ' the items of the second group are added under it.
            Me.treeEstrutura.Nodes.Add(grupo.nomeGrupoFiscalizado, grupo.nomeGrupoFiscalizado)
            For Each item As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In grupo.itensFiscalizados
              treeNo = Me.treeEstrutura.Nodes(grupo.nomeGrupoFiscalizado)
              treeNo.Nodes.Add(item.descricao, item.descricao)
              treeNo = treeNo.Nodes(item.descricao)
              If item.criterioFiscalizacaoCredenciado IsNot Nothing Then
                For Each criterio As criterioFiscalizacaoCredenciadoED In item.criterioFiscalizacaoCredenciado
                  ' Criterion nodes get no key. The node just added is reached as the last child
                  ' (Count - 1), and its help text becomes a child marked HELP_ONLINE so that
                  ' printing can leave it out.
                  treeNo.Nodes.Add(criterio.descricao)
                  If Trim(criterio.ajuda).Equals("") = False Then
                    treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                    treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                  End If
                Next
              End If
            Next
          End If

        Next


        Dim sTpCredenciado As String
        ' The second pass needs one category root. Code 1 gets "RENACHs", codes 5 and 10 get
        ' "Processos", and code 20 gets "Autorizações". Code 14 stops here with only the
        ' first-pass groups, already expanded and selected.
        Select Case Me.prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
          Case 1
            Me.treeEstrutura.Nodes.Add("RENACHs", "RENACHs")
            sNoInicial = "RENACHs"
          Case 5, 10
            Me.treeEstrutura.Nodes.Add("Processos", "Processos")
            sNoInicial = "Processos"
          Case 20
            Me.treeEstrutura.Nodes.Add("Autorizações", "Autorizações")
            sNoInicial = "Autorizações"
          Case 14
            Me.treeEstrutura.ExpandAll()
            Me.treeEstrutura.SelectedNode = Me.treeEstrutura.Nodes(0)
            Return
        End Select

        treeNo = Me.treeEstrutura.Nodes(sNoInicial)

        ' Unlike the first pass, this pass checks every item of every group, not only the first
        ' one. Each group is added once for each special item it contains.
        For Each grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In fiscalizacao.gruposFiscalizados

          If grupo.itensFiscalizados IsNot Nothing Then
            For Each item As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In grupo.itensFiscalizados
              If item.descricao.ToUpper = "PROCESSO - CRVA" Or _
                 item.descricao.ToUpper = "PROCESSO - CRD" Or _
                 item.descricao.ToUpper = "AUTORIZAÇÕES - FPT" Or _
                 item.descricao.ToUpper = "RENACH - CFC" Then

                ' treeNo climbs back from the previous group (level 1) to the root (level 0).
                ' Without this, a second special group would nest inside the first. Example:
                ' groups A and B, each with "PROCESSO - CRD", under code 5 give Processos > A and
                ' Processos > B.
                If treeNo.Level = 1 Then treeNo = Me.treeEstrutura.Nodes(sNoInicial)

                treeNo.Nodes.Add(grupo.nomeGrupoFiscalizado, grupo.nomeGrupoFiscalizado)
                treeNo = treeNo.Nodes(grupo.nomeGrupoFiscalizado)

                sTpCredenciado = item.descricao.ToUpper
                ' Each special item keeps its criteria in its own typed array, and the help-child
                ' pattern is the same as for ordinary criteria.
                Select Case sTpCredenciado
                  Case "PROCESSO - CRVA"
                    For Each criterio As PRCAFLIB.FiscalizacaoWS.criterioFiscalizacaoVeiED In item.veiCriterioFiscalizacao
                      treeNo.Nodes.Add(criterio.descricao)
                      If Trim(criterio.ajuda).Equals("") = False Then
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                      End If
                    Next
                  Case "PROCESSO - CRD"
                    For Each criterio As PRCAFLIB.FiscalizacaoWS.criterioFiscalizacaoCrdED In item.crdCriterioFiscalizacao
                      treeNo.Nodes.Add(criterio.descricao)
                      If Trim(criterio.ajuda).Equals("") = False Then
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                      End If
                    Next
                  Case "RENACH - CFC"
                    For Each criterio As PRCAFLIB.FiscalizacaoWS.criterioFiscalizacaoHabED In item.habCriterioFiscalizacao
                      treeNo.Nodes.Add(criterio.descricao)
                      If Trim(criterio.ajuda).Equals("") = False Then
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                      End If
                    Next
                  Case "AUTORIZAÇÕES - FPT"
                    For Each criterio As PRCAFLIB.FiscalizacaoWS.criterioFiscFptED In item.fptCriterioFiscalizacao
                      treeNo.Nodes.Add(criterio.descricao)
                      If Trim(criterio.ajuda).Equals("") = False Then
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes.Add("Help_" & criterio.descricao, criterio.ajuda)
                        treeNo.Nodes(treeNo.Nodes.Count - 1).Nodes("Help_" & criterio.descricao).Tag = "HELP_ONLINE"
                      End If
                    Next
                End Select
              End If
            Next
          End If

        Next


        Me.treeEstrutura.ExpandAll()
        ' The first top-level node is selected. That is the first ordinary group, or the category
        ' root when every group was special.
        Me.treeEstrutura.SelectedNode = Me.treeEstrutura.Nodes(0)
      Else
        ' Reached only when gruposFiscalizados is Nothing. An empty array instead builds a tree
        ' holding just the category root.
        goGeral.FunGen.Aviso("Não foram encontrados resultados")
      End If


    Catch ex As Exception
      goGeral.FunGen.TrataErro(msgErro, ex)
    End Try


  End Sub

  Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
    Try
      If Me.treeEstrutura.Nodes.Count = 0 Then
        goGeral.FunGen.Aviso("Não há dados para serem impressos.")
        Exit Sub
      End If

      Dim rpt As New ReportDocument
      Dim bImpHelp As Boolean = False

      ' The default button is No, so pressing Enter prints without the help text.
      bImpHelp = MsgBox("Deseja imprimir também o Help onLine?", vbYesNo + vbQuestion + vbDefaultButton2) = vbYes

      SetaCaminhoRel(rpt, "CAFRelFiscEstrut.rpt")

      SetaFormulaRel(rpt, "TP_CREDEN", Me.prTpCreden.cmbTipoCredenciado.Text)
      SetaFormulaRel(rpt, "cliente_logado", goGeral.MTM.pMTM.Cliente)
      SetaFormulaRel(rpt, "operador_logado", goGeral.MTM.pMTM.Operador)
      SetaFormulaRel(rpt, "municipio_logado", goGeral.MTM.pMTM.NomeMunic)

      m_listaEstrutura.Clear()


      'Adiciona o nó na lista para ser impresso
      For x As Integer = 0 To Me.treeEstrutura.Nodes.Count - 1
        PercorreNodo(Me.treeEstrutura.Nodes(x), bImpHelp)
      Next

      ' The flattened list becomes the report data source, under the table name the .rpt file
      ' expects.
      SetaDataSourceRel(rpt, "TELLEREN_FiscEstrutImpED", m_listaEstrutura)

      Dim frmShowRel As New PRD1LibRpt.frmShowRelatorio(rpt)
      ' The viewer opens without blocking, so the form stays usable while the report is shown.
      frmShowRel.Show()

    Catch ex As Exception
      goGeral.FunGen.TrataErro("Ocorreu erro na impressão.", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Walks the tree depth-first, adding a parent's row before its children. Each row records Nivel
  ''' (depth), NoPai (parent text, left unset for roots) and Texto. A criterion that has help is
  ''' itself a parent, so it is always printed. Only the help leaf underneath it is dropped.
  ''' </summary>
  Private Sub PercorreNodo(ByVal Nodo As TreeNode, ByVal bImpHelp As Boolean)
    Try
      Dim i As Integer = 0

      If Nodo.Nodes.Count > 0 Then  'Pai

        Dim fiscEstrutImpED As New FiscEstrutImpED
        fiscEstrutImpED.Nivel = Nodo.Level
        If Nodo.Parent IsNot Nothing Then
          fiscEstrutImpED.NoPai = Nodo.Parent.Text
        End If
        fiscEstrutImpED.Texto = Nodo.Text

        m_listaEstrutura.Add(fiscEstrutImpED)

        For i = 0 To Nodo.Nodes.Count - 1
          PercorreNodo(Nodo.Nodes(i), bImpHelp)
        Next i

      Else

        If Nodo.Tag IsNot Nothing Then
          ' Only leaves can be help nodes in this tree. They are skipped when the user declined
          ' the help text, and every other leaf is always added.
          If (Nodo.Tag = "HELP_ONLINE") And (bImpHelp = False) Then Exit Sub
        End If

        Dim fiscEstrutImpED As New FiscEstrutImpED
        fiscEstrutImpED.Nivel = Nodo.Level
        If Nodo.Parent IsNot Nothing Then
          fiscEstrutImpED.NoPai = Nodo.Parent.Text
        End If
        fiscEstrutImpED.Texto = Nodo.Text

        'Filhos
        m_listaEstrutura.Add(fiscEstrutImpED)

      End If

    Catch ex As Exception
      ' Because the method calls itself, a failure deep in the tree is wrapped once at each level
      ' on its way back to btnImprimir_Click.
      Throw New Exception("Ocorreu erro na preparação das informações para impressão.", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Selecting complaint mode clears the type selection and locks the combo, so no stale type can
  ''' be sent to the service from this mode.
  ''' </summary>
  Private Sub rbtnDenuncia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDenuncia.Click
    Try
      Me.treeEstrutura.Nodes.Clear()
      Me.rbtnTipoCredenciado.Checked = False
      Me.prTpCreden.cmbTipoCredenciado.SelectedIndex = -1
      Me.prTpCreden.cmbTipoCredenciado.Enabled = False
    Catch ex As Exception
      PRD1LibNET.CFunGen.TrataErro(ex)
    End Try
  End Sub

  ''' <summary>
  ''' The radio buttons are unchecked by hand rather than left to automatic grouping. The combo is
  ''' re-enabled, but its earlier selection is not restored.
  ''' </summary>
  Private Sub rbtnTipoCredenciado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnTipoCredenciado.Click
    Try
      Me.treeEstrutura.Nodes.Clear()
      Me.rbtnDenuncia.Checked = False
      Me.prTpCreden.cmbTipoCredenciado.Enabled = True
    Catch ex As Exception
      PRD1LibNET.CFunGen.TrataErro(ex)
    End Try
  End Sub
End Class
