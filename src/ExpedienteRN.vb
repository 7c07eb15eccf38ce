Imports System.Data.OleDb
''' <summary>
''' Pass-through to ExpedienteBD. The Limpa methods work inside the caller's connection and
''' transaction and return the data layer's result unchanged.
''' </summary>
Public Class ExpedienteRN
    ''' <summary>
    ''' Each call builds a new ExpedienteBD, so no state carries between calls; committing or
    ''' rolling back the passed transaction stays with the caller.
    ''' </summary>
    Public Function LimpaRegistroExpediente(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New ExpedienteBD

        Try
            Return oBD.LimpaRegistroExpediente(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            ' Any exception from the data layer reaches the caller; nothing is handled or logged
            ' here.
            Throw (ex)
        End Try
    End Function

    ''' <summary>
    ''' Takes no filter argument, so the scope of what is cleared is decided entirely by
    ''' ExpedienteBD.
    ''' </summary>
    Public Function LimpaBaseExpediente(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New ExpedienteBD

        Try
            Return oBD.LimpaBaseExpediente(conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    ''' <summary>
    ''' Takes no connection or transaction, so unlike the Limpa methods it does not join a caller's
    ''' transaction.
    ''' </summary>
    Public Function BuscaExpedientesDaFiscalizacao(ByVal nroIntFiscalizacao As Integer) As List(Of ExpedienteED)
        Dim oBD As New ExpedienteBD

        Try
            Return oBD.BuscaExpedientesDaFiscalizacao(nroIntFiscalizacao)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

End Class
