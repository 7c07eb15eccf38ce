' Stand-in for the framework's user-administration module (PRASCA) as another module reaches it through
' CGeralPRA.PegaAutoModulo("PRASCA"): only its user chooser (CEspecifica.CreateCSCA().SelecionaUsuario3).
' The users offered are the host's setting UsuariosSCA ("code=name;code=name"), or the signed-in user
' (Usuario, NomeUsuario) when that setting is missing.
Imports System.Configuration

''' <summary>The PRASCA automation object: what PegaAutoModulo("PRASCA") hands out.</summary>
Public Class CAutoModuloSCA
    Public ReadOnly Property CEspecifica As New CEspecificaSCA
End Class

Public Class CEspecificaSCA
    Public Function CreateCSCA() As CSCA
        Return New CSCA
    End Function
End Class

''' <summary>A user of the user-administration module.</summary>
Public Class CUsuarioSCA
    Public Property codOperador As String
    Public Property nomeOperador As String

    Public Overrides Function ToString() As String
        Return codOperador & " - " & nomeOperador
    End Function
End Class

Public Class CSCA
    ''' <summary>The users of the client, from the host's settings.</summary>
    Public Function ListaUsuarios() As List(Of CUsuarioSCA)
        Dim lista As New List(Of CUsuarioSCA)
        Dim sLista As String = ConfigurationManager.AppSettings("UsuariosSCA")
        If String.IsNullOrEmpty(Trim(sLista)) Then
            sLista = ConfigurationManager.AppSettings("Usuario") & "=" & ConfigurationManager.AppSettings("NomeUsuario")
        End If
        For Each sEntrada As String In sLista.Split(";"c)
            Dim aPartes() As String = sEntrada.Split("="c)
            If aPartes.Length = 2 AndAlso Trim(aPartes(0)) <> "" Then
                lista.Add(New CUsuarioSCA With {.codOperador = Trim(aPartes(0)), .nomeOperador = Trim(aPartes(1))})
            End If
        Next
        Return lista
    End Function

    ''' <summary>Lets the user pick one user of client sCliente; Nothing when cancelled.</summary>
    Public Function SelecionaUsuario3(ByVal sCliente As String) As CUsuarioSCA
        Using frm As New Form, lst As New ListBox, btnOK As New Button, btnCancelar As New Button
            frm.Text = "Usuários do cliente " & sCliente
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ClientSize = New Size(360, 230)
            lst.SetBounds(8, 8, 260, 214)
            lst.DataSource = ListaUsuarios()
            btnOK.Text = "OK"
            btnOK.SetBounds(276, 8, 76, 25)
            btnOK.DialogResult = DialogResult.OK
            btnCancelar.Text = "Cancelar"
            btnCancelar.SetBounds(276, 38, 76, 25)
            btnCancelar.DialogResult = DialogResult.Cancel
            AddHandler lst.DoubleClick, Sub() frm.DialogResult = DialogResult.OK
            frm.Controls.AddRange(New Control() {lst, btnOK, btnCancelar})
            frm.AcceptButton = btnOK
            frm.CancelButton = btnCancelar
            If frm.ShowDialog() = DialogResult.OK AndAlso lst.SelectedItem IsNot Nothing Then
                Return CType(lst.SelectedItem, CUsuarioSCA)
            End If
            Return Nothing
        End Using
    End Function
End Class
