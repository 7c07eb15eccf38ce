' Shows credentialed items in a paged grid (PrLista) fed by the ItemCredenciado web service, and
' lets the user create, edit, delete and link items to inspection criteria. The constructor builds
' the service client, loads the first page and then sets which menu buttons are enabled. Menu
' clicks are routed by button name to one handler each. Paging state lives in miContinuacao and
' prop and is shared by the load, "Mais" and delete paths. Create and edit open frmItemCredenciado
' and patch the grid in place instead of reloading it.
Imports TELLEREN.ItemCredenciadoWS

Public Class frmItemCredenciadoLista

    Private ws As ItemCredenciadoRNImplClient
    Private itemCredenciadoWSED As itemCredenciadoED
    ''' <summary>
    ''' Last page returned by ws.lista, appended to the grid as is.
    ''' </summary>
    Private itemCredenciadoLista() As itemCredenciadoED
    ''' <summary>
    ''' Paging and ordering request, created in the constructor before the first load and rewritten
    ''' on every call to montaDgvLista.
    ''' </summary>
    Private prop As propriedadesLista

    ''' <summary>
    ''' Page size. It is also compared with the number of rows returned to decide whether another
    ''' page may exist.
    ''' </summary>
    Private Const iQTDCont As Integer = 50
    ''' <summary>
    ''' Offset of the most recently fetched page. It is reset to 0 on a full reload and lowered by
    ''' deletes so the next "Mais" does not skip rows.
    ''' </summary>
    Private miContinuacao As Integer = 0

    ''' <summary>
    ''' With bMais False the grid is cleared and reloaded from offset 0. With True the next page is
    ''' appended.
    ''' </summary>
    Public Sub montaDgvLista(ByVal bMais As Boolean)

        Dim iPrimeiro As Integer
        Dim bAtivo As Boolean = False

        Try

            If bMais Then
                ' iPrimeiro is the offset of the page being fetched, e.g. the second "Mais"
                ' click asks from row 100.
                iPrimeiro = miContinuacao + iQTDCont
            Else
                Me.PrLista.LimpaLista()

                miContinuacao = 0
                iPrimeiro = 0
            End If

            prop.primeiro = iPrimeiro
            prop.quantidade = iQTDCont

            ' Fixed ascending order by descricao keeps the offsets of successive pages pointing at
            ' the same sequence of rows.
            Dim listaOrdem(0) As ordem
            listaOrdem(0) = New ordem
            listaOrdem(0).propriedade = "descricao"
            listaOrdem(0).crescente = True
            prop.ordenacao = listaOrdem

            ' A new object replaces the one BtnExcluir filled, so no leftover nroIntItemCreden is
            ' sent with the list request.
            itemCredenciadoWSED = New itemCredenciadoED

            itemCredenciadoLista = ws.lista(itemCredenciadoWSED, prop)
            ' The offset is stored only after the call succeeds. If ws.lista throws, the next
            ' "Mais" asks for the same page again.
            miContinuacao = iPrimeiro

            If Not itemCredenciadoLista Is Nothing Then
                Me.PrLista.AddElemento(itemCredenciadoLista, False)
                ' The footer stays on only for a full page: 50 rows keep it enabled, 37 rows
                ' disable it.
                Me.PrLista.BotaoRodapeEnable = (itemCredenciadoLista.Length = iQTDCont)
            Else
                ' The warning shows on a full load, or if the button was already off. After a "Mais"
                ' click that finds nothing, the button was on, so there is no message.
                If Not bMais OrElse Not Me.PrLista.BotaoRodapeEnable Then
                    PRCAFLIB.CCafGen.goGeral.FunGen.Aviso("Nenhum registro encontrado", Nothing)
                End If

                Me.PrLista.BotaoRodapeEnable = False
            End If

        Catch ex As Exception

            ' Errors are reported here and not rethrown, so the constructor goes on to add buttons
            ' and set permissions.
            goGeral.FunGen.TrataErro("Ocorreu erro ao carregar a lista itens credenciado.", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Order matters: client and prop must exist before the first load. btnCriteriosFiscalizacao
    ''' must be added before habilitaBotoes looks it up. Permissions are set last because they
    ''' depend on the loaded row count.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try

            ws = New ItemCredenciadoRNImplClient(Modulo.GetBind(), Modulo.GetEndpointAddress("ItemCredenciado"))

            ' Session data is attached to the client before any service call is made.
            Modulo.gSubSetaDadosSessao(ws)

            itemCredenciadoWSED = New itemCredenciadoED

            prop = New propriedadesLista

            Me.PrLista.AdicionaMenuItem("btnCriteriosFiscalizacao", "Critérios Fiscalização", True, 40)

            montaDgvLista(False)

            Me.PrLista.AdicionaMenuItem("btnAtualizar", "Atualizar", False, 0)

            'Verificando as permissões.
            habilitaBotoes()

        Catch ex As Exception

            goGeral.FunGen.TrataErro("Ocorreu erro na inicialização do formulário.", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Passes an empty item to the detail form in "I" mode. If CarregaForm returns True, that same
    ''' object is appended to the grid without a reload.
    ''' </summary>
    Private Sub BtnNovo()

        Try

            Dim itemEDReferencia As New itemCredenciadoED

            Dim formDetalhe = New frmItemCredenciado
            formDetalhe.Text = "Novo Item Fiscalização Credenciado"

            If formDetalhe.CarregaForm(itemEDReferencia, "I") Then
                PrLista.AddElemento(itemEDReferencia, True)
                ' The row count may have gone from 0 to 1, which changes the delete and print
                ' buttons.
                habilitaBotoes()
            End If

        Catch ex As Exception

            goGeral.FunGen.TrataErro("Ocorreu erro ao incluir item credenciado.", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Delete and print need at least one row. Delete, new, criteria and edit also depend on
    ''' permission checks against the codes shown.
    ''' </summary>
    Private Sub habilitaBotoes()

        Try

            Dim bTemDados As Boolean = IIf(Me.PrLista.DgvListaNroRegistros > 0, True, False)

            Me.PrLista.ItemMenu("btnExcluir").Enabled = bTemDados And PossuiPerm("CAF", "ITEM-CREDEN", "E")
            Me.PrLista.ItemMenu("btnImprimir").Enabled = bTemDados

            Me.PrLista.ItemMenu("btnNovo").Enabled = PossuiPerm("CAF", "ITEM-CREDEN", "I")
            Me.PrLista.ItemMenu("btnCriteriosFiscalizacao").Enabled = PossuiPerm("CAF", "CRIT-FISC-CRE", "LCI")
            Me.PrLista.ItemMenu("btnEditar").Enabled = PossuiPerm("CAF", "ITEM-CREDEN", "A")

        Catch ex As Exception

            goGeral.FunGen.TrataErro("Ocorreu erro ao habilitar os botões.", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every selected row through the service, one call per row, then removes those rows
    ''' from the grid.
    ''' </summary>
    Private Sub BtnExcluir()

        Dim iResp As DialogResult
        Dim i As Integer

        Dim iTotalIte As Integer

        Try

            If PrLista.LinhasSelecionadas.Count = 0 Then

                goGeral.FunGen.Aviso("Selecione um registro", Nothing)

            Else

                iResp = MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo)

                If iResp = System.Windows.Forms.DialogResult.Yes Then

                    For i = 0 To PrLista.LinhasSelecionadas.Count - 1

                        ' The same itemCredenciadoWSED object is reused for each call, with only
                        ' its id changed. If one call throws, the earlier rows stay deleted on the
                        ' service while the grid keeps all selected rows.
                        itemCredenciadoWSED.nroIntItemCreden = PrLista.Item("nroIntItemCreden", PrLista.LinhaSelecionada(i).Index)
                        itemCredenciadoWSED.nroIntItemCredenSpecified = True
                        ws.exclui(itemCredenciadoWSED)

                    Next

                    goGeral.FunGen.Aviso("Registros excluídos com sucesso!", Nothing)

                    ' The count is taken before removal because LinhasSelecionadas shrinks as rows
                    ' go.
                    iTotalIte = PrLista.LinhasSelecionadas.Count - 1

                    For i = 0 To iTotalIte

                        ' Index 0 is taken each time, relying on each removed row leaving the
                        ' selection.
                        PrLista.RemoveRegistro(PrLista.LinhaSelecionada(0).Index)

                    Next

                    ' Example: after the first page (offset 0), deleting 3 rows gives -3. The next
                    ' "Mais" then asks from row 47, which is where the old row 50 now sits on the
                    ' service.
                    miContinuacao = miContinuacao - (iTotalIte + 1)

                    habilitaBotoes()

                End If

            End If

        Catch ex As Exception

            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir o registro.", ex)

        End Try

    End Sub

    Private Sub BtnCriteriosFiscalizacao()

        Try

            ' Zero rows or several rows both lead to the warning.
            If Me.PrLista.LinhasSelecionadas.Count = 1 Then

                Dim formcrit As frmAssociacaoItemCriterioFiscalizacao

                ' The dialog gets only the id of the selected item.
                formcrit = New frmAssociacaoItemCriterioFiscalizacao(Me.PrLista.Item("nroIntItemCreden", Me.PrLista.LinhaSelecionada()))

                formcrit.ShowDialog()
                formcrit.Dispose()

            Else

                goGeral.FunGen.Aviso("Selecione um item.", Nothing)

            End If

        Catch ex As Exception

            goGeral.FunGen.TrataErro("Ocorreu erro na inicialização do formulario " & vbCrLf & _
                                     "de associação de itens a critérios de fiscalização.", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the item from the selected row's grid columns, opens the detail form in "A" mode
    ''' and, on success, rewrites that row in place.
    ''' </summary>
    Private Sub BtnEditar()

        Try

            Dim itemEDReferencia As New itemCredenciadoED

            itemEDReferencia.nroIntItemCreden = Me.PrLista.Item("nroIntItemCreden", Me.PrLista.LinhaSelecionada())
            itemEDReferencia.nroIntItemCredenSpecified = True

            itemEDReferencia.descricaoTipoCredenciado = Me.PrLista.Item("Tipo Credenciado", Me.PrLista.LinhaSelecionada())
            itemEDReferencia.tpCredenKgid213 = Me.PrLista.Item("tpCredenKgid213", Me.PrLista.LinhaSelecionada())
            itemEDReferencia.tpProfisKgid206 = Me.PrLista.Item("tpProfisKgid206", Me.PrLista.LinhaSelecionada())
            itemEDReferencia.grupo = Me.PrLista.Item("Grupo", Me.PrLista.LinhaSelecionada())
            itemEDReferencia.descricao = Me.PrLista.Item("Item", Me.PrLista.LinhaSelecionada())
            itemEDReferencia.codGddGrupoGenerico = Me.PrLista.Item("codGddGrupoGenerico", Me.PrLista.LinhaSelecionada())

            ' Any text other than "Sim" is sent as "N".
            If Me.PrLista.Item("Homologado", Me.PrLista.LinhaSelecionada()).Equals("Sim") Then
                itemEDReferencia.indHomologacaoCaf = "S"
            Else
                itemEDReferencia.indHomologacaoCaf = "N"
            End If

            ' Any text other than "Ativo" maps to Inativo.
            If Me.PrLista.Item("Situacao", Me.PrLista.LinhaSelecionada()).Equals("Ativo") Then
                itemEDReferencia.tpSituacao = Geral.Situacao.Ativo
            Else
                itemEDReferencia.tpSituacao = Geral.Situacao.Inativo
            End If

            Dim formDetalhe = New frmItemCredenciado

            formDetalhe.Text = "Editar Item Fiscalização Credenciado"

            If formDetalhe.CarregaForm(itemEDReferencia, "A") Then
                PrLista.AtualizaElemento(itemEDReferencia, PrLista.LinhaSelecionada(), True)
            End If

        Catch ex As Exception

            goGeral.FunGen.TrataErro(ex)

        End Try

    End Sub

    Private Sub BtnMais()

        Try

            ' montaDgvLista already catches its own errors, so this handler rarely sees one.
            montaDgvLista(True)

        Catch ex As Exception

            goGeral.FunGen.TrataErro(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the menu button name. A name with no case does nothing.
    ''' </summary>
    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick

        Try

            Select Case texto

                Case "btnNovo"

                    BtnNovo()

                Case "btnEditar"

                    BtnEditar()

                Case "btnExcluir"

                    BtnExcluir()

                Case "btnCriteriosFiscalizacao"

                    BtnCriteriosFiscalizacao()

                Case "btnRodape"

                    BtnMais()

                Case "btnAtualizar"

                    ' Refresh reloads from the first page and resets the paging offset.
                    montaDgvLista(False)

            End Select

        Catch ex As Exception

            goGeral.FunGen.TrataErro(ex)

        End Try

    End Sub
End Class
