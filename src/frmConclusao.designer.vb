<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConclusao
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
        Me.prSPD = New PRD1LibNET.prTextBox
        Me.btnSalvar = New PRD1LibNET.prButton
        Me.prDescricao = New PRD1LibNET.prTextBox
        Me.prCredenciado = New PRD1LibNET.prTextBox
        Me.prCidade = New PRD1LibNET.prTextBox
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnGerarPDF = New PRD1LibNET.prButton
        Me.SuspendLayout()
        '
        'prSPD
        '
        Me.prSPD.AccessibleRole = Nothing
        Me.prSPD.AceitaAcentos = True
        Me.prSPD.AutoCompleteMask = False
        Me.prSPD.AutoScrollMargin = Nothing
        Me.prSPD.AutoScrollMinSize = Nothing
        Me.prSPD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prSPD.BackColor = System.Drawing.Color.Transparent
        Me.prSPD.BackgroundImage = Nothing
        Me.prSPD.BackgroundImageLayout = Nothing
        Me.prSPD.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prSPD.BorderStyle = Nothing
        Me.prSPD.CausesValidation = Nothing
        Me.prSPD.ComMascara = True
        Me.prSPD.LabelText = "SPD: "
        Me.prSPD.LeftControl = 75
        Me.prSPD.LimpaQuandoZero = True
        Me.prSPD.Location = New System.Drawing.Point(12, 70)
        Me.prSPD.Mask = ""
        Me.prSPD.MaxLenght = 13
        Me.prSPD.MaxLength = 13
        Me.prSPD.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prSPD.Multiline = False
        Me.prSPD.Name = "prSPD"
        Me.prSPD.NoBorderReadOnly = False
        Me.prSPD.ReadOnly = False
        Me.prSPD.ReadOnly_ = False
        Me.prSPD.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prSPD.SelectedText = ""
        Me.prSPD.SelectionLength = 0
        Me.prSPD.SelectionStart = 0
        Me.prSPD.Size = New System.Drawing.Size(188, 20)
        Me.prSPD.SomenteMaiusculas = False
        Me.prSPD.TabelaAceitos = ""
        Me.prSPD.TabelaNaoAceitos = ""
        Me.prSPD.TabIndex = 2
        Me.prSPD.TextValor = 0
        Me.prSPD.Tipo = PRD1LibNET.prTextBase.enTipo.Alfanumerico
        Me.prSPD.UsarAceitosNaoAceitos = False
        Me.prSPD.UseWaitCursor = Nothing
        Me.prSPD.VlrMaxDecimais = 0
        Me.prSPD.VlrMaxTamanho = 0
        '
        'btnSalvar
        '
        Me.btnSalvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvar.Location = New System.Drawing.Point(734, 41)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(75, 23)
        Me.btnSalvar.TabIndex = 5
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'prDescricao
        '
        Me.prDescricao.AccessibleRole = Nothing
        Me.prDescricao.AceitaAcentos = True
        Me.prDescricao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prDescricao.AutoCompleteMask = False
        Me.prDescricao.AutoScrollMargin = Nothing
        Me.prDescricao.AutoScrollMinSize = Nothing
        Me.prDescricao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prDescricao.BackColor = System.Drawing.Color.Transparent
        Me.prDescricao.BackgroundImage = Nothing
        Me.prDescricao.BackgroundImageLayout = Nothing
        Me.prDescricao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prDescricao.BorderStyle = Nothing
        Me.prDescricao.CausesValidation = Nothing
        Me.prDescricao.ComMascara = False
        Me.prDescricao.LabelText = "Descrição:"
        Me.prDescricao.LeftControl = 75
        Me.prDescricao.LimpaQuandoZero = True
        Me.prDescricao.Location = New System.Drawing.Point(12, 96)
        Me.prDescricao.Mask = ""
        Me.prDescricao.MaxLenght = 0
        Me.prDescricao.MaxLength = 0
        Me.prDescricao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prDescricao.Multiline = True
        Me.prDescricao.Name = "prDescricao"
        Me.prDescricao.NoBorderReadOnly = False
        Me.prDescricao.ReadOnly = False
        Me.prDescricao.ReadOnly_ = False
        Me.prDescricao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.prDescricao.SelectedText = ""
        Me.prDescricao.SelectionLength = 0
        Me.prDescricao.SelectionStart = 0
        Me.prDescricao.Size = New System.Drawing.Size(716, 353)
        Me.prDescricao.SomenteMaiusculas = False
        Me.prDescricao.TabelaAceitos = ""
        Me.prDescricao.TabelaNaoAceitos = ""
        Me.prDescricao.TabIndex = 3
        Me.prDescricao.TextValor = 0
        Me.prDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.Alfanumerico
        Me.prDescricao.UsarAceitosNaoAceitos = False
        Me.prDescricao.UseWaitCursor = Nothing
        Me.prDescricao.VlrMaxDecimais = 0
        Me.prDescricao.VlrMaxTamanho = 0
        '
        'prCredenciado
        '
        Me.prCredenciado.AccessibleRole = Nothing
        Me.prCredenciado.AceitaAcentos = True
        Me.prCredenciado.AutoCompleteMask = False
        Me.prCredenciado.AutoScrollMargin = Nothing
        Me.prCredenciado.AutoScrollMinSize = Nothing
        Me.prCredenciado.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prCredenciado.BackColor = System.Drawing.Color.Transparent
        Me.prCredenciado.BackgroundImage = Nothing
        Me.prCredenciado.BackgroundImageLayout = Nothing
        Me.prCredenciado.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prCredenciado.BorderStyle = Nothing
        Me.prCredenciado.CausesValidation = Nothing
        Me.prCredenciado.ComMascara = False
        Me.prCredenciado.LabelText = "Credenciado:"
        Me.prCredenciado.LeftControl = 75
        Me.prCredenciado.LimpaQuandoZero = True
        Me.prCredenciado.Location = New System.Drawing.Point(12, 18)
        Me.prCredenciado.Mask = ""
        Me.prCredenciado.MaxLenght = 0
        Me.prCredenciado.MaxLength = 0
        Me.prCredenciado.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prCredenciado.Multiline = False
        Me.prCredenciado.Name = "prCredenciado"
        Me.prCredenciado.NoBorderReadOnly = False
        Me.prCredenciado.ReadOnly = True
        Me.prCredenciado.ReadOnly_ = True
        Me.prCredenciado.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prCredenciado.SelectedText = ""
        Me.prCredenciado.SelectionLength = 0
        Me.prCredenciado.SelectionStart = 0
        Me.prCredenciado.Size = New System.Drawing.Size(409, 20)
        Me.prCredenciado.SomenteMaiusculas = False
        Me.prCredenciado.TabelaAceitos = ""
        Me.prCredenciado.TabelaNaoAceitos = ""
        Me.prCredenciado.TabIndex = 0
        Me.prCredenciado.TextValor = 0
        Me.prCredenciado.Tipo = PRD1LibNET.prTextBase.enTipo.Alfanumerico
        Me.prCredenciado.UsarAceitosNaoAceitos = False
        Me.prCredenciado.UseWaitCursor = Nothing
        Me.prCredenciado.VlrMaxDecimais = 0
        Me.prCredenciado.VlrMaxTamanho = 0
        '
        'prCidade
        '
        Me.prCidade.AccessibleRole = Nothing
        Me.prCidade.AceitaAcentos = True
        Me.prCidade.AutoCompleteMask = False
        Me.prCidade.AutoScrollMargin = Nothing
        Me.prCidade.AutoScrollMinSize = Nothing
        Me.prCidade.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.prCidade.BackColor = System.Drawing.Color.Transparent
        Me.prCidade.BackgroundImage = Nothing
        Me.prCidade.BackgroundImageLayout = Nothing
        Me.prCidade.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.prCidade.BorderStyle = Nothing
        Me.prCidade.CausesValidation = Nothing
        Me.prCidade.ComMascara = False
        Me.prCidade.LabelText = "Cidade:"
        Me.prCidade.LeftControl = 75
        Me.prCidade.LimpaQuandoZero = True
        Me.prCidade.Location = New System.Drawing.Point(12, 44)
        Me.prCidade.Mask = ""
        Me.prCidade.MaxLenght = 0
        Me.prCidade.MaxLength = 0
        Me.prCidade.MinimumSize = New System.Drawing.Size(5, 20)
        Me.prCidade.Multiline = False
        Me.prCidade.Name = "prCidade"
        Me.prCidade.NoBorderReadOnly = False
        Me.prCidade.ReadOnly = True
        Me.prCidade.ReadOnly_ = True
        Me.prCidade.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.prCidade.SelectedText = ""
        Me.prCidade.SelectionLength = 0
        Me.prCidade.SelectionStart = 0
        Me.prCidade.Size = New System.Drawing.Size(409, 20)
        Me.prCidade.SomenteMaiusculas = False
        Me.prCidade.TabelaAceitos = ""
        Me.prCidade.TabelaNaoAceitos = ""
        Me.prCidade.TabIndex = 1
        Me.prCidade.TextValor = 0
        Me.prCidade.Tipo = PRD1LibNET.prTextBase.enTipo.Alfanumerico
        Me.prCidade.UsarAceitosNaoAceitos = False
        Me.prCidade.UseWaitCursor = Nothing
        Me.prCidade.VlrMaxDecimais = 0
        Me.prCidade.VlrMaxTamanho = 0
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(734, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnGerarPDF
        '
        Me.btnGerarPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGerarPDF.Location = New System.Drawing.Point(734, 70)
        Me.btnGerarPDF.Name = "btnGerarPDF"
        Me.btnGerarPDF.Size = New System.Drawing.Size(75, 23)
        Me.btnGerarPDF.TabIndex = 6
        Me.btnGerarPDF.Text = "Gerar PDF"
        Me.btnGerarPDF.UseVisualStyleBackColor = True
        '
        'frmConclusao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 461)
        Me.Controls.Add(Me.btnGerarPDF)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.prCidade)
        Me.Controls.Add(Me.prCredenciado)
        Me.Controls.Add(Me.prDescricao)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.prSPD)
        Me.Name = "frmConclusao"
        Me.Text = "frmConclusao"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prSPD As PRD1LibNET.prTextBox
    Friend WithEvents btnSalvar As PRD1LibNET.prButton
    Friend WithEvents prDescricao As PRD1LibNET.prTextBox
    Friend WithEvents prCredenciado As PRD1LibNET.prTextBox
    Friend WithEvents prCidade As PRD1LibNET.prTextBox
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnGerarPDF As PRD1LibNET.prButton
End Class
