<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelGrupoItemCrit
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
        Me.btnLimpar = New PRD1LibNET.prButton
        Me.btnOK = New PRD1LibNET.prButton
        Me.btnLocalizar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.btnFechar = New PRD1LibNET.prButton
        Me.treeEstrutura = New System.Windows.Forms.TreeView
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.prTpCreden = New PRCAFLIB.prTipoCredenciado
        Me.SuspendLayout()
        '
        'btnLimpar
        '
        Me.btnLimpar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLimpar.Location = New System.Drawing.Point(544, 99)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(75, 23)
        Me.btnLimpar.TabIndex = 6
        Me.btnLimpar.Text = "Limpar"
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(544, 128)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnLocalizar
        '
        Me.btnLocalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLocalizar.Location = New System.Drawing.Point(544, 70)
        Me.btnLocalizar.Name = "btnLocalizar"
        Me.btnLocalizar.Size = New System.Drawing.Size(75, 23)
        Me.btnLocalizar.TabIndex = 5
        Me.btnLocalizar.Text = "Localizar"
        Me.btnLocalizar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(544, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 4
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(544, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 3
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'treeEstrutura
        '
        Me.treeEstrutura.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeEstrutura.CheckBoxes = True
        Me.treeEstrutura.Location = New System.Drawing.Point(12, 55)
        Me.treeEstrutura.Name = "treeEstrutura"
        Me.treeEstrutura.ShowRootLines = False
        Me.treeEstrutura.Size = New System.Drawing.Size(526, 271)
        Me.treeEstrutura.TabIndex = 2
        '
        'PrintDocument1
        '
        '
        'prTpCreden
        '
        Me.prTpCreden.BackColor = System.Drawing.Color.Transparent
        Me.prTpCreden.Location = New System.Drawing.Point(27, 10)
        Me.prTpCreden.Name = "prTpCreden"
        Me.prTpCreden.Size = New System.Drawing.Size(373, 22)
        Me.prTpCreden.TabIndex = 1
        '
        'frmSelGrupoItemCrit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 338)
        Me.Controls.Add(Me.prTpCreden)
        Me.Controls.Add(Me.treeEstrutura)
        Me.Controls.Add(Me.btnLimpar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnLocalizar)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.MinimumSize = New System.Drawing.Size(647, 317)
        Me.Name = "frmSelGrupoItemCrit"
        Me.Text = "Seleciona Grupo/Item/Critério"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLimpar As PRD1LibNET.prButton
    Friend WithEvents btnOK As PRD1LibNET.prButton
    Friend WithEvents btnLocalizar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents treeEstrutura As System.Windows.Forms.TreeView
    Friend WithEvents prTpCreden As PRCAFLIB.prTipoCredenciado
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
