<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTextoAjuda
    Inherits System.Windows.Forms.Form

    'Form reemite o dispose para limpar a lista de componentes.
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
        Me.txtTexto = New PRD1LibNET.prTextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtTexto
        '
        Me.txtTexto.AccessibleRole = Nothing
        Me.txtTexto.AceitaAcentos = True
        Me.txtTexto.AutoScrollMargin = Nothing
        Me.txtTexto.AutoScrollMinSize = Nothing
        Me.txtTexto.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTexto.BackColor = System.Drawing.Color.Transparent
        Me.txtTexto.BackgroundImage = Nothing
        Me.txtTexto.BackgroundImageLayout = Nothing
        Me.txtTexto.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTexto.BorderStyle = Nothing
        Me.txtTexto.CausesValidation = Nothing
        Me.txtTexto.ComMascara = False
        Me.txtTexto.LabelText = Nothing
        Me.txtTexto.LeftControl = 0
        Me.txtTexto.Location = New System.Drawing.Point(12, 12)
        Me.txtTexto.Mask = Nothing
        Me.txtTexto.MaxLenght = 0
        Me.txtTexto.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtTexto.Multiline = True
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.NoBorderReadOnly = False
        Me.txtTexto.ReadOnly = True
        Me.txtTexto.ReadOnly_ = True
        Me.txtTexto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTexto.SelectedText = ""
        Me.txtTexto.SelectionLength = 0
        Me.txtTexto.SelectionStart = 0
        Me.txtTexto.Size = New System.Drawing.Size(431, 221)
        Me.txtTexto.SomenteMaiusculas = False
        Me.txtTexto.TabelaAceitos = ""
        Me.txtTexto.TabelaNaoAceitos = "'"
        Me.txtTexto.TabIndex = 0
        Me.txtTexto.Tipo = PRD1LibNET.prTextBase.enTipo.texto
        Me.txtTexto.UsarAceitosNaoAceitos = True
        Me.txtTexto.UseWaitCursor = Nothing
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(182, 240)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmTextoAjuda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 275)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtTexto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTextoAjuda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtTexto As PRD1LibNET.prTextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
