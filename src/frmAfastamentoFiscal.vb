' A Windows Forms dialog that creates, changes, cancels or shows one fiscal leave record through
' the AfastamentoFiscal web service. Each constructor sets the one-letter mode in msFuncao, fills
' the fields and loads the motive combo from the MotivoAfastamentoFiscal service. OK validates the
' fields, builds an afastamentoFiscalED and calls inclui, altera or cancelaAfastamento according
' to that mode. A successful call sets mbOK, and FormClosed turns mbOK into the DialogResult the
' caller reads.
Imports PRD1LibNET.prStrings
Imports System.ServiceModel

Public Class frmAfastamentoFiscal

#Region "Private Variables"

    ''' <summary>
    ''' Mode code: "I" or "C" comes from the integer constructor, "A" or "D" from the record
    ''' constructor, and every Select Case in the form branches on it.
    ''' </summary>
    Private msFuncao As String
    ''' <summary>
    ''' Only set True after a service call succeeds, so closing the form any other way reports
    ''' Cancel.
    ''' </summary>
    Private mbOK As Boolean = False

    Private miNroIntFiscal As Integer = 0
    ''' <summary>
    ''' In mode "C" this is the integer passed to the constructor; in "A" and "D" it comes from the
    ''' record; it is sent as nroIntAfastFiscal.
    ''' </summary>
    Private miNroIntAfast As Integer = 0
    Private miNroIntMotivoAfast As Integer = 0
    ''' <summary>
    ''' Assigned only by the record constructor; subCarregaComboMotivo reads its motive whenever the
    ''' mode is not "I".
    ''' </summary>
    Private moAfastEDWS As AfastamentoFiscalWS.afastamentoFiscalED

#End Region

#Region "Overloaded New"

    ''' <summary>
    ''' iNroInt means the inspector key in mode "I" and the leave key in mode "C"; any other code
    ''' leaves the panels as designed.
    ''' </summary>
    Sub New(ByVal sFuncao As String, ByVal iNroInt As Integer)

        Try
            InitializeComponent()

            msFuncao = sFuncao

            Select Case msFuncao
                Case "I"

                    miNroIntFiscal = iNroInt
                    Me.Text = "Novo Afastamento de Fiscal"
                    pnlIncluir.Visible = True
                    pnlCancelar.Visible = False
                    pnlDetalhes.Visible = False
                    ' Runs after msFuncao is set, because subCarregaComboMotivo calls Equals on
                    ' it; in mode "I" no motive is preselected.
                    subCarregaComboMotivo()

                Case "C"

                    miNroIntAfast = iNroInt
                    Me.Text = "Cancelamento de Afastamento de Fiscal"
                    txtMotivo.ReadOnly = False
                    ' The cancel panel takes the include panel's place so it fits inside the fixed
                    ' height set below.
                    pnlCancelar.Location = pnlIncluir.Location
                    pnlCancelar.Visible = True
                    pnlIncluir.Visible = False
                    pnlDetalhes.Visible = False

            End Select

            Me.Height = 121

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

#End Region

#Region "New"

    ''' <summary>
    ''' Used for modes "A" and "D" with an existing record; the motive combo is disabled, so only
    ''' the end date can be changed.
    ''' </summary>
    Sub New(ByVal sFuncao As String, ByVal oAfastEDWS As AfastamentoFiscalWS.afastamentoFiscalED)

        Try
            InitializeComponent()

            msFuncao = sFuncao
            Me.moAfastEDWS = oAfastEDWS

            ' Loaded before txtFim is filled, because binding the combo fires
            ' SelectedIndexChanged, which may clear txtFim.
            subCarregaComboMotivo()
            cmbMotivo.Enabled = False

            txtInicio.ReadOnly = True
            With moAfastEDWS
                miNroIntAfast = .nroIntAfastFiscal
                ' OKClick sends miNroIntFiscal with the change; it is the record's inspector here.
                miNroIntFiscal = .nroIntFiscal
                txtInicio.Text = .dthInicio.ToString("dd/MM/yyyy")
                ' When no end date was specified, txtFim stays blank.
                If .dthFimSpecified Then
                    txtFim.Text = .dthFim.ToString("dd/MM/yyyy")
                End If
                txtMotivo.ReadOnly = True
                txtMotivo.Text = .motivoCancelamento
                txtSituacao.Text = funSituacaoAfastamento(.tpSituacao)
                ' Applies the same "S" test as the combo handler, shown in the read-only option
                ' buttons.
                If .motivoAfastamentoFiscalED.indObrigaDthFim.Equals("S") Then
                    optSim.Checked = True
                Else
                    optNao.Checked = True
                End If
            End With

            Select Case msFuncao

                Case "A"
                    Me.Text = "Alteração de Afastamento de Fiscal"

                Case "D"
                    Me.Text = "Detalhes de Afastamento de Fiscal"
                    ' With fields and the OK bar read-only, OK only closes the form.
                    txtFim.ReadOnly = True
                    PrOkCancelarAjuda1.ReadOnly = True

            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

