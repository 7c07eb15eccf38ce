<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarga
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCarga))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbFiscais = New System.Windows.Forms.ComboBox
        Me.cmbEquipeFiscais = New System.Windows.Forms.ComboBox
        Me.btnLocalizar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnOK = New PRD1LibNET.prButton
        Me.lblCarregando = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvFiscalizacoesAbertas = New System.Windows.Forms.DataGridView
        Me.codAnoSeqAberta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.credenciadoAberta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tipoFiscalizacaoAberta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.atualizadoBaseOffAberta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntFiscalizacaoAberta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.municipioAberta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label2 = New System.Windows.Forms.Label
        Me.dgvCarregarFiscalizacoes = New System.Windows.Forms.DataGridView
        Me.codAnoSeq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.credenciado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tipoFiscalizacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.atualizadoBaseOff = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntFiscalizacao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.municipio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button4 = New PRD1LibNET.prButton
        Me.Button3 = New PRD1LibNET.prButton
        Me.Button2 = New PRD1LibNET.prButton
        Me.Button1 = New PRD1LibNET.prButton
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvFiscalizacoesAbertas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCarregarFiscalizacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbFiscais)
        Me.GroupBox1.Controls.Add(Me.cmbEquipeFiscais)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(686, 73)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Fiscal:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Equipe: "
        '
        'cmbFiscais
        '
        Me.cmbFiscais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiscais.FormattingEnabled = True
        Me.cmbFiscais.Location = New System.Drawing.Point(92, 39)
        Me.cmbFiscais.Name = "cmbFiscais"
        Me.cmbFiscais.Size = New System.Drawing.Size(320, 21)
        Me.cmbFiscais.TabIndex = 2
        '
        'cmbEquipeFiscais
        '
        Me.cmbEquipeFiscais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipeFiscais.FormattingEnabled = True
        Me.cmbEquipeFiscais.Location = New System.Drawing.Point(92, 12)
        Me.cmbEquipeFiscais.Name = "cmbEquipeFiscais"
        Me.cmbEquipeFiscais.Size = New System.Drawing.Size(220, 21)
        Me.cmbEquipeFiscais.TabIndex = 1
        '
        'btnLocalizar
        '
        Me.btnLocalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLocalizar.Location = New System.Drawing.Point(712, 68)
        Me.btnLocalizar.Name = "btnLocalizar"
        Me.btnLocalizar.Size = New System.Drawing.Size(75, 23)
        Me.btnLocalizar.TabIndex = 5
        Me.btnLocalizar.Text = "Localizar"
        Me.btnLocalizar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(712, 39)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 4
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(712, 10)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 3
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(712, 105)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblCarregando
        '
        Me.lblCarregando.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCarregando.AutoSize = True
        Me.lblCarregando.Location = New System.Drawing.Point(709, 163)
        Me.lblCarregando.Name = "lblCarregando"
        Me.lblCarregando.Size = New System.Drawing.Size(0, 13)
        Me.lblCarregando.TabIndex = 18
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Location = New System.Drawing.Point(10, 89)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(683, 224)
        Me.Panel1.TabIndex = 19
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvFiscalizacoesAbertas)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvCarregarFiscalizacoes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Size = New System.Drawing.Size(683, 224)
        Me.SplitContainer1.SplitterDistance = 318
        Me.SplitContainer1.TabIndex = 0
        '
        'dgvFiscalizacoesAbertas
        '
        Me.dgvFiscalizacoesAbertas.AllowUserToAddRows = False
        Me.dgvFiscalizacoesAbertas.AllowUserToDeleteRows = False
        Me.dgvFiscalizacoesAbertas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFiscalizacoesAbertas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvFiscalizacoesAbertas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFiscalizacoesAbertas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codAnoSeqAberta, Me.credenciadoAberta, Me.tipoFiscalizacaoAberta, Me.atualizadoBaseOffAberta, Me.nroIntFiscalizacaoAberta, Me.municipioAberta})
        Me.dgvFiscalizacoesAbertas.Location = New System.Drawing.Point(9, 16)
        Me.dgvFiscalizacoesAbertas.Name = "dgvFiscalizacoesAbertas"
        Me.dgvFiscalizacoesAbertas.ReadOnly = True
        Me.dgvFiscalizacoesAbertas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFiscalizacoesAbertas.Size = New System.Drawing.Size(306, 203)
        Me.dgvFiscalizacoesAbertas.StandardTab = True
        Me.dgvFiscalizacoesAbertas.TabIndex = 6
        '
        'codAnoSeqAberta
        '
        Me.codAnoSeqAberta.HeaderText = "Cód. Fiscalização"
        Me.codAnoSeqAberta.Name = "codAnoSeqAberta"
        Me.codAnoSeqAberta.ReadOnly = True
        Me.codAnoSeqAberta.Width = 106
        '
        'credenciadoAberta
        '
        Me.credenciadoAberta.HeaderText = "Credenciado"
        Me.credenciadoAberta.Name = "credenciadoAberta"
        Me.credenciadoAberta.ReadOnly = True
        Me.credenciadoAberta.Width = 92
        '
        'tipoFiscalizacaoAberta
        '
        Me.tipoFiscalizacaoAberta.HeaderText = "Tipo Fiscalização"
        Me.tipoFiscalizacaoAberta.Name = "tipoFiscalizacaoAberta"
        Me.tipoFiscalizacaoAberta.ReadOnly = True
        Me.tipoFiscalizacaoAberta.Width = 105
        '
        'atualizadoBaseOffAberta
        '
        Me.atualizadoBaseOffAberta.HeaderText = "Atualizado na Base Off-line"
        Me.atualizadoBaseOffAberta.Name = "atualizadoBaseOffAberta"
        Me.atualizadoBaseOffAberta.ReadOnly = True
        Me.atualizadoBaseOffAberta.Width = 115
        '
        'nroIntFiscalizacaoAberta
        '
        Me.nroIntFiscalizacaoAberta.HeaderText = "nroIntFiscalizacaoAberta"
        Me.nroIntFiscalizacaoAberta.Name = "nroIntFiscalizacaoAberta"
        Me.nroIntFiscalizacaoAberta.ReadOnly = True
        Me.nroIntFiscalizacaoAberta.Visible = False
        Me.nroIntFiscalizacaoAberta.Width = 148
        '
        'municipioAberta
        '
        Me.municipioAberta.HeaderText = "Município"
        Me.municipioAberta.Name = "municipioAberta"
        Me.municipioAberta.ReadOnly = True
        Me.municipioAberta.Width = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Fiscalizações Abertas"
        '
        'dgvCarregarFiscalizacoes
        '
        Me.dgvCarregarFiscalizacoes.AllowUserToAddRows = False
        Me.dgvCarregarFiscalizacoes.AllowUserToDeleteRows = False
        Me.dgvCarregarFiscalizacoes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCarregarFiscalizacoes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvCarregarFiscalizacoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCarregarFiscalizacoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codAnoSeq, Me.credenciado, Me.tipoFiscalizacao, Me.atualizadoBaseOff, Me.nroIntFiscalizacao, Me.municipio})
        Me.dgvCarregarFiscalizacoes.Location = New System.Drawing.Point(54, 16)
        Me.dgvCarregarFiscalizacoes.Name = "dgvCarregarFiscalizacoes"
        Me.dgvCarregarFiscalizacoes.ReadOnly = True
        Me.dgvCarregarFiscalizacoes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCarregarFiscalizacoes.Size = New System.Drawing.Size(304, 203)
        Me.dgvCarregarFiscalizacoes.StandardTab = True
        Me.dgvCarregarFiscalizacoes.TabIndex = 11
        '
        'codAnoSeq
        '
        Me.codAnoSeq.HeaderText = "Cód. Fiscalização"
        Me.codAnoSeq.Name = "codAnoSeq"
        Me.codAnoSeq.ReadOnly = True
        Me.codAnoSeq.Width = 106
        '
        'credenciado
        '
        Me.credenciado.HeaderText = "Credenciado"
        Me.credenciado.Name = "credenciado"
        Me.credenciado.ReadOnly = True
        Me.credenciado.Width = 92
        '
        'tipoFiscalizacao
        '
        Me.tipoFiscalizacao.HeaderText = "Tipo Fiscalização"
        Me.tipoFiscalizacao.Name = "tipoFiscalizacao"
        Me.tipoFiscalizacao.ReadOnly = True
        Me.tipoFiscalizacao.Width = 105
        '
        'atualizadoBaseOff
        '
        Me.atualizadoBaseOff.HeaderText = "Atualizado na Base Off-line"
        Me.atualizadoBaseOff.Name = "atualizadoBaseOff"
        Me.atualizadoBaseOff.ReadOnly = True
        Me.atualizadoBaseOff.Width = 115
        '
        'nroIntFiscalizacao
        '
        Me.nroIntFiscalizacao.HeaderText = "nroIntFiscalizacao"
        Me.nroIntFiscalizacao.Name = "nroIntFiscalizacao"
        Me.nroIntFiscalizacao.ReadOnly = True
        Me.nroIntFiscalizacao.Visible = False
        Me.nroIntFiscalizacao.Width = 117
        '
        'municipio
        '
        Me.municipio.HeaderText = "Município"
        Me.municipio.Name = "municipio"
        Me.municipio.ReadOnly = True
        Me.municipio.Width = 79
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(51, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Carregar Fiscalizações"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 83)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(45, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = ">>"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 54)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(45, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = ">"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 157)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "<<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmCarga
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 319)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblCarregando)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnLocalizar)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(709, 331)
        Me.Name = "frmCarga"
        Me.Text = "Atualização de Base Off-line"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvFiscalizacoesAbertas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCarregarFiscalizacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnLocalizar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnOK As PRD1LibNET.prButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFiscais As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEquipeFiscais As System.Windows.Forms.ComboBox
    Friend WithEvents lblCarregando As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvFiscalizacoesAbertas As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvCarregarFiscalizacoes As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As PRD1LibNET.prButton
    Friend WithEvents Button3 As PRD1LibNET.prButton
    Friend WithEvents Button2 As PRD1LibNET.prButton
    Friend WithEvents Button1 As PRD1LibNET.prButton
    Friend WithEvents codAnoSeqAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents credenciadoAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoFiscalizacaoAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents atualizadoBaseOffAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntFiscalizacaoAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents municipioAberta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codAnoSeq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents credenciado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoFiscalizacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents atualizadoBaseOff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntFiscalizacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents municipio As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
