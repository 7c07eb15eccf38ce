<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubCriterio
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
        Me.PrOkCancelarAjuda1 = New PRD1LibNET.prOkCancelarAjuda()
        Me.txtDescricao = New PRD1LibNET.prTextBox()
        Me.cboSituacao = New PRD1LibNET.prCombo()
        Me.SuspendLayout()
        '
        'PrOkCancelarAjuda1
        '
        Me.PrOkCancelarAjuda1.BackColor = System.Drawing.Color.Transparent
        Me.PrOkCancelarAjuda1.CancelarEnabled = True
        Me.PrOkCancelarAjuda1.CancelarText = "Cancelar"
        Me.PrOkCancelarAjuda1.Location = New System.Drawing.Point(389, 12)
        Me.PrOkCancelarAjuda1.Name = "PrOkCancelarAjuda1"
        Me.PrOkCancelarAjuda1.OKEnabled = True
        Me.PrOkCancelarAjuda1.OKText = "OK"
        Me.PrOkCancelarAjuda1.ReadOnly = False
        Me.PrOkCancelarAjuda1.Size = New System.Drawing.Size(75, 81)
        Me.PrOkCancelarAjuda1.TabIndex = 0
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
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
        Me.txtDescricao.LabelText = "Descrição: "
        Me.txtDescricao.LeftControl = 70
        Me.txtDescricao.Location = New System.Drawing.Point(12, 12)
        Me.txtDescricao.Mask = Nothing
        Me.txtDescricao.MaxLenght = 0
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
        Me.txtDescricao.Size = New System.Drawing.Size(371, 51)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = ""
        Me.txtDescricao.TabIndex = 1
        Me.txtDescricao.Tipo = Global.PRD1LibNET.prTextBase.enTipo.TEXTO
        Me.txtDescricao.UsarAceitosNaoAceitos = False
        Me.txtDescricao.UseWaitCursor = Nothing
        '
        'cboSituacao
        '
        Me.cboSituacao.AceitaAcentos = True
        Me.cboSituacao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cboSituacao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cboSituacao.ChaveHistorico = ""
        Me.cboSituacao.ColDelim = "|"
        Me.cboSituacao.DisplayMember = ""
        Me.cboSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboSituacao.Itens.Add("Ativo|1")
        Me.cboSituacao.Itens.Add("Inativo|2")
        Me.cboSituacao.LabelText = "Situação: "
        Me.cboSituacao.LeftControl = 70
        Me.cboSituacao.ListIndex = -1
        Me.cboSituacao.Location = New System.Drawing.Point(12, 69)
        Me.cboSituacao.MaxLength = 0
        Me.cboSituacao.Name = "cboSituacao"
        Me.cboSituacao.ReadOnly = False
        Me.cboSituacao.ReadOnly_ = False
        Me.cboSituacao.SelectedIndex = -1
        Me.cboSituacao.SelectedItem = Nothing
        Me.cboSituacao.SelectionLength = -1
        Me.cboSituacao.SelectionStart = -1
        Me.cboSituacao.Size = New System.Drawing.Size(207, 21)
        Me.cboSituacao.Sorted = False
        Me.cboSituacao.TabIndex = 2
        Me.cboSituacao.Tipo = Global.PRD1LibNET.CFunGen.enTipo.TEXTO
        Me.cboSituacao.UsarHistorico = False
        Me.cboSituacao.Value = Nothing
        Me.cboSituacao.ValueCol = 1
        Me.cboSituacao.ValueMember = ""
        '
        'frmSubCriterio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 109)
        Me.Controls.Add(Me.cboSituacao)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.PrOkCancelarAjuda1)
        Me.Name = "frmSubCriterio"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrOkCancelarAjuda1 As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents cboSituacao As PRD1LibNET.prCombo
End Class
