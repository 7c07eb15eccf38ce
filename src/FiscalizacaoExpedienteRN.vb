' Pass-through from the business layer to FiscalizacaoExpedienteBD for two cleanup operations,
' each run on the caller's connection and transaction.
Imports System.Data.OleDb
Public Class FiscalizacaoExpedienteRN
    ''' <summary>
    ''' Returns the data layer's Boolean unchanged and rethrows its exceptions; a False does not
    ''' raise an exception here.
    ''' </summary>
    Public Function LimpaRegistroFiscalizacaoExpediente(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New FiscalizacaoExpedienteBD

        Try
            Return oBD.LimpaRegistroFiscalizacaoExpediente(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    Public Function LimpaBaseFiscalizacaoExpediente(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New FiscalizacaoExpedienteBD

        Try
            Return oBD.LimpaBaseFiscalizacaoExpediente(conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function
End Class
