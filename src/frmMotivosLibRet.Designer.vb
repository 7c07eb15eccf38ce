<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMotivosLibRet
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMotivosLibRet))
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.lblMotivo = New System.Windows.Forms.Label
        Me.cmbMotivo = New System.Windows.Forms.ComboBox
        Me.txtQTD = New PRD1LibNET.prTextBox
        Me.imgIcones = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(571, 6)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 3
        '
        'lblMotivo
        '
        Me.lblMotivo.AutoSize = True
        Me.lblMotivo.Location = New System.Drawing.Point(12, 15)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(107, 13)
        Me.lblMotivo.TabIndex = 11
        Me.lblMotivo.Text = "Motivo de Liberação:"
        '
        'cmbMotivo
        '
        Me.cmbMotivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotivo.FormattingEnabled = True
        Me.cmbMotivo.Location = New System.Drawing.Point(125, 12)
        Me.cmbMotivo.Name = "cmbMotivo"
        Me.cmbMotivo.Size = New System.Drawing.Size(440, 21)
        Me.cmbMotivo.TabIndex = 1
        '
        'txtQTD
        '
        Me.txtQTD.AccessibleRole = Nothing
        Me.txtQTD.AceitaAcentos = False
        Me.txtQTD.AutoScrollMargin = Nothing
        Me.txtQTD.AutoScrollMinSize = Nothing
        Me.txtQTD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtQTD.BackColor = System.Drawing.Color.Transparent
        Me.txtQTD.BackgroundImage = Nothing
        Me.txtQTD.BackgroundImageLayout = Nothing
        Me.txtQTD.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtQTD.BorderStyle = Nothing
        Me.txtQTD.CausesValidation = Nothing
        Me.txtQTD.ComMascara = False
        Me.txtQTD.LabelText = "Quantidade:"
        Me.txtQTD.LeftControl = 113
        Me.txtQTD.Location = New System.Drawing.Point(12, 43)
        Me.txtQTD.Mask = Nothing
        Me.txtQTD.MaxLenght = 2
        Me.txtQTD.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtQTD.Multiline = False
        Me.txtQTD.Name = "txtQTD"
        Me.txtQTD.NoBorderReadOnly = False
        Me.txtQTD.ReadOnly = False
        Me.txtQTD.ReadOnly_ = False
        Me.txtQTD.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtQTD.SelectedText = ""
        Me.txtQTD.SelectionLength = 0
        Me.txtQTD.SelectionStart = 0
        Me.txtQTD.Size = New System.Drawing.Size(140, 20)
        Me.txtQTD.SomenteMaiusculas = False
        Me.txtQTD.TabelaAceitos = ""
        Me.txtQTD.TabelaNaoAceitos = ""
        Me.txtQTD.TabIndex = 2
        Me.txtQTD.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtQTD.UsarAceitosNaoAceitos = False
        Me.txtQTD.UseWaitCursor = Nothing
        '
        'imgIcones
        '
        Me.imgIcones.ImageStream = CType(resources.GetObject("imgIcones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcones.Images.SetKeyName(0, "MotivoLiberacao.ico")
        Me.imgIcones.Images.SetKeyName(1, "MotivoRetencao.ico")
        '
        'frmMotivosLibRet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 95)
        Me.Controls.Add(Me.txtQTD)
        Me.Controls.Add(Me.lblMotivo)
        Me.Controls.Add(Me.cmbMotivo)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMotivosLibRet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMotivosLibRet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents lblMotivo As System.Windows.Forms.Label
    Friend WithEvents cmbMotivo As System.Windows.Forms.ComboBox
    Friend WithEvents txtQTD As PRD1LibNET.prTextBox
    Friend WithEvents imgIcones As System.Windows.Forms.ImageList
End Class
