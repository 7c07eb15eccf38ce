Imports TELLEREN.CriterioFiscalizacaoCredenciadoWS
Imports PRCAFLIB

''' <summary>
''' Business wrapper over CriterioFiscCredenBD. It also decides whether findings are light
''' enough to penalize without a repeat-offence notice.
''' </summary>
Public Class CriterioFiscCredenRN

    ''' <summary>
    ''' Função que retorna objeto com dados de um critério de fiscalização de credenciado
    ''' </summary>
    ''' <param name="nroIntCritFiscCreden">Número interno de identificação do critério de fiscalização de Credenciado</param>
    ''' <returns>Objeto do tipo CriterioFiscCredenED</returns>
    ''' <remarks></remarks>
    Public Function Consulta(ByVal nroIntCritFiscCreden As Long) As CriterioFiscCredenED
        Dim objBD As New CriterioFiscCredenBD
        Dim objED As New CriterioFiscCredenED
        Try
            ' An id of 0 skips the query, and a new, empty CriterioFiscCredenED is returned.
            If Not (nroIntCritFiscCreden.Equals(0)) Then
                objED = objBD.Consulta(nroIntCritFiscCreden)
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
    Public Function LimpaBaseCriterioFiscCreden(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                             ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        'Instancia objeto para exclusão na tabela KGID218
        Dim objBD As New CriterioFiscCredenBD

        'Retorna confirmação da limpeza na base
        Try
            ' The clearing runs in the caller's transaction. Commit or rollback is left to the
            ' caller.
            Return objBD.LimpaBaseCriterioFiscCreden(conn, transaction)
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
    Public Function LimpaRegistroCriterioFiscCreden(ByVal nroIntFiscaliz As Integer, ByVal conn As System.Data.OleDb.OleDbConnection, _
                                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim objBD As New CriterioFiscCredenBD

        Try
            ' The id is an Integer here, while Consulta takes a Long.
            Return objBD.LimpaRegistroCriterioFiscCreden(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Função que retorna lista de criterio de fiscalização de Credenciado
    ''' </summary>
    ''' <returns>list do tipo CriterioFiscCredenED</returns>
    ''' <remarks></remarks>
    Public Function Lista() As List(Of CriterioFiscCredenED)
        Dim objBD As New CriterioFiscCredenBD
        Dim list As New List(Of CriterioFiscCredenED)
        Try
            list = objBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Função que retorna se os apontamentos e as pendências possuem naturezas que permitem que sejam geradas as autuações sem a necessidade de um auto de infração de reincidência.
    ''' 
    ''' Importante: Só pode ser utilizado este método se o o perfil da entidade for CREDENCIADO. 
    ''' Pois neste caso os critérios de fiscalização serão incluídos automáticamente para todos 
    ''' os tipos de naturezas de irregularidades, visto que não havia com possibilidade de incluir os critérios de fiscalização de credenciado
    ''' seguindo as regras quando foi criada esta função.
    ''' </summary>
    ''' <param name="listaPendencias">Lista de apontamentos com pendência.</param>
    ''' <param name="listaApontamentos">Lista de apontamentos.</param>
    ''' <param name="nroIntFiscalizacao">Número de identificação da fiscalização pertencente ao apontamento.</param>
    ''' <param name="codGddNaturezaInfr">Código da natureza das irregularidades dos apontamentos.</param>
    ''' <returns>Valor boolean</returns>
    ''' <remarks></remarks>
    Public Function VerificaNatureza(listaPendencias As List(Of DestinoED), listaApontamentos As List(Of DestinoED), nroIntFiscalizacao As Long, codGddNaturezaInfr As Integer) As Boolean
        ' Used only on the path taken when Logado() is False.
        Dim criterioFiscCredenBD As New CriterioFiscCredenBD()
        Dim avaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED
        Dim criterioFiscCrd As CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
        Dim fiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim listaAvaliacoes() As PRCAFLIB.FiscalizacaoWS.avaliacaoED

        Try

            ' When logged in, natures are read through the Fiscalizacao and
            ' CriterioFiscalizacaoCredenciado web services. Otherwise they are read from the
            ' local base through VerificaNaturezaLeve.
            If Logado() Then
                Dim CriterioFiscalizacaoCredenciadoRNIC As New TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
                Dim FiscalizacaoRNC As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient = Nothing
                Try
                ' Session data is set on each client before it is called. FiscalizacaoRNC gets
                ' the same treatment below.
                CCafGen.gSubSetaDadosSessao(CriterioFiscalizacaoCredenciadoRNIC)

                criterioFiscCrd = New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
                FiscalizacaoRNC = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Fiscalizacao"))
                fiscalizacao = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
                avaliacao = New PRCAFLIB.FiscalizacaoWS.avaliacaoED()
                CCafGen.gSubSetaDadosSessao(FiscalizacaoRNC)

                fiscalizacao.nroIntFiscalizacao = nroIntFiscalizacao
                ' Without the Specified flag set to True, the serializer leaves
                ' nroIntFiscalizacao out of the request.
                fiscalizacao.nroIntFiscalizacaoSpecified = True
                ' The evaluations are fetched once per call. Each pending item and each
                ' finding is then matched to them by nroIntAvaliacao.
                listaAvaliacoes = FiscalizacaoRNC.listaAvaliacoes(fiscalizacao)

                ' A nature code above 1 rules out penalizing without a repeat notice. For
                ' example, code 1 passes, while code 2 returns False at once.
                For Each dstApontComPend As DestinoED In listaPendencias
                    For Each avaliacao In listaAvaliacoes
                        If avaliacao.nroIntAvaliacao = dstApontComPend.NroIntAvaliacao Then
                            criterioFiscCrd = New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()

                            criterioFiscCrd.nroIntCritFiscCreden = avaliacao.nroIntCritFiscCreden
                            criterioFiscCrd.nroIntCritFiscCredenSpecified = True

                            ' When consulta returns Nothing, that evaluation is ignored and
                            ' the search moves on to the next one.
                            criterioFiscCrd = CriterioFiscalizacaoCredenciadoRNIC.consulta(criterioFiscCrd)

                            If criterioFiscCrd IsNot Nothing Then
                                If criterioFiscCrd.codGddNaturezaInfr > 1 Then
                                    Return False
                                End If

                                ' Only the first evaluation whose criterion is found is
                                ' checked for a pending item. The findings loop below has no
                                ' Exit For, so it checks every matching evaluation.
                                Exit For
                            End If
                        End If
                    Next
                Next

                For Each dstApont As DestinoED In listaApontamentos
                    'verifica se é igual ao tipo leve
                    For Each avaliacao In listaAvaliacoes
                        If avaliacao.nroIntAvaliacao = dstApont.NroIntAvaliacao Then
                            criterioFiscCrd = New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()

                            criterioFiscCrd.nroIntCritFiscCreden = avaliacao.nroIntCritFiscCreden
                            criterioFiscCrd.nroIntCritFiscCredenSpecified = True

                            criterioFiscCrd = CriterioFiscalizacaoCredenciadoRNIC.consulta(criterioFiscCrd)

                            If criterioFiscCrd IsNot Nothing Then
                                If criterioFiscCrd.codGddNaturezaInfr > 1 Then
                                    Return False
                                End If
                            End If
                        End If
                    Next
                Next

                ' Empty lists, and items that match no evaluation, both lead to True.
                Return True
                Finally
                    FechaCliente(CriterioFiscalizacaoCredenciadoRNIC)
                    FechaCliente(FiscalizacaoRNC)
                End Try
            Else
                'Verifica se os apontamentos e pendências sem código da natureza que permita que seja autuado sem a necessidade de reincidência
                For Each dstApont As DestinoED In listaApontamentos
                    ' Findings are checked before pending items here, the reverse of the
                    ' logged-in order. Since the first non-light nature returns False, the
                    ' result is the same either way.
                    If Not criterioFiscCredenBD.VerificaNaturezaLeve(dstApont.NroIntAvaliacao) Then
                        Return False
                    End If
                Next

                For Each dstPend As DestinoED In listaPendencias
                    If Not criterioFiscCredenBD.VerificaNaturezaLeve(dstPend.NroIntAvaliacao) Then
                        Return False
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try

        ' This point is reached only on the offline path, once every item has passed
        ' VerificaNaturezaLeve.
        Return True
    End Function

End Class
