<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorioProcesso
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
        Me.btnImprimir = New PRD1LibNET.prButton()
        Me.txtPeriodoInicial = New PRD1LibNET.prTextBox()
        Me.txtPeriodoFinal = New PRD1LibNET.prTextBox()
        Me.btnFechar = New PRD1LibNET.prButton()
        Me.btnAjuda = New PRD1LibNET.prButton()
        Me.SuspendLayout()
        '
        'btnImprimir
        '
        Me.btnImprimir.Location = New System.Drawing.Point(309, 70)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(75, 23)
        Me.btnImprimir.TabIndex = 1
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'txtPeriodoInicial
        '
        Me.txtPeriodoInicial.AccessibleRole = Nothing
        Me.txtPeriodoInicial.AceitaAcentos = False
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
        Me.txtPeriodoInicial.LeftControl = 50
        Me.txtPeriodoInicial.Location = New System.Drawing.Point(12, 12)
        Me.txtPeriodoInicial.Mask = "##/##/####"
        Me.txtPeriodoInicial.MaxLenght = 0
        Me.txtPeriodoInicial.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtPeriodoInicial.Multiline = False
        Me.txtPeriodoInicial.Name = "txtPeriodoInicial"
        Me.txtPeriodoInicial.NoBorderReadOnly = False
        Me.txtPeriodoInicial.ReadOnly = False
        Me.txtPeriodoInicial.ReadOnly_ = False
        Me.txtPeriodoInicial.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPeriodoInicial.Size = New System.Drawing.Size(150, 20)
        Me.txtPeriodoInicial.SomenteMaiusculas = False
        Me.txtPeriodoInicial.TabelaAceitos = ""
        Me.txtPeriodoInicial.TabelaNaoAceitos = ""
        Me.txtPeriodoInicial.TabIndex = 2
        Me.txtPeriodoInicial.Tipo = PRD1LibNET.prTextBase.enTipo.texto
        Me.txtPeriodoInicial.UsarAceitosNaoAceitos = False
        Me.txtPeriodoInicial.UseWaitCursor = Nothing
        '
        'txtPeriodoFinal
        '
        Me.txtPeriodoFinal.AccessibleRole = Nothing
        Me.txtPeriodoFinal.AceitaAcentos = False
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
        Me.txtPeriodoFinal.Location = New System.Drawing.Point(168, 12)
        Me.txtPeriodoFinal.Mask = "##/##/####"
        Me.txtPeriodoFinal.MaxLenght = 0
        Me.txtPeriodoFinal.MinimumSize = New System.Drawing.Size(100, 20)
        Me.txtPeriodoFinal.Multiline = False
        Me.txtPeriodoFinal.Name = "txtPeriodoFinal"
        Me.txtPeriodoFinal.NoBorderReadOnly = False
        Me.txtPeriodoFinal.ReadOnly = False
        Me.txtPeriodoFinal.ReadOnly_ = False
        Me.txtPeriodoFinal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPeriodoFinal.Size = New System.Drawing.Size(120, 20)
        Me.txtPeriodoFinal.SomenteMaiusculas = False
        Me.txtPeriodoFinal.TabelaAceitos = ""
        Me.txtPeriodoFinal.TabelaNaoAceitos = ""
        Me.txtPeriodoFinal.TabIndex = 3
        Me.txtPeriodoFinal.Tipo = PRD1LibNET.prTextBase.enTipo.texto
        Me.txtPeriodoFinal.UsarAceitosNaoAceitos = False
        Me.txtPeriodoFinal.UseWaitCursor = Nothing
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(309, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Location = New System.Drawing.Point(309, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 5
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'frmRelatorioProcesso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 105)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPeriodoFinal)
        Me.Controls.Add(Me.txtPeriodoInicial)
        Me.Controls.Add(Me.btnImprimir)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(414, 140)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(414, 140)
        Me.Name = "frmRelatorioProcesso"
        Me.ResumeLayout(False)

    End Sub
  Friend WithEvents btnImprimir As PRD1LibNET.prButton
  Friend WithEvents txtPeriodoInicial As PRD1LibNET.prTextBox
  Friend WithEvents txtPeriodoFinal As PRD1LibNET.prTextBox
  Friend WithEvents btnFechar As PRD1LibNET.prButton
  Friend WithEvents btnAjuda As PRD1LibNET.prButton
End Class
