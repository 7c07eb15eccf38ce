<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiscais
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim btnAfastamento As PRD1LibNET.CItemMenu = New PRD1LibNET.CItemMenu()
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED2 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED3 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED4 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED5 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED6 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiscais))
        Me.prLista = New PRD1LibNET.prLista()
        Me.txtCPF = New PRD1LibNET.prCPFCNPJ()
        Me.txtNome = New PRD1LibNET.prTextBox()
        Me.txtCodOperSCA = New PRD1LibNET.prTextBox()
        Me.txtMatricula = New PRD1LibNET.prTextBox()
        Me.prLista.SuspendLayout
        Me.SuspendLayout
        '
        'prLista
        '
        Me.prLista.AccessibleRole = Nothing
        Me.prLista.AlturaCriterio = 120
        Me.prLista.AutoScrollMargin = Nothing
        Me.prLista.AutoScrollMinSize = Nothing
        Me.prLista.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prLista.BackgroundImage = Nothing
        Me.prLista.BackgroundImageLayout = Nothing
        Me.prLista.BarraCriteriosInfoMsg = Nothing
        Me.prLista.BarraCriteriosSSTab = Nothing
        Me.prLista.BarraStatus = true
        Me.prLista.BorderStyle = Nothing
        Me.prLista.BotaoDetalhesAlturaBotao = 23
        Me.prLista.BotaoDetalhesGerarBotao = true
        Me.prLista.BotaoDetalhesTitulo = "Detalhes..."
        Me.prLista.BotaoDetalhesToolTip = "Detalhes"
        Me.prLista.BotaoDetalhesVisible = true
        Me.prLista.BotaoEditarAlturaBotao = 23
        Me.prLista.BotaoEditarGerarBotao = true
        Me.prLista.BotaoEditarTitulo = "Editar..."
        Me.prLista.BotaoEditarToolTip = "Editar"
        Me.prLista.BotaoEditarVisible = true
        Me.prLista.BotaoExcluirAlturaBotao = 23
        Me.prLista.BotaoExcluirGerarBotao = true
        Me.prLista.BotaoExcluirTitulo = "Excluir"
        Me.prLista.BotaoExcluirToolTip = "Excluir"
        Me.prLista.BotaoExcluirVisible = true
        Me.prLista.BotaoImprimirEnable = false
        Me.prLista.BotaoImprimirText = "Imprimir"
        Me.prLista.BotaoImprimirVisible = true
        Me.prLista.BotaoLimparVisible = true
        Me.prLista.BotaoLocalizarDefault = false
        Me.prLista.BotaoLocalizarEnable = true
        Me.prLista.BotaoLocalizarText = "Localizar"
        Me.prLista.BotaoLocalizarVisible = true
        Me.prLista.BotaoMovBaixo = true
        Me.prLista.BotaoMovCima = true
        Me.prLista.BotaoNovoAlturaBotao = 23
        Me.prLista.BotaoNovoGerarBotao = true
        Me.prLista.BotaoNovoTitulo = "Novo..."
        Me.prLista.BotaoNovoToolTip = "Novo"
        Me.prLista.BotaoNovoVisible = true
        Me.prLista.BotaoRodapeEnable = true
        Me.prLista.BotaoRodapeText = "Mais"
        Me.prLista.BotaoRodapeVisible = false
        Me.prLista.BotoesFecharAjuda = true
        Me.prLista.BotoesLaterais = true
        Me.prLista.BotoesMovimentoItens = PRD1LibNET.enBotoesMovimentoItens.Nenhum
        Me.prLista.CabecalhoMultiLinha = false
        Me.prLista.CabecalhoTituloImpressao = Nothing
        Me.prLista.CausesValidation = Nothing
        btnAfastamento.AlturaBotao = 23
        btnAfastamento.BeginGroup = false
        btnAfastamento.Checked = false
        btnAfastamento.DefaultDblClick = false
        btnAfastamento.Enabled = true
        btnAfastamento.GerarBotao = true
        btnAfastamento.Icone = Nothing
        btnAfastamento.ItemMenuPai = ""
        btnAfastamento.Name = "btnAfastamento"
        btnAfastamento.Nome = "btnAfastamento"
        btnAfastamento.TemPermissao = true
        btnAfastamento.Titulo = "Afastamento"
        btnAfastamento.ToolTip = ""
        btnAfastamento.TransacoesAssociadas = ""
        btnAfastamento.Visible = true
        Me.prLista.ColecaoMenusPersonalizados.AddRange(New PRD1LibNET.CItemMenu() {btnAfastamento})
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.ColunaFinal = -1
        ColunaED1.ColunaInicial = -1
        ColunaED1.ColunaPai = ""
        ColunaED1.DataPropertyName = "nroMatriculaId"
        ColunaED1.HeaderText = "ID"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Mostrar_Codigo_Dominio = false
        ColunaED1.Name = "ID"
        ColunaED1.Nivel = 0
        ColunaED1.Ordenavel = true
        ColunaED1.ReadOnly = true
        ColunaED1.ReadOnly_ = true
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED1.Visible = true
        ColunaED1.Width = 100
        ColunaED2.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED2.ColunaFinal = -1
        ColunaED2.ColunaInicial = -1
        ColunaED2.ColunaPai = ""
        ColunaED2.DataPropertyName = "nomeFiscal"
        ColunaED2.HeaderText = "Nome"
        ColunaED2.Historico_PRCombos = ""
        ColunaED2.Mascara = ""
        ColunaED2.Mostrar_Codigo_Dominio = false
        ColunaED2.Name = "Nome"
        ColunaED2.Nivel = 0
        ColunaED2.Ordenavel = true
        ColunaED2.ReadOnly = true
        ColunaED2.ReadOnly_ = true
        ColunaED2.Tabela_Dominio = ""
        ColunaED2.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED2.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED2.Visible = true
        ColunaED2.Width = 100
        ColunaED3.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED3.ColunaFinal = -1
        ColunaED3.ColunaInicial = -1
        ColunaED3.ColunaPai = ""
        ColunaED3.DataPropertyName = "cpfFiscal"
        ColunaED3.HeaderText = "CPF"
        ColunaED3.Historico_PRCombos = ""
        ColunaED3.Mascara = "000\.000\.000-00"
        ColunaED3.Mostrar_Codigo_Dominio = false
        ColunaED3.Name = "CPF"
        ColunaED3.Nivel = 0
        ColunaED3.Ordenavel = true
        ColunaED3.ReadOnly = true
        ColunaED3.ReadOnly_ = true
        ColunaED3.Tabela_Dominio = ""
        ColunaED3.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED3.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED3.Visible = true
        ColunaED3.Width = 100
        ColunaED4.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED4.ColunaFinal = -1
        ColunaED4.ColunaInicial = -1
        ColunaED4.ColunaPai = ""
        ColunaED4.DataPropertyName = "codOperSCA"
        ColunaED4.HeaderText = "Código Usuário SCA"
        ColunaED4.Historico_PRCombos = ""
        ColunaED4.Mascara = ""
        ColunaED4.Mostrar_Codigo_Dominio = false
        ColunaED4.Name = "CodigoUsuarioSCA"
        ColunaED4.Nivel = 0
        ColunaED4.Ordenavel = true
        ColunaED4.ReadOnly = true
        ColunaED4.ReadOnly_ = true
        ColunaED4.Tabela_Dominio = ""
        ColunaED4.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED4.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED4.Visible = true
        ColunaED4.Width = 100
        ColunaED5.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED5.ColunaFinal = -1
        ColunaED5.ColunaInicial = -1
        ColunaED5.ColunaPai = ""
        ColunaED5.DataPropertyName = "siglaClienteSCA"
        ColunaED5.HeaderText = "Sigla Cliente"
        ColunaED5.Historico_PRCombos = ""
        ColunaED5.Mascara = ""
        ColunaED5.Mostrar_Codigo_Dominio = false
        ColunaED5.Name = "SiglaCliente"
        ColunaED5.Nivel = 0
        ColunaED5.Ordenavel = true
        ColunaED5.ReadOnly = true
        ColunaED5.ReadOnly_ = true
        ColunaED5.Tabela_Dominio = ""
        ColunaED5.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED5.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED5.Visible = true
        ColunaED5.Width = 100
        ColunaED6.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED6.ColunaFinal = -1
        ColunaED6.ColunaInicial = -1
        ColunaED6.ColunaPai = ""
        ColunaED6.DataPropertyName = ""
        ColunaED6.HeaderText = "Afastamento"
        ColunaED6.Historico_PRCombos = ""
        ColunaED6.Mascara = ""
        ColunaED6.Mostrar_Codigo_Dominio = false
        ColunaED6.Name = "Afastamento"
        ColunaED6.Nivel = 0
        ColunaED6.Ordenavel = true
        ColunaED6.ReadOnly = true
        ColunaED6.ReadOnly_ = true
        ColunaED6.Tabela_Dominio = ""
        ColunaED6.Tag = PRD1LibNET.BaseColunaED.enTypeTag.Nenhum
        ColunaED6.Type = PRD1LibNET.BaseColunaED.enTypeColunm.Texto
        ColunaED6.Visible = true
        ColunaED6.Width = 100
        Me.prLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {ColunaED1, ColunaED2, ColunaED3, ColunaED4, ColunaED5, ColunaED6})
        Me.prLista.ContadorPlural = "fiscais listados"
        Me.prLista.ContadorSingular = "fiscal listado"
        Me.prLista.Controls.Add(Me.txtCPF)
        Me.prLista.Controls.Add(Me.txtNome)
        Me.prLista.Controls.Add(Me.txtCodOperSCA)
        Me.prLista.Controls.Add(Me.txtMatricula)
        Me.prLista.Dialogo = false
        Me.prLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prLista.ExecutaEventoMenuClick = true
        Me.prLista.InfoStatus = ""
        Me.prLista.ItemEDSelecionado = Nothing
        Me.prLista.LinhaColunaBaseZERO = true
        Me.prLista.Location = New System.Drawing.Point(0, 0)
        Me.prLista.MultiSelect = true
        Me.prLista.Name = "prLista"
        Me.prLista.PermitirExclusaoLinhasPeloUsuario = false
        Me.prLista.PermitirInclusaoLinhasPeloUsuario = false
        Me.prLista.Size = New System.Drawing.Size(550, 370)
        Me.prLista.TabIndex = 17
        Me.prLista.TemCriterios = true
        Me.prLista.UseWaitCursor = Nothing
        '
        'txtCPF
        '
        Me.txtCPF.AccessibleRole = Nothing
        Me.txtCPF.AceitaAcentos = false
        Me.txtCPF.AutoScrollMargin = Nothing
        Me.txtCPF.AutoScrollMinSize = Nothing
        Me.txtCPF.BackgroundImage = Nothing
        Me.txtCPF.BackgroundImageLayout = Nothing
        Me.txtCPF.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCPF.BorderStyle = Nothing
        Me.txtCPF.CausesValidation = Nothing
        Me.txtCPF.ComMascara = true
        Me.txtCPF.LabelText = "CPF:"
        Me.txtCPF.LeftControl = 40
        Me.txtCPF.Location = New System.Drawing.Point(23, 99)
        Me.txtCPF.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCPF.Mask = "###\.###\.###\-##"
        Me.txtCPF.MaxLenght = 0
        Me.txtCPF.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCPF.Multiline = false
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.NoBorderReadOnly = false
        Me.txtCPF.ReadOnly = false
        Me.txtCPF.ReadOnly_ = false
        Me.txtCPF.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCPF.SelectedText = ""
        Me.txtCPF.SelectionLength = 0
        Me.txtCPF.SelectionStart = 0
        Me.txtCPF.Size = New System.Drawing.Size(130, 20)
        Me.txtCPF.SomenteMaiusculas = false
        Me.txtCPF.TabelaAceitos = ""
        Me.txtCPF.TabelaNaoAceitos = ""
        Me.txtCPF.TabIndex = 42
        Me.txtCPF.Tipo = PRD1LibNET.prTextBase.enTipo.SOMENTE_NUMEROS
        Me.txtCPF.TipoDocumento = PRD1LibNET.enumTipoDocumento.CPF
        Me.txtCPF.UsarAceitosNaoAceitos = false
        Me.txtCPF.UseWaitCursor = Nothing
        '
        'txtNome
        '
        Me.txtNome.AccessibleRole = Nothing
        Me.txtNome.AceitaAcentos = true
        Me.txtNome.AutoScrollMargin = Nothing
        Me.txtNome.AutoScrollMinSize = Nothing
        Me.txtNome.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtNome.BackColor = System.Drawing.Color.Transparent
        Me.txtNome.BackgroundImage = Nothing
        Me.txtNome.BackgroundImageLayout = Nothing
        Me.txtNome.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtNome.BorderStyle = Nothing
        Me.txtNome.CausesValidation = Nothing
        Me.txtNome.ComMascara = false
        Me.txtNome.LabelText = "Nome:"
        Me.txtNome.LeftControl = 40
        Me.txtNome.Location = New System.Drawing.Point(23, 76)
        Me.txtNome.Mask = ""
        Me.txtNome.MaxLenght = 66
        Me.txtNome.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtNome.Multiline = false
        Me.txtNome.Name = "txtNome"
        Me.txtNome.NoBorderReadOnly = false
        Me.txtNome.ReadOnly = false
        Me.txtNome.ReadOnly_ = false
        Me.txtNome.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNome.SelectedText = ""
        Me.txtNome.SelectionLength = 0
        Me.txtNome.SelectionStart = 0
        Me.txtNome.Size = New System.Drawing.Size(295, 20)
        Me.txtNome.SomenteMaiusculas = false
        Me.txtNome.TabelaAceitos = ""
        Me.txtNome.TabelaNaoAceitos = "'"
        Me.txtNome.TabIndex = 41
        Me.txtNome.Tipo = PRD1LibNET.prTextBase.enTipo.TEXTO
        Me.txtNome.UsarAceitosNaoAceitos = true
        Me.txtNome.UseWaitCursor = Nothing
        '
        'txtCodOperSCA
        '
        Me.txtCodOperSCA.AccessibleRole = Nothing
        Me.txtCodOperSCA.AceitaAcentos = false
        Me.txtCodOperSCA.AutoScrollMargin = Nothing
        Me.txtCodOperSCA.AutoScrollMinSize = Nothing
        Me.txtCodOperSCA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCodOperSCA.BackColor = System.Drawing.Color.Transparent
        Me.txtCodOperSCA.BackgroundImage = Nothing
        Me.txtCodOperSCA.BackgroundImageLayout = Nothing
        Me.txtCodOperSCA.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCodOperSCA.BorderStyle = Nothing
        Me.txtCodOperSCA.CausesValidation = Nothing
        Me.txtCodOperSCA.ComMascara = false
        Me.txtCodOperSCA.LabelText = "Código Usuário SCA:"
        Me.txtCodOperSCA.LeftControl = 110
        Me.txtCodOperSCA.Location = New System.Drawing.Point(23, 50)
        Me.txtCodOperSCA.Mask = ""
        Me.txtCodOperSCA.MaxLenght = 10
        Me.txtCodOperSCA.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCodOperSCA.Multiline = false
        Me.txtCodOperSCA.Name = "txtCodOperSCA"
        Me.txtCodOperSCA.NoBorderReadOnly = false
        Me.txtCodOperSCA.ReadOnly = false
        Me.txtCodOperSCA.ReadOnly_ = false
        Me.txtCodOperSCA.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCodOperSCA.SelectedText = ""
        Me.txtCodOperSCA.SelectionLength = 0
        Me.txtCodOperSCA.SelectionStart = 0
        Me.txtCodOperSCA.Size = New System.Drawing.Size(207, 20)
        Me.txtCodOperSCA.SomenteMaiusculas = false
        Me.txtCodOperSCA.TabelaAceitos = ""
        Me.txtCodOperSCA.TabelaNaoAceitos = ""
        Me.txtCodOperSCA.TabIndex = 40
        Me.txtCodOperSCA.Tipo = PRD1LibNET.prTextBase.enTipo.SOMENTE_NUMEROS
        Me.txtCodOperSCA.UsarAceitosNaoAceitos = false
        Me.txtCodOperSCA.UseWaitCursor = Nothing
        '
        'txtMatricula
        '
        Me.txtMatricula.AccessibleRole = Nothing
        Me.txtMatricula.AceitaAcentos = false
        Me.txtMatricula.AutoScrollMargin = Nothing
        Me.txtMatricula.AutoScrollMinSize = Nothing
        Me.txtMatricula.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtMatricula.BackColor = System.Drawing.Color.Transparent
        Me.txtMatricula.BackgroundImage = Nothing
        Me.txtMatricula.BackgroundImageLayout = Nothing
        Me.txtMatricula.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMatricula.BorderStyle = Nothing
        Me.txtMatricula.CausesValidation = Nothing
        Me.txtMatricula.ComMascara = false
        Me.txtMatricula.LabelText = "ID:"
        Me.txtMatricula.LeftControl = 40
        Me.txtMatricula.Location = New System.Drawing.Point(23, 24)
        Me.txtMatricula.Mask = ""
        Me.txtMatricula.MaxLenght = 10
        Me.txtMatricula.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtMatricula.Multiline = false
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.NoBorderReadOnly = false
        Me.txtMatricula.ReadOnly = false
        Me.txtMatricula.ReadOnly_ = false
        Me.txtMatricula.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMatricula.SelectedText = ""
        Me.txtMatricula.SelectionLength = 0
        Me.txtMatricula.SelectionStart = 0
        Me.txtMatricula.Size = New System.Drawing.Size(130, 20)
        Me.txtMatricula.SomenteMaiusculas = false
        Me.txtMatricula.TabelaAceitos = ""
        Me.txtMatricula.TabelaNaoAceitos = ""
        Me.txtMatricula.TabIndex = 39
        Me.txtMatricula.Tipo = PRD1LibNET.prTextBase.enTipo.SOMENTE_NUMEROS
        Me.txtMatricula.UsarAceitosNaoAceitos = false
        Me.txtMatricula.UseWaitCursor = Nothing
        '
        'frmFiscais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 370)
        Me.Controls.Add(Me.prLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(566, 405)
        Me.Name = "frmFiscais"
        Me.Text = "Fiscal"
        Me.prLista.ResumeLayout(false)
        Me.prLista.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents prLista As PRD1LibNET.prLista
    Friend WithEvents txtCPF As PRD1LibNET.prCPFCNPJ
    Friend WithEvents txtNome As PRD1LibNET.prTextBox
    Friend WithEvents txtCodOperSCA As PRD1LibNET.prTextBox
    Friend WithEvents txtMatricula As PRD1LibNET.prTextBox
End Class
