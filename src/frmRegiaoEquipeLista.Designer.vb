<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegiaoEquipeLista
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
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
        Me.PrLista.BotaoEditarVisible = False
        Me.PrLista.BotaoExcluirAlturaBotao = 23
        Me.PrLista.BotaoExcluirGerarBotao = True
        Me.PrLista.BotaoExcluirTitulo = "Excluir"
        Me.PrLista.BotaoExcluirToolTip = "Excluir"
        Me.PrLista.BotaoExcluirVisible = False
        Me.PrLista.BotaoImprimirEnable = False
        Me.PrLista.BotaoImprimirText = "Imprimir"
        Me.PrLista.BotaoImprimirVisible = True
        Me.PrLista.BotaoLimparVisible = True
        Me.PrLista.BotaoLocalizarDefault = False
        Me.PrLista.BotaoLocalizarEnable = True
        Me.PrLista.BotaoLocalizarText = "Localizar"
        Me.PrLista.BotaoLocalizarVisible = False
        Me.PrLista.BotaoNovoAlturaBotao = 23
        Me.PrLista.BotaoNovoGerarBotao = True
        Me.PrLista.BotaoNovoTitulo = "Novo..."
        Me.PrLista.BotaoNovoToolTip = "Novo"
        Me.PrLista.BotaoNovoVisible = False
        Me.PrLista.BotaoRodapeEnable = True
        Me.PrLista.BotaoRodapeText = "Mais"
        Me.PrLista.BotaoRodapeVisible = False
        Me.PrLista.BotoesFecharAjuda = True
        Me.PrLista.BotoesLaterais = True
        Me.PrLista.CabecalhoTituloImpressao = Nothing
        Me.PrLista.CausesValidation = Nothing
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.DataPropertyName = "anoRegiao"
        ColunaED1.HeaderText = "Ano"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = False
        ColunaED1.Name = "Ano"
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.ENBranco
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.ENString
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.DataPropertyName = "codRegiao"
        ColunaED2.HeaderText = "Código"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = False
        ColunaED2.Name = "Código"
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.ENBranco
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.ENString
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.DataPropertyName = "descricao"
        ColunaED3.HeaderText = "Descrição"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Mostrar_Codigo_Dominio = False
        ColunaED3.Name = "Descrição"
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = PRD1LibNET.BaseColunaED.enTypeTag.ENBranco
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.ENString
        ColunaED3.Visible = True
        ColunaED3.Width = 100
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.DataPropertyName = "Município_Sede"
        ColunaED4.HeaderText = "Município Sede"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Mostrar_Codigo_Dominio = False
        ColunaED4.Name = "Município Sede"
        ColunaED4.Ordenavel = True
        ColunaED4.ReadOnly = True
        ColunaED4.ReadOnly_ = True
        ColunaED4.Tabela_Dominio = ""
        ColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.ENBranco
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.ENString
        ColunaED4.Visible = True
        ColunaED4.Width = 100
        ColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED5.DataPropertyName = "nroIntRegiao"
        ColunaED5.HeaderText = "nroInt"
        ColunaED5.Historico_PRCombos = ""
        ColunaED5.Mascara = ""
        ColunaED5.Mostrar_Codigo_Dominio = False
        ColunaED5.Name = "nroInt"
        ColunaED5.Ordenavel = True
        ColunaED5.ReadOnly = True
        ColunaED5.ReadOnly_ = True
        ColunaED5.Tabela_Dominio = ""
        ColunaED5.Tag = PRD1LibNET.BaseColunaED.enTypeTag.ENBranco
        ColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.ENString
        ColunaED5.Visible = False
        ColunaED5.Width = 100
        Me.PrLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4, ColunaED5})
        Me.PrLista.ContadorPlural = "itens listados"
        Me.PrLista.ContadorSingular = "item listado"
        Me.PrLista.Dialogo = False
        Me.PrLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrLista.ExecutaEventoMenuClick = True
        Me.PrLista.InfoStatus = ""
        Me.PrLista.ItemEDSelecionado = Nothing
        Me.PrLista.LinhaColunaBaseZERO = True
        Me.PrLista.Location = New System.Drawing.Point(0, 0)
        Me.PrLista.MultiSelect = True
        Me.PrLista.Name = "PrLista"
        Me.PrLista.Size = New System.Drawing.Size(748, 364)
        Me.PrLista.TabIndex = 0
        Me.PrLista.TemCriterios = False
        Me.PrLista.UseWaitCursor = Nothing
        '
        'frmRegiaoEquipeLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 364)
        Me.Controls.Add(Me.PrLista)
        Me.MinimumSize = New System.Drawing.Size(764, 400)
        Me.Name = "frmRegiaoEquipeLista"
        Me.Text = "Regiões da Equipe"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrLista As PRD1LibNET.prLista
End Class
