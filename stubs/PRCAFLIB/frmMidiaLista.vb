' Stand-in for the CAF library's base form frmMidiaLista: the media-picking frame (media type combo
' from the GDD media types, file paths chosen with a file dialog), the delete / open buttons with
' their context menu, the OK/Cancel column and a status line. The derived forms do the saving.
Option Strict Off
Option Explicit On

''' <summary>
''' Builds its controls in code and, except at design time, fills the type combo from
''' GddTipoMidiaRN().Lista(), passing any load failure to TrataErro. The two menu items only raise
''' ExcluirClick and AbrirMidiaClick with the form as sender, so the handlers of those events do the
''' work.
''' </summary>
Public Class frmMidiaLista
    Inherits Form

    Public WithEvents GroupBox1 As New GroupBox With {.Text = "Mídia", .Location = New Point(12, 8), .Size = New Size(449, 110)}
    Public WithEvents Label1 As New Label With {.Text = "Tipo:", .AutoSize = True, .Location = New Point(10, 22)}
    Public WithEvents cmbTipoMidia As New ComboBox With {.Location = New Point(60, 18), .Width = 200, .DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Descricao"}
    Public WithEvents Label2 As New Label With {.Text = "Arquivos:", .AutoSize = True, .Location = New Point(10, 50)}
    Public WithEvents txtMidia As New TextBox With {.Location = New Point(60, 46), .Size = New Size(300, 55), .Multiline = True, .ScrollBars = ScrollBars.Vertical}
    Public WithEvents btnProcurar As New Button With {.Text = "Procurar...", .Location = New Point(366, 46), .Width = 75}
    Public WithEvents btnExcluir As New Button With {.Text = "Excluir", .Location = New Point(467, 125), .Width = 75}
    Public WithEvents btnAbrirMidia As New Button With {.Text = "Abrir", .Location = New Point(467, 154), .Width = 75}
    Public WithEvents PrOkCancelarAjuda1 As New PRD1LibNET.prOkCancelarAjuda With {.Location = New Point(463, 8)}
    Public WithEvents menuContexto As New ContextMenuStrip
    Public WithEvents mnuAbrirMidia As New ToolStripMenuItem("Abrir mídia")
    Public WithEvents mnuExcluir As New ToolStripMenuItem("Excluir")
    Public WithEvents StatusStrip1 As New StatusStrip
    Public WithEvents ToolStripStatusLabel1 As New ToolStripStatusLabel

    Public Event ExcluirClick(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AbrirMidiaClick(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New()
        GroupBox1.Controls.AddRange(New Control() {Label1, cmbTipoMidia, Label2, txtMidia, btnProcurar})
        menuContexto.Items.AddRange(New ToolStripItem() {mnuAbrirMidia, mnuExcluir})
        StatusStrip1.Items.Add(ToolStripStatusLabel1)
        Controls.AddRange(New Control() {GroupBox1, btnExcluir, btnAbrirMidia, PrOkCancelarAjuda1, StatusStrip1})
        ClientSize = New Size(547, 296)
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime Then Exit Sub
        Try
            For Each oTipo As GddTipoMidiaED In New GddTipoMidiaRN().Lista()
                cmbTipoMidia.Items.Add(oTipo)
            Next
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro("Erro ao carregar os tipos de mídia.", ex)
        End Try
    End Sub

    ''' <summary>Adds the chosen files to the list, one path per line (each ended by CR LF).</summary>
    Private Sub btnProcurar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnProcurar.Click
        Using dlg As New OpenFileDialog With {.Multiselect = True, .Title = "Selecione as mídias"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                For Each sArquivo As String In dlg.FileNames
                    txtMidia.AppendText(sArquivo & vbCrLf)
                Next
            End If
        End Using
    End Sub

    Private Sub mnuExcluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExcluir.Click
        RaiseEvent ExcluirClick(Me, e)
    End Sub

    Private Sub mnuAbrirMidia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAbrirMidia.Click
        RaiseEvent AbrirMidiaClick(Me, e)
    End Sub
End Class
