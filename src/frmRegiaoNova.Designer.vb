<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegiaoNova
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblAvisoCarregando = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDeslocamentoRegiao = New PRD1LibNET.prTextBox
        Me.txtDistanciaPOA = New PRD1LibNET.prTextBox
        Me.cmbMunicipioSede = New PRD1LibNET.prCombo
        Me.txtDescricao = New PRD1LibNET.prTextBox
        Me.cmbAno = New PRD1LibNET.prCombo
        Me.txtCodigo = New PRD1LibNET.prTextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label6 = New System.Windows.Forms.Label
        Me.dgvMunicipios = New System.Windows.Forms.DataGridView
        Me.nomeMunicipio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntMunicipio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label7 = New System.Windows.Forms.Label
        Me.dgvMunicipiosAssociados = New System.Windows.Forms.DataGridView
        Me.nomeMunicipioAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nroIntMunicipioAssociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button4 = New PRD1LibNET.prButton
        Me.Button3 = New PRD1LibNET.prButton
        Me.Button2 = New PRD1LibNET.prButton
        Me.Button1 = New PRD1LibNET.prButton
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.btnImprimir = New PRD1LibNET.prButton
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvMunicipios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMunicipiosAssociados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAvisoCarregando)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtDeslocamentoRegiao)
        Me.GroupBox1.Controls.Add(Me.txtDistanciaPOA)
        Me.GroupBox1.Controls.Add(Me.cmbMunicipioSede)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.cmbAno)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(562, 169)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'lblAvisoCarregando
        '
        Me.lblAvisoCarregando.AutoSize = True
        Me.lblAvisoCarregando.Location = New System.Drawing.Point(171, 16)
        Me.lblAvisoCarregando.Name = "lblAvisoCarregando"
        Me.lblAvisoCarregando.Size = New System.Drawing.Size(170, 13)
        Me.lblAvisoCarregando.TabIndex = 19
        Me.lblAvisoCarregando.Text = "Aguarde, carregando municípios..."
        Me.lblAvisoCarregando.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(237, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "hrs"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(237, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "km"
        '
        'txtDeslocamentoRegiao
        '
        Me.txtDeslocamentoRegiao.AccessibleRole = Nothing
        Me.txtDeslocamentoRegiao.AceitaAcentos = False
        Me.txtDeslocamentoRegiao.AutoScrollMargin = Nothing
        Me.txtDeslocamentoRegiao.AutoScrollMinSize = Nothing
        Me.txtDeslocamentoRegiao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDeslocamentoRegiao.BackColor = System.Drawing.Color.Transparent
        Me.txtDeslocamentoRegiao.BackgroundImage = Nothing
        Me.txtDeslocamentoRegiao.BackgroundImageLayout = Nothing
        Me.txtDeslocamentoRegiao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDeslocamentoRegiao.BorderStyle = Nothing
        Me.txtDeslocamentoRegiao.CausesValidation = Nothing
        Me.txtDeslocamentoRegiao.ComMascara = True
        Me.txtDeslocamentoRegiao.LabelText = "Deslocamento dentro da Região: "
        Me.txtDeslocamentoRegiao.LeftControl = 170
        Me.txtDeslocamentoRegiao.Location = New System.Drawing.Point(7, 145)
        Me.txtDeslocamentoRegiao.Mask = "00:00"
        Me.txtDeslocamentoRegiao.MaxLenght = 4
        Me.txtDeslocamentoRegiao.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtDeslocamentoRegiao.Multiline = False
        Me.txtDeslocamentoRegiao.Name = "txtDeslocamentoRegiao"
        Me.txtDeslocamentoRegiao.NoBorderReadOnly = False
        Me.txtDeslocamentoRegiao.ReadOnly = False
        Me.txtDeslocamentoRegiao.ReadOnly_ = False
        Me.txtDeslocamentoRegiao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDeslocamentoRegiao.SelectedText = ""
        Me.txtDeslocamentoRegiao.SelectionLength = 0
        Me.txtDeslocamentoRegiao.SelectionStart = 0
        Me.txtDeslocamentoRegiao.Size = New System.Drawing.Size(224, 20)
        Me.txtDeslocamentoRegiao.SomenteMaiusculas = False
        Me.txtDeslocamentoRegiao.TabelaAceitos = ""
        Me.txtDeslocamentoRegiao.TabelaNaoAceitos = ""
        Me.txtDeslocamentoRegiao.TabIndex = 6
        Me.txtDeslocamentoRegiao.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtDeslocamentoRegiao.UsarAceitosNaoAceitos = False
        Me.txtDeslocamentoRegiao.UseWaitCursor = Nothing
        '
        'txtDistanciaPOA
        '
        Me.txtDistanciaPOA.AccessibleRole = Nothing
        Me.txtDistanciaPOA.AceitaAcentos = False
        Me.txtDistanciaPOA.AutoScrollMargin = Nothing
        Me.txtDistanciaPOA.AutoScrollMinSize = Nothing
        Me.txtDistanciaPOA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDistanciaPOA.BackColor = System.Drawing.Color.Transparent
        Me.txtDistanciaPOA.BackgroundImage = Nothing
        Me.txtDistanciaPOA.BackgroundImageLayout = Nothing
        Me.txtDistanciaPOA.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDistanciaPOA.BorderStyle = Nothing
        Me.txtDistanciaPOA.CausesValidation = Nothing
        Me.txtDistanciaPOA.ComMascara = False
        Me.txtDistanciaPOA.LabelText = "Distância de Porto Alegre: "
        Me.txtDistanciaPOA.LeftControl = 170
        Me.txtDistanciaPOA.Location = New System.Drawing.Point(7, 119)
        Me.txtDistanciaPOA.Mask = ""
        Me.txtDistanciaPOA.MaxLenght = 6
        Me.txtDistanciaPOA.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtDistanciaPOA.Multiline = False
        Me.txtDistanciaPOA.Name = "txtDistanciaPOA"
        Me.txtDistanciaPOA.NoBorderReadOnly = False
        Me.txtDistanciaPOA.ReadOnly = False
        Me.txtDistanciaPOA.ReadOnly_ = False
        Me.txtDistanciaPOA.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDistanciaPOA.SelectedText = ""
        Me.txtDistanciaPOA.SelectionLength = 0
        Me.txtDistanciaPOA.SelectionStart = 0
        Me.txtDistanciaPOA.Size = New System.Drawing.Size(224, 20)
        Me.txtDistanciaPOA.SomenteMaiusculas = False
        Me.txtDistanciaPOA.TabelaAceitos = ""
        Me.txtDistanciaPOA.TabelaNaoAceitos = ""
        Me.txtDistanciaPOA.TabIndex = 5
        Me.txtDistanciaPOA.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtDistanciaPOA.UsarAceitosNaoAceitos = False
        Me.txtDistanciaPOA.UseWaitCursor = Nothing
        '
        'cmbMunicipioSede
        '
        Me.cmbMunicipioSede.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbMunicipioSede.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMunicipioSede.ChaveHistorico = ""
        Me.cmbMunicipioSede.ColDelim = "|"
        Me.cmbMunicipioSede.DisplayMember = ""
        Me.cmbMunicipioSede.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbMunicipioSede.LabelText = "Município Sede: "
        Me.cmbMunicipioSede.LeftControl = 90
        Me.cmbMunicipioSede.ListIndex = -1
        Me.cmbMunicipioSede.Location = New System.Drawing.Point(8, 92)
        Me.cmbMunicipioSede.MaxLength = 0
        Me.cmbMunicipioSede.Name = "cmbMunicipioSede"
        Me.cmbMunicipioSede.ReadOnly = False
        Me.cmbMunicipioSede.ReadOnly_ = False
        Me.cmbMunicipioSede.SelectedIndex = -1
        Me.cmbMunicipioSede.SelectedItem = Nothing
        Me.cmbMunicipioSede.SelectionLength = -1
        Me.cmbMunicipioSede.SelectionStart = -1
        Me.cmbMunicipioSede.Size = New System.Drawing.Size(276, 21)
        Me.cmbMunicipioSede.Sorted = False
        Me.cmbMunicipioSede.TabIndex = 4
        Me.cmbMunicipioSede.Tipo = PRD1LibNET.CFunGen.enTipo.T
        Me.cmbMunicipioSede.UsarHistorico = False
        Me.cmbMunicipioSede.Value = Nothing
        Me.cmbMunicipioSede.ValueCol = 0
        Me.cmbMunicipioSede.ValueMember = ""
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
        Me.txtDescricao.AutoScrollMargin = Nothing
        Me.txtDescricao.AutoScrollMinSize = Nothing
        Me.txtDescricao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDescricao.BackColor = System.Drawing.Color.Transparent
        Me.txtDescricao.BackgroundImage = Nothing
        Me.txtDescricao.BackgroundImageLayout = Nothing
        Me.txtDescricao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDescricao.BorderStyle = Nothing
        Me.txtDescricao.CausesValidation = Nothing
        Me.txtDescricao.ComMascara = False
        Me.txtDescricao.LabelText = "Descrição: "
        Me.txtDescricao.LeftControl = 62
        Me.txtDescricao.Location = New System.Drawing.Point(6, 66)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 100
        Me.txtDescricao.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtDescricao.Multiline = False
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.NoBorderReadOnly = False
        Me.txtDescricao.ReadOnly = False
        Me.txtDescricao.ReadOnly_ = False
        Me.txtDescricao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDescricao.SelectedText = ""
        Me.txtDescricao.SelectionLength = 0
        Me.txtDescricao.SelectionStart = 0
        Me.txtDescricao.Size = New System.Drawing.Size(281, 20)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = "'"
        Me.txtDescricao.TabIndex = 3
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.Caractere
        Me.txtDescricao.UsarAceitosNaoAceitos = True
        Me.txtDescricao.UseWaitCursor = Nothing
        '
        'cmbAno
        '
        Me.cmbAno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbAno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbAno.ChaveHistorico = ""
        Me.cmbAno.ColDelim = "|"
        Me.cmbAno.DisplayMember = ""
        Me.cmbAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAno.LabelText = "Ano: "
        Me.cmbAno.LeftControl = 62
        Me.cmbAno.ListIndex = -1
        Me.cmbAno.Location = New System.Drawing.Point(8, 13)
        Me.cmbAno.MaxLength = 0
        Me.cmbAno.Name = "cmbAno"
        Me.cmbAno.ReadOnly = False
        Me.cmbAno.ReadOnly_ = False
        Me.cmbAno.SelectedIndex = -1
        Me.cmbAno.SelectedItem = Nothing
        Me.cmbAno.SelectionLength = -1
        Me.cmbAno.SelectionStart = -1
        Me.cmbAno.Size = New System.Drawing.Size(160, 21)
        Me.cmbAno.Sorted = False
        Me.cmbAno.TabIndex = 1
        Me.cmbAno.Tipo = PRD1LibNET.CFunGen.enTipo.T
        Me.cmbAno.UsarHistorico = False
        Me.cmbAno.Value = Nothing
        Me.cmbAno.ValueCol = 0
        Me.cmbAno.ValueMember = ""
        '
        'txtCodigo
        '
        Me.txtCodigo.AccessibleRole = Nothing
        Me.txtCodigo.AceitaAcentos = False
        Me.txtCodigo.AutoScrollMargin = Nothing
        Me.txtCodigo.AutoScrollMinSize = Nothing
        Me.txtCodigo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.txtCodigo.BackgroundImage = Nothing
        Me.txtCodigo.BackgroundImageLayout = Nothing
        Me.txtCodigo.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCodigo.BorderStyle = Nothing
        Me.txtCodigo.CausesValidation = Nothing
        Me.txtCodigo.ComMascara = False
        Me.txtCodigo.LabelText = "Código: "
        Me.txtCodigo.LeftControl = 62
        Me.txtCodigo.Location = New System.Drawing.Point(6, 40)
        Me.txtCodigo.Mask = ""
        Me.txtCodigo.MaxLenght = 6
        Me.txtCodigo.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtCodigo.Multiline = False
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.NoBorderReadOnly = False
        Me.txtCodigo.ReadOnly = False
        Me.txtCodigo.ReadOnly_ = False
        Me.txtCodigo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCodigo.SelectedText = ""
        Me.txtCodigo.SelectionLength = 0
        Me.txtCodigo.SelectionStart = 0
        Me.txtCodigo.Size = New System.Drawing.Size(162, 20)
        Me.txtCodigo.SomenteMaiusculas = False
        Me.txtCodigo.TabelaAceitos = ""
        Me.txtCodigo.TabelaNaoAceitos = ""
        Me.txtCodigo.TabIndex = 2
        Me.txtCodigo.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtCodigo.UsarAceitosNaoAceitos = False
        Me.txtCodigo.UseWaitCursor = Nothing
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 195)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvMunicipios)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvMunicipiosAssociados)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Size = New System.Drawing.Size(562, 190)
        Me.SplitContainer1.SplitterDistance = 249
        Me.SplitContainer1.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Municípios"
        '
        'dgvMunicipios
        '
        Me.dgvMunicipios.AllowUserToAddRows = False
        Me.dgvMunicipios.AllowUserToDeleteRows = False
        Me.dgvMunicipios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMunicipios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMunicipios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMunicipios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nomeMunicipio, Me.nroIntMunicipio})
        Me.dgvMunicipios.Location = New System.Drawing.Point(0, 16)
        Me.dgvMunicipios.Name = "dgvMunicipios"
        Me.dgvMunicipios.ReadOnly = True
        Me.dgvMunicipios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMunicipios.Size = New System.Drawing.Size(244, 165)
        Me.dgvMunicipios.StandardTab = True
        Me.dgvMunicipios.TabIndex = 2
        '
        'nomeMunicipio
        '
        Me.nomeMunicipio.HeaderText = "Município"
        Me.nomeMunicipio.Name = "nomeMunicipio"
        Me.nomeMunicipio.ReadOnly = True
        Me.nomeMunicipio.Width = 79
        '
        'nroIntMunicipio
        '
        Me.nroIntMunicipio.HeaderText = "nroIntMunicipio"
        Me.nroIntMunicipio.Name = "nroIntMunicipio"
        Me.nroIntMunicipio.ReadOnly = True
        Me.nroIntMunicipio.Visible = False
        Me.nroIntMunicipio.Width = 104
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(62, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Municípios Associados"
        '
        'dgvMunicipiosAssociados
        '
        Me.dgvMunicipiosAssociados.AllowUserToAddRows = False
        Me.dgvMunicipiosAssociados.AllowUserToDeleteRows = False
        Me.dgvMunicipiosAssociados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMunicipiosAssociados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvMunicipiosAssociados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMunicipiosAssociados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nomeMunicipioAssociado, Me.nroIntMunicipioAssociado})
        Me.dgvMunicipiosAssociados.Location = New System.Drawing.Point(56, 16)
        Me.dgvMunicipiosAssociados.Name = "dgvMunicipiosAssociados"
        Me.dgvMunicipiosAssociados.ReadOnly = True
        Me.dgvMunicipiosAssociados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMunicipiosAssociados.Size = New System.Drawing.Size(248, 165)
        Me.dgvMunicipiosAssociados.StandardTab = True
        Me.dgvMunicipiosAssociados.TabIndex = 7
        '
        'nomeMunicipioAssociado
        '
        Me.nomeMunicipioAssociado.HeaderText = "Município"
        Me.nomeMunicipioAssociado.Name = "nomeMunicipioAssociado"
        Me.nomeMunicipioAssociado.ReadOnly = True
        Me.nomeMunicipioAssociado.Width = 79
        '
        'nroIntMunicipioAssociado
        '
        Me.nroIntMunicipioAssociado.HeaderText = "nroIntMunicipioAssociado"
        Me.nroIntMunicipioAssociado.Name = "nroIntMunicipioAssociado"
        Me.nroIntMunicipioAssociado.ReadOnly = True
        Me.nroIntMunicipioAssociado.Visible = False
        Me.nroIntMunicipioAssociado.Width = 153
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 130)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(44, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "<<"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 101)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(44, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "<"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 58)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(44, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = ">>"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = ">"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(573, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 8
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.Location = New System.Drawing.Point(573, 97)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(75, 23)
        Me.btnImprimir.TabIndex = 16
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'frmRegiaoNova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 398)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(679, 433)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(679, 433)
        Me.Name = "frmRegiaoNova"
        Me.Text = "Nova/Editar"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvMunicipios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMunicipiosAssociados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgvMunicipios As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dgvMunicipiosAssociados As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As PRD1LibNET.prButton
    Friend WithEvents Button3 As PRD1LibNET.prButton
    Friend WithEvents Button2 As PRD1LibNET.prButton
    Friend WithEvents Button1 As PRD1LibNET.prButton
    Friend WithEvents txtCodigo As PRD1LibNET.prTextBox
    Friend WithEvents cmbAno As PRD1LibNET.prCombo
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents cmbMunicipioSede As PRD1LibNET.prCombo
    Friend WithEvents txtDeslocamentoRegiao As PRD1LibNET.prTextBox
    Friend WithEvents txtDistanciaPOA As PRD1LibNET.prTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblAvisoCarregando As System.Windows.Forms.Label
    Friend WithEvents btnImprimir As PRD1LibNET.prButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents nomeMunicipio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntMunicipio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomeMunicipioAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nroIntMunicipioAssociado As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
