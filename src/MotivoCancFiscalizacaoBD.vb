' Lists, looks up and changes fiscalization cancellation reasons, reading either from a web
' service or from the local CAFMOTCANCELFISC table depending on Modulo.Logado. The constructor
' creates and prepares the web-service client only when Modulo.Logado is true.
' ListaMotivosCancFiscalizacao's logged-in branch and the three change methods use that client, so
' they rely on the flag having been true at construction. Consulta always reads the local table.
' After each remote change that does not throw, goTrataBD.AtualizaUmaTabela is called for
' CAFMOTCANCELFISC.
Imports System.ServiceModel
Imports TELLEREN.MotivoCancelamentoFiscalizacaoWS


Public Class MotivoCancFiscalizacaoBD

    ''' <summary>
    ''' Stays Nothing unless Modulo.Logado was true when the constructor ran.
    ''' </summary>
    Dim ws As MotivoCancelamentoFiscalizacaoRNImplClient
    ''' <summary>
    ''' Replaced by a new, unfilled instance on every logged-in list call and passed as the first
    ''' argument of ws.lista.
    ''' </summary>
    Dim MotivoCancelEDWS As motivoCancelamentoFiscalizacaoED

    Public Function ListaMotivosCancFiscalizacao() As MotivoCancFiscalizacaoED()
        '----------------------------------------------------------------------
        ' Função que retorna uma lista de Motivos de Cancelamento da fiscalização
        '----------------------------------------------------------------------
        Dim RetLista As MotivoCancFiscalizacaoED()
        Dim Row As Integer = 0

        ' When logged in, rows come from ws.lista; otherwise they are read from CAFMOTCANCELFISC
        ' through OleDb. Both branches build the same array of MotivoCancFiscalizacaoED.
        If Modulo.Logado Then
            MotivoCancelEDWS = New motivoCancelamentoFiscalizacaoED
            Dim prop As New TELLEREN.MotivoCancelamentoFiscalizacaoWS.propriedadesLista
            Dim arrayMotivoCancFiscalizacao() As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED

            arrayMotivoCancFiscalizacao = ws.lista(MotivoCancelEDWS, prop)
            ' A Nothing result from the service leaves RetLista unassigned, so the method returns
            ' Nothing rather than an empty array.
            If arrayMotivoCancFiscalizacao IsNot Nothing Then
                For Row = 0 To arrayMotivoCancFiscalizacao.Length - 1
                    ' The array grows by one slot per row and keeps earlier entries, so after
                    ' three service rows it has indexes 0 to 2.
                    ReDim Preserve RetLista(Row)
                    RetLista(Row) = New MotivoCancFiscalizacaoED

                    RetLista(Row).Descricao = arrayMotivoCancFiscalizacao(Row).descricao

                    RetLista(Row).NroIntMotCancFiscaliz = arrayMotivoCancFiscalizacao(Row).nroIntMotCancFiscaliz

                Next
            End If ' Lista é vazia
        Else

            Dim prodReader As OleDb.OleDbDataReader
            Dim cnReader As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand
            Dim strSQL As String

            strSQL = " SELECT * FROM CAFMOTCANCELFISC"

            Try
                cnReader.ConnectionString = GetStringConexao()

                cmd.CommandText = strSQL

                cnReader.Open()

                cmd.Connection = cnReader

                prodReader = cmd.ExecuteReader()

                Do While prodReader.Read
                    Dim aux As New MotivoCancFiscalizacaoED

                    ' A NULL column leaves the property at its default value instead of being
                    ' assigned.
                    If prodReader("nroIntMotCancFiscal") IsNot DBNull.Value Then
                        aux.NroIntMotCancFiscaliz = prodReader("nroIntMotCancFiscal")
                    End If

                    If prodReader("descricao") IsNot DBNull.Value Then
                        aux.Descricao = prodReader("descricao")
                    End If

                    ' Row is advanced by hand because this loop has no counter of its own. With no
                    ' rows, RetLista stays Nothing.
                    ReDim Preserve RetLista(Row)
                    RetLista(Row) = aux
                    Row = Row + 1
                Loop
            Catch ex As System.Exception
                Throw ex
            Finally
                ' The reader is still Nothing if opening the connection or executing the command
                ' threw, hence the check before closing it.
                If prodReader IsNot Nothing Then
                    prodReader.Close()
                End If
                cnReader.Close()
            End Try
        End If

        ' Nothing when no rows were found in either branch.
        Return RetLista

    End Function

    ''' <summary>
    ''' Reads one reason by number from the local table regardless of Modulo.Logado. When no row
    ''' matches, it returns a new MotivoCancFiscalizacaoED holding only default values, not Nothing.
    ''' </summary>
    Public Function Consulta(ByVal nroIntMotCanc As Integer) As MotivoCancFiscalizacaoED
        Dim prodReader As OleDb.OleDbDataReader
        Dim cnReader As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        ' The integer is appended to the SQL as text, so 4 gives WHERE nroIntMotCancFiscal = 4.
        Dim strSQL As String = " SELECT * FROM CAFMOTCANCELFISC WHERE nroIntMotCancFiscal = " & nroIntMotCanc
        Dim aux As New MotivoCancFiscalizacaoED

        Try
            cnReader.ConnectionString = GetStringConexao()

            cmd.CommandText = strSQL

            cnReader.Open()

            cmd.Connection = cnReader

            prodReader = cmd.ExecuteReader()

            If prodReader.Read Then

                If prodReader("nroIntMotCancFiscal") IsNot DBNull.Value Then
                    aux.NroIntMotCancFiscaliz = prodReader("nroIntMotCancFiscal")
                End If

                If prodReader("descricao") IsNot DBNull.Value Then
                    aux.Descricao = prodReader("descricao")
                End If

            End If
        Catch ex As System.Exception
            Throw ex
        Finally
            If prodReader IsNot Nothing Then
                prodReader.Close()
            End If
            cnReader.Close()
        End Try

        Return aux

    End Function

    Public Function inclui(ByVal motivoCancFiscEDWS As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED) As MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED

        Dim motivoCancFiscEdWSCopia As MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED

        'Inclusão
        Try
            motivoCancFiscEdWSCopia = ws.inclui(motivoCancFiscEDWS)
            ' Reached only if ws.inclui did not throw, so the local table update follows a
            ' completed remote insertion. The object returned by the service, not the argument,
            ' goes back to the caller.
            goTrataBD.AtualizaUmaTabela("CAFMOTCANCELFISC", -1, True)
        Catch ex As System.Exception
            Throw ex
        End Try

        Return motivoCancFiscEdWSCopia
    End Function

    Public Sub altera(ByVal motivoCancFiscEDWS As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
        'Alteração
        Try
            ws.altera(motivoCancFiscEDWS)
            goTrataBD.AtualizaUmaTabela("CAFMOTCANCELFISC", -1, True)
        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub

    Public Sub exclui(ByVal motivoCancFiscEDWS As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
        'Exclusão
        Try
            ws.exclui(motivoCancFiscEDWS)
            goTrataBD.AtualizaUmaTabela("CAFMOTCANCELFISC", -1, True)
        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub

    Public Sub New()
        If Modulo.Logado Then
            ' The client gets its binding from GetBind and its address from GetEndpointAddress for
            ' this service. It is then passed to gSubSetaDadosSessao right after creation, before
            ' any method can call it.
            ws = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("MotivoCancelamentoFiscalizacao"))

            gSubSetaDadosSessao(ws)
        End If
    End Sub


End Class
