<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssociacaoItemCriterioFiscalizacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssociacaoItemCriterioFiscalizacao))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblItemFiscCreden = New System.Windows.Forms.Label
        Me.lblTipoCredenciado = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dgvDisponiveis = New System.Windows.Forms.DataGridView
        Me.Descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.situacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroInt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ajuda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.dgvAssociados = New System.Windows.Forms.DataGridView
        Me.DescricaoAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ajudaAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SituacaoAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.temAvaliacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAddTodos = New PRD1LibNET.prButton
        Me.btnAddUm = New PRD1LibNET.prButton
        Me.btnRemoveUm = New PRD1LibNET.prButton
        Me.btnRemoveTodos = New PRD1LibNET.prButton
        Me.txtAjuda = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.txtTituloAjuda = New PRD1LibNET.prTextBox
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvDisponiveis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgvAssociados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblGrupo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblItemFiscCreden)
        Me.GroupBox1.Controls.Add(Me.lblTipoCredenciado)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(566, 87)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblGrupo
        '
        Me.lblGrupo.AutoSize = True
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblGrupo.Location = New System.Drawing.Point(178, 40)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(0, 13)
        Me.lblGrupo.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Grupo Fiscalização Credenciado: "
        '
        'lblItemFiscCreden
        '
        Me.lblItemFiscCreden.AutoSize = True
        Me.lblItemFiscCreden.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblItemFiscCreden.Location = New System.Drawing.Point(170, 63)
        Me.lblItemFiscCreden.Name = "lblItemFiscCreden"
        Me.lblItemFiscCreden.Size = New System.Drawing.Size(0, 13)
        Me.lblItemFiscCreden.TabIndex = 13
        '
        'lblTipoCredenciado
        '
        Me.lblTipoCredenciado.AutoSize = True
        Me.lblTipoCredenciado.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblTipoCredenciado.Location = New System.Drawing.Point(122, 16)
        Me.lblTipoCredenciado.Name = "lblTipoCredenciado"
        Me.lblTipoCredenciado.Size = New System.Drawing.Size(0, 13)
        Me.lblTipoCredenciado.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Item Fiscalização Credenciado: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Tipo de Credenciado:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Location = New System.Drawing.Point(12, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(641, 200)
        Me.Panel1.TabIndex = 43
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAddTodos)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAddUm)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRemoveUm)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRemoveTodos)
        Me.SplitContainer1.Size = New System.Drawing.Size(641, 200)
        Me.SplitContainer1.SplitterDistance = 294
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.dgvDisponiveis)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(291, 197)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Critérios"
        '
        'dgvDisponiveis
        '
        Me.dgvDisponiveis.AllowUserToAddRows = False
        Me.dgvDisponiveis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDisponiveis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDisponiveis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDisponiveis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descricao, Me.situacao, Me.nroInt, Me.ajuda})
        Me.dgvDisponiveis.Location = New System.Drawing.Point(6, 17)
        Me.dgvDisponiveis.MultiSelect = False
        Me.dgvDisponiveis.Name = "dgvDisponiveis"
        Me.dgvDisponiveis.ReadOnly = True
        Me.dgvDisponiveis.RowHeadersVisible = False
        Me.dgvDisponiveis.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDisponiveis.Size = New System.Drawing.Size(279, 173)
        Me.dgvDisponiveis.StandardTab = True
        Me.dgvDisponiveis.TabIndex = 4
        '
        'Descricao
        '
        Me.Descricao.HeaderText = "Critério de Fiscalização"
        Me.Descricao.Name = "Descricao"
        Me.Descricao.ReadOnly = True
        Me.Descricao.Width = 128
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
        'ajuda
        '
        Me.ajuda.HeaderText = "ajuda"
        Me.ajuda.Name = "ajuda"
        Me.ajuda.ReadOnly = True
        Me.ajuda.Visible = False
        Me.ajuda.Width = 58
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.dgvAssociados)
        Me.GroupBox4.Location = New System.Drawing.Point(50, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(290, 194)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Critérios Associados"
        '
        'dgvAssociados
        '
        Me.dgvAssociados.AllowUserToAddRows = False
        Me.dgvAssociados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAssociados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvAssociados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAssociados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DescricaoAssociado, Me.ajudaAssociado, Me.SituacaoAssociado, Me.nroIntAssociado, Me.temAvaliacao})
        Me.dgvAssociados.Location = New System.Drawing.Point(7, 17)
        Me.dgvAssociados.MultiSelect = False
        Me.dgvAssociados.Name = "dgvAssociados"
        Me.dgvAssociados.ReadOnly = True
        Me.dgvAssociados.RowHeadersVisible = False
        Me.dgvAssociados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAssociados.Size = New System.Drawing.Size(278, 170)
        Me.dgvAssociados.StandardTab = True
        Me.dgvAssociados.TabIndex = 9
        '
        'DescricaoAssociado
        '
        Me.DescricaoAssociado.DataPropertyName = "descricao"
        Me.DescricaoAssociado.HeaderText = "Critério de Fiscalização"
        Me.DescricaoAssociado.Name = "DescricaoAssociado"
        Me.DescricaoAssociado.ReadOnly = True
        Me.DescricaoAssociado.Width = 128
        '
        'ajudaAssociado
        '
        Me.ajudaAssociado.HeaderText = "ajudaAssociado"
        Me.ajudaAssociado.Name = "ajudaAssociado"
        Me.ajudaAssociado.ReadOnly = True
        Me.ajudaAssociado.Visible = False
        Me.ajudaAssociado.Width = 107
        '
        'SituacaoAssociado
        '
        Me.SituacaoAssociado.HeaderText = "Situação"
        Me.SituacaoAssociado.Name = "SituacaoAssociado"
        Me.SituacaoAssociado.ReadOnly = True
        Me.SituacaoAssociado.Width = 74
        '
        'nroIntAssociado
        '
        Me.nroIntAssociado.HeaderText = "nroIntAssociado"
        Me.nroIntAssociado.Name = "nroIntAssociado"
        Me.nroIntAssociado.ReadOnly = True
        Me.nroIntAssociado.Visible = False
        Me.nroIntAssociado.Width = 108
        '
        'temAvaliacao
        '
        Me.temAvaliacao.HeaderText = "temAvaliacao"
        Me.temAvaliacao.Name = "temAvaliacao"
        Me.temAvaliacao.ReadOnly = True
        Me.temAvaliacao.Visible = False
        Me.temAvaliacao.Width = 96
        '
        'btnAddTodos
        '
        Me.btnAddTodos.Location = New System.Drawing.Point(3, 76)
        Me.btnAddTodos.Name = "btnAddTodos"
        Me.btnAddTodos.Size = New System.Drawing.Size(41, 23)
        Me.btnAddTodos.TabIndex = 6
        Me.btnAddTodos.Text = ">>"
        Me.btnAddTodos.UseVisualStyleBackColor = True
        '
        'btnAddUm
        '
        Me.btnAddUm.Location = New System.Drawing.Point(3, 47)
        Me.btnAddUm.Name = "btnAddUm"
        Me.btnAddUm.Size = New System.Drawing.Size(41, 23)
        Me.btnAddUm.TabIndex = 5
        Me.btnAddUm.Text = ">"
        Me.btnAddUm.UseVisualStyleBackColor = True
        '
        'btnRemoveUm
        '
        Me.btnRemoveUm.Location = New System.Drawing.Point(3, 120)
        Me.btnRemoveUm.Name = "btnRemoveUm"
        Me.btnRemoveUm.Size = New System.Drawing.Size(41, 23)
        Me.btnRemoveUm.TabIndex = 7
        Me.btnRemoveUm.Text = "<"
        Me.btnRemoveUm.UseVisualStyleBackColor = True
        '
        'btnRemoveTodos
        '
        Me.btnRemoveTodos.Location = New System.Drawing.Point(3, 149)
        Me.btnRemoveTodos.Name = "btnRemoveTodos"
        Me.btnRemoveTodos.Size = New System.Drawing.Size(41, 23)
        Me.btnRemoveTodos.TabIndex = 8
        Me.btnRemoveTodos.Text = "<<"
        Me.btnRemoveTodos.UseVisualStyleBackColor = True
        '
        'txtAjuda
        '
        Me.txtAjuda.AccessibleRole = Nothing
        Me.txtAjuda.AceitaAcentos = True
        Me.txtAjuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAjuda.AutoScrollMargin = Nothing
        Me.txtAjuda.AutoScrollMinSize = Nothing
        Me.txtAjuda.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtAjuda.BackColor = System.Drawing.Color.Transparent
        Me.txtAjuda.BackgroundImage = Nothing
        Me.txtAjuda.BackgroundImageLayout = Nothing
        Me.txtAjuda.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAjuda.BorderStyle = Nothing
        Me.txtAjuda.CausesValidation = Nothing
        Me.txtAjuda.ComMascara = False
        Me.txtAjuda.LabelText = Nothing
        Me.txtAjuda.LeftControl = 0
        Me.txtAjuda.Location = New System.Drawing.Point(12, 354)
        Me.txtAjuda.Mask = ""
        Me.txtAjuda.MaxLenght = 4000
        Me.txtAjuda.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtAjuda.Multiline = True
        Me.txtAjuda.Name = "txtAjuda"
        Me.txtAjuda.NoBorderReadOnly = False
        Me.txtAjuda.ReadOnly = False
        Me.txtAjuda.ReadOnly_ = False
        Me.txtAjuda.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAjuda.SelectedText = ""
        Me.txtAjuda.SelectionLength = 0
        Me.txtAjuda.SelectionStart = 0
        Me.txtAjuda.Size = New System.Drawing.Size(641, 64)
        Me.txtAjuda.SomenteMaiusculas = False
        Me.txtAjuda.TabelaAceitos = ""
        Me.txtAjuda.TabelaNaoAceitos = "'"
        Me.txtAjuda.TabIndex = 44
        Me.txtAjuda.Tipo = Global.PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtAjuda.UsarAceitosNaoAceitos = True
        Me.txtAjuda.UseWaitCursor = Nothing
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(580, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 16
        '
        'txtTituloAjuda
        '
        Me.txtTituloAjuda.AccessibleRole = Nothing
        Me.txtTituloAjuda.AceitaAcentos = True
        Me.txtTituloAjuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTituloAjuda.AutoScrollMargin = Nothing
        Me.txtTituloAjuda.AutoScrollMinSize = Nothing
        Me.txtTituloAjuda.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTituloAjuda.BackColor = System.Drawing.Color.Transparent
        Me.txtTituloAjuda.BackgroundImage = Nothing
        Me.txtTituloAjuda.BackgroundImageLayout = Nothing
        Me.txtTituloAjuda.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTituloAjuda.BorderStyle = Nothing
        Me.txtTituloAjuda.CausesValidation = Nothing
        Me.txtTituloAjuda.ComMascara = False
        Me.txtTituloAjuda.LabelText = Nothing
        Me.txtTituloAjuda.LeftControl = 0
        Me.txtTituloAjuda.Location = New System.Drawing.Point(12, 308)
        Me.txtTituloAjuda.Mask = ""
        Me.txtTituloAjuda.MaxLenght = 0
        Me.txtTituloAjuda.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtTituloAjuda.Multiline = True
        Me.txtTituloAjuda.Name = "txtTituloAjuda"
        Me.txtTituloAjuda.NoBorderReadOnly = True
        Me.txtTituloAjuda.ReadOnly = True
        Me.txtTituloAjuda.ReadOnly_ = True
        Me.txtTituloAjuda.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTituloAjuda.SelectedText = ""
        Me.txtTituloAjuda.SelectionLength = 0
        Me.txtTituloAjuda.SelectionStart = 0
        Me.txtTituloAjuda.Size = New System.Drawing.Size(641, 40)
        Me.txtTituloAjuda.SomenteMaiusculas = False
        Me.txtTituloAjuda.TabelaAceitos = ""
        Me.txtTituloAjuda.TabelaNaoAceitos = "'"
        Me.txtTituloAjuda.TabIndex = 49
        Me.txtTituloAjuda.Tipo = Global.PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtTituloAjuda.UsarAceitosNaoAceitos = True
        Me.txtTituloAjuda.UseWaitCursor = Nothing
        '
        'frmAssociacaoItemCriterioFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 431)
        Me.Controls.Add(Me.txtTituloAjuda)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.txtAjuda)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(681, 466)
        Me.Name = "frmAssociacaoItemCriterioFiscalizacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Associação de Item x Critério de Fiscalização"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgvDisponiveis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.dgvAssociados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTipoCredenciado As System.Windows.Forms.Label
    Friend WithEvents lblItemFiscCreden As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvDisponiveis As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvAssociados As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddTodos As PRD1LibNET.prButton
    Friend WithEvents btnAddUm As PRD1LibNET.prButton
    Friend WithEvents btnRemoveUm As PRD1LibNET.prButton
    Friend WithEvents btnRemoveTodos As PRD1LibNET.prButton
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents situacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroInt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtAjuda As PRD1LibNET.prTextBox
    Friend WithEvents ajuda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescricaoAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ajudaAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SituacaoAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents temAvaliacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents txtTituloAjuda As PRD1LibNET.prTextBox
End Class
