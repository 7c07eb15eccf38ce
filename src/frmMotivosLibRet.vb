' Shows a dialog that adds a liberation ("L") or retention ("R") motive with a quantity, or
' changes the quantity of an existing one. The one-argument constructor fills the combo with every
' motive from the matching web service and leaves it enabled. The two-argument constructor loads
' only the motive with the given number and disables the combo. On OK, the combo's Enabled state
' alone decides whether the selected record goes to inclui or to alteraQuantidade. mbOK records
' success, and FormClosed turns it into the DialogResult the caller reads.
Imports PRD1LibNET.prTextBase
Public Class frmMotivosLibRet
    ''' <summary>
    ''' Mode code: "L" picks the liberation service and titles, "R" the retention ones. Any other
    ''' value leaves both services unused, so the load steps end in an exception.
    ''' </summary>
    Private msMotCRD As String = ""
    ''' <summary>
    ''' Number of the motive being edited; it stays 0 in insert mode and is used only to filter the
    ''' edit lookup.
    ''' </summary>
    Private miNroIntMotivo As Integer = 0
    ''' <summary>
    ''' Becomes True only after a save succeeds; FormClosed maps it to OK, and to Cancel otherwise.
    ''' </summary>
    Private mbOK As Boolean = False
    ' The icons of imgIcones, made once per run by IconeDaImagem.
    Private Shared maIcones(1) As System.Drawing.Icon

    'SE FOR INICIADO O FORMULÁRIO PARA INCLUSÃO DE UM NOVO MOTIVO DE RET
    Public Sub New(ByVal sMotCRD As String)
        ' Any failure, including one from PopulaCombo, is rethrown with a mode-specific message
        ' that wraps the original. The IIf wording treats every value other than "L" as retention.
        Try
            ' Esta chamada é exigida pelo Windows Form Designer.
            InitializeComponent()

            Me.msMotCRD = sMotCRD
            Select Case msMotCRD
                Case "L"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 0)
                    Me.Text = "Novo Motivo de Liberação"
                    Me.lblMotivo.Text = "Motivo de Liberação"
                Case "R"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 1)
                    Me.Text = "Novo Motivo de Retenção"
                    Me.lblMotivo.Text = "Motivo de Retenção"
            End Select

            ' Runs after msMotCRD is set, because PopulaCombo picks its service from it.
            PopulaCombo()

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao iniciar o formulário de inclusão de motivo de " & _
                                IIf(msMotCRD = "L", "liberação", "retenção"), ex)
        End Try
    End Sub

    'SE FOR INICIADO O FORMULÁRIO PARA EDICAO DE UM MOTIVO DE RET
    Public Sub New(ByVal sMotCRD As String, ByVal iNroIntMotivo As Integer)
        ' Both clients start as Nothing so the Finally block can pass both to FechaCliente,
        ' although only the one matching msMotCRD is created.
        Dim oCrdMotivoLiberacaoWS As CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient = Nothing
        Dim oCrdMotivoRetencaoWS As CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient = Nothing
        Try
            ' Esta chamada é exigida pelo Windows Form Designer.
            InitializeComponent()

            Me.miNroIntMotivo = iNroIntMotivo
            Me.msMotCRD = sMotCRD

            Dim oRet As Object
            Select Case msMotCRD
                Case "L"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 0)
                    Me.Text = "Alteração de Motivo de Liberação"
                    Me.lblMotivo.Text = "Motivo de Liberação"
                    oCrdMotivoLiberacaoWS = New CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoLiberacao"))
                    Dim oPropriedadesLista As New CrdMotivoLiberacaoWS.propriedadesLista
                    Call gSubSetaDadosSessao(oCrdMotivoLiberacaoWS)
                    oRet = New CrdMotivoLiberacaoWS.crdMotivoLiberacaoED
                    oRet.nroIntMotLiberacaoCrd = miNroIntMotivo
                    ' The Specified flag makes the proxy serialize the number; without it the
                    ' filter field would be left out of the request.
                    oRet.nroIntMotLiberacaoCrdSpecified = True
                    ' The result replaces the example object and is bound below as a list, with
                    ' its first record taken as the edited motive.
                    oRet = oCrdMotivoLiberacaoWS.lista(oRet, oPropriedadesLista)
                Case "R"
                    Me.Icon = IconeDaImagem(maIcones, imgIcones, 1)
                    Me.Text = "Alteração de  Motivo de Retenção"
                    Me.lblMotivo.Text = "Motivo de Retenção"
                    oCrdMotivoRetencaoWS = New CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoRetencao"))
                    Dim oPropriedadesLista As New CrdMotivoRetencaoWS.propriedadesLista
                    Call gSubSetaDadosSessao(oCrdMotivoRetencaoWS)
                    oRet = New CrdMotivoRetencaoWS.crdMotivoRetencaoED
                    oRet.nroIntMotRetencaoCrd = miNroIntMotivo
                    oRet.nroIntMotRetencaoCrdSpecified = True
                    oRet = oCrdMotivoRetencaoWS.lista(oRet, oPropriedadesLista)

            End Select

            If oRet IsNot Nothing Then
                'Carrega a combo
                Me.cmbMotivo.DataSource = Nothing
                ' DataSource is cleared first because a combo's Items cannot be changed while it
                ' is bound.
                Me.cmbMotivo.Items.Clear()
                Me.cmbMotivo.DataSource = oRet
                Me.cmbMotivo.DisplayMember = "descricao"
                Me.cmbMotivo.SelectedIndex = 0
                ' Disabling the combo fixes the motive and also marks edit mode, which the OK
                ' handler and ValidaCampos test.
                Me.cmbMotivo.Enabled = False

                ' The quantity box starts with the first returned record's qtdItem, read through
                ' late binding.
                Me.txtQTD.Text = oRet(0).qtdItem
            Else
                ' A Nothing result becomes an exception, which the Catch below wraps again with
                ' the edit message.
                Throw New Exception("Ocorreu um erro ao consultar os dados do motivo de " & _
                                    IIf(msMotCRD = "L", "liberação", "retenção"))
            End If

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao iniciar o formulário de edição de motivo de " & _
                                IIf(msMotCRD = "L", "liberação", "retenção"), ex)
        Finally
            FechaCliente(oCrdMotivoLiberacaoWS)
            FechaCliente(oCrdMotivoRetencaoWS)
        End Try
    End Sub

    Private Sub PopulaCombo()
        Dim oCrdMotivoLiberacaoWS As CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient = Nothing
        Dim oCrdMotivoRetencaoWS As CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient = Nothing
        Try
            Dim oRet() As Object
            ' The combo is unbound before clearing for the same reason as in the edit constructor.
            Me.cmbMotivo.DataSource = Nothing
            Me.cmbMotivo.Items.Clear()

            Select Case msMotCRD
                Case "L"
                    oCrdMotivoLiberacaoWS = New CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoLiberacao"))
                    Call gSubSetaDadosSessao(oCrdMotivoLiberacaoWS)
                    Dim oCrdMotivoLiberacaoED As New CrdMotivoLiberacaoWS.crdMotivoLiberacaoED
                    oRet = oCrdMotivoLiberacaoWS.listaGddMotivosLiberacao(oCrdMotivoLiberacaoED)
                Case "R"
                    oCrdMotivoRetencaoWS = New CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoRetencao"))
                    Call gSubSetaDadosSessao(oCrdMotivoRetencaoWS)
                    Dim oCrdMotivoRetencaoED As New CrdMotivoRetencaoWS.crdMotivoRetencaoED
                    oRet = oCrdMotivoRetencaoWS.listaGddMotivosRetencao(oCrdMotivoRetencaoED)
            End Select

            If oRet IsNot Nothing Then
                'Carrega a combo
                Me.cmbMotivo.DataSource = oRet
                Me.cmbMotivo.DisplayMember = "descricao"
                ' -1 leaves no motive chosen, so the user must pick one; ValidaCampos refuses an
                ' empty choice while the combo is enabled.
                Me.cmbMotivo.SelectedIndex = -1
            Else
                Throw New Exception("A consulta de motivos não retornou resultado.")
            End If

        Catch ex As Exception
            ' Every failure, including the empty result above, reaches the caller wrapped with
            ' this message, and the insert constructor wraps it once more.
            Throw New Exception("Ocorreu um erro ao popular o caixa de seleção de motivo.", ex)
        Finally
            FechaCliente(oCrdMotivoLiberacaoWS)
            FechaCliente(oCrdMotivoRetencaoWS)
        End Try
    End Sub

    Private Sub PrOkCancelarAjuda1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim oCrdMotivoWS As Object = Nothing
        Try
            ' Reset first so that a refused or failed save still leaves the form reporting Cancel.
            Me.mbOK = False

            ' Invalid input only shows a warning and keeps the form open; Finally still runs, with
            ' no client created.
            If Not ValidaCampos() Then
                Exit Sub
            End If

            Dim oRet As Object
            Dim sMsg As String = ""

            Select Case Me.msMotCRD
                Case "L"
                    oCrdMotivoWS = New CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoLiberacao"))
                    oRet = New CrdMotivoLiberacaoWS.crdMotivoLiberacaoED

                Case "R"
                    oCrdMotivoWS = New CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImplClient(GetBind, GetEndpointAddress("CrdMotivoRetencao"))
                    oRet = New CrdMotivoRetencaoWS.crdMotivoRetencaoED
            End Select

            'COLOCANDO AS PROPRIEDADES PREENCHIDAS
            oRet = Me.cmbMotivo.SelectedItem
            ' The text is converted to qtdItem's type at run time through late binding;
            ' ValidaCampos has already checked that it is numeric.
            oRet.qtdItem = Me.txtQTD.Text
            oRet.qtdItemSpecified = True

            ' Session data is set on whichever client the mode created, just before the service
            ' call.
            Call gSubSetaDadosSessao(oCrdMotivoWS)

            ' Enabled tells the modes apart: the insert constructor leaves the combo enabled and
            ' the edit constructor disables it.
            If Me.cmbMotivo.Enabled Then
                'CHAMA O WS DE INCLUSÃO
                oCrdMotivoWS.inclui(oRet)
                sMsg = "Motivo de " & IIf(msMotCRD = "L", "liberação", "retenção") & " íncluído com sucesso."
            Else
                'CHAMA O WS DE EDICAO
                oRet = oCrdMotivoWS.alteraQuantidade(oRet)
                sMsg = "Motivo de " & IIf(msMotCRD = "L", "liberação", "retenção") & " alterado com sucesso."

                If oRet IsNot Nothing Then
                    ' exibeMsg on the returned record adds a note that no criterion is tied to
                    ' this motive.
                    If oRet.exibeMsg Then
                        sMsg = sMsg & vbNewLine & "Não existe critério associado ao motivo de " & IIf(msMotCRD = "L", "liberação", "retenção")
                    End If
                End If
            End If

            goGeral.FunGen.Aviso(sMsg, Nothing)
            ' Set before Close so that FormClosed, which Close raises, reports OK.
            mbOK = True

            'Fecha o formulario
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            ' Errors are shown here rather than rethrown, so the form stays open with mbOK False.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar o motivo de " & IIf(msMotCRD = "L", "liberação", "retenção"), ex)
        Finally
            FechaCliente(oCrdMotivoWS)
        End Try
    End Sub

    Private Function ValidaCampos() As Boolean
        Try
            ' IsNumeric also accepts negative and fractional text, so this only ensures the text
            ' reads as a number.
            If Not IsNumeric(txtQTD.Text) Then
                goGeral.FunGen.Aviso("Informe a quantidade.", Nothing)
                Return False
            End If

            ' In edit mode the motive is fixed and preselected, so only insert mode needs a chosen
            ' item.
            If Me.cmbMotivo.Enabled Then
                If Me.cmbMotivo.SelectedItem Is Nothing Then
                    goGeral.FunGen.Aviso("Informe um motivo.", Nothing)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na validação dos campos.", ex)
        End Try
    End Function

    Private Sub frmMotivosLibRet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A caller using ShowDialog gets OK only after a save; closing the form any other way
        ' gives Cancel.
        If Me.mbOK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
End Class
