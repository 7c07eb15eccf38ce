<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelecionaFiscalizacao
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
        Me.txtCodFiscalizacao = New PRD1LibNET.prTextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda()
        Me.SuspendLayout()
        '
        'txtCodFiscalizacao
        '
        Me.txtCodFiscalizacao.AceitaAcentos = False
        Me.txtCodFiscalizacao.BackColor = System.Drawing.Color.Transparent
        Me.txtCodFiscalizacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCodFiscalizacao.ComMascara = False
        Me.txtCodFiscalizacao.LabelText = "Fiscalização:"
        Me.txtCodFiscalizacao.LeftControl = 72
        Me.txtCodFiscalizacao.Location = New System.Drawing.Point(12, 12)
        Me.txtCodFiscalizacao.MaxLenght = 20
        Me.txtCodFiscalizacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCodFiscalizacao.Multiline = False
        Me.txtCodFiscalizacao.Name = "txtCodFiscalizacao"
        Me.txtCodFiscalizacao.ReadOnly = False
        Me.txtCodFiscalizacao.Size = New System.Drawing.Size(220, 20)
        Me.txtCodFiscalizacao.SomenteMaiusculas = False
        Me.txtCodFiscalizacao.TabelaNaoAceitos = "'"
        Me.txtCodFiscalizacao.TabIndex = 0
        Me.txtCodFiscalizacao.Tipo = PRD1LibNET.prTextBase.enTipo.String
        Me.txtCodFiscalizacao.UsarAceitosNaoAceitos = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 50)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 1
        Me.lblStatus.Visible = False
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(250, 8)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 2
        '
        'frmSelecionaFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 98)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtCodFiscalizacao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelecionaFiscalizacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleciona Fiscalização"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCodFiscalizacao As PRD1LibNET.prTextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
End Class
