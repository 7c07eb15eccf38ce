' Records, reads and deletes cancellations of an inspection, either through the Fiscalizacao web
' service when Logado() is true or against the local CAFCANCELFISC table over OleDb otherwise.
' Inclui chooses the path. Online, it sends a cancellation record to the coordinator or inspector
' operation, depending on permission. Offline, it inserts a row whose key is ObtemProxNroInt plus
' one. Consulta reads a cancellation back from the local table. The two Limpa methods delete rows
' inside a connection and transaction owned by the caller, so committing and closing stay with the
' caller.
Imports System.Data.OleDb
Imports PRD1LibC

Public Class CancelamentoFiscalizacaoBD

    ''' <summary>
    ''' Returns True whenever no exception escapes, so callers learn of failures only through
    ''' exceptions, which both branches rethrow.
    ''' </summary>
    Public Function Inclui(ByVal nroIntFiscalizacao As Long, ByVal nroIntMotCancFiscaliz As Long, ByVal sDescricao As String) As Boolean

    Dim rs As OleDbDataReader
    Dim crf As CargaOffLineBD = New CargaOffLineBD()


        If Logado() Then

            Dim proxy As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient = Nothing
            Try

                proxy = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
                ' Session data is set on the proxy before any operation is invoked on it.
                gSubSetaDadosSessao(proxy)

                Dim oCanFisc As New PRCAFLIB.FiscalizacaoWS.cancelamentoFiscalizacaoED
                Dim oFiscED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

                With oCanFisc
                    ' The Specified flags mark the two numeric fields as present so the web
                    ' service serializer includes them in the request; without them the numbers
                    ' would be left out.
                    .nroIntFiscalizacaoSpecified = True
                    .nroIntMotCancFiscalizSpecified = True
                    .descricao = sDescricao
                    .nroIntFiscalizacao = nroIntFiscalizacao
                    .nroIntMotCancFiscaliz = nroIntMotCancFiscaliz
                End With


                ' The coordinator permission (CAC) is checked first, so a user holding both
                ' permissions goes through cancelaFiscalizacaoCoordenador. A user with neither
                ' gets an exception, and no service call is made.
                If PossuiPerm("CAF", "FISCALIZACAO", "CAC") Then
                    proxy.cancelaFiscalizacaoCoordenador(oCanFisc)
                ElseIf PossuiPerm("CAF", "FISCALIZACAO", "CAF") Then
                    proxy.cancelaFiscalizacaoFiscal(oCanFisc)
                Else
                    Throw New System.Exception("Usuário não tem permissão para cancelar uma fiscalização")
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' The proxy is handed to FechaCliente on every outcome, including when it is still
                ' Nothing because construction threw.
                FechaCliente(proxy)
            End Try
        Else

            Dim conn As OleDbConnection
            Dim command As OleDbCommand

            conn = New OleDbConnection

            command = New OleDbCommand

            Try

            Dim nProxNroInt As Integer
            ' The key is the current maximum plus one. For example, a maximum of 41 gives 42, and
            ' an empty table, reported as 0, gives 1.
            nProxNroInt = ObtemProxNroInt() + 1

            Dim sCommand As String
            ' Only the description goes through the positional ? parameter; the key, inspection
            ' and reason numbers are written into the SQL text.
            sCommand = "INSERT INTO CAFCANCELFISC (nroIntCancFiscaliz, descricao," _
                & " nroIntFiscalizacao, nroIntMotCancFiscal)" _
                & " VALUES (" & nProxNroInt & ",?," _
                & nroIntFiscalizacao & "," & nroIntMotCancFiscaliz & ")"

                conn.ConnectionString = GetStringConexao()
                command.CommandText = sCommand
                ' A Nothing description is stored as an empty string.
                command.Parameters.AddWithValue("descricao", If(sDescricao, String.Empty))


                conn.Open()


                command.Connection = conn
                rs = command.ExecuteReader()


            Catch ex As Exception
                Throw ex
            Finally

                If Not rs Is Nothing Then
                    rs.Close()
                End If

                conn.Close()

            End Try

        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns the highest existing nroIntCancFiscaliz, not the next one, and returns 0 when there
    ''' are no rows or the maximum is NULL. When logged in, it reads through pMDB's recordset;
    ''' otherwise it uses its own OleDb connection.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer

    Dim rs As PRRecordSet
    Dim rr As OleDbDataReader


    Dim strSQL As String = " SELECT MAX(nroIntCancFiscaliz) AS nroIntCancFiscalizMAX " _
                & " FROM CAFCANCELFISC"

    If Logado() Then
        Try

            rs = pMDB.OpenPRRecordSet(strSQL)

            ' MAX over an empty table yields one row holding NULL, so the DBNull test is what maps
            ' an empty table to 0.
            If rs.RecordCount > 0 Then
                If Not rs.Fields("nroIntCancFiscalizMAX").Value Is DBNull.Value Then
                    ObtemProxNroInt = CInt(rs.Fields("nroIntCancFiscalizMAX").Value)
                Else
                    ObtemProxNroInt = 0
                End If
            Else
                ObtemProxNroInt = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If Not rs Is Nothing Then
                rs.CloseRSet()
            End If
        End Try
    Else

        Dim conn As OleDbConnection
        Dim command As OleDbCommand

        conn = New OleDbConnection
        command = New OleDbCommand

        Try

            conn.ConnectionString = GetStringConexao()
            command.CommandText = strSQL

            conn.Open()

            command.Connection = conn

            rr = command.ExecuteReader()

            ' Same mapping as the recordset branch: no row or a NULL maximum both give 0.
            If rr.Read Then
                If Not rr("nroIntCancFiscalizMAX") Is DBNull.Value Then
                        ObtemProxNroInt = CInt(rr("nroIntCancFiscalizMAX"))
                Else
                    ObtemProxNroInt = 0
                End If
            Else
                ObtemProxNroInt = 0
            End If
        Catch ex As Exception
            Throw ex
        Finally

            If Not rr Is Nothing Then
                    rr.Close()
            End If

            conn.Close()

        End Try
    End If

    End Function

    ''' <summary>
    ''' Reads only the first row found for the inspection. If no row exists, it returns a fresh
    ''' CancelamentoFiscalizacaoED with default values, and any NULL column also keeps its default.
    ''' </summary>
    Public Function Consulta(nroIntFiscalizacao As Long) As CancelamentoFiscalizacaoED

    Dim rr As OleDbDataReader
    Dim cancfiscED As CancelamentoFiscalizacaoED = New CancelamentoFiscalizacaoED

    Dim conn As OleDbConnection
    Dim command As OleDbCommand

    conn = New OleDbConnection

    command = New OleDbCommand

    Try

        Dim strSQL As String
        strSQL = " SELECT *" _
            & " FROM CAFCANCELFISC A " _
            & " WHERE A.nroIntFiscalizacao = " & nroIntFiscalizacao


        conn.ConnectionString = GetStringConexao()
        command.CommandText = strSQL


        conn.Open()


        command.Connection = conn
        rr = command.ExecuteReader()



        If rr.Read Then

            If Not rr("nroIntCancFiscaliz") Is DBNull.Value Then
                cancfiscED.NroIntCancFiscaliz = rr("nroIntCancFiscaliz")
            End If

            If Not rr("descricao") Is DBNull.Value Then
                cancfiscED.Descricao = rr("descricao")
            End If

            If Not rr("nroIntFiscalizacao") Is DBNull.Value Then
                cancfiscED.NroIntFiscalizacao = rr("nroIntFiscalizacao")
            End If

            If Not rr("nroIntMotCancFiscal") Is DBNull.Value Then
                cancfiscED.NroIntMotCancFiscal = rr("nroIntMotCancFiscal")
            End If

        End If

    Catch ex As Exception
        Throw ex
    Finally

        If Not rr Is Nothing Then
            rr.Close()
        End If
        conn.Close()

    End Try

    Return cancfiscED

    End Function

    ''' <summary>
    ''' Deletes every row of cafcancelfisc within the caller's transaction; this method neither
    ''' commits nor closes the connection.
    ''' </summary>
    Public Function LimpaBaseCancelamentoFiscalizacao(conn As OleDbConnection, transaction As OleDbTransaction) As Boolean

    Dim rr As OleDbDataReader

    Dim sSQL As String = " DELETE  * FROM cafcancelfisc"

        Try
            Dim OcmdExecLimpa As New OleDbCommand(sSQL, conn, transaction)
            rr = OcmdExecLimpa.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not rr Is Nothing Then
                rr.Close()
            End If

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Deletes only the rows for one inspection, using the same caller-owned connection and
    ''' transaction as LimpaBaseCancelamentoFiscalizacao.
    ''' </summary>
    Public Function LimpaRegistroCancelamentoFiscalizacao(nroIntFiscaliz As Integer, conn As OleDbConnection, transaction As OleDbTransaction) As Boolean

    Dim rr As OleDbDataReader

    Dim sSQL As String = " DELETE  * FROM cafcancelfisc WHERE nroIntFiscalizacao = " & nroIntFiscaliz

        Try
            Dim OcmdExecLimpa As New OleDbCommand(sSQL, conn, transaction)
            rr = OcmdExecLimpa.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not rr Is Nothing Then
                rr.Close()
            End If

        End Try

        Return True

    End Function
End Class
