''' <summary>
''' Forwards list and Limpa requests for HabTipoDestinoCriterio records to HabTipoDestinoCriterioBD,
''' and passes web-service entries to the data layer through AtualizaBaseTipoDestino. Lista and the
''' Limpa methods rethrow any data-layer exception, but AtualizaBaseTipoDestino reports failure only
''' as False. Every method that takes a connection uses the one the caller passes in, along with the
''' caller's transaction.
''' </summary>
Public Class HabTipoDestinoCriterioRN
    ''' <summary>
    ''' Filters by nroIntCritFiscHab, the same Long key that CafCriterioFiscalizacaoHabRN.Consulta
    ''' takes.
    ''' </summary>
    Public Function Lista(ByVal nroIntCritFiscHab As Long) As List(Of HabTipoDestinoCriterioED)
        Dim objHabTpDestinoBD As New HabTipoDestinoCriterioBD
        Dim objListaHabTpDestinoED As New List(Of HabTipoDestinoCriterioED)

        Try
            objListaHabTpDestinoED = objHabTpDestinoBD.Lista(nroIntCritFiscHab)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListaHabTpDestinoED
    End Function

    Public Function LimpaBaseHabTpDestinoCriterio(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _HabTipoDestinoCriterioBD As New HabTipoDestinoCriterioBD()

        Try
            LimpaBaseHabTpDestinoCriterio = _HabTipoDestinoCriterioBD.LimpaBaseHabTpDestinoCriterio(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function LimpaRegistroHabTpDestinoCriterio(ByVal nroIntFiscaliz As Integer,
                                        ByVal conn As OleDb.OleDbConnection,
                                        ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim _HabTipoDestinoCriterioBD As New HabTipoDestinoCriterioBD()

        Try
            LimpaRegistroHabTpDestinoCriterio = _HabTipoDestinoCriterioBD.LimpaRegistroHabTpDestinoCriterio(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Unlike the other methods here, any exception is caught and turned into False. The caller
    ''' must therefore test the result and decide whether to roll back the transaction it owns, and
    ''' the exception details are not passed on.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS As CafCriterioFiscalizacaoHabWS.habTipoDestinoCriterioED(), ByVal conexao As OleDb.OleDbConnection, ByVal transacao As OleDb.OleDbTransaction) As Boolean
        Dim isSalvou As Boolean = False
        Try
            Dim objBD As New HabTipoDestinoCriterioBD()
            isSalvou = objBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao)
        Catch ex As Exception
            isSalvou = False
        End Try
        Return isSalvou
    End Function

End Class
