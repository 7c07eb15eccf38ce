<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAberturaNaoProgComExpediente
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
        Dim CItemMenu9 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED7 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED8 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED9 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Me.PrSelecionaFiscal1 = New PRCAFLIB.prSelecionaFiscal
        Me.cmbEquipe = New System.Windows.Forms.ComboBox
        Me.lblEquipe = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblFiscal = New System.Windows.Forms.Label
        Me.btnPesquisa = New PRD1LibNET.prButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbTipoDenuncia = New System.Windows.Forms.ComboBox
        Me.prLista = New PRD1LibNET.prLista
        Me.txtCredenciado = New PRD1LibNET.prTextBox
        Me.cmbTipoExpediente = New PRD1LibNET.prCombo
        Me.prLista.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrSelecionaFiscal1
        '
        Me.PrSelecionaFiscal1.BackColor = System.Drawing.Color.Transparent
        Me.PrSelecionaFiscal1.DropDownStyle = PRCAFLIB.prSelecionaFiscal.E_DropDownStyle.DropDownList
        Me.PrSelecionaFiscal1.LeftControl = 91
        Me.PrSelecionaFiscal1.ListarSomenteDisponiveis = False
        Me.PrSelecionaFiscal1.ListarSomenteDisponiveisEquipe = False
        Me.PrSelecionaFiscal1.Location = New System.Drawing.Point(17, 42)
        Me.PrSelecionaFiscal1.Name = "PrSelecionaFiscal1"
        Me.PrSelecionaFiscal1.PrimeiraLinhaEmBranco = True
        Me.PrSelecionaFiscal1.Size = New System.Drawing.Size(367, 21)
        Me.PrSelecionaFiscal1.TabIndex = 1
        '
        'cmbEquipe
        '
        Me.cmbEquipe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipe.FormattingEnabled = True
        Me.cmbEquipe.Location = New System.Drawing.Point(109, 16)
        Me.cmbEquipe.Name = "cmbEquipe"
        Me.cmbEquipe.Size = New System.Drawing.Size(275, 21)
        Me.cmbEquipe.TabIndex = 0
        '
        'lblEquipe
        '
        Me.lblEquipe.AutoSize = True
        Me.lblEquipe.Location = New System.Drawing.Point(190, 19)
        Me.lblEquipe.Name = "lblEquipe"
        Me.lblEquipe.Size = New System.Drawing.Size(0, 13)
        Me.lblEquipe.TabIndex = 63
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Equipe:"
        '
        'lblFiscal
        '
        Me.lblFiscal.AutoSize = True
        Me.lblFiscal.Location = New System.Drawing.Point(190, 42)
        Me.lblFiscal.Name = "lblFiscal"
        Me.lblFiscal.Size = New System.Drawing.Size(0, 13)
        Me.lblFiscal.TabIndex = 60
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Location = New System.Drawing.Point(390, 95)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(27, 23)
        Me.btnPesquisa.TabIndex = 3
        Me.btnPesquisa.Text = "..."
        Me.btnPesquisa.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tipo Denúncia:"
        Me.Label4.Visible = False
        '
        'cmbTipoDenuncia
        '
        Me.cmbTipoDenuncia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDenuncia.Enabled = False
        Me.cmbTipoDenuncia.FormattingEnabled = True
        Me.cmbTipoDenuncia.Location = New System.Drawing.Point(109, 123)
        Me.cmbTipoDenuncia.Name = "cmbTipoDenuncia"
        Me.cmbTipoDenuncia.Size = New System.Drawing.Size(275, 21)
        Me.cmbTipoDenuncia.TabIndex = 4
        Me.cmbTipoDenuncia.Visible = False
        '
        'prLista
        '
        Me.prLista.AccessibleRole = Nothing
        Me.prLista.AlturaCriterio = 117
        Me.prLista.AutoScrollMargin = Nothing
        Me.prLista.AutoScrollMinSize = Nothing
        Me.prLista.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prLista.BackgroundImage = Nothing
        Me.prLista.BackgroundImageLayout = Nothing
        Me.prLista.BarraCriteriosInfoMsg = Nothing
        Me.prLista.BarraCriteriosSSTab = Nothing
        Me.prLista.BarraStatus = True
        Me.prLista.BorderStyle = Nothing
        Me.prLista.BotaoDetalhesAlturaBotao = 23
        Me.prLista.BotaoDetalhesGerarBotao = True
        Me.prLista.BotaoDetalhesTitulo = "Detalhes..."
        Me.prLista.BotaoDetalhesTituloBotao = "Detalhes..."
        Me.prLista.BotaoDetalhesToolTip = "Detalhes"
        Me.prLista.BotaoDetalhesVisible = False
        Me.prLista.BotaoEditarAlturaBotao = 23
        Me.prLista.BotaoEditarGerarBotao = True
        Me.prLista.BotaoEditarTitulo = "Editar..."
        Me.prLista.BotaoEditarTituloBotao = "Editar..."
        Me.prLista.BotaoEditarToolTip = "Editar"
        Me.prLista.BotaoEditarVisible = False
        Me.prLista.BotaoExcluirAlturaBotao = 23
        Me.prLista.BotaoExcluirGerarBotao = True
        Me.prLista.BotaoExcluirTitulo = "Excluir"
        Me.prLista.BotaoExcluirTituloBotao = "Excluir"
        Me.prLista.BotaoExcluirToolTip = "Excluir"
        Me.prLista.BotaoExcluirVisible = False
        Me.prLista.BotaoImprimirEnable = False
        Me.prLista.BotaoImprimirText = "Imprimir"
        Me.prLista.BotaoImprimirVisible = True
        Me.prLista.BotaoLimparVisible = True
        Me.prLista.BotaoLocalizarDefault = False
        Me.prLista.BotaoLocalizarEnable = True
        Me.prLista.BotaoLocalizarText = "Localizar"
        Me.prLista.BotaoLocalizarVisible = True
        Me.prLista.BotaoMovBaixo = True
        Me.prLista.BotaoMovCima = True
        Me.prLista.BotaoNovoAlturaBotao = 23
        Me.prLista.BotaoNovoGerarBotao = True
        Me.prLista.BotaoNovoTitulo = "Novo..."
        Me.prLista.BotaoNovoTituloBotao = "Novo..."
        Me.prLista.BotaoNovoToolTip = "Novo"
        Me.prLista.BotaoNovoVisible = False
        Me.prLista.BotaoOkEnabled = True
        Me.prLista.BotaoOkTitulo = "OK"
        Me.prLista.BotaoRodapeEnable = True
        Me.prLista.BotaoRodapeText = "Mais"
        Me.prLista.BotaoRodapeVisible = False
        Me.prLista.BotoesAlinharAoTopoDoGrid = True
        Me.prLista.BotoesFecharAjuda = True
        Me.prLista.BotoesLaterais = True
        Me.prLista.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Comum
        Me.prLista.CabecalhoColunasVisivel = True
        Me.prLista.CabecalhoMultiLinha = False
        Me.prLista.CabecalhoTituloImpressao = Nothing
        Me.prLista.CausesValidation = Nothing
        Me.prLista.CheckBoxes = False
        CItemMenu9.AlturaBotao = 23
        CItemMenu9.BeginGroup = False
        CItemMenu9.Checked = False
        CItemMenu9.DefaultDblClick = False
        CItemMenu9.Enabled = True
        CItemMenu9.GerarBotao = True
        CItemMenu9.Icone = Nothing
        CItemMenu9.ItemMenuPai = ""
        CItemMenu9.Name = "btnOK"
        CItemMenu9.Nome = "btnOK"
        CItemMenu9.TemPermissao = True
        CItemMenu9.Titulo = "OK"
        CItemMenu9.TituloBotao = "OK"
        CItemMenu9.ToolTip = ""
        CItemMenu9.TransacoesAssociadas = ""
        CItemMenu9.Visible = True
        Me.prLista.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {CItemMenu9})
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = ""
        ColunaED1.HeaderText = ""
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "selecionado"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = False
        ColunaED1.ReadOnly = False
        ColunaED1.ReadOnly_ = False
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.checkBox
        ColunaED1.Visible = True
        ColunaED1.Width = 20
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = ""
        ColunaED2.HeaderText = "Nº Expediente"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "NExpediente"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.ColunaFinal = -1
        ColunaED3.ColunaInicial = -1
        ColunaED3.ColunaPai = ""
        ColunaED3.DataPropertyName = ""
        ColunaED3.HeaderText = "Fiscal / Equipe"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Mostrar_Codigo_Dominio = False
        ColunaED3.Name = "fiscalEquipe"
        ColunaED3.Nivel = 0
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Somatorio = False
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED3.Visible = True
        ColunaED3.Width = 100
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.ColunaFinal = -1
        ColunaED4.ColunaInicial = -1
        ColunaED4.ColunaPai = ""
        ColunaED4.DataPropertyName = ""
        ColunaED4.HeaderText = "Tipo Expediente"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Mostrar_Codigo_Dominio = False
        ColunaED4.Name = "TipoExpediente"
        ColunaED4.Nivel = 0
        ColunaED4.Ordenavel = True
        ColunaED4.ReadOnly = True
        ColunaED4.ReadOnly_ = True
        ColunaED4.Somatorio = False
        ColunaED4.Tabela_Dominio = ""
        ColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED4.Visible = True
        ColunaED4.Width = 100
        ColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED5.ColunaFinal = -1
        ColunaED5.ColunaInicial = -1
        ColunaED5.ColunaPai = ""
        ColunaED5.DataPropertyName = ""
        ColunaED5.HeaderText = "Credenciado"
        ColunaED5.Historico_PRCombos = ""
        ColunaED5.Mascara = ""
        ColunaED5.Mostrar_Codigo_Dominio = False
        ColunaED5.Name = "Credenciado"
        ColunaED5.Nivel = 0
        ColunaED5.Ordenavel = True
        ColunaED5.ReadOnly = True
        ColunaED5.ReadOnly_ = True
        ColunaED5.Somatorio = False
        ColunaED5.Tabela_Dominio = ""
        ColunaED5.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED5.Visible = True
        ColunaED5.Width = 100
        ColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED6.ColunaFinal = -1
        ColunaED6.ColunaInicial = -1
        ColunaED6.ColunaPai = ""
        ColunaED6.DataPropertyName = ""
        ColunaED6.HeaderText = "Tipo Denúncia"
        ColunaED6.Historico_PRCombos = ""
        ColunaED6.Mascara = ""
        ColunaED6.Mostrar_Codigo_Dominio = False
        ColunaED6.Name = "TipoDenuncia"
        ColunaED6.Nivel = 0
        ColunaED6.Ordenavel = True
        ColunaED6.ReadOnly = True
        ColunaED6.ReadOnly_ = True
        ColunaED6.Somatorio = False
        ColunaED6.Tabela_Dominio = ""
        ColunaED6.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED6.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED6.Visible = False
        ColunaED6.Width = 100
        ColunaED7.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED7.ColunaFinal = -1
        ColunaED7.ColunaInicial = -1
        ColunaED7.ColunaPai = ""
        ColunaED7.DataPropertyName = ""
        ColunaED7.HeaderText = "Sintese"
        ColunaED7.Historico_PRCombos = ""
        ColunaED7.Mascara = ""
        ColunaED7.Mostrar_Codigo_Dominio = False
        ColunaED7.Name = "Sintese"
        ColunaED7.Nivel = 0
        ColunaED7.Ordenavel = True
        ColunaED7.ReadOnly = True
        ColunaED7.ReadOnly_ = True
        ColunaED7.Somatorio = False
        ColunaED7.Tabela_Dominio = ""
        ColunaED7.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED7.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED7.Visible = False
        ColunaED7.Width = 100
        ColunaED8.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED8.ColunaFinal = -1
        ColunaED8.ColunaInicial = -1
        ColunaED8.ColunaPai = ""
        ColunaED8.DataPropertyName = ""
        ColunaED8.HeaderText = "Data Previsão Fiscalização"
        ColunaED8.Historico_PRCombos = ""
        ColunaED8.Mascara = ""
        ColunaED8.Mostrar_Codigo_Dominio = False
        ColunaED8.Name = "DthPrevFisc"
        ColunaED8.Nivel = 0
        ColunaED8.Ordenavel = True
        ColunaED8.ReadOnly = True
        ColunaED8.ReadOnly_ = True
        ColunaED8.Somatorio = False
        ColunaED8.Tabela_Dominio = ""
        ColunaED8.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED8.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED8.Visible = True
        ColunaED8.Width = 100
        ColunaED9.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED9.ColunaFinal = -1
        ColunaED9.ColunaInicial = -1
        ColunaED9.ColunaPai = ""
        ColunaED9.DataPropertyName = ""
        ColunaED9.HeaderText = "Cód.Fiscalização Origem"
        ColunaED9.Historico_PRCombos = ""
        ColunaED9.Mascara = ""
        ColunaED9.Mostrar_Codigo_Dominio = False
        ColunaED9.Name = "CodFiscOrigem"
        ColunaED9.Nivel = 0
        ColunaED9.Ordenavel = True
        ColunaED9.ReadOnly = True
        ColunaED9.ReadOnly_ = True
        ColunaED9.Somatorio = False
        ColunaED9.Tabela_Dominio = ""
        ColunaED9.Tag = PRD1LibNET.BaseColunaED.enTypeTag.texto
        ColunaED9.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED9.Visible = True
        ColunaED9.Width = 100
        Me.prLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4, ColunaED5, ColunaED6, ColunaED7, ColunaED8, ColunaED9})
        Me.prLista.ContadorPlural = "itens listados"
        Me.prLista.ContadorSingular = "item listado"
        Me.prLista.Controls.Add(Me.PrSelecionaFiscal1)
        Me.prLista.Controls.Add(Me.cmbEquipe)
        Me.prLista.Controls.Add(Me.Label3)
        Me.prLista.Controls.Add(Me.lblEquipe)
        Me.prLista.Controls.Add(Me.cmbTipoDenuncia)
        Me.prLista.Controls.Add(Me.Label4)
        Me.prLista.Controls.Add(Me.lblFiscal)
        Me.prLista.Controls.Add(Me.btnPesquisa)
        Me.prLista.Controls.Add(Me.txtCredenciado)
        Me.prLista.Controls.Add(Me.cmbTipoExpediente)
        Me.prLista.Dialogo = False
        Me.prLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prLista.ExecutaEventoMenuClick = True
        Me.prLista.GridLines = False
        Me.prLista.InfoStatus = ""
        Me.prLista.ItemEDSelecionado = Nothing
        Me.prLista.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.Grande
        Me.prLista.LinhaColunaBaseZERO = True
        Me.prLista.ListaDragImage = Nothing
        Me.prLista.Location = New System.Drawing.Point(0, 0)
        Me.prLista.MultiSelect = True
        Me.prLista.Name = "prLista"
        Me.prLista.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.prLista.PermitirExclusaoLinhasPeloUsuario = False
        Me.prLista.PermitirInclusaoLinhasPeloUsuario = False
        Me.prLista.SelecaoDesabilitada = False
        Me.prLista.Size = New System.Drawing.Size(794, 450)
        Me.prLista.TabIndex = 5
        Me.prLista.TemCriterios = True
        Me.prLista.TotalizacaoAtiva = False
        Me.prLista.UseWaitCursor = Nothing
        '
        'txtCredenciado
        '
        Me.txtCredenciado.AccessibleRole = Nothing
        Me.txtCredenciado.AceitaAcentos = True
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
        Me.txtCredenciado.LeftControl = 90
        Me.txtCredenciado.LimpaQuandoZero = True
        Me.txtCredenciado.Location = New System.Drawing.Point(19, 97)
        Me.txtCredenciado.Mask = ""
        Me.txtCredenciado.MaxLenght = 0
        Me.txtCredenciado.MaxLength = 0
        Me.txtCredenciado.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCredenciado.Multiline = False
        Me.txtCredenciado.Name = "txtCredenciado"
        Me.txtCredenciado.NoBorderReadOnly = False
        Me.txtCredenciado.ReadOnly = True
        Me.txtCredenciado.ReadOnly_ = True
        Me.txtCredenciado.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCredenciado.SelectedText = ""
        Me.txtCredenciado.SelectionLength = 0
        Me.txtCredenciado.SelectionStart = 0
        Me.txtCredenciado.Size = New System.Drawing.Size(365, 20)
        Me.txtCredenciado.SomenteMaiusculas = False
        Me.txtCredenciado.TabelaAceitos = ""
        Me.txtCredenciado.TabelaNaoAceitos = "'"
        Me.txtCredenciado.TabIndex = 66
        Me.txtCredenciado.TabStop = False
        Me.txtCredenciado.TextValor = CType(0, Double)
        Me.txtCredenciado.Tipo = PRD1LibNET.prTextBase.enTipo.caractere
        Me.txtCredenciado.UsarAceitosNaoAceitos = True
        Me.txtCredenciado.UseWaitCursor = Nothing
        Me.txtCredenciado.VlrMaxDecimais = CType(0, Short)
        Me.txtCredenciado.VlrMaxTamanho = CType(0, Short)
        '
        'cmbTipoExpediente
        '
        Me.cmbTipoExpediente.AceitaAcentos = True
        Me.cmbTipoExpediente.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbTipoExpediente.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbTipoExpediente.ChaveHistorico = ""
        Me.cmbTipoExpediente.ColDelim = "|"
        Me.cmbTipoExpediente.DisplayMember = ""
        Me.cmbTipoExpediente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbTipoExpediente.LabelText = "Tipo Expediente:"
        Me.cmbTipoExpediente.LeftControl = 90
        Me.cmbTipoExpediente.ListIndex = -1
        Me.cmbTipoExpediente.Location = New System.Drawing.Point(17, 69)
        Me.cmbTipoExpediente.MaxLength = 0
        Me.cmbTipoExpediente.Name = "cmbTipoExpediente"
        Me.cmbTipoExpediente.ReadOnly = False
        Me.cmbTipoExpediente.ReadOnly_ = False
        Me.cmbTipoExpediente.SelectedIndex = -1
        Me.cmbTipoExpediente.SelectedItem = Nothing
        Me.cmbTipoExpediente.SelectionLength = -1
        Me.cmbTipoExpediente.SelectionStart = -1
        Me.cmbTipoExpediente.Size = New System.Drawing.Size(367, 21)
        Me.cmbTipoExpediente.Sorted = False
        Me.cmbTipoExpediente.TabIndex = 67
        Me.cmbTipoExpediente.Tipo = PRD1LibNET.CFunGen.enTipo.NumInt
        Me.cmbTipoExpediente.UsarHistorico = False
        Me.cmbTipoExpediente.Value = Nothing
        Me.cmbTipoExpediente.ValueCol = 1
        Me.cmbTipoExpediente.ValueMember = ""
        '
        'frmAberturaNaoProgComExpediente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 450)
        Me.Controls.Add(Me.prLista)
        Me.MinimumSize = New System.Drawing.Size(810, 485)
        Me.Name = "frmAberturaNaoProgComExpediente"
        Me.Text = "Abertura de Fiscalização Não Programada "
        Me.prLista.ResumeLayout(False)
        Me.prLista.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPesquisa As PRD1LibNET.prButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoDenuncia As System.Windows.Forms.ComboBox
    Friend WithEvents lblFiscal As System.Windows.Forms.Label
    Friend WithEvents lblEquipe As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PrSelecionaFiscal1 As PRCAFLIB.prSelecionaFiscal
    Friend WithEvents cmbEquipe As System.Windows.Forms.ComboBox
    Friend WithEvents prLista As PRD1LibNET.prLista
    Friend WithEvents txtCredenciado As PRD1LibNET.prTextBox
    Friend WithEvents cmbTipoExpediente As PRD1LibNET.prCombo
End Class
