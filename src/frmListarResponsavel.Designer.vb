<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListarResponsavel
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
        Me.lblResponsavel = New System.Windows.Forms.Label()
        Me.cmbResponsavel = New System.Windows.Forms.ComboBox()
        Me.txtNome = New PRD1LibNET.prTextBox()
        Me.txtFuncao = New PRD1LibNET.prTextBox()
        Me.chkPresente = New System.Windows.Forms.CheckBox()
        Me.grpEncaminhamento = New System.Windows.Forms.GroupBox()
        Me.lblTipoEncaminhamento = New System.Windows.Forms.Label()
        Me.cmbTipoEncaminhamento = New System.Windows.Forms.ComboBox()
        Me.lblObsEncaminhamento = New System.Windows.Forms.Label()
        Me.cmbObsEncaminhamento = New System.Windows.Forms.ComboBox()
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda()
        Me.grpEncaminhamento.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblResponsavel
        '
        Me.lblResponsavel.AutoSize = True
        Me.lblResponsavel.Location = New System.Drawing.Point(12, 15)
        Me.lblResponsavel.Name = "lblResponsavel"
        Me.lblResponsavel.Size = New System.Drawing.Size(72, 13)
        Me.lblResponsavel.TabIndex = 0
        Me.lblResponsavel.Text = "Responsáveis:"
        '
        'cmbResponsavel
        '
        Me.cmbResponsavel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResponsavel.FormattingEnabled = True
        Me.cmbResponsavel.Location = New System.Drawing.Point(90, 12)
        Me.cmbResponsavel.Name = "cmbResponsavel"
        Me.cmbResponsavel.Size = New System.Drawing.Size(330, 21)
        Me.cmbResponsavel.TabIndex = 1
        '
        'txtNome
        '
        Me.txtNome.AceitaAcentos = True
        Me.txtNome.BackColor = System.Drawing.Color.Transparent
        Me.txtNome.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtNome.ComMascara = False
        Me.txtNome.LabelText = "Nome:"
        Me.txtNome.LeftControl = 78
        Me.txtNome.Location = New System.Drawing.Point(12, 42)
        Me.txtNome.MaxLenght = 100
        Me.txtNome.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtNome.Multiline = False
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = False
        Me.txtNome.Size = New System.Drawing.Size(408, 20)
        Me.txtNome.SomenteMaiusculas = False
        Me.txtNome.TabelaNaoAceitos = "'"
        Me.txtNome.TabIndex = 2
        Me.txtNome.Tipo = PRD1LibNET.prTextBase.enTipo.String
        Me.txtNome.UsarAceitosNaoAceitos = True
        '
        'txtFuncao
        '
        Me.txtFuncao.AceitaAcentos = True
        Me.txtFuncao.BackColor = System.Drawing.Color.Transparent
        Me.txtFuncao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFuncao.ComMascara = False
        Me.txtFuncao.LabelText = "Função:"
        Me.txtFuncao.LeftControl = 78
        Me.txtFuncao.Location = New System.Drawing.Point(12, 70)
        Me.txtFuncao.MaxLenght = 100
        Me.txtFuncao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtFuncao.Multiline = False
        Me.txtFuncao.Name = "txtFuncao"
        Me.txtFuncao.ReadOnly = False
        Me.txtFuncao.Size = New System.Drawing.Size(408, 20)
        Me.txtFuncao.SomenteMaiusculas = False
        Me.txtFuncao.TabelaNaoAceitos = "'"
        Me.txtFuncao.TabIndex = 3
        Me.txtFuncao.Tipo = PRD1LibNET.prTextBase.enTipo.String
        Me.txtFuncao.UsarAceitosNaoAceitos = True
        '
        'chkPresente
        '
        Me.chkPresente.AutoSize = True
        Me.chkPresente.Checked = True
        Me.chkPresente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPresente.Location = New System.Drawing.Point(90, 98)
        Me.chkPresente.Name = "chkPresente"
        Me.chkPresente.Size = New System.Drawing.Size(133, 17)
        Me.chkPresente.TabIndex = 4
        Me.chkPresente.Text = "Responsável presente"
        Me.chkPresente.UseVisualStyleBackColor = True
        '
        'grpEncaminhamento
        '
        Me.grpEncaminhamento.Controls.Add(Me.lblTipoEncaminhamento)
        Me.grpEncaminhamento.Controls.Add(Me.cmbTipoEncaminhamento)
        Me.grpEncaminhamento.Controls.Add(Me.lblObsEncaminhamento)
        Me.grpEncaminhamento.Controls.Add(Me.cmbObsEncaminhamento)
        Me.grpEncaminhamento.Location = New System.Drawing.Point(12, 124)
        Me.grpEncaminhamento.Name = "grpEncaminhamento"
        Me.grpEncaminhamento.Size = New System.Drawing.Size(408, 76)
        Me.grpEncaminhamento.TabIndex = 5
        Me.grpEncaminhamento.TabStop = False
        Me.grpEncaminhamento.Text = "Encaminhamento"
        '
        'lblTipoEncaminhamento
        '
        Me.lblTipoEncaminhamento.AutoSize = True
        Me.lblTipoEncaminhamento.Location = New System.Drawing.Point(6, 22)
        Me.lblTipoEncaminhamento.Name = "lblTipoEncaminhamento"
        Me.lblTipoEncaminhamento.Size = New System.Drawing.Size(31, 13)
        Me.lblTipoEncaminhamento.TabIndex = 0
        Me.lblTipoEncaminhamento.Text = "Tipo:"
        '
        'cmbTipoEncaminhamento
        '
        Me.cmbTipoEncaminhamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoEncaminhamento.FormattingEnabled = True
        Me.cmbTipoEncaminhamento.Location = New System.Drawing.Point(78, 19)
        Me.cmbTipoEncaminhamento.Name = "cmbTipoEncaminhamento"
        Me.cmbTipoEncaminhamento.Size = New System.Drawing.Size(318, 21)
        Me.cmbTipoEncaminhamento.TabIndex = 1
        '
        'lblObsEncaminhamento
        '
        Me.lblObsEncaminhamento.AutoSize = True
        Me.lblObsEncaminhamento.Location = New System.Drawing.Point(6, 49)
        Me.lblObsEncaminhamento.Name = "lblObsEncaminhamento"
        Me.lblObsEncaminhamento.Size = New System.Drawing.Size(68, 13)
        Me.lblObsEncaminhamento.TabIndex = 2
        Me.lblObsEncaminhamento.Text = "Observação:"
        '
        'cmbObsEncaminhamento
        '
        Me.cmbObsEncaminhamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbObsEncaminhamento.FormattingEnabled = True
        Me.cmbObsEncaminhamento.Location = New System.Drawing.Point(78, 46)
        Me.cmbObsEncaminhamento.Name = "cmbObsEncaminhamento"
        Me.cmbObsEncaminhamento.Size = New System.Drawing.Size(318, 21)
        Me.cmbObsEncaminhamento.TabIndex = 3
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(430, 8)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 6
        '
        'frmListarResponsavel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 210)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.grpEncaminhamento)
        Me.Controls.Add(Me.chkPresente)
        Me.Controls.Add(Me.txtFuncao)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.cmbResponsavel)
        Me.Controls.Add(Me.lblResponsavel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListarResponsavel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Responsável pelo Credenciado"
        Me.grpEncaminhamento.ResumeLayout(False)
        Me.grpEncaminhamento.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblResponsavel As System.Windows.Forms.Label
    Friend WithEvents cmbResponsavel As System.Windows.Forms.ComboBox
    Friend WithEvents txtNome As PRD1LibNET.prTextBox
    Friend WithEvents txtFuncao As PRD1LibNET.prTextBox
    Friend WithEvents chkPresente As System.Windows.Forms.CheckBox
    Friend WithEvents grpEncaminhamento As System.Windows.Forms.GroupBox
    Friend WithEvents lblTipoEncaminhamento As System.Windows.Forms.Label
    Friend WithEvents cmbTipoEncaminhamento As System.Windows.Forms.ComboBox
    Friend WithEvents lblObsEncaminhamento As System.Windows.Forms.Label
    Friend WithEvents cmbObsEncaminhamento As System.Windows.Forms.ComboBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
End Class
