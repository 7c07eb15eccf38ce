<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObservacaoEncaminhamento
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtDescricao = New PRD1LibNET.prTextBox()
        Me.btnOk = New PRD1LibNET.prOkCancelarAjuda()
        Me.cboSituacao = New PRD1LibNET.prCombo()
        Me.SuspendLayout()
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
        Me.txtDescricao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtDescricao.AutoScrollMargin = Nothing
        Me.txtDescricao.AutoScrollMinSize = Nothing
        Me.txtDescricao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDescricao.BackColor = System.Drawing.Color.Transparent
        Me.txtDescricao.BackgroundImage = Nothing
        Me.txtDescricao.BackgroundImageLayout = Nothing
        Me.txtDescricao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDescricao.BorderStyle = Nothing
        Me.txtDescricao.CausesValidation = Nothing
        Me.txtDescricao.ComMascara = False
        Me.txtDescricao.LabelText = "Descrição:"
        Me.txtDescricao.LeftControl = 60
        Me.txtDescricao.LimpaQuandoZero = True
        Me.txtDescricao.Location = New System.Drawing.Point(12, 32)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 200
        Me.txtDescricao.MaxLength = 200
        Me.txtDescricao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.NoBorderReadOnly = False
        Me.txtDescricao.ReadOnly = False
        Me.txtDescricao.ReadOnly_ = False
        Me.txtDescricao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDescricao.SelectedText = ""
        Me.txtDescricao.SelectionLength = 0
        Me.txtDescricao.SelectionStart = 0
        Me.txtDescricao.Size = New System.Drawing.Size(484, 115)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = ""
        Me.txtDescricao.TabIndex = 0
        Me.txtDescricao.TextValor = Nothing
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.String_
        Me.txtDescricao.UsarAceitosNaoAceitos = False
        Me.txtDescricao.UseWaitCursor = Nothing
        Me.txtDescricao.VlrMaxDecimais = 0S
        Me.txtDescricao.VlrMaxTamanho = CType(0, Short)
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.BackColor = System.Drawing.Color.Transparent
        Me.btnOk.CancelarEnabled = True
        Me.btnOk.CancelarText = "Cancelar"
        Me.btnOk.Location = New System.Drawing.Point(502, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.OKEnabled = True
        Me.btnOk.OKText = "OK"
        Me.btnOk.ReadOnly = False
        Me.btnOk.Size = New System.Drawing.Size(75, 81)
        Me.btnOk.TabIndex = 2
        '
        'cboSituacao
        '
        Me.cboSituacao.AceitaAcentos = True
        Me.cboSituacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cboSituacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cboSituacao.ChaveHistorico = ""
        Me.cboSituacao.ColDelim = "|"
        Me.cboSituacao.DisplayMember = ""
        Me.cboSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboSituacao.LabelText = "Situação:"
        Me.cboSituacao.LeftControl = 60
        Me.cboSituacao.ListIndex = -1
        Me.cboSituacao.Location = New System.Drawing.Point(12, 5)
        Me.cboSituacao.MaxLength = 0
        Me.cboSituacao.Name = "cboSituacao"
        Me.cboSituacao.ReadOnly = False
        Me.cboSituacao.ReadOnly_ = False
        Me.cboSituacao.SelectedIndex = -1
        Me.cboSituacao.SelectedItem = Nothing
        Me.cboSituacao.SelectionLength = -1
        Me.cboSituacao.SelectionStart = -1
        Me.cboSituacao.Size = New System.Drawing.Size(151, 21)
        Me.cboSituacao.Sorted = False
        Me.cboSituacao.TabIndex = 5
        Me.cboSituacao.Tipo = PRD1LibNET.CFunGen.enTipo.Int16
        Me.cboSituacao.UsarHistorico = False
        Me.cboSituacao.Value = Nothing
        Me.cboSituacao.ValueCol = 0
        Me.cboSituacao.ValueMember = ""
        '
        'frmObservacaoEncaminhamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 159)
        Me.Controls.Add(Me.cboSituacao)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtDescricao)
        Me.Name = "frmObservacaoEncaminhamento"
        Me.Text = "Incluir Observação Encaminhamento"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents btnOk As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents cboSituacao As PRD1LibNET.prCombo
End Class
