' Records the cancellation of one inspection. The constructor fills the reason combo and opens
' itself as a modal dialog only when a reason list is returned. The OK handler requires a reason
' and a non-blank description, then passes the inspection number, the reason's internal number and
' the description to the cancellation rule object. The flag mbOK decides the dialog result set on
' close.
Imports PRD1LibNET

Public Class frmCancelaFiscalizacao

    ''' <summary>
    ''' Stays False until Inclui returns True.
    ''' </summary>
    Private mbOK As Boolean
    Private mlNroIntFiscalizacao As Long
    ''' <summary>
    ''' Bound as the combo's data source, so the combo's SelectedIndex indexes this array directly.
    ''' </summary>
    Private motivoCancelLista() As MotivoCancFiscalizacaoED
    Private motivoCancelRN As New MotivoCancFiscalizacaoRN

    Public Sub New(ByVal nroIntFiscalizacao As Long, ByVal seqCod As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            mbOK = False
            mlNroIntFiscalizacao = nroIntFiscalizacao

            Me.Text = "Cancelamento de Fiscalização [" & seqCod & "]"

            ' ShowDialog runs inside the constructor, so construction blocks until the form
            ' closes; with no list the form is never shown.
            If subCarregaComboMotivo() Then
                'carrega combo de motivos
                Me.ShowDialog()
            Else
                goGeral.FunGen.Aviso("Não existem motivos de cancelamento de fiscalização cadastrados", Nothing)
            End If
        Catch ex As Exception
            Throw New Exception("frmCancelaFiscalizacao.New.", ex)
        End Try
    End Sub

    Private Function subCarregaComboMotivo() As Boolean
        Try
            Me.cmbMotivo.Items.Clear()
            motivoCancelLista = motivoCancelRN.ListaMotivosCancFiscalizacao()

            ' Only Nothing returns False; an empty array still binds and returns True.
            If Not motivoCancelLista Is Nothing Then
                cmbMotivo.DataSource = motivoCancelLista
                cmbMotivo.DisplayMember = "descricao"
                ' Starts with no reason selected, which the OK handler rejects until the user
                ' picks one.
                cmbMotivo.SelectedIndex = -1

                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception("subCarregaComboMotivo.", ex)
        End Try
    End Function

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim cancelamentoFiscRN As CancelamentoFiscalizacaoRN

        Try
            cancelamentoFiscRN = New CancelamentoFiscalizacaoRN()

            If cmbMotivo.SelectedIndex.Equals(-1) Or cmbMotivo.Text.Equals("") Then
                goGeral.FunGen.Aviso("É obrigatório escolher um motivo", Nothing)
            ElseIf Trim(txtDescricao.Text).Equals("") Then
                goGeral.FunGen.Aviso("Descrição dever ser informada.", Nothing)
            Else
                mbOK = cancelamentoFiscRN.Inclui(mlNroIntFiscalizacao, motivoCancelLista(cmbMotivo.SelectedIndex).NroIntMotCancFiscaliz, txtDescricao.Text)

                If mbOK Then
                    goGeral.FunGen.Aviso("Fiscalização cancelada com sucesso!", Nothing)
                End If

                ' The form closes even when Inclui returns False, and the close handler then
                ' reports Cancel.
                Me.Close()
                Me.Dispose()
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu erro durante o cancelamento de fiscalização.", ex)
        End Try
    End Sub

    Private Sub frmCancelaFiscalizacao_FormClosed(ByVal sender As System.Object, _
                ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' The result depends only on mbOK, so closing by any route without a successful Inclui
            ' gives Cancel.
            If mbOK Then
                Me.DialogResult = DialogResult.OK
            Else
                Me.DialogResult = DialogResult.Cancel
            End If
        Catch ex As Exception
            cFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
