<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipeListas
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
        Dim CItemMenu1 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu2 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu3 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu4 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim CItemMenu5 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED7 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED8 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED9 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED10 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED11 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEquipeListas))
        Me.prLista = New PRD1LibNET.prLista
        Me.SuspendLayout()
        '
        'prLista
        '
        Me.prLista.AccessibleRole = Nothing
        Me.prLista.AlturaCriterio = 88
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
        Me.prLista.BotaoDetalhesToolTip = "Detalhes"
        Me.prLista.BotaoDetalhesVisible = True
        Me.prLista.BotaoEditarAlturaBotao = 23
        Me.prLista.BotaoEditarGerarBotao = True
        Me.prLista.BotaoEditarTitulo = "Editar..."
        Me.prLista.BotaoEditarToolTip = "Editar"
        Me.prLista.BotaoEditarVisible = True
        Me.prLista.BotaoExcluirAlturaBotao = 23
        Me.prLista.BotaoExcluirGerarBotao = True
        Me.prLista.BotaoExcluirTitulo = "Excluir"
        Me.prLista.BotaoExcluirToolTip = "Excluir"
        Me.prLista.BotaoExcluirVisible = True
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
        Me.prLista.BotaoNovoTitulo = "Nova..."
        Me.prLista.BotaoNovoToolTip = "Nova"
        Me.prLista.BotaoNovoVisible = True
        Me.prLista.BotaoRodapeEnable = True
        Me.prLista.BotaoRodapeText = "Mais"
        Me.prLista.BotaoRodapeVisible = False
        Me.prLista.BotoesFecharAjuda = True
        Me.prLista.BotoesLaterais = True
        Me.prLista.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Nenhum
        Me.prLista.CabecalhoMultiLinha = False
        Me.prLista.CabecalhoTituloImpressao = Nothing
        Me.prLista.CausesValidation = Nothing
        CItemMenu1.AlturaBotao = 23
        CItemMenu1.BeginGroup = False
        CItemMenu1.Checked = False
        CItemMenu1.DefaultDblClick = False
        CItemMenu1.Enabled = True
        CItemMenu1.GerarBotao = True
        CItemMenu1.Icone = Nothing
        CItemMenu1.ItemMenuPai = ""
        CItemMenu1.Name = "btnAtivar"
        CItemMenu1.Nome = "btnAtivar"
        CItemMenu1.TemPermissao = True
        CItemMenu1.Titulo = "Ativar"
        CItemMenu1.ToolTip = "Ativar"
        CItemMenu1.TransacoesAssociadas = ""
        CItemMenu1.Visible = True
        CItemMenu2.AlturaBotao = 23
        CItemMenu2.BeginGroup = False
        CItemMenu2.Checked = False
        CItemMenu2.DefaultDblClick = False
        CItemMenu2.Enabled = True
        CItemMenu2.GerarBotao = True
        CItemMenu2.Icone = Nothing
        CItemMenu2.ItemMenuPai = ""
        CItemMenu2.Name = "btnDesativar"
        CItemMenu2.Nome = "btnDesativar"
        CItemMenu2.TemPermissao = True
        CItemMenu2.Titulo = "Desativar"
        CItemMenu2.ToolTip = "Desativar"
        CItemMenu2.TransacoesAssociadas = ""
        CItemMenu2.Visible = True
        CItemMenu3.AlturaBotao = 36
        CItemMenu3.BeginGroup = False
        CItemMenu3.Checked = False
        CItemMenu3.DefaultDblClick = False
        CItemMenu3.Enabled = True
        CItemMenu3.GerarBotao = True
        CItemMenu3.Icone = Nothing
        CItemMenu3.ItemMenuPai = ""
        CItemMenu3.Name = "btnSubstituirFiscal"
        CItemMenu3.Nome = "btnSubstituirFiscal"
        CItemMenu3.TemPermissao = True
        CItemMenu3.Titulo = "Substituir Fiscal..."
        CItemMenu3.ToolTip = "Substituir Fiscal"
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
        CItemMenu4.Name = "btnHistorico"
        CItemMenu4.Nome = "btnHistorico"
        CItemMenu4.TemPermissao = True
        CItemMenu4.Titulo = "Histórico..."
        CItemMenu4.ToolTip = "Histórico"
        CItemMenu4.TransacoesAssociadas = ""
        CItemMenu4.Visible = True
        CItemMenu5.AlturaBotao = 23
        CItemMenu5.BeginGroup = False
        CItemMenu5.Checked = False
        CItemMenu5.DefaultDblClick = False
        CItemMenu5.Enabled = True
        CItemMenu5.GerarBotao = True
        CItemMenu5.Icone = Nothing
        CItemMenu5.ItemMenuPai = ""
        CItemMenu5.Name = "btnRegioes"
        CItemMenu5.Nome = "btnRegioes"
        CItemMenu5.TemPermissao = True
        CItemMenu5.Titulo = "Regiões..."
        CItemMenu5.ToolTip = "Regiões"
        CItemMenu5.TransacoesAssociadas = ""
        CItemMenu5.Visible = True
        Me.prLista.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {CItemMenu1, CItemMenu2, CItemMenu3, CItemMenu4, CItemMenu5})
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "descricao"
        ColunaED1.HeaderText = "Equipe"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "equipe"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED1.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "nroIntEquipe"
        ColunaED2.HeaderText = "nroIntEquipe"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "nroIntEquipe"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED2.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED2.Visible = False
        ColunaED2.Width = 100
        ColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED6.ColunaFinal = -1
        ColunaED6.ColunaInicial = -1
        ColunaED6.ColunaPai = ""
        ColunaED6.DataPropertyName = ""
        ColunaED6.HeaderText = "Fiscal 1"
        ColunaED6.Historico_PRCombos = ""
        ColunaED6.Mascara = ""
        ColunaED6.Mostrar_Codigo_Dominio = False
        ColunaED6.Name = "fiscal1"
        ColunaED6.Nivel = 0
        ColunaED6.Ordenavel = True
        ColunaED6.ReadOnly = True
        ColunaED6.ReadOnly_ = True
        ColunaED6.Tabela_Dominio = ""
        ColunaED6.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED6.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED6.Visible = True
        ColunaED6.Width = 100
        ColunaED7.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED7.ColunaFinal = -1
        ColunaED7.ColunaInicial = -1
        ColunaED7.ColunaPai = ""
        ColunaED7.DataPropertyName = ""
        ColunaED7.HeaderText = "nroIntFiscal1"
        ColunaED7.Historico_PRCombos = ""
        ColunaED7.Mascara = ""
        ColunaED7.Mostrar_Codigo_Dominio = False
        ColunaED7.Name = "nroIntFiscal1"
        ColunaED7.Nivel = 0
        ColunaED7.Ordenavel = True
        ColunaED7.ReadOnly = True
        ColunaED7.ReadOnly_ = True
        ColunaED7.Tabela_Dominio = ""
        ColunaED7.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED7.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED7.Visible = False
        ColunaED7.Width = 100
        ColunaED8.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED8.ColunaFinal = -1
        ColunaED8.ColunaInicial = -1
        ColunaED8.ColunaPai = ""
        ColunaED8.DataPropertyName = ""
        ColunaED8.HeaderText = "Fiscal 2"
        ColunaED8.Historico_PRCombos = ""
        ColunaED8.Mascara = ""
        ColunaED8.Mostrar_Codigo_Dominio = False
        ColunaED8.Name = "fiscal2"
        ColunaED8.Nivel = 0
        ColunaED8.Ordenavel = True
        ColunaED8.ReadOnly = True
        ColunaED8.ReadOnly_ = True
        ColunaED8.Tabela_Dominio = ""
        ColunaED8.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED8.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED8.Visible = True
        ColunaED8.Width = 100
        ColunaED9.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED9.ColunaFinal = -1
        ColunaED9.ColunaInicial = -1
        ColunaED9.ColunaPai = ""
        ColunaED9.DataPropertyName = ""
        ColunaED9.HeaderText = "nroIntFiscal2"
        ColunaED9.Historico_PRCombos = ""
        ColunaED9.Mascara = ""
        ColunaED9.Mostrar_Codigo_Dominio = False
        ColunaED9.Name = "nroIntFiscal2"
        ColunaED9.Nivel = 0
        ColunaED9.Ordenavel = True
        ColunaED9.ReadOnly = True
        ColunaED9.ReadOnly_ = True
        ColunaED9.Tabela_Dominio = ""
        ColunaED9.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED9.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED9.Visible = False
        ColunaED9.Width = 100
        ColunaED10.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED10.ColunaFinal = -1
        ColunaED10.ColunaInicial = -1
        ColunaED10.ColunaPai = ""
        ColunaED10.DataPropertyName = "tpSituacao"
        ColunaED10.HeaderText = "tpSituacao"
        ColunaED10.Historico_PRCombos = ""
        ColunaED10.Mascara = ""
        ColunaED10.Mostrar_Codigo_Dominio = False
        ColunaED10.Name = "tpSituacao"
        ColunaED10.Nivel = 0
        ColunaED10.Ordenavel = True
        ColunaED10.ReadOnly = True
        ColunaED10.ReadOnly_ = True
        ColunaED10.Tabela_Dominio = ""
        ColunaED10.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED10.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED10.Visible = False
        ColunaED10.Width = 100
        ColunaED11.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED11.ColunaFinal = -1
        ColunaED11.ColunaInicial = -1
        ColunaED11.ColunaPai = ""
        ColunaED11.DataPropertyName = "tpSituacao"
        ColunaED11.HeaderText = "Situação"
        ColunaED11.Historico_PRCombos = ""
        ColunaED11.Mascara = ""
        ColunaED11.Mostrar_Codigo_Dominio = False
        ColunaED11.Name = "situacao"
        ColunaED11.Nivel = 0
        ColunaED11.Ordenavel = True
        ColunaED11.ReadOnly = True
        ColunaED11.ReadOnly_ = True
        ColunaED11.Tabela_Dominio = "1=Ativa|2=Inativa"
        ColunaED11.Tag = PRD1LibNET.ColunaED.enTypeTag.ENInteiro
        ColunaED11.Type = PRD1LibNET.ColunaED.enTypeColunm.ENText
        ColunaED11.Visible = True
        ColunaED11.Width = 100
        Me.prLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED6, ColunaED7, ColunaED8, ColunaED9, ColunaED10, ColunaED11})
        Me.prLista.ContadorPlural = "equipes listadas"
        Me.prLista.ContadorSingular = "equipe listada"
        Me.prLista.Dialogo = False
        Me.prLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prLista.ExecutaEventoMenuClick = True
        Me.prLista.InfoStatus = ""
        Me.prLista.ItemEDSelecionado = Nothing
        Me.prLista.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.PRLarga
        Me.prLista.LinhaColunaBaseZERO = True
        Me.prLista.Location = New System.Drawing.Point(0, 0)
        Me.prLista.MultiSelect = True
        Me.prLista.Name = "prLista"
        Me.prLista.PermitirExclusaoLinhasPeloUsuario = False
        Me.prLista.PermitirInclusaoLinhasPeloUsuario = False
        Me.prLista.Size = New System.Drawing.Size(566, 376)
        Me.prLista.TabIndex = 16
        Me.prLista.TemCriterios = False
        Me.prLista.UseWaitCursor = Nothing
        '
        'frmEquipeListas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 376)
        Me.Controls.Add(Me.prLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(582, 411)
        Me.Name = "frmEquipeListas"
        Me.Text = "Equipe"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prLista As PRD1LibNET.prLista


End Class
