' Business-layer pass-through to DistribuicaoExpedienteBD. Each method creates a fresh data
' object, returns its result unchanged and rethrows any exception. The two cleanup methods run
' inside the caller's connection and transaction, while the lookups by expediente number take no
' connection.
Imports System.Data.OleDb
Public Class DistribuicaoExpedienteRN
    ''' <summary>
    ''' Returns the data layer's Boolean as is, so the caller decides what a False means for its
    ''' transaction.
    ''' </summary>
    Public Function LimpaRegistroDistribuicaoExpediente(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New DistribuicaoExpedienteBD
        Try
            Return oBD.LimpaRegistroDistribuicaoExpediente(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function
    Public Function LimpaBaseDistribuicaoExpediente(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New DistribuicaoExpedienteBD

        Try
            Return oBD.LimpaBaseDistribuicaoExpediente(conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

    ''' <summary>
    ''' These three lookups share one key, nroIntExpediente, and each returns a single value from
    ''' the data layer with no validation here.
    ''' </summary>
    Public Function BuscaDataRecebimento(ByVal nroIntExpediente As Integer) As DateTime
        Dim oBD As New DistribuicaoExpedienteBD
        Try
            Return oBD.BuscaDataRecebimento(nroIntExpediente)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    Public Function BuscaNroIntFiscal(ByVal nroIntExpediente As Integer) As Integer
        Dim oBD As New DistribuicaoExpedienteBD
        Try
            Return oBD.BuscaNroIntFiscal(nroIntExpediente)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    Public Function BuscaNroIntEquipe(ByVal nroIntExpediente As Integer) As Integer
        Dim oBD As New DistribuicaoExpedienteBD
        Try
            Return oBD.BuscaNroIntEquipe(nroIntExpediente)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

End Class
