<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComplementacaoFiscalizacaoLista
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
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Me.PrLista = New PRD1LibNET.prLista
        Me.SuspendLayout()
        '
        'PrLista
        '
        Me.PrLista.AccessibleRole = Nothing
        Me.PrLista.AlturaCriterio = 88
        Me.PrLista.AutoScrollMargin = Nothing
        Me.PrLista.AutoScrollMinSize = Nothing
        Me.PrLista.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrLista.BackgroundImage = Nothing
        Me.PrLista.BackgroundImageLayout = Nothing
        Me.PrLista.BarraCriteriosInfoMsg = CType(Nothing, String)
        Me.PrLista.BarraCriteriosSSTab = CType(Nothing, System.Windows.Forms.TabControl)
        Me.PrLista.BarraStatus = True
        Me.PrLista.BorderStyle = Nothing
        Me.PrLista.BotaoDetalhesAlturaBotao = 23
        Me.PrLista.BotaoDetalhesGerarBotao = True
        Me.PrLista.BotaoDetalhesTitulo = "Detalhes..."
        Me.PrLista.BotaoDetalhesTituloBotao = "Detalhes..."
        Me.PrLista.BotaoDetalhesToolTip = "Detalhes"
        Me.PrLista.BotaoDetalhesVisible = True
        Me.PrLista.BotaoEditarAlturaBotao = 23
        Me.PrLista.BotaoEditarGerarBotao = True
        Me.PrLista.BotaoEditarTitulo = "Editar..."
        Me.PrLista.BotaoEditarTituloBotao = "Editar..."
        Me.PrLista.BotaoEditarToolTip = "Editar"
        Me.PrLista.BotaoEditarVisible = False
        Me.PrLista.BotaoExcluirAlturaBotao = 23
        Me.PrLista.BotaoExcluirGerarBotao = True
        Me.PrLista.BotaoExcluirTitulo = "Excluir"
        Me.PrLista.BotaoExcluirTituloBotao = "Excluir"
        Me.PrLista.BotaoExcluirToolTip = "Excluir"
        Me.PrLista.BotaoExcluirVisible = True
        Me.PrLista.BotaoImprimirEnable = False
        Me.PrLista.BotaoImprimirText = "Imprimir"
        Me.PrLista.BotaoImprimirVisible = True
        Me.PrLista.BotaoLimparVisible = True
        Me.PrLista.BotaoLocalizarDefault = False
        Me.PrLista.BotaoLocalizarEnable = True
        Me.PrLista.BotaoLocalizarText = "Localizar"
        Me.PrLista.BotaoLocalizarVisible = True
        Me.PrLista.BotaoMovBaixo = True
        Me.PrLista.BotaoMovCima = True
        Me.PrLista.BotaoNovoAlturaBotao = 23
        Me.PrLista.BotaoNovoGerarBotao = True
        Me.PrLista.BotaoNovoTitulo = "Novo..."
        Me.PrLista.BotaoNovoTituloBotao = "Novo..."
        Me.PrLista.BotaoNovoToolTip = "Novo"
        Me.PrLista.BotaoNovoVisible = True
        Me.PrLista.BotaoOkEnabled = True
        Me.PrLista.BotaoOkTitulo = "OK"
        Me.PrLista.BotaoRodapeEnable = False
        Me.PrLista.BotaoRodapeText = "Mais"
        Me.PrLista.BotaoRodapeVisible = True
        Me.PrLista.BotoesAlinharAoTopoDoGrid = True
        Me.PrLista.BotoesFecharAjuda = True
        Me.PrLista.BotoesLaterais = True
        Me.PrLista.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.OcultarMovimentoItens
        Me.PrLista.CabecalhoColunasVisivel = True
        Me.PrLista.CabecalhoMultiLinha = False
        Me.PrLista.CabecalhoTituloImpressao = Nothing
        Me.PrLista.CausesValidation = Nothing
        Me.PrLista.CheckBoxes = False
        CItemMenu1.AlturaBotao = 36
        CItemMenu1.BeginGroup = False
        CItemMenu1.Checked = False
        CItemMenu1.DefaultDblClick = False
        CItemMenu1.Enabled = True
        CItemMenu1.GerarBotao = True
        CItemMenu1.Icone = Nothing
        CItemMenu1.ItemMenuPai = ""
        CItemMenu1.Name = "btnImprimirRel"
        CItemMenu1.Nome = "btnImprimirRel"
        CItemMenu1.TemPermissao = True
        CItemMenu1.Titulo = "Imprimir Relatório"
        CItemMenu1.TituloBotao = "Imprimir Relatório"
        CItemMenu1.ToolTip = ""
        CItemMenu1.TransacoesAssociadas = ""
        CItemMenu1.Visible = True
        Me.PrLista.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {CItemMenu1})
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "dthInclusao"
        ColunaED1.HeaderText = "Data Inclusão"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "dthInclusao"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.ColunaED.enTypeTag.NUMERICASEMDECIMAIS
        ColunaED1.Type = PRD1LibNET.ColunaED.enTypeColunm.TEXTO
        ColunaED1.Visible = True
        ColunaED1.Width = 98
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "nomeUsuario"
        ColunaED2.HeaderText = "Operador Inclusão"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "operadorInclusao"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.ColunaED.enTypeTag.NUMERICASEMDECIMAIS
        ColunaED2.Type = PRD1LibNET.ColunaED.enTypeColunm.TEXTO
        ColunaED2.Visible = True
        ColunaED2.Width = 109
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.ColunaFinal = -1
        ColunaED3.ColunaInicial = -1
        ColunaED3.ColunaPai = ""
        ColunaED3.DataPropertyName = "tpSituacao"
        ColunaED3.HeaderText = "Situação"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Mostrar_Codigo_Dominio = False
        ColunaED3.Name = "situacao"
        ColunaED3.Nivel = 0
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Somatorio = False
        ColunaED3.Tabela_Dominio = "1=Ativo|2=Inativo"
        ColunaED3.Tag = PRD1LibNET.ColunaED.enTypeTag.NUMERICASEMDECIMAIS
        ColunaED3.Type = PRD1LibNET.ColunaED.enTypeColunm.TEXTO
        ColunaED3.Visible = True
        ColunaED3.Width = 74
        Me.PrLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3})
        Me.PrLista.ContadorPlural = "itens listados"
        Me.PrLista.ContadorSingular = "item listado"
        Me.PrLista.Dialogo = False
        Me.PrLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrLista.ExecutaEventoMenuClick = True
        Me.PrLista.GridLines = False
        Me.PrLista.InfoStatus = ""
        Me.PrLista.ItemEDSelecionado = Nothing
        Me.PrLista.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.Largura75
        Me.PrLista.LinhaColunaBaseZERO = True
        Me.PrLista.ListaDragImage = Nothing
        Me.PrLista.Location = New System.Drawing.Point(0, 0)
        Me.PrLista.MultiSelect = True
        Me.PrLista.Name = "PrLista"
        Me.PrLista.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.PrLista.PermitirExclusaoLinhasPeloUsuario = False
        Me.PrLista.PermitirInclusaoLinhasPeloUsuario = False
        Me.PrLista.SelecaoDesabilitada = False
        Me.PrLista.Size = New System.Drawing.Size(649, 304)
        Me.PrLista.TabIndex = 0
        Me.PrLista.TemCriterios = False
        Me.PrLista.TotalizacaoAtiva = False
        Me.PrLista.UseWaitCursor = Nothing
        '
        'frmComplementacaoFiscalizacaoLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 304)
        Me.Controls.Add(Me.PrLista)
        Me.MinimumSize = New System.Drawing.Size(615, 264)
        Me.Name = "frmComplementacaoFiscalizacaoLista"
        Me.Text = "Complementação de Fiscalização"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrLista As PRD1LibNET.prLista
End Class
