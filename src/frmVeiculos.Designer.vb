<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVeiculos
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgvDesvinculados = New System.Windows.Forms.DataGridView
        Me.placaDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tipoDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.marcaDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.anoDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.categoriaDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ensinaCNHDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.venctoLicenciamDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vinculacaoDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dthVinculacaoDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.desvinculacaoDesvinc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.placa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.marca = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ano = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ensinaCNH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.venctoLicenciam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.vinculacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dthVinculacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.desvinculacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.KmAtual = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.btnFechar.Location = New System.Drawing.Point(801, 39)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 3
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(801, 68)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 4
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 0)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 375)
        Me.SplitContainer1.SplitterDistance = 179
        Me.SplitContainer1.TabIndex = 6
        '
        'dgvVinculados
        '
        Me.dgvVinculados.AllowUserToAddRows = False
        Me.dgvVinculados.AllowUserToDeleteRows = False
        Me.dgvVinculados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvVinculados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvVinculados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVinculados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.placa, Me.tipo, Me.marca, Me.ano, Me.categoria, Me.ensinaCNH, Me.venctoLicenciam, Me.vinculacao, Me.dthVinculacao, Me.desvinculacao, Me.KmAtual})
        Me.dgvVinculados.Location = New System.Drawing.Point(7, 22)
        Me.dgvVinculados.Name = "dgvVinculados"
        Me.dgvVinculados.ReadOnly = True
        Me.dgvVinculados.Size = New System.Drawing.Size(782, 144)
        Me.dgvVinculados.StandardTab = True
        Me.dgvVinculados.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(321, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "VINCULADOS"
        '
        'dgvDesvinculados
        '
        Me.dgvDesvinculados.AllowUserToAddRows = False
        Me.dgvDesvinculados.AllowUserToDeleteRows = False
        Me.dgvDesvinculados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDesvinculados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDesvinculados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDesvinculados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.placaDesvinc, Me.tipoDesvinc, Me.marcaDesvinc, Me.anoDesvinc, Me.categoriaDesvinc, Me.ensinaCNHDesvinc, Me.venctoLicenciamDesvinc, Me.vinculacaoDesvinc, Me.dthVinculacaoDesvinc, Me.desvinculacaoDesvinc})
        Me.dgvDesvinculados.Location = New System.Drawing.Point(7, 24)
        Me.dgvDesvinculados.Name = "dgvDesvinculados"
        Me.dgvDesvinculados.ReadOnly = True
        Me.dgvDesvinculados.Size = New System.Drawing.Size(782, 167)
        Me.dgvDesvinculados.StandardTab = True
        Me.dgvDesvinculados.TabIndex = 2
        '
        'placaDesvinc
        '
        Me.placaDesvinc.HeaderText = "Placa"
        Me.placaDesvinc.Name = "placaDesvinc"
        Me.placaDesvinc.ReadOnly = True
        Me.placaDesvinc.Width = 59
        '
        'tipoDesvinc
        '
        Me.tipoDesvinc.HeaderText = "Tipo"
        Me.tipoDesvinc.Name = "tipoDesvinc"
        Me.tipoDesvinc.ReadOnly = True
        Me.tipoDesvinc.Width = 53
        '
        'marcaDesvinc
        '
        Me.marcaDesvinc.HeaderText = "Marca"
        Me.marcaDesvinc.Name = "marcaDesvinc"
        Me.marcaDesvinc.ReadOnly = True
        Me.marcaDesvinc.Width = 62
        '
        'anoDesvinc
        '
        Me.anoDesvinc.HeaderText = "Ano"
        Me.anoDesvinc.Name = "anoDesvinc"
        Me.anoDesvinc.ReadOnly = True
        Me.anoDesvinc.Width = 51
        '
        'categoriaDesvinc
        '
        Me.categoriaDesvinc.HeaderText = "Categoria"
        Me.categoriaDesvinc.Name = "categoriaDesvinc"
        Me.categoriaDesvinc.ReadOnly = True
        Me.categoriaDesvinc.Width = 77
        '
        'ensinaCNHDesvinc
        '
        Me.ensinaCNHDesvinc.HeaderText = "Ensina CNH"
        Me.ensinaCNHDesvinc.Name = "ensinaCNHDesvinc"
        Me.ensinaCNHDesvinc.ReadOnly = True
        Me.ensinaCNHDesvinc.Width = 83
        '
        'venctoLicenciamDesvinc
        '
        Me.venctoLicenciamDesvinc.HeaderText = "Vencto. Licenciam."
        Me.venctoLicenciamDesvinc.Name = "venctoLicenciamDesvinc"
        Me.venctoLicenciamDesvinc.ReadOnly = True
        Me.venctoLicenciamDesvinc.Width = 113
        '
        'vinculacaoDesvinc
        '
        Me.vinculacaoDesvinc.HeaderText = "Vinculação"
        Me.vinculacaoDesvinc.Name = "vinculacaoDesvinc"
        Me.vinculacaoDesvinc.ReadOnly = True
        Me.vinculacaoDesvinc.Width = 85
        '
        'dthVinculacaoDesvinc
        '
        Me.dthVinculacaoDesvinc.HeaderText = "Data Vinculação"
        Me.dthVinculacaoDesvinc.Name = "dthVinculacaoDesvinc"
        Me.dthVinculacaoDesvinc.ReadOnly = True
        Me.dthVinculacaoDesvinc.Width = 102
        '
        'desvinculacaoDesvinc
        '
        Me.desvinculacaoDesvinc.HeaderText = "Desvinc."
        Me.desvinculacaoDesvinc.Name = "desvinculacaoDesvinc"
        Me.desvinculacaoDesvinc.ReadOnly = True
        Me.desvinculacaoDesvinc.Width = 74
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(321, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "DESVINCULADOS"
        '
        'placa
        '
        Me.placa.HeaderText = "Placa"
        Me.placa.Name = "placa"
        Me.placa.ReadOnly = True
        Me.placa.Width = 59
        '
        'tipo
        '
        Me.tipo.HeaderText = "Tipo"
        Me.tipo.Name = "tipo"
        Me.tipo.ReadOnly = True
        Me.tipo.Width = 53
        '
        'marca
        '
        Me.marca.HeaderText = "Marca"
        Me.marca.Name = "marca"
        Me.marca.ReadOnly = True
        Me.marca.Width = 62
        '
        'ano
        '
        Me.ano.HeaderText = "Ano"
        Me.ano.Name = "ano"
        Me.ano.ReadOnly = True
        Me.ano.Width = 51
        '
        'categoria
        '
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        Me.categoria.ReadOnly = True
        Me.categoria.Width = 77
        '
        'ensinaCNH
        '
        Me.ensinaCNH.HeaderText = "Ensina CNH"
        Me.ensinaCNH.Name = "ensinaCNH"
        Me.ensinaCNH.ReadOnly = True
        Me.ensinaCNH.Width = 90
        '
        'venctoLicenciam
        '
        Me.venctoLicenciam.HeaderText = "Vencto. Licenciam."
        Me.venctoLicenciam.Name = "venctoLicenciam"
        Me.venctoLicenciam.ReadOnly = True
        Me.venctoLicenciam.Width = 113
        '
        'vinculacao
        '
        Me.vinculacao.HeaderText = "Vinculação"
        Me.vinculacao.Name = "vinculacao"
        Me.vinculacao.ReadOnly = True
        Me.vinculacao.Width = 85
        '
        'dthVinculacao
        '
        Me.dthVinculacao.HeaderText = "Data Vinculação"
        Me.dthVinculacao.Name = "dthVinculacao"
        Me.dthVinculacao.ReadOnly = True
        Me.dthVinculacao.Width = 102
        '
        'desvinculacao
        '
        Me.desvinculacao.HeaderText = "Desvinc."
        Me.desvinculacao.Name = "desvinculacao"
        Me.desvinculacao.ReadOnly = True
        Me.desvinculacao.Width = 74
        '
        'KmAtual
        '
        Me.KmAtual.HeaderText = "Km Atual"
        Me.KmAtual.Name = "KmAtual"
        Me.KmAtual.ReadOnly = True
        Me.KmAtual.Width = 69
        '
        'frmVeiculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.MinimumSize = New System.Drawing.Size(891, 378)
        Me.Name = "frmVeiculos"
        Me.Size = New System.Drawing.Size(891, 378)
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvDesvinculados As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents placaDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents marcaDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents anoDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoriaDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ensinaCNHDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents venctoLicenciamDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vinculacaoDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dthVinculacaoDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents desvinculacaoDesvinc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents placa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents marca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ano As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ensinaCNH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents venctoLicenciam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vinculacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dthVinculacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents desvinculacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KmAtual As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
