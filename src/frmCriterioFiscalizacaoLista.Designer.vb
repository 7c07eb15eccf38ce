<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriterioFiscalizacaoLista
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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCriterioFiscalizacaoLista))
        Me.dgvCriterioFisc = New System.Windows.Forms.DataGridView
        Me.criterio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.homologado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.situacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroInt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.impProcFisc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.menuContexto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuNovo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEditar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExcluir = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImprimir = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFuncao1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFuncao2 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.btnNovo = New PRD1LibNET.prButton
        Me.btnEditar = New PRD1LibNET.prButton
        Me.btnExcluir = New PRD1LibNET.prButton
        Me.btnImprimir = New PRD1LibNET.prButton
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.btnFuncao1 = New PRD1LibNET.prButton
        Me.imgIcones = New System.Windows.Forms.ImageList(Me.components)
        Me.btnFuncao2 = New PRD1LibNET.prButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.naturezaInfr = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvCriterioFisc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuContexto.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvCriterioFisc
        '
        Me.dgvCriterioFisc.AllowUserToAddRows = False
        Me.dgvCriterioFisc.AllowUserToDeleteRows = False
        Me.dgvCriterioFisc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCriterioFisc.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvCriterioFisc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCriterioFisc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.criterio, Me.homologado, Me.situacao, Me.nroInt, Me.impProcFisc, Me.naturezaInfr})
        Me.dgvCriterioFisc.ContextMenuStrip = Me.menuContexto
        Me.dgvCriterioFisc.Location = New System.Drawing.Point(12, 12)
        Me.dgvCriterioFisc.Name = "dgvCriterioFisc"
        Me.dgvCriterioFisc.ReadOnly = True
        Me.dgvCriterioFisc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCriterioFisc.Size = New System.Drawing.Size(423, 295)
        Me.dgvCriterioFisc.StandardTab = True
        Me.dgvCriterioFisc.TabIndex = 1
        '
        'criterio
        '
        Me.criterio.HeaderText = "Critério"
        Me.criterio.Name = "criterio"
        Me.criterio.ReadOnly = True
        Me.criterio.Width = 64
        '
        'homologado
        '
        Me.homologado.HeaderText = "Homologado"
        Me.homologado.Name = "homologado"
        Me.homologado.ReadOnly = True
        Me.homologado.Width = 92
        '
        'situacao
        '
        Me.situacao.HeaderText = "Situação"
        Me.situacao.Name = "situacao"
        Me.situacao.ReadOnly = True
        Me.situacao.Width = 74
        '
        'nroInt
        '
        Me.nroInt.HeaderText = "nroInt"
        Me.nroInt.Name = "nroInt"
        Me.nroInt.ReadOnly = True
        Me.nroInt.Visible = False
        Me.nroInt.Width = 59
        '
        'impProcFisc
        '
        Me.impProcFisc.HeaderText = "Imprime Processo Físico"
        Me.impProcFisc.Name = "impProcFisc"
        Me.impProcFisc.ReadOnly = True
        Me.impProcFisc.Width = 108
        '
        'menuContexto
        '
        Me.menuContexto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNovo, Me.mnuEditar, Me.mnuExcluir, Me.mnuImprimir, Me.mnuFuncao1, Me.mnuFuncao2})
        Me.menuContexto.Name = "menuContexto"
        Me.menuContexto.Size = New System.Drawing.Size(121, 136)
        '
        'mnuNovo
        '
        Me.mnuNovo.Name = "mnuNovo"
        Me.mnuNovo.Size = New System.Drawing.Size(120, 22)
        Me.mnuNovo.Text = "Novo"
        '
        'mnuEditar
        '
        Me.mnuEditar.Name = "mnuEditar"
        Me.mnuEditar.Size = New System.Drawing.Size(120, 22)
        Me.mnuEditar.Text = "Editar"
        '
        'mnuExcluir
        '
        Me.mnuExcluir.Name = "mnuExcluir"
        Me.mnuExcluir.Size = New System.Drawing.Size(120, 22)
        Me.mnuExcluir.Text = "Excluir"
        '
        'mnuImprimir
        '
        Me.mnuImprimir.Name = "mnuImprimir"
        Me.mnuImprimir.Size = New System.Drawing.Size(120, 22)
        Me.mnuImprimir.Text = "Imprimir"
        '
        'mnuFuncao1
        '
        Me.mnuFuncao1.Name = "mnuFuncao1"
        Me.mnuFuncao1.Size = New System.Drawing.Size(120, 22)
        Me.mnuFuncao1.Text = " "
        '
        'mnuFuncao2
        '
        Me.mnuFuncao2.Name = "mnuFuncao2"
        Me.mnuFuncao2.Size = New System.Drawing.Size(120, 22)
        Me.mnuFuncao2.Text = " "
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(447, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(447, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 3
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnNovo
        '
        Me.btnNovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNovo.Location = New System.Drawing.Point(447, 70)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(75, 23)
        Me.btnNovo.TabIndex = 4
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.UseVisualStyleBackColor = True
        '
        'btnEditar
        '
        Me.btnEditar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditar.Location = New System.Drawing.Point(447, 99)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(75, 23)
        Me.btnEditar.TabIndex = 5
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'btnExcluir
        '
        Me.btnExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcluir.Location = New System.Drawing.Point(447, 128)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(75, 23)
        Me.btnExcluir.TabIndex = 6
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.Location = New System.Drawing.Point(447, 157)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(75, 23)
        Me.btnImprimir.TabIndex = 7
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'btnFuncao1
        '
        Me.btnFuncao1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFuncao1.Location = New System.Drawing.Point(447, 186)
        Me.btnFuncao1.Name = "btnFuncao1"
        Me.btnFuncao1.Size = New System.Drawing.Size(75, 47)
        Me.btnFuncao1.TabIndex = 8
        Me.btnFuncao1.UseVisualStyleBackColor = True
        Me.btnFuncao1.Visible = False
        '
        'imgIcones
        '
        Me.imgIcones.ImageStream = CType(resources.GetObject("imgIcones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcones.Images.SetKeyName(0, "CrisFisHabilitacao.ico")
        Me.imgIcones.Images.SetKeyName(1, "CritFiscVeiculo.ico")
        Me.imgIcones.Images.SetKeyName(2, "CritFiscDeposito.ico")
        Me.imgIcones.Images.SetKeyName(3, "CritFiscFabPlacas.ico")
        '
        'btnFuncao2
        '
        Me.btnFuncao2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFuncao2.Location = New System.Drawing.Point(447, 239)
        Me.btnFuncao2.Name = "btnFuncao2"
        Me.btnFuncao2.Size = New System.Drawing.Size(75, 47)
        Me.btnFuncao2.TabIndex = 9
        Me.btnFuncao2.UseVisualStyleBackColor = True
        Me.btnFuncao2.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 324)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip1.Size = New System.Drawing.Size(534, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'naturezaInfr
        '
        Me.naturezaInfr.HeaderText = "Natureza Infração"
        Me.naturezaInfr.Name = "naturezaInfr"
        Me.naturezaInfr.ReadOnly = True
        Me.naturezaInfr.Width = 107
        '
        'frmCriterioFiscalizacaoLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 346)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnFuncao2)
        Me.Controls.Add(Me.btnFuncao1)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnExcluir)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.btnNovo)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.dgvCriterioFisc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(550, 331)
        Me.Name = "frmCriterioFiscalizacaoLista"
        Me.Text = "Critério Fiscalização Veículo"
        CType(Me.dgvCriterioFisc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuContexto.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvCriterioFisc As System.Windows.Forms.DataGridView
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents btnNovo As PRD1LibNET.prButton
    Friend WithEvents btnEditar As PRD1LibNET.prButton
    Friend WithEvents btnExcluir As PRD1LibNET.prButton
    Friend WithEvents btnImprimir As PRD1LibNET.prButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnFuncao1 As PRD1LibNET.prButton
    Friend WithEvents imgIcones As System.Windows.Forms.ImageList
    Friend WithEvents btnFuncao2 As PRD1LibNET.prButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuContexto As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuNovo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExcluir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImprimir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFuncao1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFuncao2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents criterio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents homologado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents situacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroInt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents impProcFisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents naturezaInfr As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
