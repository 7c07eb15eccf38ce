<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfissionais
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
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvVinculados = New System.Windows.Forms.DataGridView
        Me.nome = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.funcao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataContrat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataEncerram = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CNH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validadeCnh = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.venctoGAD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgvDesvinculados = New System.Windows.Forms.DataGridView
        Me.nomeDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rgDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.funcaoDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataContratDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataEncerramDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cnhDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.validadeCnhDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.categoriaDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.venctoGADDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvVinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDesvinculados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(805, 35)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 3
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(805, 64)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 4
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvVinculados)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvDesvinculados)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Size = New System.Drawing.Size(796, 349)
        Me.SplitContainer1.SplitterDistance = 174
        Me.SplitContainer1.TabIndex = 13
        '
        'dgvVinculados
        '
        Me.dgvVinculados.AllowUserToAddRows = False
        Me.dgvVinculados.AllowUserToDeleteRows = False
        Me.dgvVinculados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvVinculados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvVinculados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVinculados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nome, Me.rg, Me.funcao, Me.dataContrat, Me.dataEncerram, Me.CNH, Me.validadeCnh, Me.categoria, Me.venctoGAD})
        Me.dgvVinculados.Location = New System.Drawing.Point(3, 27)
        Me.dgvVinculados.Name = "dgvVinculados"
        Me.dgvVinculados.ReadOnly = True
        Me.dgvVinculados.Size = New System.Drawing.Size(790, 144)
        Me.dgvVinculados.StandardTab = True
        Me.dgvVinculados.TabIndex = 1
        '
        'nome
        '
        Me.nome.HeaderText = "Nome"
        Me.nome.Name = "nome"
        Me.nome.ReadOnly = True
        Me.nome.Width = 60
        '
        'rg
        '
        Me.rg.HeaderText = "RG"
        Me.rg.Name = "rg"
        Me.rg.ReadOnly = True
        Me.rg.Width = 48
        '
        'funcao
        '
        Me.funcao.HeaderText = "Função"
        Me.funcao.Name = "funcao"
        Me.funcao.ReadOnly = True
        Me.funcao.Width = 68
        '
        'dataContrat
        '
        Me.dataContrat.HeaderText = "Data Contrat."
        Me.dataContrat.Name = "dataContrat"
        Me.dataContrat.ReadOnly = True
        Me.dataContrat.Width = 88
        '
        'dataEncerram
        '
        Me.dataEncerram.HeaderText = "Data Encerram."
        Me.dataEncerram.Name = "dataEncerram"
        Me.dataEncerram.ReadOnly = True
        Me.dataEncerram.Width = 97
        '
        'CNH
        '
        Me.CNH.HeaderText = "CNH"
        Me.CNH.Name = "CNH"
        Me.CNH.ReadOnly = True
        Me.CNH.Width = 55
        '
        'validadeCnh
        '
        Me.validadeCnh.HeaderText = "Validade CNH"
        Me.validadeCnh.Name = "validadeCnh"
        Me.validadeCnh.ReadOnly = True
        Me.validadeCnh.Width = 91
        '
        'categoria
        '
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        Me.categoria.ReadOnly = True
        Me.categoria.Width = 77
        '
        'venctoGAD
        '
        Me.venctoGAD.HeaderText = "Vencto. da GAD"
        Me.venctoGAD.Name = "venctoGAD"
        Me.venctoGAD.ReadOnly = True
        Me.venctoGAD.Width = 80
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(366, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "VINCULADOS"
        '
        'dgvDesvinculados
        '
        Me.dgvDesvinculados.AllowUserToAddRows = False
        Me.dgvDesvinculados.AllowUserToDeleteRows = False
        Me.dgvDesvinculados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvDesvinculados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDesvinculados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDesvinculados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nomeDesvinc, Me.rgDesvinc, Me.funcaoDesvinc, Me.dataContratDesvinc, Me.dataEncerramDesvinc, Me.cnhDesvinc, Me.validadeCnhDesvinc, Me.categoriaDesvinc, Me.venctoGADDesvinc})
        Me.dgvDesvinculados.Location = New System.Drawing.Point(3, 24)
        Me.dgvDesvinculados.Name = "dgvDesvinculados"
        Me.dgvDesvinculados.ReadOnly = True
        Me.dgvDesvinculados.Size = New System.Drawing.Size(790, 144)
        Me.dgvDesvinculados.StandardTab = True
        Me.dgvDesvinculados.TabIndex = 2
        '
        'nomeDesvinc
        '
        Me.nomeDesvinc.HeaderText = "Nome"
        Me.nomeDesvinc.Name = "nomeDesvinc"
        Me.nomeDesvinc.ReadOnly = True
        Me.nomeDesvinc.Width = 60
        '
        'rgDesvinc
        '
        Me.rgDesvinc.HeaderText = "RG"
        Me.rgDesvinc.Name = "rgDesvinc"
        Me.rgDesvinc.ReadOnly = True
        Me.rgDesvinc.Width = 48
        '
        'funcaoDesvinc
        '
        Me.funcaoDesvinc.HeaderText = "Função"
        Me.funcaoDesvinc.Name = "funcaoDesvinc"
        Me.funcaoDesvinc.ReadOnly = True
        Me.funcaoDesvinc.Width = 68
        '
        'dataContratDesvinc
        '
        Me.dataContratDesvinc.HeaderText = "Data Contrat."
        Me.dataContratDesvinc.Name = "dataContratDesvinc"
        Me.dataContratDesvinc.ReadOnly = True
        Me.dataContratDesvinc.Width = 88
        '
        'dataEncerramDesvinc
        '
        Me.dataEncerramDesvinc.HeaderText = "Data Encerram."
        Me.dataEncerramDesvinc.Name = "dataEncerramDesvinc"
        Me.dataEncerramDesvinc.ReadOnly = True
        Me.dataEncerramDesvinc.Width = 97
        '
        'cnhDesvinc
        '
        Me.cnhDesvinc.HeaderText = "CNH"
        Me.cnhDesvinc.Name = "cnhDesvinc"
        Me.cnhDesvinc.ReadOnly = True
        Me.cnhDesvinc.Width = 55
        '
        'validadeCnhDesvinc
        '
        Me.validadeCnhDesvinc.HeaderText = "Validade CNH"
        Me.validadeCnhDesvinc.Name = "validadeCnhDesvinc"
        Me.validadeCnhDesvinc.ReadOnly = True
        Me.validadeCnhDesvinc.Width = 91
        '
        'categoriaDesvinc
        '
        Me.categoriaDesvinc.HeaderText = "Categoria"
        Me.categoriaDesvinc.Name = "categoriaDesvinc"
        Me.categoriaDesvinc.ReadOnly = True
        Me.categoriaDesvinc.Width = 77
        '
        'venctoGADDesvinc
        '
        Me.venctoGADDesvinc.HeaderText = "Vencto. da GAD"
        Me.venctoGADDesvinc.Name = "venctoGADDesvinc"
        Me.venctoGADDesvinc.ReadOnly = True
        Me.venctoGADDesvinc.Width = 80
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(355, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "DESVINCULADOS"
        '
        'frmProfissionais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.MinimumSize = New System.Drawing.Size(894, 365)
        Me.Name = "frmProfissionais"
        Me.Size = New System.Drawing.Size(894, 365)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvVinculados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDesvinculados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvVinculados As System.Windows.Forms.DataGridView
    Friend WithEvents nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents funcao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataContrat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataEncerram As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CNH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents validadeCnh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents venctoGAD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvDesvinculados As System.Windows.Forms.DataGridView
    Friend WithEvents nomeDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rgDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents funcaoDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataContratDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataEncerramDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cnhDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents validadeCnhDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoriaDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents venctoGADDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
