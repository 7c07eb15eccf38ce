<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelPorItemCriterio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelPorItemCriterio))
        Me.btnLimpar = New PRD1LibNET.prButton
        Me.btnImprimir = New PRD1LibNET.prButton
        Me.btnLocalizar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.btnFechar = New PRD1LibNET.prButton
        Me.treeEstrutura = New System.Windows.Forms.TreeView
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.prTpCreden = New PRCAFLIB.prTipoCredenciado
        Me.txtPeriodoInicial = New PRD1LibNET.prTextBox
        Me.txtPeriodoFinal = New PRD1LibNET.prTextBox
        Me.SuspendLayout()
        '
        'btnLimpar
        '
        Me.btnLimpar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLimpar.Location = New System.Drawing.Point(544, 99)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(75, 23)
        Me.btnLimpar.TabIndex = 5
        Me.btnLimpar.Text = "Limpar"
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.Location = New System.Drawing.Point(544, 128)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(75, 23)
        Me.btnImprimir.TabIndex = 6
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'btnLocalizar
        '
        Me.btnLocalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLocalizar.Location = New System.Drawing.Point(544, 70)
        Me.btnLocalizar.Name = "btnLocalizar"
        Me.btnLocalizar.Size = New System.Drawing.Size(75, 23)
        Me.btnLocalizar.TabIndex = 4
        Me.btnLocalizar.Text = "Localizar"
        Me.btnLocalizar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(544, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 8
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(544, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 7
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'treeEstrutura
        '
        Me.treeEstrutura.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeEstrutura.Location = New System.Drawing.Point(12, 64)
        Me.treeEstrutura.Name = "treeEstrutura"
        Me.treeEstrutura.Size = New System.Drawing.Size(526, 262)
        Me.treeEstrutura.TabIndex = 9
        '
        'PrintDocument1
        '
        '
        'prTpCreden
        '
        Me.prTpCreden.BackColor = System.Drawing.Color.Transparent
        Me.prTpCreden.Location = New System.Drawing.Point(27, 10)
        Me.prTpCreden.Name = "prTpCreden"
        Me.prTpCreden.Size = New System.Drawing.Size(373, 22)
        Me.prTpCreden.TabIndex = 1
        '
        'txtPeriodoInicial
        '
        Me.txtPeriodoInicial.AccessibleRole = Nothing
        Me.txtPeriodoInicial.AceitaAcentos = False
        Me.txtPeriodoInicial.AutoCompleteMask = False
        Me.txtPeriodoInicial.AutoScrollMargin = Nothing
        Me.txtPeriodoInicial.AutoScrollMinSize = Nothing
        Me.txtPeriodoInicial.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtPeriodoInicial.BackColor = System.Drawing.Color.Transparent
        Me.txtPeriodoInicial.BackgroundImage = Nothing
        Me.txtPeriodoInicial.BackgroundImageLayout = Nothing
        Me.txtPeriodoInicial.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPeriodoInicial.BorderStyle = Nothing
        Me.txtPeriodoInicial.CausesValidation = Nothing
        Me.txtPeriodoInicial.ComMascara = True
        Me.txtPeriodoInicial.LabelText = "Período: "
        Me.txtPeriodoInicial.LeftControl = 56
        Me.txtPeriodoInicial.LimpaQuandoZero = True
        Me.txtPeriodoInicial.Location = New System.Drawing.Point(27, 38)
        Me.txtPeriodoInicial.Mask = "##/##/####"
        Me.txtPeriodoInicial.MaxLenght = 0
        Me.txtPeriodoInicial.MaxLength = 0
        Me.txtPeriodoInicial.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtPeriodoInicial.Multiline = False
        Me.txtPeriodoInicial.Name = "txtPeriodoInicial"
        Me.txtPeriodoInicial.NoBorderReadOnly = False
        Me.txtPeriodoInicial.ReadOnly = False
        Me.txtPeriodoInicial.ReadOnly_ = False
        Me.txtPeriodoInicial.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPeriodoInicial.SelectedText = ""
        Me.txtPeriodoInicial.SelectionLength = 0
        Me.txtPeriodoInicial.SelectionStart = 0
        Me.txtPeriodoInicial.Size = New System.Drawing.Size(150, 20)
        Me.txtPeriodoInicial.SomenteMaiusculas = False
        Me.txtPeriodoInicial.TabelaAceitos = ""
        Me.txtPeriodoInicial.TabelaNaoAceitos = ""
        Me.txtPeriodoInicial.TabIndex = 2
        Me.txtPeriodoInicial.TextValor = 0.0R
        Me.txtPeriodoInicial.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtPeriodoInicial.UsarAceitosNaoAceitos = False
        Me.txtPeriodoInicial.UseWaitCursor = Nothing
        Me.txtPeriodoInicial.VlrMaxDecimais = CType(0, Short)
        Me.txtPeriodoInicial.VlrMaxTamanho = CType(0, Short)
        '
        'txtPeriodoFinal
        '
        Me.txtPeriodoFinal.AccessibleRole = Nothing
        Me.txtPeriodoFinal.AceitaAcentos = False
        Me.txtPeriodoFinal.AutoCompleteMask = False
        Me.txtPeriodoFinal.AutoScrollMargin = Nothing
        Me.txtPeriodoFinal.AutoScrollMinSize = Nothing
        Me.txtPeriodoFinal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtPeriodoFinal.BackColor = System.Drawing.Color.Transparent
        Me.txtPeriodoFinal.BackgroundImage = Nothing
        Me.txtPeriodoFinal.BackgroundImageLayout = Nothing
        Me.txtPeriodoFinal.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPeriodoFinal.BorderStyle = Nothing
        Me.txtPeriodoFinal.CausesValidation = Nothing
        Me.txtPeriodoFinal.ComMascara = True
        Me.txtPeriodoFinal.LabelText = "a"
        Me.txtPeriodoFinal.LeftControl = 20
        Me.txtPeriodoFinal.LimpaQuandoZero = True
        Me.txtPeriodoFinal.Location = New System.Drawing.Point(183, 38)
        Me.txtPeriodoFinal.Mask = "##/##/####"
        Me.txtPeriodoFinal.MaxLenght = 0
        Me.txtPeriodoFinal.MaxLength = 0
        Me.txtPeriodoFinal.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtPeriodoFinal.Multiline = False
        Me.txtPeriodoFinal.Name = "txtPeriodoFinal"
        Me.txtPeriodoFinal.NoBorderReadOnly = False
        Me.txtPeriodoFinal.ReadOnly = False
        Me.txtPeriodoFinal.ReadOnly_ = False
        Me.txtPeriodoFinal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPeriodoFinal.SelectedText = ""
        Me.txtPeriodoFinal.SelectionLength = 0
        Me.txtPeriodoFinal.SelectionStart = 0
        Me.txtPeriodoFinal.Size = New System.Drawing.Size(120, 20)
        Me.txtPeriodoFinal.SomenteMaiusculas = False
        Me.txtPeriodoFinal.TabelaAceitos = ""
        Me.txtPeriodoFinal.TabelaNaoAceitos = ""
        Me.txtPeriodoFinal.TabIndex = 3
        Me.txtPeriodoFinal.TextValor = 0.0R
        Me.txtPeriodoFinal.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtPeriodoFinal.UsarAceitosNaoAceitos = False
        Me.txtPeriodoFinal.UseWaitCursor = Nothing
        Me.txtPeriodoFinal.VlrMaxDecimais = CType(0, Short)
        Me.txtPeriodoFinal.VlrMaxTamanho = CType(0, Short)
        '
        'frmRelPorItemCriterio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 338)
        Me.Controls.Add(Me.txtPeriodoFinal)
        Me.Controls.Add(Me.txtPeriodoInicial)
        Me.Controls.Add(Me.prTpCreden)
        Me.Controls.Add(Me.treeEstrutura)
        Me.Controls.Add(Me.btnLimpar)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnLocalizar)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(647, 317)
        Me.Name = "frmRelPorItemCriterio"
        Me.Text = "Relatório por Item/Critério"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLimpar As PRD1LibNET.prButton
    Friend WithEvents btnImprimir As PRD1LibNET.prButton
    Friend WithEvents btnLocalizar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents treeEstrutura As System.Windows.Forms.TreeView
    Friend WithEvents prTpCreden As PRCAFLIB.prTipoCredenciado
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents txtPeriodoInicial As PRD1LibNET.prTextBox
    Friend WithEvents txtPeriodoFinal As PRD1LibNET.prTextBox
End Class
