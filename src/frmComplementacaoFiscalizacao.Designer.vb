<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComplementacaoFiscalizacao
    Inherits PRCAFLIB.frmMidiaLista

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento abaixo é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CItemMenu1 As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu()
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Me.txtObs = New PRD1LibNET.prTextBox()
        Me.btnAdicionar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.chkDesabilitarCorregedoria = New System.Windows.Forms.CheckBox()
        Me.prListaMidia = New PRD1LibNET.prLista()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(557, 12)
        Me.PrOkCancelarAjuda1.OKText = "Ok"
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 27)
        '
        'btnAbrirMidia
        '
        Me.btnAbrirMidia.Location = New System.Drawing.Point(557, 277)
        '
        'btnExcluir
        '
        Me.btnExcluir.Location = New System.Drawing.Point(557, 216)
        '
        'txtMidia
        '
        Me.txtMidia.Location = New System.Drawing.Point(62, 46)
        Me.txtMidia.Size = New System.Drawing.Size(389, 40)
        '
        'cmbTipoMidia
        '
        Me.cmbTipoMidia.Location = New System.Drawing.Point(62, 14)
        '
        'btnProcurar
        '
        Me.btnProcurar.Location = New System.Drawing.Point(457, 44)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(13, 177)
        Me.GroupBox1.Size = New System.Drawing.Size(538, 94)
        '
        'txtObs
        '
        Me.txtObs.AccessibleRole = Nothing
        Me.txtObs.AceitaAcentos = True
        Me.txtObs.AutoScrollMargin = Nothing
        Me.txtObs.AutoScrollMinSize = Nothing
        Me.txtObs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtObs.BackColor = System.Drawing.Color.Transparent
        Me.txtObs.BackgroundImage = Nothing
        Me.txtObs.BackgroundImageLayout = Nothing
        Me.txtObs.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtObs.BorderStyle = Nothing
        Me.txtObs.CausesValidation = Nothing
        Me.txtObs.ComMascara = False
        Me.txtObs.LabelText = "Observação: "
        Me.txtObs.LeftControl = 75
        Me.txtObs.LimpaQuandoZero = True
        Me.txtObs.Location = New System.Drawing.Point(13, 12)
        Me.txtObs.Mask = ""
        Me.txtObs.MaxLenght = 4000
        Me.txtObs.MaxLength = 4000
        Me.txtObs.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtObs.Multiline = True
        Me.txtObs.Name = "txtObs"
        Me.txtObs.NoBorderReadOnly = False
        Me.txtObs.ReadOnly = False
        Me.txtObs.ReadOnly_ = False
        Me.txtObs.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObs.SelectedText = ""
        Me.txtObs.SelectionLength = 0
        Me.txtObs.SelectionStart = 0
        Me.txtObs.Size = New System.Drawing.Size(433, 139)
        Me.txtObs.SomenteMaiusculas = False
        Me.txtObs.TabelaAceitos = ""
        Me.txtObs.TabelaNaoAceitos = ""
        Me.txtObs.TabIndex = 19
        Me.txtObs.TextValor = 0R
        Me.txtObs.Tipo = PRD1LibNET.prTextBase.enTipo.TXT
        Me.txtObs.UsarAceitosNaoAceitos = False
        Me.txtObs.UseWaitCursor = Nothing
        Me.txtObs.VlrMaxDecimais = CType(0, Short)
        Me.txtObs.VlrMaxTamanho = CType(0, Short)
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdicionar.Location = New System.Drawing.Point(557, 188)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(75, 24)
        Me.btnAdicionar.TabIndex = 20
        Me.btnAdicionar.Text = "Adicionar"
        Me.btnAdicionar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(557, 45)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(75, 23)
        Me.btnCancelar.TabIndex = 21
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'chkDesabilitarCorregedoria
        '
        Me.chkDesabilitarCorregedoria.AutoSize = True
        Me.chkDesabilitarCorregedoria.Location = New System.Drawing.Point(13, 157)
        Me.chkDesabilitarCorregedoria.Name = "chkDesabilitarCorregedoria"
        Me.chkDesabilitarCorregedoria.Size = New System.Drawing.Size(192, 17)
        Me.chkDesabilitarCorregedoria.TabIndex = 22
        Me.chkDesabilitarCorregedoria.Text = "Desabilitar Envio para Corregedoria"
        Me.chkDesabilitarCorregedoria.UseVisualStyleBackColor = True
        Me.chkDesabilitarCorregedoria.Visible = False
        '
        'prListaMidia
        '
        Me.prListaMidia.AccessibleRole = Nothing
        Me.prListaMidia.AlturaCriterio = 88
        Me.prListaMidia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prListaMidia.AutoScrollMargin = Nothing
        Me.prListaMidia.AutoScrollMinSize = Nothing
        Me.prListaMidia.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prListaMidia.BackgroundImage = Nothing
        Me.prListaMidia.BackgroundImageLayout = Nothing
        Me.prListaMidia.BarraCriteriosInfoMsg = Nothing
        Me.prListaMidia.BarraCriteriosSSTab = Nothing
        Me.prListaMidia.BarraStatus = True
        Me.prListaMidia.BorderStyle = Nothing
        Me.prListaMidia.BotaoDetalhesAlturaBotao = 23
        Me.prListaMidia.BotaoDetalhesGerarBotao = True
        Me.prListaMidia.BotaoDetalhesTitulo = "Detalhes..."
        Me.prListaMidia.BotaoDetalhesTituloBotao = "Detalhes..."
        Me.prListaMidia.BotaoDetalhesToolTip = "Detalhes"
        Me.prListaMidia.BotaoDetalhesVisible = False
        Me.prListaMidia.BotaoEditarAlturaBotao = 23
        Me.prListaMidia.BotaoEditarGerarBotao = True
        Me.prListaMidia.BotaoEditarTitulo = "Editar..."
        Me.prListaMidia.BotaoEditarTituloBotao = "Editar..."
        Me.prListaMidia.BotaoEditarToolTip = "Editar"
        Me.prListaMidia.BotaoEditarVisible = False
        Me.prListaMidia.BotaoExcluirAlturaBotao = 23
        Me.prListaMidia.BotaoExcluirGerarBotao = True
        Me.prListaMidia.BotaoExcluirTitulo = "Excluir"
        Me.prListaMidia.BotaoExcluirTituloBotao = "Excluir"
        Me.prListaMidia.BotaoExcluirToolTip = "Excluir"
        Me.prListaMidia.BotaoExcluirVisible = True
        Me.prListaMidia.BotaoImprimirEnable = False
        Me.prListaMidia.BotaoImprimirText = "Imprimir"
        Me.prListaMidia.BotaoImprimirVisible = True
        Me.prListaMidia.BotaoLimparVisible = True
        Me.prListaMidia.BotaoLocalizarDefault = False
        Me.prListaMidia.BotaoLocalizarEnable = True
        Me.prListaMidia.BotaoLocalizarText = "Localizar"
        Me.prListaMidia.BotaoLocalizarVisible = True
        Me.prListaMidia.BotaoMovBaixo = True
        Me.prListaMidia.BotaoMovCima = True
        Me.prListaMidia.BotaoNovoAlturaBotao = 23
        Me.prListaMidia.BotaoNovoGerarBotao = True
        Me.prListaMidia.BotaoNovoTitulo = "Novo..."
        Me.prListaMidia.BotaoNovoTituloBotao = "Novo..."
        Me.prListaMidia.BotaoNovoToolTip = "Novo"
        Me.prListaMidia.BotaoNovoVisible = False
        Me.prListaMidia.BotaoOkEnabled = True
        Me.prListaMidia.BotaoOkTitulo = "OK"
        Me.prListaMidia.BotaoRodapeEnable = False
        Me.prListaMidia.BotaoRodapeText = "Mais"
        Me.prListaMidia.BotaoRodapeVisible = True
        Me.prListaMidia.BotoesAlinharAoTopoDoGrid = True
        Me.prListaMidia.BotoesFecharAjuda = True
        Me.prListaMidia.BotoesLaterais = False
        Me.prListaMidia.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Ambos
        Me.prListaMidia.CabecalhoColunasVisivel = True
        Me.prListaMidia.CabecalhoMultiLinha = False
        Me.prListaMidia.CabecalhoTituloImpressao = Nothing
        Me.prListaMidia.CausesValidation = Nothing
        Me.prListaMidia.CheckBoxes = False
        CItemMenu1.AlturaBotao = 23
        CItemMenu1.BeginGroup = False
        CItemMenu1.Checked = False
        CItemMenu1.DefaultDblClick = False
        CItemMenu1.Enabled = True
        CItemMenu1.GerarBotao = False
        CItemMenu1.Icone = Nothing
        CItemMenu1.ItemMenuPai = ""
        CItemMenu1.Name = "Abrir Mídia"
        CItemMenu1.Nome = "Abrir Mídia"
        CItemMenu1.oBotao = Nothing
        CItemMenu1.TemPermissao = True
        CItemMenu1.Titulo = "btnAbrirMidia"
        CItemMenu1.TituloBotao = "Menu 0"
        CItemMenu1.ToolTip = ""
        CItemMenu1.TransacoesAssociadas = ""
        CItemMenu1.Visible = True
        Me.prListaMidia.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {CItemMenu1})
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = ""
        ColunaED1.HeaderText = "Tipo Mídia"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "tipo"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.String
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.String
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = ""
        ColunaED2.HeaderText = "Mídia"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "midia"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.String
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.String
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.ColunaFinal = -1
        ColunaED3.ColunaInicial = -1
        ColunaED3.ColunaPai = ""
        ColunaED3.DataPropertyName = ""
        ColunaED3.HeaderText = "codTipoMidia"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Mostrar_Codigo_Dominio = False
        ColunaED3.Name = "codTipoMidia"
        ColunaED3.Nivel = 0
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Somatorio = False
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = PRD1LibNET.BaseColunaED.enTypeTag.String
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.String
        ColunaED3.Visible = False
        ColunaED3.Width = 100
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.ColunaFinal = -1
        ColunaED4.ColunaInicial = -1
        ColunaED4.ColunaPai = ""
        ColunaED4.DataPropertyName = ""
        ColunaED4.HeaderText = "nroIntMidia"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Mostrar_Codigo_Dominio = False
        ColunaED4.Name = "nroIntMidia"
        ColunaED4.Nivel = 0
        ColunaED4.Ordenavel = True
        ColunaED4.ReadOnly = True
        ColunaED4.ReadOnly_ = True
        ColunaED4.Somatorio = False
        ColunaED4.Tabela_Dominio = ""
        ColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.String
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.String
        ColunaED4.Visible = False
        ColunaED4.Width = 100
        Me.prListaMidia.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4})
        Me.prListaMidia.ContadorPlural = "itens listados"
        Me.prListaMidia.ContadorSingular = "item listado"
        Me.prListaMidia.Dialogo = False
        Me.prListaMidia.ExecutaEventoMenuClick = True
        Me.prListaMidia.GridLines = False
        Me.prListaMidia.InfoStatus = ""
        Me.prListaMidia.ItemEDSelecionado = Nothing
        Me.prListaMidia.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais._75
        Me.prListaMidia.LinhaColunaBaseZERO = True
        Me.prListaMidia.ListaDragImage = Nothing
        Me.prListaMidia.Location = New System.Drawing.Point(0, 277)
        Me.prListaMidia.MultiSelect = True
        Me.prListaMidia.Name = "prListaMidia"
        Me.prListaMidia.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.prListaMidia.PermitirExclusaoLinhasPeloUsuario = False
        Me.prListaMidia.PermitirInclusaoLinhasPeloUsuario = False
        Me.prListaMidia.SelecaoDesabilitada = False
        Me.prListaMidia.Size = New System.Drawing.Size(558, 192)
        Me.prListaMidia.TabIndex = 23
        Me.prListaMidia.TemCriterios = False
        Me.prListaMidia.TotalizacaoAtiva = False
        Me.prListaMidia.UseWaitCursor = Nothing
        '
        'frmComplementacaoFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 511)
        Me.Controls.Add(Me.chkDesabilitarCorregedoria)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAdicionar)
        Me.Controls.Add(Me.txtObs)
        Me.Controls.Add(Me.prListaMidia)
        Me.Name = "frmComplementacaoFiscalizacao"
        Me.Text = "Complementação Fiscalização"
        Me.Controls.SetChildIndex(Me.prListaMidia, 0)
        Me.Controls.SetChildIndex(Me.txtObs, 0)
        Me.Controls.SetChildIndex(Me.btnAdicionar, 0)
        Me.Controls.SetChildIndex(Me.btnAbrirMidia, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.chkDesabilitarCorregedoria, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.btnExcluir, 0)
        Me.Controls.SetChildIndex(Me.PrOkCancelarAjuda1, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtObs As PRD1LibNET.prTextBox
    Friend WithEvents btnAdicionar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents chkDesabilitarCorregedoria As System.Windows.Forms.CheckBox
    Friend WithEvents prListaMidia As PRD1LibNET.prLista
End Class
