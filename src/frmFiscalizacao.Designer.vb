<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiscalizacao
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CItemMenu1 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu2 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu3 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu4 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu5 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu6 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu7 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED7 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED8 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED9 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED10 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED11 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED12 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED13 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED14 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED15 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED16 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED17 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiscalizacao))
        Me.prLista = New PRD1LibNET.prLista
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnPesquisaCredenciado = New PRD1LibNET.prButton
        Me.cmbCredenciado = New System.Windows.Forms.ComboBox
        Me.lblCodCredenciado = New System.Windows.Forms.Label
        Me.txtPeriodoInicial = New PRD1LibNET.prDataHora
        Me.txtPeriodoFinal = New PRD1LibNET.prDataHora
        Me.lblEquipe = New System.Windows.Forms.Label
        Me.cmbEquipe = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbRegiao = New System.Windows.Forms.ComboBox
        Me.txtEncerInicial = New PRD1LibNET.prDataHora
        Me.txtEncerFinal = New PRD1LibNET.prDataHora
        Me.cmbMunicipio = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbAnoRegiao = New PRD1LibNET.prCombo
        Me.prTipoFiscalizacao = New TELLEREN.prTipoFiscalizacao
        Me.prTipoSituacaoFiscalizacao = New TELLEREN.prTipoSituacaoFiscalizacao
        Me.PrSelecionaFiscal1 = New PRCAFLIB.prSelecionaFiscal
        Me.prTipoCredenciado = New PRCAFLIB.prTipoCredenciado
        Me.SuspendLayout()
        '
        'prLista
        '
        Me.prLista.AccessibleRole = Nothing
        Me.prLista.AlturaCriterio = 280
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
        Me.prLista.BotaoRodapeEnable = False
        Me.prLista.BotaoRodapeText = "Mais"
        Me.prLista.BotaoRodapeVisible = True
        Me.prLista.BotoesAlinharAoTopoDoGrid = True
        Me.prLista.BotoesFecharAjuda = True
        Me.prLista.BotoesLaterais = True
        Me.prLista.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.LadoADireita
        Me.prLista.CabecalhoColunasVisivel = True
        Me.prLista.CabecalhoMultiLinha = False
        Me.prLista.CabecalhoTituloImpressao = Nothing
        Me.prLista.CausesValidation = Nothing
        Me.prLista.CheckBoxes = False
        CItemMenu1.AlturaBotao = 38
        CItemMenu1.BeginGroup = False
        CItemMenu1.Checked = False
        CItemMenu1.DefaultDblClick = False
        CItemMenu1.Enabled = True
        CItemMenu1.GerarBotao = True
        CItemMenu1.Icone = Nothing
        CItemMenu1.ItemMenuPai = ""
        CItemMenu1.Name = "btnNovaProgramada"
        CItemMenu1.Nome = "btnNovaProgramada"
        CItemMenu1.TemPermissao = True
        CItemMenu1.Titulo = "Nova Programada"
        CItemMenu1.TituloBotao = "Nova Programada"
        CItemMenu1.ToolTip = ""
        CItemMenu1.TransacoesAssociadas = ""
        CItemMenu1.Visible = True
        CItemMenu2.AlturaBotao = 38
        CItemMenu2.BeginGroup = False
        CItemMenu2.Checked = False
        CItemMenu2.DefaultDblClick = False
        CItemMenu2.Enabled = True
        CItemMenu2.GerarBotao = True
        CItemMenu2.Icone = Nothing
        CItemMenu2.ItemMenuPai = ""
        CItemMenu2.Name = "btnNovaNaoProgramada"
        CItemMenu2.Nome = "btnNovaNaoProgramada"
        CItemMenu2.TemPermissao = True
        CItemMenu2.Titulo = "Nova Não Programada"
        CItemMenu2.TituloBotao = "Nova Não Programada"
        CItemMenu2.ToolTip = ""
        CItemMenu2.TransacoesAssociadas = ""
        CItemMenu2.Visible = True
        CItemMenu3.AlturaBotao = 23
        CItemMenu3.BeginGroup = False
        CItemMenu3.Checked = False
        CItemMenu3.DefaultDblClick = False
        CItemMenu3.Enabled = True
        CItemMenu3.GerarBotao = True
        CItemMenu3.Icone = Nothing
        CItemMenu3.ItemMenuPai = ""
        CItemMenu3.Name = "btnEditarPer"
        CItemMenu3.Nome = "btnEditarPer"
        CItemMenu3.TemPermissao = True
        CItemMenu3.Titulo = "Editar"
        CItemMenu3.TituloBotao = "Editar"
        CItemMenu3.ToolTip = ""
        CItemMenu3.TransacoesAssociadas = ""
        CItemMenu3.Visible = True
        CItemMenu4.AlturaBotao = 23
        CItemMenu4.BeginGroup = False
        CItemMenu4.Checked = False
        CItemMenu4.DefaultDblClick = False
        CItemMenu4.Enabled = True
        CItemMenu4.GerarBotao = True
        CItemMenu4.Icone = Nothing
        CItemMenu4.ItemMenuPai = ""
        CItemMenu4.Name = "btnFormularios"
        CItemMenu4.Nome = "btnFormularios"
        CItemMenu4.TemPermissao = True
        CItemMenu4.Titulo = "Formulários"
        CItemMenu4.TituloBotao = "Formulários"
        CItemMenu4.ToolTip = ""
        CItemMenu4.TransacoesAssociadas = ""
        CItemMenu4.Visible = True
        CItemMenu5.AlturaBotao = 38
        CItemMenu5.BeginGroup = False
        CItemMenu5.Checked = False
        CItemMenu5.DefaultDblClick = False
        CItemMenu5.Enabled = True
        CItemMenu5.GerarBotao = True
        CItemMenu5.Icone = Nothing
        CItemMenu5.ItemMenuPai = ""
        CItemMenu5.Name = "btnCancelar"
        CItemMenu5.Nome = "btnCancelar"
        CItemMenu5.TemPermissao = True
        CItemMenu5.Titulo = "Cancelar Fiscalização"
        CItemMenu5.TituloBotao = "Cancelar Fiscalização"
        CItemMenu5.ToolTip = ""
        CItemMenu5.TransacoesAssociadas = ""
        CItemMenu5.Visible = True
        CItemMenu6.AlturaBotao = 38
        CItemMenu6.BeginGroup = False
        CItemMenu6.Checked = False
        CItemMenu6.DefaultDblClick = False
        CItemMenu6.Enabled = True
        CItemMenu6.GerarBotao = True
        CItemMenu6.Icone = Nothing
        CItemMenu6.ItemMenuPai = ""
        CItemMenu6.Name = "btnComplementar"
        CItemMenu6.Nome = "btnComplementar"
        CItemMenu6.TemPermissao = True
        CItemMenu6.Titulo = "Compl. Fiscalização"
        CItemMenu6.TituloBotao = "Compl. Fiscalização"
        CItemMenu6.ToolTip = "Complementar Fiscalização"
        CItemMenu6.TransacoesAssociadas = ""
        CItemMenu6.Visible = True
        CItemMenu7.AlturaBotao = 23
        CItemMenu7.BeginGroup = False
        CItemMenu7.Checked = False
        CItemMenu7.DefaultDblClick = False
        CItemMenu7.Enabled = True
        CItemMenu7.GerarBotao = True
        CItemMenu7.Icone = Nothing
        CItemMenu7.ItemMenuPai = ""
        CItemMenu7.Name = "btnConclusao"
        CItemMenu7.Nome = "btnConclusao"
        CItemMenu7.TemPermissao = True
        CItemMenu7.Titulo = "Conclusão"
        CItemMenu7.TituloBotao = "Conclusão"
        CItemMenu7.ToolTip = ""
        CItemMenu7.TransacoesAssociadas = ""
        CItemMenu7.Visible = True
        Me.prLista.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {CItemMenu1, CItemMenu2, CItemMenu3, CItemMenu4, CItemMenu5, CItemMenu6, CItemMenu7})
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = ""
        ColunaED1.HeaderText = "Código Fiscalização"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "seqCodFisc"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED1.Visible = True
        ColunaED1.Width = 115
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = ""
        ColunaED2.HeaderText = "Credenciado"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "credenciado"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED2.Visible = True
        ColunaED2.Width = 92
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.ColunaFinal = -1
        ColunaED3.ColunaInicial = -1
        ColunaED3.ColunaPai = ""
        ColunaED3.DataPropertyName = ""
        ColunaED3.HeaderText = "Data Abertura"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Mostrar_Codigo_Dominio = False
        ColunaED3.Name = "dataAbertura"
        ColunaED3.Nivel = 0
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Somatorio = False
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED3.Visible = True
        ColunaED3.Width = 90
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.ColunaFinal = -1
        ColunaED4.ColunaInicial = -1
        ColunaED4.ColunaPai = ""
        ColunaED4.DataPropertyName = ""
        ColunaED4.HeaderText = "Município Credenciado"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Mostrar_Codigo_Dominio = False
        ColunaED4.Name = "Municipio"
        ColunaED4.Nivel = 0
        ColunaED4.Ordenavel = True
        ColunaED4.ReadOnly = True
        ColunaED4.ReadOnly_ = True
        ColunaED4.Somatorio = False
        ColunaED4.Tabela_Dominio = ""
        ColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED4.Visible = True
        ColunaED4.Width = 130
        ColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED5.ColunaFinal = -1
        ColunaED5.ColunaInicial = -1
        ColunaED5.ColunaPai = ""
        ColunaED5.DataPropertyName = ""
        ColunaED5.HeaderText = "Equipe/Fiscal"
        ColunaED5.Historico_PRCombos = ""
        ColunaED5.Mascara = ""
        ColunaED5.Mostrar_Codigo_Dominio = False
        ColunaED5.Name = "Equipe"
        ColunaED5.Nivel = 0
        ColunaED5.Ordenavel = True
        ColunaED5.ReadOnly = True
        ColunaED5.ReadOnly_ = True
        ColunaED5.Somatorio = False
        ColunaED5.Tabela_Dominio = ""
        ColunaED5.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED5.Visible = True
        ColunaED5.Width = 97
        ColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED6.ColunaFinal = -1
        ColunaED6.ColunaInicial = -1
        ColunaED6.ColunaPai = ""
        ColunaED6.DataPropertyName = ""
        ColunaED6.HeaderText = "Situação"
        ColunaED6.Historico_PRCombos = ""
        ColunaED6.Mascara = ""
        ColunaED6.Mostrar_Codigo_Dominio = False
        ColunaED6.Name = "situacao"
        ColunaED6.Nivel = 0
        ColunaED6.Ordenavel = True
        ColunaED6.ReadOnly = True
        ColunaED6.ReadOnly_ = True
        ColunaED6.Somatorio = False
        ColunaED6.Tabela_Dominio = ""
        ColunaED6.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED6.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED6.Visible = True
        ColunaED6.Width = 74
        ColunaED7.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED7.ColunaFinal = -1
        ColunaED7.ColunaInicial = -1
        ColunaED7.ColunaPai = ""
        ColunaED7.DataPropertyName = ""
        ColunaED7.HeaderText = "Tipo Fiscalização"
        ColunaED7.Historico_PRCombos = ""
        ColunaED7.Mascara = ""
        ColunaED7.Mostrar_Codigo_Dominio = False
        ColunaED7.Name = "tipoFiscalizacao"
        ColunaED7.Nivel = 0
        ColunaED7.Ordenavel = True
        ColunaED7.ReadOnly = True
        ColunaED7.ReadOnly_ = True
        ColunaED7.Somatorio = False
        ColunaED7.Tabela_Dominio = ""
        ColunaED7.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED7.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED7.Visible = True
        ColunaED7.Width = 105
        ColunaED8.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED8.ColunaFinal = -1
        ColunaED8.ColunaInicial = -1
        ColunaED8.ColunaPai = ""
        ColunaED8.DataPropertyName = ""
        ColunaED8.HeaderText = "Data Carga Off-Line"
        ColunaED8.Historico_PRCombos = ""
        ColunaED8.Mascara = ""
        ColunaED8.Mostrar_Codigo_Dominio = False
        ColunaED8.Name = "DthCargaOffline"
        ColunaED8.Nivel = 0
        ColunaED8.Ordenavel = True
        ColunaED8.ReadOnly = True
        ColunaED8.ReadOnly_ = True
        ColunaED8.Somatorio = False
        ColunaED8.Tabela_Dominio = ""
        ColunaED8.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED8.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED8.Visible = True
        ColunaED8.Width = 115
        ColunaED9.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED9.ColunaFinal = -1
        ColunaED9.ColunaInicial = -1
        ColunaED9.ColunaPai = ""
        ColunaED9.DataPropertyName = ""
        ColunaED9.HeaderText = "Data Carga On-Line"
        ColunaED9.Historico_PRCombos = ""
        ColunaED9.Mascara = ""
        ColunaED9.Mostrar_Codigo_Dominio = False
        ColunaED9.Name = "dthCargaOnline"
        ColunaED9.Nivel = 0
        ColunaED9.Ordenavel = True
        ColunaED9.ReadOnly = True
        ColunaED9.ReadOnly_ = True
        ColunaED9.Somatorio = False
        ColunaED9.Tabela_Dominio = ""
        ColunaED9.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED9.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED9.Visible = True
        ColunaED9.Width = 115
        ColunaED10.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED10.ColunaFinal = -1
        ColunaED10.ColunaInicial = -1
        ColunaED10.ColunaPai = ""
        ColunaED10.DataPropertyName = ""
        ColunaED10.HeaderText = "Data Encerramento"
        ColunaED10.Historico_PRCombos = ""
        ColunaED10.Mascara = ""
        ColunaED10.Mostrar_Codigo_Dominio = False
        ColunaED10.Name = "dataEncerramento"
        ColunaED10.Nivel = 0
        ColunaED10.Ordenavel = True
        ColunaED10.ReadOnly = True
        ColunaED10.ReadOnly_ = True
        ColunaED10.Somatorio = False
        ColunaED10.Tabela_Dominio = ""
        ColunaED10.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED10.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED10.Visible = True
        ColunaED10.Width = 114
        ColunaED.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED.ColunaFinal = -1
        ColunaED.ColunaInicial = -1
        ColunaED.ColunaPai = ""
        ColunaED.DataPropertyName = ""
        ColunaED.HeaderText = "Cancelada Por"
        ColunaED.Historico_PRCombos = ""
        ColunaED.Mascara = ""
        ColunaED.Mostrar_Codigo_Dominio = False
        ColunaED.Name = "canceladaPor"
        ColunaED.Nivel = 0
        ColunaED.Ordenavel = True
        ColunaED.ReadOnly = True
        ColunaED.ReadOnly_ = True
        ColunaED.Somatorio = False
        ColunaED.Tabela_Dominio = ""
        ColunaED.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED.Visible = True
        ColunaED.Width = 94
        ColunaED11.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED11.ColunaFinal = -1
        ColunaED11.ColunaInicial = -1
        ColunaED11.ColunaPai = ""
        ColunaED11.DataPropertyName = ""
        ColunaED11.HeaderText = "nroIntEquipe"
        ColunaED11.Historico_PRCombos = ""
        ColunaED11.Mascara = ""
        ColunaED11.Mostrar_Codigo_Dominio = False
        ColunaED11.Name = "nroIntEquipe"
        ColunaED11.Nivel = 0
        ColunaED11.Ordenavel = True
        ColunaED11.ReadOnly = True
        ColunaED11.ReadOnly_ = True
        ColunaED11.Somatorio = False
        ColunaED11.Tabela_Dominio = ""
        ColunaED11.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED11.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED11.Visible = False
        ColunaED11.Width = 92
        ColunaED12.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED12.ColunaFinal = -1
        ColunaED12.ColunaInicial = -1
        ColunaED12.ColunaPai = ""
        ColunaED12.DataPropertyName = ""
        ColunaED12.HeaderText = "nroIntFiscal"
        ColunaED12.Historico_PRCombos = ""
        ColunaED12.Mascara = ""
        ColunaED12.Mostrar_Codigo_Dominio = False
        ColunaED12.Name = "nroIntFiscal"
        ColunaED12.Nivel = 0
        ColunaED12.Ordenavel = True
        ColunaED12.ReadOnly = True
        ColunaED12.ReadOnly_ = True
        ColunaED12.Somatorio = False
        ColunaED12.Tabela_Dominio = ""
        ColunaED12.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED12.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED12.Visible = False
        ColunaED12.Width = 86
        ColunaED13.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED13.ColunaFinal = -1
        ColunaED13.ColunaInicial = -1
        ColunaED13.ColunaPai = ""
        ColunaED13.DataPropertyName = ""
        ColunaED13.HeaderText = "tpCredenKgid213"
        ColunaED13.Historico_PRCombos = ""
        ColunaED13.Mascara = ""
        ColunaED13.Mostrar_Codigo_Dominio = False
        ColunaED13.Name = "tpCredenKgid213"
        ColunaED13.Nivel = 0
        ColunaED13.Ordenavel = True
        ColunaED13.ReadOnly = True
        ColunaED13.ReadOnly_ = True
        ColunaED13.Somatorio = False
        ColunaED13.Tabela_Dominio = ""
        ColunaED13.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED13.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED13.Visible = False
        ColunaED13.Width = 114
        ColunaED14.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED14.ColunaFinal = -1
        ColunaED14.ColunaInicial = -1
        ColunaED14.ColunaPai = ""
        ColunaED14.DataPropertyName = ""
        ColunaED14.HeaderText = "regiao"
        ColunaED14.Historico_PRCombos = ""
        ColunaED14.Mascara = ""
        ColunaED14.Mostrar_Codigo_Dominio = False
        ColunaED14.Name = "regiao"
        ColunaED14.Nivel = 0
        ColunaED14.Ordenavel = True
        ColunaED14.ReadOnly = True
        ColunaED14.ReadOnly_ = True
        ColunaED14.Somatorio = False
        ColunaED14.Tabela_Dominio = ""
        ColunaED14.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED14.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED14.Visible = False
        ColunaED14.Width = 61
        ColunaED15.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED15.ColunaFinal = -1
        ColunaED15.ColunaInicial = -1
        ColunaED15.ColunaPai = ""
        ColunaED15.DataPropertyName = ""
        ColunaED15.HeaderText = "tpSituacao"
        ColunaED15.Historico_PRCombos = ""
        ColunaED15.Mascara = ""
        ColunaED15.Mostrar_Codigo_Dominio = False
        ColunaED15.Name = "tpSituacao"
        ColunaED15.Nivel = 0
        ColunaED15.Ordenavel = True
        ColunaED15.ReadOnly = True
        ColunaED15.ReadOnly_ = True
        ColunaED15.Somatorio = False
        ColunaED15.Tabela_Dominio = ""
        ColunaED15.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED15.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED15.Visible = False
        ColunaED15.Width = 83
        ColunaED16.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED16.ColunaFinal = -1
        ColunaED16.ColunaInicial = -1
        ColunaED16.ColunaPai = ""
        ColunaED16.DataPropertyName = ""
        ColunaED16.HeaderText = "nroIntFiscalizacao"
        ColunaED16.Historico_PRCombos = ""
        ColunaED16.Mascara = ""
        ColunaED16.Mostrar_Codigo_Dominio = False
        ColunaED16.Name = "nroIntFiscalizacao"
        ColunaED16.Nivel = 0
        ColunaED16.Ordenavel = True
        ColunaED16.ReadOnly = True
        ColunaED16.ReadOnly_ = True
        ColunaED16.Somatorio = False
        ColunaED16.Tabela_Dominio = ""
        ColunaED16.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED16.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED16.Visible = False
        ColunaED16.Width = 117
        ColunaED17.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED17.ColunaFinal = -1
        ColunaED17.ColunaInicial = -1
        ColunaED17.ColunaPai = ""
        ColunaED17.DataPropertyName = ""
        ColunaED17.HeaderText = "tpFiscalizacao"
        ColunaED17.Historico_PRCombos = ""
        ColunaED17.Mascara = ""
        ColunaED17.Mostrar_Codigo_Dominio = False
        ColunaED17.Name = "tpFiscalizacao"
        ColunaED17.Nivel = 0
        ColunaED17.Ordenavel = True
        ColunaED17.ReadOnly = True
        ColunaED17.ReadOnly_ = True
        ColunaED17.Somatorio = False
        ColunaED17.Tabela_Dominio = ""
        ColunaED17.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Texto
        ColunaED17.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED17.Visible = False
        ColunaED17.Width = 99
        Me.prLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4, ColunaED5, ColunaED6, ColunaED7, ColunaED8, ColunaED9, ColunaED10, ColunaED, ColunaED11, ColunaED12, ColunaED13, ColunaED14, ColunaED15, ColunaED16, ColunaED17})
        Me.prLista.ContadorPlural = "fiscalizações listadas"
        Me.prLista.ContadorSingular = "fiscalização listada"
        Me.prLista.Dialogo = False
        Me.prLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prLista.ExecutaEventoMenuClick = True
        Me.prLista.GridLines = False
        Me.prLista.InfoStatus = ""
        Me.prLista.ItemEDSelecionado = Nothing
        Me.prLista.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.Largura_75_pixels
        Me.prLista.LinhaColunaBaseZERO = True
        Me.prLista.ListaDragImage = Nothing
        Me.prLista.Location = New System.Drawing.Point(0, 0)
        Me.prLista.MultiSelect = True
        Me.prLista.Name = "prLista"
        Me.prLista.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.prLista.PermitirExclusaoLinhasPeloUsuario = False
        Me.prLista.PermitirInclusaoLinhasPeloUsuario = False
        Me.prLista.SelecaoDesabilitada = False
        Me.prLista.Size = New System.Drawing.Size(753, 569)
        Me.prLista.TabIndex = 24
        Me.prLista.TemCriterios = True
        Me.prLista.TotalizacaoAtiva = False
        Me.prLista.UseWaitCursor = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 233)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Credenciado: "
        '
        'btnPesquisaCredenciado
        '
        Me.btnPesquisaCredenciado.Location = New System.Drawing.Point(399, 228)
        Me.btnPesquisaCredenciado.Name = "btnPesquisaCredenciado"
        Me.btnPesquisaCredenciado.Size = New System.Drawing.Size(29, 23)
        Me.btnPesquisaCredenciado.TabIndex = 12
        Me.btnPesquisaCredenciado.Text = "..."
        Me.btnPesquisaCredenciado.UseVisualStyleBackColor = True
        '
        'cmbCredenciado
        '
        Me.cmbCredenciado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCredenciado.FormattingEnabled = True
        Me.cmbCredenciado.Location = New System.Drawing.Point(109, 230)
        Me.cmbCredenciado.Name = "cmbCredenciado"
        Me.cmbCredenciado.Size = New System.Drawing.Size(284, 21)
        Me.cmbCredenciado.TabIndex = 11
        '
        'lblCodCredenciado
        '
        Me.lblCodCredenciado.AutoSize = True
        Me.lblCodCredenciado.Location = New System.Drawing.Point(395, 48)
        Me.lblCodCredenciado.Name = "lblCodCredenciado"
        Me.lblCodCredenciado.Size = New System.Drawing.Size(0, 13)
        Me.lblCodCredenciado.TabIndex = 21
        Me.lblCodCredenciado.Visible = False
        '
        'txtPeriodoInicial
        '
        Me.txtPeriodoInicial.AccessibleRole = Nothing
        Me.txtPeriodoInicial.AceitaAcentos = False
        Me.txtPeriodoInicial.AutoCompleteMask = False
        Me.txtPeriodoInicial.AutoScrollMargin = Nothing
        Me.txtPeriodoInicial.AutoScrollMinSize = Nothing
        Me.txtPeriodoInicial.BackgroundImage = Nothing
        Me.txtPeriodoInicial.BackgroundImageLayout = Nothing
        Me.txtPeriodoInicial.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPeriodoInicial.BorderStyle = Nothing
        Me.txtPeriodoInicial.CausesValidation = Nothing
        Me.txtPeriodoInicial.ComMascara = True
        Me.txtPeriodoInicial.DataMaxima = ""
        Me.txtPeriodoInicial.DataMinima = ""
        Me.txtPeriodoInicial.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataAbertura
        Me.txtPeriodoInicial.ExibeCalendario = False
        Me.txtPeriodoInicial.HM = "0000"
        Me.txtPeriodoInicial.HMS = "000000"
        Me.txtPeriodoInicial.LabelText = "Período de abertura:"
        Me.txtPeriodoInicial.LeftControl = 112
        Me.txtPeriodoInicial.Location = New System.Drawing.Point(22, 124)
        Me.txtPeriodoInicial.Mask = "00/00/0000"
        Me.txtPeriodoInicial.MaxLenght = 0
        Me.txtPeriodoInicial.MaxLength = 0
        Me.txtPeriodoInicial.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtPeriodoInicial.Multiline = False
        Me.txtPeriodoInicial.Name = "txtPeriodoInicial"
        Me.txtPeriodoInicial.NoBorderReadOnly = False
        Me.txtPeriodoInicial.ReadOnly = False
        Me.txtPeriodoInicial.ReadOnly_ = False
        Me.txtPeriodoInicial.SAMD = "00000000"
        Me.txtPeriodoInicial.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPeriodoInicial.SelectedText = ""
        Me.txtPeriodoInicial.SelectionLength = 0
        Me.txtPeriodoInicial.SelectionStart = 0
        Me.txtPeriodoInicial.Size = New System.Drawing.Size(194, 20)
        Me.txtPeriodoInicial.SomenteMaiusculas = False
        Me.txtPeriodoInicial.TabelaAceitos = ""
        Me.txtPeriodoInicial.TabelaNaoAceitos = ""
        Me.txtPeriodoInicial.TabIndex = 5
        Me.txtPeriodoInicial.Tipo = PRD1LibNET.prTextBase.enTipo.DataHoraBox
        Me.txtPeriodoInicial.UsarAceitosNaoAceitos = False
        Me.txtPeriodoInicial.UseWaitCursor = Nothing
        Me.txtPeriodoInicial.ValorObrigatorio = False
        '
        'txtPeriodoFinal
        '
        Me.txtPeriodoFinal.AccessibleRole = Nothing
        Me.txtPeriodoFinal.AceitaAcentos = False
        Me.txtPeriodoFinal.AutoCompleteMask = False
        Me.txtPeriodoFinal.AutoScrollMargin = Nothing
        Me.txtPeriodoFinal.AutoScrollMinSize = Nothing
        Me.txtPeriodoFinal.BackgroundImage = Nothing
        Me.txtPeriodoFinal.BackgroundImageLayout = Nothing
        Me.txtPeriodoFinal.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPeriodoFinal.BorderStyle = Nothing
        Me.txtPeriodoFinal.CausesValidation = Nothing
        Me.txtPeriodoFinal.ComMascara = True
        Me.txtPeriodoFinal.DataMaxima = ""
        Me.txtPeriodoFinal.DataMinima = ""
        Me.txtPeriodoFinal.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataAbertura
        Me.txtPeriodoFinal.ExibeCalendario = False
        Me.txtPeriodoFinal.HM = "0000"
        Me.txtPeriodoFinal.HMS = "000000"
        Me.txtPeriodoFinal.LabelText = "a"
        Me.txtPeriodoFinal.LeftControl = 19
        Me.txtPeriodoFinal.Location = New System.Drawing.Point(225, 124)
        Me.txtPeriodoFinal.Mask = "00/00/0000"
        Me.txtPeriodoFinal.MaxLenght = 0
        Me.txtPeriodoFinal.MaxLength = 0
        Me.txtPeriodoFinal.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtPeriodoFinal.Multiline = False
        Me.txtPeriodoFinal.Name = "txtPeriodoFinal"
        Me.txtPeriodoFinal.NoBorderReadOnly = False
        Me.txtPeriodoFinal.ReadOnly = False
        Me.txtPeriodoFinal.ReadOnly_ = False
        Me.txtPeriodoFinal.SAMD = "00000000"
        Me.txtPeriodoFinal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPeriodoFinal.SelectedText = ""
        Me.txtPeriodoFinal.SelectionLength = 0
        Me.txtPeriodoFinal.SelectionStart = 0
        Me.txtPeriodoFinal.Size = New System.Drawing.Size(101, 20)
        Me.txtPeriodoFinal.SomenteMaiusculas = False
        Me.txtPeriodoFinal.TabelaAceitos = ""
        Me.txtPeriodoFinal.TabelaNaoAceitos = ""
        Me.txtPeriodoFinal.TabIndex = 6
        Me.txtPeriodoFinal.Tipo = PRD1LibNET.prTextBase.enTipo.DataHoraBox
        Me.txtPeriodoFinal.UsarAceitosNaoAceitos = False
        Me.txtPeriodoFinal.UseWaitCursor = Nothing
        Me.txtPeriodoFinal.ValorObrigatorio = False
        '
        'lblEquipe
        '
        Me.lblEquipe.AutoSize = True
        Me.lblEquipe.Location = New System.Drawing.Point(22, 179)
        Me.lblEquipe.Name = "lblEquipe"
        Me.lblEquipe.Size = New System.Drawing.Size(46, 13)
        Me.lblEquipe.TabIndex = 25
        Me.lblEquipe.Text = "Equipe: "
        '
        'cmbEquipe
        '
        Me.cmbEquipe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipe.FormattingEnabled = True
        Me.cmbEquipe.Location = New System.Drawing.Point(78, 176)
        Me.cmbEquipe.Name = "cmbEquipe"
        Me.cmbEquipe.Size = New System.Drawing.Size(220, 21)
        Me.cmbEquipe.Sorted = True
        Me.cmbEquipe.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(194, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Região: "
        '
        'cmbRegiao
        '
        Me.cmbRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegiao.Enabled = False
        Me.cmbRegiao.FormattingEnabled = True
        Me.cmbRegiao.Location = New System.Drawing.Point(247, 17)
        Me.cmbRegiao.Name = "cmbRegiao"
        Me.cmbRegiao.Size = New System.Drawing.Size(301, 21)
        Me.cmbRegiao.TabIndex = 1
        '
        'txtEncerInicial
        '
        Me.txtEncerInicial.AccessibleRole = Nothing
        Me.txtEncerInicial.AceitaAcentos = False
        Me.txtEncerInicial.AutoCompleteMask = False
        Me.txtEncerInicial.AutoScrollMargin = Nothing
        Me.txtEncerInicial.AutoScrollMinSize = Nothing
        Me.txtEncerInicial.BackgroundImage = Nothing
        Me.txtEncerInicial.BackgroundImageLayout = Nothing
        Me.txtEncerInicial.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEncerInicial.BorderStyle = Nothing
        Me.txtEncerInicial.CausesValidation = Nothing
        Me.txtEncerInicial.ComMascara = True
        Me.txtEncerInicial.DataMaxima = ""
        Me.txtEncerInicial.DataMinima = ""
        Me.txtEncerInicial.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataAbertura
        Me.txtEncerInicial.ExibeCalendario = False
        Me.txtEncerInicial.HM = "0000"
        Me.txtEncerInicial.HMS = "000000"
        Me.txtEncerInicial.LabelText = "Período de encerramento:"
        Me.txtEncerInicial.LeftControl = 132
        Me.txtEncerInicial.Location = New System.Drawing.Point(22, 150)
        Me.txtEncerInicial.Mask = "00/00/0000"
        Me.txtEncerInicial.MaxLenght = 0
        Me.txtEncerInicial.MaxLength = 0
        Me.txtEncerInicial.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtEncerInicial.Multiline = False
        Me.txtEncerInicial.Name = "txtEncerInicial"
        Me.txtEncerInicial.NoBorderReadOnly = False
        Me.txtEncerInicial.ReadOnly = False
        Me.txtEncerInicial.ReadOnly_ = False
        Me.txtEncerInicial.SAMD = "00000000"
        Me.txtEncerInicial.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEncerInicial.SelectedText = ""
        Me.txtEncerInicial.SelectionLength = 0
        Me.txtEncerInicial.SelectionStart = 0
        Me.txtEncerInicial.Size = New System.Drawing.Size(209, 20)
        Me.txtEncerInicial.SomenteMaiusculas = False
        Me.txtEncerInicial.TabelaAceitos = ""
        Me.txtEncerInicial.TabelaNaoAceitos = ""
        Me.txtEncerInicial.TabIndex = 7
        Me.txtEncerInicial.Tipo = PRD1LibNET.prTextBase.enTipo.DataHoraBox
        Me.txtEncerInicial.UsarAceitosNaoAceitos = False
        Me.txtEncerInicial.UseWaitCursor = Nothing
        Me.txtEncerInicial.ValorObrigatorio = False
        '
        'txtEncerFinal
        '
        Me.txtEncerFinal.AccessibleRole = Nothing
        Me.txtEncerFinal.AceitaAcentos = False
        Me.txtEncerFinal.AutoCompleteMask = False
        Me.txtEncerFinal.AutoScrollMargin = Nothing
        Me.txtEncerFinal.AutoScrollMinSize = Nothing
        Me.txtEncerFinal.BackgroundImage = Nothing
        Me.txtEncerFinal.BackgroundImageLayout = Nothing
        Me.txtEncerFinal.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEncerFinal.BorderStyle = Nothing
        Me.txtEncerFinal.CausesValidation = Nothing
        Me.txtEncerFinal.ComMascara = True
        Me.txtEncerFinal.DataMaxima = ""
        Me.txtEncerFinal.DataMinima = ""
        Me.txtEncerFinal.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DataAbertura
        Me.txtEncerFinal.ExibeCalendario = False
        Me.txtEncerFinal.HM = "0000"
        Me.txtEncerFinal.HMS = "000000"
        Me.txtEncerFinal.LabelText = "a"
        Me.txtEncerFinal.LeftControl = 19
        Me.txtEncerFinal.Location = New System.Drawing.Point(244, 150)
        Me.txtEncerFinal.Mask = "00/00/0000"
        Me.txtEncerFinal.MaxLenght = 0
        Me.txtEncerFinal.MaxLength = 0
        Me.txtEncerFinal.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtEncerFinal.Multiline = False
        Me.txtEncerFinal.Name = "txtEncerFinal"
        Me.txtEncerFinal.NoBorderReadOnly = False
        Me.txtEncerFinal.ReadOnly = False
        Me.txtEncerFinal.ReadOnly_ = False
        Me.txtEncerFinal.SAMD = "00000000"
        Me.txtEncerFinal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEncerFinal.SelectedText = ""
        Me.txtEncerFinal.SelectionLength = 0
        Me.txtEncerFinal.SelectionStart = 0
        Me.txtEncerFinal.Size = New System.Drawing.Size(101, 20)
        Me.txtEncerFinal.SomenteMaiusculas = False
        Me.txtEncerFinal.TabelaAceitos = ""
        Me.txtEncerFinal.TabelaNaoAceitos = ""
        Me.txtEncerFinal.TabIndex = 8
        Me.txtEncerFinal.Tipo = PRD1LibNET.prTextBase.enTipo.DataHoraBox
        Me.txtEncerFinal.UsarAceitosNaoAceitos = False
        Me.txtEncerFinal.UseWaitCursor = Nothing
        Me.txtEncerFinal.ValorObrigatorio = False
        '
        'cmbMunicipio
        '
        Me.cmbMunicipio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbMunicipio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMunicipio.FormattingEnabled = True
        Me.cmbMunicipio.Location = New System.Drawing.Point(109, 257)
        Me.cmbMunicipio.Name = "cmbMunicipio"
        Me.cmbMunicipio.Size = New System.Drawing.Size(220, 21)
        Me.cmbMunicipio.TabIndex = 32
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 260)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Município:"
        '
        'cmbAnoRegiao
        '
        Me.cmbAnoRegiao.AceitaAcentos = True
        Me.cmbAnoRegiao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbAnoRegiao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbAnoRegiao.ChaveHistorico = ""
        Me.cmbAnoRegiao.ColDelim = "|"
        Me.cmbAnoRegiao.DisplayMember = ""
        Me.cmbAnoRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnoRegiao.LabelText = "Ano: "
        Me.cmbAnoRegiao.LeftControl = 38
        Me.cmbAnoRegiao.ListIndex = -1
        Me.cmbAnoRegiao.Location = New System.Drawing.Point(22, 17)
        Me.cmbAnoRegiao.MaxLength = 0
        Me.cmbAnoRegiao.Name = "cmbAnoRegiao"
        Me.cmbAnoRegiao.ReadOnly = False
        Me.cmbAnoRegiao.ReadOnly_ = False
        Me.cmbAnoRegiao.SelectedIndex = -1
        Me.cmbAnoRegiao.SelectedItem = Nothing
        Me.cmbAnoRegiao.SelectionLength = -1
        Me.cmbAnoRegiao.SelectionStart = -1
        Me.cmbAnoRegiao.Size = New System.Drawing.Size(128, 21)
        Me.cmbAnoRegiao.SomenteMaiusculas = False
        Me.cmbAnoRegiao.Sorted = False
        Me.cmbAnoRegiao.TabIndex = 34
        Me.cmbAnoRegiao.Tipo = PRD1LibNET.CFunGen.enTipo.CharType
        Me.cmbAnoRegiao.UsarHistorico = False
        Me.cmbAnoRegiao.Value = Nothing
        Me.cmbAnoRegiao.ValueCol = 0
        Me.cmbAnoRegiao.ValueMember = ""
        '
        'prTipoFiscalizacao
        '
        Me.prTipoFiscalizacao.BackColor = System.Drawing.Color.Transparent
        Me.prTipoFiscalizacao.Location = New System.Drawing.Point(22, 97)
        Me.prTipoFiscalizacao.Name = "prTipoFiscalizacao"
        Me.prTipoFiscalizacao.Size = New System.Drawing.Size(249, 22)
        Me.prTipoFiscalizacao.TabIndex = 4
        '
        'prTipoSituacaoFiscalizacao
        '
        Me.prTipoSituacaoFiscalizacao.BackColor = System.Drawing.Color.Transparent
        Me.prTipoSituacaoFiscalizacao.Location = New System.Drawing.Point(22, 70)
        Me.prTipoSituacaoFiscalizacao.Name = "prTipoSituacaoFiscalizacao"
        Me.prTipoSituacaoFiscalizacao.Size = New System.Drawing.Size(249, 23)
        Me.prTipoSituacaoFiscalizacao.TabIndex = 3
        '
        'PrSelecionaFiscal1
        '
        Me.PrSelecionaFiscal1.BackColor = System.Drawing.Color.Transparent
        Me.PrSelecionaFiscal1.DropDownStyle = PRCAFLIB.prSelecionaFiscal.E_DropDownStyle.DropDownList
        Me.PrSelecionaFiscal1.LeftControl = 52
        Me.PrSelecionaFiscal1.ListarSomenteDisponiveis = False
        Me.PrSelecionaFiscal1.ListarSomenteDisponiveisEquipe = False
        Me.PrSelecionaFiscal1.Location = New System.Drawing.Point(22, 203)
        Me.PrSelecionaFiscal1.Name = "PrSelecionaFiscal1"
        Me.PrSelecionaFiscal1.PrimeiraLinhaEmBranco = True
        Me.PrSelecionaFiscal1.Size = New System.Drawing.Size(367, 21)
        Me.PrSelecionaFiscal1.TabIndex = 10
        '
        'prTipoCredenciado
        '
        Me.prTipoCredenciado.BackColor = System.Drawing.Color.Transparent
        Me.prTipoCredenciado.Location = New System.Drawing.Point(22, 44)
        Me.prTipoCredenciado.Name = "prTipoCredenciado"
        Me.prTipoCredenciado.Size = New System.Drawing.Size(367, 22)
        Me.prTipoCredenciado.TabIndex = 2
        '
        'frmFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 569)
        Me.Controls.Add(Me.cmbAnoRegiao)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbMunicipio)
        Me.Controls.Add(Me.txtEncerFinal)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEncerInicial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPesquisaCredenciado)
        Me.Controls.Add(Me.cmbRegiao)
        Me.Controls.Add(Me.cmbCredenciado)
        Me.Controls.Add(Me.cmbEquipe)
        Me.Controls.Add(Me.prTipoFiscalizacao)
        Me.Controls.Add(Me.lblEquipe)
        Me.Controls.Add(Me.prTipoSituacaoFiscalizacao)
        Me.Controls.Add(Me.PrSelecionaFiscal1)
        Me.Controls.Add(Me.prTipoCredenciado)
        Me.Controls.Add(Me.txtPeriodoFinal)
        Me.Controls.Add(Me.lblCodCredenciado)
        Me.Controls.Add(Me.txtPeriodoInicial)
        Me.Controls.Add(Me.prLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(684, 564)
        Me.Name = "frmFiscalizacao"
        Me.Text = "Fiscalização"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents prLista As PRD1LibNET.prLista
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbMunicipio As System.Windows.Forms.ComboBox
    Friend WithEvents txtEncerFinal As PRD1LibNET.prDataHora
    Friend WithEvents txtEncerInicial As PRD1LibNET.prDataHora
    Friend WithEvents cmbRegiao As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbEquipe As System.Windows.Forms.ComboBox
    Friend WithEvents lblEquipe As System.Windows.Forms.Label
    Friend WithEvents PrSelecionaFiscal1 As PRCAFLIB.prSelecionaFiscal
    Friend WithEvents txtPeriodoFinal As PRD1LibNET.prDataHora
    Friend WithEvents txtPeriodoInicial As PRD1LibNET.prDataHora
    Friend WithEvents lblCodCredenciado As System.Windows.Forms.Label
    Friend WithEvents prTipoCredenciado As PRCAFLIB.prTipoCredenciado
    Friend WithEvents prTipoSituacaoFiscalizacao As TELLEREN.prTipoSituacaoFiscalizacao
    Friend WithEvents prTipoFiscalizacao As TELLEREN.prTipoFiscalizacao
    Friend WithEvents cmbCredenciado As System.Windows.Forms.ComboBox
    Friend WithEvents btnPesquisaCredenciado As PRD1LibNET.prButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAnoRegiao As PRD1LibNET.prCombo
End Class
