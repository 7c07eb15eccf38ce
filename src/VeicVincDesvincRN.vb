Imports System.Data.OleDb
Imports System.Collections.Generic

''' <summary>
''' Business layer for vehicles linked to and unlinked from an inspection. Each method creates its
''' own VeicVincDesvincBD, and database errors reach the caller.
''' </summary>
Public Class VeicVincDesvincRN
    ' Busca todos os veículos vinculados
    Public Function BuscaVeiculosVinculados(ByVal nroIntFiscalizacao As Long) As List(Of VeicVincDesvincED)
        Dim veicVincDesvincBD As New VeicVincDesvincBD
        BuscaVeiculosVinculados = New List(Of VeicVincDesvincED)
        Try
            BuscaVeiculosVinculados = veicVincDesvincBD.BuscaVeicVinculados(nroIntFiscalizacao)
        Catch excptVeicVincDesvincRN As Exception
            Throw excptVeicVincDesvincRN
        End Try
    End Function

    ' Busca todos os veículos desvinculados
    Public Function BuscaVeiculosDesvinculados(ByVal nroIntFiscalizacao As Long) As List(Of VeicVincDesvincED)
        Dim veicVincDesvincBD As New VeicVincDesvincBD
        BuscaVeiculosDesvinculados = New List(Of VeicVincDesvincED)
        Try
            BuscaVeiculosDesvinculados = veicVincDesvincBD.BuscaVeicDesvinculados(nroIntFiscalizacao)
        Catch excptVeicVincDesvincRN As Exception
            Throw excptVeicVincDesvincRN
        End Try
    End Function

    ''' <summary>
    ''' The BD returns the highest number stored (0 for an empty table); the next one is that plus
    ''' one, as in ProfisVincDesvincRN.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim veicVincDesvincBD As New VeicVincDesvincBD
        ObtemProxNroInt = Nothing
        Try
            ObtemProxNroInt = veicVincDesvincBD.ObtemProxNroInt() + 1
        Catch excptVeicVincDesvincRN As Exception
            Throw excptVeicVincDesvincRN
        End Try
    End Function

    Public Function LimpaBaseVeiVincDesvinc(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim veicVincDesvincBD As New VeicVincDesvincBD
        Try
            Return veicVincDesvincBD.LimpaBaseVeiVincDesvinc(conn, transaction)
        Catch excptVeicVincDesvinc As Exception
            Throw excptVeicVincDesvinc
        End Try
    End Function

    Public Function LimpaRegistroVeiVincDesvinc(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim veicVincDesvincBD As New VeicVincDesvincBD
        Try
            Return veicVincDesvincBD.LimpaRegistroVeiVincDesvinc(nroIntFiscaliz, conn, transaction)
        Catch excptVeicVincDesvinc As Exception
            Throw excptVeicVincDesvinc
        End Try
    End Function

End Class
