<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemCredenciado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemCredenciado))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbSituacao = New PRD1LibNET.prCombo
        Me.cmbHomologado = New PRD1LibNET.prCombo
        Me.cmbGrupo = New PRD1LibNET.prCombo
        Me.PrTipoCredenciado = New PRCAFLIB.prTipoCredenciado
        Me.txtDescricao = New PRD1LibNET.prTextBox
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbSituacao)
        Me.GroupBox1.Controls.Add(Me.cmbHomologado)
        Me.GroupBox1.Controls.Add(Me.cmbGrupo)
        Me.GroupBox1.Controls.Add(Me.PrTipoCredenciado)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(452, 152)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cmbSituacao
        '
        Me.cmbSituacao.AceitaAcentos = True
        Me.cmbSituacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbSituacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbSituacao.ChaveHistorico = ""
        Me.cmbSituacao.ColDelim = "|"
        Me.cmbSituacao.DisplayMember = ""
        Me.cmbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacao.LabelText = "Situação: "
        Me.cmbSituacao.LeftControl = 101
        Me.cmbSituacao.ListIndex = -1
        Me.cmbSituacao.Location = New System.Drawing.Point(6, 120)
        Me.cmbSituacao.MaxLength = 0
        Me.cmbSituacao.Name = "cmbSituacao"
        Me.cmbSituacao.ReadOnly = False
        Me.cmbSituacao.ReadOnly_ = False
        Me.cmbSituacao.SelectedIndex = -1
        Me.cmbSituacao.SelectedItem = Nothing
        Me.cmbSituacao.SelectionLength = -1
        Me.cmbSituacao.SelectionStart = -1
        Me.cmbSituacao.Size = New System.Drawing.Size(232, 21)
        Me.cmbSituacao.SomenteMaiusculas = False
        Me.cmbSituacao.Sorted = False
        Me.cmbSituacao.TabIndex = 12
        Me.cmbSituacao.Tipo = PRD1LibNET.CFunGen.enTipo.TSTexto
        Me.cmbSituacao.UsarHistorico = False
        Me.cmbSituacao.Value = Nothing
        Me.cmbSituacao.ValueCol = 0
        Me.cmbSituacao.ValueMember = ""
        '
        'cmbHomologado
        '
        Me.cmbHomologado.AceitaAcentos = True
        Me.cmbHomologado.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbHomologado.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbHomologado.ChaveHistorico = ""
        Me.cmbHomologado.ColDelim = "|"
        Me.cmbHomologado.DisplayMember = ""
        Me.cmbHomologado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHomologado.LabelText = "Homologado: "
        Me.cmbHomologado.LeftControl = 101
        Me.cmbHomologado.ListIndex = -1
        Me.cmbHomologado.Location = New System.Drawing.Point(6, 93)
        Me.cmbHomologado.MaxLength = 0
        Me.cmbHomologado.Name = "cmbHomologado"
        Me.cmbHomologado.ReadOnly = False
        Me.cmbHomologado.ReadOnly_ = False
        Me.cmbHomologado.SelectedIndex = -1
        Me.cmbHomologado.SelectedItem = Nothing
        Me.cmbHomologado.SelectionLength = -1
        Me.cmbHomologado.SelectionStart = -1
        Me.cmbHomologado.Size = New System.Drawing.Size(232, 21)
        Me.cmbHomologado.SomenteMaiusculas = False
        Me.cmbHomologado.Sorted = False
        Me.cmbHomologado.TabIndex = 11
        Me.cmbHomologado.Tipo = PRD1LibNET.CFunGen.enTipo.TSTexto
        Me.cmbHomologado.UsarHistorico = False
        Me.cmbHomologado.Value = Nothing
        Me.cmbHomologado.ValueCol = 0
        Me.cmbHomologado.ValueMember = ""
        '
        'cmbGrupo
        '
        Me.cmbGrupo.AceitaAcentos = True
        Me.cmbGrupo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbGrupo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbGrupo.ChaveHistorico = ""
        Me.cmbGrupo.ColDelim = "|"
        Me.cmbGrupo.DisplayMember = ""
        Me.cmbGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrupo.LabelText = "Grupo: "
        Me.cmbGrupo.LeftControl = 101
        Me.cmbGrupo.ListIndex = -1
        Me.cmbGrupo.Location = New System.Drawing.Point(6, 40)
        Me.cmbGrupo.MaxLength = 0
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.ReadOnly = False
        Me.cmbGrupo.ReadOnly_ = False
        Me.cmbGrupo.SelectedIndex = -1
        Me.cmbGrupo.SelectedItem = Nothing
        Me.cmbGrupo.SelectionLength = -1
        Me.cmbGrupo.SelectionStart = -1
        Me.cmbGrupo.Size = New System.Drawing.Size(403, 21)
        Me.cmbGrupo.SomenteMaiusculas = False
        Me.cmbGrupo.Sorted = False
        Me.cmbGrupo.TabIndex = 10
        Me.cmbGrupo.Tipo = PRD1LibNET.CFunGen.enTipo.TSTexto
        Me.cmbGrupo.UsarHistorico = False
        Me.cmbGrupo.Value = Nothing
        Me.cmbGrupo.ValueCol = 1
        Me.cmbGrupo.ValueMember = ""
        '
        'PrTipoCredenciado
        '
        Me.PrTipoCredenciado.BackColor = System.Drawing.Color.Transparent
        Me.PrTipoCredenciado.Location = New System.Drawing.Point(4, 12)
        Me.PrTipoCredenciado.Name = "PrTipoCredenciado"
        Me.PrTipoCredenciado.Size = New System.Drawing.Size(405, 22)
        Me.PrTipoCredenciado.TabIndex = 0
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
        Me.txtDescricao.LeftControl = 98
        Me.txtDescricao.LimpaQuandoZero = True
        Me.txtDescricao.Location = New System.Drawing.Point(6, 67)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 250
        Me.txtDescricao.MaxLength = 250
        Me.txtDescricao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDescricao.Multiline = False
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.NoBorderReadOnly = False
        Me.txtDescricao.ReadOnly = False
        Me.txtDescricao.ReadOnly_ = False
        Me.txtDescricao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDescricao.SelectedText = ""
        Me.txtDescricao.SelectionLength = 0
        Me.txtDescricao.SelectionStart = 0
        Me.txtDescricao.Size = New System.Drawing.Size(403, 20)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = "'"
        Me.txtDescricao.TabIndex = 2
        Me.txtDescricao.TextValor = 0
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.TSTexto
        Me.txtDescricao.UsarAceitosNaoAceitos = True
        Me.txtDescricao.UseWaitCursor = Nothing
        Me.txtDescricao.VlrMaxDecimais = CType(0, Short)
        Me.txtDescricao.VlrMaxTamanho = CType(0, Short)
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(473, 15)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(83, 88)
        Me.PrOkCancelarAjuda1.TabIndex = 5
        '
        'frmItemCredenciado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 173)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmItemCredenciado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Novo Item Fiscalização Credenciado"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents PrTipoCredenciado As PRCAFLIB.prTipoCredenciado
    Friend WithEvents cmbGrupo As PRD1LibNET.prCombo
    Friend WithEvents cmbSituacao As PRD1LibNET.prCombo
    Friend WithEvents cmbHomologado As PRD1LibNET.prCombo
End Class
