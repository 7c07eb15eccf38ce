<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMunicipioCompartilhadoNovo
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
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda()
        Me.cmbMunicipio = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAno = New System.Windows.Forms.Label()
        Me.cmbAno = New PRD1LibNET.prCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblRegiao = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblMunicipioSede = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(369, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 2
        '
        'cmbMunicipio
        '
        Me.cmbMunicipio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbMunicipio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbMunicipio.FormattingEnabled = True
        Me.cmbMunicipio.Location = New System.Drawing.Point(77, 42)
        Me.cmbMunicipio.Name = "cmbMunicipio"
        Me.cmbMunicipio.Size = New System.Drawing.Size(228, 21)
        Me.cmbMunicipio.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Município: "
        '
        'lblAno
        '
        Me.lblAno.AutoSize = True
        Me.lblAno.Location = New System.Drawing.Point(11, 19)
        Me.lblAno.Name = "lblAno"
        Me.lblAno.Size = New System.Drawing.Size(32, 13)
        Me.lblAno.TabIndex = 8
        Me.lblAno.Text = "Ano: "
        '
        'cmbAno
        '
        Me.cmbAno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbAno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbAno.ChaveHistorico = ""
        Me.cmbAno.ColDelim = "|"
        Me.cmbAno.DisplayMember = ""
        Me.cmbAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAno.LabelText = ""
        Me.cmbAno.LeftControl = 0
        Me.cmbAno.Location = New System.Drawing.Point(77, 15)
        Me.cmbAno.MaxLength = 0
        Me.cmbAno.Name = "cmbAno"
        Me.cmbAno.ReadOnly = False
        Me.cmbAno.ReadOnly_ = False
        Me.cmbAno.SelectedIndex = -1
        Me.cmbAno.SelectedItem = Nothing
        Me.cmbAno.SelectionLength = 0
        Me.cmbAno.SelectionStart = 0
        Me.cmbAno.Size = New System.Drawing.Size(95, 21)
        Me.cmbAno.Sorted = False
        Me.cmbAno.TabIndex = 9
        Me.cmbAno.Tipo = PRD1LibNET.CFunGen.enTipo.Numero
        Me.cmbAno.UsarHistorico = False
        Me.cmbAno.Value = Nothing
        Me.cmbAno.ValueCol = 0
        Me.cmbAno.ValueMember = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Região: "
        '
        'lblRegiao
        '
        Me.lblRegiao.AutoSize = True
        Me.lblRegiao.Location = New System.Drawing.Point(74, 78)
        Me.lblRegiao.Name = "lblRegiao"
        Me.lblRegiao.Size = New System.Drawing.Size(0, 13)
        Me.lblRegiao.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Município Sede: "
        '
        'lblMunicipioSede
        '
        Me.lblMunicipioSede.AutoSize = True
        Me.lblMunicipioSede.Location = New System.Drawing.Point(103, 107)
        Me.lblMunicipioSede.Name = "lblMunicipioSede"
        Me.lblMunicipioSede.Size = New System.Drawing.Size(0, 13)
        Me.lblMunicipioSede.TabIndex = 13
        '
        'frmMunicipioCompartilhadoNovo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 137)
        Me.Controls.Add(Me.lblMunicipioSede)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblRegiao)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbAno)
        Me.Controls.Add(Me.lblAno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbMunicipio)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 250)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 100)
        Me.Name = "frmMunicipioCompartilhadoNovo"
        Me.Text = "Novo Município Compartilhado"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents cmbMunicipio As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblAno As System.Windows.Forms.Label
    Friend WithEvents cmbAno As PRD1LibNET.prCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblRegiao As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblMunicipioSede As System.Windows.Forms.Label


End Class
