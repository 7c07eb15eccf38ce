<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCriterioFiscalizacaoCredenciado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCriterioFiscalizacaoCredenciado))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.prNaturezaInfr = New PRD1LibNET.prCombo
        Me.prSituacao = New PRD1LibNET.prCombo
        Me.prIncAutomatica = New PRD1LibNET.prCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkCreden = New System.Windows.Forms.CheckedListBox
        Me.chkDestino = New System.Windows.Forms.CheckedListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblNroIntCriFiscCreden = New System.Windows.Forms.Label
        Me.lblHomologado = New System.Windows.Forms.Label
        Me.cmbHomologado = New System.Windows.Forms.ComboBox
        Me.txtDescricao = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.cmbTipoAvaliacao = New PRD1LibNET.prCombo
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmbTipoAvaliacao)
        Me.GroupBox1.Controls.Add(Me.prNaturezaInfr)
        Me.GroupBox1.Controls.Add(Me.prSituacao)
        Me.GroupBox1.Controls.Add(Me.prIncAutomatica)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkCreden)
        Me.GroupBox1.Controls.Add(Me.chkDestino)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblNroIntCriFiscCreden)
        Me.GroupBox1.Controls.Add(Me.lblHomologado)
        Me.GroupBox1.Controls.Add(Me.cmbHomologado)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 364)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'prNaturezaInfr
        '
        Me.prNaturezaInfr.AceitaAcentos = True
        Me.prNaturezaInfr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.prNaturezaInfr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.prNaturezaInfr.ChaveHistorico = ""
        Me.prNaturezaInfr.ColDelim = "|"
        Me.prNaturezaInfr.DisplayMember = "Descricao"
        Me.prNaturezaInfr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prNaturezaInfr.LabelText = "Natureza Infração:"
        Me.prNaturezaInfr.LeftControl = 110
        Me.prNaturezaInfr.ListIndex = -1
        Me.prNaturezaInfr.Location = New System.Drawing.Point(10, 308)
        Me.prNaturezaInfr.MaxLength = 0
        Me.prNaturezaInfr.Name = "prNaturezaInfr"
        Me.prNaturezaInfr.ReadOnly = False
        Me.prNaturezaInfr.ReadOnly_ = False
        Me.prNaturezaInfr.SelectedIndex = -1
        Me.prNaturezaInfr.SelectedItem = Nothing
        Me.prNaturezaInfr.SelectionLength = -1
        Me.prNaturezaInfr.SelectionStart = -1
        Me.prNaturezaInfr.Size = New System.Drawing.Size(249, 21)
        Me.prNaturezaInfr.Sorted = False
        Me.prNaturezaInfr.TabIndex = 25
        Me.prNaturezaInfr.Tipo = PRD1LibNET.CFunGen.enTipo.tS
        Me.prNaturezaInfr.UsarHistorico = False
        Me.prNaturezaInfr.Value = Nothing
        Me.prNaturezaInfr.ValueCol = 1
        Me.prNaturezaInfr.ValueMember = ""
        '
        'prSituacao
        '
        Me.prSituacao.AceitaAcentos = True
        Me.prSituacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.prSituacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.prSituacao.ChaveHistorico = ""
        Me.prSituacao.ColDelim = "|"
        Me.prSituacao.DisplayMember = "Descricao"
        Me.prSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.prSituacao.LabelText = "Situação:"
        Me.prSituacao.LeftControl = 110
        Me.prSituacao.ListIndex = -1
        Me.prSituacao.Location = New System.Drawing.Point(10, 335)
        Me.prSituacao.MaxLength = 0
        Me.prSituacao.Name = "prSituacao"
        Me.prSituacao.ReadOnly = False
        Me.prSituacao.ReadOnly_ = False
        Me.prSituacao.SelectedIndex = -1
        Me.prSituacao.SelectedItem = Nothing
        Me.prSituacao.SelectionLength = -1
        Me.prSituacao.SelectionStart = -1
        Me.prSituacao.Size = New System.Drawing.Size(249, 21)
        Me.prSituacao.Sorted = False
        Me.prSituacao.TabIndex = 26
        Me.prSituacao.Tipo = PRD1LibNET.CFunGen.enTipo.tS
        Me.prSituacao.UsarHistorico = False
        Me.prSituacao.Value = Nothing
        Me.prSituacao.ValueCol = 0
        Me.prSituacao.ValueMember = "CodHomologacao"
        '
        'prIncAutomatica
        '
        Me.prIncAutomatica.AceitaAcentos = True
        Me.prIncAutomatica.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.prIncAutomatica.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.prIncAutomatica.ChaveHistorico = ""
        Me.prIncAutomatica.ColDelim = "|"
        Me.prIncAutomatica.DisplayMember = "Descricao"
        Me.prIncAutomatica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.prIncAutomatica.LabelText = "Inclusão Automática: "
        Me.prIncAutomatica.LeftControl = 110
        Me.prIncAutomatica.ListIndex = -1
        Me.prIncAutomatica.Location = New System.Drawing.Point(10, 281)
        Me.prIncAutomatica.MaxLength = 0
        Me.prIncAutomatica.Name = "prIncAutomatica"
        Me.prIncAutomatica.ReadOnly = False
        Me.prIncAutomatica.ReadOnly_ = False
        Me.prIncAutomatica.SelectedIndex = -1
        Me.prIncAutomatica.SelectedItem = Nothing
        Me.prIncAutomatica.SelectionLength = -1
        Me.prIncAutomatica.SelectionStart = -1
        Me.prIncAutomatica.Size = New System.Drawing.Size(249, 21)
        Me.prIncAutomatica.Sorted = False
        Me.prIncAutomatica.TabIndex = 24
        Me.prIncAutomatica.Tipo = PRD1LibNET.CFunGen.enTipo.tS
        Me.prIncAutomatica.UsarHistorico = False
        Me.prIncAutomatica.Value = Nothing
        Me.prIncAutomatica.ValueCol = 0
        Me.prIncAutomatica.ValueMember = "CodHomologacao"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Tipo Credenciado: "
        '
        'chkCreden
        '
        Me.chkCreden.FormattingEnabled = True
        Me.chkCreden.Location = New System.Drawing.Point(108, 19)
        Me.chkCreden.Name = "chkCreden"
        Me.chkCreden.Size = New System.Drawing.Size(302, 79)
        Me.chkCreden.TabIndex = 1
        '
        'chkDestino
        '
        Me.chkDestino.FormattingEnabled = True
        Me.chkDestino.Location = New System.Drawing.Point(108, 196)
        Me.chkDestino.Name = "chkDestino"
        Me.chkDestino.Size = New System.Drawing.Size(151, 79)
        Me.chkDestino.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Destino:"
        '
        'lblNroIntCriFiscCreden
        '
        Me.lblNroIntCriFiscCreden.AutoSize = True
        Me.lblNroIntCriFiscCreden.Location = New System.Drawing.Point(259, 151)
        Me.lblNroIntCriFiscCreden.Name = "lblNroIntCriFiscCreden"
        Me.lblNroIntCriFiscCreden.Size = New System.Drawing.Size(0, 13)
        Me.lblNroIntCriFiscCreden.TabIndex = 20
        Me.lblNroIntCriFiscCreden.Visible = False
        '
        'lblHomologado
        '
        Me.lblHomologado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHomologado.AutoSize = True
        Me.lblHomologado.Location = New System.Drawing.Point(7, 145)
        Me.lblHomologado.Name = "lblHomologado"
        Me.lblHomologado.Size = New System.Drawing.Size(73, 13)
        Me.lblHomologado.TabIndex = 16
        Me.lblHomologado.Text = "Homologado: "
        '
        'cmbHomologado
        '
        Me.cmbHomologado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbHomologado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHomologado.FormattingEnabled = True
        Me.cmbHomologado.Location = New System.Drawing.Point(108, 142)
        Me.cmbHomologado.Name = "cmbHomologado"
        Me.cmbHomologado.Size = New System.Drawing.Size(151, 21)
        Me.cmbHomologado.TabIndex = 3
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
        Me.txtDescricao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.txtDescricao.LeftControl = 97
        Me.txtDescricao.LimpaQuandoZero = True
        Me.txtDescricao.Location = New System.Drawing.Point(10, 104)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 250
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
        Me.txtDescricao.Size = New System.Drawing.Size(400, 32)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = "'"
        Me.txtDescricao.TabIndex = 2
        Me.txtDescricao.TextValor = 0
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.Str
        Me.txtDescricao.UsarAceitosNaoAceitos = True
        Me.txtDescricao.UseWaitCursor = Nothing
        Me.txtDescricao.VlrMaxDecimais = CType(0, Short)
        Me.txtDescricao.VlrMaxTamanho = CType(0, Short)
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(445, 11)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 7
        '
        'cmbTipoAvaliacao
        '
        Me.cmbTipoAvaliacao.AceitaAcentos = True
        Me.cmbTipoAvaliacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbTipoAvaliacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbTipoAvaliacao.ChaveHistorico = ""
        Me.cmbTipoAvaliacao.ColDelim = "|"
        Me.cmbTipoAvaliacao.DisplayMember = "Descricao"
        Me.cmbTipoAvaliacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoAvaliacao.LabelText = "Tipo Avaliação:"
        Me.cmbTipoAvaliacao.LeftControl = 100
        Me.cmbTipoAvaliacao.ListIndex = -1
        Me.cmbTipoAvaliacao.Location = New System.Drawing.Point(7, 169)
        Me.cmbTipoAvaliacao.MaxLength = 0
        Me.cmbTipoAvaliacao.Name = "cmbTipoAvaliacao"
        Me.cmbTipoAvaliacao.ReadOnly = False
        Me.cmbTipoAvaliacao.ReadOnly_ = False
        Me.cmbTipoAvaliacao.SelectedIndex = -1
        Me.cmbTipoAvaliacao.SelectedItem = Nothing
        Me.cmbTipoAvaliacao.SelectionLength = -1
        Me.cmbTipoAvaliacao.SelectionStart = -1
        Me.cmbTipoAvaliacao.Size = New System.Drawing.Size(252, 21)
        Me.cmbTipoAvaliacao.Sorted = False
        Me.cmbTipoAvaliacao.TabIndex = 27
        Me.cmbTipoAvaliacao.Tipo = PRD1LibNET.CFunGen.enTipo.tS
        Me.cmbTipoAvaliacao.UsarHistorico = False
        Me.cmbTipoAvaliacao.Value = Nothing
        Me.cmbTipoAvaliacao.ValueCol = 1
        Me.cmbTipoAvaliacao.ValueMember = ""
        '
        'frmCriterioFiscalizacaoCredenciado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 378)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCriterioFiscalizacaoCredenciado"
        Me.Text = "Novo Critério Fiscalização Credenciado"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents lblHomologado As System.Windows.Forms.Label
    Friend WithEvents cmbHomologado As System.Windows.Forms.ComboBox
    Friend WithEvents lblNroIntCriFiscCreden As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkDestino As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkCreden As System.Windows.Forms.CheckedListBox
    Friend WithEvents prIncAutomatica As PRD1LibNET.prCombo
    Friend WithEvents prSituacao As PRD1LibNET.prCombo
    Friend WithEvents prNaturezaInfr As PRD1LibNET.prCombo
    Friend WithEvents cmbTipoAvaliacao As PRD1LibNET.prCombo
End Class
