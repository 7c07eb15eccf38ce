<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerificacoes
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAvaliacao = New System.Windows.Forms.Label
        Me.gbxVerificacoes = New System.Windows.Forms.GroupBox
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.gbxVerificacoes.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAvaliacao
        '
        Me.lblAvaliacao.AutoSize = True
        Me.lblAvaliacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvaliacao.Location = New System.Drawing.Point(528, 10)
        Me.lblAvaliacao.Name = "lblAvaliacao"
        Me.lblAvaliacao.Size = New System.Drawing.Size(63, 13)
        Me.lblAvaliacao.TabIndex = 28
        Me.lblAvaliacao.Text = "Avaliação"
        '
        'gbxVerificacoes
        '
        Me.gbxVerificacoes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.gbxVerificacoes.Controls.Add(Me.lblAvaliacao)
        Me.gbxVerificacoes.Location = New System.Drawing.Point(5, 7)
        Me.gbxVerificacoes.Name = "gbxVerificacoes"
        Me.gbxVerificacoes.Size = New System.Drawing.Size(778, 98)
        Me.gbxVerificacoes.TabIndex = 74
        Me.gbxVerificacoes.TabStop = False
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(789, 17)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 75
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Location = New System.Drawing.Point(789, 46)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 76
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'frmVerificacoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.gbxVerificacoes)
        Me.Name = "frmVerificacoes"
        Me.Size = New System.Drawing.Size(882, 127)
        Me.gbxVerificacoes.ResumeLayout(False)
        Me.gbxVerificacoes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAvaliacao As System.Windows.Forms.Label
    Friend WithEvents gbxVerificacoes As System.Windows.Forms.GroupBox
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
End Class
