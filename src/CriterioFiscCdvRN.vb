''' <summary>
''' Business wrapper over CriterioFiscCdvBD. Every method builds a new BD object and rethrows
''' any exception to the caller.
''' </summary>
Public Class CriterioFiscCdvRN

    ''' <summary>
    ''' Função que retorna objeto com dados de um critério de fiscalização de CDV
    ''' </summary>
    ''' <param name="nroIntCritFiscCdv">Número interno de identificação do critério de fiscalização de CDV</param>
    ''' <returns>Objeto do tipo CriterioFiscCdvED</returns>
    ''' <remarks></remarks>
    Public Function Consulta(ByVal nroIntCritFiscCdv As Long) As CriterioFiscCdvED
        Dim objBD As New CriterioFiscCdvBD
        Dim objED As New CriterioFiscCdvED
        Try
            ' An id of 0 means no criterion. The query is skipped and a new, empty
            ' CriterioFiscCdvED is returned instead.
            If Not (nroIntCritFiscCdv.Equals(0)) Then
                objED = objBD.Consulta(nroIntCritFiscCdv)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return objED
    End Function


    ''' <summary>
    ''' Limpa todos os registro da tabela 
    ''' </summary>
    ''' <param name="conn">Conexão com o BD</param>
    ''' <param name="transaction">Conteúdo da transação</param>
    ''' <returns>Confirmação de que a base foi limpa</returns>
    ''' <remarks></remarks>
    Public Function LimpaBaseCriterioFiscCdv(ByVal conn As System.Data.OleDb.OleDbConnection,
                                             ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela 
        Dim objBD As New CriterioFiscCdvBD

        'Retorna confirmação da limpeza na base
        Try
            ' The clearing runs in the caller's connection and transaction. Commit or rollback
            ' belongs to the caller.
            Return objBD.LimpaBaseCriterioFiscCdv(conn, transaction)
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
    Public Function LimpaRegistroCriterioFiscCdv(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection,
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New CriterioFiscCdvBD

        Try
            ' The id is an Integer here, while Consulta takes a Long.
            Return objBD.LimpaRegistroCriterioFiscCdv(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna lista de criterio de fiscalização de CDV
    ''' </summary>
    ''' <returns>list do tipo CriterioFiscCdvED</returns>
    ''' <remarks></remarks>
    Public Function Lista() As List(Of CriterioFiscCdvED)
        Dim objBD As New CriterioFiscCdvBD
        Dim list As New List(Of CriterioFiscCdvED)
        Try
            ' The pre-built empty list is only a placeholder. The BD result replaces it, or
            ' the exception propagates.
            list = objBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return list
    End Function
End Class
