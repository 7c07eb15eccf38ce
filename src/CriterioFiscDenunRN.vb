''' <summary>
''' Business wrapper over CriterioFiscDenunBD. Each method creates a new BD object and rethrows
''' errors to the caller.
''' </summary>
Public Class CriterioFiscDenunRN

    ''' <summary>
    ''' Função que retorna objeto com dados de um critério de fiscalização de denuncia
    ''' </summary>
    ''' <param name="nroIntCritFiscDenun">Número interno de identificação do critério de fiscalização de Credenciado</param>
    ''' <returns>Objeto do tipo CriterioFiscDenunED</returns>
    ''' <remarks></remarks>
    Public Function Consulta(ByVal nroIntCritFiscDenun As Long) As CriterioFiscDenunED
        Dim objBD As New CriterioFiscDenunBD
        Dim objED As New CriterioFiscDenunED
        Try
            ' An id of 0 is treated as no criterion. The query is skipped and a new, empty
            ' CriterioFiscDenunED is returned.
            If Not (nroIntCritFiscDenun.Equals(0)) Then
                objED = objBD.Consulta(nroIntCritFiscDenun)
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
    Public Function LimpaBaseCriterioFiscDenuncia(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                  ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela KGID220
        Dim objBD As New CriterioFiscDenunBD

        'Retorna confirmação da limpeza na base
        Try
            ' The public name ends in Denuncia, while the BD method ends in Denun. The
            ' clearing runs inside the caller's transaction, and commit or rollback stays with
            ' the caller.
            Return objBD.LimpaBaseCriterioFiscDenun(conn, transaction)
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
    Public Function LimpaRegistroCriterioFiscDenuncia(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New CriterioFiscDenunBD

        Try
            ' The id is an Integer here, while Consulta takes a Long. The caller's connection
            ' and transaction are used unchanged.
            Return objBD.LimpaRegistroCriterioFiscDenun(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna lista de criterio de fiscalização de denuncia
    ''' </summary>
    ''' <returns>list do tipo CriterioFiscDenunED</returns>
    ''' <remarks></remarks>
    Public Function Lista() As List(Of CriterioFiscDenunED)
        Dim objBD As New CriterioFiscDenunBD
        Dim list As New List(Of CriterioFiscDenunED)
        Try
            ' The empty list above is replaced by the BD result, or the exception propagates.
            list = objBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return list
    End Function
End Class
