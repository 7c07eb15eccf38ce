''' <summary>
''' Forwards reads and Limpa calls for evaluation history to HistoricoAvaliacaoBD, creating one new
''' BD instance per call and rethrowing any exception. Reads are keyed either by an evaluation
''' number or by an origin fiscalization number. The Limpa methods run inside the caller's
''' transaction.
''' </summary>
Public Class HistoricoAvaliacaoRN

    ''' <summary>
    ''' No return type is declared, so the function returns Object, and callers receive the BD
    ''' result late-bound rather than as a typed list.
    ''' </summary>
    Public Function lista(ByVal NroIntAvaliacao As Integer)

        Try

            'Inicialização do BD responsável por gravar as avaliações lançadas 
            Dim _HistoricoAvaliacaoBD As New HistoricoAvaliacaoBD()

            Return _HistoricoAvaliacaoBD.lista(NroIntAvaliacao)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function listaFiscalizacaoOrigem(ByVal nroIntFiscalizacao As Integer) As List(Of HistoricoAvaliacaoED)

        Try
            'Inicialização do BD responsável por gravar as avaliações lançadas 
            Dim _HistoricoAvaliacaoBD As New HistoricoAvaliacaoBD()

            Return _HistoricoAvaliacaoBD.listaFiscalizacaoOrigem(nroIntFiscalizacao)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function LimpaBaseHistoricoAvaliacao(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _HistoricoAvaliacaoBD As New HistoricoAvaliacaoBD()

        Try
            LimpaBaseHistoricoAvaliacao = _HistoricoAvaliacaoBD.LimpaBaseHistoricoAvaliacao(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' nroIntFiscaliz selects a single fiscalization, whereas LimpaBaseHistoricoAvaliacao takes no
    ''' key at all; both use the caller's connection and transaction.
    ''' </summary>
    Public Function LimpaRegistroHistoricoAvaliacao(ByVal nroIntFiscaliz As Integer,
                                     ByVal conn As OleDb.OleDbConnection,
                                     ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _HistoricoAvaliacaoBD As New HistoricoAvaliacaoBD()

        Try
            LimpaRegistroHistoricoAvaliacao = _HistoricoAvaliacaoBD.LimpaRegistroHistoricoAvaliacao(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function
End Class
