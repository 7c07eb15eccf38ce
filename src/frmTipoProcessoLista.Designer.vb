<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipoProcessoLista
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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTipoProcessoLista))
    Dim tipoProcesso As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
    Dim quantidade As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
    Dim qtdAberto As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
    Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda()
    Me.imgIcones = New System.Windows.Forms.ImageList(Me.components)
    Me.prLista = New PRD1LibNET.prLista()
    Me.SuspendLayout()
    '
    'PrOkCancelarAjuda1
    '
    Me.PrOkCancelarAjuda1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
    Me.PrOkCancelarAjuda1.CancelarEnabled = True
    Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
    Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(505, 12)
    Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
    Me.PrOkCancelarAjuda1.OKEnabled = True
    Me.PrOkCancelarAjuda1.OKText = "OK"
    Me.PrOkCancelarAjuda1.ReadOnly = False
    Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(77, 82)
    Me.PrOkCancelarAjuda1.TabIndex = 2
    '
    'imgIcones
    '
    Me.imgIcones.ImageStream = CType(resources.GetObject("imgIcones.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imgIcones.TransparentColor = System.Drawing.Color.Transparent
    Me.imgIcones.Images.SetKeyName(0, "TipoServicos.ico")
    Me.imgIcones.Images.SetKeyName(1, "TipoProcessos.ico")
    Me.imgIcones.Images.SetKeyName(2, "TipoProcessoFPT.ico")
    '
    'prLista
    '
    Me.prLista.AccessibleRole = Nothing
    Me.prLista.AlturaCriterio = 88
    Me.prLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
    Me.prLista.BotaoDetalhesVisible = False
    Me.prLista.BotaoEditarAlturaBotao = 23
    Me.prLista.BotaoEditarGerarBotao = True
    Me.prLista.BotaoEditarTitulo = "Editar..."
    Me.prLista.BotaoEditarToolTip = "Editar"
    Me.prLista.BotaoEditarVisible = False
    Me.prLista.BotaoExcluirAlturaBotao = 23
    Me.prLista.BotaoExcluirGerarBotao = True
    Me.prLista.BotaoExcluirTitulo = "Excluir"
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
    Me.prLista.BotaoNovoToolTip = "Novo"
    Me.prLista.BotaoNovoVisible = False
    Me.prLista.BotaoRodapeEnable = True
    Me.prLista.BotaoRodapeText = "Mais"
    Me.prLista.BotaoRodapeVisible = False
    Me.prLista.BotoesFecharAjuda = True
    Me.prLista.BotoesLaterais = False
    Me.prLista.BotoesMovimentoItens = CType(0, PRD1LibNET.enBotoesMovimentoItens)
    Me.prLista.CabecalhoMultiLinha = False
    Me.prLista.CabecalhoTituloImpressao = Nothing
    Me.prLista.CausesValidation = Nothing
    tipoProcesso.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    tipoProcesso.ColunaFinal = -1
    tipoProcesso.ColunaInicial = -1
    tipoProcesso.ColunaPai = ""
    tipoProcesso.DataPropertyName = ""
    tipoProcesso.HeaderText = "Tipo de Processo"
    tipoProcesso.Historico_PRCombos = ""
    tipoProcesso.Mascara = ""
    tipoProcesso.Mostrar_Codigo_Dominio = False
    tipoProcesso.Name = "tipoProcesso"
    tipoProcesso.Nivel = 0
    tipoProcesso.Ordenavel = True
    tipoProcesso.ReadOnly = True
    tipoProcesso.ReadOnly_ = True
    tipoProcesso.Tabela_Dominio = ""
    tipoProcesso.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
    tipoProcesso.Type = CType(1, PRD1LibNET.BaseColunaED.enTypeColunm)
    tipoProcesso.Visible = True
    tipoProcesso.Width = 100
    quantidade.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    quantidade.ColunaFinal = -1
    quantidade.ColunaInicial = -1
    quantidade.ColunaPai = ""
    quantidade.DataPropertyName = ""
    quantidade.HeaderText = "Quantidade"
    quantidade.Historico_PRCombos = ""
    quantidade.Mascara = ""
    quantidade.Mostrar_Codigo_Dominio = False
    quantidade.Name = "quantidade"
    quantidade.Nivel = 0
    quantidade.Ordenavel = True
    quantidade.ReadOnly = False
    quantidade.ReadOnly_ = False
    quantidade.Tabela_Dominio = ""
    quantidade.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
    quantidade.Type = CType(1, PRD1LibNET.BaseColunaED.enTypeColunm)
    quantidade.Visible = True
    quantidade.Width = 100
    qtdAberto.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    qtdAberto.ColunaFinal = -1
    qtdAberto.ColunaInicial = -1
    qtdAberto.ColunaPai = ""
    qtdAberto.DataPropertyName = ""
    qtdAberto.HeaderText = "Qtde Aberto"
    qtdAberto.Historico_PRCombos = ""
    qtdAberto.Mascara = ""
    qtdAberto.Mostrar_Codigo_Dominio = False
    qtdAberto.Name = "qtdAberto"
    qtdAberto.Nivel = 0
    qtdAberto.Ordenavel = True
    qtdAberto.ReadOnly = False
    qtdAberto.ReadOnly_ = False
    qtdAberto.Tabela_Dominio = ""
    qtdAberto.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
    qtdAberto.Type = CType(1, PRD1LibNET.BaseColunaED.enTypeColunm)
    qtdAberto.Visible = True
    qtdAberto.Width = 100
    Me.prLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {tipoProcesso, quantidade, qtdAberto})
    Me.prLista.ContadorPlural = "itens listados"
    Me.prLista.ContadorSingular = "item listado"
    Me.prLista.Dialogo = False
    Me.prLista.ExecutaEventoMenuClick = True
    Me.prLista.InfoStatus = ""
    Me.prLista.ItemEDSelecionado = Nothing
    Me.prLista.LinhaColunaBaseZERO = True
    Me.prLista.Location = New System.Drawing.Point(0, 0)
    Me.prLista.MultiSelect = True
    Me.prLista.Name = "prLista"
    Me.prLista.PermitirExclusaoLinhasPeloUsuario = False
    Me.prLista.PermitirInclusaoLinhasPeloUsuario = False
    Me.prLista.Size = New System.Drawing.Size(499, 310)
    Me.prLista.TabIndex = 4
    Me.prLista.TemCriterios = False
    Me.prLista.UseWaitCursor = Nothing
    '
    'frmTipoProcessoLista
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(586, 314)
    Me.Controls.Add(Me.PrOkCancelarAjuda1)
    Me.Controls.Add(Me.prLista)
    Me.MinimumSize = New System.Drawing.Size(602, 349)
    Me.Name = "frmTipoProcessoLista"
    Me.Text = "Tipo de Processo"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
  Friend WithEvents imgIcones As System.Windows.Forms.ImageList
  Friend WithEvents prLista As PRD1LibNET.prLista
End Class
