<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAfastamentoFiscalLista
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
        Dim prCItemMenu1 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu
        Dim prColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim prColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim prColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim prColunaED7 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim prColunaED8 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim prColunaED9 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAfastamentoFiscalLista))
        Me.prLista = New PRD1LibNET.prLista()
        Me.prNome = New PRD1LibNET.prTextBox()
        Me.prCPF = New PRD1LibNET.prCPFCNPJ()
        Me.prLista.SuspendLayout()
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
        Me.prLista.BotaoExcluirVisible = False
        Me.prLista.BotaoImprimirEnable = False
        Me.prLista.BotaoImprimirText = "Imprimir"
        Me.prLista.BotaoImprimirVisible = True
        Me.prLista.BotaoLimparVisible = False
        Me.prLista.BotaoLocalizarDefault = False
        Me.prLista.BotaoLocalizarEnable = True
        Me.prLista.BotaoLocalizarText = "Localizar"
        Me.prLista.BotaoLocalizarVisible = False
        Me.prLista.BotaoNovoAlturaBotao = 23
        Me.prLista.BotaoNovoGerarBotao = True
        Me.prLista.BotaoNovoTitulo = "Novo..."
        Me.prLista.BotaoNovoToolTip = "Novo"
        Me.prLista.BotaoNovoVisible = True
        Me.prLista.BotaoRodapeEnable = True
        Me.prLista.BotaoRodapeText = "Mais"
        Me.prLista.BotaoRodapeVisible = False
        Me.prLista.BotoesFecharAjuda = True
        Me.prLista.BotoesLaterais = True
        Me.prLista.CabecalhoMultiLinha = False
        Me.prLista.CabecalhoTituloImpressao = Nothing
        Me.prLista.CausesValidation = Nothing
        prCItemMenu1.AlturaBotao = 36
        prCItemMenu1.BeginGroup = False
        prCItemMenu1.Checked = False
        prCItemMenu1.DefaultDblClick = False
        prCItemMenu1.Enabled = True
        prCItemMenu1.GerarBotao = True
        prCItemMenu1.Icone = Nothing
        prCItemMenu1.ItemMenuPai = ""
        prCItemMenu1.Name = "btnCancelar"
        prCItemMenu1.Nome = "btnCancelar"
        prCItemMenu1.TemPermissao = True
        prCItemMenu1.Titulo = "Cancelar Afastamento"
        prCItemMenu1.ToolTip = ""
        prCItemMenu1.TransacoesAssociadas = ""
        prCItemMenu1.Visible = True
        Me.prLista.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {prCItemMenu1})
        prColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        prColunaED4.ColunaFinal = -1
        prColunaED4.ColunaInicial = -1
        prColunaED4.ColunaPai = ""
        prColunaED4.DataPropertyName = "motivoAfastamentoFiscalED.descricao"
        prColunaED4.HeaderText = "Motivo"
        prColunaED4.Historico_PRCombos = ""
        prColunaED4.Mascara = ""
        prColunaED4.Mostrar_Codigo_Dominio = False
        prColunaED4.Name = "Motivo"
        prColunaED4.Nivel = 0
        prColunaED4.Ordenavel = True
        prColunaED4.ReadOnly = True
        prColunaED4.ReadOnly_ = True
        prColunaED4.Tabela_Dominio = ""
        prColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Controle
        prColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Normal
        prColunaED4.Visible = True
        prColunaED4.Width = 100
        prColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        prColunaED5.ColunaFinal = -1
        prColunaED5.ColunaInicial = -1
        prColunaED5.ColunaPai = ""
        prColunaED5.DataPropertyName = "dthInicio"
        prColunaED5.HeaderText = "Data Início"
        prColunaED5.Historico_PRCombos = ""
        prColunaED5.Mascara = ""
        prColunaED5.Mostrar_Codigo_Dominio = False
        prColunaED5.Name = "DataInicio"
        prColunaED5.Nivel = 0
        prColunaED5.Ordenavel = True
        prColunaED5.ReadOnly = True
        prColunaED5.ReadOnly_ = True
        prColunaED5.Tabela_Dominio = ""
        prColunaED5.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nome
        prColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Normal
        prColunaED5.Visible = True
        prColunaED5.Width = 100
        prColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        prColunaED6.ColunaFinal = -1
        prColunaED6.ColunaInicial = -1
        prColunaED6.ColunaPai = ""
        prColunaED6.DataPropertyName = "dthFim"
        prColunaED6.HeaderText = "Data Fim"
        prColunaED6.Historico_PRCombos = ""
        prColunaED6.Mascara = ""
        prColunaED6.Mostrar_Codigo_Dominio = False
        prColunaED6.Name = "DataFim"
        prColunaED6.Nivel = 0
        prColunaED6.Ordenavel = True
        prColunaED6.ReadOnly = True
        prColunaED6.ReadOnly_ = True
        prColunaED6.Tabela_Dominio = ""
        prColunaED6.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nome
        prColunaED6.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Normal
        prColunaED6.Visible = True
        prColunaED6.Width = 100
        prColunaED7.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        prColunaED7.ColunaFinal = -1
        prColunaED7.ColunaInicial = -1
        prColunaED7.ColunaPai = ""
        prColunaED7.DataPropertyName = "motivoAfastamentoFiscalED.descricaoObrigaDthFim"
        prColunaED7.HeaderText = "Data Final Obrigatória"
        prColunaED7.Historico_PRCombos = ""
        prColunaED7.Mascara = ""
        prColunaED7.Mostrar_Codigo_Dominio = False
        prColunaED7.Name = "DataFinalObrig"
        prColunaED7.Nivel = 0
        prColunaED7.Ordenavel = True
        prColunaED7.ReadOnly = True
        prColunaED7.ReadOnly_ = True
        prColunaED7.Tabela_Dominio = ""
        prColunaED7.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Controle
        prColunaED7.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Normal
        prColunaED7.Visible = True
        prColunaED7.Width = 100
        prColunaED8.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        prColunaED8.ColunaFinal = -1
        prColunaED8.ColunaInicial = -1
        prColunaED8.ColunaPai = ""
        prColunaED8.DataPropertyName = "tpSituacao"
        prColunaED8.HeaderText = "Situação"
        prColunaED8.Historico_PRCombos = ""
        prColunaED8.Mascara = ""
        prColunaED8.Mostrar_Codigo_Dominio = False
        prColunaED8.Name = "Situacao"
        prColunaED8.Nivel = 0
        prColunaED8.Ordenavel = True
        prColunaED8.ReadOnly = True
        prColunaED8.ReadOnly_ = True
        prColunaED8.Tabela_Dominio = "1=Incluído|2=Cancelado"
        prColunaED8.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Controle
        prColunaED8.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Normal
        prColunaED8.Visible = True
        prColunaED8.Width = 100
        prColunaED9.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        prColunaED9.ColunaFinal = -1
        prColunaED9.ColunaInicial = -1
        prColunaED9.ColunaPai = ""
        prColunaED9.DataPropertyName = "motivoCancelamento"
        prColunaED9.HeaderText = "Motivo Cancelamento"
        prColunaED9.Historico_PRCombos = ""
        prColunaED9.Mascara = ""
        prColunaED9.Mostrar_Codigo_Dominio = False
        prColunaED9.Name = "MotivoCanc"
        prColunaED9.Nivel = 0
        prColunaED9.Ordenavel = True
        prColunaED9.ReadOnly = True
        prColunaED9.ReadOnly_ = True
        prColunaED9.Tabela_Dominio = ""
        prColunaED9.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Controle
        prColunaED9.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Normal
        prColunaED9.Visible = True
        prColunaED9.Width = 100
        Me.prLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {prColunaED4, prColunaED5, prColunaED6, prColunaED7, prColunaED8, prColunaED9})
        Me.prLista.ContadorPlural = "afastamentos listados"
        Me.prLista.ContadorSingular = "afastamento listado"
        Me.prLista.Controls.Add(Me.prNome)
        Me.prLista.Controls.Add(Me.prCPF)
        Me.prLista.Dialogo = False
        Me.prLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prLista.ExecutaEventoMenuClick = True
        Me.prLista.InfoStatus = ""
        Me.prLista.ItemEDSelecionado = Nothing
        Me.prLista.LinhaColunaBaseZERO = True
        Me.prLista.Location = New System.Drawing.Point(0, 0)
        Me.prLista.MultiSelect = True
        Me.prLista.Name = "prLista"
        Me.prLista.PermitirExclusaoLinhasPeloUsuario = False
        Me.prLista.PermitirInclusaoLinhasPeloUsuario = False
        Me.prLista.Size = New System.Drawing.Size(550, 291)
        Me.prLista.TabIndex = 24
        Me.prLista.TemCriterios = True
        Me.prLista.UseWaitCursor = Nothing
        '
        'prNome
        '
        Me.prNome.AccessibleRole = Nothing
        Me.prNome.AceitaAcentos = False
        Me.prNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prNome.AutoScrollMargin = Nothing
        Me.prNome.AutoScrollMinSize = Nothing
        Me.prNome.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prNome.BackColor = System.Drawing.Color.Transparent
        Me.prNome.BackgroundImage = Nothing
        Me.prNome.BackgroundImageLayout = Nothing
        Me.prNome.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prNome.BorderStyle = Nothing
        Me.prNome.CausesValidation = Nothing
        Me.prNome.ComMascara = False
        Me.prNome.LabelText = "Nome:"
        Me.prNome.LeftControl = 50
        Me.prNome.Location = New System.Drawing.Point(30, 28)
        Me.prNome.Mask = ""
        Me.prNome.MaxLenght = 0
        Me.prNome.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prNome.Multiline = False
        Me.prNome.Name = "prNome"
        Me.prNome.NoBorderReadOnly = True
        Me.prNome.ReadOnly = True
        Me.prNome.ReadOnly_ = True
        Me.prNome.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prNome.SelectedText = ""
        Me.prNome.SelectionLength = 0
        Me.prNome.SelectionStart = 0
        Me.prNome.Size = New System.Drawing.Size(418, 20)
        Me.prNome.SomenteMaiusculas = False
        Me.prNome.TabelaAceitos = ""
        Me.prNome.TabelaNaoAceitos = ""
        Me.prNome.TabIndex = 38
        Me.prNome.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.prNome.UsarAceitosNaoAceitos = False
        Me.prNome.UseWaitCursor = Nothing
        '
        'prCPF
        '
        Me.prCPF.AccessibleRole = Nothing
        Me.prCPF.AceitaAcentos = False
        Me.prCPF.AutoScrollMargin = Nothing
        Me.prCPF.AutoScrollMinSize = Nothing
        Me.prCPF.BackgroundImage = Nothing
        Me.prCPF.BackgroundImageLayout = Nothing
        Me.prCPF.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prCPF.BorderStyle = Nothing
        Me.prCPF.CausesValidation = Nothing
        Me.prCPF.ComMascara = True
        Me.prCPF.LabelText = "CPF:"
        Me.prCPF.LeftControl = 50
        Me.prCPF.Location = New System.Drawing.Point(30, 51)
        Me.prCPF.Margin = New System.Windows.Forms.Padding(0)
        Me.prCPF.Mask = "###\.###\.###\-##"
        Me.prCPF.MaxLenght = 0
        Me.prCPF.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prCPF.Multiline = False
        Me.prCPF.Name = "prCPF"
        Me.prCPF.NoBorderReadOnly = True
        Me.prCPF.ReadOnly = True
        Me.prCPF.ReadOnly_ = True
        Me.prCPF.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prCPF.SelectedText = ""
        Me.prCPF.SelectionLength = 0
        Me.prCPF.SelectionStart = 0
        Me.prCPF.Size = New System.Drawing.Size(174, 20)
        Me.prCPF.SomenteMaiusculas = False
        Me.prCPF.TabelaAceitos = ""
        Me.prCPF.TabelaNaoAceitos = ""
        Me.prCPF.TabIndex = 39
        Me.prCPF.Tipo = PRD1LibNET.prTextBase.enTipo.LetraNumerica
        Me.prCPF.TipoDocumento = PRD1LibNET.enumTipoDocumento.CPF
        Me.prCPF.UsarAceitosNaoAceitos = False
        Me.prCPF.UseWaitCursor = Nothing
        '
        'frmAfastamentoFiscalLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 291)
        Me.Controls.Add(Me.prLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(566, 326)
        Me.Name = "frmAfastamentoFiscalLista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Afastamentos do Fiscal"
        Me.prLista.ResumeLayout(False)
        Me.prLista.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prLista As PRD1LibNET.prLista
    Friend WithEvents prNome As PRD1LibNET.prTextBox
    Friend WithEvents prCPF As PRD1LibNET.prCPFCNPJ
End Class
