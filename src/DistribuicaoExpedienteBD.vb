' Deletes and reads rows of the CAFDISTRIBUICAOEXPED table over OleDb. The two Limpa methods run
' on a connection and transaction that the caller opens and owns, so their deletes commit or roll
' back with the caller's other work, and any failure is rethrown to the caller. Each of the three
' Busca methods opens its own connection from GetStringConexao, reads only the first matching row
' for one nroIntExpediente, and closes the connection in Finally.
Imports System.Data.OleDb

Public Class DistribuicaoExpedienteBD

    Public Function LimpaRegistroDistribuicaoExpediente(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand

        Dim sqlLimp As String

        ' The subquery finds the expedientes whose nroIntFiscalizOrigem is the given
        ' fiscalization, so this must run while those CAFEXPEDIENTE rows still exist; if they are
        ' deleted first in the same transaction, nothing matches and the distribution rows remain.
        sqlLimp = " DELETE  * FROM CAFDISTRIBUICAOEXPED WHERE nroIntExpediente IN (SELECT E.nroIntExpediente FROM CAFEXPEDIENTE E WHERE E.nroIntFiscalizOrigem = " & nroIntFiscaliz & ")"


        Try
            cmd = New OleDbCommand(sqlLimp, conn, transaction)
            dr = cmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()

        End Try

        ' True comes back whenever the delete does not throw, even when no row matched; errors
        ' reach the caller only as exceptions.
        Return True


    End Function
    Public Function LimpaBaseDistribuicaoExpediente(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand

        Dim sqlLimp As String

        ' With no WHERE clause, every distribution row is removed inside the caller's transaction.
        sqlLimp = " DELETE  * FROM CAFDISTRIBUICAOEXPED"


        Try
            cmd = New OleDbCommand(sqlLimp, conn, transaction)
            dr = cmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()

        End Try

        Return True


    End Function

    Public Function BuscaDataRecebimento(ByVal nroIntExpediente As Integer) As Date
        Dim conn As New OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim dr As OleDbDataReader
        Dim sqlQuery As String



        ' Only a distribution that is still open counts: dthDevolucao is either NULL or equal to
        ' the zero time literal #00:00:00#, and the query accepts both as having no return date.
        sqlQuery = "SELECT dthRecebDistribuicao FROM CAFDISTRIBUICAOEXPED WHERE (dthDevolucao = #00:00:00# or dthDevolucao IS NULL) AND nroIntExpediente = " & nroIntExpediente

        Try
            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = sqlQuery
            conn.Open()
            cmd.Connection = conn

            dr = cmd.ExecuteReader
            ' When no row matches or the column is NULL, the function value is never assigned, so
            ' the caller receives the default Date, 1/1/0001 00:00:00.
            If dr.Read Then
                If Not dr("dthRecebDistribuicao") Is System.DBNull.Value Then
                    BuscaDataRecebimento = dr("dthRecebDistribuicao")
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            conn.Close()
        End Try

    End Function
    Public Function BuscaNroIntFiscal(ByVal nroIntExpediente As Integer) As Integer
        Dim conn As New OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim dr As OleDbDataReader
        Dim sqlQuery As String



        ' There is no ORDER BY, so if an expediente has several distribution rows, the value comes
        ' from whichever row the provider returns first; with no row or a NULL column the result
        ' is 0.
        sqlQuery = "SELECT nroIntFiscal FROM CAFDISTRIBUICAOEXPED WHERE nroIntExpediente = " & nroIntExpediente

        Try
            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = sqlQuery
            conn.Open()
            cmd.Connection = conn

            dr = cmd.ExecuteReader
            If dr.Read Then
                If Not dr("nroIntFiscal") Is System.DBNull.Value Then
                    BuscaNroIntFiscal = dr("nroIntFiscal")
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            conn.Close()
        End Try

    End Function
    Public Function BuscaNroIntEquipe(ByVal nroIntExpediente As Integer) As Integer
        Dim conn As New OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim dr As OleDbDataReader
        Dim sqlQuery As String



        sqlQuery = "SELECT nroIntEquipe FROM CAFDISTRIBUICAOEXPED WHERE nroIntExpediente = " & nroIntExpediente

        Try
            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = sqlQuery
            conn.Open()
            cmd.Connection = conn

            dr = cmd.ExecuteReader
            If dr.Read Then
                If Not dr("nroIntEquipe") Is System.DBNull.Value Then
                    BuscaNroIntEquipe = dr("nroIntEquipe")
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            conn.Close()
        End Try

    End Function
End Class
