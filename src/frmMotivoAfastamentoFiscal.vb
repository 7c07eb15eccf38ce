''' <summary>
''' Modal dialog that creates or edits a record holding a description and an S/N flag saying whether
''' an end date is required. CarregaForm sets the mode from the operation code, fills the controls
''' for "A", shows the dialog, and afterwards copies the saved record back to the caller only when
''' mbOK is set. The OK handler validates the controls, builds a new record from them and calls the
''' service's inclui or altera. It sets mbOK and moMotAfastED before closing, and that is the state
''' CarregaForm reads once the dialog returns.
''' </summary>
Public Class frmMotivoAfastamentoFiscal
    Private msOper As String
    Private mlNroIntMotAfastFiscal As Long
    Private mbOK As Boolean
    Private mbEditar As Boolean
    ''' <summary>
    ''' Holds the record returned by the service on insert, or the record sent on update;
    ''' CarregaForm hands it back through its ByRef parameter.
    ''' </summary>
    Private moMotAfastED As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED

    Public Function CarregaForm(ByRef oMotAfastED As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED, _
                                ByVal bEditar As Boolean, _
                                ByVal sOper As String) As Boolean
        Try
            msOper = sOper
            mbOK = False
            ' Any other operation code skips both branches, so mbEditar keeps its earlier value
            ' (False on a fresh form) and OK only closes the dialog.
            Select Case msOper
                Case "I"
                    mbEditar = True
                    Me.Text = "Novo Motivo de Afastamento de Fiscal"
                Case "A"
                    mbEditar = bEditar
                    mlNroIntMotAfastFiscal = oMotAfastED.nroIntMotAfastFiscal
                    Me.Text = "Altera Motivo de Afastamento de Fiscal [" & mlNroIntMotAfastFiscal & "]"
                    txtDescricao.Text = oMotAfastED.descricao
                    ' A flag other than "S" or "N" leaves neither option checked, so validation
                    ' will demand a choice before saving.
                    If oMotAfastED.indObrigaDthFim = "S" Then
                        optSim.Checked = True
                    ElseIf oMotAfastED.indObrigaDthFim = "N" Then
                        optNao.Checked = True
                    End If
                    If Not mbEditar Then
                        txtDescricao.ReadOnly = True
                        grpDataFimObrig.Enabled = False
                    End If
            End Select
            ' Blocks until the form closes; mbOK becomes True only inside the OK handler after a
            ' successful service call.
            ShowDialog()
            If mbOK Then
                oMotAfastED = moMotAfastED
            End If
            Return mbOK
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim oClient As MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient = Nothing
        Dim oMotAfastED As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED

        Try
            ' In read-only mode OK closes without saving and leaves mbOK False, so the caller gets
            ' False and its record is untouched.
            If Not mbEditar Then
                Me.Close()
                Exit Sub
            End If
            If Not funValidaCampos() Then
                Exit Sub
            End If
            oClient = New MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("MotivoAfastamentoFiscal"))
            oMotAfastED = New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            Modulo.gSubSetaDadosSessao(oClient)

            Select Case msOper
                Case "I"
                    oMotAfastED.descricao = txtDescricao.Text
                    If optSim.Checked Then
                        oMotAfastED.indObrigaDthFim = "S"
                    Else
                        oMotAfastED.indObrigaDthFim = "N"
                    End If
                    ' The caller receives whatever the service returns, including any fields the
                    ' service fills in, rather than the record that was sent.
                    Me.moMotAfastED = oClient.inclui(oMotAfastED)
                    mbOK = True
                    Call goGeral.FunGen.Aviso("Motivo de afastamento de fiscal incluído com sucesso!")
                    Me.Close()
                Case "A"
                    oMotAfastED.descricao = txtDescricao.Text
                    If optSim.Checked Then
                        oMotAfastED.indObrigaDthFim = "S"
                    Else
                        oMotAfastED.indObrigaDthFim = "N"
                    End If
                    oMotAfastED.nroIntMotAfastFiscal = Me.mlNroIntMotAfastFiscal
                    ' The number is flagged as specified so that it is sent with the update
                    ' request.
                    oMotAfastED.nroIntMotAfastFiscalSpecified = True
                    oClient.altera(oMotAfastED)
                    Me.moMotAfastED = oMotAfastED
                    mbOK = True
                    Call goGeral.FunGen.Aviso("Motivo de afastamento de fiscal alterado com sucesso!")
                    Me.Close()
            End Select
        Catch ex As System.Web.Services.Protocols.SoapException
            ' The error is reported and the form stays open, so the user can retry or cancel while
            ' mbOK stays False.
            goGeral.FunGen.TrataErro("Não foi possível " & IIf(msOper = "I", "incluir", "alterar") & " o motivo de afastamento.", ex)
        Catch ex As Exception
            Call goGeral.FunGen.TrataErro("Não foi possível " & IIf(msOper = "I", "incluir", "alterar") & " o motivo de afastamento.", ex)
        Finally
            ' Runs on every exit, including the validation early exit, where oClient is still
            ' Nothing.
            FechaCliente(oClient)
        End Try
    End Sub
    Private Function funValidaCampos() As Boolean
        Try
            ' Trim makes a description of only spaces count as empty.
            If Trim(txtDescricao.Text).Equals("") Then
                goGeral.FunGen.Aviso("Descrição deve ser informada!")
                Return False
            End If
            If Not optSim.Checked And Not optNao.Checked Then
                goGeral.FunGen.Aviso("Data Final Obrigatória deve ser informada!")
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("funValidaCampos.", ex)
        End Try
    End Function
End Class
