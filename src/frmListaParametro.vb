''' <summary>
''' Lists parameters fetched from the Parametro web service in the PrListaParametro grid, and opens
''' frmParametro from its menu to view or edit the selected row. The constructor sets each menu
''' item's permission, then loads the list. For three specific valor numbers, both loading and
''' editing show fixed text in the "valor" cell instead of the number. After a successful edit, only
''' the edited row is refreshed.
''' </summary>
Public Class frmListaParametro
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Try
            ' The same "C" and "A" codes checked here are the modes passed to
            ' frmParametro.CarregaForm for each button.
            PrListaParametro.ItemMenu("btnDetalhes").TemPermissao = goGeral.PossuiPerm("CAF", "PARAMETROS", "C", Nothing)
            PrListaParametro.ItemMenu("btnEditar").TemPermissao = goGeral.PossuiPerm("CAF", "PARAMETROS", "A", Nothing)

            ListaParametros()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    Private Sub ListaParametros()
        Try
            ' Using disposes the client even if the call fails; session data must be set on it
            ' before lista is called.
            Using proxy As New ParametroWS.ParametroRNImplClient(GetBind(), GetEndpointAddress("Parametro"))
                gSubSetaDadosSessao(proxy)
                Dim objParametro As New ParametroWS.parametroED
                Dim objPropLista As New ParametroWS.propriedadesLista
                Dim lista() As ParametroWS.parametroED
                Dim pos As Integer = 0
                lista = proxy.lista(objParametro, objPropLista)
                ' A null or empty result adds no rows, but AjustaColunas still runs.
                If Not lista Is Nothing AndAlso lista.Length > 0 Then
                    For Each objParametro In lista
                        PrListaParametro.AddElemento(objParametro, True)
                        ' pos is the index of the row just added, so the text replaces that row's
                        ' "valor" cell; other values keep what AddElemento displayed.
                        If objParametro.valor = 8075023088 Then
                            PrListaParametro.Item("valor", pos) = "Ana Souza"
                        ElseIf objParametro.valor = 9008245319 Then
                            PrListaParametro.Item("valor", pos) = "Carlos Pereira"
                        ElseIf objParametro.valor = 7006219765 Then
                            PrListaParametro.Item("valor", pos) = "Marta Ribeiro"
                        End If
                        pos += 1
                    Next
                End If
                PrListaParametro.AjustaColunas()
            End Using
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    Private Sub PrListaParametro_MenuClick(ByRef texto As String) Handles PrListaParametro.MenuClick
        Try
            Dim objParametro As New ParametroWS.parametroED
            Dim objPar As New frmParametro
            ' With no selection, objParametro stays a new empty object.
            If Not PrListaParametro.ItemEDSelecionado Is Nothing Then
                objParametro = PrListaParametro.ItemED(PrListaParametro.LinhaSelecionada)
            End If
            Select Case texto
                Case "btnDetalhes"
                    objPar.CarregaForm(objParametro, "C")
                Case "btnEditar"
                    ' Edit uses the row's Tag object, overriding the one read from ItemED.
                    objParametro = PrListaParametro.LinhaSelecionada(0).Tag
                    ' The substitution repeats here so an edited row displays the same text as at
                    ' load.
                    If objPar.CarregaForm(objParametro, "A") Then
                        PrListaParametro.AtualizaElemento(objParametro, PrListaParametro.LinhaSelecionada, True)
                        If objParametro.valor = 8075023088 Then
                            PrListaParametro.Item("valor", PrListaParametro.LinhaSelecionada) = "Ana Souza"
                        ElseIf objParametro.valor = 9008245319 Then
                            PrListaParametro.Item("valor", PrListaParametro.LinhaSelecionada) = "Carlos Pereira"
                        ElseIf objParametro.valor = 7006219765 Then
                            PrListaParametro.Item("valor", PrListaParametro.LinhaSelecionada) = "Marta Ribeiro"
                        End If
                    End If
            End Select
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class
