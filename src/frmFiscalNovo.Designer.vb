<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiscalNovo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiscalNovo))
        Me.txtEmail = New PRD1LibNET.prTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnPesquisaUsuario = New PRD1LibNET.prButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtSiglaClienteSCA = New PRD1LibNET.prTextBox
        Me.txtCodOperSCA = New PRD1LibNET.prTextBox
        Me.txtNome = New PRD1LibNET.prTextBox
        Me.txtCPF = New PRD1LibNET.prCPFCNPJ
        Me.txtCelular = New PRD1LibNET.prTextBox
        Me.txtDDD = New PRD1LibNET.prTextBox
        Me.txtID = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEmail
        '
        Me.txtEmail.AccessibleRole = Nothing
        Me.txtEmail.AceitaAcentos = True
        Me.txtEmail.AutoScrollMargin = Nothing
        Me.txtEmail.AutoScrollMinSize = Nothing
        Me.txtEmail.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtEmail.BackColor = System.Drawing.Color.Transparent
        Me.txtEmail.BackgroundImage = Nothing
        Me.txtEmail.BackgroundImageLayout = Nothing
        Me.txtEmail.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEmail.BorderStyle = Nothing
        Me.txtEmail.CausesValidation = Nothing
        Me.txtEmail.ComMascara = False
        Me.txtEmail.LabelText = "Email:"
        Me.txtEmail.LeftControl = 115
        Me.txtEmail.Location = New System.Drawing.Point(12, 197)
        Me.txtEmail.Mask = ""
        Me.txtEmail.MaxLenght = 50
        Me.txtEmail.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtEmail.Multiline = False
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.NoBorderReadOnly = False
        Me.txtEmail.ReadOnly = False
        Me.txtEmail.ReadOnly_ = False
        Me.txtEmail.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEmail.SelectedText = ""
        Me.txtEmail.SelectionLength = 0
        Me.txtEmail.SelectionStart = 0
        Me.txtEmail.Size = New System.Drawing.Size(257, 20)
        Me.txtEmail.SomenteMaiusculas = False
        Me.txtEmail.TabelaAceitos = ""
        Me.txtEmail.TabelaNaoAceitos = "'"
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.Tipo = PRD1LibNET.prTextBase.enTipo.Varchar
        Me.txtEmail.UsarAceitosNaoAceitos = True
        Me.txtEmail.UseWaitCursor = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPesquisaUsuario)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtCPF)
        Me.GroupBox1.Controls.Add(Me.txtCelular)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.txtID)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 225)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informações"
        '
        'btnPesquisaUsuario
        '
        Me.btnPesquisaUsuario.Location = New System.Drawing.Point(427, 30)
        Me.btnPesquisaUsuario.Name = "btnPesquisaUsuario"
        Me.btnPesquisaUsuario.Size = New System.Drawing.Size(29, 23)
        Me.btnPesquisaUsuario.TabIndex = 2
        Me.btnPesquisaUsuario.Text = "..."
        Me.btnPesquisaUsuario.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSiglaClienteSCA)
        Me.GroupBox2.Controls.Add(Me.txtCodOperSCA)
        Me.GroupBox2.Controls.Add(Me.txtNome)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(415, 94)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'txtSiglaClienteSCA
        '
        Me.txtSiglaClienteSCA.AccessibleRole = Nothing
        Me.txtSiglaClienteSCA.AceitaAcentos = True
        Me.txtSiglaClienteSCA.AutoScrollMargin = Nothing
        Me.txtSiglaClienteSCA.AutoScrollMinSize = Nothing
        Me.txtSiglaClienteSCA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtSiglaClienteSCA.BackColor = System.Drawing.Color.Transparent
        Me.txtSiglaClienteSCA.BackgroundImage = Nothing
        Me.txtSiglaClienteSCA.BackgroundImageLayout = Nothing
        Me.txtSiglaClienteSCA.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSiglaClienteSCA.BorderStyle = Nothing
        Me.txtSiglaClienteSCA.CausesValidation = Nothing
        Me.txtSiglaClienteSCA.ComMascara = False
        Me.txtSiglaClienteSCA.LabelText = "Sigla Cliente SCA:"
        Me.txtSiglaClienteSCA.LeftControl = 110
        Me.txtSiglaClienteSCA.Location = New System.Drawing.Point(9, 65)
        Me.txtSiglaClienteSCA.Mask = ""
        Me.txtSiglaClienteSCA.MaxLenght = 0
        Me.txtSiglaClienteSCA.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtSiglaClienteSCA.Multiline = False
        Me.txtSiglaClienteSCA.Name = "txtSiglaClienteSCA"
        Me.txtSiglaClienteSCA.NoBorderReadOnly = False
        Me.txtSiglaClienteSCA.ReadOnly = True
        Me.txtSiglaClienteSCA.ReadOnly_ = True
        Me.txtSiglaClienteSCA.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSiglaClienteSCA.SelectedText = ""
        Me.txtSiglaClienteSCA.SelectionLength = 0
        Me.txtSiglaClienteSCA.SelectionStart = 0
        Me.txtSiglaClienteSCA.Size = New System.Drawing.Size(223, 20)
        Me.txtSiglaClienteSCA.SomenteMaiusculas = True
        Me.txtSiglaClienteSCA.TabelaAceitos = ""
        Me.txtSiglaClienteSCA.TabelaNaoAceitos = "'"
        Me.txtSiglaClienteSCA.TabIndex = 4
        Me.txtSiglaClienteSCA.Tipo = PRD1LibNET.prTextBase.enTipo.Varchar
        Me.txtSiglaClienteSCA.UsarAceitosNaoAceitos = True
        Me.txtSiglaClienteSCA.UseWaitCursor = Nothing
        '
        'txtCodOperSCA
        '
        Me.txtCodOperSCA.AccessibleRole = Nothing
        Me.txtCodOperSCA.AceitaAcentos = False
        Me.txtCodOperSCA.AutoScrollMargin = Nothing
        Me.txtCodOperSCA.AutoScrollMinSize = Nothing
        Me.txtCodOperSCA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCodOperSCA.BackColor = System.Drawing.Color.Transparent
        Me.txtCodOperSCA.BackgroundImage = Nothing
        Me.txtCodOperSCA.BackgroundImageLayout = Nothing
        Me.txtCodOperSCA.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCodOperSCA.BorderStyle = Nothing
        Me.txtCodOperSCA.CausesValidation = Nothing
        Me.txtCodOperSCA.ComMascara = False
        Me.txtCodOperSCA.LabelText = "Código Usuário SCA:"
        Me.txtCodOperSCA.LeftControl = 110
        Me.txtCodOperSCA.Location = New System.Drawing.Point(9, 39)
        Me.txtCodOperSCA.Mask = ""
        Me.txtCodOperSCA.MaxLenght = 0
        Me.txtCodOperSCA.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCodOperSCA.Multiline = False
        Me.txtCodOperSCA.Name = "txtCodOperSCA"
        Me.txtCodOperSCA.NoBorderReadOnly = False
        Me.txtCodOperSCA.ReadOnly = True
        Me.txtCodOperSCA.ReadOnly_ = True
        Me.txtCodOperSCA.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCodOperSCA.SelectedText = ""
        Me.txtCodOperSCA.SelectionLength = 0
        Me.txtCodOperSCA.SelectionStart = 0
        Me.txtCodOperSCA.Size = New System.Drawing.Size(236, 20)
        Me.txtCodOperSCA.SomenteMaiusculas = False
        Me.txtCodOperSCA.TabelaAceitos = ""
        Me.txtCodOperSCA.TabelaNaoAceitos = ""
        Me.txtCodOperSCA.TabIndex = 3
        Me.txtCodOperSCA.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtCodOperSCA.UsarAceitosNaoAceitos = False
        Me.txtCodOperSCA.UseWaitCursor = Nothing
        '
        'txtNome
        '
        Me.txtNome.AccessibleRole = Nothing
        Me.txtNome.AceitaAcentos = True
        Me.txtNome.AutoScrollMargin = Nothing
        Me.txtNome.AutoScrollMinSize = Nothing
        Me.txtNome.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtNome.BackColor = System.Drawing.Color.Transparent
        Me.txtNome.BackgroundImage = Nothing
        Me.txtNome.BackgroundImageLayout = Nothing
        Me.txtNome.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtNome.BorderStyle = Nothing
        Me.txtNome.CausesValidation = Nothing
        Me.txtNome.ComMascara = False
        Me.txtNome.LabelText = "Nome:"
        Me.txtNome.LeftControl = 110
        Me.txtNome.Location = New System.Drawing.Point(9, 13)
        Me.txtNome.Mask = ""
        Me.txtNome.MaxLenght = 0
        Me.txtNome.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtNome.Multiline = False
        Me.txtNome.Name = "txtNome"
        Me.txtNome.NoBorderReadOnly = False
        Me.txtNome.ReadOnly = True
        Me.txtNome.ReadOnly_ = True
        Me.txtNome.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNome.SelectedText = ""
        Me.txtNome.SelectionLength = 0
        Me.txtNome.SelectionStart = 0
        Me.txtNome.Size = New System.Drawing.Size(400, 20)
        Me.txtNome.SomenteMaiusculas = False
        Me.txtNome.TabelaAceitos = ""
        Me.txtNome.TabelaNaoAceitos = "'"
        Me.txtNome.TabIndex = 1
        Me.txtNome.Tipo = PRD1LibNET.prTextBase.enTipo.Varchar
        Me.txtNome.UsarAceitosNaoAceitos = True
        Me.txtNome.UseWaitCursor = Nothing
        '
        'txtCPF
        '
        Me.txtCPF.AccessibleRole = Nothing
        Me.txtCPF.AceitaAcentos = False
        Me.txtCPF.AutoScrollMargin = Nothing
        Me.txtCPF.AutoScrollMinSize = Nothing
        Me.txtCPF.BackgroundImage = Nothing
        Me.txtCPF.BackgroundImageLayout = Nothing
        Me.txtCPF.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCPF.BorderStyle = Nothing
        Me.txtCPF.CausesValidation = Nothing
        Me.txtCPF.ComMascara = True
        Me.txtCPF.LabelText = "CPF:"
        Me.txtCPF.LeftControl = 115
        Me.txtCPF.Location = New System.Drawing.Point(12, 145)
        Me.txtCPF.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCPF.Mask = "###\.###\.###\-##"
        Me.txtCPF.MaxLenght = 0
        Me.txtCPF.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCPF.Multiline = False
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.NoBorderReadOnly = False
        Me.txtCPF.ReadOnly = False
        Me.txtCPF.ReadOnly_ = False
        Me.txtCPF.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCPF.SelectedText = ""
        Me.txtCPF.SelectionLength = 0
        Me.txtCPF.SelectionStart = 0
        Me.txtCPF.Size = New System.Drawing.Size(257, 20)
        Me.txtCPF.SomenteMaiusculas = False
        Me.txtCPF.TabelaAceitos = ""
        Me.txtCPF.TabelaNaoAceitos = ""
        Me.txtCPF.TabIndex = 6
        Me.txtCPF.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtCPF.TipoDocumento = PRD1LibNET.enumTipoDocumento.CPF
        Me.txtCPF.UsarAceitosNaoAceitos = False
        Me.txtCPF.UseWaitCursor = Nothing
        '
        'txtCelular
        '
        Me.txtCelular.AccessibleRole = Nothing
        Me.txtCelular.AceitaAcentos = False
        Me.txtCelular.AutoScrollMargin = Nothing
        Me.txtCelular.AutoScrollMinSize = Nothing
        Me.txtCelular.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCelular.BackColor = System.Drawing.Color.Transparent
        Me.txtCelular.BackgroundImage = Nothing
        Me.txtCelular.BackgroundImageLayout = Nothing
        Me.txtCelular.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtCelular.BorderStyle = Nothing
        Me.txtCelular.CausesValidation = Nothing
        Me.txtCelular.ComMascara = False
        Me.txtCelular.LabelText = Nothing
        Me.txtCelular.LeftControl = 0
        Me.txtCelular.Location = New System.Drawing.Point(169, 171)
        Me.txtCelular.Mask = ""
        Me.txtCelular.MaxLenght = 8
        Me.txtCelular.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtCelular.Multiline = False
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.NoBorderReadOnly = False
        Me.txtCelular.ReadOnly = False
        Me.txtCelular.ReadOnly_ = False
        Me.txtCelular.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtCelular.SelectedText = ""
        Me.txtCelular.SelectionLength = 0
        Me.txtCelular.SelectionStart = 0
        Me.txtCelular.Size = New System.Drawing.Size(100, 20)
        Me.txtCelular.SomenteMaiusculas = False
        Me.txtCelular.TabelaAceitos = ""
        Me.txtCelular.TabelaNaoAceitos = ""
        Me.txtCelular.TabIndex = 8
        Me.txtCelular.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtCelular.UsarAceitosNaoAceitos = False
        Me.txtCelular.UseWaitCursor = Nothing
        '
        'txtDDD
        '
        Me.txtDDD.AccessibleRole = Nothing
        Me.txtDDD.AceitaAcentos = False
        Me.txtDDD.AutoScrollMargin = Nothing
        Me.txtDDD.AutoScrollMinSize = Nothing
        Me.txtDDD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDDD.BackColor = System.Drawing.Color.Transparent
        Me.txtDDD.BackgroundImage = Nothing
        Me.txtDDD.BackgroundImageLayout = Nothing
        Me.txtDDD.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDDD.BorderStyle = Nothing
        Me.txtDDD.CausesValidation = Nothing
        Me.txtDDD.ComMascara = False
        Me.txtDDD.LabelText = "Celular:"
        Me.txtDDD.LeftControl = 115
        Me.txtDDD.Location = New System.Drawing.Point(12, 171)
        Me.txtDDD.Mask = ""
        Me.txtDDD.MaxLenght = 2
        Me.txtDDD.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDDD.Multiline = False
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.NoBorderReadOnly = False
        Me.txtDDD.ReadOnly = False
        Me.txtDDD.ReadOnly_ = False
        Me.txtDDD.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDDD.SelectedText = ""
        Me.txtDDD.SelectionLength = 0
        Me.txtDDD.SelectionStart = 0
        Me.txtDDD.Size = New System.Drawing.Size(151, 20)
        Me.txtDDD.SomenteMaiusculas = False
        Me.txtDDD.TabelaAceitos = ""
        Me.txtDDD.TabelaNaoAceitos = ""
        Me.txtDDD.TabIndex = 7
        Me.txtDDD.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtDDD.UsarAceitosNaoAceitos = False
        Me.txtDDD.UseWaitCursor = Nothing
        '
        'txtID
        '
        Me.txtID.AccessibleRole = Nothing
        Me.txtID.AceitaAcentos = False
        Me.txtID.AutoScrollMargin = Nothing
        Me.txtID.AutoScrollMinSize = Nothing
        Me.txtID.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtID.BackColor = System.Drawing.Color.Transparent
        Me.txtID.BackgroundImage = Nothing
        Me.txtID.BackgroundImageLayout = Nothing
        Me.txtID.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtID.BorderStyle = Nothing
        Me.txtID.CausesValidation = Nothing
        Me.txtID.ComMascara = False
        Me.txtID.LabelText = "ID:"
        Me.txtID.LeftControl = 115
        Me.txtID.Location = New System.Drawing.Point(12, 119)
        Me.txtID.Mask = ""
        Me.txtID.MaxLenght = 10
        Me.txtID.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtID.Multiline = False
        Me.txtID.Name = "txtID"
        Me.txtID.NoBorderReadOnly = False
        Me.txtID.ReadOnly = False
        Me.txtID.ReadOnly_ = False
        Me.txtID.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtID.SelectedText = ""
        Me.txtID.SelectionLength = 0
        Me.txtID.SelectionStart = 0
        Me.txtID.Size = New System.Drawing.Size(228, 20)
        Me.txtID.SomenteMaiusculas = False
        Me.txtID.TabelaAceitos = ""
        Me.txtID.TabelaNaoAceitos = ""
        Me.txtID.TabIndex = 5
        Me.txtID.Tipo = PRD1LibNET.prTextBase.enTipo.Numerico
        Me.txtID.UsarAceitosNaoAceitos = False
        Me.txtID.UseWaitCursor = Nothing
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(473, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(75, 82)
        Me.PrOkCancelarAjuda1.TabIndex = 11
        '
        'frmFiscalNovo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 231)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiscalNovo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtEmail As PRD1LibNET.prTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtID As PRD1LibNET.prTextBox
    Friend WithEvents txtDDD As PRD1LibNET.prTextBox
    Friend WithEvents txtCelular As PRD1LibNET.prTextBox
    Friend WithEvents txtCPF As PRD1LibNET.prCPFCNPJ
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNome As PRD1LibNET.prTextBox
    Friend WithEvents txtCodOperSCA As PRD1LibNET.prTextBox
    Friend WithEvents txtSiglaClienteSCA As PRD1LibNET.prTextBox
    Friend WithEvents btnPesquisaUsuario As PRD1LibNET.prButton

End Class
