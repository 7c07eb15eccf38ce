<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelResumoFiscalizacoes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelResumoFiscalizacoes))
        Me.btnAjuda = New PRD1LibNET.prButton
        Me.btnFechar = New PRD1LibNET.prButton
        Me.btnImprimir = New PRD1LibNET.prButton
        Me.txtAno = New PRD1LibNET.prDataHora
        Me.cmbRegional = New System.Windows.Forms.ComboBox
        Me.lblRegional = New System.Windows.Forms.Label
        Me.prTpCreden = New PRCAFLIB.prTipoCredenciado
        Me.prTpFisc = New TELLEREN.prTipoFiscalizacao
        Me.grpTrimestre = New System.Windows.Forms.GroupBox
        Me.Trimestre4 = New System.Windows.Forms.CheckBox
        Me.Trimestre3 = New System.Windows.Forms.CheckBox
        Me.Trimestre2 = New System.Windows.Forms.CheckBox
        Me.Trimestre1 = New System.Windows.Forms.CheckBox
        Me.grpTrimestre.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAjuda
        '
        Me.btnAjuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAjuda.Location = New System.Drawing.Point(394, 41)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(75, 23)
        Me.btnAjuda.TabIndex = 6
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'btnFechar
        '
        Me.btnFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFechar.Location = New System.Drawing.Point(394, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.Location = New System.Drawing.Point(394, 70)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(75, 37)
        Me.btnImprimir.TabIndex = 7
        Me.btnImprimir.Text = "Imprimir Relatório"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'txtAno
        '
        Me.txtAno.AccessibleRole = Nothing
        Me.txtAno.AceitaAcentos = False
        Me.txtAno.AutoScrollMargin = Nothing
        Me.txtAno.AutoScrollMinSize = Nothing
        Me.txtAno.BackgroundImage = Nothing
        Me.txtAno.BackgroundImageLayout = Nothing
        Me.txtAno.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAno.BorderStyle = Nothing
        Me.txtAno.CausesValidation = Nothing
        Me.txtAno.ComMascara = True
        Me.txtAno.DataMaxima = ""
        Me.txtAno.DataMinima = ""
        Me.txtAno.Estilo = PRD1LibNET.prDataHora.TipoEstilo.Ano
        Me.txtAno.ExibeCalendario = False
        Me.txtAno.HM = "0000"
        Me.txtAno.HMS = "000000"
        Me.txtAno.LabelText = "Ano:"
        Me.txtAno.LeftControl = 35
        Me.txtAno.Location = New System.Drawing.Point(12, 14)
        Me.txtAno.Mask = "0000"
        Me.txtAno.MaxLenght = 0
        Me.txtAno.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtAno.Multiline = False
        Me.txtAno.Name = "txtAno"
        Me.txtAno.NoBorderReadOnly = False
        Me.txtAno.ReadOnly = False
        Me.txtAno.ReadOnly_ = False
        Me.txtAno.SAMD = "00000000"
        Me.txtAno.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAno.SelectedText = ""
        Me.txtAno.SelectionLength = 0
        Me.txtAno.SelectionStart = 0
        Me.txtAno.Size = New System.Drawing.Size(70, 20)
        Me.txtAno.SomenteMaiusculas = False
        Me.txtAno.TabelaAceitos = ""
        Me.txtAno.TabelaNaoAceitos = ""
        Me.txtAno.TabIndex = 1
        Me.txtAno.Tipo = PRD1LibNET.prTextBase.enTipo.Texto
        Me.txtAno.UsarAceitosNaoAceitos = False
        Me.txtAno.UseWaitCursor = Nothing
        Me.txtAno.ValorObrigatorio = False
        '
        'cmbRegional
        '
        Me.cmbRegional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegional.FormattingEnabled = True
        Me.cmbRegional.Location = New System.Drawing.Point(74, 73)
        Me.cmbRegional.Name = "cmbRegional"
        Me.cmbRegional.Size = New System.Drawing.Size(305, 21)
        Me.cmbRegional.TabIndex = 4
        '
        'lblRegional
        '
        Me.lblRegional.AutoSize = True
        Me.lblRegional.Location = New System.Drawing.Point(12, 76)
        Me.lblRegional.Name = "lblRegional"
        Me.lblRegional.Size = New System.Drawing.Size(55, 13)
        Me.lblRegional.TabIndex = 27
        Me.lblRegional.Text = "Regional: "
        '
        'prTpCreden
        '
        Me.prTpCreden.BackColor = System.Drawing.Color.Transparent
        Me.prTpCreden.Location = New System.Drawing.Point(12, 42)
        Me.prTpCreden.Name = "prTpCreden"
        Me.prTpCreden.Size = New System.Drawing.Size(367, 22)
        Me.prTpCreden.TabIndex = 3
        '
        'prTpFisc
        '
        Me.prTpFisc.BackColor = System.Drawing.Color.Transparent
        Me.prTpFisc.Location = New System.Drawing.Point(143, 14)
        Me.prTpFisc.Name = "prTpFisc"
        Me.prTpFisc.Size = New System.Drawing.Size(239, 22)
        Me.prTpFisc.TabIndex = 2
        '
        'grpTrimestre
        '
        Me.grpTrimestre.Controls.Add(Me.Trimestre4)
        Me.grpTrimestre.Controls.Add(Me.Trimestre3)
        Me.grpTrimestre.Controls.Add(Me.Trimestre2)
        Me.grpTrimestre.Controls.Add(Me.Trimestre1)
        Me.grpTrimestre.Location = New System.Drawing.Point(12, 70)
        Me.grpTrimestre.Name = "grpTrimestre"
        Me.grpTrimestre.Size = New System.Drawing.Size(364, 37)
        Me.grpTrimestre.TabIndex = 3
        Me.grpTrimestre.TabStop = False
        Me.grpTrimestre.Text = "Trimestres:"
        Me.grpTrimestre.Visible = False
        '
        'Trimestre4
        '
        Me.Trimestre4.AutoSize = True
        Me.Trimestre4.Location = New System.Drawing.Point(276, 15)
        Me.Trimestre4.Name = "Trimestre4"
        Me.Trimestre4.Size = New System.Drawing.Size(82, 17)
        Me.Trimestre4.TabIndex = 7
        Me.Trimestre4.Text = "4º Trimestre"
        Me.Trimestre4.UseVisualStyleBackColor = True
        '
        'Trimestre3
        '
        Me.Trimestre3.AutoSize = True
        Me.Trimestre3.Location = New System.Drawing.Point(188, 15)
        Me.Trimestre3.Name = "Trimestre3"
        Me.Trimestre3.Size = New System.Drawing.Size(82, 17)
        Me.Trimestre3.TabIndex = 6
        Me.Trimestre3.Text = "3º Trimestre"
        Me.Trimestre3.UseVisualStyleBackColor = True
        '
        'Trimestre2
        '
        Me.Trimestre2.AutoSize = True
        Me.Trimestre2.Location = New System.Drawing.Point(100, 15)
        Me.Trimestre2.Name = "Trimestre2"
        Me.Trimestre2.Size = New System.Drawing.Size(82, 17)
        Me.Trimestre2.TabIndex = 5
        Me.Trimestre2.Text = "2º Trimestre"
        Me.Trimestre2.UseVisualStyleBackColor = True
        '
        'Trimestre1
        '
        Me.Trimestre1.AutoSize = True
        Me.Trimestre1.Location = New System.Drawing.Point(12, 15)
        Me.Trimestre1.Name = "Trimestre1"
        Me.Trimestre1.Size = New System.Drawing.Size(82, 17)
        Me.Trimestre1.TabIndex = 4
        Me.Trimestre1.Text = "1º Trimestre"
        Me.Trimestre1.UseVisualStyleBackColor = True
        '
        'frmRelResumoFiscalizacoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 112)
        Me.Controls.Add(Me.cmbRegional)
        Me.Controls.Add(Me.lblRegional)
        Me.Controls.Add(Me.grpTrimestre)
        Me.Controls.Add(Me.prTpCreden)
        Me.Controls.Add(Me.prTpFisc)
        Me.Controls.Add(Me.txtAno)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnAjuda)
        Me.Controls.Add(Me.btnFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRelResumoFiscalizacoes"
        Me.Text = "Resumo Geral das Fiscalizações"
        Me.grpTrimestre.ResumeLayout(False)
        Me.grpTrimestre.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAjuda As PRD1LibNET.prButton
    Friend WithEvents btnFechar As PRD1LibNET.prButton
    Friend WithEvents btnImprimir As PRD1LibNET.prButton
    Friend WithEvents txtAno As PRD1LibNET.prDataHora
    Friend WithEvents prTpCreden As PRCAFLIB.prTipoCredenciado
    Friend WithEvents prTpFisc As prTipoFiscalizacao
    Friend WithEvents cmbRegional As System.Windows.Forms.ComboBox
    Friend WithEvents lblRegional As System.Windows.Forms.Label
    Friend WithEvents grpTrimestre As System.Windows.Forms.GroupBox
    Friend WithEvents Trimestre3 As System.Windows.Forms.CheckBox
    Friend WithEvents Trimestre2 As System.Windows.Forms.CheckBox
    Friend WithEvents Trimestre1 As System.Windows.Forms.CheckBox
    Friend WithEvents Trimestre4 As System.Windows.Forms.CheckBox
End Class
