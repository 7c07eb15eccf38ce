' Lists one fiscal's afastamento records, fetched from the AfastamentoFiscal web service and
' filtered by the fiscal number taken from the FiscalED given to the constructor. The menu buttons
' open frmAfastamentoFiscal dialogs in different modes. Whenever a dialog returns OK, the list is
' reloaded and mAlterou is set. mAlterou makes the form close with DialogResult.OK, so the caller
' can tell something changed. Button enabling is recomputed from the current selection after each
' reload and whenever prLista raises HabilitaItensMenuLista.
Imports PRD1LibNET

Public Class frmAfastamentoFiscalLista

    ''' <summary>
    ''' Copied once from the FiscalED in the constructor; it is the only filter sent to the list
    ''' service and the number passed to the new-record dialog.
    ''' </summary>
    Private miNroIntFiscal As Integer

    ''' <summary>
    ''' Starts False and becomes True after any dialog returns OK; only FormClosing reads it.
    ''' </summary>
    Private mAlterou As Boolean
    ''' <summary>
    ''' InitializeComponent must run before prNome, prCPF and prLista are touched; any failure is
    ''' rethrown with the same message and the original as inner exception.
    ''' </summary>
    Public Sub New(ByVal fiscalED As PRCAFLIB.FiscalED)

        MyBase.New()

        Me.mAlterou = False

        Try
            'Esta chamada é exigida pelo designer.
            InitializeComponent()

            With fiscalED
                Me.miNroIntFiscal = .NroIntFiscal
                Me.Text = "Afastamentos do Fiscal [" & .NroMatriculaId & "]"
                Me.prNome.Text = .NomeFiscal
                Me.prCPF.Text = .CpfFiscal
            End With

            'Permissoes
            Me.prLista.ItemMenu("btnNovo").SetaPermissao(New CPermTrans("CAF", "AFAST-FISCAL", "I"))
            Me.prLista.ItemMenu("btnDetalhes").SetaPermissao(New CPermTrans("CAF", "AFAST-FISCAL", "L"))
            Me.prLista.ItemMenu("btnEditar").SetaPermissao(New CPermTrans("CAF", "AFAST-FISCAL", "A"))
            Me.prLista.ItemMenu("btnCancelar").SetaPermissao(New CPermTrans("CAF", "AFAST-FISCAL", "CAN"))

            ' Runs last because subAtualizaLista reads prNome and prCPF for the criteria bar and
            ' miNroIntFiscal for the query.
            Me.subAtualizaLista()

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Called after each reload and on the list's own menu event, so button states always reflect
    ''' the current selection.
    ''' </summary>
    Private Sub HabilitaBotoes()
        Try
            Dim blnTemAfastEditar As Boolean
            blnTemAfastEditar = Not prLista.ItemEDSelecionado Is Nothing

            Me.prLista.ItemMenu("btnNovo").Enabled = True
            Me.prLista.ItemMenu("btnDetalhes").Enabled = blnTemAfastEditar

            ' AndAlso short-circuits, so the DirectCast is never evaluated when nothing is
            ' selected; Editar and Cancelar need tpSituacao equal to 1, while Detalhes only needs
            ' a selection.
            Me.prLista.ItemMenu("btnEditar").Enabled = blnTemAfastEditar AndAlso _
                DirectCast(prLista.ItemEDSelecionado, AfastamentoFiscalWS.afastamentoFiscalED).tpSituacao = 1
            Me.prLista.ItemMenu("btnCancelar").Enabled = blnTemAfastEditar AndAlso _
                    DirectCast(prLista.ItemEDSelecionado, AfastamentoFiscalWS.afastamentoFiscalED).tpSituacao = 1
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Errors here are reported through TrataErro instead of thrown, so a failed load leaves the
    ''' form open with an empty list rather than failing the constructor.
    ''' </summary>
    Private Sub subAtualizaLista()
        Try
            Dim rnClient As New AfastamentoFiscalWS.AfastamentoFiscalRNImplClient(GetBind, GetEndpointAddress("AfastamentoFiscal"))
            Dim edAux As New AfastamentoFiscalWS.afastamentoFiscalED
            Dim pl As New AfastamentoFiscalWS.propriedadesLista
            Dim edVarios() As AfastamentoFiscalWS.afastamentoFiscalED

            ' Session data is set on the client before the call is made.
            gSubSetaDadosSessao(rnClient)

            ' The list is cleared before the query, so it stays empty if the call fails.
            Me.prLista.LimpaLista()

            Me.prLista.BarraCriteriosInfoMsg = _
                "Nome: " & Me.prNome.Text & vbCrLf & _
                "CPF: " & Me.prCPF.TextMask

            ' With generated proxies, nroIntFiscal is only serialized when its Specified flag is
            ' True; otherwise the service would receive no filter.
            edAux.nroIntFiscalSpecified = True
            edAux.nroIntFiscal = Me.miNroIntFiscal

            Try
                edVarios = rnClient.lista(edAux, pl)
            Finally
                ' The client is closed in Finally, so it is released even when lista throws.
                FechaCliente(rnClient)
            End Try

            ' A Nothing result skips filling, but HabilitaBotoes still runs and disables the
            ' selection-dependent buttons.
            If Not edVarios Is Nothing Then
                Me.prLista.AddElemento(edVarios, True)
                Me.prLista.AjustaColunas()
            End If

            Me.HabilitaBotoes()
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao carregar a lista de afastamentos do fiscal.", ex)
        End Try
    End Sub

    Private Sub prLista_MenuClick(ByRef texto As String) Handles prLista.MenuClick
        Try
            Select Case texto
                Case "btnNovo"
                    Dim resultado As DialogResult
                    Dim rnClient As New PRCAFLIB.FiscalWS.FiscalRNImplClient(GetBind, GetEndpointAddress("Fiscal"))
                    gSubSetaDadosSessao(rnClient)
                    Dim edAux As New PRCAFLIB.FiscalWS.fiscalED
                    Dim pl As New PRCAFLIB.FiscalWS.propriedadesLista
                    edAux.nroIntFiscalSpecified = True
                    edAux.nroIntFiscal = miNroIntFiscal
                    Try
                        ' The service returns Nothing when the fiscal may not get a new
                        ' afastamento, and this replaces edAux; the Else branch then warns instead
                        ' of opening the dialog.
                        edAux = rnClient.consultaFiscalDisponivel(edAux)
                    Finally
                        FechaCliente(rnClient)
                    End Try
                    If Not edAux Is Nothing Then
                        Dim frm As New frmAfastamentoFiscal("I", Me.miNroIntFiscal)
                        resultado = frm.ShowDialog()
                        If resultado = Windows.Forms.DialogResult.OK Then
                            Me.subAtualizaLista()
                            Me.mAlterou = True
                        End If
                    Else
                        goGeral.FunGen.Aviso("Fiscal deve estar desvinculado de equipe e não possuir afastamento em vigência.", Nothing)
                    End If
                Case "btnDetalhes", "btnEditar"
                    If prLista.ItemEDSelecionado Is Nothing Then
                        goGeral.FunGen.Aviso("Selecione um afastamento.", Nothing)
                    Else
                        Dim resultado As DialogResult
                        Dim modo As String
                        ' btnDetalhes maps to mode "D" and btnEditar to "A"; both pass the whole
                        ' selected record.
                        modo = CStr(IIf(texto = "btnDetalhes", "D", "A"))
                        Dim frm As New frmAfastamentoFiscal(modo, _
                                DirectCast(prLista.ItemEDSelecionado, AfastamentoFiscalWS.afastamentoFiscalED))
                        resultado = frm.ShowDialog()
                        If resultado = Windows.Forms.DialogResult.OK Then
                            Me.subAtualizaLista()
                            Me.mAlterou = True
                        End If
                    End If
                Case "btnCancelar"
                    If prLista.ItemEDSelecionado Is Nothing Then
                        goGeral.FunGen.Aviso("Selecione um afastamento.", Nothing)
                    Else
                        Dim resultado As DialogResult
                        ' Unlike Detalhes and Editar, the cancel dialog receives only the selected
                        ' record's nroIntAfastFiscal.
                        Dim frm As New frmAfastamentoFiscal("C", DirectCast(prLista.ItemEDSelecionado, AfastamentoFiscalWS.afastamentoFiscalED).nroIntAfastFiscal)
                        resultado = frm.ShowDialog()
                        If resultado = Windows.Forms.DialogResult.OK Then
                            Me.subAtualizaLista()
                            Me.mAlterou = True
                        End If
                    End If
            End Select
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only promotes the result to OK; when nothing changed, DialogResult is left as it was.
    ''' </summary>
    Private Sub frmAfastamentoFiscalLista_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Me.mAlterou Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by prLista to ask for menu items to be re-enabled; errors are handled here rather
    ''' than thrown back into the control.
    ''' </summary>
    Private Sub prLista_HabilitaItensMenuLista() Handles prLista.HabilitaItensMenuLista
        Try
            Me.HabilitaBotoes()
        Catch ex As Exception
            CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class
