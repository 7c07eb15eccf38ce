' Stand-in for the framework's host program: creates the module (TELLEREN.Geral), signs in through the
' sign-in stand-in (Geral.Logon, user from Host.exe.config) or starts offline, and shows the main window.
' Start choice: --online / --logon or --offline on the command line, else a small start dialog.

Public Module Programa

    Public Sub Main(ByVal args As String())
        ' The framework runs in Portuguese (Brazil): the module reads typed dates as dd/MM/yyyy.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        Application.EnableVisualStyles()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, AddressOf ErroNaoTratado

        Dim bLogon As Boolean
        Dim sArgs As String() = args.Select(Function(a) a.Trim().ToLowerInvariant()).ToArray()
        If sArgs.Contains("--offline") Then
            bLogon = False
        ElseIf sArgs.Contains("--online") OrElse sArgs.Contains("--logon") Then
            bLogon = True
        Else
            Using oInicio As New frmInicio
                If oInicio.ShowDialog() <> DialogResult.OK Then Exit Sub
                bLogon = oInicio.Logon
            End Using
        End If

        Dim oGeral As New TELLEREN.Geral
        If bLogon Then
            Try
                oGeral.Logon(Nothing, Nothing, "")
            Catch ex As Exception
                PRD1LibNET.CFunGen.TrataErro("Não foi possível entrar; o programa segue sem logon (off-line).", ex)
            End Try
        End If
        Console.WriteLine("[Host] Módulo " & oGeral.GDDModuloID & " iniciado " & IIf(oGeral.Logado, "com logon (on-line).", "sem logon (off-line)."))

        Application.Run(New frmPrincipal(oGeral))
    End Sub

    Private Sub ErroNaoTratado(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        PRD1LibNET.CFunGen.TrataErro(e.Exception)
    End Sub

End Module
