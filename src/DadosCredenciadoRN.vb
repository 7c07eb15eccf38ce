''' <summary>
''' Business wrapper over DadosCredenciadoBD for the accredited entity's data, its responsible
''' persons and the municipality lists.
''' </summary>
Public Class DadosCredenciadoRN

    ''' <summary>
    ''' Função que retorna objeto com cabeçalho de uma fiscalizacao
    ''' </summary>
    ''' <param name="nroIntFiscalizacao">Número interno de identificação de fiscalizacao </param>
    ''' <returns>Objeto do tipo CabecalhoED</returns>
    ''' <remarks></remarks>
    Public Function BuscaCabecalho(ByVal nroIntFiscalizacao As Long) As CabecalhoED
        Dim objBD As New DadosCredenciadoBD
        Dim cabecalho As New CabecalhoED
        Try
            ' There is no zero check here. Every id goes to the BD query, and the empty
            ' CabecalhoED is always replaced.
            cabecalho = objBD.BuscaCabecalho(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return cabecalho
    End Function

    ''' <summary>
    ''' Função que retorna objeto com dados do credenciado
    ''' </summary>
    ''' <param name="nroIntFiscalizacao">Número interno de identificação de credenciado</param>
    ''' <returns>Objeto do tipo DadosCredenciadoED</returns>
    ''' <remarks></remarks>
    Public Function BuscaIdentificacao(ByVal nroIntFiscalizacao As Long) As DadosCredenciadoED
        Dim objBD As New DadosCredenciadoBD
        Dim objED As New DadosCredenciadoED
        Try
            ' The id is a Long here, while BuscaCredenciado takes an Integer.
            objED = objBD.BuscaIdentificacao(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return objED
    End Function

    ''' <summary>
    ''' Função que retorna objeto com dados do credenciado
    ''' </summary>
    ''' <param name="nroIntFiscalizacao">Número interno de identificação de credenciado</param>
    ''' <returns>Objeto do tipo DadosCredenciadoED</returns>
    ''' <remarks></remarks>
    Public Function BuscaCredenciado(ByVal nroIntFiscalizacao As Integer) As DadosCredenciadoED
        Dim objED As New DadosCredenciadoED
        Dim objBD As New DadosCredenciadoBD

        ' There is no Try block here, so BD exceptions reach the caller directly. The id is an
        ' Integer.
        objED = objBD.BuscaCredenciado(nroIntFiscalizacao)

        Return objED
    End Function

    ''' <summary>
    ''' Função que retorna objeto com dados de uma lista de responsáveis
    ''' </summary>
    ''' <param name="nroIntFiscalizacao">Número interno de identificação da fiscalização</param>
    ''' <returns>List do tipo responsaveis(List(Of DadosCredenciadoED))</returns>
    ''' <remarks></remarks>
    Public Function ListaResponsaveis(ByVal nroIntFiscalizacao As Integer) As List(Of DadosCredenciadoED)
        'Instancia objeto para acesso aos dados
        Dim objBD As New DadosCredenciadoBD
        Dim listaResp As New List(Of DadosCredenciadoED)

        Try
            ' The empty list above is replaced by the BD result, or the exception propagates.
            listaResp = objBD.ListaResponsaveis(nroIntFiscalizacao)
        Catch ex As Exception
            'Lança o erro para próxima camada
            Throw ex
        End Try
        Return listaResp
    End Function

    ''' <summary>
    ''' Lists the accredited entities and fills in codigoCredenciado for each one from its
    ''' inspection.
    ''' </summary>
    Public Function ListaCredenciados() As List(Of DadosCredenciadoED)
        'Instancia objeto para acesso aos dados
        Dim objBD As New DadosCredenciadoBD
        Dim listaCred As New List(Of DadosCredenciadoED)

        Try
            listaCred = objBD.ListaCredenciados()

            ' Each entity costs one extra ConsultaFiscalizacao call, so the number of calls
            ' grows with the size of the list.
            For Each credenciado As DadosCredenciadoED In listaCred
                Try
                    Dim fiscalizacao As New FiscalizacaoED()
                    Dim fiscalizacaoRN As New FiscalizacaoRN()

                    fiscalizacao = fiscalizacaoRN.ConsultaFiscalizacao(credenciado.NroIntFiscalizacao)
                    ' When TpProfisKgid206 is Nothing, the code is built as "client code -
                    ' trade name". For example, client 123 with trade name ABC gives "123 -
                    ' ABC".
                    If IsNothing(fiscalizacao.TpProfisKgid206) Then
                        credenciado.codigoCredenciado = fiscalizacao.CodClienteKgid200 & " - " & credenciado.NomeFantasia
                    Else
                        ' When TpProfisKgid206 is set but TpCredenKgid213 is Nothing, the
                        ' plain name is used. When both are set, codigoCredenciado keeps the
                        ' value it came with from the BD.
                        If IsNothing(fiscalizacao.TpCredenKgid213) Then
                            credenciado.codigoCredenciado = credenciado.Nome
                        End If
                    End If
                Catch ex As Exception
                    ' An error on any one entity aborts the whole listing. No partial list is
                    ' returned.
                    Throw ex
                End Try
            Next
        Catch ex As Exception
            'Lança o erro para próxima camada
            Throw ex
        End Try

        Return listaCred
    End Function


    ''' <summary>
    ''' Função que irá retornar o próximo número inteiro para inserção de um novo registro
    ''' </summary>
    ''' <returns>int</returns>
    ''' <remarks></remarks>
    Public Function ObtemProxNroInt() As Integer
        ObtemProxNroInt = 0
        Dim objBD As New DadosCredenciadoBD

        Try
            ' The next number is the BD value plus 1; for example, 41 gives 42. The 0 preset
            ' is never returned on error, because the exception propagates.
            ObtemProxNroInt = objBD.ObtemProxNroInt()
            ObtemProxNroInt = ObtemProxNroInt + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Limpa todos os registro da tabela 
    ''' </summary>
    ''' <param name="conn">Conexão com o BD</param>
    ''' <param name="transaction">Conteúdo da transação</param>
    ''' <returns>Confirmação de que a base foi limpa</returns>
    ''' <remarks></remarks>
    Public Function LimpaBaseDadosCredenciado(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela KGID242
        Dim objBD As New DadosCredenciadoBD

        'Retorna confirmação da limpeza na base
        Try
            ' The clearing runs inside the caller's transaction, and commit or rollback stays
            ' with the caller.
            Return objBD.LimpaBaseDadosCredenciado(conn, transaction)
        Catch ex As Exception
            Throw ex

        End Try
    End Function

    ''' <summary>
    ''' Função responsável por limpar um registro da tabela na base de dados
    ''' </summary>
    ''' <param name="nroIntFiscaliz">Dados de Credenciado</param>
    ''' <returns>Valor boleano representado se o registro foi apagado com sucesso</returns>
    ''' <remarks></remarks>
    Public Function LimpaRegistroDadosCredenciado(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection,
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New DadosCredenciadoBD

        Try
            ' The id is an Integer, passed through with the caller's connection and
            ' transaction.
            Return objBD.LimpaRegistroDadosCredenciado(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função responsável por verificar se o credenciado informado existe ou não na base de dados
    ''' </summary>
    ''' <param name="nroIntFiscalizacao">Número interno de entender utilizado para verificar se o credenciado existe</param>
    ''' <returns>0 se credenciado não existir ou 1 se já foi cadastrado</returns>
    ''' <remarks></remarks>
    Public Function ConsultaCredenciadoExistente(ByVal nroIntFiscalizacao As Long) As Integer
        ConsultaCredenciadoExistente = 0
        Dim objBD As New DadosCredenciadoBD

        Try
            ' The 0 preset is overwritten by the BD result, or the exception propagates. The
            ' result is whatever the BD returns.
            ConsultaCredenciadoExistente = objBD.ConsultaCredenciadoExistente(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna lista de municípios
    ''' </summary>
    ''' <returns>list do tipo DadosCredenciadoED</returns>
    ''' <remarks></remarks>
    Public Function ListaMunicipios() As List(Of DadosCredenciadoED)
        Dim objBD As New DadosCredenciadoBD

        Try
            Return objBD.ListaMunicipios()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna lista de municípios que possuem regiões de fiscalização de sede
    ''' </summary>
    ''' <returns>list do tipo DadosCredenciadoED</returns>
    ''' <remarks></remarks>
    Public Function ListaMunicipiosSede(ByVal anoRegiao As Integer) As List(Of DadosCredenciadoED)
        Dim objBD As New DadosCredenciadoBD

        Try
            ' anoRegiao is passed as is to the BD query that selects the municipalities with
            ' headquarters inspection regions.
            Return objBD.ListaMunicipiosSede(anoRegiao)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes the single character respPresente for the inspection through the caller's
    ''' transaction. The value is not checked here, and commit or rollback stays with the
    ''' caller.
    ''' </summary>
    Public Function AtualizaCampoResponsavelPresente(ByVal nroIntFisc As Integer, ByVal respPresente As Char, conn As System.Data.OleDb.OleDbConnection, transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim dadosCredenciadoBD As New DadosCredenciadoBD

        Try
            Return dadosCredenciadoBD.AtualizaCampoResponsavelPresente(nroIntFisc, respPresente, conn, transaction)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
