<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipeHistorico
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
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.txtEquipe = New PRD1LibNET.prTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(600, 6)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(600, 35)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 3
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'txtEquipe
        '
        Me.txtEquipe.AccessibleRole = Nothing
        Me.txtEquipe.AceitaAcentos = True
        Me.txtEquipe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEquipe.AutoScrollMargin = Nothing
        Me.txtEquipe.AutoScrollMinSize = Nothing
        Me.txtEquipe.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtEquipe.BackColor = System.Drawing.Color.Transparent
        Me.txtEquipe.BackgroundImage = Nothing
        Me.txtEquipe.BackgroundImageLayout = Nothing
        Me.txtEquipe.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEquipe.BorderStyle = Nothing
        Me.txtEquipe.CausesValidation = Nothing
        Me.txtEquipe.ComMascara = False
        Me.txtEquipe.LabelText = "Equipe:"
        Me.txtEquipe.LeftControl = 50
        Me.txtEquipe.Location = New System.Drawing.Point(15, 6)
        Me.txtEquipe.Mask = ""
        Me.txtEquipe.MaxLenght = 0
        Me.txtEquipe.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtEquipe.Multiline = False
        Me.txtEquipe.Name = "txtEquipe"
        Me.txtEquipe.NoBorderReadOnly = False
        Me.txtEquipe.ReadOnly = True
        Me.txtEquipe.ReadOnly_ = True
        Me.txtEquipe.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEquipe.SelectedText = ""
        Me.txtEquipe.SelectionLength = 0
        Me.txtEquipe.SelectionStart = 0
        Me.txtEquipe.Size = New System.Drawing.Size(579, 20)
        Me.txtEquipe.SomenteMaiusculas = False
        Me.txtEquipe.TabelaAceitos = ""
        Me.txtEquipe.TabelaNaoAceitos = "'"
        Me.txtEquipe.TabIndex = 5
        Me.txtEquipe.Tipo = PRD1LibNET.prTextBase.enTipo.Nenhum
        Me.txtEquipe.UsarAceitosNaoAceitos = True
        Me.txtEquipe.UseWaitCursor = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(338, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Inicio Vínculo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(491, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Fim Vínculo"
        '
        'frmEquipeHistorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(679, 74)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEquipe)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(695, 439)
        Me.MinimizeBox = False
        Me.Name = "frmEquipeHistorico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Histórico de Equipe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents nomeFiscal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtEquipe As PRD1LibNET.prTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
