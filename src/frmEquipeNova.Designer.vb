<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipeNova
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEquipeNova))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTpSituacao = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PrSelecionaFiscal2 = New PRCAFLIB.prSelecionaFiscal
        Me.lblFimVinculoFiscal2 = New System.Windows.Forms.Label
        Me.lblInicioVinculoFiscal2 = New System.Windows.Forms.Label
        Me.lblFimVinculo2 = New System.Windows.Forms.Label
        Me.lblInicioVinculo2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PrSelecionaFiscal = New PRCAFLIB.prSelecionaFiscal
        Me.lblFimVinculoFiscal1 = New System.Windows.Forms.Label
        Me.lblInicioVinculoFiscal1 = New System.Windows.Forms.Label
        Me.lblFimVinculo1 = New System.Windows.Forms.Label
        Me.lblInicioVinculo1 = New System.Windows.Forms.Label
        Me.txtNome = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.lblNroIntEquipe = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTpSituacao)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtNome)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 240)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lblTpSituacao
        '
        Me.lblTpSituacao.AutoSize = True
        Me.lblTpSituacao.Location = New System.Drawing.Point(341, 16)
        Me.lblTpSituacao.Name = "lblTpSituacao"
        Me.lblTpSituacao.Size = New System.Drawing.Size(0, 13)
        Me.lblTpSituacao.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PrSelecionaFiscal2)
        Me.GroupBox3.Controls.Add(Me.lblFimVinculoFiscal2)
        Me.GroupBox3.Controls.Add(Me.lblInicioVinculoFiscal2)
        Me.GroupBox3.Controls.Add(Me.lblFimVinculo2)
        Me.GroupBox3.Controls.Add(Me.lblInicioVinculo2)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 134)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(383, 89)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fiscal 2"
        '
        'PrSelecionaFiscal2
        '
        Me.PrSelecionaFiscal2.BackColor = System.Drawing.Color.Transparent
        Me.PrSelecionaFiscal2.DropDownStyle = PRCAFLIB.prSelecionaFiscal.E_DropDownStyle.DropDownList
        Me.PrSelecionaFiscal2.LeftControl = 44
        Me.PrSelecionaFiscal2.ListarSomenteDisponiveis = True
        Me.PrSelecionaFiscal2.ListarSomenteDisponiveisEquipe = False
        Me.PrSelecionaFiscal2.Location = New System.Drawing.Point(6, 19)
        Me.PrSelecionaFiscal2.Name = "PrSelecionaFiscal2"
        Me.PrSelecionaFiscal2.PrimeiraLinhaEmBranco = False
        Me.PrSelecionaFiscal2.Size = New System.Drawing.Size(367, 21)
        Me.PrSelecionaFiscal2.TabIndex = 10
        '
        'lblFimVinculoFiscal2
        '
        Me.lblFimVinculoFiscal2.AutoSize = True
        Me.lblFimVinculoFiscal2.Location = New System.Drawing.Point(78, 66)
        Me.lblFimVinculoFiscal2.Name = "lblFimVinculoFiscal2"
        Me.lblFimVinculoFiscal2.Size = New System.Drawing.Size(0, 13)
        Me.lblFimVinculoFiscal2.TabIndex = 9
        '
        'lblInicioVinculoFiscal2
        '
        Me.lblInicioVinculoFiscal2.AutoSize = True
        Me.lblInicioVinculoFiscal2.Location = New System.Drawing.Point(92, 44)
        Me.lblInicioVinculoFiscal2.Name = "lblInicioVinculoFiscal2"
        Me.lblInicioVinculoFiscal2.Size = New System.Drawing.Size(0, 13)
        Me.lblInicioVinculoFiscal2.TabIndex = 8
        '
        'lblFimVinculo2
        '
        Me.lblFimVinculo2.AutoSize = True
        Me.lblFimVinculo2.Location = New System.Drawing.Point(6, 66)
        Me.lblFimVinculo2.Name = "lblFimVinculo2"
        Me.lblFimVinculo2.Size = New System.Drawing.Size(66, 13)
        Me.lblFimVinculo2.TabIndex = 5
        Me.lblFimVinculo2.Text = "Fim Vínculo:"
        '
        'lblInicioVinculo2
        '
        Me.lblInicioVinculo2.AutoSize = True
        Me.lblInicioVinculo2.Location = New System.Drawing.Point(6, 44)
        Me.lblInicioVinculo2.Name = "lblInicioVinculo2"
        Me.lblInicioVinculo2.Size = New System.Drawing.Size(80, 13)
        Me.lblInicioVinculo2.TabIndex = 4
        Me.lblInicioVinculo2.Text = "Início Vínculo: "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrSelecionaFiscal)
        Me.GroupBox2.Controls.Add(Me.lblFimVinculoFiscal1)
        Me.GroupBox2.Controls.Add(Me.lblInicioVinculoFiscal1)
        Me.GroupBox2.Controls.Add(Me.lblFimVinculo1)
        Me.GroupBox2.Controls.Add(Me.lblInicioVinculo1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(386, 89)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fiscal 1"
        '
        'PrSelecionaFiscal
        '
        Me.PrSelecionaFiscal.BackColor = System.Drawing.Color.Transparent
        Me.PrSelecionaFiscal.DropDownStyle = PRCAFLIB.prSelecionaFiscal.E_DropDownStyle.DropDownList
        Me.PrSelecionaFiscal.LeftControl = 44
        Me.PrSelecionaFiscal.ListarSomenteDisponiveis = True
        Me.PrSelecionaFiscal.ListarSomenteDisponiveisEquipe = False
        Me.PrSelecionaFiscal.Location = New System.Drawing.Point(7, 20)
        Me.PrSelecionaFiscal.Name = "PrSelecionaFiscal"
        Me.PrSelecionaFiscal.PrimeiraLinhaEmBranco = False
        Me.PrSelecionaFiscal.Size = New System.Drawing.Size(367, 21)
        Me.PrSelecionaFiscal.TabIndex = 9
        '
        'lblFimVinculoFiscal1
        '
        Me.lblFimVinculoFiscal1.AutoSize = True
        Me.lblFimVinculoFiscal1.Location = New System.Drawing.Point(78, 66)
        Me.lblFimVinculoFiscal1.Name = "lblFimVinculoFiscal1"
        Me.lblFimVinculoFiscal1.Size = New System.Drawing.Size(0, 13)
        Me.lblFimVinculoFiscal1.TabIndex = 8
        '
        'lblInicioVinculoFiscal1
        '
        Me.lblInicioVinculoFiscal1.AutoSize = True
        Me.lblInicioVinculoFiscal1.Location = New System.Drawing.Point(92, 44)
        Me.lblInicioVinculoFiscal1.Name = "lblInicioVinculoFiscal1"
        Me.lblInicioVinculoFiscal1.Size = New System.Drawing.Size(0, 13)
        Me.lblInicioVinculoFiscal1.TabIndex = 7
        '
        'lblFimVinculo1
        '
        Me.lblFimVinculo1.AutoSize = True
        Me.lblFimVinculo1.Location = New System.Drawing.Point(6, 66)
        Me.lblFimVinculo1.Name = "lblFimVinculo1"
        Me.lblFimVinculo1.Size = New System.Drawing.Size(66, 13)
        Me.lblFimVinculo1.TabIndex = 5
        Me.lblFimVinculo1.Text = "Fim Vínculo:"
        '
        'lblInicioVinculo1
        '
        Me.lblInicioVinculo1.AutoSize = True
        Me.lblInicioVinculo1.Location = New System.Drawing.Point(6, 44)
        Me.lblInicioVinculo1.Name = "lblInicioVinculo1"
        Me.lblInicioVinculo1.Size = New System.Drawing.Size(80, 13)
        Me.lblInicioVinculo1.TabIndex = 4
        Me.lblInicioVinculo1.Text = "Início Vínculo: "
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
        Me.txtNome.LeftControl = 40
        Me.txtNome.Location = New System.Drawing.Point(9, 13)
        Me.txtNome.Mask = ""
        Me.txtNome.MaxLenght = 66
        Me.txtNome.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtNome.Multiline = False
        Me.txtNome.Name = "txtNome"
        Me.txtNome.NoBorderReadOnly = False
        Me.txtNome.ReadOnly = False
        Me.txtNome.ReadOnly_ = False
        Me.txtNome.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtNome.SelectedText = ""
        Me.txtNome.SelectionLength = 0
        Me.txtNome.SelectionStart = 0
        Me.txtNome.Size = New System.Drawing.Size(326, 20)
        Me.txtNome.SomenteMaiusculas = False
        Me.txtNome.TabelaAceitos = ""
        Me.txtNome.TabelaNaoAceitos = "'"
        Me.txtNome.TabIndex = 1
        Me.txtNome.Tipo = PRD1LibNET.prTextBase.enTipo.Caracter
        Me.txtNome.UsarAceitosNaoAceitos = True
        Me.txtNome.UseWaitCursor = Nothing
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(424, 20)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 4
        '
        'lblNroIntEquipe
        '
        Me.lblNroIntEquipe.AutoSize = True
        Me.lblNroIntEquipe.Location = New System.Drawing.Point(394, 117)
        Me.lblNroIntEquipe.Name = "lblNroIntEquipe"
        Me.lblNroIntEquipe.Size = New System.Drawing.Size(0, 13)
        Me.lblNroIntEquipe.TabIndex = 6
        Me.lblNroIntEquipe.Visible = False
        '
        'frmEquipeNova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 274)
        Me.Controls.Add(Me.lblNroIntEquipe)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(529, 299)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(529, 299)
        Me.Name = "frmEquipeNova"
        Me.Text = "Nova Equipe"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNome As PRD1LibNET.prTextBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFimVinculo1 As System.Windows.Forms.Label
    Friend WithEvents lblInicioVinculo1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFimVinculo2 As System.Windows.Forms.Label
    Friend WithEvents lblInicioVinculo2 As System.Windows.Forms.Label
    Friend WithEvents lblInicioVinculoFiscal1 As System.Windows.Forms.Label
    Friend WithEvents lblFimVinculoFiscal1 As System.Windows.Forms.Label
    Friend WithEvents lblFimVinculoFiscal2 As System.Windows.Forms.Label
    Friend WithEvents lblInicioVinculoFiscal2 As System.Windows.Forms.Label
    Friend WithEvents lblNroIntEquipe As System.Windows.Forms.Label
    Friend WithEvents lblTpSituacao As System.Windows.Forms.Label
    Friend WithEvents PrSelecionaFiscal2 As PRCAFLIB.prSelecionaFiscal
    Friend WithEvents PrSelecionaFiscal As PRCAFLIB.prSelecionaFiscal

#End Region 
End Class
