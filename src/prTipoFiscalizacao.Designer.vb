<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prTipoFiscalizacao
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbTipoFiscalizacao = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(0, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Tipo de Fiscalização: "
        '
        'cmbTipoFiscalizacao
        '
        Me.cmbTipoFiscalizacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoFiscalizacao.FormattingEnabled = True
        Me.cmbTipoFiscalizacao.Location = New System.Drawing.Point(116, 0)
        Me.cmbTipoFiscalizacao.Name = "cmbTipoFiscalizacao"
        Me.cmbTipoFiscalizacao.Size = New System.Drawing.Size(121, 21)
        Me.cmbTipoFiscalizacao.TabIndex = 11
        '
        'prTipoFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.cmbTipoFiscalizacao)
        Me.Controls.Add(Me.Label6)
        Me.Name = "prTipoFiscalizacao"
        Me.Size = New System.Drawing.Size(249, 22)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoFiscalizacao As System.Windows.Forms.ComboBox

End Class
