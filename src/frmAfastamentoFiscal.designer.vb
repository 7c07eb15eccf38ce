<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAfastamentoFiscal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAfastamentoFiscal))
        Me.pnlIncluir = New System.Windows.Forms.Panel
        Me.txtFim = New PRD1LibNET.prDataHora
        Me.txtInicio = New PRD1LibNET.prDataHora
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbMotivo = New System.Windows.Forms.ComboBox
        Me.pnlCancelar = New System.Windows.Forms.Panel
        Me.txtMotivo = New PRD1LibNET.prTextBox
        Me.pnlDetalhes = New System.Windows.Forms.Panel
        Me.txtSituacao = New PRD1LibNET.prTextBox
        Me.grpDataFimObrig = New System.Windows.Forms.GroupBox
        Me.optNao = New System.Windows.Forms.RadioButton
        Me.optSim = New System.Windows.Forms.RadioButton
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.pnlIncluir.SuspendLayout()
        Me.pnlCancelar.SuspendLayout()
        Me.pnlDetalhes.SuspendLayout()
        Me.grpDataFimObrig.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlIncluir
        '
        Me.pnlIncluir.Controls.Add(Me.txtFim)
        Me.pnlIncluir.Controls.Add(Me.txtInicio)
        Me.pnlIncluir.Controls.Add(Me.Label1)
        Me.pnlIncluir.Controls.Add(Me.cmbMotivo)
        Me.pnlIncluir.Location = New System.Drawing.Point(12, 3)
        Me.pnlIncluir.Name = "pnlIncluir"
        Me.pnlIncluir.Size = New System.Drawing.Size(564, 71)
        Me.pnlIncluir.TabIndex = 23
        '
        'txtFim
        '
        Me.txtFim.AccessibleRole = Nothing
        Me.txtFim.AceitaAcentos = False
        Me.txtFim.AutoScrollMargin = Nothing
        Me.txtFim.AutoScrollMinSize = Nothing
        Me.txtFim.BackgroundImage = Nothing
        Me.txtFim.BackgroundImageLayout = Nothing
        Me.txtFim.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFim.BorderStyle = Nothing
        Me.txtFim.CausesValidation = Nothing
        Me.txtFim.ComMascara = True
        Me.txtFim.DataMaxima = ""
        Me.txtFim.DataMinima = ""
        Me.txtFim.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DDMMYYYY
        Me.txtFim.ExibeCalendario = False
        Me.txtFim.HM = "0000"
        Me.txtFim.HMS = "000000"
        Me.txtFim.LabelText = "Data de Fim:"
        Me.txtFim.LeftControl = 70
        Me.txtFim.Location = New System.Drawing.Point(213, 36)
        Me.txtFim.Mask = "00/00/0000"
        Me.txtFim.MaxLenght = 0
        Me.txtFim.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtFim.Multiline = False
        Me.txtFim.Name = "txtFim"
        Me.txtFim.NoBorderReadOnly = False
        Me.txtFim.ReadOnly = False
        Me.txtFim.ReadOnly_ = False
        Me.txtFim.SAMD = "00000000"
        Me.txtFim.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFim.SelectedText = ""
        Me.txtFim.SelectionLength = 0
        Me.txtFim.SelectionStart = 0
        Me.txtFim.Size = New System.Drawing.Size(138, 20)
        Me.txtFim.SomenteMaiusculas = False
        Me.txtFim.TabelaAceitos = ""
        Me.txtFim.TabelaNaoAceitos = ""
        Me.txtFim.TabIndex = 3
        Me.txtFim.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtFim.UsarAceitosNaoAceitos = False
        Me.txtFim.UseWaitCursor = Nothing
        Me.txtFim.ValorObrigatorio = False
        '
        'txtInicio
        '
        Me.txtInicio.AccessibleRole = Nothing
        Me.txtInicio.AceitaAcentos = False
        Me.txtInicio.AutoScrollMargin = Nothing
        Me.txtInicio.AutoScrollMinSize = Nothing
        Me.txtInicio.BackgroundImage = Nothing
        Me.txtInicio.BackgroundImageLayout = Nothing
        Me.txtInicio.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtInicio.BorderStyle = Nothing
        Me.txtInicio.CausesValidation = Nothing
        Me.txtInicio.ComMascara = True
        Me.txtInicio.DataMaxima = ""
        Me.txtInicio.DataMinima = ""
        Me.txtInicio.Estilo = PRD1LibNET.prDataHora.TipoEstilo.DDMMYYYY
        Me.txtInicio.ExibeCalendario = False
        Me.txtInicio.HM = "0000"
        Me.txtInicio.HMS = "000000"
        Me.txtInicio.LabelText = "Data de Início:"
        Me.txtInicio.LeftControl = 80
        Me.txtInicio.Location = New System.Drawing.Point(9, 36)
        Me.txtInicio.Mask = "00/00/0000"
        Me.txtInicio.MaxLenght = 0
        Me.txtInicio.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtInicio.Multiline = False
        Me.txtInicio.Name = "txtInicio"
        Me.txtInicio.NoBorderReadOnly = False
        Me.txtInicio.ReadOnly = False
        Me.txtInicio.ReadOnly_ = False
        Me.txtInicio.SAMD = "00000000"
        Me.txtInicio.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtInicio.SelectedText = ""
        Me.txtInicio.SelectionLength = 0
        Me.txtInicio.SelectionStart = 0
        Me.txtInicio.Size = New System.Drawing.Size(148, 20)
        Me.txtInicio.SomenteMaiusculas = False
        Me.txtInicio.TabelaAceitos = ""
        Me.txtInicio.TabelaNaoAceitos = ""
        Me.txtInicio.TabIndex = 2
        Me.txtInicio.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtInicio.UsarAceitosNaoAceitos = False
        Me.txtInicio.UseWaitCursor = Nothing
        Me.txtInicio.ValorObrigatorio = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Motivo:"
        '
        'cmbMotivo
        '
        Me.cmbMotivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotivo.FormattingEnabled = True
        Me.cmbMotivo.Location = New System.Drawing.Point(67, 6)
        Me.cmbMotivo.Name = "cmbMotivo"
        Me.cmbMotivo.Size = New System.Drawing.Size(489, 21)
        Me.cmbMotivo.TabIndex = 1
        '
        'pnlCancelar
        '
        Me.pnlCancelar.Controls.Add(Me.txtMotivo)
        Me.pnlCancelar.Location = New System.Drawing.Point(12, 141)
        Me.pnlCancelar.Name = "pnlCancelar"
        Me.pnlCancelar.Size = New System.Drawing.Size(564, 88)
        Me.pnlCancelar.TabIndex = 24
        '
        'txtMotivo
        '
        Me.txtMotivo.AccessibleRole = Nothing
        Me.txtMotivo.AceitaAcentos = True
        Me.txtMotivo.AutoScrollMargin = Nothing
        Me.txtMotivo.AutoScrollMinSize = Nothing
        Me.txtMotivo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtMotivo.BackColor = System.Drawing.Color.Transparent
        Me.txtMotivo.BackgroundImage = Nothing
        Me.txtMotivo.BackgroundImageLayout = Nothing
        Me.txtMotivo.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMotivo.BorderStyle = Nothing
        Me.txtMotivo.CausesValidation = Nothing
        Me.txtMotivo.ComMascara = False
        Me.txtMotivo.LabelText = "Motivo de Cancelamento:"
        Me.txtMotivo.LeftControl = 135
        Me.txtMotivo.Location = New System.Drawing.Point(9, 3)
        Me.txtMotivo.Mask = ""
        Me.txtMotivo.MaxLenght = 200
        Me.txtMotivo.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtMotivo.Multiline = True
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.NoBorderReadOnly = False
        Me.txtMotivo.ReadOnly = False
        Me.txtMotivo.ReadOnly_ = False
        Me.txtMotivo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMotivo.SelectedText = ""
        Me.txtMotivo.SelectionLength = 0
        Me.txtMotivo.SelectionStart = 0
        Me.txtMotivo.Size = New System.Drawing.Size(552, 82)
        Me.txtMotivo.SomenteMaiusculas = False
        Me.txtMotivo.TabelaAceitos = ""
        Me.txtMotivo.TabelaNaoAceitos = "'"
        Me.txtMotivo.TabIndex = 7
        Me.txtMotivo.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtMotivo.UsarAceitosNaoAceitos = True
        Me.txtMotivo.UseWaitCursor = Nothing
        '
        'pnlDetalhes
        '
        Me.pnlDetalhes.Controls.Add(Me.txtSituacao)
        Me.pnlDetalhes.Controls.Add(Me.grpDataFimObrig)
        Me.pnlDetalhes.Location = New System.Drawing.Point(12, 80)
        Me.pnlDetalhes.Name = "pnlDetalhes"
        Me.pnlDetalhes.Size = New System.Drawing.Size(564, 55)
        Me.pnlDetalhes.TabIndex = 25
        '
        'txtSituacao
        '
        Me.txtSituacao.AccessibleRole = Nothing
        Me.txtSituacao.AceitaAcentos = True
        Me.txtSituacao.AutoScrollMargin = Nothing
        Me.txtSituacao.AutoScrollMinSize = Nothing
        Me.txtSituacao.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtSituacao.BackColor = System.Drawing.Color.Transparent
        Me.txtSituacao.BackgroundImage = Nothing
        Me.txtSituacao.BackgroundImageLayout = Nothing
        Me.txtSituacao.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSituacao.BorderStyle = Nothing
        Me.txtSituacao.CausesValidation = Nothing
        Me.txtSituacao.ComMascara = False
        Me.txtSituacao.LabelText = "Situação:"
        Me.txtSituacao.LeftControl = 60
        Me.txtSituacao.Location = New System.Drawing.Point(9, 10)
        Me.txtSituacao.Mask = ""
        Me.txtSituacao.MaxLenght = 0
        Me.txtSituacao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtSituacao.Multiline = False
        Me.txtSituacao.Name = "txtSituacao"
        Me.txtSituacao.NoBorderReadOnly = True
        Me.txtSituacao.ReadOnly = True
        Me.txtSituacao.ReadOnly_ = True
        Me.txtSituacao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSituacao.SelectedText = ""
        Me.txtSituacao.SelectionLength = 0
        Me.txtSituacao.SelectionStart = 0
        Me.txtSituacao.Size = New System.Drawing.Size(179, 20)
        Me.txtSituacao.SomenteMaiusculas = False
        Me.txtSituacao.TabelaAceitos = ""
        Me.txtSituacao.TabelaNaoAceitos = "'"
        Me.txtSituacao.TabIndex = 5
        Me.txtSituacao.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtSituacao.UsarAceitosNaoAceitos = True
        Me.txtSituacao.UseWaitCursor = Nothing
        '
        'grpDataFimObrig
        '
        Me.grpDataFimObrig.Controls.Add(Me.optNao)
        Me.grpDataFimObrig.Controls.Add(Me.optSim)
        Me.grpDataFimObrig.Enabled = False
        Me.grpDataFimObrig.Location = New System.Drawing.Point(213, 3)
        Me.grpDataFimObrig.Name = "grpDataFimObrig"
        Me.grpDataFimObrig.Size = New System.Drawing.Size(132, 44)
        Me.grpDataFimObrig.TabIndex = 2
        Me.grpDataFimObrig.TabStop = False
        Me.grpDataFimObrig.Text = "Data Final Obrigatória"
        '
        'optNao
        '
        Me.optNao.AutoSize = True
        Me.optNao.Location = New System.Drawing.Point(54, 19)
        Me.optNao.Name = "optNao"
        Me.optNao.Size = New System.Drawing.Size(45, 17)
        Me.optNao.TabIndex = 6
        Me.optNao.TabStop = True
        Me.optNao.Text = "Não"
        Me.optNao.UseVisualStyleBackColor = True
        '
        'optSim
        '
        Me.optSim.AutoSize = True
        Me.optSim.Location = New System.Drawing.Point(6, 19)
        Me.optSim.Name = "optSim"
        Me.optSim.Size = New System.Drawing.Size(42, 17)
        Me.optSim.TabIndex = 5
        Me.optSim.TabStop = True
        Me.optSim.Text = "Sim"
        Me.optSim.UseVisualStyleBackColor = True
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(582, 3)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 8
        '
        'frmAfastamentoFiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 235)
        Me.Controls.Add(Me.pnlDetalhes)
        Me.Controls.Add(Me.pnlCancelar)
        Me.Controls.Add(Me.pnlIncluir)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAfastamentoFiscal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Afastamento de Fiscal"
        Me.pnlIncluir.ResumeLayout(False)
        Me.pnlIncluir.PerformLayout()
        Me.pnlCancelar.ResumeLayout(False)
        Me.pnlDetalhes.ResumeLayout(False)
        Me.grpDataFimObrig.ResumeLayout(False)
        Me.grpDataFimObrig.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents pnlIncluir As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbMotivo As System.Windows.Forms.ComboBox
    Friend WithEvents pnlCancelar As System.Windows.Forms.Panel
    Friend WithEvents pnlDetalhes As System.Windows.Forms.Panel
    Friend WithEvents grpDataFimObrig As System.Windows.Forms.GroupBox
    Friend WithEvents optNao As System.Windows.Forms.RadioButton
    Friend WithEvents optSim As System.Windows.Forms.RadioButton
    Friend WithEvents txtInicio As PRD1LibNET.prDataHora
    Friend WithEvents txtFim As PRD1LibNET.prDataHora
    Friend WithEvents txtMotivo As PRD1LibNET.prTextBox
    Friend WithEvents txtSituacao As PRD1LibNET.prTextBox
End Class
