''' <summary>
''' Business wrapper over CriterioFiscFptBD. Each method creates a new BD object and rethrows
''' errors to the caller.
''' </summary>
Public Class CriterioFiscFptRN

    ''' <summary>
    ''' Função que retorna objeto com dados de um critério de fiscalização de Fpt
    ''' </summary>
    ''' <param name="nroIntCritFiscFpt">Número interno de identificação do critério de fiscalização de Fpt</param>
    ''' <returns>Objeto do tipo CriterioFiscFptED</returns>
    ''' <remarks></remarks>
    Public Function Consulta(ByVal nroIntCritFiscFpt As Long) As CriterioFiscFptED
        Dim objBD As New CriterioFiscFptBD
        Dim objED As New CriterioFiscFptED
        Try
            ' An id of 0 skips the query, and a new, empty CriterioFiscFptED is returned in
            ' place of a looked-up record.
            If Not (nroIntCritFiscFpt.Equals(0)) Then
                objED = objBD.Consulta(nroIntCritFiscFpt)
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
    Public Function LimpaBaseCriterioFiscFpt(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                             ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela KGID228
        Dim objBD As New CriterioFiscFptBD

        'Retorna confirmação da limpeza na base
        Try
            ' The clearing runs inside the caller's connection and transaction. Commit or
            ' rollback remains the caller's job.
            Return objBD.LimpaBaseCriterioFiscFpt(conn, transaction)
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
    Public Function LimpaRegistroCriterioFiscFpt(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New CriterioFiscFptBD

        Try
            ' The id is an Integer here, while Consulta takes a Long. The connection and
            ' transaction are passed through unchanged.
            Return objBD.LimpaRegistroCriterioFiscFpt(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna lista de criterio de fiscalização de Fpt
    ''' </summary>
    ''' <returns>list do tipo CriterioFiscFptED</returns>
    ''' <remarks></remarks>
    Public Function Lista() As List(Of CriterioFiscFptED)
        Dim objBD As New CriterioFiscFptBD
        Dim list As New List(Of CriterioFiscFptED)
        Try
            ' The empty list created above is always replaced by the BD result, or the
            ' exception propagates.
            list = objBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return list
    End Function
End Class
