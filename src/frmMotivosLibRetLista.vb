' Shows the list of release or retention reasons, chosen by the mode letter given to the
' constructor, and lets the user add, edit or delete them through a web service client. The
' constructor fixes the mode, the permission transaction code, the icon, the caption and the grid
' key column, then loads the list. Menu clicks from the list control go to the new, edit and
' delete handlers, and each one reloads the list when it succeeds. Each reload recomputes which
' buttons are enabled from the row count and the user's permissions. Every service call sets
' session data on the client first and closes the client in a Finally block.
Imports Microsoft.VisualBasic
Imports System

Public Class frmMotivosLibRetLista

    ''' <summary>
    ''' Mode letter, "L" or "R", which selects the service, the key property and the captions
    ''' everywhere in the form. Any other value matches no Case, so no client is created for it.
    ''' </summary>
    Private msMotCRD As String
    ''' <summary>
    ''' Transaction code passed to PossuiPerm in habilitaBotoes. It stays empty unless the mode is
    ''' "L" or "R".
    ''' </summary>
    Private msTrans As String = ""

    ' The icons of imgIcones, made once per run by IconeDaImagem.
    Private Shared maIcones(1) As System.Drawing.Icon

    ''' <summary>
    ''' The mode setup must run before subAtualizaLista, because the load reads msMotCRD and
    ''' habilitaBotoes reads msTrans.
    ''' </summary>
    Public Sub New(ByVal sMotCRD As String)
        MyBase.New()
        Try
            'A chamada InitializeComponent é requerida pelo Windows Form Designer.
            InitializeComponent()

            msMotCRD = sMotCRD

            Select Case msMotCRD
                Case "L"
                    msTrans = "MOT-LIB-CRD"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 0)
                    Me.Text = "Motivos de Liberação"
                    Me.PrLista.Colunas.Item("Motivos").HeaderText = "Motivos de Liberação"
                    ' Rebinds the shared "nroIntMotivo" column to this mode's key property. Delete
                    ' and edit then read the id through one column name whatever the mode.
                    Me.PrLista.Colunas.Item("nroIntMotivo").DataPropertyName = "nroIntMotLiberacaoCrd"
                Case "R"
                    msTrans = "MOT-RET-CRD"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 1)
                    Me.Text = "Motivos de Retenção"
                    Me.PrLista.Colunas.Item("Motivos").HeaderText = "Motivos de Retenção"
                    Me.PrLista.Colunas.Item("nroIntMotivo").DataPropertyName = "nroIntMotRetencaoCrd"
            End Select

            Call subAtualizaLista()
        Catch er As Exception
            ' With any msMotCRD other than "L", including one never set because
            ' InitializeComponent failed, the message names Retenção.
            Throw New Exception("Ocorreu um erro ao iniciar o formulário de motivo de " & IIf(msMotCRD = "L", "Liberação", "Retenção"), er)
        End Try
    End Sub

    Private Sub habilitaBotoes()
        Try
            ' New needs only insert permission "I". Edit and delete also need at least one row
            ' plus "A" or "E", and print needs only rows. With zero rows and all permissions, only
            ' btnNovo is enabled. And does not short-circuit, so PossuiPerm runs even when there
            ' are no rows.
            Dim pbExisteRegistros As Boolean = PrLista.DgvListaNroRegistros > 0
            Me.PrLista.ItemMenu("btnNovo").Enabled = Modulo.PossuiPerm("CAF", msTrans, "I")
            Me.PrLista.ItemMenu("btnEditar").Enabled = pbExisteRegistros And Modulo.PossuiPerm("CAF", msTrans, "A")
            Me.PrLista.ItemMenu("btnExcluir").Enabled = pbExisteRegistros And Modulo.PossuiPerm("CAF", msTrans, "E")
            Me.PrLista.ItemMenu("btnImprimir").Enabled = pbExisteRegistros
        Catch er As Exception
            Throw New Exception("Ocorreu um erro ao habilitar os botões.", er)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one entity per selected row that carries only its key, and sends the whole array in a
    ''' single excluiLista call.
    ''' </summary>
    Private Sub BtnExcluir()
        Try
            Dim sSeq As Integer
            Dim sMsg As String
            Dim iRes As DialogResult

            'Valida seleção
            If PrLista.LinhasSelecionadas.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione um registro.")
                Exit Sub
            End If

            If PrLista.LinhasSelecionadas.Count > 1 Then
                sMsg = "Deseja excluir os registros selecionados?"
            Else
                sMsg = "Deseja excluir o registro selecionado?"
            End If

            iRes = MsgBox(sMsg, MsgBoxStyle.YesNo, My.Application.Info.ProductName)
            If iRes = System.Windows.Forms.DialogResult.Yes Then
                Select Case msMotCRD
                    Case "L"
                        ' Starts as an empty array with upper bound -1, so the loop can grow it
                        ' one slot at a time.
                        Dim aExcluir(-1) As TELLEREN.CrdMotivoLiberacaoWS.crdMotivoLiberacaoED

                        Dim WS As New TELLEREN.CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoLiberacao"))

                        'Cria array de seqs para deletar
                        For sSeq = 0 To PrLista.LinhasSelecionadas.Count - 1
                            ' Grows the array by one each pass while keeping earlier entries.
                            ' Three selected rows end with indices 0 to 2.
                            ReDim Preserve aExcluir(sSeq)
                            aExcluir(sSeq) = New TELLEREN.CrdMotivoLiberacaoWS.crdMotivoLiberacaoED
                            ' The Specified flag must be True for the XML serializer to send the
                            ' integer key. Without it the key is left out of the request.
                            aExcluir(sSeq).nroIntMotLiberacaoCrdSpecified = True
                            ' Reads the id through the column rebound in the constructor, using
                            ' the grid index of the selected row.
                            aExcluir(sSeq).nroIntMotLiberacaoCrd = CInt(PrLista.Item("nroIntMotivo", PrLista.LinhaSelecionada(sSeq).Index))
                        Next

                        Try
                            gSubSetaDadosSessao(WS)

                            'Chamar método de deletar
                            WS.excluiLista(aExcluir)
                        Finally
                            FechaCliente(WS)
                        End Try
                    Case "R"
                        Dim aExcluir(-1) As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED

                        Dim WS As New TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoRetencao"))

                        'Cria array de seqs para deletar
                        For sSeq = 0 To PrLista.LinhasSelecionadas.Count - 1
                            ReDim Preserve aExcluir(sSeq)
                            aExcluir(sSeq) = New TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
                            aExcluir(sSeq).nroIntMotRetencaoCrdSpecified = True
                            aExcluir(sSeq).nroIntMotRetencaoCrd = CInt(PrLista.Item("nroIntMotivo", PrLista.LinhaSelecionada(sSeq).Index))
                        Next

                        Try
                            gSubSetaDadosSessao(WS)

                            'Chamar método de deletar
                            WS.excluiLista(aExcluir)
                        Finally
                            FechaCliente(WS)
                        End Try
                End Select
                ' The selection is counted again here, before subAtualizaLista clears the grid.
                If PrLista.LinhasSelecionadas.Count > 1 Then
                    sMsg = "Registros excluídos com sucesso!"
                Else
                    sMsg = "Registro excluído com sucesso!"
                End If
                goGeral.FunGen.Aviso(sMsg)

                Call subAtualizaLista()
            End If

        Catch ex As Exception
            ' Any failure, including one from excluiLista, is reported, and the list is not
            ' reloaded.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Editing requires exactly one selected row. The mode and that row's id go to
    ''' frmMotivosLibRet.
    ''' </summary>
    Private Sub BtnEditar()
        Try
            'Valida seleção
            If PrLista.LinhasSelecionadas.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione um motivo.")
                Exit Sub
            End If
            'Valida seleção
            If PrLista.LinhasSelecionadas.Count > 1 Then
                goGeral.FunGen.Aviso("Seleciona apenas um motivo para edição.")
                Exit Sub
            End If

            Dim frm As frmMotivosLibRet = New frmMotivosLibRet(msMotCRD, CInt(PrLista.Item("nroIntMotivo", PrLista.LinhaSelecionada)))

            If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Reloads only when the edit dialog returns OK. Cancelling leaves the grid as it
                ' was.
                Call subAtualizaLista(PrLista.LinhaSelecionada)
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir o formulário de edição.", ex)
        End Try
    End Sub

    Private Sub BtnNovo()
        Try
            ' Passing only the mode, with no id, opens the dialog for a new reason.
            Dim frm As frmMotivosLibRet = New frmMotivosLibRet(msMotCRD)
            If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Call subAtualizaLista()
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao abrir o formulário de inclusão.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the grid first, so if the load fails the grid stays empty and the buttons are not
    ''' recomputed.
    ''' </summary>
    Private Sub subAtualizaLista(Optional ByVal IndSel As Integer = 0)
        Try

            Dim nCont As Integer = 0

            PrLista.LimpaLista()

            ' Declared without a type, so they are Object and late bound. One code path can then
            ' call lista on either service's client, which needs Option Strict Off.
            Dim oRN
            Dim oListaED
            Dim oED

            'Definir operação (Lib/Ret)
            Select Case msMotCRD
                Case "L"
                    oRN = New TELLEREN.CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoLiberacao"))
                    oListaED = New TELLEREN.CrdMotivoLiberacaoWS.propriedadesLista
                    oED = New TELLEREN.CrdMotivoLiberacaoWS.crdMotivoLiberacaoED
                Case "R"
                    oRN = New TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoRetencao"))
                    oListaED = New TELLEREN.CrdMotivoRetencaoWS.propriedadesLista
                    oED = New TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
            End Select

            Dim oListaRet() As Object
            Try
                'Seta dados da sessão
                gSubSetaDadosSessao(oRN)

                ' Passes the new, unfilled entity and list properties made for the current mode.
                oListaRet = oRN.lista(oED, oListaED)
            Finally
                FechaCliente(oRN)
            End Try

            ' A Nothing result shows a notice instead of rows. habilitaBotoes still runs, so edit,
            ' delete and print become disabled.
            If Not oListaRet Is Nothing Then
                PrLista.AddElemento(oListaRet, False)
            Else
                goGeral.FunGen.Aviso("Nenhum resultado encontrado")
            End If

            Call habilitaBotoes()
        Catch er As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na atualização da lista de motivos de " & IIf(msMotCRD = "L", "Liberação", "Retenção"), er)
        End Try
    End Sub

    ''' <summary>
    ''' Only the three keys below are handled here. Any other menu key, such as btnImprimir, does
    ''' nothing in this handler. Each handler catches its own errors, so this Catch sees only what
    ''' escapes them.
    ''' </summary>
    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo"
                    Call BtnNovo()
                Case "btnEditar"
                    Call BtnEditar()
                Case "btnExcluir"
                    Call BtnExcluir()
            End Select
        Catch ex As Exception
            goGeral.FunGen.TrataErro(ex)
        End Try
    End Sub

End Class
