' Passes requests about fiscalization history through to HistoricoFiscalizacaoBD, creating a new
' BD object for each call. Most methods return the BD result unchanged or rethrow its exception.
' GerarHistoricoFiscalizacao turns a False result into an exception, and ObtemProxNroInt adds one
' to the number the BD returns. Client queries come in overload pairs, one keyed by
' codClienteKgid200 and one by ufDocIdentKgid205 with docIdentKgid205, so callers use whichever
' identification they hold.
Imports PRD1LibC

Public Class HistoricoFiscalizacaoRN

    ''' <summary>
    ''' Returns the string that HistoricoFiscalizacaoBD.CopiaDestinoRelatorio builds from the
    ''' ExpedienteED and AvaliacaoED pair, with no further processing here.
    ''' </summary>
    Public Function CopiaDestinoRelatorio(ByVal expedienteED As ExpedienteED, ByVal avaliacaoED As AvaliacaoED) As String
        Dim ObjHistBD As New HistoricoFiscalizacaoBD
        Try
            Return ObjHistBD.CopiaDestinoRelatorio(expedienteED, avaliacaoED)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Overload for callers working through GDDtrataBD and PRDataBase objects. A False result from
    ''' the BD becomes an exception, so this method either returns True or throws; it never returns
    ''' False.
    ''' </summary>
    Public Function GerarHistoricoFiscalizacao(ByVal historicoFiscalizacaoED As HistoricoFiscalizacaoED, ByVal pTrataBD As GDDtrataBD, ByVal pMDB As PRDataBase) As Boolean

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()

        Try
            If Not objHistoricoFiscalizacaoBD.GerarHistoricoFiscalizacao(historicoFiscalizacaoED, pTrataBD, pMDB) Then
                ' The message appends the fiscalization number, so NroIntFiscalizacao 1234 gives
                ' "Erro ao gerar CAFHISTORICOFISCALIZACAO - 1234", naming the failing record.
                Throw New Exception("Erro ao gerar CAFHISTORICOFISCALIZACAO - " & historicoFiscalizacaoED.NroIntFiscalizacao.ToString)
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same contract as the overload above, but on a caller-owned OleDb connection and transaction;
    ''' the thrown exception leaves commit or rollback of that transaction to the caller.
    ''' </summary>
    Public Function GerarHistoricoFiscalizacao(ByVal historicoFiscalizacaoED As HistoricoFiscalizacaoED, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()

        Try
            If Not objHistoricoFiscalizacaoBD.GerarHistoricoFiscalizacao(historicoFiscalizacaoED, conn, transaction) Then
                Throw New Exception("Erro ao gerar CAFHISTORICOFISCALIZACAO - " & historicoFiscalizacaoED.NroIntFiscalizacao.ToString)
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns one more than the value HistoricoFiscalizacaoBD.ObtemProxNroInt gives, so if the BD
    ''' returns 41 this returns 42. The number is only computed here, and no row is written.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD
        Dim proxNro As Integer = Nothing

        Try
            proxNro = objHistoricoFiscalizacaoBD.ObtemProxNroInt()
            proxNro += 1
        Catch ex As Exception
            Throw ex
        End Try

        Return proxNro
    End Function

    ''' <summary>
    ''' Looks up a client's history by codClienteKgid200; the overload below does the same by
    ''' ufDocIdentKgid205 with docIdentKgid205, and the later paired overloads follow the same
    ''' split.
    ''' </summary>
    Public Function BuscaHistoricoFiscalizacao(ByVal codClienteKgid200 As String) As List(Of HistoricoFiscalizacaoED)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListHistoricoFiscalizacaoED As New List(Of HistoricoFiscalizacaoED)

        Try
            objListHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.BuscaHistoricoFiscalizacao(codClienteKgid200)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListHistoricoFiscalizacaoED
    End Function

    Public Function BuscaHistoricoFiscalizacao(ByVal ufDocIdentKgid205 As String, ByVal docIdentKgid205 As String) As List(Of HistoricoFiscalizacaoED)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListHistoricoFiscalizacaoED As New List(Of HistoricoFiscalizacaoED)

        Try
            objListHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.BuscaHistoricoFiscalizacao(ufDocIdentKgid205, docIdentKgid205)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListHistoricoFiscalizacaoED
    End Function

    ''' <summary>
    ''' Keyed by fiscalization number rather than by client, and taken as Long, while the
    ''' client-based searches take their fiscalization numbers as Integer.
    ''' </summary>
    Public Function Lista(ByVal nroIntFiscalizacao As Long) As List(Of HistoricoFiscalizacaoED)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListHistoricoFiscalizacaoED As New List(Of HistoricoFiscalizacaoED)

        Try
            objListHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.Lista(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListHistoricoFiscalizacaoED
    End Function

    ''' <summary>
    ''' Returns only the fiscalization numbers in the client's history, as Integers, not the full
    ''' HistoricoFiscalizacaoED entries that BuscaHistoricoFiscalizacao returns.
    ''' </summary>
    Public Function BuscaNroFiscalizacoesHistorico(ByVal codClienteKgid200 As String) As List(Of Integer)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListNroIntFiscalizacao As New List(Of Integer)

        Try
            objListNroIntFiscalizacao = objHistoricoFiscalizacaoBD.BuscaNroFiscalizacoesHistorico(codClienteKgid200)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListNroIntFiscalizacao
    End Function

    Public Function BuscaNroFiscalizacoesHistorico(ByVal ufDocIdentKgid205 As String, ByVal docIdentKgid205 As String) As List(Of Integer)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListNroIntFiscalizacao As New List(Of Integer)

        Try
            objListNroIntFiscalizacao = objHistoricoFiscalizacaoBD.BuscaNroFiscalizacoesHistorico(ufDocIdentKgid205, docIdentKgid205)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListNroIntFiscalizacao
    End Function

    ''' <summary>
    ''' Narrows a client's history by fiscalization number and by codGddTipoDestino, both passed
    ''' through unchecked; zero or unknown values are left to the BD query.
    ''' </summary>
    Public Function BuscaHistoricoPorDestino(ByVal codClienteKgid200 As String, ByVal nroIntFiscaliz As Integer, ByVal codGddTipoDestino As Integer) As List(Of HistoricoFiscalizacaoED)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListHistoricoFiscalizacaoED As New List(Of HistoricoFiscalizacaoED)

        Try
            objListHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.BuscaHistoricoPorDestino(codClienteKgid200, nroIntFiscaliz, codGddTipoDestino)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListHistoricoFiscalizacaoED
    End Function

    Public Function BuscaHistoricoPorDestino(ByVal ufDocIdentKgid205 As String, ByVal docIdentKgid205 As String, ByVal nroIntFiscaliz As Integer, ByVal codGddTipoDestino As Integer) As List(Of HistoricoFiscalizacaoED)

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objListHistoricoFiscalizacaoED As New List(Of HistoricoFiscalizacaoED)

        Try
            objListHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.BuscaHistoricoPorDestino(ufDocIdentKgid205, docIdentKgid205, nroIntFiscaliz, codGddTipoDestino)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListHistoricoFiscalizacaoED
    End Function

    ''' <summary>
    ''' Returns a single HistoricoFiscalizacaoED for one client and fiscalization. What comes back
    ''' when nothing matches depends on HistoricoFiscalizacaoBD, as its result is returned as is.
    ''' </summary>
    Public Function BuscaDadosFiscalizacao(ByVal codClienteKgid200 As String, ByVal nroIntFiscaliz As Integer) As HistoricoFiscalizacaoED

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objHistoricoFiscalizacaoED As New HistoricoFiscalizacaoED

        Try
            objHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.BuscaDadosFiscalizacao(codClienteKgid200, nroIntFiscaliz)
        Catch ex As Exception
            Throw ex
        End Try

        Return objHistoricoFiscalizacaoED
    End Function

    Public Function BuscaDadosFiscalizacao(ByVal ufDocIdentKgid205 As String, ByVal docIdentKgid205 As String, ByVal nroIntFiscaliz As Integer) As HistoricoFiscalizacaoED

        Dim objHistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()
        Dim objHistoricoFiscalizacaoED As New HistoricoFiscalizacaoED

        Try
            objHistoricoFiscalizacaoED = objHistoricoFiscalizacaoBD.BuscaDadosFiscalizacao(ufDocIdentKgid205, docIdentKgid205, nroIntFiscaliz)
        Catch ex As Exception
            Throw ex
        End Try

        Return objHistoricoFiscalizacaoED
    End Function

    ''' <summary>
    ''' Runs on the caller's connection and transaction, sets the result through the function name,
    ''' and lets any exception propagate, so the caller still holds the open transaction.
    ''' </summary>
    Public Function LimpaBaseHistoricoFiscalizacao(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _HistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()

        Try
            LimpaBaseHistoricoFiscalizacao = _HistoricoFiscalizacaoBD.LimpaBaseHistoricoFiscalizacao(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Same as above, but limited to one fiscalization number given as Integer.
    ''' </summary>
    Public Function LimpaRegistroHistoricoFiscalizacao(ByVal nroIntFiscaliz As Integer,
                                    ByVal conn As OleDb.OleDbConnection,
                                    ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _HistoricoFiscalizacaoBD As New HistoricoFiscalizacaoBD()

        Try
            LimpaRegistroHistoricoFiscalizacao = _HistoricoFiscalizacaoBD.LimpaRegistroHistoricoFiscalizacao(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns the formatted code string that the BD builds for the given number; no formatting
    ''' happens in this class.
    ''' </summary>
    Public Function BuscaCodFiscalizacaoFormatado(ByVal nroIntFiscalizacao As Integer) As String
        Dim ObjHistBD As New HistoricoFiscalizacaoBD
        Try
            Return ObjHistBD.BuscaCodFiscalizacaoFormatado(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes the same ExpedienteED and AvaliacaoED pair as CopiaDestinoRelatorio and returns the
    ''' BD's list of history entries unchanged.
    ''' </summary>
    Public Function BuscaHistoricoSuspensoPendencia(ByVal expedienteED As ExpedienteED, ByVal avaliacaoED As AvaliacaoED) As List(Of HistoricoFiscalizacaoED)
        Dim ObjHistBD As New HistoricoFiscalizacaoBD
        Try
            Return ObjHistBD.BuscaHistoricoSuspensoPendencia(expedienteED, avaliacaoED)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
