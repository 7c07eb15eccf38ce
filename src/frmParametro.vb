' Shows a parameter record for viewing or editing and saves edits through the Parametro web
' service. CarregaForm clones the caller's object into oParametroED, fills the controls according
' to the action and shows the form. The OK handler validates, copies the control values into the
' clone, calls altera and sets bIncluiuRegistro before closing. After ShowForm returns, that flag
' decides whether the caller's reference is replaced and what CarregaForm returns.
Imports PRD1LibNET

Public Class frmParametro

    ''' <summary>
    ''' Set to True only after altera returns without error; CarregaForm reads it to decide its
    ''' result.
    ''' </summary>
    Private bIncluiuRegistro As Boolean = False
    Private oParametroED As ParametroWS.parametroED
    Private sFuncao As String = String.Empty

    Public Function CarregaForm(ByRef oParametro As ParametroWS.parametroED, ByVal sAcao As String) As Boolean
        Try
            sFuncao = sAcao
            ' The form edits a copy, so a failed save leaves the caller's object as it was.
            oParametroED = New ParametroWS.parametroED
            CFunGen.ClonarObjeto(oParametroED, oParametro)
            ' Only "A" (edit) and "C" (read-only detail) show the form; any other action returns
            ' False without displaying anything.
            Select Case sFuncao
                Case "A", "C"
                    txtDescricao.Text = oParametroED.descricao
                    If sFuncao = "A" Then
                        Me.Text = "Editar Parâmetro"
                    ElseIf sFuncao = "C" Then
                        Me.Text = "Detalhe Parâmetro"
                        txtValor.ReadOnly = True
                        txtDescricao.ReadOnly = True
                        Me.cboValor.ReadOnly = True
                        Me.btnOk.ReadOnly = True
                    End If
                    ' Parameter number 4 is edited through the combo instead of the text box, and
                    ' whichever control is visible is the one Valida checks and btnOk saves from.
                    If oParametro.nroIntParametro = 4 Then
                        txtValor.Visible = False
                        cboValor.Visible = True
                        cboValor.Value = oParametro.valor
                    Else
                        txtValor.Text = oParametroED.valor
                    End If

                    goGeral.ShowForm(Me, True)
            End Select

            ' The ByRef argument is swapped for the edited clone only when the save succeeded.
            If bIncluiuRegistro Then
                oParametro = oParametroED
            End If

            Return bIncluiuRegistro

        Catch ex As Exception
            CFunGen.TrataErro(ex)
            Return False
        End Try
    End Function


    Private Sub btnOk_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.OKClick

        Try
            ' Reset first so a failed validation or service error leaves the flag False.
            bIncluiuRegistro = False
            If Valida() Then
                Using rn As New ParametroWS.ParametroRNImplClient(GetBind, GetEndpointAddress("Parametro"))

                    gSubSetaDadosSessao(rn)

                    If txtValor.Visible Then
                        oParametroED.valor = txtValor.Text
                        oParametroED.valorSpecified = True

                    ElseIf cboValor.Visible Then
                        oParametroED.valor = cboValor.Value
                        oParametroED.valorSpecified = True
                    End If
                    oParametroED.descricao = txtDescricao.Text.Trim

                    rn.altera(oParametroED)

                    goGeral.FunGen.Aviso("Parâmetro alterada com sucesso.", Nothing)
                    ' Reached only if altera did not throw; on an exception the form stays open
                    ' and the flag stays False.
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
            If txtValor.Visible Then
                If txtValor.Text = String.Empty Then
                    goGeral.FunGen.Aviso("Campo Valor é obrigatório.", txtValor)
                    Return False
                End If
            ElseIf cboValor.Visible Then
                If cboValor.Value = Nothing Then
                    goGeral.FunGen.Aviso("Campo Valor é obrigatório.", Me.cboValor)
                    Return False
                End If
            End If

            If txtDescricao.Text.Trim = String.Empty Then
                goGeral.FunGen.Aviso("Campo descrição é obrigatório.", txtDescricao)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Wraps and rethrows so the caller's handler reports the error.
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

End Class
