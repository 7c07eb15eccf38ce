<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prTipoGrauPesquisa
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
        Me.cmbTipoGrau = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'cmbTipoGrau
        '
        Me.cmbTipoGrau.FormattingEnabled = True
        Me.cmbTipoGrau.Location = New System.Drawing.Point(0, 0)
        Me.cmbTipoGrau.Name = "cmbTipoGrau"
        Me.cmbTipoGrau.Size = New System.Drawing.Size(121, 21)
        Me.cmbTipoGrau.TabIndex = 1
        '
        'prTipoGrau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.cmbTipoGrau)
        Me.Name = "prTipoGrau"
        Me.Size = New System.Drawing.Size(121, 23)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbTipoGrau As System.Windows.Forms.ComboBox

End Class
