' Delegates penalty queries and cleanup to PenalidadeBD, creating a new BD object per call and
' rethrowing its exceptions unchanged. ObtemProxNroInt adds one to the number the BD layer
' reports. The two cleanup methods run on a connection and transaction owned by the caller.
Imports PRDLib
Imports System.Data.OleDb
Imports System.Collections.Generic

Public Class PenalidadeRN
    ' Obtem o Proximo Numero Interno
    '<RETORNO> int - Proximo Numero Interno 
    Public Function ObtemProxNroInt() As Integer
        Dim penalidadeBD As New PenalidadeBD             ' Objeto do Banco de Dados de Penalidade
        ObtemProxNroInt = Nothing
        Try
            ' Obtem o Proximo Numero Interno
            ObtemProxNroInt = penalidadeBD.ObtemProxNroInt()
            ' The BD value is raised by one here, so if the BD reports 41 the caller receives 42.
            ObtemProxNroInt = ObtemProxNroInt + 1

        Catch excptPenalidadeRN As Exception
            Throw excptPenalidadeRN
        End Try
    End Function

    Public Function ListaPenalidade(ByVal nroIntDadosCredenciado As Long) As List(Of PenalidadeED)
        Dim penalidadeBD As New PenalidadeBD             ' Objeto do Banco de Dados de Penalidade
        ListaPenalidade = New List(Of PenalidadeED)
        Try
            ListaPenalidade = penalidadeBD.ListaPenalidade(nroIntDadosCredenciado)
        Catch excptPenalidadeRN As Exception
            Throw excptPenalidadeRN
        End Try
    End Function

    Public Function ConsultaCredenciadoExistente(ByVal nroIntDadosCredenciado As Long) As Integer
        Dim penalidadeBD As New PenalidadeBD

        ConsultaCredenciadoExistente = Nothing
        Try
            ' CInt narrows the Long argument. A value outside the Integer range, such as
            ' 3000000000, raises OverflowException, which the catch then rethrows.
            ConsultaCredenciadoExistente = penalidadeBD.ConsultaCredenciadoExistente(CInt(nroIntDadosCredenciado))
            
        Catch excptPenalidadeRN As Exception
            Throw excptPenalidadeRN
        End Try
    End Function

    ''' <summary>
    ''' Neither cleanup method commits or rolls back; the caller's transaction decides whether the
    ''' changes stand.
    ''' </summary>
    Public Function LimpaBasePenalidade(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim penalidadeBD As PenalidadeBD = New PenalidadeBD
        Try
            Return penalidadeBD.LimpaBasePenalidade(conn, transaction)
        Catch excptPenalidade As Exception
            Throw excptPenalidade
        End Try
    End Function

    Public Function LimpaRegistroPenalidade(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim penalidadeBD As PenalidadeBD = New PenalidadeBD
        Try
            Return penalidadeBD.LimpaRegistroPenalidade(nroIntFiscaliz, conn, transaction)
        Catch excptPenalidade As Exception
            Throw excptPenalidade
        End Try
    End Function
End Class
