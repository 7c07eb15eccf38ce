<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInclusaoFiscalAuxiliar
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.chkProfisVinc = New System.Windows.Forms.CheckBox
        Me.chkProfisDesvinc = New System.Windows.Forms.CheckBox
        Me.chkVeicVinc = New System.Windows.Forms.CheckBox
        Me.chkVeicDesvinc = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PrSelecionaFiscal1 = New PRCAFLIB.prSelecionaFiscal
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(408, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 26
        '
        'chkProfisVinc
        '
        Me.chkProfisVinc.AutoSize = True
        Me.chkProfisVinc.Checked = True
        Me.chkProfisVinc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProfisVinc.Enabled = False
        Me.chkProfisVinc.Location = New System.Drawing.Point(6, 19)
        Me.chkProfisVinc.Name = "chkProfisVinc"
        Me.chkProfisVinc.Size = New System.Drawing.Size(139, 17)
        Me.chkProfisVinc.TabIndex = 63
        Me.chkProfisVinc.Text = "Profissionais Vinculados"
        Me.chkProfisVinc.UseVisualStyleBackColor = True
        '
        'chkProfisDesvinc
        '
        Me.chkProfisDesvinc.AutoSize = True
        Me.chkProfisDesvinc.Location = New System.Drawing.Point(6, 42)
        Me.chkProfisDesvinc.Name = "chkProfisDesvinc"
        Me.chkProfisDesvinc.Size = New System.Drawing.Size(157, 17)
        Me.chkProfisDesvinc.TabIndex = 64
        Me.chkProfisDesvinc.Text = "Profissionais Desvinculados"
        Me.chkProfisDesvinc.UseVisualStyleBackColor = True
        '
        'chkVeicVinc
        '
        Me.chkVeicVinc.AutoSize = True
        Me.chkVeicVinc.Checked = True
        Me.chkVeicVinc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVeicVinc.Location = New System.Drawing.Point(216, 19)
        Me.chkVeicVinc.Name = "chkVeicVinc"
        Me.chkVeicVinc.Size = New System.Drawing.Size(123, 17)
        Me.chkVeicVinc.TabIndex = 65
        Me.chkVeicVinc.Text = "Veículos Vinculados"
        Me.chkVeicVinc.UseVisualStyleBackColor = True
        '
        'chkVeicDesvinc
        '
        Me.chkVeicDesvinc.AutoSize = True
        Me.chkVeicDesvinc.Location = New System.Drawing.Point(216, 42)
        Me.chkVeicDesvinc.Name = "chkVeicDesvinc"
        Me.chkVeicDesvinc.Size = New System.Drawing.Size(141, 17)
        Me.chkVeicDesvinc.TabIndex = 66
        Me.chkVeicDesvinc.Text = "Veículos Desvinculados"
        Me.chkVeicDesvinc.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkVeicVinc)
        Me.GroupBox1.Controls.Add(Me.chkVeicDesvinc)
        Me.GroupBox1.Controls.Add(Me.chkProfisDesvinc)
        Me.GroupBox1.Controls.Add(Me.chkProfisVinc)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 68)
        Me.GroupBox1.TabIndex = 67
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Abrir fiscalização com"
        '
        'PrSelecionaFiscal1
        '
        Me.PrSelecionaFiscal1.BackColor = System.Drawing.Color.Transparent
        Me.PrSelecionaFiscal1.DropDownStyle = PRCAFLIB.prSelecionaFiscal.E_DropDownStyle.DropDownList
        Me.PrSelecionaFiscal1.LeftControl = 75
        Me.PrSelecionaFiscal1.ListarSomenteDisponiveis = True
        Me.PrSelecionaFiscal1.ListarSomenteDisponiveisEquipe = False
        Me.PrSelecionaFiscal1.Location = New System.Drawing.Point(12, 79)
        Me.PrSelecionaFiscal1.Name = "PrSelecionaFiscal1"
        Me.PrSelecionaFiscal1.PrimeiraLinhaEmBranco = True
        Me.PrSelecionaFiscal1.Size = New System.Drawing.Size(390, 21)
        Me.PrSelecionaFiscal1.TabIndex = 62
        '
        'frmInclusaoFiscalAuxiliar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 128)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PrSelecionaFiscal1)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Name = "frmInclusaoFiscalAuxiliar"
        Me.Text = "Informar Dados Adicionais"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents PrSelecionaFiscal1 As PRCAFLIB.prSelecionaFiscal
    Friend WithEvents chkProfisVinc As System.Windows.Forms.CheckBox
    Friend WithEvents chkProfisDesvinc As System.Windows.Forms.CheckBox
    Friend WithEvents chkVeicVinc As System.Windows.Forms.CheckBox
    Friend WithEvents chkVeicDesvinc As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
