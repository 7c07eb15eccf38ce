' Builds a modal list of region history records. The constructor asks the Regiao web service for
' the history, then copies each result into a Regiao row that also carries its seat municipality's
' name, and loads the rows into PrLista. It then shows itself. The list's "btnDetalhes" menu item
' opens frmRegiaoNova for the selected row. Every handler sends exceptions to TrataErro.
Imports PRCAFLIB
Public Class frmRegiaoHistorico

    Private Sub BtnDetalhes()
        Try

            If PrLista.LinhasSelecionadas.Count > 0 Then
                ' The selected row's "nroInt" column is converted to Integer and passed with "D".
                Dim regiao As New frmRegiaoNova(CInt(PrLista.Item("nroInt", PrLista.LinhaSelecionada)), "D")
            Else
                Modulo.goGeral.FunGen.Aviso("Selecione um registro", Nothing)
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Sub New()

        InitializeComponent()

        Try

            Dim wsRes As TELLEREN.RegiaoWS.RegiaoRNImplClient
            wsRes = New TELLEREN.RegiaoWS.RegiaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Regiao"))
            Dim reg_Matriz() As TELLEREN.RegiaoWS.regiaoED
            Try
                CCafGen.gSubSetaDadosSessao(wsRes)

                Dim reg As New TELLEREN.RegiaoWS.regiaoED

                ' An empty regiaoED is sent as the query argument.
                reg_Matriz = wsRes.listaHistorico(reg)
            Finally
                ' The client is closed even when listaHistorico throws, and the outer Catch then
                ' skips the list loading and ShowDialog.
                FechaCliente(wsRes)
            End Try

            If reg_Matriz IsNot Nothing Then
                ' The upper bound is Length - 1, so this array has the same count as reg_Matriz.
                Dim reg_Matriz_RegiaoBase(reg_Matriz.Length - 1) As Regiao
                Dim I As Integer = 0
                For Each item As TELLEREN.RegiaoWS.regiaoED In reg_Matriz
                    Dim reg_RegiaoBase As New Regiao
                    reg_RegiaoBase.anoRegiao = item.anoRegiao
                    reg_RegiaoBase.codRegiao = item.codRegiao
                    reg_RegiaoBase.descricao = item.descricao
                    ' Each row does its own municipality lookup by codMunicSede.
                    reg_RegiaoBase.Município_Sede = CCafGen.goEndereco.DescrMunicCEP(item.codMunicSede).NomeMunicipio
                    reg_RegiaoBase.nroIntRegiao = item.nroIntRegiao
                    reg_Matriz_RegiaoBase(I) = reg_RegiaoBase
                    I += 1
                Next
                PrLista.AddElemento(reg_Matriz_RegiaoBase, False)
            End If


            ' Because ShowDialog runs inside New, the constructor returns only after the form
            ' closes.
            Me.ShowDialog()
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub PrLista_MenuClick(ByRef texto As String) Handles PrLista.MenuClick
        Try
            Select Case texto
                ' Any other menu text is ignored.
                Case Is = "btnDetalhes"
                    BtnDetalhes()
            End Select
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class

''' <summary>
''' Adds a municipality name field to regiaoED.
''' </summary>
Public Class Regiao
    Inherits TELLEREN.RegiaoWS.regiaoED

    Private L_Município_Sede As String
    Public Property Município_Sede() As String
        Get
            Return L_Município_Sede
        End Get
        Set(ByVal value As String)
            L_Município_Sede = value
        End Set
    End Property

End Class
