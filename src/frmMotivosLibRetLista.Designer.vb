<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMotivosLibRetLista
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
        Dim Motivos As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim Quantidade As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim ColunaED1 As PRD1LibNET.ColunaED = New PRD1LibNET.ColunaED()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMotivosLibRetLista))
        Me.imgIcones = New System.Windows.Forms.ImageList(Me.components)
        Me.PrLista = New PRD1LibNET.prLista()
        Me.SuspendLayout()
        '
        'imgIcones
        '
        Me.imgIcones.ImageStream = CType(resources.GetObject("imgIcones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcones.Images.SetKeyName(0, "MotivoLiberacao.ico")
        Me.imgIcones.Images.SetKeyName(1, "MotivoRetencao.ico")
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
        Me.PrLista.BotaoRodapeEnable = False
        Me.PrLista.BotaoRodapeText = "Mais"
        Me.PrLista.BotaoRodapeVisible = True
        Me.PrLista.BotoesFecharAjuda = True
        Me.PrLista.BotoesLaterais = True
        Me.PrLista.CausesValidation = Nothing
        Motivos.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Motivos.DataPropertyName = "descricao"
        Motivos.HeaderText = "Motivos"
        Motivos.Historico_PRCombos = ""
        Motivos.Mascara = ""
        Motivos.Name = "Motivos"
        Motivos.Ordenavel = True
        Motivos.ReadOnly_ = True
        Motivos.Tabela_Dominio = ""
        Motivos.Tag = PRD1LibNET.BaseColunaED.enTypeTag.STRING
        Motivos.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        Motivos.Visible = True
        Motivos.Width = 100
        Quantidade.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Quantidade.DataPropertyName = "qtdItem"
        Quantidade.HeaderText = "Quantidade"
        Quantidade.Historico_PRCombos = ""
        Quantidade.Mascara = ""
        Quantidade.Name = "Quantidade"
        Quantidade.Ordenavel = True
        Quantidade.ReadOnly_ = True
        Quantidade.Tabela_Dominio = ""
        Quantidade.Tag = PRD1LibNET.BaseColunaED.enTypeTag.STRING
        Quantidade.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        Quantidade.Visible = True
        Quantidade.Width = 100
        ColunaED1.Alinhamento = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColunaED1.DataPropertyName = ""
        ColunaED1.HeaderText = "nroIntMotivo"
        ColunaED1.Historico_PRCombos = ""
        ColunaED1.Mascara = ""
        ColunaED1.Name = "nroIntMotivo"
        ColunaED1.Ordenavel = True
        ColunaED1.ReadOnly_ = True
        ColunaED1.Tabela_Dominio = ""
        ColunaED1.Tag = PRD1LibNET.BaseColunaED.enTypeTag.STRING
        ColunaED1.Type = PRD1LibNET.BaseColunaED.enTypeColunm.TextBox
        ColunaED1.Visible = False
        ColunaED1.Width = 100
        Me.PrLista.Colunas.AddRange(New PRD1LibNET.ColunaED() {Motivos, Quantidade, ColunaED1})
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
        Me.PrLista.Size = New System.Drawing.Size(420, 238)
        Me.PrLista.TabIndex = 0
        Me.PrLista.TemCriterios = False
        Me.PrLista.UseWaitCursor = Nothing
        '
        'frmMotivosLibRetLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 238)
        Me.Controls.Add(Me.PrLista)
        Me.MinimumSize = New System.Drawing.Size(436, 274)
        Me.Name = "frmMotivosLibRetLista"
        Me.Text = "Motivo de Retenção"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgIcones As System.Windows.Forms.ImageList
    Friend WithEvents PrLista As PRD1LibNET.prLista
End Class
