<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIdentificacao
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTipoFiscaliz = New System.Windows.Forms.Label
        Me.lblCodFiscaliz = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblDataValidadeCreden = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInicioFiscalizacao = New PRD1LibNET.prDataHora
        Me.lblTelefones = New System.Windows.Forms.Label
        Me.lblCidade = New System.Windows.Forms.Label
        Me.lblCep = New System.Windows.Forms.Label
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.lblNomeFantasia = New System.Windows.Forms.Label
        Me.lblNome = New System.Windows.Forms.Label
        Me.lblCodCredenciado = New System.Windows.Forms.Label
        Me.lblEquipe = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.gbxEquipe = New System.Windows.Forms.GroupBox
        Me.lblNomeFiscal2 = New System.Windows.Forms.Label
        Me.lblNomeFiscal1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.btnImprimirProcInt = New PRD1LibNET.prButton
        Me.btnEncerrarFiscalizacao = New PRD1LibNET.prButton
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.btnImprimirProcessos = New PRD1LibNET.prButton
        Me.GroupBox1.SuspendLayout()
        Me.gbxEquipe.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cód. Credenciado:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nome:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Endereço:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "CEP:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Telefones: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Nome Fantasia: "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(256, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Cidade: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTipoFiscaliz)
        Me.GroupBox1.Controls.Add(Me.lblCodFiscaliz)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblDataValidadeCreden)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtInicioFiscalizacao)
        Me.GroupBox1.Controls.Add(Me.lblTelefones)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.lblCep)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.lblNomeFantasia)
        Me.GroupBox1.Controls.Add(Me.lblNome)
        Me.GroupBox1.Controls.Add(Me.lblCodCredenciado)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(642, 240)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Identificação"
        '
        'lblTipoFiscaliz
        '
        Me.lblTipoFiscaliz.AutoSize = True
        Me.lblTipoFiscaliz.Location = New System.Drawing.Point(106, 35)
        Me.lblTipoFiscaliz.Name = "lblTipoFiscaliz"
        Me.lblTipoFiscaliz.Size = New System.Drawing.Size(0, 13)
        Me.lblTipoFiscaliz.TabIndex = 24
        '
        'lblCodFiscaliz
        '
        Me.lblCodFiscaliz.AutoSize = True
        Me.lblCodFiscaliz.Location = New System.Drawing.Point(120, 16)
        Me.lblCodFiscaliz.Name = "lblCodFiscaliz"
        Me.lblCodFiscaliz.Size = New System.Drawing.Size(0, 13)
        Me.lblCodFiscaliz.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Tipo Fiscalização: "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Código Fiscalização: "
        '
        'lblDataValidadeCreden
        '
        Me.lblDataValidadeCreden.AutoSize = True
        Me.lblDataValidadeCreden.Location = New System.Drawing.Point(203, 190)
        Me.lblDataValidadeCreden.Name = "lblDataValidadeCreden"
        Me.lblDataValidadeCreden.Size = New System.Drawing.Size(0, 13)
        Me.lblDataValidadeCreden.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Data de Validade do Credenciamento: "
        '
        'txtInicioFiscalizacao
        '
        Me.txtInicioFiscalizacao.AccessibleRole = Nothing
        Me.txtInicioFiscalizacao.AceitaAcentos = False
        Me.txtInicioFiscalizacao.AutoScrollMargin = Nothing
        Me.txtInicioFiscalizacao.AutoScrollMinSize = Nothing
        Me.txtInicioFiscalizacao.BackgroundImage = Nothing
        Me.txtInicioFiscalizacao.BackgroundImageLayout = Nothing
        Me.txtInicioFiscalizacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtInicioFiscalizacao.BorderStyle = Nothing
        Me.txtInicioFiscalizacao.CausesValidation = Nothing
        Me.txtInicioFiscalizacao.ComMascara = True
        Me.txtInicioFiscalizacao.DataMaxima = ""
        Me.txtInicioFiscalizacao.DataMinima = ""
        Me.txtInicioFiscalizacao.Estilo = PRD1LibNET.prDataHora.TipoEstilo.ClassicoBR
        Me.txtInicioFiscalizacao.ExibeCalendario = False
        Me.txtInicioFiscalizacao.HM = "0000"
        Me.txtInicioFiscalizacao.HMS = "000000"
        Me.txtInicioFiscalizacao.LabelText = "Início Fiscalização:"
        Me.txtInicioFiscalizacao.LeftControl = 102
        Me.txtInicioFiscalizacao.Location = New System.Drawing.Point(6, 214)
        Me.txtInicioFiscalizacao.Mask = "00/00/0000"
        Me.txtInicioFiscalizacao.MaxLenght = 0
        Me.txtInicioFiscalizacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtInicioFiscalizacao.Multiline = False
        Me.txtInicioFiscalizacao.Name = "txtInicioFiscalizacao"
        Me.txtInicioFiscalizacao.NoBorderReadOnly = False
        Me.txtInicioFiscalizacao.ReadOnly = False
        Me.txtInicioFiscalizacao.ReadOnly_ = False
        Me.txtInicioFiscalizacao.SAMD = "00000000"
        Me.txtInicioFiscalizacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtInicioFiscalizacao.SelectedText = ""
        Me.txtInicioFiscalizacao.SelectionLength = 0
        Me.txtInicioFiscalizacao.SelectionStart = 0
        Me.txtInicioFiscalizacao.Size = New System.Drawing.Size(191, 20)
        Me.txtInicioFiscalizacao.SomenteMaiusculas = False
        Me.txtInicioFiscalizacao.TabelaAceitos = ""
        Me.txtInicioFiscalizacao.TabelaNaoAceitos = ""
        Me.txtInicioFiscalizacao.TabIndex = 1
        Me.txtInicioFiscalizacao.Tipo = PRD1LibNET.prTextBase.enTipo.Normal
        Me.txtInicioFiscalizacao.UsarAceitosNaoAceitos = False
        Me.txtInicioFiscalizacao.UseWaitCursor = Nothing
        Me.txtInicioFiscalizacao.ValorObrigatorio = False
        '
        'lblTelefones
        '
        Me.lblTelefones.AutoSize = True
        Me.lblTelefones.Location = New System.Drawing.Point(73, 168)
        Me.lblTelefones.Name = "lblTelefones"
        Me.lblTelefones.Size = New System.Drawing.Size(0, 13)
        Me.lblTelefones.TabIndex = 17
        '
        'lblCidade
        '
        Me.lblCidade.AutoSize = True
        Me.lblCidade.Location = New System.Drawing.Point(308, 146)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(0, 13)
        Me.lblCidade.TabIndex = 16
        '
        'lblCep
        '
        Me.lblCep.AutoSize = True
        Me.lblCep.Location = New System.Drawing.Point(44, 146)
        Me.lblCep.Name = "lblCep"
        Me.lblCep.Size = New System.Drawing.Size(0, 13)
        Me.lblCep.TabIndex = 15
        '
        'lblEndereco
        '
        Me.lblEndereco.AutoSize = True
        Me.lblEndereco.Location = New System.Drawing.Point(69, 125)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(0, 13)
        Me.lblEndereco.TabIndex = 13
        '
        'lblNomeFantasia
        '
        Me.lblNomeFantasia.AutoSize = True
        Me.lblNomeFantasia.Location = New System.Drawing.Point(97, 103)
        Me.lblNomeFantasia.Name = "lblNomeFantasia"
        Me.lblNomeFantasia.Size = New System.Drawing.Size(0, 13)
        Me.lblNomeFantasia.TabIndex = 12
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Location = New System.Drawing.Point(51, 79)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(0, 13)
        Me.lblNome.TabIndex = 11
        '
        'lblCodCredenciado
        '
        Me.lblCodCredenciado.AutoSize = True
        Me.lblCodCredenciado.Location = New System.Drawing.Point(108, 57)
        Me.lblCodCredenciado.Name = "lblCodCredenciado"
        Me.lblCodCredenciado.Size = New System.Drawing.Size(0, 13)
        Me.lblCodCredenciado.TabIndex = 10
        '
        'lblEquipe
        '
        Me.lblEquipe.AutoSize = True
        Me.lblEquipe.Location = New System.Drawing.Point(52, 16)
        Me.lblEquipe.Name = "lblEquipe"
        Me.lblEquipe.Size = New System.Drawing.Size(0, 13)
        Me.lblEquipe.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Equipe: "
        '
        'gbxEquipe
        '
        Me.gbxEquipe.Controls.Add(Me.lblEquipe)
        Me.gbxEquipe.Controls.Add(Me.lblNomeFiscal2)
        Me.gbxEquipe.Controls.Add(Me.Label12)
        Me.gbxEquipe.Controls.Add(Me.lblNomeFiscal1)
        Me.gbxEquipe.Controls.Add(Me.Label10)
        Me.gbxEquipe.Location = New System.Drawing.Point(13, 259)
        Me.gbxEquipe.Name = "gbxEquipe"
        Me.gbxEquipe.Size = New System.Drawing.Size(641, 83)
        Me.gbxEquipe.TabIndex = 39
        Me.gbxEquipe.TabStop = False
        Me.gbxEquipe.Text = "Equipe/Fiscais"
        '
        'lblNomeFiscal2
        '
        Me.lblNomeFiscal2.AutoSize = True
        Me.lblNomeFiscal2.Location = New System.Drawing.Point(51, 62)
        Me.lblNomeFiscal2.Name = "lblNomeFiscal2"
        Me.lblNomeFiscal2.Size = New System.Drawing.Size(0, 13)
        Me.lblNomeFiscal2.TabIndex = 3
        '
        'lblNomeFiscal1
        '
        Me.lblNomeFiscal1.AutoSize = True
        Me.lblNomeFiscal1.Location = New System.Drawing.Point(51, 38)
        Me.lblNomeFiscal1.Name = "lblNomeFiscal1"
        Me.lblNomeFiscal1.Size = New System.Drawing.Size(0, 13)
        Me.lblNomeFiscal1.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Fiscais:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnImprimirProcInt
        '
        Me.btnImprimirProcInt.Location = New System.Drawing.Point(661, 77)
        Me.btnImprimirProcInt.Name = "btnImprimirProcInt"
        Me.btnImprimirProcInt.Size = New System.Drawing.Size(88, 53)
        Me.btnImprimirProcInt.TabIndex = 4
        Me.btnImprimirProcInt.Text = "Imprimir Procedimento Interno"
        Me.btnImprimirProcInt.UseVisualStyleBackColor = True
        '
        'btnEncerrarFiscalizacao
        '
        Me.btnEncerrarFiscalizacao.Location = New System.Drawing.Point(661, 179)
        Me.btnEncerrarFiscalizacao.Name = "btnEncerrarFiscalizacao"
        Me.btnEncerrarFiscalizacao.Size = New System.Drawing.Size(88, 37)
        Me.btnEncerrarFiscalizacao.TabIndex = 6
        Me.btnEncerrarFiscalizacao.Text = "Encerrar Fiscalização"
        Me.btnEncerrarFiscalizacao.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(670, 224)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 44
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(661, 19)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(88, 23)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Location = New System.Drawing.Point(661, 48)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(88, 23)
        Me.btnAjuda.TabIndex = 3
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnImprimirProcessos
        '
        Me.btnImprimirProcessos.Location = New System.Drawing.Point(661, 136)
        Me.btnImprimirProcessos.Name = "btnImprimirProcessos"
        Me.btnImprimirProcessos.Size = New System.Drawing.Size(88, 37)
        Me.btnImprimirProcessos.TabIndex = 5
        Me.btnImprimirProcessos.Text = "Imprimir Processos"
        Me.btnImprimirProcessos.UseVisualStyleBackColor = True
        '
        'frmIdentificacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnImprimirProcessos)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnEncerrarFiscalizacao)
        Me.Controls.Add(Me.btnImprimirProcInt)
        Me.Controls.Add(Me.gbxEquipe)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmIdentificacao"
        Me.Size = New System.Drawing.Size(770, 362)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxEquipe.ResumeLayout(False)
        Me.gbxEquipe.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbxEquipe As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblTelefones As System.Windows.Forms.Label
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents lblCep As System.Windows.Forms.Label
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents lblNomeFantasia As System.Windows.Forms.Label
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblCodCredenciado As System.Windows.Forms.Label
    Friend WithEvents lblNomeFiscal2 As System.Windows.Forms.Label
    Friend WithEvents lblNomeFiscal1 As System.Windows.Forms.Label
    Friend WithEvents btnImprimirProcInt As PRD1LibNET.prButton
    Friend WithEvents btnEncerrarFiscalizacao As PRD1LibNET.prButton
    Friend WithEvents txtInicioFiscalizacao As PRD1LibNET.prDataHora
    Friend WithEvents lblDataValidadeCreden As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents lblEquipe As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnImprimirProcessos As PRD1LibNET.prButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTipoFiscaliz As System.Windows.Forms.Label
    Friend WithEvents lblCodFiscaliz As System.Windows.Forms.Label
End Class
