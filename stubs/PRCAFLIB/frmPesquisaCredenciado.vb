' Stand-in for the CAF library's search dialog frmPesquisaCredenciado: finds providers and/or
' professionals to inspect by name or code through the Fiscalizacao service and hands back the one
' chosen inside a fiscalizacaoED (credenciadoED or credenciadoProfissionalED filled).
Option Strict Off
Option Explicit On

''' <summary>
''' CarregaForm stores the search kind before ShowDialog. Each search then fetches the whole
''' provider list (unless the kind is Profissional) and the whole professional list (unless it is
''' Credenciado) from the service. It keeps the entries whose code equals the typed text or whose
''' name contains it, ignoring case. moResultados and the grid gain rows in step, so a selected
''' row's index finds its object. OK or a double-click closes the dialog only when a row is
''' selected.
''' </summary>
Public Class frmPesquisaCredenciado
    Inherits Form

    Public Enum enTipoPesquisaProfissional
        Credenciado = 1
        Todos = 2
        Profissional = 3
    End Enum

    Private lblNome As New Label With {.Text = "Nome ou código:", .AutoSize = True, .Location = New Point(12, 15)}
    Private WithEvents txtNome As New TextBox With {.Location = New Point(110, 12), .Width = 300}
    Private WithEvents btnPesquisar As New Button With {.Text = "Pesquisar", .Location = New Point(420, 10), .Width = 85}
    Private WithEvents dgvResultado As New DataGridView With {.Location = New Point(12, 45), .Size = New Size(493, 220), .ReadOnly = True, .AllowUserToAddRows = False,
                                                            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False,
                                                            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Private WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(340, 275), .Width = 80}
    Private btnCancelar As New Button With {.Text = "Cancelar", .Location = New Point(425, 275), .Width = 80, .DialogResult = DialogResult.Cancel}

    Private meTipo As enTipoPesquisaProfissional
    Private moResultados As New List(Of Object)

    Public Sub New()
        Text = "Pesquisa de Credenciado"
        ClientSize = New Size(517, 310)
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        dgvResultado.Columns.Add("tipo", "Tipo")
        dgvResultado.Columns.Add("codigo", "Código")
        dgvResultado.Columns.Add("nome", "Nome")
        Controls.AddRange(New Control() {lblNome, txtNome, btnPesquisar, dgvResultado, btnOK, btnCancelar})
        AcceptButton = btnPesquisar
        CancelButton = btnCancelar
    End Sub

    ''' <summary>Shows the search; returns the chosen one inside a fiscalizacaoED, or Nothing when cancelled.</summary>
    Public Function CarregaForm(ByVal eTipo As enTipoPesquisaProfissional) As FiscalizacaoWS.fiscalizacaoED
        meTipo = eTipo
        If ShowDialog() <> DialogResult.OK OrElse dgvResultado.SelectedRows.Count = 0 Then Return Nothing
        Dim oEscolhido As Object = moResultados(dgvResultado.SelectedRows(0).Index)
        Dim oRet As New FiscalizacaoWS.fiscalizacaoED
        If TypeOf oEscolhido Is FiscalizacaoWS.credenciadoED Then
            oRet.credenciadoED = oEscolhido
            oRet.codClienteKgid200 = oRet.credenciadoED.k200CodCliente
        Else
            oRet.credenciadoProfissionalED = oEscolhido
            oRet.docIdentKgid205 = oRet.credenciadoProfissionalED.k205DocIdent
            oRet.ufDocIdentKgid205 = oRet.credenciadoProfissionalED.k205UfDocIdent
        End If
        Return oRet
    End Function

    Private Sub btnPesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPesquisar.Click
        Try
            If Trim(txtNome.Text) = "" Then
                PRD1LibNET.CFunGen.Aviso("Informe o nome ou o código a pesquisar.", txtNome)
                Exit Sub
            End If
            Dim sTexto As String = Trim(txtNome.Text).ToUpper()
            Dim Confere = Function(sCodigo As String, sNome As String) ("" & sCodigo).ToUpper() = sTexto OrElse ("" & sNome).ToUpper().Contains(sTexto)
            Dim c As New FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Fiscalizacao"))
            CCafGen.gSubSetaDadosSessao(c)
            moResultados.Clear()
            dgvResultado.Rows.Clear()
            If meTipo <> enTipoPesquisaProfissional.Profissional Then
                For Each o As FiscalizacaoWS.credenciadoED In If(c.listaCredenciadoAFiscalizar(New FiscalizacaoWS.credenciadoED, New FiscalizacaoWS.fiscalizacaoED), {})
                    If Not Confere(o.k200CodCliente, o.k200NomeAbrev) Then Continue For
                    moResultados.Add(o)
                    dgvResultado.Rows.Add("Credenciado", o.k200CodCliente, o.k200NomeAbrev)
                Next
            End If
            If meTipo <> enTipoPesquisaProfissional.Credenciado Then
                For Each o As FiscalizacaoWS.credenciadoProfissionalED In If(c.listaProfissionalAFiscalizar(New FiscalizacaoWS.credenciadoProfissionalED, New FiscalizacaoWS.fiscalizacaoED), {})
                    If Not Confere(o.k205DocIdent, o.k205Nome) Then Continue For
                    moResultados.Add(o)
                    dgvResultado.Rows.Add("Profissional", o.k205DocIdent & "/" & o.k205UfDocIdent, o.k205Nome)
                Next
            End If
            If moResultados.Count = 0 Then PRD1LibNET.CFunGen.Aviso("Nenhum resultado encontrado")
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub Confirma(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click, dgvResultado.CellDoubleClick
        If dgvResultado.SelectedRows.Count = 0 Then
            PRD1LibNET.CFunGen.Aviso("Selecione um credenciado")
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
