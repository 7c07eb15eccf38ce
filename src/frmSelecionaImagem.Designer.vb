<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelecionaImagem
    Inherits PRCAFLIB.frmMidiaLista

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelecionaImagem))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblCriterio = New System.Windows.Forms.Label()
        Me.dgvMidia = New System.Windows.Forms.DataGridView()
        Me.relatorio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.relatorioOriginal = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.midia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nroIntMidia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tp_midia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ctrDthAtu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvMidia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblCriterio)
        Me.GroupBox1.Controls.SetChildIndex(Me.lblCriterio, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.Label3, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.Label1, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.cmbTipoMidia, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.Label2, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtMidia, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.btnProcurar, 0)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Critério: "
        '
        'lblCriterio
        '
        Me.lblCriterio.AutoSize = True
        Me.lblCriterio.Location = New System.Drawing.Point(59, 16)
        Me.lblCriterio.Name = "lblCriterio"
        Me.lblCriterio.Size = New System.Drawing.Size(0, 13)
        Me.lblCriterio.TabIndex = 6
        '
        'dgvMidia
        '
        Me.dgvMidia.AllowUserToAddRows = False
        Me.dgvMidia.AllowUserToDeleteRows = False
        Me.dgvMidia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvMidia.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMidia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMidia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.relatorio, Me.relatorioOriginal, Me.tipo, Me.midia, Me.nroIntMidia, Me.tp_midia, Me.ctrDthAtu})
        Me.dgvMidia.ContextMenuStrip = Me.menuContexto
        Me.dgvMidia.Location = New System.Drawing.Point(12, 125)
        Me.dgvMidia.Name = "dgvMidia"
        Me.dgvMidia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMidia.Size = New System.Drawing.Size(449, 145)
        Me.dgvMidia.StandardTab = True
        Me.dgvMidia.TabIndex = 17
        '
        'relatorio
        '
        Me.relatorio.HeaderText = "Imagem no Relatório"
        Me.relatorio.Name = "relatorio"
        Me.relatorio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.relatorio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.relatorio.Width = 118
        '
        'relatorioOriginal
        '
        Me.relatorioOriginal.HeaderText = "relatorioOriginal"
        Me.relatorioOriginal.Name = "relatorioOriginal"
        Me.relatorioOriginal.Visible = False
        Me.relatorioOriginal.Width = 85
        '
        'tipo
        '
        Me.tipo.HeaderText = "Tipo Mídia"
        Me.tipo.Name = "tipo"
        Me.tipo.ReadOnly = True
        Me.tipo.Width = 77
        '
        'midia
        '
        Me.midia.HeaderText = "Mídia"
        Me.midia.Name = "midia"
        Me.midia.ReadOnly = True
        Me.midia.Width = 59
        '
        'nroIntMidia
        '
        Me.nroIntMidia.HeaderText = "nroIntMidia"
        Me.nroIntMidia.Name = "nroIntMidia"
        Me.nroIntMidia.ReadOnly = True
        Me.nroIntMidia.Visible = False
        Me.nroIntMidia.Width = 84
        '
        'tp_midia
        '
        Me.tp_midia.HeaderText = "tp_midia"
        Me.tp_midia.Name = "tp_midia"
        Me.tp_midia.Visible = False
        Me.tp_midia.Width = 71
        '
        'ctrDthAtu
        '
        Me.ctrDthAtu.HeaderText = "ctrDthAtu"
        Me.ctrDthAtu.Name = "ctrDthAtu"
        Me.ctrDthAtu.Visible = False
        Me.ctrDthAtu.Width = 77
        '
        'frmSelecionaImagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 296)
        Me.Controls.Add(Me.dgvMidia)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(563, 330)
        Me.Name = "frmSelecionaImagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.btnExcluir, 0)
        Me.Controls.SetChildIndex(Me.btnAbrirMidia, 0)
        Me.Controls.SetChildIndex(Me.PrOkCancelarAjuda1, 0)
        Me.Controls.SetChildIndex(Me.dgvMidia, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvMidia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCriterio As System.Windows.Forms.Label
    Public WithEvents dgvMidia As System.Windows.Forms.DataGridView
    Friend WithEvents relatorio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents relatorioOriginal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents midia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntMidia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tp_midia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ctrDthAtu As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
