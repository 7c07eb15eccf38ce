' A modal dialog that adds, edits or only displays one observation record, saving it through a web
' service client. CarregaForm clones the caller's record, fills the controls in the "A" and "C"
' modes, and shows the form modally. After the form closes, it returns the saved record only if
' the OK handler set the success flag. The OK handler validates the input, copies the combo index
' and the trimmed text into the working record, calls inclui or altera, then closes the form.
Imports TELLEREN.Modulo
Imports PRD1LibNET

Public Class frmObservacaoEncaminhamento

    ''' <summary>
    ''' Set to True only after a service call completes without an exception. CarregaForm reads it
    ''' once the modal ShowForm returns.
    ''' </summary>
    Private bIncluiuRegistro As Boolean = False
    Private oObsEncaminhamentoED As ObsEncaminhamentoWS.obsEncaminhamentoED
    Private sFuncao As String = String.Empty

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        PreencheComboSituacao()

    End Sub
    Private Sub PreencheComboSituacao()
        ' The combo index is also the stored situation code: 0 is the blank entry, 1 is Ativo and
        ' 2 is Inativo. Valida rejects 0, and the OK handler saves SelectedIndex as is.
        cboSituacao.AddItem(String.Empty, 0)
        cboSituacao.AddItem(System.Enum.GetName(GetType(Geral.Situacao), Geral.Situacao.Ativo), 1)
        cboSituacao.AddItem(System.Enum.GetName(GetType(Geral.Situacao), Geral.Situacao.Inativo), 2)
    End Sub
    Public Function CarregaForm(ByRef oObsEncaminhamento As ObsEncaminhamentoWS.obsEncaminhamentoED, ByVal sAcao As String) As Boolean
        Try

            sFuncao = sAcao
            oObsEncaminhamentoED = New ObsEncaminhamentoWS.obsEncaminhamentoED
            ' Working on a clone leaves the caller's object untouched when the user cancels or the
            ' save fails.
            CFunGen.ClonarObjeto(oObsEncaminhamentoED, oObsEncaminhamento)

            Select Case sFuncao
                Case "I"
                    ' In insert mode the clone is dropped and an empty record is filled in
                    ' instead.
                    oObsEncaminhamentoED = New ObsEncaminhamentoWS.obsEncaminhamentoED
                    Me.Text = "Nova Observação Encaminhamento"
                    goGeral.ShowForm(Me, True)

                Case "A", "C"

                    ' The stored code is used directly as the combo index, so a tpSituacao of 2
                    ' selects Inativo.
                    cboSituacao.SelectedIndex = oObsEncaminhamentoED.tpSituacao
                    txtDescricao.Text = oObsEncaminhamentoED.descricao

                    If sFuncao = "A" Then

                        Me.Text = "Editar Observação Encaminhamento"

                    ElseIf sFuncao = "C" Then

                        Me.Text = "Detalhe Observação Encaminhamento"

                        cboSituacao.ReadOnly = True
                        txtDescricao.ReadOnly = True

                        btnOk.ReadOnly = True

                    End If

                    goGeral.ShowForm(Me, True)

            End Select

            ' The ByRef argument is replaced only on success. In "I" mode it receives the record
            ' returned by inclui.
            If bIncluiuRegistro Then
                oObsEncaminhamento = oObsEncaminhamentoED
            End If

            Return bIncluiuRegistro

        Catch ex As Exception

            CFunGen.TrataErro(ex)

            Return False

        End Try
    End Function
    Private Sub btnOk_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.OKClick

        Try
            bIncluiuRegistro = False

            If Me.Valida() Then

                Using oObsEncaminhamentoWS As New ObsEncaminhamentoWS.ObsEncaminhamentoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("ObsEncaminhamento"))

                    gSubSetaDadosSessao(oObsEncaminhamentoWS)

                    oObsEncaminhamentoED.tpSituacao = cboSituacao.SelectedIndex
                    oObsEncaminhamentoED.tpSituacaoSpecified = True
                    oObsEncaminhamentoED.descricao = txtDescricao.Text.Trim

                    If sFuncao = "I" Then

                        oObsEncaminhamentoED = oObsEncaminhamentoWS.inclui(oObsEncaminhamentoED)

                        goGeral.FunGen.Aviso("Observação incluída com sucesso.", Nothing)

                    ElseIf sFuncao = "A" Then

                        oObsEncaminhamentoWS.altera(oObsEncaminhamentoED)

                        goGeral.FunGen.Aviso("Observação alterada com sucesso.", Nothing)

                    End If

                    ' If inclui or altera throws, this line is skipped, so the flag stays False
                    ' and the form stays open.
                    bIncluiuRegistro = True

                    Me.Close()

                End Using

            End If

        Catch ex As Exception

            CFunGen.TrataErro(ex)

        End Try

    End Sub
    Private Function Valida() As Boolean

        Try

            ' Both -1 (no selection) and 0 (the blank entry) fail.
            If cboSituacao.SelectedIndex <= 0 Then
                goGeral.FunGen.Aviso("Campo Situação é obrigatório.", cboSituacao)
                Return False

            ElseIf txtDescricao.Text.Trim = String.Empty Then
                goGeral.FunGen.Aviso("Campo descrição é obrigatório.", txtDescricao)
                Return False

            End If

            Return True

        Catch ex As Exception

            ' The wrapped exception reaches the OK handler's catch, which reports it through
            ' TrataErro.
            Throw New Exception(ex.Message, ex)

        End Try
    End Function
End Class
