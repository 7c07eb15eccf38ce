''' <summary>
''' Business wrapper over CafCriterioFiscalizacaoCrdBD. Each method creates its own BD object
''' per call and passes any exception on to the caller.
''' </summary>
Public Class CafCriterioFiscalizacaoCrdRN

    ''' <summary>
    ''' Função responsável por consultar um determinado registro na base de dados
    ''' </summary>
    ''' <param name="nroIntCritFiscCrd">Critério de Fiscalização CRD</param>
    ''' <returns>Um objeto CriterioFiscalizacaoCrd</returns>
    ''' <remarks></remarks>
    Public Function Consulta(ByVal nroIntCritFiscCrd As Long) As CriterioFiscalizacaoCrdED
        'instancia variável para acesso ao banco de dados
        Dim objBD As New CafCriterioFiscalizacaoCrdBD
        ' There is no zero check here, unlike the CDV, credenciado, denúncia and Fpt lookups.
        ' Every id, including 0, goes to the BD query.
        Dim objED As New CriterioFiscalizacaoCrdED

        Try
            'Obtém registro a partir do objeto ED
            objED = objBD.Consulta(nroIntCritFiscCrd)
        Catch ex As Exception
            Throw ex
        End Try

        'retorna objeto ED
        Return objED
    End Function

    ''' <summary>
    ''' Limpa todos os registro da tabela 
    ''' </summary>
    ''' <param name="conn">Conexão com o BD</param>
    ''' <param name="transaction">Conteúdo da transação</param>
    ''' <returns>Confirmação de que a base foi limpa</returns>
    ''' <remarks></remarks>
    Public Function LimpaBaseCrdCriterioFiscaliz(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela KGID216
        Dim objBD As New CafCriterioFiscalizacaoCrdBD

        'Retorna confirmação da limpeza na base
        Try
            ' The clearing runs inside the connection and transaction the caller opened.
            ' Commit or rollback is left to the caller.
            Return objBD.LimpaBaseCrdCriterioFiscaliz(conn, transaction)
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
    Public Function LimpaRegistroCrdCriterioFiscaliz(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New CafCriterioFiscalizacaoCrdBD

        Try
            ' The id is an Integer here, while Consulta takes a Long. The connection and
            ' transaction must be the caller's open pair.
            Return objBD.LimpaRegistroCrdCriterioFiscaliz(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna uma lista de critério de fiscalização
    ''' </summary>
    ''' <returns>Lista (List) do tipo CriterioFiscalizacaoCrd</returns>
    ''' <remarks></remarks>
    Public Function Lista() As List(Of CriterioFiscalizacaoCrdED)
        Dim objBD As New CafCriterioFiscalizacaoCrdBD
        Dim lstCriterioFisc As New List(Of CriterioFiscalizacaoCrdED)
        Try
            ' The empty list created above is always replaced by the BD result, or an
            ' exception propagates. It is never returned as is.
            lstCriterioFisc = objBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return lstCriterioFisc
    End Function
End Class
