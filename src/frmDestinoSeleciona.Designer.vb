<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDestinoSeleciona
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDestinoSeleciona))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTexto = New PRD1LibNET.prTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSintese = New System.Windows.Forms.Button
        Me.btnCopiar = New System.Windows.Forms.Button
        Me.txtCriterio = New PRD1LibNET.prTextBox
        Me.btnIrregularidade = New System.Windows.Forms.Button
        Me.lblNroIntDestino = New System.Windows.Forms.Label
        Me.cmbTipoDestino = New System.Windows.Forms.ComboBox
        Me.txtDataLimite = New System.Windows.Forms.MaskedTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dgvDestinos = New System.Windows.Forms.DataGridView
        Me.tipoDestino = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntDestino = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.descricao = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dataLimite = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctrDthAtu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnExcluir = New PRD1LibNET.prButton
        Me.btnEditar = New PRD1LibNET.prButton
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvDestinos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipo Destino: "
        '
        'txtTexto
        '
        Me.txtTexto.AccessibleRole = Nothing
        Me.txtTexto.AceitaAcentos = True
        Me.txtTexto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTexto.AutoScrollMargin = Nothing
        Me.txtTexto.AutoScrollMinSize = Nothing
        Me.txtTexto.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTexto.BackColor = System.Drawing.Color.Transparent
        Me.txtTexto.BackgroundImage = Nothing
        Me.txtTexto.BackgroundImageLayout = Nothing
        Me.txtTexto.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTexto.BorderStyle = Nothing
        Me.txtTexto.CausesValidation = Nothing
        Me.txtTexto.ComMascara = False
        Me.txtTexto.LabelText = "Descrição:"
        Me.txtTexto.LeftControl = 75
        Me.txtTexto.Location = New System.Drawing.Point(15, 81)
        Me.txtTexto.Mask = ""
        Me.txtTexto.MaxLenght = 4000
        Me.txtTexto.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtTexto.Multiline = True
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.NoBorderReadOnly = False
        Me.txtTexto.ReadOnly = False
        Me.txtTexto.ReadOnly_ = False
        Me.txtTexto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTexto.SelectedText = ""
        Me.txtTexto.SelectionLength = 0
        Me.txtTexto.SelectionStart = 0
        Me.txtTexto.Size = New System.Drawing.Size(485, 171)
        Me.txtTexto.SomenteMaiusculas = False
        Me.txtTexto.TabelaAceitos = ""
        Me.txtTexto.TabelaNaoAceitos = "'"
        Me.txtTexto.TabIndex = 3
        Me.txtTexto.Tipo = PRD1LibNET.prTextBase.enTipo.CARACTER
        Me.txtTexto.UsarAceitosNaoAceitos = True
        Me.txtTexto.UseWaitCursor = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnSintese)
        Me.GroupBox1.Controls.Add(Me.btnCopiar)
        Me.GroupBox1.Controls.Add(Me.txtCriterio)
        Me.GroupBox1.Controls.Add(Me.btnIrregularidade)
        Me.GroupBox1.Controls.Add(Me.lblNroIntDestino)
        Me.GroupBox1.Controls.Add(Me.cmbTipoDestino)
        Me.GroupBox1.Controls.Add(Me.txtDataLimite)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtTexto)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 258)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnSintese
        '
        Me.btnSintese.Image = CType(resources.GetObject("btnSintese.Image"), System.Drawing.Image)
        Me.btnSintese.Location = New System.Drawing.Point(473, 50)
        Me.btnSintese.Name = "btnSintese"
        Me.btnSintese.Size = New System.Drawing.Size(27, 25)
        Me.btnSintese.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnSintese, "Copiar Síntese")
        Me.btnSintese.UseVisualStyleBackColor = True
        '
        'btnCopiar
        '
        Me.btnCopiar.Image = CType(resources.GetObject("btnCopiar.Image"), System.Drawing.Image)
        Me.btnCopiar.Location = New System.Drawing.Point(441, 50)
        Me.btnCopiar.Name = "btnCopiar"
        Me.btnCopiar.Size = New System.Drawing.Size(27, 25)
        Me.btnCopiar.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnCopiar, "Copiar Histórico")
        Me.btnCopiar.UseVisualStyleBackColor = True
        '
        'txtCriterio
        '
        Me.txtCriterio.AccessibleRole = Nothing
        Me.txtCriterio.AceitaAcentos = True
        Me.txtCriterio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCriterio.AutoScrollMargin = Nothing
        Me.txtCriterio.AutoScrollMinSize = Nothing
        Me.txtCriterio.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCriterio.BackColor = System.Drawing.Color.Transparent
        Me.txtCriterio.BackgroundImage = Nothing
        Me.txtCriterio.BackgroundImageLayout = Nothing
        Me.txtCriterio.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCriterio.BorderStyle = Nothing
        Me.txtCriterio.CausesValidation = Nothing
        Me.txtCriterio.ComMascara = False
        Me.txtCriterio.LabelText = "Critério:"
        Me.txtCriterio.LeftControl = 75
        Me.txtCriterio.Location = New System.Drawing.Point(15, 13)
        Me.txtCriterio.Mask = ""
        Me.txtCriterio.MaxLenght = 0
        Me.txtCriterio.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCriterio.Multiline = True
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.NoBorderReadOnly = False
        Me.txtCriterio.ReadOnly = True
        Me.txtCriterio.ReadOnly_ = True
        Me.txtCriterio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCriterio.SelectedText = ""
        Me.txtCriterio.SelectionLength = 0
        Me.txtCriterio.SelectionStart = 0
        Me.txtCriterio.Size = New System.Drawing.Size(485, 35)
        Me.txtCriterio.SomenteMaiusculas = False
        Me.txtCriterio.TabelaAceitos = ""
        Me.txtCriterio.TabelaNaoAceitos = "'"
        Me.txtCriterio.TabIndex = 12
        Me.txtCriterio.Tipo = PRD1LibNET.prTextBase.enTipo.CARACTER
        Me.txtCriterio.UsarAceitosNaoAceitos = True
        Me.txtCriterio.UseWaitCursor = Nothing
        '
        'btnIrregularidade
        '
        Me.btnIrregularidade.Image = CType(resources.GetObject("btnIrregularidade.Image"), System.Drawing.Image)
        Me.btnIrregularidade.Location = New System.Drawing.Point(408, 50)
        Me.btnIrregularidade.Name = "btnIrregularidade"
        Me.btnIrregularidade.Size = New System.Drawing.Size(27, 25)
        Me.btnIrregularidade.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnIrregularidade, "Irregularidade")
        Me.btnIrregularidade.UseVisualStyleBackColor = True
        '
        'lblNroIntDestino
        '
        Me.lblNroIntDestino.AutoSize = True
        Me.lblNroIntDestino.Location = New System.Drawing.Point(417, 37)
        Me.lblNroIntDestino.Name = "lblNroIntDestino"
        Me.lblNroIntDestino.Size = New System.Drawing.Size(0, 13)
        Me.lblNroIntDestino.TabIndex = 10
        Me.lblNroIntDestino.Visible = False
        '
        'cmbTipoDestino
        '
        Me.cmbTipoDestino.FormattingEnabled = True
        Me.cmbTipoDestino.Location = New System.Drawing.Point(91, 53)
        Me.cmbTipoDestino.Name = "cmbTipoDestino"
        Me.cmbTipoDestino.Size = New System.Drawing.Size(121, 21)
        Me.cmbTipoDestino.TabIndex = 1
        '
        'txtDataLimite
        '
        Me.txtDataLimite.Location = New System.Drawing.Point(302, 53)
        Me.txtDataLimite.Mask = "00/00/0000"
        Me.txtDataLimite.Name = "txtDataLimite"
        Me.txtDataLimite.Size = New System.Drawing.Size(100, 20)
        Me.txtDataLimite.TabIndex = 2
        Me.txtDataLimite.ValidatingType = GetType(Date)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data Limite: "
        '
        'dgvDestinos
        '
        Me.dgvDestinos.AllowUserToAddRows = False
        Me.dgvDestinos.AllowUserToDeleteRows = False
        Me.dgvDestinos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDestinos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDestinos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tipoDestino, Me.nroIntDestino, Me.descricao, Me.dataLimite, Me.ctrDthAtu})
        Me.dgvDestinos.Location = New System.Drawing.Point(12, 267)
        Me.dgvDestinos.Name = "dgvDestinos"
        Me.dgvDestinos.ReadOnly = True
        Me.dgvDestinos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDestinos.Size = New System.Drawing.Size(506, 132)
        Me.dgvDestinos.StandardTab = True
        Me.dgvDestinos.TabIndex = 5
        '
        'tipoDestino
        '
        Me.tipoDestino.HeaderText = "Tipo Destino"
        Me.tipoDestino.Name = "tipoDestino"
        Me.tipoDestino.ReadOnly = True
        '
        'nroIntDestino
        '
        Me.nroIntDestino.HeaderText = "Nro Int Destino"
        Me.nroIntDestino.Name = "nroIntDestino"
        Me.nroIntDestino.ReadOnly = True
        Me.nroIntDestino.Visible = False
        '
        'descricao
        '
        Me.descricao.HeaderText = "Descrição"
        Me.descricao.Name = "descricao"
        Me.descricao.ReadOnly = True
        Me.descricao.Width = 150
        '
        'dataLimite
        '
        Me.dataLimite.HeaderText = "Data Limite"
        Me.dataLimite.Name = "dataLimite"
        Me.dataLimite.ReadOnly = True
        '
        'ctrDthAtu
        '
        Me.ctrDthAtu.HeaderText = "ctrDthAtu"
        Me.ctrDthAtu.Name = "ctrDthAtu"
        Me.ctrDthAtu.ReadOnly = True
        Me.ctrDthAtu.Visible = False
        '
        'btnExcluir
        '
        Me.btnExcluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcluir.Location = New System.Drawing.Point(524, 295)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(75, 23)
        Me.btnExcluir.TabIndex = 7
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.UseVisualStyleBackColor = True
        '
        'btnEditar
        '
        Me.btnEditar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditar.Location = New System.Drawing.Point(524, 266)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(75, 23)
        Me.btnEditar.TabIndex = 6
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(522, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "Salvar"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 4
        '
        'ToolTip1
        '
        Me.ToolTip1.Tag = "Copiar"
        '
        'frmDestinoSeleciona
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 411)
        Me.Controls.Add(Me.btnEditar)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.btnExcluir)
        Me.Controls.Add(Me.dgvDestinos)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(620, 411)
        Me.Name = "frmDestinoSeleciona"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Destino"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvDestinos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTexto As PRD1LibNET.prTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvDestinos As System.Windows.Forms.DataGridView
    Friend WithEvents btnExcluir As PRD1LibNET.prButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDataLimite As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents btnEditar As PRD1LibNET.prButton
    Friend WithEvents cmbTipoDestino As System.Windows.Forms.ComboBox
    Friend WithEvents lblNroIntDestino As System.Windows.Forms.Label
    Friend WithEvents btnIrregularidade As System.Windows.Forms.Button
    Friend WithEvents txtCriterio As PRD1LibNET.prTextBox
    Friend WithEvents btnCopiar As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tipoDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dataLimite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ctrDthAtu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSintese As System.Windows.Forms.Button
End Class
