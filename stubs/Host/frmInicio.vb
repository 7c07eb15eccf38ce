' Part of the host stand-in: the start dialog choosing a start with logon (the user of Host.exe.config)
' or without logon (offline mode).
Imports System.Configuration

Public Class frmInicio
    Inherits Form

    Private ReadOnly btnLogon As New Button
    Private ReadOnly btnOffline As New Button

    ''' <summary>True when the user chose to sign in.</summary>
    Public Property Logon As Boolean

    Public Sub New()
        Dim sUsuario As String = ConfigurationManager.AppSettings("NomeUsuario")
        If String.IsNullOrEmpty(sUsuario) Then sUsuario = ConfigurationManager.AppSettings("Usuario")
        Me.Text = "Início"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(380, 120)

        Dim lblTexto As New Label
        lblTexto.Text = "Entrar como " & sUsuario & " (on-line) ou iniciar sem logon (off-line)?"
        lblTexto.SetBounds(12, 12, 356, 40)
        btnLogon.Text = "Entrar (on-line)"
        btnLogon.SetBounds(12, 70, 170, 32)
        btnOffline.Text = "Sem logon (off-line)"
        btnOffline.SetBounds(198, 70, 170, 32)
        Me.Controls.AddRange(New Control() {lblTexto, btnLogon, btnOffline})
        Me.AcceptButton = btnLogon
        AddHandler btnLogon.Click, AddressOf Escolhe
        AddHandler btnOffline.Click, AddressOf Escolhe
    End Sub

    Private Sub Escolhe(ByVal sender As Object, ByVal e As EventArgs)
        Logon = sender Is btnLogon
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
