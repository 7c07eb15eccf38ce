' Stand-in for the framework's PRD1LibNET utilities module (modUtilitarios): the framework's
' interface object (ObjInterface) with its domain-table screen, a plain window listing the domain data
' file (Dominios.xml) beside the host, and the global context (cGlobal, the module base in use).

Public Module modUtilitarios

    Private moInterface As New CObjInterface

    Public ReadOnly Property ObjInterface As CObjInterface
        Get
            Return moInterface
        End Get
    End Property

    ''' <summary>The framework's global context: the module base in use.</summary>
    Public ReadOnly Property cGlobal As CGeralPRA
        Get
            Return CGeralPRA.Atual
        End Get
    End Property
End Module

Public Class CObjInterface

    ''' <summary>Opens the domain-table query window (modal when bModal).</summary>
    Public Sub CarregaConsultaTabelaDominios(ByVal bModal As Boolean, Optional ByVal oGlobal As Object = Nothing)
        Dim f As New frmConsultaDominios
        Dim oGeral As CGeralPRA = TryCast(oGlobal, CGeralPRA)
        If oGeral Is Nothing Then oGeral = CGeralPRA.Atual
        If oGeral IsNot Nothing Then
            oGeral.ShowForm(f, bModal)
        ElseIf bModal Then
            f.ShowDialog()
        Else
            f.Show()
        End If
    End Sub
End Class

''' <summary>Domain tables: the list of domains on the left, the chosen domain's codes and descriptions on the right.</summary>
Public Class frmConsultaDominios
    Inherits Form

    Private lstDominios As New ListBox
    Private dgvItens As New DataGridView
    Private btnFechar As New Button

    Public Sub New()
        Text = "Tabelas de Domínio"
        Size = New Size(640, 420)
        MinimumSize = New Size(480, 300)
        StartPosition = FormStartPosition.CenterParent

        lstDominios.Dock = DockStyle.Left
        lstDominios.Width = 220
        lstDominios.DisplayMember = "Codigo"
        lstDominios.Name = "lstDominios"

        dgvItens.Dock = DockStyle.Fill
        dgvItens.ReadOnly = True
        dgvItens.AllowUserToAddRows = False
        dgvItens.AllowUserToDeleteRows = False
        dgvItens.RowHeadersVisible = False
        dgvItens.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvItens.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dgvItens.Columns.Add("Codigo", "Código")
        dgvItens.Columns.Add("Descricao", "Descrição")
        dgvItens.Columns(0).FillWeight = 25
        dgvItens.Name = "dgvItens"

        Dim pnlRodape As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        btnFechar.Text = "Fechar"
        btnFechar.Size = New Size(80, 24)
        btnFechar.Anchor = AnchorStyles.Right Or AnchorStyles.Top
        btnFechar.Location = New Point(pnlRodape.Width - 88, 6)
        btnFechar.DialogResult = DialogResult.Cancel
        pnlRodape.Controls.Add(btnFechar)
        CancelButton = btnFechar
        AddHandler btnFechar.Click, Sub() Close()

        Controls.Add(dgvItens)
        Controls.Add(lstDominios)
        Controls.Add(pnlRodape)

        AddHandler lstDominios.SelectedIndexChanged, AddressOf MostraDominio

        Try
            For Each oDom As PRD1LibC.CItemDominio In PRD1LibC.DadosDominio.Dominios()
                lstDominios.Items.Add(oDom)
            Next
            If lstDominios.Items.Count > 0 Then lstDominios.SelectedIndex = 0
        Catch ex As Exception
            CFunGen.TrataErro("Não foi possível ler as tabelas de domínio.", ex)
        End Try
    End Sub

    Private Sub MostraDominio(ByVal sender As Object, ByVal e As EventArgs)
        dgvItens.Rows.Clear()
        Dim oDom As PRD1LibC.CItemDominio = TryCast(lstDominios.SelectedItem, PRD1LibC.CItemDominio)
        If oDom Is Nothing Then Exit Sub
        For Each oItem As PRD1LibC.CItemDominio In PRD1LibC.DadosDominio.Itens(oDom.Codigo)
            dgvItens.Rows.Add(oItem.Codigo, oItem.Descricao)
        Next
    End Sub
End Class
