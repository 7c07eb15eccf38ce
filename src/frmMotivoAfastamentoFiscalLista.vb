''' <summary>
''' Lists the fiscal absence reasons returned by a web service in the PrLista grid and drives
''' insert, edit, delete and refresh through that grid's menu. The constructor reads permissions,
''' creates the service client, adds the refresh item and loads the list. Menu clicks arrive in
''' PrLista_MenuClick, which dispatches to one routine per button. The ws client and the prop list
''' properties are shared by the routines, and prop is recreated by subAtualizaLista before
''' montaDgvLista passes it to ws.lista. After a load, habilitaBotoes recomputes which buttons are
''' active from the row count and the user's permissions.
''' </summary>
Public Class frmMotivoAfastamentoFiscalLista
    Private mbEditar As Boolean
    Dim ws As MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient
    Dim MotivoAfastWSED As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
    Dim MotivoAfastLista() As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
    Dim prop As MotivoAfastamentoFiscalWS.propriedadesLista

    Public Sub New()
        ' The "A" permission decides whether the edit button is titled Editar or Detalhes, and it
        ' is passed to the edit form as its editable flag.
        mbEditar = PossuiPerm("CAF", "MOT-AFA-FISCAL", "A")

        ' Esta chamada é necessária pelo Windows Form Designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        PrLista.LimpaLista()

        ' The client must exist before subAtualizaLista runs, because montaDgvLista calls ws.lista
        ' on it.
        ws = New MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient(GetBind, GetEndpointAddress("MotivoAfastamentoFiscal"))
        gSubSetaDadosSessao(ws)
        PrLista.AdicionaMenuItem("btnAtualizar", "Atualizar", False, 0)

        habilitaBotoes()
        subAtualizaLista()

    End Sub

    Private Sub habilitaBotoes()
        Try
            ' With zero rows, edit, delete and print are disabled; one or more rows enables them.
            Dim AreAnyItensLista As Boolean = IIf(PrLista.DgvListaNroRegistros > 0, True, False)
            PrLista.ItemMenu("btnNovo").Enabled = PossuiPerm("CAF", "MOT-AFA-FISCAL", "I")
            PrLista.ItemMenu("btnEditar").Enabled = AreAnyItensLista
            ' Delete needs both at least one row and the "E" permission; new depends only on the
            ' "I" permission.
            PrLista.ItemMenu("btnExcluir").Enabled = AreAnyItensLista And PossuiPerm("CAF", "MOT-AFA-FISCAL", "E")
            PrLista.ItemMenu("btnImprimir").Enabled = AreAnyItensLista
            If mbEditar Then
                PrLista.ItemMenu("btnEditar").Titulo = "Editar"
            Else
                PrLista.ItemMenu("btnEditar").Titulo = "Detalhes"
            End If
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na habilitação dos botões.", ex)
        End Try
    End Sub

    'Popula o dgv com a lista de motivos de afastamento de fiscal retornada pelo serviço
    Public Sub montaDgvLista()
        Try
            PrLista.BotaoRodapeEnable = False
            Dim ED As New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            ' An empty ED is sent with prop, so no filter fields are set; if the service returns
            ' Nothing, the grid is left unchanged.
            MotivoAfastLista = ws.lista(ED, prop)
            If MotivoAfastLista IsNot Nothing Then
                PrLista.AddElemento(MotivoAfastLista, False)
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro ao carregar a lista de motivos de afastamento.", ex)
        End Try
    End Sub

    Private Sub BtnExcluir()
        Try
            If PrLista.LinhasSelecionadas.Count = 0 Then
                MsgBox("Selecione um registro.")
            Else
                Dim Msg As String
                If PrLista.LinhasSelecionadas.Count > 1 Then
                    Msg = "Deseja excluir os registros selecionados?"
                Else
                    Msg = "Deseja excluir o registro selecionado?"
                End If

                Dim result As DialogResult = MsgBox(Msg, MsgBoxStyle.YesNo)
                If result = DialogResult.Yes Then
                    Dim ED() As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
                    Dim i As Integer
                    ' The array grows by one slot per selected row, so three selected rows give
                    ' ED(0) to ED(2), each carrying only its key.
                    For i = 0 To PrLista.LinhasSelecionadas.Count - 1
                        ReDim Preserve ED(i)
                        ED(i) = New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
                        ED(i).nroIntMotAfastFiscalSpecified = True
                        ED(i).nroIntMotAfastFiscal = PrLista.Item("nroIntMotAfastFiscal", PrLista.LinhaSelecionada(i).Index)
                    Next
                    ' All keys go in one call; if it throws, the catch runs before any grid row is
                    ' removed.
                    ws.excluiLista(ED)

                    'Mudei a mensagem deixando bem claro se foram excluídos 1 ou N registros
                    If PrLista.LinhasSelecionadas.Count > 1 Then
                        Msg = "Registros excluídos com sucesso!"
                        ' The loop bound is read once, and each pass removes the current first
                        ' selected row, so with three selected rows all three are removed.
                        For i = 0 To PrLista.LinhasSelecionadas.Count - 1
                            PrLista.RemoveRegistro(PrLista.LinhasSelecionadas(0).Index)
                        Next
                    Else
                        Msg = "Registro excluído com sucesso!"
                        PrLista.RemoveRegistro(PrLista.LinhaSelecionada)
                    End If

                    MsgBox(Msg)
                End If
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro.", ex)
        End Try
    End Sub

    Private Sub BtnEditar()
        Try
            MotivoAfastWSED = New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            ' Values are read by grid column header, so renaming a column breaks this mapping.
            MotivoAfastWSED.descricao = PrLista.Item("Descrição", PrLista.LinhaSelecionada)
            MotivoAfastWSED.nroIntMotAfastFiscal = PrLista.Item("nroIntMotAfastFiscal", PrLista.LinhaSelecionada)
            ' The grid shows "Sim"; any other text is stored as "N".
            MotivoAfastWSED.indObrigaDthFim = IIf(PrLista.Item("Data Final Obrigatória", PrLista.LinhaSelecionada).Equals("Sim"), "S", "N")
            Dim frmCadastro As New frmMotivoAfastamentoFiscal

            ' The grid row is updated in place only when CarregaForm returns True.
            If frmCadastro.CarregaForm(MotivoAfastWSED, mbEditar, "A") Then
                PrLista.AtualizaElemento(MotivoAfastWSED, PrLista.LinhaSelecionada, True)
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na inicialização do formulario de edição de motivos de afastamento de fiscal.", ex)
        End Try
    End Sub

    Private Sub BtnNovo()
        Try
            Dim frmCadastro As New frmMotivoAfastamentoFiscal
            MotivoAfastWSED = New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            ' Insertion always opens the form as editable in mode "I", and the filled ED is
            ' appended to the grid only on success.
            If frmCadastro.CarregaForm(MotivoAfastWSED, True, "I") Then
                PrLista.AddElemento(MotivoAfastWSED, False)
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na inicialização do formulario de inclusão de motivos de afastamento de fiscal.", ex)
        End Try
    End Sub

    Private Sub subAtualizaLista()
        Try
            MotivoAfastWSED = New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            ' The list properties are recreated on every refresh.
            prop = New MotivoAfastamentoFiscalWS.propriedadesLista
            montaDgvLista()
            habilitaBotoes()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na atualização da lista de motivos de afastamento de fiscal.", ex)
        End Try
    End Sub

    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo"
                    BtnNovo()
                Case "btnEditar"
                    BtnEditar()
                Case "btnExcluir"
                    BtnExcluir()
                Case "btnAtualizar"
                    ' The grid is cleared first because montaDgvLista appends rows.
                    PrLista.LimpaLista()
                    subAtualizaLista()
            End Select
        Catch ex As Exception
            ' Errors from the dispatch itself go to a different error handler than the one the
            ' individual routines use.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class
