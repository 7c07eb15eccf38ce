<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGerarRegioes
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
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.cmbAnoReferencia = New System.Windows.Forms.ComboBox
        Me.lblAnoBase = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAno = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(258, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 0
        '
        'cmbAnoReferencia
        '
        Me.cmbAnoReferencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnoReferencia.FormattingEnabled = True
        Me.cmbAnoReferencia.Location = New System.Drawing.Point(92, 45)
        Me.cmbAnoReferencia.Name = "cmbAnoReferencia"
        Me.cmbAnoReferencia.Size = New System.Drawing.Size(160, 21)
        Me.cmbAnoReferencia.TabIndex = 2
        '
        'lblAnoBase
        '
        Me.lblAnoBase.AutoSize = True
        Me.lblAnoBase.Location = New System.Drawing.Point(3, 48)
        Me.lblAnoBase.Name = "lblAnoBase"
        Me.lblAnoBase.Size = New System.Drawing.Size(87, 13)
        Me.lblAnoBase.TabIndex = 1
        Me.lblAnoBase.Text = "Ano Referência: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ano:"
        '
        'lblAno
        '
        Me.lblAno.AutoSize = True
        Me.lblAno.Location = New System.Drawing.Point(38, 22)
        Me.lblAno.Name = "lblAno"
        Me.lblAno.Size = New System.Drawing.Size(0, 13)
        Me.lblAno.TabIndex = 4
        '
        'frmGerarRegioes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 122)
        Me.Controls.Add(Me.lblAno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAnoReferencia)
        Me.Controls.Add(Me.lblAnoBase)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Name = "frmGerarRegioes"
        Me.Text = "Gerar Regiões"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents cmbAnoReferencia As System.Windows.Forms.ComboBox
    Friend WithEvents lblAnoBase As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblAno As System.Windows.Forms.Label
End Class
