<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemCredenciadoLista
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
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED7 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED8 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim ColunaED9 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemCredenciadoLista))
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrLista = New PRD1LibNET.prLista
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "dadosSessao"
        Me.DataGridViewTextBoxColumn1.HeaderText = "dadosSessao"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 96
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "dadosSessao"
        Me.DataGridViewTextBoxColumn2.HeaderText = "dadosSessao"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 96
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "dadosSessao"
        Me.DataGridViewTextBoxColumn3.HeaderText = "dadosSessao"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 96
        '
        'PrLista
        '
        Me.PrLista.AccessibleRole = Nothing
        Me.PrLista.AlturaCriterio = 88
        Me.PrLista.AutoScrollMargin = Nothing
        Me.PrLista.AutoScrollMinSize = Nothing
        Me.PrLista.BackgroundImage = Nothing
        Me.PrLista.BackgroundImageLayout = Nothing
        Me.PrLista.BarraCriteriosInfoMsg = Nothing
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
        Me.PrLista.BotaoLocalizarEnable = True
        Me.PrLista.BotaoLocalizarText = "Localizar"
        Me.PrLista.BotaoLocalizarVisible = False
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
        Me.PrLista.CausesValidation = Nothing
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.DataPropertyName = "grupo"
        ColunaED1.HeaderText = "Grupo"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Name = "Grupo"
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED1.Visible = True
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.DataPropertyName = "descricao"
        ColunaED2.HeaderText = "Item"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Name = "Item"
        ColunaED2.Ordenavel = True
        ColunaED2.ReadOnly_ = True
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED2.Visible = True
        ColunaED2.Width = 100
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.DataPropertyName = "descricaoTipoCredenciado"
        ColunaED3.HeaderText = "Tipo Credenciado"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = ""
        ColunaED3.Name = "Tipo Credenciado"
        ColunaED3.Ordenavel = True
        ColunaED3.ReadOnly_ = True
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED3.Visible = True
        ColunaED3.Width = 100
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.DataPropertyName = "indHomologacaoCaf"
        ColunaED4.HeaderText = "Homologado"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Name = "Homologado"
        ColunaED4.Ordenavel = True
        ColunaED4.ReadOnly_ = True
        ColunaED4.Tabela_Dominio = "S=Sim|N=Não"
        ColunaED4.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED4.Visible = True
        ColunaED4.Width = 100
        ColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED5.DataPropertyName = "tpSituacao"
        ColunaED5.HeaderText = "Situação"
        ColunaED5.Historico_PRCombos = ""
        ColunaED5.Mascara = ""
        ColunaED5.Name = "Situacao"
        ColunaED5.Ordenavel = True
        ColunaED5.ReadOnly_ = True
        ColunaED5.Tabela_Dominio = "1=Ativo|2=Inativo"
        ColunaED5.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED5.Visible = True
        ColunaED5.Width = 100
        ColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED6.DataPropertyName = "codGddGrupoGenerico"
        ColunaED6.HeaderText = "codGddGrupoGenerico"
        ColunaED6.Historico_PRCombos = ""
        ColunaED6.Mascara = ""
        ColunaED6.Name = "codGddGrupoGenerico"
        ColunaED6.Ordenavel = True
        ColunaED6.ReadOnly_ = True
        ColunaED6.Tabela_Dominio = ""
        ColunaED6.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED6.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED6.Visible = False
        ColunaED6.Width = 100
        ColunaED7.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED7.DataPropertyName = "nroIntItemCreden"
        ColunaED7.HeaderText = "nroIntItemCreden"
        ColunaED7.Historico_PRCombos = ""
        ColunaED7.Mascara = ""
        ColunaED7.Name = "nroIntItemCreden"
        ColunaED7.Ordenavel = True
        ColunaED7.ReadOnly_ = True
        ColunaED7.Tabela_Dominio = ""
        ColunaED7.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED7.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED7.Visible = False
        ColunaED7.Width = 100
        ColunaED8.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED8.DataPropertyName = "tpCredenKgid213"
        ColunaED8.HeaderText = "tpCredenKgid213"
        ColunaED8.Historico_PRCombos = ""
        ColunaED8.Mascara = ""
        ColunaED8.Name = "tpCredenKgid213"
        ColunaED8.Ordenavel = True
        ColunaED8.ReadOnly_ = True
        ColunaED8.Tabela_Dominio = ""
        ColunaED8.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED8.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED8.Visible = False
        ColunaED8.Width = 100
        ColunaED9.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED9.DataPropertyName = "tpProfisKgid206"
        ColunaED9.HeaderText = "tpProfisKgid206"
        ColunaED9.Historico_PRCombos = ""
        ColunaED9.Mascara = ""
        ColunaED9.Name = "tpProfisKgid206"
        ColunaED9.Ordenavel = True
        ColunaED9.ReadOnly_ = True
        ColunaED9.Tabela_Dominio = ""
        ColunaED9.Tag = CType(0, PRD1LibNET.BaseColunaED.enTypeTag)
        ColunaED9.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TypeText
        ColunaED9.Visible = False
        ColunaED9.Width = 100
        Me.PrLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4, ColunaED5, ColunaED6, ColunaED7, ColunaED8, ColunaED9})
        Me.PrLista.ContadorPlural = "itens listados"
        Me.PrLista.ContadorSingular = "item listado"
        Me.PrLista.Dialogo = False
        Me.PrLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrLista.ExecutaEventoMenuClick = True
        Me.PrLista.InfoStatus = ""
        Me.PrLista.ItemEDSelecionado = Nothing
        Me.PrLista.LinhaColunaBaseZERO = True
        Me.PrLista.Location = New System.Drawing.Point(0, 0)
        Me.PrLista.Name = "PrLista"
        Me.PrLista.Size = New System.Drawing.Size(551, 321)
        Me.PrLista.TabIndex = 0
        Me.PrLista.TemCriterios = False
        Me.PrLista.UseWaitCursor = Nothing
        '
        'frmItemCredenciadoLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 321)
        Me.Controls.Add(Me.PrLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(525, 284)
        Me.Name = "frmItemCredenciadoLista"
        Me.Text = "Item Fiscalização Credenciado"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrLista As PRD1LibNET.prLista
End Class
