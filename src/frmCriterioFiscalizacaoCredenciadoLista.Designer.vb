<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriterioFiscalizacaoCredenciadoLista
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrLista As PRD1LibNET.prLista

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED7 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED8 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED9 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED10 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED11 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED12 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCriterioFiscalizacaoCredenciadoLista))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrLista = New PRD1LibNET.prLista()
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
        Me.PrLista.BarraCriteriosInfoMsg = Nothing
        Me.PrLista.BarraCriteriosSSTab = Nothing
        Me.PrLista.BarraStatus = True
        Me.PrLista.BorderStyle = Nothing
        Me.PrLista.BotaoDetalhesAlturaBotao = 23
        Me.PrLista.BotaoDetalhesGerarBotao = True
        Me.PrLista.BotaoDetalhesTitulo = "Detalhes..."
        Me.PrLista.BotaoDetalhesToolTip = "Detalhes"
        Me.PrLista.BotaoDetalhesVisible = False
        Me.PrLista.BotaoEditarAlturaBotao = 23
        Me.PrLista.BotaoEditarGerarBotao = True
        Me.PrLista.BotaoEditarTitulo = "Editar..."
        Me.PrLista.BotaoEditarToolTip = "Editar"
        Me.PrLista.BotaoEditarVisible = True
        Me.PrLista.BotaoExcluirAlturaBotao = 23
        Me.PrLista.BotaoExcluirGerarBotao = True
        Me.PrLista.BotaoExcluirTitulo = "Excluir"
        Me.PrLista.BotaoExcluirToolTip = "Excluir"
        Me.PrLista.BotaoExcluirVisible = True
        Me.PrLista.BotaoImprimirEnable = False
        Me.PrLista.BotaoImprimirText = "Imprimir"
        Me.PrLista.BotaoImprimirVisible = True
        Me.PrLista.BotaoLimparVisible = True
        Me.PrLista.BotaoLocalizarDefault = False
        Me.PrLista.BotaoLocalizarEnable = True
        Me.PrLista.BotaoLocalizarText = "Localizar"
        Me.PrLista.BotaoLocalizarVisible = False
        Me.PrLista.BotaoMovBaixo = True
        Me.PrLista.BotaoMovCima = True
        Me.PrLista.BotaoNovoAlturaBotao = 23
        Me.PrLista.BotaoNovoGerarBotao = True
        Me.PrLista.BotaoNovoTitulo = "Novo..."
        Me.PrLista.BotaoNovoToolTip = "Novo"
        Me.PrLista.BotaoNovoVisible = True
        Me.PrLista.BotaoRodapeEnable = True
        Me.PrLista.BotaoRodapeText = "Mais"
        Me.PrLista.BotaoRodapeVisible = True
        Me.PrLista.BotoesFecharAjuda = True
        Me.PrLista.BotoesLaterais = True
        Me.PrLista.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Nenhum
        Me.PrLista.CabecalhoMultiLinha = False
        Me.PrLista.CabecalhoTituloImpressao = Nothing
        Me.PrLista.CausesValidation = Nothing
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "itemCredenciadoED.descricao"
        ColunaED1.HeaderText = "Item"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "Item"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "descricao"
        ColunaED2.HeaderText = "Critério"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "Criterio"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.ColunaFinal = -1
        ColunaED3.ColunaInicial = -1
        ColunaED3.ColunaPai = ""
        ColunaED3.DataPropertyName = "descricaoTipoCredenciado"
        ColunaED3.HeaderText = "Tipo Credenciado"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Mostrar_Codigo_Dominio = False
        ColunaED3.Name = "Tipo Credenciado"
        ColunaED3.Nivel = 0
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Somatorio = False
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED3.Visible = True
        ColunaED3.Width = 100
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.ColunaFinal = -1
        ColunaED4.ColunaInicial = -1
        ColunaED4.ColunaPai = ""
        ColunaED4.DataPropertyName = "codTipoCredenciado"
        ColunaED4.HeaderText = "codTipoCredenciado"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Mostrar_Codigo_Dominio = False
        ColunaED4.Name = "codTipoCredenciado"
        ColunaED4.Nivel = 0
        ColunaED4.Ordenavel = True
        ColunaED4.ReadOnly = True
        ColunaED4.ReadOnly_ = True
        ColunaED4.Somatorio = False
        ColunaED4.Tabela_Dominio = ""
        ColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED4.Visible = False
        ColunaED4.Width = 100
        ColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED5.ColunaFinal = -1
        ColunaED5.ColunaInicial = -1
        ColunaED5.ColunaPai = ""
        ColunaED5.DataPropertyName = "indHomologacaoCaf"
        ColunaED5.HeaderText = "Homologado"
        ColunaED5.Historico_PRCombos = ""
        ColunaED5.Mascara = ""
        ColunaED5.Mostrar_Codigo_Dominio = False
        ColunaED5.Name = "Homologado"
        ColunaED5.Nivel = 0
        ColunaED5.Ordenavel = True
        ColunaED5.ReadOnly = True
        ColunaED5.ReadOnly_ = True
        ColunaED5.Somatorio = False
        ColunaED5.Tabela_Dominio = "S=Sim|N=Não"
        ColunaED5.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED5.Visible = True
        ColunaED5.Width = 100
        ColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED6.ColunaFinal = -1
        ColunaED6.ColunaInicial = -1
        ColunaED6.ColunaPai = ""
        ColunaED6.DataPropertyName = "tpSituacao"
        ColunaED6.HeaderText = "tipoSituacao"
        ColunaED6.Historico_PRCombos = ""
        ColunaED6.Mascara = ""
        ColunaED6.Mostrar_Codigo_Dominio = False
        ColunaED6.Name = "tipoSituacao"
        ColunaED6.Nivel = 0
        ColunaED6.Ordenavel = True
        ColunaED6.ReadOnly = True
        ColunaED6.ReadOnly_ = True
        ColunaED6.Somatorio = False
        ColunaED6.Tabela_Dominio = ""
        ColunaED6.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED6.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED6.Visible = False
        ColunaED6.Width = 100
        ColunaED7.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED7.ColunaFinal = -1
        ColunaED7.ColunaInicial = -1
        ColunaED7.ColunaPai = ""
        ColunaED7.DataPropertyName = "tpSituacao"
        ColunaED7.HeaderText = "Situação"
        ColunaED7.Historico_PRCombos = ""
        ColunaED7.Mascara = ""
        ColunaED7.Mostrar_Codigo_Dominio = False
        ColunaED7.Name = "Situação"
        ColunaED7.Nivel = 0
        ColunaED7.Ordenavel = True
        ColunaED7.ReadOnly = True
        ColunaED7.ReadOnly_ = True
        ColunaED7.Somatorio = False
        ColunaED7.Tabela_Dominio = "1=Ativo|2=Inativo"
        ColunaED7.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED7.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED7.Visible = True
        ColunaED7.Width = 100
        ColunaED8.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED8.ColunaFinal = -1
        ColunaED8.ColunaInicial = -1
        ColunaED8.ColunaPai = ""
        ColunaED8.DataPropertyName = "codGddNaturezaInfr"
        ColunaED8.HeaderText = "Natureza Infração"
        ColunaED8.Historico_PRCombos = ""
        ColunaED8.Mascara = ""
        ColunaED8.Mostrar_Codigo_Dominio = False
        ColunaED8.Name = "NaturezaInfr"
        ColunaED8.Nivel = 0
        ColunaED8.Ordenavel = True
        ColunaED8.ReadOnly = True
        ColunaED8.ReadOnly_ = True
        ColunaED8.Somatorio = False
        ColunaED8.Tabela_Dominio = "NATUREZA_INFR"
        ColunaED8.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED8.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED8.Visible = True
        ColunaED8.Width = 100
        ColunaED9.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED9.ColunaFinal = -1
        ColunaED9.ColunaInicial = -1
        ColunaED9.ColunaPai = ""
        ColunaED9.DataPropertyName = "codGddTipoAvaliacao"
        ColunaED9.HeaderText = "tipoAvaliacao"
        ColunaED9.Historico_PRCombos = ""
        ColunaED9.Mascara = ""
        ColunaED9.Mostrar_Codigo_Dominio = False
        ColunaED9.Name = "tipoAvaliacao"
        ColunaED9.Nivel = 0
        ColunaED9.Ordenavel = True
        ColunaED9.ReadOnly = True
        ColunaED9.ReadOnly_ = True
        ColunaED9.Somatorio = False
        ColunaED9.Tabela_Dominio = ""
        ColunaED9.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED9.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED9.Visible = False
        ColunaED9.Width = 100
        ColunaED10.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED10.ColunaFinal = -1
        ColunaED10.ColunaInicial = -1
        ColunaED10.ColunaPai = ""
        ColunaED10.DataPropertyName = "nroIntItemCreden"
        ColunaED10.HeaderText = "codItem"
        ColunaED10.Historico_PRCombos = ""
        ColunaED10.Mascara = ""
        ColunaED10.Mostrar_Codigo_Dominio = False
        ColunaED10.Name = "codItem"
        ColunaED10.Nivel = 0
        ColunaED10.Ordenavel = True
        ColunaED10.ReadOnly = True
        ColunaED10.ReadOnly_ = True
        ColunaED10.Somatorio = False
        ColunaED10.Tabela_Dominio = ""
        ColunaED10.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED10.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED10.Visible = False
        ColunaED10.Width = 100
        ColunaED11.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED11.ColunaFinal = -1
        ColunaED11.ColunaInicial = -1
        ColunaED11.ColunaPai = ""
        ColunaED11.DataPropertyName = "nroIntCritFiscCreden"
        ColunaED11.HeaderText = "nroIntCritFiscCreden"
        ColunaED11.Historico_PRCombos = ""
        ColunaED11.Mascara = ""
        ColunaED11.Mostrar_Codigo_Dominio = False
        ColunaED11.Name = "nroIntCritFiscCreden"
        ColunaED11.Nivel = 0
        ColunaED11.Ordenavel = True
        ColunaED11.ReadOnly = True
        ColunaED11.ReadOnly_ = True
        ColunaED11.Somatorio = False
        ColunaED11.Tabela_Dominio = ""
        ColunaED11.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED11.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED11.Visible = False
        ColunaED11.Width = 100
        ColunaED12.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED12.ColunaFinal = -1
        ColunaED12.ColunaInicial = -1
        ColunaED12.ColunaPai = ""
        ColunaED12.DataPropertyName = "indIncNaoProgramada"
        ColunaED12.HeaderText = "Inclusão Automática"
        ColunaED12.Historico_PRCombos = ""
        ColunaED12.Mascara = ""
        ColunaED12.Mostrar_Codigo_Dominio = False
        ColunaED12.Name = "inclusaoAutomatica"
        ColunaED12.Nivel = 0
        ColunaED12.Ordenavel = True
        ColunaED12.ReadOnly = True
        ColunaED12.ReadOnly_ = True
        ColunaED12.Somatorio = False
        ColunaED12.Tabela_Dominio = "S=Sim|N=Não"
        ColunaED12.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED12.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED12.Visible = True
        ColunaED12.Width = 100
        Me.PrLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4, ColunaED5, ColunaED6, ColunaED7, ColunaED8, ColunaED9, ColunaED10, ColunaED11, ColunaED12})
        Me.PrLista.ContadorPlural = "itens listados"
        Me.PrLista.ContadorSingular = "item listado"
        Me.PrLista.Dialogo = False
        Me.PrLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrLista.ExecutaEventoMenuClick = True
        Me.PrLista.InfoStatus = ""
        Me.PrLista.ItemEDSelecionado = Nothing
        Me.PrLista.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.Largura_75
        Me.PrLista.LinhaColunaBaseZERO = True
        Me.PrLista.Location = New System.Drawing.Point(0, 0)
        Me.PrLista.MultiSelect = True
        Me.PrLista.Name = "PrLista"
        Me.PrLista.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.PrLista.PermitirExclusaoLinhasPeloUsuario = False
        Me.PrLista.PermitirInclusaoLinhasPeloUsuario = False
        Me.PrLista.Size = New System.Drawing.Size(772, 409)
        Me.PrLista.TabIndex = 8
        Me.PrLista.TemCriterios = False
        Me.PrLista.TotalizacaoAtiva = False
        Me.PrLista.UseWaitCursor = Nothing
        '
        'frmCriterioFiscalizacaoCredenciadoLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 409)
        Me.Controls.Add(Me.PrLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(583, 340)
        Me.Name = "frmCriterioFiscalizacaoCredenciadoLista"
        Me.Text = "Critério Fiscalização Credenciado"
        Me.ResumeLayout(False)

    End Sub

End Class
