' Shows the registered referral observations in a list grid and lets the user create, view, edit
' or delete them. The constructor enables each menu button from the user's permissions and then
' fills the grid through the ObsEncaminhamento web service client. Menu clicks open
' frmObservacaoEncaminhamento in a mode letter and update the grid only when that form reports
' success. Every service client gets session data from gSubSetaDadosSessao before its first call.
Imports TELLEREN.ObsEncaminhamentoWS
Imports TELLEREN.Modulo
Public Class frmListaObservacaoEncaminhamento

    'Objetivo      : Carrega a lista de Observações de Encaminhamento
    'Parametro     : Nao ha
    'Retorno       : Nao ha
    Private Sub ListarObs()
        Try
            Using objWS As New ObsEncaminhamentoRNImplClient(GetBind, GetEndpointAddress("ObsEncaminhamento"))
                ' Session data must be set on the client before lista is called.
                gSubSetaDadosSessao(objWS)
                Dim objObsEncaminhamentoED As New ObsEncaminhamentoWS.obsEncaminhamentoED
                Dim objListas As New propriedadesLista
                ' An empty obsEncaminhamentoED and a new propriedadesLista are sent as the query
                ' arguments.
                Dim obsEncaminhamentoColls As ObsEncaminhamentoWS.obsEncaminhamentoED() = objWS.lista(objObsEncaminhamentoED, objListas)

                ' A Nothing or zero-length result skips AddElemento, but AjustaColunas still runs
                ' on the grid.
                If Not obsEncaminhamentoColls Is Nothing Then
                    If obsEncaminhamentoColls.Length > 0 Then
                        PrListaObsEncaminhamento.AddElemento(obsEncaminhamentoColls, True)
                    End If
                End If
                PrListaObsEncaminhamento.AjustaColunas()

            End Using
        Catch ex As Exception
            ' The original exception is kept as the inner exception, and the constructor wraps it
            ' again.
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        'Adiciona qualquer inicialização após a chamada InitializeComponent().
        Try
            With PrListaObsEncaminhamento
                ' The permission letters I, C, A and E for module CAF and resource OBS-ENC match
                ' the modes later passed to CarregaForm.
                .ItemMenu("btnNovo").TemPermissao = goGeral.PossuiPerm("CAF", "OBS-ENC", "I")
                .ItemMenu("btnDetalhes").TemPermissao = goGeral.PossuiPerm("CAF", "OBS-ENC", "C")
                .ItemMenu("btnEditar").TemPermissao = goGeral.PossuiPerm("CAF", "OBS-ENC", "A")
                .ItemMenu("btnExcluir").TemPermissao = goGeral.PossuiPerm("CAF", "OBS-ENC", "E")
            End With
            ' Permissions are set before loading, and any load failure escapes New, so the form is
            ' not created.
            ListarObs()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    Private Sub PrListaObsEncaminhamento_MenuClick(ByRef texto As String) Handles PrListaObsEncaminhamento.MenuClick
        Try

            Dim objObs As New ObsEncaminhamentoWS.obsEncaminhamentoED
            Dim formObs As New frmObservacaoEncaminhamento

            ' When a row is selected, objObs becomes that record, even for btnNovo; otherwise it
            ' stays a blank record.
            If PrListaObsEncaminhamento.ItemEDSelecionado IsNot Nothing Then
                objObs = PrListaObsEncaminhamento.ItemED(PrListaObsEncaminhamento.LinhaSelecionada)
            End If

            Select Case texto

                Case "btnNovo"
                    ' The new record is added to the grid only when the detail form returns True.
                    If formObs.CarregaForm(objObs, "I") Then
                        PrListaObsEncaminhamento.AddElemento(objObs, True)
                    End If

                Case "btnDetalhes"
                    formObs.CarregaForm(objObs, "C")

                Case "btnEditar"
                    ' Editing reads the record from the Tag of the first selected row.
                    objObs = PrListaObsEncaminhamento.LinhaSelecionada(0).Tag
                    If formObs.CarregaForm(objObs, "A") Then
                        PrListaObsEncaminhamento.AtualizaElemento(objObs, PrListaObsEncaminhamento.LinhaSelecionada, True)
                    End If
                Case "btnExcluir"
                    If PrListaObsEncaminhamento.ItemEDSelecionado IsNot Nothing Then
                        ' DefaultButton2 makes No the default answer.
                        If MsgBox("Deseja excluir a observação selecionado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            Using objWS As New TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImplClient(GetBind, GetEndpointAddress("ObsEncaminhamento"))
                                gSubSetaDadosSessao(objWS)
                                objObs.nroIntObsEncaminhamento = CType(PrListaObsEncaminhamento.ItemED(PrListaObsEncaminhamento.LinhaSelecionada), TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED).nroIntObsEncaminhamento
                                ' The Specified flag is set so the key is included when the record
                                ' is serialized for the service.
                                objObs.nroIntObsEncaminhamentoSpecified = True
                                objWS.exclui(objObs)
                                ' The row is removed only if exclui returns without throwing.
                                PrListaObsEncaminhamento.RemoveRegistro(PrListaObsEncaminhamento.LinhaSelecionada)
                            End Using
                        End If
                    Else
                        goGeral.FunGen.Aviso("Selecione um item na lista.")
                    End If

            End Select

        Catch ex As Exception
            ' TrataErro handles errors here so they do not leave the event handler.
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class
