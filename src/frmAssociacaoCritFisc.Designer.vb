<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssociacaoCritFisc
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssociacaoCritFisc))
        Me.lblTituloCriterio = New System.Windows.Forms.Label
        Me.lblCriterioFisc = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvDisponiveis = New System.Windows.Forms.DataGridView
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroInt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ajuda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblTituloLista1 = New System.Windows.Forms.Label
        Me.btnRemoveTodos = New PRD1LibNET.prButton
        Me.dgvAssociados = New System.Windows.Forms.DataGridView
        Me.descricaoAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ajudaAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnRemoveUm = New PRD1LibNET.prButton
        Me.lblTituloLista2 = New System.Windows.Forms.Label
        Me.btnAddTodos = New PRD1LibNET.prButton
        Me.btnAddUm = New PRD1LibNET.prButton
        Me.imgIcones = New System.Windows.Forms.ImageList(Me.components)
        Me.txtAjuda = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.txtTituloAjuda = New PRD1LibNET.prTextBox
        Me.btnSubCriterio = New PRD1LibNET.prButton
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvDisponiveis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAssociados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTituloCriterio
        '
        Me.lblTituloCriterio.AutoSize = True
        Me.lblTituloCriterio.Location = New System.Drawing.Point(12, 26)
        Me.lblTituloCriterio.Name = "lblTituloCriterio"
        Me.lblTituloCriterio.Size = New System.Drawing.Size(143, 13)
        Me.lblTituloCriterio.TabIndex = 11
        Me.lblTituloCriterio.Text = "Critério Fiscalização Veículo:"
        '
        'lblCriterioFisc
        '
        Me.lblCriterioFisc.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblCriterioFisc.Location = New System.Drawing.Point(161, 26)
        Me.lblCriterioFisc.Name = "lblCriterioFisc"
        Me.lblCriterioFisc.Size = New System.Drawing.Size(400, 55)
        Me.lblCriterioFisc.TabIndex = 12
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 93)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvDisponiveis)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTituloLista1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRemoveTodos)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvAssociados)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRemoveUm)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTituloLista2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAddTodos)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAddUm)
        Me.SplitContainer1.Size = New System.Drawing.Size(627, 202)
        Me.SplitContainer1.SplitterDistance = 276
        Me.SplitContainer1.TabIndex = 14
        '
        'dgvDisponiveis
        '
        Me.dgvDisponiveis.AllowUserToAddRows = False
        Me.dgvDisponiveis.AllowUserToDeleteRows = False
        Me.dgvDisponiveis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDisponiveis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDisponiveis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDisponiveis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.descricao, Me.nroInt, Me.ajuda})
        Me.dgvDisponiveis.Location = New System.Drawing.Point(1, 16)
        Me.dgvDisponiveis.Name = "dgvDisponiveis"
        Me.dgvDisponiveis.ReadOnly = True
        Me.dgvDisponiveis.RowHeadersVisible = False
        Me.dgvDisponiveis.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDisponiveis.Size = New System.Drawing.Size(270, 183)
        Me.dgvDisponiveis.StandardTab = True
        Me.dgvDisponiveis.TabIndex = 4
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.ReadOnly = True
        Me.descricao.Width = 80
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
        'lblTituloLista1
        '
        Me.lblTituloLista1.AutoSize = True
        Me.lblTituloLista1.Location = New System.Drawing.Point(-2, 0)
        Me.lblTituloLista1.Name = "lblTituloLista1"
        Me.lblTituloLista1.Size = New System.Drawing.Size(86, 13)
        Me.lblTituloLista1.TabIndex = 3
        Me.lblTituloLista1.Text = "Tipo Processos: "
        '
        'btnRemoveTodos
        '
        Me.btnRemoveTodos.Location = New System.Drawing.Point(3, 138)
        Me.btnRemoveTodos.Name = "btnRemoveTodos"
        Me.btnRemoveTodos.Size = New System.Drawing.Size(41, 23)
        Me.btnRemoveTodos.TabIndex = 8
        Me.btnRemoveTodos.Text = "<<"
        Me.btnRemoveTodos.UseVisualStyleBackColor = True
        '
        'dgvAssociados
        '
        Me.dgvAssociados.AllowUserToAddRows = False
        Me.dgvAssociados.AllowUserToDeleteRows = False
        Me.dgvAssociados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAssociados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvAssociados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAssociados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.descricaoAssociado, Me.nroIntAssociado, Me.ajudaAssociado})
        Me.dgvAssociados.Location = New System.Drawing.Point(50, 16)
        Me.dgvAssociados.Name = "dgvAssociados"
        Me.dgvAssociados.ReadOnly = True
        Me.dgvAssociados.RowHeadersVisible = False
        Me.dgvAssociados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAssociados.Size = New System.Drawing.Size(292, 183)
        Me.dgvAssociados.StandardTab = True
        Me.dgvAssociados.TabIndex = 9
        '
        'descricaoAssociado
        '
        Me.descricaoAssociado.HeaderText = "Descrição"
        Me.descricaoAssociado.Name = "descricaoAssociado"
        Me.descricaoAssociado.ReadOnly = True
        Me.descricaoAssociado.Width = 80
        '
        'nroIntAssociado
        '
        Me.nroIntAssociado.HeaderText = "nroInt"
        Me.nroIntAssociado.Name = "nroIntAssociado"
        Me.nroIntAssociado.ReadOnly = True
        Me.nroIntAssociado.Visible = False
        Me.nroIntAssociado.Width = 59
        '
        'ajudaAssociado
        '
        Me.ajudaAssociado.HeaderText = "ajudaAssociado"
        Me.ajudaAssociado.Name = "ajudaAssociado"
        Me.ajudaAssociado.ReadOnly = True
        Me.ajudaAssociado.Visible = False
        Me.ajudaAssociado.Width = 107
        '
        'btnRemoveUm
        '
        Me.btnRemoveUm.Location = New System.Drawing.Point(3, 109)
        Me.btnRemoveUm.Name = "btnRemoveUm"
        Me.btnRemoveUm.Size = New System.Drawing.Size(41, 23)
        Me.btnRemoveUm.TabIndex = 7
        Me.btnRemoveUm.Text = "<"
        Me.btnRemoveUm.UseVisualStyleBackColor = True
        '
        'lblTituloLista2
        '
        Me.lblTituloLista2.AutoSize = True
        Me.lblTituloLista2.Location = New System.Drawing.Point(47, 0)
        Me.lblTituloLista2.Name = "lblTituloLista2"
        Me.lblTituloLista2.Size = New System.Drawing.Size(145, 13)
        Me.lblTituloLista2.TabIndex = 4
        Me.lblTituloLista2.Text = "Tipos Processos Associados:"
        '
        'btnAddTodos
        '
        Me.btnAddTodos.Location = New System.Drawing.Point(3, 69)
        Me.btnAddTodos.Name = "btnAddTodos"
        Me.btnAddTodos.Size = New System.Drawing.Size(41, 23)
        Me.btnAddTodos.TabIndex = 6
        Me.btnAddTodos.Text = ">>"
        Me.btnAddTodos.UseVisualStyleBackColor = True
        '
        'btnAddUm
        '
        Me.btnAddUm.Location = New System.Drawing.Point(3, 40)
        Me.btnAddUm.Name = "btnAddUm"
        Me.btnAddUm.Size = New System.Drawing.Size(41, 23)
        Me.btnAddUm.TabIndex = 5
        Me.btnAddUm.Text = ">"
        Me.btnAddUm.UseVisualStyleBackColor = True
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
        Me.txtAjuda.Location = New System.Drawing.Point(6, 347)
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
        Me.txtAjuda.Size = New System.Drawing.Size(715, 64)
        Me.txtAjuda.SomenteMaiusculas = False
        Me.txtAjuda.TabelaAceitos = ""
        Me.txtAjuda.TabelaNaoAceitos = "'"
        Me.txtAjuda.TabIndex = 45
        Me.txtAjuda.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtAjuda.UsarAceitosNaoAceitos = True
        Me.txtAjuda.UseWaitCursor = Nothing
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(638, 5)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 47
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
        Me.txtTituloAjuda.Location = New System.Drawing.Point(6, 301)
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
        Me.txtTituloAjuda.Size = New System.Drawing.Size(715, 40)
        Me.txtTituloAjuda.SomenteMaiusculas = False
        Me.txtTituloAjuda.TabelaAceitos = ""
        Me.txtTituloAjuda.TabelaNaoAceitos = "'"
        Me.txtTituloAjuda.TabIndex = 48
        Me.txtTituloAjuda.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtTituloAjuda.UsarAceitosNaoAceitos = True
        Me.txtTituloAjuda.UseWaitCursor = Nothing
        '
        'btnSubCriterio
        '
        Me.btnSubCriterio.Location = New System.Drawing.Point(638, 109)
        Me.btnSubCriterio.Name = "btnSubCriterio"
        Me.btnSubCriterio.Size = New System.Drawing.Size(75, 23)
        Me.btnSubCriterio.TabIndex = 49
        Me.btnSubCriterio.Text = "Subcritérios"
        Me.btnSubCriterio.UseVisualStyleBackColor = True
        '
        'frmAssociacaoCritFisc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 416)
        Me.Controls.Add(Me.btnSubCriterio)
        Me.Controls.Add(Me.txtTituloAjuda)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.txtAjuda)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.lblCriterioFisc)
        Me.Controls.Add(Me.lblTituloCriterio)
        Me.MinimumSize = New System.Drawing.Size(685, 451)
        Me.Name = "frmAssociacaoCritFisc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Associação de Tipo Processo X Critério Fiscalização Veículo"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvDisponiveis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAssociados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTituloCriterio As System.Windows.Forms.Label
    Friend WithEvents lblCriterioFisc As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblTituloLista1 As System.Windows.Forms.Label
    Friend WithEvents lblTituloLista2 As System.Windows.Forms.Label
    Friend WithEvents dgvDisponiveis As System.Windows.Forms.DataGridView
    Friend WithEvents dgvAssociados As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddUm As PRD1LibNET.prButton
    Friend WithEvents btnAddTodos As PRD1LibNET.prButton
    Friend WithEvents btnRemoveUm As PRD1LibNET.prButton
    Friend WithEvents btnRemoveTodos As PRD1LibNET.prButton
    Friend WithEvents imgIcones As System.Windows.Forms.ImageList
    Friend WithEvents descricaoAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ajudaAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtAjuda As PRD1LibNET.prTextBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents txtTituloAjuda As PRD1LibNET.prTextBox
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroInt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ajuda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSubCriterio As PRD1LibNET.prButton
End Class
