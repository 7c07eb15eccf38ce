<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaObservacaoEncaminhamento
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
        Dim Descricao As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim Situacao As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Me.PrListaObsEncaminhamento = New PRD1LibNET.prLista
        Me.SuspendLayout()
        '
        'PrListaObsEncaminhamento
        '
        Me.PrListaObsEncaminhamento.AccessibleRole = Nothing
        Me.PrListaObsEncaminhamento.AlturaCriterio = 88
        Me.PrListaObsEncaminhamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PrListaObsEncaminhamento.AutoScrollMargin = Nothing
        Me.PrListaObsEncaminhamento.AutoScrollMinSize = Nothing
        Me.PrListaObsEncaminhamento.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PrListaObsEncaminhamento.BackgroundImage = Nothing
        Me.PrListaObsEncaminhamento.BackgroundImageLayout = Nothing
        Me.PrListaObsEncaminhamento.BarraCriteriosInfoMsg = Nothing
        Me.PrListaObsEncaminhamento.BarraCriteriosSSTab = Nothing
        Me.PrListaObsEncaminhamento.BarraStatus = True
        Me.PrListaObsEncaminhamento.BorderStyle = Nothing
        Me.PrListaObsEncaminhamento.BotaoDetalhesAlturaBotao = 23
        Me.PrListaObsEncaminhamento.BotaoDetalhesGerarBotao = True
        Me.PrListaObsEncaminhamento.BotaoDetalhesTitulo = "Detalhes..."
        Me.PrListaObsEncaminhamento.BotaoDetalhesToolTip = "Detalhes"
        Me.PrListaObsEncaminhamento.BotaoDetalhesVisible = True
        Me.PrListaObsEncaminhamento.BotaoEditarAlturaBotao = 23
        Me.PrListaObsEncaminhamento.BotaoEditarGerarBotao = True
        Me.PrListaObsEncaminhamento.BotaoEditarTitulo = "Editar..."
        Me.PrListaObsEncaminhamento.BotaoEditarToolTip = "Editar"
        Me.PrListaObsEncaminhamento.BotaoEditarVisible = True
        Me.PrListaObsEncaminhamento.BotaoExcluirAlturaBotao = 23
        Me.PrListaObsEncaminhamento.BotaoExcluirGerarBotao = True
        Me.PrListaObsEncaminhamento.BotaoExcluirTitulo = "Excluir"
        Me.PrListaObsEncaminhamento.BotaoExcluirToolTip = "Excluir"
        Me.PrListaObsEncaminhamento.BotaoExcluirVisible = True
        Me.PrListaObsEncaminhamento.BotaoImprimirEnable = False
        Me.PrListaObsEncaminhamento.BotaoImprimirText = "Imprimir"
        Me.PrListaObsEncaminhamento.BotaoImprimirVisible = True
        Me.PrListaObsEncaminhamento.BotaoLimparVisible = True
        Me.PrListaObsEncaminhamento.BotaoLocalizarDefault = False
        Me.PrListaObsEncaminhamento.BotaoLocalizarEnable = True
        Me.PrListaObsEncaminhamento.BotaoLocalizarText = "Localizar"
        Me.PrListaObsEncaminhamento.BotaoLocalizarVisible = True
        Me.PrListaObsEncaminhamento.BotaoMovBaixo = True
        Me.PrListaObsEncaminhamento.BotaoMovCima = True
        Me.PrListaObsEncaminhamento.BotaoNovoAlturaBotao = 23
        Me.PrListaObsEncaminhamento.BotaoNovoGerarBotao = True
        Me.PrListaObsEncaminhamento.BotaoNovoTitulo = "Novo..."
        Me.PrListaObsEncaminhamento.BotaoNovoToolTip = "Novo"
        Me.PrListaObsEncaminhamento.BotaoNovoVisible = True
        Me.PrListaObsEncaminhamento.BotaoRodapeEnable = False
        Me.PrListaObsEncaminhamento.BotaoRodapeText = "Mais"
        Me.PrListaObsEncaminhamento.BotaoRodapeVisible = True
        Me.PrListaObsEncaminhamento.BotoesFecharAjuda = False
        Me.PrListaObsEncaminhamento.BotoesLaterais = True
        Me.PrListaObsEncaminhamento.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Abaixo_Acima
        Me.PrListaObsEncaminhamento.CabecalhoMultiLinha = False
        Me.PrListaObsEncaminhamento.CabecalhoTituloImpressao = Nothing
        Me.PrListaObsEncaminhamento.CausesValidation = Nothing
        '
        'Descricao
        '
        Descricao.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Descricao.ColunaFinal = -1
        Descricao.ColunaInicial = -1
        Descricao.ColunaPai = ""
        Descricao.DataPropertyName = "descricao"
        Descricao.HeaderText = "Descrição"
        Descricao.Historico_PRCombos = ""
        Descricao.Mascara = ""
        Descricao.Mostrar_Codigo_Dominio = False
        Descricao.Name = "Descricao"
        Descricao.Nivel = 0
        Descricao.Ordenavel = True
        Descricao.ReadOnly = True
        Descricao.ReadOnly_ = True
        Descricao.Somatorio = False
        Descricao.Tabela_Dominio = ""
        Descricao.Tag = PRD1LibNET.BaseColunaED.enTypeTag.None
        Descricao.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Text
        Descricao.Visible = True
        Descricao.Width = 395
        '
        'Situacao
        '
        Situacao.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Situacao.ColunaFinal = -1
        Situacao.ColunaInicial = -1
        Situacao.ColunaPai = ""
        Situacao.DataPropertyName = "tpsituacao"
        Situacao.HeaderText = "Situação"
        Situacao.Historico_PRCombos = ""
        Situacao.Mascara = ""
        Situacao.Mostrar_Codigo_Dominio = False
        Situacao.Name = "Situacao"
        Situacao.Nivel = 0
        Situacao.Ordenavel = True
        Situacao.ReadOnly = True
        Situacao.ReadOnly_ = True
        Situacao.Somatorio = False
        Situacao.Tabela_Dominio = "1=Ativo|2=Inativo"
        Situacao.Tag = PRD1LibNET.BaseColunaED.enTypeTag.None
        Situacao.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Text
        Situacao.Visible = True
        Situacao.Width = 100
        '
        'PrListaObsEncaminhamento
        '
        Me.PrListaObsEncaminhamento.Colunas.AddRange(New PRD1LibNET.ColunaED() {Descricao, Situacao})
        Me.PrListaObsEncaminhamento.ContadorPlural = "itens listados"
        Me.PrListaObsEncaminhamento.ContadorSingular = "item listado"
        Me.PrListaObsEncaminhamento.Dialogo = False
        Me.PrListaObsEncaminhamento.ExecutaEventoMenuClick = True
        Me.PrListaObsEncaminhamento.InfoStatus = ""
        Me.PrListaObsEncaminhamento.ItemEDSelecionado = Nothing
        Me.PrListaObsEncaminhamento.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.cGrande
        Me.PrListaObsEncaminhamento.LinhaColunaBaseZERO = True
        Me.PrListaObsEncaminhamento.Location = New System.Drawing.Point(9, 12)
        Me.PrListaObsEncaminhamento.MultiSelect = True
        Me.PrListaObsEncaminhamento.Name = "PrListaObsEncaminhamento"
        Me.PrListaObsEncaminhamento.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.cRetrato
        Me.PrListaObsEncaminhamento.PermitirExclusaoLinhasPeloUsuario = False
        Me.PrListaObsEncaminhamento.PermitirInclusaoLinhasPeloUsuario = False
        Me.PrListaObsEncaminhamento.Size = New System.Drawing.Size(633, 284)
        Me.PrListaObsEncaminhamento.TabIndex = 0
        Me.PrListaObsEncaminhamento.TemCriterios = False
        Me.PrListaObsEncaminhamento.TotalizacaoAtiva = False
        Me.PrListaObsEncaminhamento.UseWaitCursor = Nothing
        '
        'frmListaObservacaoEncaminhamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 308)
        Me.Controls.Add(Me.PrListaObsEncaminhamento)
        Me.MinimumSize = New System.Drawing.Size(633, 336)
        Me.Name = "frmListaObservacaoEncaminhamento"
        Me.Text = "Lista Observação Encaminhamento"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrListaObsEncaminhamento As PRD1LibNET.prLista
End Class
