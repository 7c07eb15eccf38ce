<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBase
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim nodoIdentificacao As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Identificação")
        Dim nodoProfissionais As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Profissionais")
        Dim nodoVeiculos As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Veículos")
        Dim nodoHistorico As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Histórico")
        Dim nodoExpedientes As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Expedientes")
        Dim nodoPesquisaSatisfacao As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pesquisa de Satisfação")
        Dim nodoFiscalizacaoGeral As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fiscalização Geral")
        Dim nodoVerificacoes As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Verificações")
        Dim nodoProcessos As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Processos")
        Dim nodoRelatorio As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Relatório")
        Dim nodoApontamentos As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Apontamentos")
        Dim nodoPendencias As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Pendências")
        Dim nodoInfracoes As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Infrações")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBase))
        Me.pnlControl = New System.Windows.Forms.Panel
        Me.treeMenu = New System.Windows.Forms.TreeView
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lblCarregando = New System.Windows.Forms.Label
        Me.lblTPCredenciado = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlControl
        '
        Me.pnlControl.AutoScroll = True
        Me.pnlControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlControl.BackColor = System.Drawing.SystemColors.Control
        Me.pnlControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlControl.Location = New System.Drawing.Point(0, 0)
        Me.pnlControl.Name = "pnlControl"
        Me.pnlControl.Size = New System.Drawing.Size(661, 434)
        Me.pnlControl.TabIndex = 0
        '
        'treeMenu
        '
        Me.treeMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeMenu.Location = New System.Drawing.Point(2, 30)
        Me.treeMenu.Name = "treeMenu"
        nodoIdentificacao.Name = "nodoIdentificacao"
        nodoIdentificacao.Text = "Identificação"
        nodoProfissionais.Name = "nodoProfissionais"
        nodoProfissionais.Text = "Profissionais"
        nodoVeiculos.Name = "nodoVeiculos"
        nodoVeiculos.Text = "Veículos"
        nodoHistorico.Name = "nodoHistorico"
        nodoHistorico.Text = "Histórico"
        nodoExpedientes.Name = "nodoExpedientes"
        nodoExpedientes.Text = "Expedientes"
        nodoPesquisaSatisfacao.Name = "nodoPesquisaSatisfacao"
        nodoPesquisaSatisfacao.Text = "Pesquisa de Satisfação"
        nodoFiscalizacaoGeral.Name = "nodoFiscalizacaoGeral"
        nodoFiscalizacaoGeral.Text = "Fiscalização Geral"
        nodoVerificacoes.Name = "nodoVerificacoes"
        nodoVerificacoes.Text = "Verificações"
        nodoProcessos.Name = "nodoProcessos"
        nodoProcessos.Text = "Processos"
        nodoRelatorio.Name = "nodoRelatorio"
        nodoRelatorio.Text = "Relatório"
        nodoApontamentos.Name = "nodoApontamentos"
        nodoApontamentos.Text = "Apontamentos"
        nodoPendencias.Name = "nodoPendencias"
        nodoPendencias.Text = "Pendências"
        nodoInfracoes.Name = "nodoInfracoes"
        nodoInfracoes.Text = "Infrações"
        Me.treeMenu.Nodes.AddRange(New System.Windows.Forms.TreeNode() {nodoIdentificacao, nodoProfissionais, nodoVeiculos, nodoHistorico, nodoExpedientes, nodoPesquisaSatisfacao, nodoFiscalizacaoGeral, nodoVerificacoes, nodoProcessos, nodoRelatorio, nodoApontamentos, nodoPendencias, nodoInfracoes})
        Me.treeMenu.Size = New System.Drawing.Size(127, 335)
        Me.treeMenu.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblCarregando)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTPCredenciado)
        Me.SplitContainer1.Panel1.Controls.Add(Me.treeMenu)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlControl)
        Me.SplitContainer1.Size = New System.Drawing.Size(796, 434)
        Me.SplitContainer1.SplitterDistance = 131
        Me.SplitContainer1.TabIndex = 0
        '
        'lblCarregando
        '
        Me.lblCarregando.AutoSize = True
        Me.lblCarregando.Location = New System.Drawing.Point(12, 377)
        Me.lblCarregando.Name = "lblCarregando"
        Me.lblCarregando.Size = New System.Drawing.Size(0, 13)
        Me.lblCarregando.TabIndex = 3
        '
        'lblTPCredenciado
        '
        Me.lblTPCredenciado.AutoSize = True
        Me.lblTPCredenciado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTPCredenciado.Location = New System.Drawing.Point(22, 9)
        Me.lblTPCredenciado.Name = "lblTPCredenciado"
        Me.lblTPCredenciado.Size = New System.Drawing.Size(96, 13)
        Me.lblTPCredenciado.TabIndex = 2
        Me.lblTPCredenciado.Text = "CREDENCIADO"
        '
        'frmBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(796, 434)
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(798, 469)
        Me.Name = "frmBase"
        Me.Text = "Fiscalização Completa"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControl As System.Windows.Forms.Panel
    Friend WithEvents treeMenu As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblTPCredenciado As System.Windows.Forms.Label
    Friend WithEvents lblCarregando As System.Windows.Forms.Label
End Class
