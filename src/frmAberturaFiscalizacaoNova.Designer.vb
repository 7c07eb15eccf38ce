<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAberturaFiscalizacaoNova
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbFiscais = New System.Windows.Forms.ComboBox()
        Me.cmbEquipe = New System.Windows.Forms.ComboBox()
        Me.cmbRegiao = New System.Windows.Forms.ComboBox()
        Me.cmbMunicipio = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnOK = New PRD1LibNET.prButton()
        Me.btnLocalizar = New PRD1LibNET.prButton()
        Me.btnAjuda = New PRD1LibNET.prButton()
        Me.btnFechar = New PRD1LibNET.prButton()
        Me.Button1 = New PRD1LibNET.prButton()
        Me.Button2 = New PRD1LibNET.prButton()
        Me.Button3 = New PRD1LibNET.prButton()
        Me.Button4 = New PRD1LibNET.prButton()
        Me.dgvCredenciadosFiscalizar = New System.Windows.Forms.DataGridView()
        Me.credenciadoAberta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nroIntCredenciado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpCreden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.docIdent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ufDocIdent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvAbrirFiscalizacoes = New System.Windows.Forms.DataGridView()
        Me.credenciadoAbrir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nroIntCredenciadoAbrir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpCredenAbrir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.docIdentAbrir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ufDocIdentAbrir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblCarregando = New System.Windows.Forms.Label()
        CType(Me.dgvCredenciadosFiscalizar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAbrirFiscalizacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Fiscal:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Equipe: "
        '
        'cmbFiscais
        '
        Me.cmbFiscais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiscais.Enabled = False
        Me.cmbFiscais.FormattingEnabled = True
        Me.cmbFiscais.Location = New System.Drawing.Point(91, 39)
        Me.cmbFiscais.Name = "cmbFiscais"
        Me.cmbFiscais.Size = New System.Drawing.Size(269, 21)
        Me.cmbFiscais.TabIndex = 2
        '
        'cmbEquipe
        '
        Me.cmbEquipe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipe.FormattingEnabled = True
        Me.cmbEquipe.Location = New System.Drawing.Point(91, 12)
        Me.cmbEquipe.Name = "cmbEquipe"
        Me.cmbEquipe.Size = New System.Drawing.Size(269, 21)
        Me.cmbEquipe.TabIndex = 1
        '
        'cmbRegiao
        '
        Me.cmbRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegiao.FormattingEnabled = True
        Me.cmbRegiao.Location = New System.Drawing.Point(91, 66)
        Me.cmbRegiao.Name = "cmbRegiao"
        Me.cmbRegiao.Size = New System.Drawing.Size(220, 21)
        Me.cmbRegiao.TabIndex = 3
        '
        'cmbMunicipio
        '
        Me.cmbMunicipio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbMunicipio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMunicipio.FormattingEnabled = True
        Me.cmbMunicipio.Location = New System.Drawing.Point(91, 93)
        Me.cmbMunicipio.Name = "cmbMunicipio"
        Me.cmbMunicipio.Size = New System.Drawing.Size(220, 21)
        Me.cmbMunicipio.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Região:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Município:"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(653, 132)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnLocalizar
        '
        Me.btnLocalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLocalizar.Location = New System.Drawing.Point(653, 70)
        Me.btnLocalizar.Name = "btnLocalizar"
        Me.btnLocalizar.Size = New System.Drawing.Size(75, 23)
        Me.btnLocalizar.TabIndex = 8
        Me.btnLocalizar.Text = "Localizar"
        Me.btnLocalizar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(653, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 7
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(653, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(2, 176)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "<<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(2, 147)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 23)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(2, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(45, 23)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = ">"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(2, 93)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(45, 23)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = ">>"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'dgvCredenciadosFiscalizar
        '
        Me.dgvCredenciadosFiscalizar.AllowUserToAddRows = False
        Me.dgvCredenciadosFiscalizar.AllowUserToDeleteRows = False
        Me.dgvCredenciadosFiscalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCredenciadosFiscalizar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvCredenciadosFiscalizar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCredenciadosFiscalizar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.credenciadoAberta, Me.nroIntCredenciado, Me.tpCreden, Me.docIdent, Me.ufDocIdent})
        Me.dgvCredenciadosFiscalizar.Location = New System.Drawing.Point(0, 28)
        Me.dgvCredenciadosFiscalizar.Name = "dgvCredenciadosFiscalizar"
        Me.dgvCredenciadosFiscalizar.ReadOnly = True
        Me.dgvCredenciadosFiscalizar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCredenciadosFiscalizar.Size = New System.Drawing.Size(274, 192)
        Me.dgvCredenciadosFiscalizar.StandardTab = True
        Me.dgvCredenciadosFiscalizar.TabIndex = 9
        '
        'credenciadoAberta
        '
        Me.credenciadoAberta.HeaderText = "Credenciado"
        Me.credenciadoAberta.Name = "credenciadoAberta"
        Me.credenciadoAberta.ReadOnly = True
        Me.credenciadoAberta.Width = 92
        '
        'nroIntCredenciado
        '
        Me.nroIntCredenciado.HeaderText = "nroIntCredenciado"
        Me.nroIntCredenciado.Name = "nroIntCredenciado"
        Me.nroIntCredenciado.ReadOnly = True
        Me.nroIntCredenciado.Visible = False
        Me.nroIntCredenciado.Width = 119
        '
        'tpCreden
        '
        Me.tpCreden.HeaderText = "tpCreden"
        Me.tpCreden.Name = "tpCreden"
        Me.tpCreden.ReadOnly = True
        Me.tpCreden.Visible = False
        Me.tpCreden.Width = 75
        '
        'docIdent
        '
        Me.docIdent.HeaderText = "docIdent"
        Me.docIdent.Name = "docIdent"
        Me.docIdent.ReadOnly = True
        Me.docIdent.Visible = False
        Me.docIdent.Width = 74
        '
        'ufDocIdent
        '
        Me.ufDocIdent.HeaderText = "ufDocIdent"
        Me.ufDocIdent.Name = "ufDocIdent"
        Me.ufDocIdent.ReadOnly = True
        Me.ufDocIdent.Visible = False
        Me.ufDocIdent.Width = 85
        '
        'dgvAbrirFiscalizacoes
        '
        Me.dgvAbrirFiscalizacoes.AllowUserToAddRows = False
        Me.dgvAbrirFiscalizacoes.AllowUserToDeleteRows = False
        Me.dgvAbrirFiscalizacoes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAbrirFiscalizacoes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvAbrirFiscalizacoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAbrirFiscalizacoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.credenciadoAbrir, Me.nroIntCredenciadoAbrir, Me.tpCredenAbrir, Me.docIdentAbrir, Me.ufDocIdentAbrir})
        Me.dgvAbrirFiscalizacoes.Location = New System.Drawing.Point(66, 28)
        Me.dgvAbrirFiscalizacoes.Name = "dgvAbrirFiscalizacoes"
        Me.dgvAbrirFiscalizacoes.ReadOnly = True
        Me.dgvAbrirFiscalizacoes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAbrirFiscalizacoes.Size = New System.Drawing.Size(274, 192)
        Me.dgvAbrirFiscalizacoes.StandardTab = True
        Me.dgvAbrirFiscalizacoes.TabIndex = 14
        '
        'credenciadoAbrir
        '
        Me.credenciadoAbrir.HeaderText = "Credenciado"
        Me.credenciadoAbrir.Name = "credenciadoAbrir"
        Me.credenciadoAbrir.ReadOnly = True
        Me.credenciadoAbrir.Width = 92
        '
        'nroIntCredenciadoAbrir
        '
        Me.nroIntCredenciadoAbrir.HeaderText = "nroIntCredenciado"
        Me.nroIntCredenciadoAbrir.Name = "nroIntCredenciadoAbrir"
        Me.nroIntCredenciadoAbrir.ReadOnly = True
        Me.nroIntCredenciadoAbrir.Visible = False
        Me.nroIntCredenciadoAbrir.Width = 119
        '
        'tpCredenAbrir
        '
        Me.tpCredenAbrir.HeaderText = "tpCredenAbrir"
        Me.tpCredenAbrir.Name = "tpCredenAbrir"
        Me.tpCredenAbrir.ReadOnly = True
        Me.tpCredenAbrir.Visible = False
        Me.tpCredenAbrir.Width = 96
        '
        'docIdentAbrir
        '
        Me.docIdentAbrir.HeaderText = "docIdentAbrir"
        Me.docIdentAbrir.Name = "docIdentAbrir"
        Me.docIdentAbrir.ReadOnly = True
        Me.docIdentAbrir.Visible = False
        Me.docIdentAbrir.Width = 95
        '
        'ufDocIdentAbrir
        '
        Me.ufDocIdentAbrir.HeaderText = "ufDocIdentAbrir"
        Me.ufDocIdentAbrir.Name = "ufDocIdentAbrir"
        Me.ufDocIdentAbrir.ReadOnly = True
        Me.ufDocIdentAbrir.Visible = False
        Me.ufDocIdentAbrir.Width = 106
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Credenciados a Fiscalizar"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(63, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Abrir Fiscalizações"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbMunicipio)
        Me.GroupBox1.Controls.Add(Me.cmbRegiao)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbFiscais)
        Me.GroupBox1.Controls.Add(Me.cmbEquipe)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(634, 121)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(7, 130)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvCredenciadosFiscalizar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvAbrirFiscalizacoes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button4)
        Me.SplitContainer1.Size = New System.Drawing.Size(637, 229)
        Me.SplitContainer1.SplitterDistance = 283
        Me.SplitContainer1.TabIndex = 29
        '
        'lblCarregando
        '
        Me.lblCarregando.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCarregando.AutoSize = True
        Me.lblCarregando.Location = New System.Drawing.Point(653, 195)
        Me.lblCarregando.Name = "lblCarregando"
        Me.lblCarregando.Size = New System.Drawing.Size(0, 13)
        Me.lblCarregando.TabIndex = 30
        '
        'frmAberturaFiscalizacaoNova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 371)
        Me.Controls.Add(Me.lblCarregando)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnLocalizar)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.MinimumSize = New System.Drawing.Size(756, 407)
        Me.Name = "frmAberturaFiscalizacaoNova"
        Me.Text = "Abertura de Fiscalização Programada"
        CType(Me.dgvCredenciadosFiscalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAbrirFiscalizacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFiscais As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEquipe As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRegiao As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMunicipio As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As PRD1LibNET.prButton
    Friend WithEvents btnLocalizar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents Button1 As PRD1LibNET.prButton
    Friend WithEvents Button2 As PRD1LibNET.prButton
    Friend WithEvents Button3 As PRD1LibNET.prButton
    Friend WithEvents Button4 As PRD1LibNET.prButton
    Friend WithEvents dgvCredenciadosFiscalizar As System.Windows.Forms.DataGridView
    Friend WithEvents dgvAbrirFiscalizacoes As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents credenciadoAbrir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntCredenciadoAbrir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpCredenAbrir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents docIdentAbrir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufDocIdentAbrir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCarregando As System.Windows.Forms.Label
    Friend WithEvents credenciadoAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntCredenciado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpCreden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents docIdent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ufDocIdent As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
