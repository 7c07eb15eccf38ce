<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prTipoSituacaoFiscalizacao
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

        Me.prSituacaoFisc = New PRD1LibNET.prCombo
        Me.SuspendLayout()
        '
        'prSituacaoFisc
        '
        Me.prSituacaoFisc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.prSituacaoFisc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.prSituacaoFisc.ChaveHistorico = ""
        Me.prSituacaoFisc.ColDelim = "|"
        Me.prSituacaoFisc.DisplayMember = "Código"
        Me.prSituacaoFisc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.prSituacaoFisc.LabelText = "Situação: "
        Me.prSituacaoFisc.LeftControl = 60
        Me.prSituacaoFisc.ListIndex = -1
        Me.prSituacaoFisc.Location = New System.Drawing.Point(1, 1)
        Me.prSituacaoFisc.MaxLength = 0
        Me.prSituacaoFisc.Name = "prSituacaoFisc"
        Me.prSituacaoFisc.ReadOnly = False
        Me.prSituacaoFisc.ReadOnly_ = False
        Me.prSituacaoFisc.SelectedIndex = -1
        Me.prSituacaoFisc.SelectedItem = Nothing
        Me.prSituacaoFisc.SelectionLength = -1
        Me.prSituacaoFisc.SelectionStart = -1
        Me.prSituacaoFisc.Size = New System.Drawing.Size(245, 21)
        Me.prSituacaoFisc.Sorted = False
        Me.prSituacaoFisc.TabIndex = 10
        Me.prSituacaoFisc.Tipo = PRD1LibNET.CFunGen.enTipo.Caractere
        Me.prSituacaoFisc.UsarHistorico = False
        Me.prSituacaoFisc.Value = Nothing
        Me.prSituacaoFisc.ValueCol = 1
        Me.prSituacaoFisc.ValueMember = ""
        '
        'prTipoSituacaoFiscalizacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.prSituacaoFisc)
        Me.Name = "prTipoSituacaoFiscalizacao"
        Me.Size = New System.Drawing.Size(249, 23)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prSituacaoFisc As PRD1LibNET.prCombo

End Class
