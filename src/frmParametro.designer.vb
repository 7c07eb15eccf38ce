<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParametro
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
        Me.txtValor = New PRD1LibNET.prTextBox
        Me.txtDescricao = New PRD1LibNET.prTextBox
        Me.btnOk = New PRD1LibNET.prOkCancelarAjuda
        Me.cboValor = New PRD1LibNET.prCombo
        Me.SuspendLayout()
        '
        'txtValor
        '
        Me.txtValor.AccessibleRole = Nothing
        Me.txtValor.AceitaAcentos = True
        Me.txtValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValor.AutoScrollMargin = Nothing
        Me.txtValor.AutoScrollMinSize = Nothing
        Me.txtValor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtValor.BackColor = System.Drawing.Color.Transparent
        Me.txtValor.BackgroundImage = Nothing
        Me.txtValor.BackgroundImageLayout = Nothing
        Me.txtValor.Borda = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtValor.BorderStyle = Nothing
        Me.txtValor.CausesValidation = Nothing
        Me.txtValor.ComMascara = False
        Me.txtValor.LabelText = "Valor:"
        Me.txtValor.LeftControl = 60
        Me.txtValor.LimpaQuandoZero = True
        Me.txtValor.Location = New System.Drawing.Point(13, 13)
        Me.txtValor.Mask = ""
        Me.txtValor.MaxLenght = 0
        Me.txtValor.MaxLength = 0
        Me.txtValor.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtValor.Multiline = False
        Me.txtValor.Name = "txtValor"
        Me.txtValor.NoBorderReadOnly = False
        Me.txtValor.ReadOnly = False
        Me.txtValor.ReadOnly_ = False
        Me.txtValor.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtValor.SelectedText = ""
        Me.txtValor.SelectionLength = 0
        Me.txtValor.SelectionStart = 0
        Me.txtValor.Size = New System.Drawing.Size(160, 20)
        Me.txtValor.SomenteMaiusculas = False
        Me.txtValor.TabelaAceitos = ""
        Me.txtValor.TabelaNaoAceitos = ""
        Me.txtValor.TabIndex = 0
        Me.txtValor.TextValor = 0
        Me.txtValor.Tipo = PRD1LibNET.prTextBase.enTipo.Inteiro
        Me.txtValor.UsarAceitosNaoAceitos = False
        Me.txtValor.UseWaitCursor = Nothing
        Me.txtValor.VlrMaxDecimais = CType(0, Short)
        Me.txtValor.VlrMaxTamanho = CType(0, Short)
        '
        'txtDescricao
        '
        Me.txtDescricao.AccessibleRole = Nothing
        Me.txtDescricao.AceitaAcentos = True
        Me.txtDescricao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.txtDescricao.LeftControl = 60
        Me.txtDescricao.LimpaQuandoZero = True
        Me.txtDescricao.Location = New System.Drawing.Point(12, 39)
        Me.txtDescricao.Mask = ""
        Me.txtDescricao.MaxLenght = 0
        Me.txtDescricao.MaxLength = 0
        Me.txtDescricao.MinimumSize = New System.Drawing.Size(5, 20)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.NoBorderReadOnly = False
        Me.txtDescricao.ReadOnly = False
        Me.txtDescricao.ReadOnly_ = False
        Me.txtDescricao.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDescricao.SelectedText = ""
        Me.txtDescricao.SelectionLength = 0
        Me.txtDescricao.SelectionStart = 0
        Me.txtDescricao.Size = New System.Drawing.Size(485, 115)
        Me.txtDescricao.SomenteMaiusculas = False
        Me.txtDescricao.TabelaAceitos = ""
        Me.txtDescricao.TabelaNaoAceitos = ""
        Me.txtDescricao.TabIndex = 1
        Me.txtDescricao.TextValor = 0
        Me.txtDescricao.Tipo = PRD1LibNET.prTextBase.enTipo.String
        Me.txtDescricao.UsarAceitosNaoAceitos = False
        Me.txtDescricao.UseWaitCursor = Nothing
        Me.txtDescricao.VlrMaxDecimais = CType(0, Short)
        Me.txtDescricao.VlrMaxTamanho = CType(0, Short)
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.BackColor = System.Drawing.Color.Transparent
        Me.btnOk.CancelarEnabled = True
        Me.btnOk.CancelarText = "Cancelar"
        Me.btnOk.Location = New System.Drawing.Point(503, 7)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.OKEnabled = True
        Me.btnOk.OKText = "OK"
        Me.btnOk.ReadOnly = False
        Me.btnOk.Size = New System.Drawing.Size(75, 81)
        Me.btnOk.TabIndex = 2
        '
        'cboValor
        '
        Me.cboValor.AceitaAcentos = True
        Me.cboValor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cboValor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cboValor.ChaveHistorico = ""
        Me.cboValor.ColDelim = "|"
        Me.cboValor.DisplayMember = ""
        Me.cboValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboValor.Itens.Add("Ana Paula Ribeiro|1234500001")
        Me.cboValor.Itens.Add("Carlos Eduardo Mendes|1234500002")
        Me.cboValor.LabelText = "Valor: "
        Me.cboValor.LeftControl = 60
        Me.cboValor.ListIndex = -1
        Me.cboValor.Location = New System.Drawing.Point(13, 13)
        Me.cboValor.MaxLength = 0
        Me.cboValor.Name = "cboValor"
        Me.cboValor.ReadOnly = False
        Me.cboValor.ReadOnly_ = False
        Me.cboValor.SelectedIndex = -1
        Me.cboValor.SelectedItem = Nothing
        Me.cboValor.SelectionLength = -1
        Me.cboValor.SelectionStart = -1
        Me.cboValor.Size = New System.Drawing.Size(284, 21)
        Me.cboValor.Sorted = False
        Me.cboValor.TabIndex = 3
        Me.cboValor.Tipo = PRD1LibNET.CFunGen.enTipo.String
        Me.cboValor.UsarHistorico = False
        Me.cboValor.Value = Nothing
        Me.cboValor.ValueCol = 1
        Me.cboValor.ValueMember = ""
        Me.cboValor.Visible = False
        '
        'frmParametro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 164)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtDescricao)
        Me.Controls.Add(Me.txtValor)
        Me.Controls.Add(Me.cboValor)
        Me.Name = "frmParametro"
        Me.Text = "Alterar Parâmetro"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtValor As PRD1LibNET.prTextBox
    Friend WithEvents txtDescricao As PRD1LibNET.prTextBox
    Friend WithEvents btnOk As PRD1LibNET.prOkCancelarAjuda
    Friend WithEvents cboValor As PRD1LibNET.prCombo
End Class
