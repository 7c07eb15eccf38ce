''' <summary>
''' A dialog for viewing, creating or editing the description of a fiscalization cancellation
''' reason. The "D" constructor shows a record read-only and non-modally. CarregaForm sets up an "I"
''' (new) or "A" (edit) session and waits in ShowDialog. The OK handler checks the login, validates
''' the text and calls inclui or altera. It then stores the saved record in moMotivoCancelEDWS and
''' sets mbOK, which CarregaForm reads once the dialog closes.
''' </summary>
Public Class frmMotivoCancelamentoFiscalizacao
    ''' <summary>
    ''' Operation code that picks the title, the loaded fields and which service call OK makes.
    ''' </summary>
    Private msOper As String
    ''' <summary>
    ''' Internal number of the record being edited, sent back to altera so the right record is
    ''' updated.
    ''' </summary>
    Private mlnroIntMotCancFiscaliz As Long
    ''' <summary>
    ''' Set only after a successful save, so closing the form any other way makes CarregaForm return
    ''' False.
    ''' </summary>
    Private mbOK As Boolean = False
    ''' <summary>
    ''' Record handed back to the caller: the result of inclui on insert, or the edited object on
    ''' alteration.
    ''' </summary>
    Private moMotivoCancelEDWS As MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Only "D" loads data and shows the form; any other code just initializes the controls and
    ''' stores msOper.
    ''' </summary>
    Public Sub New(ByVal sOperacao As String, ByRef oMotCancelED As MotivoCancFiscalizacaoED)

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            msOper = sOperacao
            'OPERACAO DE DETALHE
            If msOper = "D" Then
                mlnroIntMotCancFiscaliz = oMotCancelED.NroIntMotCancFiscaliz
                Me.Text = "Detalhes de Motivo de Cancelamento de Fiscalização [" & mlnroIntMotCancFiscaliz & "]"
                Me.txtDescricao.Text = oMotCancelED.Descricao
                Me.txtDescricao.ReadOnly = True

                Me.Show()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Codes other than "I" and "A" return False without showing the form; the ByRef argument is
    ''' replaced only after a successful save.
    ''' </summary>
    Public Function CarregaForm(ByRef oMotCancelEDWS As MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED, ByVal sOperacao As String) As Boolean
        Try
            msOper = sOperacao
            Select Case msOper
                Case "I"
                    Me.Text = "Novo Motivo de Cancelamento de Fiscalização"
                Case "A"
                    mlnroIntMotCancFiscaliz = oMotCancelEDWS.nroIntMotCancFiscaliz
                    Me.Text = "Alteração de Motivo de Cancelamento de Fiscalização [" & mlnroIntMotCancFiscaliz & "]"
                    Me.txtDescricao.Text = oMotCancelEDWS.descricao
                Case Else
                    Return False
            End Select
            ' Blocks until the form closes, so mbOK reflects the OK handler's outcome.
            Me.ShowDialog()
            If mbOK = True Then
                oMotCancelEDWS = moMotivoCancelEDWS
            End If
            Return mbOK
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim oMotCancelEDWS As MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        Dim oMotivoCancelRNWS As MotivoCancFiscalizacaoRN
        Try


            ' Closing here leaves mbOK False, so nothing is saved or returned.
            If Not Logado() Then
                Me.Close()
                Exit Sub
            End If
            'VALIDA CAMPOS
            If Not funValidaCampos() Then
                Exit Sub
            End If

            oMotivoCancelRNWS = New MotivoCancFiscalizacaoRN
            oMotCancelEDWS = New MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED


            Select Case msOper
                Case "I"
                    oMotCancelEDWS.descricao = txtDescricao.Text
                    ' Keeps the object returned by the service, so the caller gets whatever inclui
                    ' fills in.
                    moMotivoCancelEDWS = oMotivoCancelRNWS.inclui(oMotCancelEDWS)
                Case "A"
                    oMotCancelEDWS.descricao = txtDescricao.Text
                    oMotCancelEDWS.nroIntMotCancFiscaliz = mlnroIntMotCancFiscaliz
                    ' The proxy sends the number only when this flag is True.
                    oMotCancelEDWS.nroIntMotCancFiscalizSpecified = True
                    oMotivoCancelRNWS.altera(oMotCancelEDWS)
                    moMotivoCancelEDWS = oMotCancelEDWS
                ' Also reached in "D" mode, so OK there just closes the form.
                Case Else
                    Me.Close()
                    Exit Sub
            End Select

            mbOK = True
            goGeral.FunGen.Aviso("Motivo de cancelamento de fiscalização " & IIf(msOper = "I", "incluído", "alterado") & " com sucesso!")
            Me.Close()
        Catch exSoap As System.Web.Services.Protocols.SoapException
            goGeral.FunGen.TrataErro("Ocorreu erro durante a " & IIf(msOper = "I", "inclusão.", "alteração."), exSoap)
            Exit Sub
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro durante a " & IIf(msOper = "I", "inclusão.", "alteração."), ex)
            Exit Sub

        End Try
    End Sub

    Private Function funValidaCampos() As Boolean
        Try

            ' Trim makes a whitespace-only entry such as "   " count as empty.
            If Trim(txtDescricao.Text).Equals("") Then
                goGeral.FunGen.Aviso("Descrição deve ser informada!")
                Return False
            End If


            Return True
        Catch ex As Exception
            Throw New System.Exception("funValidaCampos.", ex)
        End Try

    End Function
End Class
