<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubCritAssocCritFisc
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
        Me.txtCriterioSelec = New PRD1LibNET.prTextBox
        Me.cboCritFisc = New PRD1LibNET.prCombo
        Me.PrFrame1 = New PRD1LibNET.prFrame
        Me.txtTpProcesso = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.prListaSubCriterio = New PRD1LibNET.prLista
        Me.PrFrame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCriterioSelec
        '
        Me.txtCriterioSelec.AccessibleRole = Nothing
        Me.txtCriterioSelec.AceitaAcentos = True
        Me.txtCriterioSelec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCriterioSelec.AutoScrollMargin = Nothing
        Me.txtCriterioSelec.AutoScrollMinSize = Nothing
        Me.txtCriterioSelec.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCriterioSelec.BackColor = System.Drawing.Color.Transparent
        Me.txtCriterioSelec.BackgroundImage = Nothing
        Me.txtCriterioSelec.BackgroundImageLayout = Nothing
        Me.txtCriterioSelec.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCriterioSelec.BorderStyle = Nothing
        Me.txtCriterioSelec.CausesValidation = Nothing
        Me.txtCriterioSelec.ComMascara = False
        Me.txtCriterioSelec.LabelText = "Critério selecionado: "
        Me.txtCriterioSelec.LeftControl = 110
        Me.txtCriterioSelec.Location = New System.Drawing.Point(9, 10)
        Me.txtCriterioSelec.Mask = ""
        Me.txtCriterioSelec.MaxLenght = 0
        Me.txtCriterioSelec.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCriterioSelec.Multiline = False
        Me.txtCriterioSelec.Name = "txtCriterioSelec"
        Me.txtCriterioSelec.NoBorderReadOnly = False
        Me.txtCriterioSelec.ReadOnly = False
        Me.txtCriterioSelec.ReadOnly_ = False
        Me.txtCriterioSelec.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCriterioSelec.SelectedText = ""
        Me.txtCriterioSelec.SelectionLength = 0
        Me.txtCriterioSelec.SelectionStart = 0
        Me.txtCriterioSelec.Size = New System.Drawing.Size(499, 20)
        Me.txtCriterioSelec.SomenteMaiusculas = False
        Me.txtCriterioSelec.TabelaAceitos = ""
        Me.txtCriterioSelec.TabelaNaoAceitos = ""
        Me.txtCriterioSelec.TabIndex = 0
        Me.txtCriterioSelec.Tipo = PRD1LibNET.prTextBase.enTipo.texto
        Me.txtCriterioSelec.UsarAceitosNaoAceitos = False
        Me.txtCriterioSelec.UseWaitCursor = Nothing
        '
        'cboCritFisc
        '
        Me.cboCritFisc.AceitaAcentos = True
        Me.cboCritFisc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCritFisc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cboCritFisc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cboCritFisc.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cboCritFisc.ChaveHistorico = ""
        Me.cboCritFisc.ColDelim = "|"
        Me.cboCritFisc.DisplayMember = "descricao"
        Me.cboCritFisc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboCritFisc.LabelText = "Critério fiscalização: "
        Me.cboCritFisc.LeftControl = 110
        Me.cboCritFisc.ListIndex = -1
        Me.cboCritFisc.Location = New System.Drawing.Point(9, 63)
        Me.cboCritFisc.MaxLength = 0
        Me.cboCritFisc.Name = "cboCritFisc"
        Me.cboCritFisc.ReadOnly = False
        Me.cboCritFisc.ReadOnly_ = False
        Me.cboCritFisc.SelectedIndex = -1
        Me.cboCritFisc.SelectedItem = Nothing
        Me.cboCritFisc.SelectionLength = -1
        Me.cboCritFisc.SelectionStart = -1
        Me.cboCritFisc.Size = New System.Drawing.Size(499, 21)
        Me.cboCritFisc.Sorted = False
        Me.cboCritFisc.TabIndex = 1
        Me.cboCritFisc.Tipo = PRD1LibNET.CFunGen.enTipo.texto
        Me.cboCritFisc.UsarHistorico = False
        Me.cboCritFisc.Value = Nothing
        Me.cboCritFisc.ValueCol = 0
        Me.cboCritFisc.ValueMember = ""
        '
        'PrFrame1
        '
        Me.PrFrame1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrFrame1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.PrFrame1.Controls.Add(Me.txtTpProcesso)
        Me.PrFrame1.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.PrFrame1.Controls.Add(Me.cboCritFisc)
        Me.PrFrame1.Controls.Add(Me.txtCriterioSelec)
        Me.PrFrame1.Location = New System.Drawing.Point(3, 2)
        Me.PrFrame1.Name = "PrFrame1"
        Me.PrFrame1.Size = New System.Drawing.Size(601, 100)
        Me.PrFrame1.TabIndex = 4
        '
        'txtTpProcesso
        '
        Me.txtTpProcesso.AccessibleRole = Nothing
        Me.txtTpProcesso.AceitaAcentos = True
        Me.txtTpProcesso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTpProcesso.AutoScrollMargin = Nothing
        Me.txtTpProcesso.AutoScrollMinSize = Nothing
        Me.txtTpProcesso.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTpProcesso.BackColor = System.Drawing.Color.Transparent
        Me.txtTpProcesso.BackgroundImage = Nothing
        Me.txtTpProcesso.BackgroundImageLayout = Nothing
        Me.txtTpProcesso.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTpProcesso.BorderStyle = Nothing
        Me.txtTpProcesso.CausesValidation = Nothing
        Me.txtTpProcesso.ComMascara = False
        Me.txtTpProcesso.LabelText = "Tipo Processo: "
        Me.txtTpProcesso.LeftControl = 110
        Me.txtTpProcesso.Location = New System.Drawing.Point(9, 36)
        Me.txtTpProcesso.Mask = ""
        Me.txtTpProcesso.MaxLenght = 0
        Me.txtTpProcesso.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtTpProcesso.Multiline = False
        Me.txtTpProcesso.Name = "txtTpProcesso"
        Me.txtTpProcesso.NoBorderReadOnly = False
        Me.txtTpProcesso.ReadOnly = False
        Me.txtTpProcesso.ReadOnly_ = False
        Me.txtTpProcesso.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtTpProcesso.SelectedText = ""
        Me.txtTpProcesso.SelectionLength = 0
        Me.txtTpProcesso.SelectionStart = 0
        Me.txtTpProcesso.Size = New System.Drawing.Size(499, 20)
        Me.txtTpProcesso.SomenteMaiusculas = False
        Me.txtTpProcesso.TabelaAceitos = ""
        Me.txtTpProcesso.TabelaNaoAceitos = ""
        Me.txtTpProcesso.TabIndex = 3
        Me.txtTpProcesso.Tipo = PRD1LibNET.prTextBase.enTipo.texto
        Me.txtTpProcesso.UsarAceitosNaoAceitos = False
        Me.txtTpProcesso.UseWaitCursor = Nothing
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(514, 10)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(75, 81)
        Me.PrOkCancelarAjuda1.TabIndex = 2
        '
        'prListaSubCriterio
        '
        Me.prListaSubCriterio.AccessibleRole = Nothing
        Me.prListaSubCriterio.AlturaCriterio = 88
        Me.prListaSubCriterio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prListaSubCriterio.AutoScrollMargin = Nothing
        Me.prListaSubCriterio.AutoScrollMinSize = Nothing
        Me.prListaSubCriterio.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prListaSubCriterio.BackgroundImage = Nothing
        Me.prListaSubCriterio.BackgroundImageLayout = Nothing
        Me.prListaSubCriterio.BarraCriteriosInfoMsg = Nothing
        Me.prListaSubCriterio.BarraCriteriosSSTab = Nothing
        Me.prListaSubCriterio.BarraStatus = True
        Me.prListaSubCriterio.BorderStyle = Nothing
        Me.prListaSubCriterio.BotaoDetalhesAlturaBotao = 23
        Me.prListaSubCriterio.BotaoDetalhesGerarBotao = True
        Me.prListaSubCriterio.BotaoDetalhesTitulo = "Detalhes..."
        Me.prListaSubCriterio.BotaoDetalhesToolTip = "Detalhes"
        Me.prListaSubCriterio.BotaoDetalhesVisible = False
        Me.prListaSubCriterio.BotaoEditarAlturaBotao = 23
        Me.prListaSubCriterio.BotaoEditarGerarBotao = True
        Me.prListaSubCriterio.BotaoEditarTitulo = "Editar..."
        Me.prListaSubCriterio.BotaoEditarToolTip = "Editar"
        Me.prListaSubCriterio.BotaoEditarVisible = True
        Me.prListaSubCriterio.BotaoExcluirAlturaBotao = 23
        Me.prListaSubCriterio.BotaoExcluirGerarBotao = True
        Me.prListaSubCriterio.BotaoExcluirTitulo = "Excluir"
        Me.prListaSubCriterio.BotaoExcluirToolTip = "Excluir"
        Me.prListaSubCriterio.BotaoExcluirVisible = True
        Me.prListaSubCriterio.BotaoImprimirEnable = False
        Me.prListaSubCriterio.BotaoImprimirText = "Imprimir"
        Me.prListaSubCriterio.BotaoImprimirVisible = True
        Me.prListaSubCriterio.BotaoLimparVisible = True
        Me.prListaSubCriterio.BotaoLocalizarDefault = False
        Me.prListaSubCriterio.BotaoLocalizarEnable = True
        Me.prListaSubCriterio.BotaoLocalizarText = "Localizar"
        Me.prListaSubCriterio.BotaoLocalizarVisible = True
        Me.prListaSubCriterio.BotaoMovBaixo = True
        Me.prListaSubCriterio.BotaoMovCima = True
        Me.prListaSubCriterio.BotaoNovoAlturaBotao = 23
        Me.prListaSubCriterio.BotaoNovoGerarBotao = True
        Me.prListaSubCriterio.BotaoNovoTitulo = "Novo..."
        Me.prListaSubCriterio.BotaoNovoToolTip = "Novo"
        Me.prListaSubCriterio.BotaoNovoVisible = True
        Me.prListaSubCriterio.BotaoRodapeEnable = False
        Me.prListaSubCriterio.BotaoRodapeText = "Mais"
        Me.prListaSubCriterio.BotaoRodapeVisible = True
        Me.prListaSubCriterio.BotoesFecharAjuda = True
        Me.prListaSubCriterio.BotoesLaterais = False
        Me.prListaSubCriterio.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Nenhum
        Me.prListaSubCriterio.CabecalhoMultiLinha = False
        Me.prListaSubCriterio.CabecalhoTituloImpressao = Nothing
        Me.prListaSubCriterio.CausesValidation = Nothing
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "possuiAssociacao"
        ColunaED1.HeaderText = "Associados"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "associados"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = False
        ColunaED1.ReadOnly = False
        ColunaED1.ReadOnly_ = False
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.None
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Caixa_Selecao
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "descricao"
        ColunaED2.HeaderText = "Descrição"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "descricao"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.None
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.texto
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        Me.prListaSubCriterio.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2})
        Me.prListaSubCriterio.ContadorPlural = "itens listados"
        Me.prListaSubCriterio.ContadorSingular = "item listado"
        Me.prListaSubCriterio.Dialogo = False
        Me.prListaSubCriterio.ExecutaEventoMenuClick = True
        Me.prListaSubCriterio.InfoStatus = ""
        Me.prListaSubCriterio.ItemEDSelecionado = Nothing
        Me.prListaSubCriterio.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.Width75
        Me.prListaSubCriterio.LinhaColunaBaseZERO = True
        Me.prListaSubCriterio.Location = New System.Drawing.Point(3, 108)
        Me.prListaSubCriterio.MultiSelect = True
        Me.prListaSubCriterio.Name = "prListaSubCriterio"
        Me.prListaSubCriterio.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.prListaSubCriterio.PermitirExclusaoLinhasPeloUsuario = False
        Me.prListaSubCriterio.PermitirInclusaoLinhasPeloUsuario = False
        Me.prListaSubCriterio.Size = New System.Drawing.Size(601, 210)
        Me.prListaSubCriterio.TabIndex = 5
        Me.prListaSubCriterio.TemCriterios = False
        Me.prListaSubCriterio.TotalizacaoAtiva = False
        Me.prListaSubCriterio.UseWaitCursor = Nothing
        '
        'frmSubCritAssocCritFisc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(620, 322)
        Me.Controls.Add(Me.prListaSubCriterio)
        Me.Controls.Add(Me.PrFrame1)
        Me.MinimumSize = New System.Drawing.Size(636, 358)
        Me.Name = "frmSubCritAssocCritFisc"
        Me.Text = "Associação Critério Fiscalização a Subcritérios"
        Me.PrFrame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCriterioSelec As PRD1LibNET.prTextBox
    Friend WithEvents cboCritFisc As PRD1LibNET.prCombo
    Friend WithEvents PrFrame1 As PRD1LibNET.prFrame
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents txtTpProcesso As PRD1LibNET.prTextBox
    Friend WithEvents prListaSubCriterio As PRD1LibNET.prLista
End Class
