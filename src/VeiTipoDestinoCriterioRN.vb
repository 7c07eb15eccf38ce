''' <summary>
''' Business wrapper over VeiTipoDestinoCriterioBD for the destination types of a vehicle
''' inspection criterion. Each call uses a new BD object.
''' </summary>
Public Class VeiTipoDestinoCriterioRN
    Public Function Lista(ByVal nroIntCritVei As Long) As List(Of VeiTipoDestinoCriterioED)
        Dim objVeiTpDestinoBD As New VeiTipoDestinoCriterioBD
        Dim objListaVeiTpDestinoED As New List(Of VeiTipoDestinoCriterioED)

        Try
            objListaVeiTpDestinoED = objVeiTpDestinoBD.Lista(nroIntCritVei)
        Catch ex As Exception
            Throw ex
        End Try

        Return objListaVeiTpDestinoED
    End Function

    ''' <summary>
    ''' Transaction ownership stays with the caller; this only forwards conn and transaction.
    ''' </summary>
    Public Function LimpaBaseVeiTipoDestinoCriterio(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim objVeiTpDestinoBD As New VeiTipoDestinoCriterioBD()

        Try
            LimpaBaseVeiTipoDestinoCriterio = objVeiTpDestinoBD.LimpaBaseVeiTipoDestinoCriterio(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' As in the Hab and Crd classes, failures are reported as False; callers must check the result
    ''' and roll back the transaction themselves.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS As CafCriterioFiscalizacaoVeiWS.veiTipoDestinoCriterioED(), ByVal conexao As OleDb.OleDbConnection, ByVal transacao As OleDb.OleDbTransaction) As Boolean
        Dim isSalvou As Boolean = False
        Try
            Dim objBD As New VeiTipoDestinoCriterioBD()
            isSalvou = objBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao)
        Catch ex As Exception
            isSalvou = False
        End Try
        Return isSalvou
    End Function

End Class
