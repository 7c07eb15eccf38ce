<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaParametro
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
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Me.PrListaParametro = New PRD1LibNET.prLista
        Me.SuspendLayout()
        '
        'PrListaParametro
        '
        Me.PrListaParametro.AccessibleRole = Nothing
        Me.PrListaParametro.AlturaCriterio = 88
        Me.PrListaParametro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrListaParametro.AutoScrollMargin = Nothing
        Me.PrListaParametro.AutoScrollMinSize = Nothing
        Me.PrListaParametro.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrListaParametro.BackgroundImage = Nothing
        Me.PrListaParametro.BackgroundImageLayout = Nothing
        Me.PrListaParametro.BarraCriteriosInfoMsg = Nothing
        Me.PrListaParametro.BarraCriteriosSSTab = Nothing
        Me.PrListaParametro.BarraStatus = True
        Me.PrListaParametro.BorderStyle = Nothing
        Me.PrListaParametro.BotaoDetalhesAlturaBotao = 23
        Me.PrListaParametro.BotaoDetalhesGerarBotao = True
        Me.PrListaParametro.BotaoDetalhesTitulo = "Detalhes..."
        Me.PrListaParametro.BotaoDetalhesTituloBotao = "Detalhes..."
        Me.PrListaParametro.BotaoDetalhesToolTip = "Detalhes"
        Me.PrListaParametro.BotaoDetalhesVisible = True
        Me.PrListaParametro.BotaoEditarAlturaBotao = 23
        Me.PrListaParametro.BotaoEditarGerarBotao = True
        Me.PrListaParametro.BotaoEditarTitulo = "Editar..."
        Me.PrListaParametro.BotaoEditarTituloBotao = "Editar..."
        Me.PrListaParametro.BotaoEditarToolTip = "Editar"
        Me.PrListaParametro.BotaoEditarVisible = True
        Me.PrListaParametro.BotaoExcluirAlturaBotao = 23
        Me.PrListaParametro.BotaoExcluirGerarBotao = True
        Me.PrListaParametro.BotaoExcluirTitulo = "Excluir"
        Me.PrListaParametro.BotaoExcluirTituloBotao = "Excluir"
        Me.PrListaParametro.BotaoExcluirToolTip = "Excluir"
        Me.PrListaParametro.BotaoExcluirVisible = False
        Me.PrListaParametro.BotaoImprimirEnable = False
        Me.PrListaParametro.BotaoImprimirText = "Imprimir"
        Me.PrListaParametro.BotaoImprimirVisible = True
        Me.PrListaParametro.BotaoLimparVisible = True
        Me.PrListaParametro.BotaoLocalizarDefault = False
        Me.PrListaParametro.BotaoLocalizarEnable = True
        Me.PrListaParametro.BotaoLocalizarText = "Localizar"
        Me.PrListaParametro.BotaoLocalizarVisible = True
        Me.PrListaParametro.BotaoMovBaixo = True
        Me.PrListaParametro.BotaoMovCima = True
        Me.PrListaParametro.BotaoNovoAlturaBotao = 23
        Me.PrListaParametro.BotaoNovoGerarBotao = True
        Me.PrListaParametro.BotaoNovoTitulo = "Novo..."
        Me.PrListaParametro.BotaoNovoTituloBotao = "Novo..."
        Me.PrListaParametro.BotaoNovoToolTip = "Novo"
        Me.PrListaParametro.BotaoNovoVisible = False
        Me.PrListaParametro.BotaoOkEnabled = True
        Me.PrListaParametro.BotaoOkTitulo = "OK"
        Me.PrListaParametro.BotaoRodapeEnable = False
        Me.PrListaParametro.BotaoRodapeText = "Mais"
        Me.PrListaParametro.BotaoRodapeVisible = False
        Me.PrListaParametro.BotoesAlinharAoTopoDoGrid = True
        Me.PrListaParametro.BotoesFecharAjuda = True
        Me.PrListaParametro.BotoesLaterais = True
        Me.PrListaParametro.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.NAO_DEFINIDO
        Me.PrListaParametro.CabecalhoColunasVisivel = True
        Me.PrListaParametro.CabecalhoMultiLinha = False
        Me.PrListaParametro.CabecalhoTituloImpressao = Nothing
        Me.PrListaParametro.CausesValidation = Nothing
        Me.PrListaParametro.CheckBoxes = False
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "descricao"
        ColunaED1.HeaderText = "Descricao"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "descricao"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.TIPO_STRING
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TIPO_TEXT_BOX
        ColunaED1.Visible = True
        ColunaED1.Width = 395
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "valor"
        ColunaED2.HeaderText = "Valor"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "valor"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.TIPO_DATA
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TIPO_TEXT_BOX
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        Me.PrListaParametro.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2})
        Me.PrListaParametro.ContadorPlural = "itens listados"
        Me.PrListaParametro.ContadorSingular = "item listado"
        Me.PrListaParametro.Dialogo = False
        Me.PrListaParametro.ExecutaEventoMenuClick = True
        Me.PrListaParametro.GridLines = False
        Me.PrListaParametro.InfoStatus = ""
        Me.PrListaParametro.ItemEDSelecionado = Nothing
        Me.PrListaParametro.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.LARGURA_BOTAO_SUPERIOR_75
        Me.PrListaParametro.LinhaColunaBaseZERO = True
        Me.PrListaParametro.ListaDragImage = Nothing
        Me.PrListaParametro.Location = New System.Drawing.Point(0, 3)
        Me.PrListaParametro.MultiSelect = True
        Me.PrListaParametro.Name = "PrListaParametro"
        Me.PrListaParametro.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retatrato
        Me.PrListaParametro.PermitirExclusaoLinhasPeloUsuario = False
        Me.PrListaParametro.PermitirInclusaoLinhasPeloUsuario = False
        Me.PrListaParametro.SelecaoDesabilitada = False
        Me.PrListaParametro.Size = New System.Drawing.Size(633, 336)
        Me.PrListaParametro.TabIndex = 0
        Me.PrListaParametro.TemCriterios = False
        Me.PrListaParametro.TotalizacaoAtiva = False
        Me.PrListaParametro.UseWaitCursor = Nothing
        '
        'frmListaParametro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 341)
        Me.Controls.Add(Me.PrListaParametro)
        Me.MinimumSize = New System.Drawing.Size(633, 336)
        Me.Name = "frmListaParametro"
        Me.Text = "Parâmetro"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrListaParametro As PRD1LibNET.prLista
End Class