#End Region

#Region "Form Closed"

    ''' <summary>
    ''' The DialogResult is decided here, so the caller sees OK only when mbOK was set by a
    ''' completed call.
    ''' </summary>
    Private Sub frmAfastamentoFiscal_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
            If mbOK Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try

    End Sub

#End Region

#Region "Carrega ComboMotivo"

    Private Sub subCarregaComboMotivo()
        Try

            Dim objWS As New MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImplClient(GetBind, GetEndpointAddress("MotivoAfastamentoFiscal"))
            Dim objED As New MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            Modulo.gSubSetaDadosSessao(objWS)
            ' An empty ED is passed as the criteria, so the service returns its list unfiltered by
            ' any field set here.
            Dim arrObjED() As MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED = objWS.lista(objED, Nothing)
            cmbMotivo.Items.Clear()
            cmbMotivo.DataSource = arrObjED
            cmbMotivo.DisplayMember = "descricao"

            If Not msFuncao.Equals("I") Then
                Dim i As Integer
                ' Finds the record's motive by nroIntMotAfastFiscal; if none matches, the
                ' selection left by binding stays.
                For i = 0 To cmbMotivo.Items.Count - 1
                    If cmbMotivo.DataSource(i).nroIntMotAfastFiscal.Equals(moAfastEDWS.motivoAfastamentoFiscalED.nroIntMotAfastFiscal) Then
                        cmbMotivo.SelectedIndex = i
                        Exit For
                    End If
                Next i
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

#End Region

#Region "OKClick"

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        Try
            ' Mode "D" skips validation and the service, so the result is always Cancel.
            If msFuncao = "D" Then
                Me.Close()
                Me.Dispose()
                Exit Sub
            End If

            If Not funValidaCampos() Then
                Exit Sub
            End If

            Dim objWS As New AfastamentoFiscalWS.AfastamentoFiscalRNImplClient(GetBind, GetEndpointAddress("AfastamentoFiscal"))
            Dim objED As New AfastamentoFiscalWS.afastamentoFiscalED
            gSubSetaDadosSessao(objWS)

            ' Include and change send the same payload, with tpSituacao always 1.
            If msFuncao = "I" Or msFuncao = "A" Then

                With objED

                    .nroIntFiscalSpecified = True
                    .nroIntFiscal = miNroIntFiscal

                    .dthInicioSpecified = True
                    .dthInicio = txtInicio.TextMask

                    .tpSituacaoSpecified = True
                    .tpSituacao = 1

                    .nroIntMotAfastFiscalSpecified = True
                    .nroIntMotAfastFiscal = cmbMotivo.SelectedItem.nroIntMotAfastFiscal

                    ' The end date is sent only when the field is enabled and not empty; otherwise
                    ' dthFimSpecified stays False.
                    If txtFim.Enabled And txtFim.Text <> "" Then
                        .dthFimSpecified = True
                        .dthFim = txtFim.TextMask
                    End If

                End With

            End If

            Select Case msFuncao

                Case "I"
                    objWS.inclui(objED)
                    mbOK = True
                    goGeral.FunGen.Aviso("Afastamento incluído com sucesso!", Nothing)
                    Me.Close()
                    Me.Dispose()

                Case "A"
                    ' When the motive does not require an end date, txtFim is disabled, nothing is
                    ' sent and the form closes with Cancel.
                    If txtFim.Enabled Then
                        With objED
                            .nroIntAfastFiscalSpecified = True
                            .nroIntAfastFiscal = miNroIntAfast
                        End With
                        objWS.altera(objED)
                        mbOK = True
                        goGeral.FunGen.Aviso("Afastamento alterado com sucesso!", Nothing)
                    End If
                    Me.Close()
                    Me.Dispose()

                ' The payload block above was skipped, so only the key and the cancellation reason
                ' are sent.
                Case "C"
                    With objED
                        .nroIntAfastFiscalSpecified = True
                        .nroIntAfastFiscal = miNroIntAfast
                        .motivoCancelamento = txtMotivo.Text
                    End With
                    objWS.cancelaAfastamento(objED)
                    mbOK = True
                    goGeral.FunGen.Aviso("Afastamento cancelado com sucesso!", Nothing)
                    Me.Close()
                    Me.Dispose()

                Case Else
                    Me.Close()
                    Me.Dispose()

            End Select

        Catch FaultEx As FaultException When FaultEx.Code.Name.Equals("alerta")
            ' Faults with code "alerta" are shown as warnings; any other fault goes to the error
            ' below. The form stays open in every fault case because Close is never reached.
            goGeral.FunGen.Aviso(FaultEx.Message, Nothing)

        Catch ex As Exception
            ' Any mode other than "I", "A" or "C" leaves sMsg as Nothing.
            Dim sMsg As String
            Select Case msFuncao
                Case "I" : sMsg = "Não foi possível incluir o afastamento."
                Case "A" : sMsg = "Não foi possível alterar o afastamento."
                Case "C" : sMsg = "Não foi possível cancelar o afastamento."
            End Select

            goGeral.FunGen.TrataErro(sMsg, ex)

        End Try

    End Sub

