' Business-layer wrapper over DestinoBD for destination records. Each method creates its own
' DestinoBD, forwards its arguments and passes any exception on to the caller. Query methods
' return exactly what DestinoBD returns. The insert, update and delete methods turn a False from
' DestinoBD into an Exception naming the record's NroIntDestino, so they either return True or
' throw. Overloads that take an OleDbConnection and OleDbTransaction run inside the caller's
' transaction, leaving commit, rollback and closing to that caller.
Imports System.Data.OleDb
Public Class DestinoRN

    ''' <summary>
    ''' The DestinoED built below is replaced by DestinoBD's result, so the caller gets whatever the
    ''' data layer returns for this type code, not the empty instance.
    ''' </summary>
    Public Function ConsultaTipoDestino(ByVal codGddTipoDestino As Long) As DestinoED
        Dim oBD As New DestinoBD
        Dim oDestinoED As New DestinoED

        Try
            oDestinoED = oBD.ConsultaTipoDestino(codGddTipoDestino)

        Catch ex As Exception
            Throw (ex)

        End Try
        Return oDestinoED
    End Function

    Public Function ConsultaDestinoApontamento(ByVal nroIntAvaliacao As Integer) As DestinoED
        Dim oBD As New DestinoBD
        Dim oDestinoED As New DestinoED

        Try
            oDestinoED = oBD.ConsultaDestinoApontamento(nroIntAvaliacao)

        Catch ex As Exception
            Throw (ex)

        End Try
        Return oDestinoED
    End Function

    ''' <summary>
    ''' Returns DestinoBD's Boolean unchanged. Unlike the overload below, no connection is passed
    ''' here.
    ''' </summary>
    Public Function VerificaExistencia(ByVal nroIntDestino As Long) As Boolean
        Dim oBD As New DestinoBD

        Try
            If oBD.VerificaExistencia(nroIntDestino) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

    ''' <summary>
    ''' Same check, run on the caller's connection and transaction so it takes part in work the
    ''' caller has already started there.
    ''' </summary>
    Public Function VerificaExistencia(ByVal nroIntDestino As Long, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New DestinoBD

        Try
            If oBD.VerificaExistencia(nroIntDestino, conn, transaction) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

    ''' <summary>
    ''' The empty list created below is overwritten, so whatever DestinoBD.Lista produces is
    ''' returned as is.
    ''' </summary>
    Public Function Lista(ByVal nroIntAvaliacao As Long) As List(Of DestinoED)
        Dim oBD As New DestinoBD
        Dim oListaDestino As New List(Of DestinoED)

        Try
            oListaDestino = oBD.Lista(nroIntAvaliacao)
        Catch ex As Exception
            Throw (ex)
        End Try
        Return oListaDestino
    End Function

    Public Function ListaAvaliacaoTipo(ByVal nroIntAvaliacao As Long, ByVal codGddTipoDestino As Long) As List(Of DestinoED)
        Dim oBD As New DestinoBD
        Dim oListaDestino As New List(Of DestinoED)

        Try
            oListaDestino = oBD.ListaAvaliacaoTipo(nroIntAvaliacao, codGddTipoDestino)
        Catch ex As Exception
            Throw (ex)
        End Try
        Return oListaDestino
    End Function

    ''' <summary>
    ''' Receives the previous description in descricaoAntiga alongside the new DestinoED, and runs
    ''' on the caller's connection without a transaction.
    ''' </summary>
    Public Function ConcatenaDestinoRelatorio(ByVal destinoED As DestinoED, ByVal descricaoAntiga As String, ByVal conn As OleDbConnection) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.ConcatenaDestinoRelatorio(destinoED, descricaoAntiga, conn) Then
                ' Thrown inside the Try, so the Catch below rethrows it to the caller just like an
                ' exception from the data layer.
                Throw New Exception("Erro ao atualizar CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function
    Public Function AtualizarDestino(ByVal destinoED As DestinoED) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.AtualizarDestino(destinoED) Then
                Throw New Exception("Erro ao atualizar CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same contract as AtualizarDestino, but delegates to DestinoBD.AtualizarDestinoParaInfracao,
    ''' where the difference in the update lives.
    ''' </summary>
    Public Function AtualizarDestinoParaInfracao(ByVal destinoED As DestinoED) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.AtualizarDestinoParaInfracao(destinoED) Then
                Throw New Exception("Erro ao atualizar CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Runs the update in the caller's transaction. Throwing on False lets the caller handle any
    ''' failed step of that transaction in one catch.
    ''' </summary>
    Public Function AtualizarDestino(ByVal destinoED As DestinoED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.AtualizarDestino(destinoED, conn, transaction) Then
                Throw New Exception("Erro ao atualizar CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' A True result means DestinoBD.ExcluirDestino reported success, because its False becomes an
    ''' Exception.
    ''' </summary>
    Public Function ExcluirDestino(ByVal destinoED As DestinoED) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.ExcluirDestino(destinoED) Then
                Throw New Exception("Erro ao atualizar CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    Public Function IncluirDestino(ByVal destinoED As DestinoED) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.IncluirDestino(destinoED) Then
                Throw New Exception("Erro ao incluir CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Same contract as IncluirDestino, but delegates to DestinoBD.IncluirDestinoFechaConexao;
    ''' connection handling is left to that method.
    ''' </summary>
    Public Function IncluirDestinoFechaConexao(ByVal destinoED As DestinoED) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.IncluirDestinoFechaConexao(destinoED) Then
                Throw New Exception("Erro ao incluir CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    Public Function IncluirDestino(ByVal destinoED As DestinoED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New DestinoBD

        Try
            If Not oBD.IncluirDestino(destinoED, conn, transaction) Then
                Throw New Exception("Erro ao incluir CAFDESTINO - " & destinoED.NroIntDestino.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Adds one to the number DestinoBD.ObtemProxNroInt returns: a data-layer value of 41 gives 42.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim oBD As New DestinoBD
        Dim proxNroInt As Integer = 0

        Try
            proxNroInt = oBD.ObtemProxNroInt

            proxNroInt += 1

        Catch ex As Exception
            Throw (ex)
        End Try

        Return proxNroInt
    End Function

    ''' <summary>
    ''' Unlike the update methods, the cleanup methods return DestinoBD's Boolean directly, so a
    ''' False reaches the caller without an exception and must be checked there.
    ''' </summary>
    Public Function LimpaBaseDestino(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim oBD As New DestinoBD

        Try
            Return oBD.LimpaBaseDestino(conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try

    End Function

    ''' <summary>
    ''' Cleanup limited to one nroIntFiscaliz, run in the caller's transaction, with its result
    ''' handled as in LimpaBaseDestino.
    ''' </summary>
    Public Function LimpaRegistroDestino(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New DestinoBD

        Try
            Return oBD.LimpaRegistroDestino(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function
End Class
