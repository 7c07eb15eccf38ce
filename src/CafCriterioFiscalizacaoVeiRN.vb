' Passes lookup, listing and cleanup requests for vehicle inspection criteria straight to
' CafCriterioFiscalizacaoVeiBD. Each method creates its own BD object, and no state is shared
' between calls. Exceptions from the BD layer are caught and thrown again unchanged, so callers
' handle database errors themselves.
Imports TELLEREN.CriterioFiscalizacaoVeiculoWS
Imports System.Collections.Generic
Imports System.Data.OleDb

Public Class CafCriterioFiscalizacaoVeiRN

    Public Function Consulta(ByVal nroIntCritFiscVei As Long) As criterioFiscalizacaoVeiED
        Dim critFisVeiBD As New CafCriterioFiscalizacaoVeiBD
        Dim critFisVeiED As New criterioFiscalizacaoVeiED
        Try
            ' The caller receives whatever the BD lookup returns, Nothing included, in place of
            ' the empty ED created above.
            critFisVeiED = critFisVeiBD.Consulta(nroIntCritFiscVei)
        Catch ex As Exception
            Throw ex
        End Try

        Return critFisVeiED
    End Function

    ''' <summary>
    ''' Works inside the caller's connection and transaction. Nothing here commits or rolls back, so
    ''' the caller decides the outcome together with any other cleanup in the same transaction.
    ''' </summary>
    Public Function LimpaBaseVeiCriterioFiscaliz(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim critFiscVeiBD As New CafCriterioFiscalizacaoVeiBD
        Try
            Return critFiscVeiBD.LimpaBaseVeiCriterioFiscaliz(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Follows the same contract as LimpaBaseVeiCriterioFiscaliz, with nroIntFiscaliz handed to the
    ''' BD to scope the work.
    ''' </summary>
    Public Function LimpaRegistroVeiCriterioFiscaliz(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim critFiscVeiBD As New CafCriterioFiscalizacaoVeiBD
        Try
            Return critFiscVeiBD.LimpaRegistroVeiCriterioFiscaliz(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'criar a lista de criterio de fiscalização
    Public Function Lista() As List(Of criterioFiscalizacaoVeiED)
        Dim cafCriterioFiscalizacaoVeiED As List(Of criterioFiscalizacaoVeiED)
        Dim cafCriterioFiscalizacaoVeiBD As New CafCriterioFiscalizacaoVeiBD
        cafCriterioFiscalizacaoVeiED = New List(Of criterioFiscalizacaoVeiED)

        Try
            cafCriterioFiscalizacaoVeiED = cafCriterioFiscalizacaoVeiBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try

        Return cafCriterioFiscalizacaoVeiED
    End Function

End Class
