' Delegates queries and updates of ProfisVincDesvincED records to ProfisVincDesvincBD, creating a
' new BD object in every method and sharing no state between them. Lookups hand back the BD's
' lists and values as they come, except ObtemProxNroInt, which adds one to the BD's number. The
' cleanup methods and AtualizarProfissionalResponsavel run on the caller's connection and
' transaction and leave commit or rollback to it, so several of them can be grouped in one unit of
' work. Every exception is rethrown unchanged.
Imports PRDLib
Imports System.Data.OleDb
Imports System.Collections.Generic

Public Class ProfisVincDesvincRN
    ' Busca todos os profissionais vinculados
    Public Function BuscaProfissionaisVinculados(ByVal nroIntFiscalizacao As Long) As List(Of ProfisVincDesvincED)
        Dim ProfisVincDesvincBD As New ProfisVincDesvincBD       ' Objeto do Banco de Dados de Profis Vinc Desvinc
        Dim ListProfissionalVinculado As New List(Of ProfisVincDesvincED)
        Try
            ' Busca os profissionais vinculados no Banco de Dados
            ListProfissionalVinculado = ProfisVincDesvincBD.BuscaProfissionaisVinculados(nroIntFiscalizacao)

        Catch excptProfisVincDesvincRN As Exception
            Throw excptProfisVincDesvincRN
        End Try
        Return ListProfissionalVinculado
    End Function

    ' Busca todos os profissionais desvinculados
    Public Function BuscaProfissionaisDesvinculados(ByVal nroIntFiscalizacao As Long) As List(Of ProfisVincDesvincED)
        Dim profisVincDesvincBD As New ProfisVincDesvincBD
        BuscaProfissionaisDesvinculados = New List(Of ProfisVincDesvincED)
        Try
            BuscaProfissionaisDesvinculados = profisVincDesvincBD.BuscaProfissionaisDesvinculados(nroIntFiscalizacao)
        Catch excptProfisVincDesvincRN As Exception
            Throw excptProfisVincDesvincRN
        End Try
    End Function

    ' Lista os profissionais responsáveis pelo credenciado em questão
    Public Function ListarResponsaveis(ByVal nroIntFiscalizacao As Integer, _
                                       ByVal tpCredenKgid213 As Integer) As List(Of ProfisVincDesvincED)
        ' Both arguments go unchanged to the BD method ListaResponsaveis, whose name differs from
        ' this one.
        Dim ProfisVincDesvincBD As New ProfisVincDesvincBD       ' Objeto do Banco de Dados de Profis Vinc Desvinc
        Dim ListProfissionalResponsavel As New List(Of ProfisVincDesvincED)
        Try
            ' Busca os profissionais responsaveis no Banco de Dados
            ListProfissionalResponsavel = ProfisVincDesvincBD.ListaResponsaveis(nroIntFiscalizacao, tpCredenKgid213)

        Catch excptProfisVincDesvincRN As Exception
            Throw excptProfisVincDesvincRN
        End Try
        Return ListProfissionalResponsavel
    End Function

    ' Obtem o Proximo Numero Interno
    '<RETORNO> int - Proximo Numero Interno 
    Public Function ObtemProxNroInt() As Integer
        Dim ProfisVincDesvincBD As New ProfisVincDesvincBD             ' Objeto do Banco de Dados de Profis Vinc Desvinc
        ObtemProxNroInt = Nothing
        Try
            ' Obtem o Proximo Numero Interno
            ObtemProxNroInt = ProfisVincDesvincBD.ObtemProxNroInt()
            ' Adds one to the BD value: a BD result of 0 gives 1, and a result of 99 gives 100.
            ObtemProxNroInt = ObtemProxNroInt + 1

        Catch excptProfisVincDesvincRN As Exception
            Throw excptProfisVincDesvincRN
        End Try
    End Function

    Public Function ConsultaCredenciadoExistente(nroIntFiscalizacao As Long) As Integer
        Dim profisVincDesvincBD As New ProfisVincDesvincBD

        ConsultaCredenciadoExistente = Nothing
        Try
            ' CInt narrows the Long to Integer before the BD call. Values beyond 2147483647 raise
            ' OverflowException, which is rethrown.
            ConsultaCredenciadoExistente = profisVincDesvincBD.ConsultaCredenciadoExistente(CInt(nroIntFiscalizacao))

        Catch excptProfisVincDesvincRN As Exception
            Throw excptProfisVincDesvincRN
        End Try
    End Function

    ''' <summary>
    ''' Uses the caller's open connection and transaction. The changes stand or are undone only when
    ''' the caller commits or rolls back.
    ''' </summary>
    Public Function LimpaBaseProfisVincDesvinc(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim profisVincDesvincBD As ProfisVincDesvincBD = New ProfisVincDesvincBD
        Try
            Return profisVincDesvincBD.LimpaBaseProfisVincDesvinc(conn, transaction)
        Catch excptProfisVincDesvinc As Exception
            Throw excptProfisVincDesvinc
        End Try
    End Function

    ''' <summary>
    ''' Like LimpaBaseProfisVincDesvinc, but the BD call is given nroIntFiscaliz to scope the work.
    ''' </summary>
    Public Function LimpaRegistroProfisVincDesvinc(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim profisVincDesvincBD As ProfisVincDesvincBD = New ProfisVincDesvincBD
        Try
            Return profisVincDesvincBD.LimpaRegistroProfisVincDesvinc(nroIntFiscaliz, conn, transaction)
        Catch excptProfisVincDesvinc As Exception
            Throw excptProfisVincDesvinc
        End Try
    End Function

    ''' <summary>
    ''' Starts at False and then takes the BD's result. On an exception no result is returned,
    ''' because the catch rethrows.
    ''' </summary>
    Public Function AtualizarProfissionalResponsavel(nroIntProfisVincDesv As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim profisVincDesvincBD As New ProfisVincDesvincBD

        AtualizarProfissionalResponsavel = False
        Try
            AtualizarProfissionalResponsavel = profisVincDesvincBD.AtualizarProfissionalResponsavel(nroIntProfisVincDesv, conn, transaction)

        Catch excptProfisVincDesvincRN As Exception
            Throw excptProfisVincDesvincRN
        End Try
    End Function


End Class
