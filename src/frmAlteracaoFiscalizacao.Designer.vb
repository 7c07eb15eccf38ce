<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlteracaoFiscalizacao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlteracaoFiscalizacao))
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbEquipeFiscais = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPossuiComplementacao = New PRD1LibNET.prTextBox
        Me.pnlEncaminhamento = New System.Windows.Forms.Panel
        Me.prTextSituacao = New PRD1LibNET.prTextBox
        Me.prTextObservacao = New PRD1LibNET.prTextBox
        Me.prTextEncaminhamento = New PRD1LibNET.prTextBox
        Me.lblFiscal2 = New System.Windows.Forms.Label
        Me.lblFiscal1 = New System.Windows.Forms.Label
        Me.lblFiscalEquipe = New System.Windows.Forms.Label
        Me.cmbFiscal = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbFiscalAuxiliar = New PRCAFLIB.prSelecionaFiscal
        Me.pnlCancelamento = New System.Windows.Forms.Panel
        Me.txtCodUsuarioCancelamento = New PRD1LibNET.prTextBox
        Me.txtNomeUsuarioCancelamento = New PRD1LibNET.prTextBox
        Me.txtDescricaoCancelamento = New PRD1LibNET.prTextBox
        Me.txtMotivoCancelamento = New PRD1LibNET.prTextBox
        Me.txtTipoFiscalizacao = New PRD1LibNET.prTextBox
        Me.txtSituacao = New PRD1LibNET.prTextBox
        Me.txtDataCargaOffline = New PRD1LibNET.prDataHora
        Me.txtDataCancelamento = New PRD1LibNET.prDataHora
        Me.txtDataEncerramento = New PRD1LibNET.prDataHora
        Me.txtDataInicio = New PRD1LibNET.prDataHora
        Me.txtDataAbertura = New PRD1LibNET.prDataHora
        Me.txtMunicipioSede = New PRD1LibNET.prTextBox
        Me.prUF = New PRD1LibNET.prTextBox
        Me.txtRegiao = New PRD1LibNET.prTextBox
        Me.txtMunicipio = New PRD1LibNET.prTextBox
        Me.txtIdentidade = New PRD1LibNET.prTextBox
        Me.txtCredenciado = New PRD1LibNET.prTextBox
        Me.lblCodCreden = New System.Windows.Forms.Label
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.GroupBox1.SuspendLayout()
        Me.pnlEncaminhamento.SuspendLayout()
        Me.pnlCancelamento.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Equipe: "
        '
        'cmbEquipeFiscais
        '
        Me.cmbEquipeFiscais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipeFiscais.FormattingEnabled = True
        Me.cmbEquipeFiscais.Location = New System.Drawing.Point(68, 227)
        Me.cmbEquipeFiscais.Name = "cmbEquipeFiscais"
        Me.cmbEquipeFiscais.Size = New System.Drawing.Size(374, 21)
        Me.cmbEquipeFiscais.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPossuiComplementacao)
        Me.GroupBox1.Controls.Add(Me.pnlEncaminhamento)
        Me.GroupBox1.Controls.Add(Me.lblFiscal2)
        Me.GroupBox1.Controls.Add(Me.lblFiscal1)
        Me.GroupBox1.Controls.Add(Me.lblFiscalEquipe)
        Me.GroupBox1.Controls.Add(Me.cmbFiscal)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmbEquipeFiscais)
        Me.GroupBox1.Controls.Add(Me.cmbFiscalAuxiliar)
        Me.GroupBox1.Controls.Add(Me.pnlCancelamento)
        Me.GroupBox1.Controls.Add(Me.txtTipoFiscalizacao)
        Me.GroupBox1.Controls.Add(Me.txtSituacao)
        Me.GroupBox1.Controls.Add(Me.txtDataCargaOffline)
        Me.GroupBox1.Controls.Add(Me.txtDataCancelamento)
        Me.GroupBox1.Controls.Add(Me.txtDataEncerramento)
        Me.GroupBox1.Controls.Add(Me.txtDataInicio)
        Me.GroupBox1.Controls.Add(Me.txtDataAbertura)
        Me.GroupBox1.Controls.Add(Me.txtMunicipioSede)
        Me.GroupBox1.Controls.Add(Me.prUF)
        Me.GroupBox1.Controls.Add(Me.txtRegiao)
        Me.GroupBox1.Controls.Add(Me.txtMunicipio)
        Me.GroupBox1.Controls.Add(Me.txtIdentidade)
        Me.GroupBox1.Controls.Add(Me.txtCredenciado)
        Me.GroupBox1.Controls.Add(Me.lblCodCreden)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(471, 658)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informações"
        '
        'txtPossuiComplementacao
        '
        Me.txtPossuiComplementacao.AccessibleRole = Nothing
        Me.txtPossuiComplementacao.AceitaAcentos = True
        Me.txtPossuiComplementacao.AutoCompleteMask = False
        Me.txtPossuiComplementacao.AutoScrollMargin = Nothing
        Me.txtPossuiComplementacao.AutoScrollMinSize = Nothing
        Me.txtPossuiComplementacao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtPossuiComplementacao.BackColor = System.Drawing.Color.Transparent
        Me.txtPossuiComplementacao.BackgroundImage = Nothing
        Me.txtPossuiComplementacao.BackgroundImageLayout = Nothing
        Me.txtPossuiComplementacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPossuiComplementacao.BorderStyle = Nothing
        Me.txtPossuiComplementacao.CausesValidation = Nothing
        Me.txtPossuiComplementacao.ComMascara = False
        Me.txtPossuiComplementacao.LabelText = "Possui Complementação? "
        Me.txtPossuiComplementacao.LeftControl = 140
        Me.txtPossuiComplementacao.LimpaQuandoZero = True
        Me.txtPossuiComplementacao.Location = New System.Drawing.Point(16, 377)
        Me.txtPossuiComplementacao.Mask = ""
        Me.txtPossuiComplementacao.MaxLenght = 0
        Me.txtPossuiComplementacao.MaxLength = 0
        Me.txtPossuiComplementacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtPossuiComplementacao.Multiline = False
        Me.txtPossuiComplementacao.Name = "txtPossuiComplementacao"
        Me.txtPossuiComplementacao.NoBorderReadOnly = True
        Me.txtPossuiComplementacao.ReadOnly = True
        Me.txtPossuiComplementacao.ReadOnly_ = True
        Me.txtPossuiComplementacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPossuiComplementacao.SelectedText = ""
        Me.txtPossuiComplementacao.SelectionLength = 0
        Me.txtPossuiComplementacao.SelectionStart = 0
        Me.txtPossuiComplementacao.Size = New System.Drawing.Size(240, 20)
        Me.txtPossuiComplementacao.SomenteMaiusculas = False
        Me.txtPossuiComplementacao.TabelaAceitos = ""
        Me.txtPossuiComplementacao.TabelaNaoAceitos = ""
        Me.txtPossuiComplementacao.TabIndex = 86
        Me.txtPossuiComplementacao.TextValor = 0
        Me.txtPossuiComplementacao.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtPossuiComplementacao.UsarAceitosNaoAceitos = False
        Me.txtPossuiComplementacao.UseWaitCursor = Nothing
        Me.txtPossuiComplementacao.VlrMaxDecimais = CType(0, Short)
        Me.txtPossuiComplementacao.VlrMaxTamanho = CType(0, Short)
        '
        'pnlEncaminhamento
        '
        Me.pnlEncaminhamento.CausesValidation = False
        Me.pnlEncaminhamento.Controls.Add(Me.prTextSituacao)
        Me.pnlEncaminhamento.Controls.Add(Me.prTextObservacao)
        Me.pnlEncaminhamento.Controls.Add(Me.prTextEncaminhamento)
        Me.pnlEncaminhamento.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlEncaminhamento.Location = New System.Drawing.Point(16, 395)
        Me.pnlEncaminhamento.Name = "pnlEncaminhamento"
        Me.pnlEncaminhamento.Size = New System.Drawing.Size(449, 90)
        Me.pnlEncaminhamento.TabIndex = 85
        Me.pnlEncaminhamento.Visible = False
        '
        'prTextSituacao
        '
        Me.prTextSituacao.AccessibleRole = Nothing
        Me.prTextSituacao.AceitaAcentos = True
        Me.prTextSituacao.AutoCompleteMask = False
        Me.prTextSituacao.AutoScrollMargin = Nothing
        Me.prTextSituacao.AutoScrollMinSize = Nothing
        Me.prTextSituacao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prTextSituacao.BackColor = System.Drawing.Color.Transparent
        Me.prTextSituacao.BackgroundImage = Nothing
        Me.prTextSituacao.BackgroundImageLayout = Nothing
        Me.prTextSituacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prTextSituacao.BorderStyle = Nothing
        Me.prTextSituacao.CausesValidation = Nothing
        Me.prTextSituacao.ComMascara = False
        Me.prTextSituacao.LabelText = "Situação:"
        Me.prTextSituacao.LeftControl = 105
        Me.prTextSituacao.LimpaQuandoZero = True
        Me.prTextSituacao.Location = New System.Drawing.Point(3, 61)
        Me.prTextSituacao.Mask = ""
        Me.prTextSituacao.MaxLenght = 0
        Me.prTextSituacao.MaxLength = 0
        Me.prTextSituacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prTextSituacao.Multiline = False
        Me.prTextSituacao.Name = "prTextSituacao"
        Me.prTextSituacao.NoBorderReadOnly = True
        Me.prTextSituacao.ReadOnly = True
        Me.prTextSituacao.ReadOnly_ = True
        Me.prTextSituacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prTextSituacao.SelectedText = ""
        Me.prTextSituacao.SelectionLength = 0
        Me.prTextSituacao.SelectionStart = 0
        Me.prTextSituacao.Size = New System.Drawing.Size(441, 20)
        Me.prTextSituacao.SomenteMaiusculas = False
        Me.prTextSituacao.TabelaAceitos = ""
        Me.prTextSituacao.TabelaNaoAceitos = "'"
        Me.prTextSituacao.TabIndex = 72
        Me.prTextSituacao.TabStop = False
        Me.prTextSituacao.TextValor = 0
        Me.prTextSituacao.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.prTextSituacao.UsarAceitosNaoAceitos = True
        Me.prTextSituacao.UseWaitCursor = Nothing
        Me.prTextSituacao.VlrMaxDecimais = CType(0, Short)
        Me.prTextSituacao.VlrMaxTamanho = CType(0, Short)
        '
        'prTextObservacao
        '
        Me.prTextObservacao.AccessibleRole = Nothing
        Me.prTextObservacao.AceitaAcentos = True
        Me.prTextObservacao.AutoCompleteMask = False
        Me.prTextObservacao.AutoScrollMargin = Nothing
        Me.prTextObservacao.AutoScrollMinSize = Nothing
        Me.prTextObservacao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prTextObservacao.BackColor = System.Drawing.Color.Transparent
        Me.prTextObservacao.BackgroundImage = Nothing
        Me.prTextObservacao.BackgroundImageLayout = Nothing
        Me.prTextObservacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prTextObservacao.BorderStyle = Nothing
        Me.prTextObservacao.CausesValidation = Nothing
        Me.prTextObservacao.ComMascara = False
        Me.prTextObservacao.LabelText = "Observação:"
        Me.prTextObservacao.LeftControl = 105
        Me.prTextObservacao.LimpaQuandoZero = True
        Me.prTextObservacao.Location = New System.Drawing.Point(3, 35)
        Me.prTextObservacao.Mask = ""
        Me.prTextObservacao.MaxLenght = 0
        Me.prTextObservacao.MaxLength = 0
        Me.prTextObservacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prTextObservacao.Multiline = False
        Me.prTextObservacao.Name = "prTextObservacao"
        Me.prTextObservacao.NoBorderReadOnly = True
        Me.prTextObservacao.ReadOnly = True
        Me.prTextObservacao.ReadOnly_ = True
        Me.prTextObservacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prTextObservacao.SelectedText = ""
        Me.prTextObservacao.SelectionLength = 0
        Me.prTextObservacao.SelectionStart = 0
        Me.prTextObservacao.Size = New System.Drawing.Size(441, 20)
        Me.prTextObservacao.SomenteMaiusculas = False
        Me.prTextObservacao.TabelaAceitos = ""
        Me.prTextObservacao.TabelaNaoAceitos = "'"
        Me.prTextObservacao.TabIndex = 71
        Me.prTextObservacao.TabStop = False
        Me.prTextObservacao.TextValor = 0
        Me.prTextObservacao.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.prTextObservacao.UsarAceitosNaoAceitos = True
        Me.prTextObservacao.UseWaitCursor = Nothing
        Me.prTextObservacao.VlrMaxDecimais = CType(0, Short)
        Me.prTextObservacao.VlrMaxTamanho = CType(0, Short)
        '
        'prTextEncaminhamento
        '
        Me.prTextEncaminhamento.AccessibleRole = Nothing
        Me.prTextEncaminhamento.AceitaAcentos = True
        Me.prTextEncaminhamento.AutoCompleteMask = False
        Me.prTextEncaminhamento.AutoScrollMargin = Nothing
        Me.prTextEncaminhamento.AutoScrollMinSize = Nothing
        Me.prTextEncaminhamento.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prTextEncaminhamento.BackColor = System.Drawing.Color.Transparent
        Me.prTextEncaminhamento.BackgroundImage = Nothing
        Me.prTextEncaminhamento.BackgroundImageLayout = Nothing
        Me.prTextEncaminhamento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prTextEncaminhamento.BorderStyle = Nothing
        Me.prTextEncaminhamento.CausesValidation = Nothing
        Me.prTextEncaminhamento.ComMascara = False
        Me.prTextEncaminhamento.LabelText = "Encaminhamento:"
        Me.prTextEncaminhamento.LeftControl = 105
        Me.prTextEncaminhamento.LimpaQuandoZero = True
        Me.prTextEncaminhamento.Location = New System.Drawing.Point(3, 10)
        Me.prTextEncaminhamento.Mask = ""
        Me.prTextEncaminhamento.MaxLenght = 0
        Me.prTextEncaminhamento.MaxLength = 0
        Me.prTextEncaminhamento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prTextEncaminhamento.Multiline = False
        Me.prTextEncaminhamento.Name = "prTextEncaminhamento"
        Me.prTextEncaminhamento.NoBorderReadOnly = True
        Me.prTextEncaminhamento.ReadOnly = True
        Me.prTextEncaminhamento.ReadOnly_ = True
        Me.prTextEncaminhamento.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prTextEncaminhamento.SelectedText = ""
        Me.prTextEncaminhamento.SelectionLength = 0
        Me.prTextEncaminhamento.SelectionStart = 0
        Me.prTextEncaminhamento.Size = New System.Drawing.Size(441, 20)
        Me.prTextEncaminhamento.SomenteMaiusculas = False
        Me.prTextEncaminhamento.TabelaAceitos = ""
        Me.prTextEncaminhamento.TabelaNaoAceitos = "'"
        Me.prTextEncaminhamento.TabIndex = 70
        Me.prTextEncaminhamento.TabStop = False
        Me.prTextEncaminhamento.TextValor = 0
        Me.prTextEncaminhamento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.prTextEncaminhamento.UsarAceitosNaoAceitos = True
        Me.prTextEncaminhamento.UseWaitCursor = Nothing
        Me.prTextEncaminhamento.VlrMaxDecimais = CType(0, Short)
        Me.prTextEncaminhamento.VlrMaxTamanho = CType(0, Short)
        '
        'lblFiscal2
        '
        Me.lblFiscal2.AutoSize = True
        Me.lblFiscal2.Location = New System.Drawing.Point(98, 274)
        Me.lblFiscal2.Name = "lblFiscal2"
        Me.lblFiscal2.Size = New System.Drawing.Size(0, 13)
        Me.lblFiscal2.TabIndex = 83
        '
        'lblFiscal1
        '
        Me.lblFiscal1.AutoSize = True
        Me.lblFiscal1.Location = New System.Drawing.Point(98, 254)
        Me.lblFiscal1.Name = "lblFiscal1"
        Me.lblFiscal1.Size = New System.Drawing.Size(0, 13)
        Me.lblFiscal1.TabIndex = 82
        '
        'lblFiscalEquipe
        '
        Me.lblFiscalEquipe.AutoSize = True
        Me.lblFiscalEquipe.Location = New System.Drawing.Point(16, 254)
        Me.lblFiscalEquipe.Name = "lblFiscalEquipe"
        Me.lblFiscalEquipe.Size = New System.Drawing.Size(80, 13)
        Me.lblFiscalEquipe.TabIndex = 81
        Me.lblFiscalEquipe.Text = "Fiscais/Equipe:"
        '
        'cmbFiscal
        '
        Me.cmbFiscal.Enabled = False
        Me.cmbFiscal.FormattingEnabled = True
        Me.cmbFiscal.Location = New System.Drawing.Point(122, 296)
        Me.cmbFiscal.Name = "cmbFiscal"
        Me.cmbFiscal.Size = New System.Drawing.Size(343, 21)
        Me.cmbFiscal.TabIndex = 43
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 299)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Fiscal: "
        '
        'cmbFiscalAuxiliar
        '
        Me.cmbFiscalAuxiliar.BackColor = System.Drawing.Color.Transparent
        Me.cmbFiscalAuxiliar.DropDownStyle = PRCAFLIB.prSelecionaFiscal.E_DropDownStyle.DropDownList
        Me.cmbFiscalAuxiliar.LeftControl = 105
        Me.cmbFiscalAuxiliar.ListarSomenteDisponiveis = True
        Me.cmbFiscalAuxiliar.ListarSomenteDisponiveisEquipe = False
        Me.cmbFiscalAuxiliar.Location = New System.Drawing.Point(16, 323)
        Me.cmbFiscalAuxiliar.Name = "cmbFiscalAuxiliar"
        Me.cmbFiscalAuxiliar.PrimeiraLinhaEmBranco = False
        Me.cmbFiscalAuxiliar.Size = New System.Drawing.Size(449, 22)
        Me.cmbFiscalAuxiliar.TabIndex = 42
        '
        'pnlCancelamento
        '
        Me.pnlCancelamento.Controls.Add(Me.txtCodUsuarioCancelamento)
        Me.pnlCancelamento.Controls.Add(Me.txtNomeUsuarioCancelamento)
        Me.pnlCancelamento.Controls.Add(Me.txtDescricaoCancelamento)
        Me.pnlCancelamento.Controls.Add(Me.txtMotivoCancelamento)
        Me.pnlCancelamento.Location = New System.Drawing.Point(16, 491)
        Me.pnlCancelamento.Name = "pnlCancelamento"
        Me.pnlCancelamento.Size = New System.Drawing.Size(449, 161)
        Me.pnlCancelamento.TabIndex = 80
        Me.pnlCancelamento.Visible = False
        '
        'txtCodUsuarioCancelamento
        '
        Me.txtCodUsuarioCancelamento.AccessibleRole = Nothing
        Me.txtCodUsuarioCancelamento.AceitaAcentos = True
        Me.txtCodUsuarioCancelamento.AutoCompleteMask = False
        Me.txtCodUsuarioCancelamento.AutoScrollMargin = Nothing
        Me.txtCodUsuarioCancelamento.AutoScrollMinSize = Nothing
        Me.txtCodUsuarioCancelamento.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCodUsuarioCancelamento.BackColor = System.Drawing.Color.Transparent
        Me.txtCodUsuarioCancelamento.BackgroundImage = Nothing
        Me.txtCodUsuarioCancelamento.BackgroundImageLayout = Nothing
        Me.txtCodUsuarioCancelamento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCodUsuarioCancelamento.BorderStyle = Nothing
        Me.txtCodUsuarioCancelamento.CausesValidation = Nothing
        Me.txtCodUsuarioCancelamento.ComMascara = False
        Me.txtCodUsuarioCancelamento.LabelText = "Código do Usuário:"
        Me.txtCodUsuarioCancelamento.LeftControl = 105
        Me.txtCodUsuarioCancelamento.LimpaQuandoZero = True
        Me.txtCodUsuarioCancelamento.Location = New System.Drawing.Point(3, 138)
        Me.txtCodUsuarioCancelamento.Mask = ""
        Me.txtCodUsuarioCancelamento.MaxLenght = 0
        Me.txtCodUsuarioCancelamento.MaxLength = 0
        Me.txtCodUsuarioCancelamento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCodUsuarioCancelamento.Multiline = False
        Me.txtCodUsuarioCancelamento.Name = "txtCodUsuarioCancelamento"
        Me.txtCodUsuarioCancelamento.NoBorderReadOnly = True
        Me.txtCodUsuarioCancelamento.ReadOnly = True
        Me.txtCodUsuarioCancelamento.ReadOnly_ = True
        Me.txtCodUsuarioCancelamento.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCodUsuarioCancelamento.SelectedText = ""
        Me.txtCodUsuarioCancelamento.SelectionLength = 0
        Me.txtCodUsuarioCancelamento.SelectionStart = 0
        Me.txtCodUsuarioCancelamento.Size = New System.Drawing.Size(443, 20)
        Me.txtCodUsuarioCancelamento.SomenteMaiusculas = False
        Me.txtCodUsuarioCancelamento.TabelaAceitos = ""
        Me.txtCodUsuarioCancelamento.TabelaNaoAceitos = "'"
        Me.txtCodUsuarioCancelamento.TabIndex = 84
        Me.txtCodUsuarioCancelamento.TabStop = False
        Me.txtCodUsuarioCancelamento.TextValor = 0
        Me.txtCodUsuarioCancelamento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtCodUsuarioCancelamento.UsarAceitosNaoAceitos = True
        Me.txtCodUsuarioCancelamento.UseWaitCursor = Nothing
        Me.txtCodUsuarioCancelamento.VlrMaxDecimais = CType(0, Short)
        Me.txtCodUsuarioCancelamento.VlrMaxTamanho = CType(0, Short)
        '
        'txtNomeUsuarioCancelamento
        '
        Me.txtNomeUsuarioCancelamento.AccessibleRole = Nothing
        Me.txtNomeUsuarioCancelamento.AceitaAcentos = True
        Me.txtNomeUsuarioCancelamento.AutoCompleteMask = False
        Me.txtNomeUsuarioCancelamento.AutoScrollMargin = Nothing
        Me.txtNomeUsuarioCancelamento.AutoScrollMinSize = Nothing
        Me.txtNomeUsuarioCancelamento.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtNomeUsuarioCancelamento.BackColor = System.Drawing.Color.Transparent
        Me.txtNomeUsuarioCancelamento.BackgroundImage = Nothing
        Me.txtNomeUsuarioCancelamento.BackgroundImageLayout = Nothing
        Me.txtNomeUsuarioCancelamento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtNomeUsuarioCancelamento.BorderStyle = Nothing
        Me.txtNomeUsuarioCancelamento.CausesValidation = Nothing
        Me.txtNomeUsuarioCancelamento.ComMascara = False
        Me.txtNomeUsuarioCancelamento.LabelText = "Nome Usuário:"
        Me.txtNomeUsuarioCancelamento.LeftControl = 105
        Me.txtNomeUsuarioCancelamento.LimpaQuandoZero = True
        Me.txtNomeUsuarioCancelamento.Location = New System.Drawing.Point(3, 115)
        Me.txtNomeUsuarioCancelamento.Mask = ""
        Me.txtNomeUsuarioCancelamento.MaxLenght = 0
        Me.txtNomeUsuarioCancelamento.MaxLength = 0
        Me.txtNomeUsuarioCancelamento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtNomeUsuarioCancelamento.Multiline = False
        Me.txtNomeUsuarioCancelamento.Name = "txtNomeUsuarioCancelamento"
        Me.txtNomeUsuarioCancelamento.NoBorderReadOnly = True
        Me.txtNomeUsuarioCancelamento.ReadOnly = True
        Me.txtNomeUsuarioCancelamento.ReadOnly_ = True
        Me.txtNomeUsuarioCancelamento.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNomeUsuarioCancelamento.SelectedText = ""
        Me.txtNomeUsuarioCancelamento.SelectionLength = 0
        Me.txtNomeUsuarioCancelamento.SelectionStart = 0
        Me.txtNomeUsuarioCancelamento.Size = New System.Drawing.Size(443, 20)
        Me.txtNomeUsuarioCancelamento.SomenteMaiusculas = False
        Me.txtNomeUsuarioCancelamento.TabelaAceitos = ""
        Me.txtNomeUsuarioCancelamento.TabelaNaoAceitos = "'"
        Me.txtNomeUsuarioCancelamento.TabIndex = 83
        Me.txtNomeUsuarioCancelamento.TabStop = False
        Me.txtNomeUsuarioCancelamento.TextValor = 0
        Me.txtNomeUsuarioCancelamento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtNomeUsuarioCancelamento.UsarAceitosNaoAceitos = True
        Me.txtNomeUsuarioCancelamento.UseWaitCursor = Nothing
        Me.txtNomeUsuarioCancelamento.VlrMaxDecimais = CType(0, Short)
        Me.txtNomeUsuarioCancelamento.VlrMaxTamanho = CType(0, Short)
        '
        'txtDescricaoCancelamento
        '
        Me.txtDescricaoCancelamento.AccessibleRole = Nothing
        Me.txtDescricaoCancelamento.AceitaAcentos = True
        Me.txtDescricaoCancelamento.AutoCompleteMask = False
        Me.txtDescricaoCancelamento.AutoScrollMargin = Nothing
        Me.txtDescricaoCancelamento.AutoScrollMinSize = Nothing
        Me.txtDescricaoCancelamento.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDescricaoCancelamento.BackColor = System.Drawing.Color.Transparent
        Me.txtDescricaoCancelamento.BackgroundImage = Nothing
        Me.txtDescricaoCancelamento.BackgroundImageLayout = Nothing
        Me.txtDescricaoCancelamento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDescricaoCancelamento.BorderStyle = Nothing
        Me.txtDescricaoCancelamento.CausesValidation = Nothing
        Me.txtDescricaoCancelamento.ComMascara = False
        Me.txtDescricaoCancelamento.LabelText = "Descrição do Cancelamento:"
        Me.txtDescricaoCancelamento.LeftControl = 150
        Me.txtDescricaoCancelamento.LimpaQuandoZero = True
        Me.txtDescricaoCancelamento.Location = New System.Drawing.Point(3, 49)
        Me.txtDescricaoCancelamento.Mask = ""
        Me.txtDescricaoCancelamento.MaxLenght = 0
        Me.txtDescricaoCancelamento.MaxLength = 0
        Me.txtDescricaoCancelamento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDescricaoCancelamento.Multiline = True
        Me.txtDescricaoCancelamento.Name = "txtDescricaoCancelamento"
        Me.txtDescricaoCancelamento.NoBorderReadOnly = False
        Me.txtDescricaoCancelamento.ReadOnly = True
        Me.txtDescricaoCancelamento.ReadOnly_ = True
        Me.txtDescricaoCancelamento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescricaoCancelamento.SelectedText = ""
        Me.txtDescricaoCancelamento.SelectionLength = 0
        Me.txtDescricaoCancelamento.SelectionStart = 0
        Me.txtDescricaoCancelamento.Size = New System.Drawing.Size(443, 60)
        Me.txtDescricaoCancelamento.SomenteMaiusculas = False
        Me.txtDescricaoCancelamento.TabelaAceitos = ""
        Me.txtDescricaoCancelamento.TabelaNaoAceitos = "'"
        Me.txtDescricaoCancelamento.TabIndex = 72
        Me.txtDescricaoCancelamento.TabStop = False
        Me.txtDescricaoCancelamento.TextValor = 0
        Me.txtDescricaoCancelamento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtDescricaoCancelamento.UsarAceitosNaoAceitos = True
        Me.txtDescricaoCancelamento.UseWaitCursor = Nothing
        Me.txtDescricaoCancelamento.VlrMaxDecimais = CType(0, Short)
        Me.txtDescricaoCancelamento.VlrMaxTamanho = CType(0, Short)
        '
        'txtMotivoCancelamento
        '
        Me.txtMotivoCancelamento.AccessibleRole = Nothing
        Me.txtMotivoCancelamento.AceitaAcentos = True
        Me.txtMotivoCancelamento.AutoCompleteMask = False
        Me.txtMotivoCancelamento.AutoScrollMargin = Nothing
        Me.txtMotivoCancelamento.AutoScrollMinSize = Nothing
        Me.txtMotivoCancelamento.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtMotivoCancelamento.BackColor = System.Drawing.Color.Transparent
        Me.txtMotivoCancelamento.BackgroundImage = Nothing
        Me.txtMotivoCancelamento.BackgroundImageLayout = Nothing
        Me.txtMotivoCancelamento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMotivoCancelamento.BorderStyle = Nothing
        Me.txtMotivoCancelamento.CausesValidation = Nothing
        Me.txtMotivoCancelamento.ComMascara = False
        Me.txtMotivoCancelamento.LabelText = "Motivo de Cancelamento:"
        Me.txtMotivoCancelamento.LeftControl = 150
        Me.txtMotivoCancelamento.LimpaQuandoZero = True
        Me.txtMotivoCancelamento.Location = New System.Drawing.Point(3, 3)
        Me.txtMotivoCancelamento.Mask = ""
        Me.txtMotivoCancelamento.MaxLenght = 0
        Me.txtMotivoCancelamento.MaxLength = 0
        Me.txtMotivoCancelamento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtMotivoCancelamento.Multiline = True
        Me.txtMotivoCancelamento.Name = "txtMotivoCancelamento"
        Me.txtMotivoCancelamento.NoBorderReadOnly = False
        Me.txtMotivoCancelamento.ReadOnly = True
        Me.txtMotivoCancelamento.ReadOnly_ = True
        Me.txtMotivoCancelamento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMotivoCancelamento.SelectedText = ""
        Me.txtMotivoCancelamento.SelectionLength = 0
        Me.txtMotivoCancelamento.SelectionStart = 0
        Me.txtMotivoCancelamento.Size = New System.Drawing.Size(443, 40)
        Me.txtMotivoCancelamento.SomenteMaiusculas = False
        Me.txtMotivoCancelamento.TabelaAceitos = ""
        Me.txtMotivoCancelamento.TabelaNaoAceitos = "'"
        Me.txtMotivoCancelamento.TabIndex = 71
        Me.txtMotivoCancelamento.TabStop = False
        Me.txtMotivoCancelamento.TextValor = 0
        Me.txtMotivoCancelamento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtMotivoCancelamento.UsarAceitosNaoAceitos = True
        Me.txtMotivoCancelamento.UseWaitCursor = Nothing
        Me.txtMotivoCancelamento.VlrMaxDecimais = CType(0, Short)
        Me.txtMotivoCancelamento.VlrMaxTamanho = CType(0, Short)
        '
        'txtTipoFiscalizacao
        '
        Me.txtTipoFiscalizacao.AccessibleRole = Nothing
        Me.txtTipoFiscalizacao.AceitaAcentos = True
        Me.txtTipoFiscalizacao.AutoCompleteMask = False
        Me.txtTipoFiscalizacao.AutoScrollMargin = Nothing
        Me.txtTipoFiscalizacao.AutoScrollMinSize = Nothing
        Me.txtTipoFiscalizacao.AutoSize = True
        Me.txtTipoFiscalizacao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTipoFiscalizacao.BackColor = System.Drawing.Color.Transparent
        Me.txtTipoFiscalizacao.BackgroundImage = Nothing
        Me.txtTipoFiscalizacao.BackgroundImageLayout = Nothing
        Me.txtTipoFiscalizacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTipoFiscalizacao.BorderStyle = Nothing
        Me.txtTipoFiscalizacao.CausesValidation = Nothing
        Me.txtTipoFiscalizacao.ComMascara = False
        Me.txtTipoFiscalizacao.LabelText = "Tipo de Fiscalização:"
        Me.txtTipoFiscalizacao.LeftControl = 115
        Me.txtTipoFiscalizacao.LimpaQuandoZero = True
        Me.txtTipoFiscalizacao.Location = New System.Drawing.Point(16, 351)
        Me.txtTipoFiscalizacao.Mask = ""
        Me.txtTipoFiscalizacao.MaxLenght = 0
        Me.txtTipoFiscalizacao.MaxLength = 0
        Me.txtTipoFiscalizacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtTipoFiscalizacao.Multiline = False
        Me.txtTipoFiscalizacao.Name = "txtTipoFiscalizacao"
        Me.txtTipoFiscalizacao.NoBorderReadOnly = True
        Me.txtTipoFiscalizacao.ReadOnly = True
        Me.txtTipoFiscalizacao.ReadOnly_ = True
        Me.txtTipoFiscalizacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtTipoFiscalizacao.SelectedText = ""
        Me.txtTipoFiscalizacao.SelectionLength = 0
        Me.txtTipoFiscalizacao.SelectionStart = 0
        Me.txtTipoFiscalizacao.Size = New System.Drawing.Size(813, 20)
        Me.txtTipoFiscalizacao.SomenteMaiusculas = False
        Me.txtTipoFiscalizacao.TabelaAceitos = ""
        Me.txtTipoFiscalizacao.TabelaNaoAceitos = "'"
        Me.txtTipoFiscalizacao.TabIndex = 79
        Me.txtTipoFiscalizacao.TabStop = False
        Me.txtTipoFiscalizacao.TextValor = 0
        Me.txtTipoFiscalizacao.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtTipoFiscalizacao.UsarAceitosNaoAceitos = True
        Me.txtTipoFiscalizacao.UseWaitCursor = Nothing
        Me.txtTipoFiscalizacao.VlrMaxDecimais = CType(0, Short)
        Me.txtTipoFiscalizacao.VlrMaxTamanho = CType(0, Short)
        '
        'txtSituacao
        '
        Me.txtSituacao.AccessibleRole = Nothing
        Me.txtSituacao.AceitaAcentos = True
        Me.txtSituacao.AutoCompleteMask = False
        Me.txtSituacao.AutoScrollMargin = Nothing
        Me.txtSituacao.AutoScrollMinSize = Nothing
        Me.txtSituacao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtSituacao.BackColor = System.Drawing.Color.Transparent
        Me.txtSituacao.BackgroundImage = Nothing
        Me.txtSituacao.BackgroundImageLayout = Nothing
        Me.txtSituacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSituacao.BorderStyle = Nothing
        Me.txtSituacao.CausesValidation = Nothing
        Me.txtSituacao.ComMascara = False
        Me.txtSituacao.LabelText = "Situação:"
        Me.txtSituacao.LeftControl = 105
        Me.txtSituacao.LimpaQuandoZero = True
        Me.txtSituacao.Location = New System.Drawing.Point(255, 201)
        Me.txtSituacao.Mask = ""
        Me.txtSituacao.MaxLenght = 0
        Me.txtSituacao.MaxLength = 0
        Me.txtSituacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtSituacao.Multiline = False
        Me.txtSituacao.Name = "txtSituacao"
        Me.txtSituacao.NoBorderReadOnly = True
        Me.txtSituacao.ReadOnly = True
        Me.txtSituacao.ReadOnly_ = True
        Me.txtSituacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSituacao.SelectedText = ""
        Me.txtSituacao.SelectionLength = 0
        Me.txtSituacao.SelectionStart = 0
        Me.txtSituacao.Size = New System.Drawing.Size(210, 20)
        Me.txtSituacao.SomenteMaiusculas = False
        Me.txtSituacao.TabelaAceitos = ""
        Me.txtSituacao.TabelaNaoAceitos = "'"
        Me.txtSituacao.TabIndex = 78
        Me.txtSituacao.TabStop = False
        Me.txtSituacao.TextValor = 0
        Me.txtSituacao.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtSituacao.UsarAceitosNaoAceitos = True
        Me.txtSituacao.UseWaitCursor = Nothing
        Me.txtSituacao.VlrMaxDecimais = CType(0, Short)
        Me.txtSituacao.VlrMaxTamanho = CType(0, Short)
        '
        'txtDataCargaOffline
        '
        Me.txtDataCargaOffline.AccessibleRole = Nothing
        Me.txtDataCargaOffline.AceitaAcentos = False
        Me.txtDataCargaOffline.AutoCompleteMask = False
        Me.txtDataCargaOffline.AutoScrollMargin = Nothing
        Me.txtDataCargaOffline.AutoScrollMinSize = Nothing
        Me.txtDataCargaOffline.BackgroundImage = Nothing
        Me.txtDataCargaOffline.BackgroundImageLayout = Nothing
        Me.txtDataCargaOffline.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDataCargaOffline.BorderStyle = Nothing
        Me.txtDataCargaOffline.CausesValidation = Nothing
        Me.txtDataCargaOffline.ComMascara = True
        Me.txtDataCargaOffline.DataMaxima = ""
        Me.txtDataCargaOffline.DataMinima = ""
        Me.txtDataCargaOffline.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataSimples
        Me.txtDataCargaOffline.ExibeCalendario = False
        Me.txtDataCargaOffline.HM = "0000"
        Me.txtDataCargaOffline.HMS = "000000"
        Me.txtDataCargaOffline.LabelText = "Data Carga Off-line:"
        Me.txtDataCargaOffline.LeftControl = 105
        Me.txtDataCargaOffline.Location = New System.Drawing.Point(16, 201)
        Me.txtDataCargaOffline.Mask = "00/00/0000"
        Me.txtDataCargaOffline.MaxLenght = 0
        Me.txtDataCargaOffline.MaxLength = CType(0, Short)
        Me.txtDataCargaOffline.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDataCargaOffline.Multiline = False
        Me.txtDataCargaOffline.Name = "txtDataCargaOffline"
        Me.txtDataCargaOffline.NoBorderReadOnly = True
        Me.txtDataCargaOffline.ReadOnly = True
        Me.txtDataCargaOffline.ReadOnly_ = True
        Me.txtDataCargaOffline.SAMD = "00000000"
        Me.txtDataCargaOffline.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDataCargaOffline.SelectedText = ""
        Me.txtDataCargaOffline.SelectionLength = 0
        Me.txtDataCargaOffline.SelectionStart = 0
        Me.txtDataCargaOffline.Size = New System.Drawing.Size(213, 20)
        Me.txtDataCargaOffline.SomenteMaiusculas = False
        Me.txtDataCargaOffline.TabelaAceitos = ""
        Me.txtDataCargaOffline.TabelaNaoAceitos = ""
        Me.txtDataCargaOffline.TabIndex = 77
        Me.txtDataCargaOffline.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtDataCargaOffline.UsarAceitosNaoAceitos = False
        Me.txtDataCargaOffline.UseWaitCursor = Nothing
        Me.txtDataCargaOffline.ValorObrigatorio = False
        '
        'txtDataCancelamento
        '
        Me.txtDataCancelamento.AccessibleRole = Nothing
        Me.txtDataCancelamento.AceitaAcentos = False
        Me.txtDataCancelamento.AutoCompleteMask = False
        Me.txtDataCancelamento.AutoScrollMargin = Nothing
        Me.txtDataCancelamento.AutoScrollMinSize = Nothing
        Me.txtDataCancelamento.BackgroundImage = Nothing
        Me.txtDataCancelamento.BackgroundImageLayout = Nothing
        Me.txtDataCancelamento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDataCancelamento.BorderStyle = Nothing
        Me.txtDataCancelamento.CausesValidation = Nothing
        Me.txtDataCancelamento.ComMascara = True
        Me.txtDataCancelamento.DataMaxima = ""
        Me.txtDataCancelamento.DataMinima = ""
        Me.txtDataCancelamento.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataSimples
        Me.txtDataCancelamento.ExibeCalendario = False
        Me.txtDataCancelamento.HM = "0000"
        Me.txtDataCancelamento.HMS = "000000"
        Me.txtDataCancelamento.LabelText = "Data Cancelamento:"
        Me.txtDataCancelamento.LeftControl = 105
        Me.txtDataCancelamento.Location = New System.Drawing.Point(255, 175)
        Me.txtDataCancelamento.Mask = "00/00/0000"
        Me.txtDataCancelamento.MaxLenght = 0
        Me.txtDataCancelamento.MaxLength = CType(0, Short)
        Me.txtDataCancelamento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDataCancelamento.Multiline = False
        Me.txtDataCancelamento.Name = "txtDataCancelamento"
        Me.txtDataCancelamento.NoBorderReadOnly = True
        Me.txtDataCancelamento.ReadOnly = True
        Me.txtDataCancelamento.ReadOnly_ = True
        Me.txtDataCancelamento.SAMD = "00000000"
        Me.txtDataCancelamento.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDataCancelamento.SelectedText = ""
        Me.txtDataCancelamento.SelectionLength = 0
        Me.txtDataCancelamento.SelectionStart = 0
        Me.txtDataCancelamento.Size = New System.Drawing.Size(210, 20)
        Me.txtDataCancelamento.SomenteMaiusculas = False
        Me.txtDataCancelamento.TabelaAceitos = ""
        Me.txtDataCancelamento.TabelaNaoAceitos = ""
        Me.txtDataCancelamento.TabIndex = 76
        Me.txtDataCancelamento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtDataCancelamento.UsarAceitosNaoAceitos = False
        Me.txtDataCancelamento.UseWaitCursor = Nothing
        Me.txtDataCancelamento.ValorObrigatorio = False
        '
        'txtDataEncerramento
        '
        Me.txtDataEncerramento.AccessibleRole = Nothing
        Me.txtDataEncerramento.AceitaAcentos = False
        Me.txtDataEncerramento.AutoCompleteMask = False
        Me.txtDataEncerramento.AutoScrollMargin = Nothing
        Me.txtDataEncerramento.AutoScrollMinSize = Nothing
        Me.txtDataEncerramento.BackgroundImage = Nothing
        Me.txtDataEncerramento.BackgroundImageLayout = Nothing
        Me.txtDataEncerramento.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDataEncerramento.BorderStyle = Nothing
        Me.txtDataEncerramento.CausesValidation = Nothing
        Me.txtDataEncerramento.ComMascara = True
        Me.txtDataEncerramento.DataMaxima = ""
        Me.txtDataEncerramento.DataMinima = ""
        Me.txtDataEncerramento.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataSimples
        Me.txtDataEncerramento.ExibeCalendario = False
        Me.txtDataEncerramento.HM = "0000"
        Me.txtDataEncerramento.HMS = "000000"
        Me.txtDataEncerramento.LabelText = "Data Encerramento:"
        Me.txtDataEncerramento.LeftControl = 105
        Me.txtDataEncerramento.Location = New System.Drawing.Point(16, 175)
        Me.txtDataEncerramento.Mask = "00/00/0000"
        Me.txtDataEncerramento.MaxLenght = 0
        Me.txtDataEncerramento.MaxLength = CType(0, Short)
        Me.txtDataEncerramento.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDataEncerramento.Multiline = False
        Me.txtDataEncerramento.Name = "txtDataEncerramento"
        Me.txtDataEncerramento.NoBorderReadOnly = True
        Me.txtDataEncerramento.ReadOnly = True
        Me.txtDataEncerramento.ReadOnly_ = True
        Me.txtDataEncerramento.SAMD = "00000000"
        Me.txtDataEncerramento.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDataEncerramento.SelectedText = ""
        Me.txtDataEncerramento.SelectionLength = 0
        Me.txtDataEncerramento.SelectionStart = 0
        Me.txtDataEncerramento.Size = New System.Drawing.Size(213, 20)
        Me.txtDataEncerramento.SomenteMaiusculas = False
        Me.txtDataEncerramento.TabelaAceitos = ""
        Me.txtDataEncerramento.TabelaNaoAceitos = ""
        Me.txtDataEncerramento.TabIndex = 75
        Me.txtDataEncerramento.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtDataEncerramento.UsarAceitosNaoAceitos = False
        Me.txtDataEncerramento.UseWaitCursor = Nothing
        Me.txtDataEncerramento.ValorObrigatorio = False
        '
        'txtDataInicio
        '
        Me.txtDataInicio.AccessibleRole = Nothing
        Me.txtDataInicio.AceitaAcentos = False
        Me.txtDataInicio.AutoCompleteMask = False
        Me.txtDataInicio.AutoScrollMargin = Nothing
        Me.txtDataInicio.AutoScrollMinSize = Nothing
        Me.txtDataInicio.BackgroundImage = Nothing
        Me.txtDataInicio.BackgroundImageLayout = Nothing
        Me.txtDataInicio.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDataInicio.BorderStyle = Nothing
        Me.txtDataInicio.CausesValidation = Nothing
        Me.txtDataInicio.ComMascara = True
        Me.txtDataInicio.DataMaxima = ""
        Me.txtDataInicio.DataMinima = ""
        Me.txtDataInicio.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataSimples
        Me.txtDataInicio.ExibeCalendario = False
        Me.txtDataInicio.HM = "0000"
        Me.txtDataInicio.HMS = "000000"
        Me.txtDataInicio.LabelText = "Data Início: "
        Me.txtDataInicio.LeftControl = 105
        Me.txtDataInicio.Location = New System.Drawing.Point(255, 149)
        Me.txtDataInicio.Mask = "00/00/0000"
        Me.txtDataInicio.MaxLenght = 0
        Me.txtDataInicio.MaxLength = CType(0, Short)
        Me.txtDataInicio.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDataInicio.Multiline = False
        Me.txtDataInicio.Name = "txtDataInicio"
        Me.txtDataInicio.NoBorderReadOnly = True
        Me.txtDataInicio.ReadOnly = True
        Me.txtDataInicio.ReadOnly_ = True
        Me.txtDataInicio.SAMD = "00000000"
        Me.txtDataInicio.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDataInicio.SelectedText = ""
        Me.txtDataInicio.SelectionLength = 0
        Me.txtDataInicio.SelectionStart = 0
        Me.txtDataInicio.Size = New System.Drawing.Size(210, 20)
        Me.txtDataInicio.SomenteMaiusculas = False
        Me.txtDataInicio.TabelaAceitos = ""
        Me.txtDataInicio.TabelaNaoAceitos = ""
        Me.txtDataInicio.TabIndex = 74
        Me.txtDataInicio.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtDataInicio.UsarAceitosNaoAceitos = False
        Me.txtDataInicio.UseWaitCursor = Nothing
        Me.txtDataInicio.ValorObrigatorio = False
        '
        'txtDataAbertura
        '
        Me.txtDataAbertura.AccessibleRole = Nothing
        Me.txtDataAbertura.AceitaAcentos = False
        Me.txtDataAbertura.AutoCompleteMask = False
        Me.txtDataAbertura.AutoScrollMargin = Nothing
        Me.txtDataAbertura.AutoScrollMinSize = Nothing
        Me.txtDataAbertura.BackgroundImage = Nothing
        Me.txtDataAbertura.BackgroundImageLayout = Nothing
        Me.txtDataAbertura.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDataAbertura.BorderStyle = Nothing
        Me.txtDataAbertura.CausesValidation = Nothing
        Me.txtDataAbertura.ComMascara = True
        Me.txtDataAbertura.DataMaxima = ""
        Me.txtDataAbertura.DataMinima = ""
        Me.txtDataAbertura.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataSimples
        Me.txtDataAbertura.ExibeCalendario = False
        Me.txtDataAbertura.HM = "0000"
        Me.txtDataAbertura.HMS = "000000"
        Me.txtDataAbertura.LabelText = "Data Abertura:"
        Me.txtDataAbertura.LeftControl = 105
        Me.txtDataAbertura.Location = New System.Drawing.Point(16, 149)
        Me.txtDataAbertura.Mask = "00/00/0000"
        Me.txtDataAbertura.MaxLenght = 0
        Me.txtDataAbertura.MaxLength = CType(0, Short)
        Me.txtDataAbertura.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDataAbertura.Multiline = False
        Me.txtDataAbertura.Name = "txtDataAbertura"
        Me.txtDataAbertura.NoBorderReadOnly = True
        Me.txtDataAbertura.ReadOnly = True
        Me.txtDataAbertura.ReadOnly_ = True
        Me.txtDataAbertura.SAMD = "00000000"
        Me.txtDataAbertura.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDataAbertura.SelectedText = ""
        Me.txtDataAbertura.SelectionLength = 0
        Me.txtDataAbertura.SelectionStart = 0
        Me.txtDataAbertura.Size = New System.Drawing.Size(213, 20)
        Me.txtDataAbertura.SomenteMaiusculas = False
        Me.txtDataAbertura.TabelaAceitos = ""
        Me.txtDataAbertura.TabelaNaoAceitos = ""
        Me.txtDataAbertura.TabIndex = 73
        Me.txtDataAbertura.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtDataAbertura.UsarAceitosNaoAceitos = False
        Me.txtDataAbertura.UseWaitCursor = Nothing
        Me.txtDataAbertura.ValorObrigatorio = False
        '
        'txtMunicipioSede
        '
        Me.txtMunicipioSede.AccessibleRole = Nothing
        Me.txtMunicipioSede.AceitaAcentos = True
        Me.txtMunicipioSede.AutoCompleteMask = False
        Me.txtMunicipioSede.AutoScrollMargin = Nothing
        Me.txtMunicipioSede.AutoScrollMinSize = Nothing
        Me.txtMunicipioSede.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtMunicipioSede.BackColor = System.Drawing.Color.Transparent
        Me.txtMunicipioSede.BackgroundImage = Nothing
        Me.txtMunicipioSede.BackgroundImageLayout = Nothing
        Me.txtMunicipioSede.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMunicipioSede.BorderStyle = Nothing
        Me.txtMunicipioSede.CausesValidation = Nothing
        Me.txtMunicipioSede.ComMascara = False
        Me.txtMunicipioSede.LabelText = "Município Sede:"
        Me.txtMunicipioSede.LeftControl = 105
        Me.txtMunicipioSede.LimpaQuandoZero = True
        Me.txtMunicipioSede.Location = New System.Drawing.Point(16, 123)
        Me.txtMunicipioSede.Mask = ""
        Me.txtMunicipioSede.MaxLenght = 0
        Me.txtMunicipioSede.MaxLength = 0
        Me.txtMunicipioSede.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtMunicipioSede.Multiline = False
        Me.txtMunicipioSede.Name = "txtMunicipioSede"
        Me.txtMunicipioSede.NoBorderReadOnly = True
        Me.txtMunicipioSede.ReadOnly = True
        Me.txtMunicipioSede.ReadOnly_ = True
        Me.txtMunicipioSede.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMunicipioSede.SelectedText = ""
        Me.txtMunicipioSede.SelectionLength = 0
        Me.txtMunicipioSede.SelectionStart = 0
        Me.txtMunicipioSede.Size = New System.Drawing.Size(453, 20)
        Me.txtMunicipioSede.SomenteMaiusculas = False
        Me.txtMunicipioSede.TabelaAceitos = ""
        Me.txtMunicipioSede.TabelaNaoAceitos = "'"
        Me.txtMunicipioSede.TabIndex = 72
        Me.txtMunicipioSede.TabStop = False
        Me.txtMunicipioSede.TextValor = 0
        Me.txtMunicipioSede.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtMunicipioSede.UsarAceitosNaoAceitos = True
        Me.txtMunicipioSede.UseWaitCursor = Nothing
        Me.txtMunicipioSede.VlrMaxDecimais = CType(0, Short)
        Me.txtMunicipioSede.VlrMaxTamanho = CType(0, Short)
        '
        'prUF
        '
        Me.prUF.AccessibleRole = Nothing
        Me.prUF.AceitaAcentos = True
        Me.prUF.AutoCompleteMask = False
        Me.prUF.AutoScrollMargin = Nothing
        Me.prUF.AutoScrollMinSize = Nothing
        Me.prUF.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prUF.BackColor = System.Drawing.Color.Transparent
        Me.prUF.BackgroundImage = Nothing
        Me.prUF.BackgroundImageLayout = Nothing
        Me.prUF.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prUF.BorderStyle = Nothing
        Me.prUF.CausesValidation = Nothing
        Me.prUF.ComMascara = False
        Me.prUF.LabelText = "UF:"
        Me.prUF.LeftControl = 25
        Me.prUF.LimpaQuandoZero = True
        Me.prUF.Location = New System.Drawing.Point(255, 45)
        Me.prUF.Mask = ""
        Me.prUF.MaxLenght = 0
        Me.prUF.MaxLength = 0
        Me.prUF.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prUF.Multiline = False
        Me.prUF.Name = "prUF"
        Me.prUF.NoBorderReadOnly = True
        Me.prUF.ReadOnly = True
        Me.prUF.ReadOnly_ = True
        Me.prUF.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prUF.SelectedText = ""
        Me.prUF.SelectionLength = 0
        Me.prUF.SelectionStart = 0
        Me.prUF.Size = New System.Drawing.Size(62, 20)
        Me.prUF.SomenteMaiusculas = False
        Me.prUF.TabelaAceitos = ""
        Me.prUF.TabelaNaoAceitos = "'"
        Me.prUF.TabIndex = 71
        Me.prUF.TabStop = False
        Me.prUF.TextValor = 0
        Me.prUF.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.prUF.UsarAceitosNaoAceitos = True
        Me.prUF.UseWaitCursor = Nothing
        Me.prUF.VlrMaxDecimais = CType(0, Short)
        Me.prUF.VlrMaxTamanho = CType(0, Short)
        '
        'txtRegiao
        '
        Me.txtRegiao.AccessibleRole = Nothing
        Me.txtRegiao.AceitaAcentos = True
        Me.txtRegiao.AutoCompleteMask = False
        Me.txtRegiao.AutoScrollMargin = Nothing
        Me.txtRegiao.AutoScrollMinSize = Nothing
        Me.txtRegiao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtRegiao.BackColor = System.Drawing.Color.Transparent
        Me.txtRegiao.BackgroundImage = Nothing
        Me.txtRegiao.BackgroundImageLayout = Nothing
        Me.txtRegiao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtRegiao.BorderStyle = Nothing
        Me.txtRegiao.CausesValidation = Nothing
        Me.txtRegiao.ComMascara = False
        Me.txtRegiao.LabelText = "Região:"
        Me.txtRegiao.LeftControl = 105
        Me.txtRegiao.LimpaQuandoZero = True
        Me.txtRegiao.Location = New System.Drawing.Point(16, 97)
        Me.txtRegiao.Mask = ""
        Me.txtRegiao.MaxLenght = 0
        Me.txtRegiao.MaxLength = 0
        Me.txtRegiao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtRegiao.Multiline = False
        Me.txtRegiao.Name = "txtRegiao"
        Me.txtRegiao.NoBorderReadOnly = True
        Me.txtRegiao.ReadOnly = True
        Me.txtRegiao.ReadOnly_ = True
        Me.txtRegiao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtRegiao.SelectedText = ""
        Me.txtRegiao.SelectionLength = 0
        Me.txtRegiao.SelectionStart = 0
        Me.txtRegiao.Size = New System.Drawing.Size(453, 20)
        Me.txtRegiao.SomenteMaiusculas = False
        Me.txtRegiao.TabelaAceitos = ""
        Me.txtRegiao.TabelaNaoAceitos = "'"
        Me.txtRegiao.TabIndex = 70
        Me.txtRegiao.TabStop = False
        Me.txtRegiao.TextValor = 0
        Me.txtRegiao.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtRegiao.UsarAceitosNaoAceitos = True
        Me.txtRegiao.UseWaitCursor = Nothing
        Me.txtRegiao.VlrMaxDecimais = CType(0, Short)
        Me.txtRegiao.VlrMaxTamanho = CType(0, Short)
        '
        'txtMunicipio
        '
        Me.txtMunicipio.AccessibleRole = Nothing
        Me.txtMunicipio.AceitaAcentos = True
        Me.txtMunicipio.AutoCompleteMask = False
        Me.txtMunicipio.AutoScrollMargin = Nothing
        Me.txtMunicipio.AutoScrollMinSize = Nothing
        Me.txtMunicipio.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtMunicipio.BackColor = System.Drawing.Color.Transparent
        Me.txtMunicipio.BackgroundImage = Nothing
        Me.txtMunicipio.BackgroundImageLayout = Nothing
        Me.txtMunicipio.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMunicipio.BorderStyle = Nothing
        Me.txtMunicipio.CausesValidation = Nothing
        Me.txtMunicipio.ComMascara = False
        Me.txtMunicipio.LabelText = "Município:"
        Me.txtMunicipio.LeftControl = 105
        Me.txtMunicipio.LimpaQuandoZero = True
        Me.txtMunicipio.Location = New System.Drawing.Point(16, 71)
        Me.txtMunicipio.Mask = ""
        Me.txtMunicipio.MaxLenght = 0
        Me.txtMunicipio.MaxLength = 0
        Me.txtMunicipio.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtMunicipio.Multiline = False
        Me.txtMunicipio.Name = "txtMunicipio"
        Me.txtMunicipio.NoBorderReadOnly = True
        Me.txtMunicipio.ReadOnly = True
        Me.txtMunicipio.ReadOnly_ = True
        Me.txtMunicipio.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMunicipio.SelectedText = ""
        Me.txtMunicipio.SelectionLength = 0
        Me.txtMunicipio.SelectionStart = 0
        Me.txtMunicipio.Size = New System.Drawing.Size(453, 20)
        Me.txtMunicipio.SomenteMaiusculas = False
        Me.txtMunicipio.TabelaAceitos = ""
        Me.txtMunicipio.TabelaNaoAceitos = "'"
        Me.txtMunicipio.TabIndex = 69
        Me.txtMunicipio.TabStop = False
        Me.txtMunicipio.TextValor = 0
        Me.txtMunicipio.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtMunicipio.UsarAceitosNaoAceitos = True
        Me.txtMunicipio.UseWaitCursor = Nothing
        Me.txtMunicipio.VlrMaxDecimais = CType(0, Short)
        Me.txtMunicipio.VlrMaxTamanho = CType(0, Short)
        '
        'txtIdentidade
        '
        Me.txtIdentidade.AccessibleRole = Nothing
        Me.txtIdentidade.AceitaAcentos = True
        Me.txtIdentidade.AutoCompleteMask = False
        Me.txtIdentidade.AutoScrollMargin = Nothing
        Me.txtIdentidade.AutoScrollMinSize = Nothing
        Me.txtIdentidade.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtIdentidade.BackColor = System.Drawing.Color.Transparent
        Me.txtIdentidade.BackgroundImage = Nothing
        Me.txtIdentidade.BackgroundImageLayout = Nothing
        Me.txtIdentidade.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtIdentidade.BorderStyle = Nothing
        Me.txtIdentidade.CausesValidation = Nothing
        Me.txtIdentidade.ComMascara = False
        Me.txtIdentidade.LabelText = "Nº Identidade:"
        Me.txtIdentidade.LeftControl = 105
        Me.txtIdentidade.LimpaQuandoZero = True
        Me.txtIdentidade.Location = New System.Drawing.Point(16, 45)
        Me.txtIdentidade.Mask = ""
        Me.txtIdentidade.MaxLenght = 0
        Me.txtIdentidade.MaxLength = 0
        Me.txtIdentidade.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtIdentidade.Multiline = False
        Me.txtIdentidade.Name = "txtIdentidade"
        Me.txtIdentidade.NoBorderReadOnly = True
        Me.txtIdentidade.ReadOnly = True
        Me.txtIdentidade.ReadOnly_ = True
        Me.txtIdentidade.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtIdentidade.SelectedText = ""
        Me.txtIdentidade.SelectionLength = 0
        Me.txtIdentidade.SelectionStart = 0
        Me.txtIdentidade.Size = New System.Drawing.Size(214, 20)
        Me.txtIdentidade.SomenteMaiusculas = False
        Me.txtIdentidade.TabelaAceitos = ""
        Me.txtIdentidade.TabelaNaoAceitos = "'"
        Me.txtIdentidade.TabIndex = 68
        Me.txtIdentidade.TabStop = False
        Me.txtIdentidade.TextValor = 0
        Me.txtIdentidade.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtIdentidade.UsarAceitosNaoAceitos = True
        Me.txtIdentidade.UseWaitCursor = Nothing
        Me.txtIdentidade.VlrMaxDecimais = CType(0, Short)
        Me.txtIdentidade.VlrMaxTamanho = CType(0, Short)
        '
        'txtCredenciado
        '
        Me.txtCredenciado.AccessibleRole = Nothing
        Me.txtCredenciado.AceitaAcentos = True
        Me.txtCredenciado.AutoCompleteMask = False
        Me.txtCredenciado.AutoScrollMargin = Nothing
        Me.txtCredenciado.AutoScrollMinSize = Nothing
        Me.txtCredenciado.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCredenciado.BackColor = System.Drawing.Color.Transparent
        Me.txtCredenciado.BackgroundImage = Nothing
        Me.txtCredenciado.BackgroundImageLayout = Nothing
        Me.txtCredenciado.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCredenciado.BorderStyle = Nothing
        Me.txtCredenciado.CausesValidation = Nothing
        Me.txtCredenciado.ComMascara = False
        Me.txtCredenciado.LabelText = "Credenciado:"
        Me.txtCredenciado.LeftControl = 105
        Me.txtCredenciado.LimpaQuandoZero = True
        Me.txtCredenciado.Location = New System.Drawing.Point(16, 19)
        Me.txtCredenciado.Mask = ""
        Me.txtCredenciado.MaxLenght = 0
        Me.txtCredenciado.MaxLength = 0
        Me.txtCredenciado.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCredenciado.Multiline = False
        Me.txtCredenciado.Name = "txtCredenciado"
        Me.txtCredenciado.NoBorderReadOnly = True
        Me.txtCredenciado.ReadOnly = True
        Me.txtCredenciado.ReadOnly_ = True
        Me.txtCredenciado.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCredenciado.SelectedText = ""
        Me.txtCredenciado.SelectionLength = 0
        Me.txtCredenciado.SelectionStart = 0
        Me.txtCredenciado.Size = New System.Drawing.Size(452, 20)
        Me.txtCredenciado.SomenteMaiusculas = False
        Me.txtCredenciado.TabelaAceitos = ""
        Me.txtCredenciado.TabelaNaoAceitos = "'"
        Me.txtCredenciado.TabIndex = 67
        Me.txtCredenciado.TabStop = False
        Me.txtCredenciado.TextValor = 0
        Me.txtCredenciado.Tipo = PRD1LibNET.prTextBase.enTipo.TextoLivre
        Me.txtCredenciado.UsarAceitosNaoAceitos = True
        Me.txtCredenciado.UseWaitCursor = Nothing
        Me.txtCredenciado.VlrMaxDecimais = CType(0, Short)
        Me.txtCredenciado.VlrMaxTamanho = CType(0, Short)
        '
        'lblCodCreden
        '
        Me.lblCodCreden.AutoSize = True
        Me.lblCodCreden.Location = New System.Drawing.Point(247, 157)
        Me.lblCodCreden.Name = "lblCodCreden"
        Me.lblCodCreden.Size = New System.Drawing.Size(0, 13)
        Me.lblCodCreden.TabIndex = 36
        Me.lblCodCreden.Visible = False
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(482, 7)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(74, 81)
        Me.PrOkCancelarAjuda1.TabIndex = 18
        '
        'frmAlteracaoFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 673)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlteracaoFiscalizacao"
        Me.Text = "Editar Fiscalização"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlEncaminhamento.ResumeLayout(False)
        Me.pnlCancelamento.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbEquipeFiscais As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents lblCodCreden As System.Windows.Forms.Label
    Friend WithEvents cmbFiscalAuxiliar As PRCAFLIB.prSelecionaFiscal
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbFiscal As System.Windows.Forms.ComboBox
    Friend WithEvents txtCredenciado As PRD1LibNET.prTextBox
    Friend WithEvents txtMunicipio As PRD1LibNET.prTextBox
    Friend WithEvents txtIdentidade As PRD1LibNET.prTextBox
    Friend WithEvents txtRegiao As PRD1LibNET.prTextBox
    Friend WithEvents prUF As PRD1LibNET.prTextBox
    Friend WithEvents txtMunicipioSede As PRD1LibNET.prTextBox
    Friend WithEvents txtDataAbertura As PRD1LibNET.prDataHora
    Friend WithEvents txtDataInicio As PRD1LibNET.prDataHora
    Friend WithEvents txtDataCancelamento As PRD1LibNET.prDataHora
    Friend WithEvents txtDataEncerramento As PRD1LibNET.prDataHora
    Friend WithEvents txtDataCargaOffline As PRD1LibNET.prDataHora
    Friend WithEvents txtSituacao As PRD1LibNET.prTextBox
    Friend WithEvents txtTipoFiscalizacao As PRD1LibNET.prTextBox
    Friend WithEvents pnlCancelamento As System.Windows.Forms.Panel
    Friend WithEvents txtDescricaoCancelamento As PRD1LibNET.prTextBox
    Friend WithEvents txtMotivoCancelamento As PRD1LibNET.prTextBox
    Friend WithEvents txtCodUsuarioCancelamento As PRD1LibNET.prTextBox
    Friend WithEvents txtNomeUsuarioCancelamento As PRD1LibNET.prTextBox
    Friend WithEvents lblFiscal2 As System.Windows.Forms.Label
    Friend WithEvents lblFiscal1 As System.Windows.Forms.Label
    Friend WithEvents lblFiscalEquipe As System.Windows.Forms.Label
    Friend WithEvents pnlEncaminhamento As System.Windows.Forms.Panel
    Friend WithEvents prTextSituacao As PRD1LibNET.prTextBox
    Friend WithEvents prTextObservacao As PRD1LibNET.prTextBox
    Friend WithEvents prTextEncaminhamento As PRD1LibNET.prTextBox
    Friend WithEvents txtPossuiComplementacao As PRD1LibNET.prTextBox
End Class