#End Region

#Region "Cria Valida Campos"

    ''' <summary>
    ''' Stops at the first failing rule, shows its warning and returns False, so OK makes no service
    ''' call.
    ''' </summary>
    Private Function funValidaCampos() As Boolean
        Try
            Select Case msFuncao
                Case "I", "A"
                    If Not txtInicio.IsValid Then
                        goGeral.FunGen.Aviso("Informe uma Data de Início válida.", Nothing)
                        Return False
                    End If

                    ' The record constructor makes txtInicio read-only, so in mode "A" only the
                    ' IsValid check applies to the start date.
                    If Not txtInicio.ReadOnly Then
                        If txtInicio.Text = "" Then
                            goGeral.FunGen.Aviso("Informe uma Data de Início.", Nothing)
                            Return False
                        End If

                        ' Formatting and reparsing Now removes the time; Compare returns 1 when
                        ' today is later, so a start of 09/05 with today 10/05 is rejected while
                        ' 10/05 passes.
                        If Date.Compare(CDate(Now.ToString("dd/MM/yyyy")), CDate(txtInicio.TextMask)) = 1 Then
                            goGeral.FunGen.Aviso("Data de Início deve ser maior ou igual à data atual.", Nothing)
                            Return False
                        End If
                    End If


                    If txtFim.Enabled Then
                        If txtFim.Text <> "" Then
                            If Not txtFim.IsValid Then
                                goGeral.FunGen.Aviso("Informe uma Data de Fim válida.", Nothing)
                                Return False
                            End If

                            ' An end date equal to the start gives 0 and passes; only an earlier
                            ' end date is rejected.
                            If Date.Compare(CDate(txtInicio.TextMask), CDate(txtFim.TextMask)) = 1 Then
                                goGeral.FunGen.Aviso("Data de Fim deve ser maior ou igual à Data de Início.", Nothing)
                                Return False
                            End If
                        End If
                    End If

                Case "C"
                    ' A reason made only of spaces trims to length 0 and is rejected.
                    If txtMotivo.Text.Trim.Length = 0 Then
                        goGeral.FunGen.Aviso("Informe um motivo de cancelamento.", Nothing)
                        Return False
                    End If
            End Select

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

#End Region

#Region "Habilita ou Desabilita campo Data Final"

    ''' <summary>
    ''' A motive with indObrigaDthFim "S" enables the end date; any other motive clears and disables
    ''' it, so OK cannot send a stale date.
    ''' </summary>
    Private Sub cmbMotivo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMotivo.SelectedIndexChanged
        Try
            If cmbMotivo.SelectedItem.indObrigaDthFim.Equals("S") Then
                txtFim.Enabled = True
            Else
                txtFim.Text = ""
                txtFim.Enabled = False
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

#End Region

End Class
