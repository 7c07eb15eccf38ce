<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCancelaFiscalizacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCancelaFiscalizacao))
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.cmbMotivo = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDescricao = New PRD1LibNET.prTextBox
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(571, 9)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 3
        '
        'cmbMotivo
        '
        Me.cmbMotivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotivo.FormattingEnabled = True
        Me.cmbMotivo.Location = New System.Drawing.Point(76, 12)
        Me.cmbMotivo.Name = "cmbMotivo"
        Me.cmbMotivo.Size = New System.Drawing.Size(489, 21)
        Me.cmbMotivo.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Motivo:"
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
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
        Me.txtDescricao.Location = New System.Drawing.Point(15, 49)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 200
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
        Me.txtDescricao.Size = New System.Drawing.Size(550, 48)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = "'"
        Me.txtDescricao.TabIndex = 2
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.Caracter
        Me.txtDescricao.UsarAceitosNaoAceitos = True
        Me.txtDescricao.UseWaitCursor = Nothing
        '
        'frmCancelaFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 105)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbMotivo)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCancelaFiscalizacao"
        Me.Text = "Cancelamento de Fiscalização"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents cmbMotivo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
End Class
