' Delegates listing, cleanup and bulk update of TipoDestinoCritCdvED records to
' TipoDestinoCritCdvBD, creating a new BD object per method. Lista and the two cleanup methods
' rethrow BD exceptions, whereas AtualizaBaseTipoDestino turns any exception into a False result.
Imports PRDLib
Imports TELLEREN.CriterioFiscCdvWS
Imports System.Data.OleDb
Imports System.Collections.Generic

Public Class TipoDestinoCritCdvRN
    Public Function Lista(ByVal nroIntCritCdv As Long) As List(Of TipoDestinoCritCdvED)
        Dim tpDestinoCritCdvBD As New TipoDestinoCritCdvBD
        Dim thisList As New List(Of TipoDestinoCritCdvED)
        Try
            thisList = tpDestinoCritCdvBD.Lista(nroIntCritCdv)
        Catch ex As Exception
            Throw ex
        End Try
        Return thisList
    End Function

    ''' <summary>
    ''' Runs on the caller's connection and transaction; committing or rolling back stays with the
    ''' caller.
    ''' </summary>
    Public Function LimpaBaseTipoDestinoCritCdv(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritCdvBD As New TipoDestinoCritCdvBD
        Try
            Return tpDestinoCritCdvBD.LimpaBaseTipoDestinoCritCdv(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function LimpaRegistroTipoDestinoCritCdv(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritCdvBD As New TipoDestinoCritCdvBD
        Try
            Return tpDestinoCritCdvBD.LimpaRegistroTipoDestinoCritCdv(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Receives the web service's tipoDestinoCritCdvED array as is and returns the BD's Boolean.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CriterioFiscCdvWS.tipoDestinoCritCdvED, ByVal conexao As OleDbConnection, ByVal transacao As OleDbTransaction) As Boolean
        AtualizaBaseTipoDestino = False
        Try
            Dim tipoDestinoCritCdvBD As New TipoDestinoCritCdvBD
            AtualizaBaseTipoDestino = tipoDestinoCritCdvBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao)
        Catch excpt As Exception
            AtualizaBaseTipoDestino = False
            Exit Function
        End Try
    End Function
End Class
