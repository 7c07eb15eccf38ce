' Lists the reasons for cancelling an inspection and lets the user add, edit or delete them from
' the list control's menu. The constructor fills the grid through subAtualizaLista, and every menu
' click is routed by key to BtnNovo, BtnEditar or BtnExcluir. Button states are recomputed by
' habilitaBotoes from the login, the permissions and the grid's row count. Option Strict Off lets
' grid cell values, read as Object, be assigned straight to typed fields.
Option Strict Off
Option Explicit On

Public Class frmMotivoCancelamentoLista
    ''' <summary>
    ''' Computed once when the form is created, so later permission changes are not seen. Because
    ''' And does not short-circuit, PossuiPerm runs even when nobody is logged in.
    ''' </summary>
    Dim mbEditar As Boolean = Logado() And PossuiPerm("CAF", "MOT-CAN-FISC", "A")


    Public Sub New()

        InitializeComponent()

        Try

            ' Sets the buttons before any rows exist. subAtualizaLista calls this again after
            ' loading.
            habilitaBotoes()
            subAtualizaLista()

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub


    Private Sub habilitaBotoes()

        Try
            Dim temRegs As Boolean = False
            ' Delete needs at least one row and a login, for example 3 rows and logged in gives
            ' True.
            temRegs = Me.PrLista.DgvListaNroRegistros > 0 And Logado()

            Me.PrLista.ItemMenu("btnNovo").Enabled = Logado() And PossuiPerm("CAF", "MOT-CAN-FISC", "I")
            Me.PrLista.ItemMenu("btnExcluir").Enabled = temRegs And PossuiPerm("CAF", "MOT-CAN-FISC", "E")
            ' Print depends only on the row count, not on login or permission.
            Me.PrLista.ItemMenu("btnImprimir").Enabled = Me.PrLista.DgvListaNroRegistros > 0

            ' Edit is enabled whenever rows exist. The edit permission only changes its caption
            ' between Editar and Detalhes.
            If (mbEditar) Then
                Me.PrLista.ItemMenu("btnEditar").Titulo = "Editar"
                Me.PrLista.ItemMenu("btnEditar").Enabled = Me.PrLista.DgvListaNroRegistros > 0
            Else
                Me.PrLista.ItemMenu("btnEditar").Titulo = "Detalhes"
                Me.PrLista.ItemMenu("btnEditar").Enabled = Me.PrLista.DgvListaNroRegistros > 0
            End If

        Catch ex As Exception

            goGeral.FunGen.TrataErro("Erro ao habilitar os botões.", ex)
        End Try
    End Sub

    Private Sub BtnExcluir()

        Try
            If Me.PrLista.LinhasSelecionadas.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione um registro.")
            Else

                Dim result As DialogResult = MsgBox("Deseja excluir o registro selecionado?", MsgBoxStyle.YesNo)


                If result = Windows.Forms.DialogResult.Yes Then
                    Dim clsRN As New MotivoCancFiscalizacaoRN
                    Dim obj As MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
                    Dim i As Integer
                    ' The loop count is fixed before any row is removed. Each pass deletes the
                    ' record at the first selected index through the business layer, then drops
                    ' that grid row.
                    For i = 0 To Me.PrLista.LinhasSelecionadas.Count - 1
                        obj = New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
                        obj.nroIntMotCancFiscaliz = Me.PrLista.Item("NroIntMotCancFiscaliz", Me.PrLista.LinhasSelecionadas(0).Index)
                        obj.nroIntMotCancFiscalizSpecified = True
                        clsRN.exclui(obj)
                        Me.PrLista.RemoveRegistro(Me.PrLista.LinhasSelecionadas(0).Index)
                    Next
                    goGeral.FunGen.Aviso("Registros excluídos com sucesso!")
                End If
            End If


        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro.", ex)

        End Try
    End Sub

    Private Sub BtnEditar()
        Try

            ' carrega form de edição
            If Not (mbEditar) Then
                ' Without edit permission, only the selected row's description and number are
                ' copied into a record for a form in "D" mode.
                Dim objED As New MotivoCancFiscalizacaoED
                objED.Descricao = Me.PrLista.Item("Descrição", Me.PrLista.LinhaSelecionada())
                objED.NroIntMotCancFiscaliz = Me.PrLista.Item("NroIntMotCancFiscaliz", Me.PrLista.LinhaSelecionada())

                Dim form As New frmMotivoCancelamentoFiscalizacao("D", objED)

            Else

                Dim obj As New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
                obj.descricao = Me.PrLista.Item("Descrição", Me.PrLista.LinhaSelecionada())
                obj.nroIntMotCancFiscaliz = Me.PrLista.Item("NroIntMotCancFiscaliz", Me.PrLista.LinhaSelecionada())
                Dim form As New frmMotivoCancelamentoFiscalizacao

                ' The grid row is replaced with obj only when CarregaForm returns True. Otherwise
                ' the row is left unchanged.
                If form.CarregaForm(obj, "A") Then
                    Me.PrLista.AtualizaElemento(obj, Me.PrLista.LinhaSelecionada(), True)
                End If
            End If


        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na inicialização do formulario de edição de motivos de cancelamento de fiscalização.", ex)
        End Try
    End Sub
    Private Sub BtnNovo()
        Try

            ' carrega form de edição
            Dim obj As New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
            Dim form As New frmMotivoCancelamentoFiscalizacao
            ' The new record is appended only when CarregaForm returns True, after the form has
            ' filled obj.
            If form.CarregaForm(obj, "I") Then
                Me.PrLista.AddElemento(obj, False)
                ' The new row may be the first: Edit and Delete follow the row count.
                habilitaBotoes()
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na inicialização do formulario de inclusão de motivos de cancelamento de fiscalização.", ex)
        End Try
    End Sub
    Private Sub subAtualizaLista()
        Try


            ' Clears the grid first, so a failed or empty load leaves an empty list rather than
            ' stale rows.
            Me.PrLista.LimpaLista()
            Dim ct As Integer = 0
            Dim clsRN As New MotivoCancFiscalizacaoRN

            Dim objLista() As MotivoCancFiscalizacaoED = clsRN.ListaMotivosCancFiscalizacao
            ' A Nothing or zero-length result adds no rows.
            If objLista IsNot Nothing AndAlso objLista.Length > 0 Then

                Me.PrLista.AddElemento(objLista, False)
            End If
            ' Runs after the load whether or not rows came back, so the buttons match the new
            ' count.
            habilitaBotoes()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro na atualização da lista.", ex)
        End Try
    End Sub

    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try


            ' Keys not matched here, such as btnImprimir, are ignored by this handler.
            Select Case texto

                Case "btnNovo"
                    Call BtnNovo()
                Case "btnEditar"
                    Call BtnEditar()
                Case "btnExcluir"
                    Call BtnExcluir()
            End Select
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class
