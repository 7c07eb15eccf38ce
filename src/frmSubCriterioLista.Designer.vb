<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubCriterioLista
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
        Me.prListaSubCrit = New PRD1LibNET.prLista
        Me.SuspendLayout()
        '
        'prListaSubCrit
        '
        Me.prListaSubCrit.AccessibleRole = Nothing
        Me.prListaSubCrit.AlturaCriterio = 88
        Me.prListaSubCrit.AutoScrollMargin = Nothing
        Me.prListaSubCrit.AutoScrollMinSize = Nothing
        Me.prListaSubCrit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prListaSubCrit.BackgroundImage = Nothing
        Me.prListaSubCrit.BackgroundImageLayout = Nothing
        Me.prListaSubCrit.BarraCriteriosInfoMsg = Nothing
        Me.prListaSubCrit.BarraCriteriosSSTab = Nothing
        Me.prListaSubCrit.BarraStatus = True
        Me.prListaSubCrit.BorderStyle = Nothing
        Me.prListaSubCrit.BotaoDetalhesAlturaBotao = 23
        Me.prListaSubCrit.BotaoDetalhesGerarBotao = True
        Me.prListaSubCrit.BotaoDetalhesTitulo = "Detalhes..."
        Me.prListaSubCrit.BotaoDetalhesToolTip = "Detalhes"
        Me.prListaSubCrit.BotaoDetalhesVisible = True
        Me.prListaSubCrit.BotaoEditarAlturaBotao = 23
        Me.prListaSubCrit.BotaoEditarGerarBotao = True
        Me.prListaSubCrit.BotaoEditarTitulo = "Editar..."
        Me.prListaSubCrit.BotaoEditarToolTip = "Editar"
        Me.prListaSubCrit.BotaoEditarVisible = True
        Me.prListaSubCrit.BotaoExcluirAlturaBotao = 23
        Me.prListaSubCrit.BotaoExcluirGerarBotao = True
        Me.prListaSubCrit.BotaoExcluirTitulo = "Excluir"
        Me.prListaSubCrit.BotaoExcluirToolTip = "Excluir"
        Me.prListaSubCrit.BotaoExcluirVisible = True
        Me.prListaSubCrit.BotaoImprimirEnable = False
        Me.prListaSubCrit.BotaoImprimirText = "Imprimir"
        Me.prListaSubCrit.BotaoImprimirVisible = True
        Me.prListaSubCrit.BotaoLimparVisible = True
        Me.prListaSubCrit.BotaoLocalizarDefault = False
        Me.prListaSubCrit.BotaoLocalizarEnable = True
        Me.prListaSubCrit.BotaoLocalizarText = "Localizar"
        Me.prListaSubCrit.BotaoLocalizarVisible = True
        Me.prListaSubCrit.BotaoMovBaixo = True
        Me.prListaSubCrit.BotaoMovCima = True
        Me.prListaSubCrit.BotaoNovoAlturaBotao = 23
        Me.prListaSubCrit.BotaoNovoGerarBotao = True
        Me.prListaSubCrit.BotaoNovoTitulo = "Novo..."
        Me.prListaSubCrit.BotaoNovoToolTip = "Novo"
        Me.prListaSubCrit.BotaoNovoVisible = True
        Me.prListaSubCrit.BotaoRodapeEnable = False
        Me.prListaSubCrit.BotaoRodapeText = "Mais"
        Me.prListaSubCrit.BotaoRodapeVisible = True
        Me.prListaSubCrit.BotoesFecharAjuda = True
        Me.prListaSubCrit.BotoesLaterais = True
        Me.prListaSubCrit.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.NenhumVisivel
        Me.prListaSubCrit.CabecalhoMultiLinha = False
        Me.prListaSubCrit.CabecalhoTituloImpressao = Nothing
        Me.prListaSubCrit.CausesValidation = Nothing
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "descricao"
        ColunaED1.HeaderText = "Descrição"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "Coluna0"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Somatorio = False
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.NaoDefinida
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Caracter
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "tpSituacao"
        ColunaED2.HeaderText = "Situação"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "Coluna1"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Somatorio = False
        ColunaED2.Tabela_Dominio = "1=Ativo|2=Inativo"
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.NaoDefinida
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Caracter
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        Me.prListaSubCrit.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2})
        Me.prListaSubCrit.ContadorPlural = "itens listados"
        Me.prListaSubCrit.ContadorSingular = "item listado"
        Me.prListaSubCrit.Dialogo = False
        Me.prListaSubCrit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prListaSubCrit.ExecutaEventoMenuClick = True
        Me.prListaSubCrit.InfoStatus = ""
        Me.prListaSubCrit.ItemEDSelecionado = Nothing
        Me.prListaSubCrit.LaguraBotoesLaterais = PRD1LibNET.enLarguraBotoesLaterais.Padrao
        Me.prListaSubCrit.LinhaColunaBaseZERO = True
        Me.prListaSubCrit.Location = New System.Drawing.Point(0, 0)
        Me.prListaSubCrit.MultiSelect = True
        Me.prListaSubCrit.Name = "prListaSubCrit"
        Me.prListaSubCrit.OrientacaoImpressao = PRD1LibNET.enOrientacaoImpressao.Retrato
        Me.prListaSubCrit.PermitirExclusaoLinhasPeloUsuario = False
        Me.prListaSubCrit.PermitirInclusaoLinhasPeloUsuario = False
        Me.prListaSubCrit.Size = New System.Drawing.Size(584, 280)
        Me.prListaSubCrit.TabIndex = 3
        Me.prListaSubCrit.TemCriterios = False
        Me.prListaSubCrit.TotalizacaoAtiva = False
        Me.prListaSubCrit.UseWaitCursor = Nothing
        '
        'frmSubCriterioLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 280)
        Me.Controls.Add(Me.prListaSubCrit)
        Me.MinimumSize = New System.Drawing.Size(595, 316)
        Me.Name = "frmSubCriterioLista"
        Me.Text = "Lista Subcritério"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prListaSubCrit As PRD1LibNET.prLista
End Class
