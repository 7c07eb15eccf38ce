<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriterioFiscalizacaoNovo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCriterioFiscalizacaoNovo))
        Me.txtDescricao = New PRD1LibNET.prTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbHomologado = New System.Windows.Forms.ComboBox
        Me.clbDestino = New System.Windows.Forms.CheckedListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblSituacao = New System.Windows.Forms.Label
        Me.cmbSituacao = New System.Windows.Forms.ComboBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.imgIcones = New System.Windows.Forms.ImageList(Me.components)
        Me.lblImpRelProcFisc = New System.Windows.Forms.Label
        Me.cmbImpRelProcFis = New System.Windows.Forms.ComboBox
        Me.cmbTipoAvaliacao = New PRD1LibNET.prCombo
        Me.prNaturezaInfr = New PRD1LibNET.prCombo
        Me.SuspendLayout()
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
        Me.txtDescricao.AutoCompleteMask = False
        Me.txtDescricao.AutoScrollMargin = Nothing
        Me.txtDescricao.AutoScrollMinSize = Nothing
        Me.txtDescricao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDescricao.BackColor = System.Drawing.Color.Transparent
        Me.txtDescricao.BackgroundImage = Nothing
        Me.txtDescricao.BackgroundImageLayout = Nothing
        Me.txtDescricao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDescricao.BorderStyle = Nothing
        Me.txtDescricao.CausesValidation = Nothing
        Me.txtDescricao.ComMascara = False
        Me.txtDescricao.LabelText = "Descrição:"
        Me.txtDescricao.LeftControl = 85
        Me.txtDescricao.LimpaQuandoZero = True
        Me.txtDescricao.Location = New System.Drawing.Point(15, 23)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 250
        Me.txtDescricao.MaxLength = 250
        Me.txtDescricao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.NoBorderReadOnly = False
        Me.txtDescricao.ReadOnly = False
        Me.txtDescricao.ReadOnly_ = False
        Me.txtDescricao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescricao.SelectedText = ""
        Me.txtDescricao.SelectionLength = 0
        Me.txtDescricao.SelectionStart = 0
        Me.txtDescricao.Size = New System.Drawing.Size(380, 50)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = "'"
        Me.txtDescricao.TabIndex = 1
        Me.txtDescricao.TextValor = 0
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.AlfaNumerico
        Me.txtDescricao.UsarAceitosNaoAceitos = True
        Me.txtDescricao.UseWaitCursor = Nothing
        Me.txtDescricao.VlrMaxDecimais = CType(0, Short)
        Me.txtDescricao.VlrMaxTamanho = CType(0, Short)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Homologado: "
        '
        'cmbHomologado
        '
        Me.cmbHomologado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHomologado.FormattingEnabled = True
        Me.cmbHomologado.Location = New System.Drawing.Point(98, 79)
        Me.cmbHomologado.Name = "cmbHomologado"
        Me.cmbHomologado.Size = New System.Drawing.Size(121, 21)
        Me.cmbHomologado.TabIndex = 2
        '
        'clbDestino
        '
        Me.clbDestino.FormattingEnabled = True
        Me.clbDestino.Location = New System.Drawing.Point(78, 133)
        Me.clbDestino.Name = "clbDestino"
        Me.clbDestino.Size = New System.Drawing.Size(208, 139)
        Me.clbDestino.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Destino: "
        '
        'lblSituacao
        '
        Me.lblSituacao.AutoSize = True
        Me.lblSituacao.Location = New System.Drawing.Point(14, 308)
        Me.lblSituacao.Name = "lblSituacao"
        Me.lblSituacao.Size = New System.Drawing.Size(55, 13)
        Me.lblSituacao.TabIndex = 9
        Me.lblSituacao.Text = "Situação: "
        '
        'cmbSituacao
        '
        Me.cmbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacao.FormattingEnabled = True
        Me.cmbSituacao.Location = New System.Drawing.Point(114, 305)
        Me.cmbSituacao.Name = "cmbSituacao"
        Me.cmbSituacao.Size = New System.Drawing.Size(172, 21)
        Me.cmbSituacao.TabIndex = 5
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(414, 14)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 6
        '
        'imgIcones
        '
        Me.imgIcones.ImageStream = CType(resources.GetObject("imgIcones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcones.Images.SetKeyName(0, "CrisFisHabilitacao.ico")
        Me.imgIcones.Images.SetKeyName(1, "CritFiscVeiculo.ico")
        Me.imgIcones.Images.SetKeyName(2, "CritFiscDeposito.ico")
        Me.imgIcones.Images.SetKeyName(3, "CritFiscFabPlacas.ico")
        '
        'lblImpRelProcFisc
        '
        Me.lblImpRelProcFisc.AutoSize = True
        Me.lblImpRelProcFisc.Location = New System.Drawing.Point(12, 335)
        Me.lblImpRelProcFisc.Name = "lblImpRelProcFisc"
        Me.lblImpRelProcFisc.Size = New System.Drawing.Size(208, 13)
        Me.lblImpRelProcFisc.TabIndex = 10
        Me.lblImpRelProcFisc.Text = "Imprime no relatório de Processos Físicos?"
        '
        'cmbImpRelProcFis
        '
        Me.cmbImpRelProcFis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbImpRelProcFis.FormattingEnabled = True
        Me.cmbImpRelProcFis.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmbImpRelProcFis.Location = New System.Drawing.Point(226, 332)
        Me.cmbImpRelProcFis.Name = "cmbImpRelProcFis"
        Me.cmbImpRelProcFis.Size = New System.Drawing.Size(121, 21)
        Me.cmbImpRelProcFis.TabIndex = 11
        '
        'cmbTipoAvaliacao
        '
        Me.cmbTipoAvaliacao.AceitaAcentos = True
        Me.cmbTipoAvaliacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbTipoAvaliacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbTipoAvaliacao.ChaveHistorico = ""
        Me.cmbTipoAvaliacao.ColDelim = "|"
        Me.cmbTipoAvaliacao.DisplayMember = ""
        Me.cmbTipoAvaliacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cmbTipoAvaliacao.LabelText = "Tipo Avaliação:"
        Me.cmbTipoAvaliacao.LeftControl = 87
        Me.cmbTipoAvaliacao.ListIndex = -1
        Me.cmbTipoAvaliacao.Location = New System.Drawing.Point(10, 106)
        Me.cmbTipoAvaliacao.MaxLength = 0
        Me.cmbTipoAvaliacao.Name = "cmbTipoAvaliacao"
        Me.cmbTipoAvaliacao.ReadOnly = False
        Me.cmbTipoAvaliacao.ReadOnly_ = False
        Me.cmbTipoAvaliacao.SelectedIndex = -1
        Me.cmbTipoAvaliacao.SelectedItem = Nothing
        Me.cmbTipoAvaliacao.SelectionLength = -1
        Me.cmbTipoAvaliacao.SelectionStart = -1
        Me.cmbTipoAvaliacao.Size = New System.Drawing.Size(271, 21)
        Me.cmbTipoAvaliacao.SomenteMaiusculas = False
        Me.cmbTipoAvaliacao.Sorted = False
        Me.cmbTipoAvaliacao.TabIndex = 12
        Me.cmbTipoAvaliacao.Tipo = PRD1LibNET.CFunGen.enTipo.Alfa
        Me.cmbTipoAvaliacao.UsarHistorico = False
        Me.cmbTipoAvaliacao.Value = Nothing
        Me.cmbTipoAvaliacao.ValueCol = 1
        Me.cmbTipoAvaliacao.ValueMember = ""
        '
        'prNaturezaInfr
        '
        Me.prNaturezaInfr.AceitaAcentos = True
        Me.prNaturezaInfr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.prNaturezaInfr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.prNaturezaInfr.ChaveHistorico = ""
        Me.prNaturezaInfr.ColDelim = "|"
        Me.prNaturezaInfr.DisplayMember = ""
        Me.prNaturezaInfr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.prNaturezaInfr.LabelText = "Natureza Infração: "
        Me.prNaturezaInfr.LeftControl = 100
        Me.prNaturezaInfr.ListIndex = -1
        Me.prNaturezaInfr.Location = New System.Drawing.Point(14, 278)
        Me.prNaturezaInfr.MaxLength = 0
        Me.prNaturezaInfr.Name = "prNaturezaInfr"
        Me.prNaturezaInfr.ReadOnly = False
        Me.prNaturezaInfr.ReadOnly_ = False
        Me.prNaturezaInfr.SelectedIndex = -1
        Me.prNaturezaInfr.SelectedItem = Nothing
        Me.prNaturezaInfr.SelectionLength = -1
        Me.prNaturezaInfr.SelectionStart = -1
        Me.prNaturezaInfr.Size = New System.Drawing.Size(272, 21)
        Me.prNaturezaInfr.SomenteMaiusculas = False
        Me.prNaturezaInfr.Sorted = False
        Me.prNaturezaInfr.TabIndex = 13
        Me.prNaturezaInfr.Tipo = PRD1LibNET.CFunGen.enTipo.Alfa
        Me.prNaturezaInfr.UsarHistorico = False
        Me.prNaturezaInfr.Value = Nothing
        Me.prNaturezaInfr.ValueCol = 1
        Me.prNaturezaInfr.ValueMember = ""
        '
        'frmCriterioFiscalizacaoNovo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 365)
        Me.Controls.Add(Me.prNaturezaInfr)
        Me.Controls.Add(Me.cmbTipoAvaliacao)
        Me.Controls.Add(Me.cmbImpRelProcFis)
        Me.Controls.Add(Me.lblImpRelProcFisc)
        Me.Controls.Add(Me.cmbSituacao)
        Me.Controls.Add(Me.lblSituacao)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.clbDestino)
        Me.Controls.Add(Me.cmbHomologado)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDescricao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(525, 380)
        Me.Name = "frmCriterioFiscalizacaoNovo"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Novo Critério Fiscalização Veículo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbHomologado As System.Windows.Forms.ComboBox
    Friend WithEvents clbDestino As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents lblSituacao As System.Windows.Forms.Label
    Friend WithEvents cmbSituacao As System.Windows.Forms.ComboBox
    Friend WithEvents imgIcones As System.Windows.Forms.ImageList
    Friend WithEvents lblImpRelProcFisc As System.Windows.Forms.Label
    Friend WithEvents cmbImpRelProcFis As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTipoAvaliacao As PRD1LibNET.prCombo
    Friend WithEvents prNaturezaInfr As PRD1LibNET.prCombo
End Class
