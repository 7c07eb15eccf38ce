' Forwards listing, cleanup and bulk update of TipoDestinoCritFptED records to
' TipoDestinoCritFptBD, with a fresh BD object in each method. The read and cleanup paths rethrow
' exceptions, while the update path reports any failure as False.
Imports TELLEREN.CriterioFiscFptWS
Imports System.Collections.Generic
Imports System.Data.OleDb

Public Class TipoDestinoCritFptRN
    Public Function Lista(ByVal nroIntCritFpt As Long) As List(Of TipoDestinoCritFptED)
        Dim tpDestinoCritFptBD As New TipoDestinoCritFptBD
        Dim thisList As New List(Of TipoDestinoCritFptED)
        Try
            thisList = tpDestinoCritFptBD.Lista(nroIntCritFpt)
        Catch ex As Exception
            Throw ex
        End Try
        Return thisList
    End Function

    Public Function LimpaBaseTipoDestinoCritFpt(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritFptBD As New TipoDestinoCritFptBD
        Try
            Return tpDestinoCritFptBD.LimpaBaseTipoDestinoCritFpt(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Passes nroIntFiscaliz with the caller's connection and transaction; no commit or rollback
    ''' happens here.
    ''' </summary>
    Public Function LimpaRegistroTipoDestinoCritFpt(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritFptBD As New TipoDestinoCritFptBD
        Try
            Return tpDestinoCritFptBD.LimpaRegistroTipoDestinoCritFpt(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CriterioFiscFptWS.tipoDestinoCritFptED, ByVal conexao As OleDbConnection, ByVal transacao As OleDbTransaction) As Boolean
        AtualizaBaseTipoDestino = False
        Try
            Dim tipoDestinoCritFptBD As New TipoDestinoCritFptBD
            AtualizaBaseTipoDestino = tipoDestinoCritFptBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao)
        Catch excpt As Exception
            AtualizaBaseTipoDestino = False
            Exit Function
        End Try
    End Function

End Class
