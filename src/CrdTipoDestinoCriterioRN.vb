''' <summary>
''' Business wrapper over CrdTipoDestinoCriterioBD for the destination types of a CRD inspection
''' criterion. Each call uses a new BD object.
''' </summary>
Public Class CrdTipoDestinoCriterioRN

    ''' <summary>
    ''' Função que retorna uma lista de credenciado
    ''' </summary>
    ''' <returns>Lista (List) do tipo crdTipoDestinoCriterioED</returns>
    ''' <remarks></remarks>
    Public Function Lista(ByVal nroIntCritFiscCrd As Long) As List(Of CrdTipoDestinoCriterioED)
        Dim objBD As New CrdTipoDestinoCriterioBD
        Dim lstTpDestinoCriterio As New List(Of CrdTipoDestinoCriterioED)
        Try
            ' The criterion id is passed straight to the BD query. The empty list above is
            ' replaced or the exception propagates.
            lstTpDestinoCriterio = objBD.Lista(nroIntCritFiscCrd)
        Catch ex As Exception
            Throw ex
        End Try
        Return lstTpDestinoCriterio
    End Function


    ''' <summary>
    ''' Limpa todos os registro da tabela 
    ''' </summary>
    ''' <param name="conn">Conexão com o BD</param>
    ''' <param name="transaction">Conteúdo da transação</param>
    ''' <returns>Confirmação de que a base foi limpa</returns>
    ''' <remarks></remarks>
    Public Function LimpaBaseCrdTipoDestinoCriterio(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela KGID214
        Dim objBD As New CrdTipoDestinoCriterioBD

        'Retorna confirmação da limpeza na base
        Try
            ' The clearing runs inside the caller's transaction. This class neither commits
            ' nor rolls back.
            Return objBD.LimpaBaseCrdTipoDestinoCriterio(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Função responsável por limpar um registro da tabela na base de dados
    ''' </summary>
    ''' <param name="nroIntFiscaliz">Critério de Fiscalização</param>
    ''' <returns>Valor boleano representado se o registro foi apagado com sucesso</returns>
    ''' <remarks></remarks>
    Public Function LimpaRegistroCrdTipoDestinoCriterio(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection,
                                                        ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New CrdTipoDestinoCriterioBD

        Try
            ' The id is an Integer, while Lista takes a Long criterion id. The caller's
            ' connection and transaction are used as given.
            Return objBD.LimpaRegistroCrdTipoDestinoCriterio(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Método que atualizará todos os tipos de destino do critério de fiscalização CRD.
    ''' </summary>
    ''' <param name="lstTpDestinoEDWS">Lista de tipo de destino que deverá ser persistida.</param>
    ''' <param name="conexao"></param>
    ''' <param name="transacao"></param>
    ''' <returns>Objeto indicando true quando atualização ocorreu com sucesso.</returns>
    ''' <remarks></remarks>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS As CafCriterioFiscalizacaoCrdWS.crdTipoDestinoCriterioED(), _
                                            conexao As Data.OleDb.OleDbConnection, _
                                            transacao As Data.OleDb.OleDbTransaction) As Boolean
        ' Unlike the other methods here, this one never lets an exception out. Any error
        ' yields False, so callers must check the result and roll back the transaction
        ' themselves.
        AtualizaBaseTipoDestino = False

        Try
            Dim objBD As New CrdTipoDestinoCriterioBD

            ' The web-service array crdTipoDestinoCriterioED() is handed to the BD
            ' unconverted. The BD result is mapped one-to-one onto the return value.
            If objBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao) Then
                AtualizaBaseTipoDestino = True
            Else
                AtualizaBaseTipoDestino = False
            End If

        Catch ex As Exception
            'Caso ocorra erro no processamento, retorna false 
            AtualizaBaseTipoDestino = False
        End Try
    End Function
End Class
