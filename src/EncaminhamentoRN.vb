' Business rules for encaminhamentos (avisos), with two paths chosen by Logado(). When it returns
' True, avisos come from the Fiscalizacao web service; when it returns False, they come from the
' local EncaminhamentoBD. InativaAvisos marks a credenciado's local avisos as inactive inside the
' caller's transaction. ListaAvisosPorFiscalizacao gathers the active type-1 avisos of the
' fiscalizations returned for the same credenciado. The remaining methods wrap EncaminhamentoBD
' calls, creating a fresh data object each time and passing exceptions to the caller.
Imports System.Data.OleDb
Public Class EncaminhamentoRN

    ''' <summary>
    ''' Does nothing and returns True when Logado() is True, so inactivation only touches the local
    ''' base.
    ''' </summary>
    Public Function InativaAvisos(ByVal fiscalizacaoED As FiscalizacaoED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New EncaminhamentoBD
        Dim oEncaminhamentoED As New EncaminhamentoED
        Dim oHistoricoRN As New HistoricoFiscalizacaoRN
        Dim oListaENCAMINHAMENTOED As New List(Of EncaminhamentoED)
        Dim oListaFiscalizacoes As List(Of Integer)

        Try
            If Not Logado() Then
                If fiscalizacaoED.TpProfisKgid206 = 14 Then
                    oListaFiscalizacoes = oHistoricoRN.BuscaNroFiscalizacoesHistorico(fiscalizacaoED.UfDocIdentKgid205, fiscalizacaoED.DocIdentKgid205)
                Else
                    oListaFiscalizacoes = oHistoricoRN.BuscaNroFiscalizacoesHistorico(fiscalizacaoED.CodClienteKgid200)
                End If
                oListaFiscalizacoes.Add(fiscalizacaoED.NroIntFiscalizacao)
                ' The list is fetched with no connection argument. Only the updates below run on
                ' the caller's connection and transaction, so they commit or roll back with the
                ' caller's other work.
                oListaENCAMINHAMENTOED = oBD.ListaAvisosCredenciado(fiscalizacaoED)

                ' A Nothing list means there is nothing to inactivate, and the method still
                ' returns True.
                If Not oListaENCAMINHAMENTOED Is Nothing Then

                    For Each oEncaminhamentoED In oListaENCAMINHAMENTOED
                        oEncaminhamentoED.tpSituacao = Geral.Situacao.Inativo

                        ' The first failed update stops the loop with an exception naming
                        ' nroIntEncaminhamento. Updates already made in this loop stay pending in
                        ' the transaction for the caller to roll back.
                        If Not oBD.AtualizaEncaminhamento(oEncaminhamentoED, conn, transaction) Then
                            Throw New Exception("Erro ao inativar aviso. CAFENCAMINHAMENTO - " & oEncaminhamentoED.nroIntEncaminhamento)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Throw (ex)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Converts a False from the data layer into an Exception naming nroIntEncaminhamento, so
    ''' success always returns True.
    ''' </summary>
    Public Function AtualizaEncaminhamento(ByVal encaminhamentoED As EncaminhamentoED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New EncaminhamentoBD

        Try
            If Not oBD.AtualizaEncaminhamento(encaminhamentoED, conn, transaction) Then
                Throw New Exception("Erro ao atualizar CAFENCAMINHAMENTO - " & encaminhamentoED.nroIntEncaminhamento.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    Public Function IncluirEncaminhamento(ByVal encaminhamentoED As EncaminhamentoED) As Boolean
        Dim oBD As New EncaminhamentoBD

        Try
            If Not oBD.IncluirEncaminhamento(encaminhamentoED) Then
                Throw New Exception("Erro ao incluir CAFENCAMINHAMENTO - " & encaminhamentoED.nroIntEncaminhamento.ToString)
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
        Return True
    End Function

    Public Function BuscaEncaminhamentos(ByVal nroIntFiscalizacao As Long) As List(Of EncaminhamentoED)
        Dim oBD As New EncaminhamentoBD
        Dim lista As New List(Of EncaminhamentoED)
        Try
            lista = oBD.BuscaEncaminhamentos(nroIntFiscalizacao)
        Catch ex As Exception
            Throw (ex)
        End Try
        Return lista
    End Function

    ''' <summary>
    ''' On the logged-in path the result is an empty list, never Nothing, when the service finds no
    ''' avisos. The offline path returns whatever ListaAvisosCredenciado gives.
    ''' </summary>
    Public Function ListaAvisosPorFiscalizacao(ByVal NroIntFiscalizacao As Integer) As List(Of EncaminhamentoED)
        Dim listaEncaminhamento As New List(Of EncaminhamentoED)

        If Logado() Then
            Dim oListaFiscalizacoesWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED()
            Dim oFiscalizacaoWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
            Try
                Dim oFiscalizacaoBusca As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                Dim oPropriedadesLista As New PRCAFLIB.FiscalizacaoWS.propriedadesLista
                ' The client is built from the shared binding and the endpoint registered as
                ' Fiscalizacao, and gSubSetaDadosSessao is applied to it before any service call.
                Dim oFiscalizarService As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind(), GetEndpointAddress("Fiscalizacao"))
                Dim oFiscalizacao As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

                gSubSetaDadosSessao(oFiscalizarService)

                oFiscalizacaoBusca.nroIntFiscalizacao = NroIntFiscalizacao
                ' The Specified flag must be set for the proxy to send the optional
                ' nroIntFiscalizacao value; without it the search key would be left out.
                oFiscalizacaoBusca.nroIntFiscalizacaoSpecified = True
                oFiscalizacaoBusca = oFiscalizarService.consulta(oFiscalizacaoBusca)

                ' The search filter copies only the credenciado's identity: the client code when a
                ' credenciadoED is attached, otherwise the document number and its UF when a
                ' professional is attached. With neither, the filter stays empty.
                If Not oFiscalizacaoBusca.credenciadoED Is Nothing Then
                    oFiscalizacao.codClienteKgid200 = oFiscalizacaoBusca.codClienteKgid200
                ElseIf Not oFiscalizacaoBusca.credenciadoProfissionalED Is Nothing Then
                    oFiscalizacao.docIdentKgid205 = oFiscalizacaoBusca.docIdentKgid205
                    oFiscalizacao.ufDocIdentKgid205 = oFiscalizacaoBusca.ufDocIdentKgid205
                End If

                oListaFiscalizacoesWS = oFiscalizarService.pesquisaFiscalizacaoComAviso(oFiscalizacao, oPropriedadesLista)

                If Not oListaFiscalizacoesWS Is Nothing Then

                    For Each oFiscalizacaoWS In oListaFiscalizacoesWS
                        If Not oFiscalizacaoWS.encaminhamentos Is Nothing Then
                            For Each oEncaminhamentoWS As PRCAFLIB.FiscalizacaoWS.encaminhamentoED In oFiscalizacaoWS.encaminhamentos
                                'Somente Apontamento 1 e Status 1
                                If oEncaminhamentoWS.codGddTipoEncaminhamento = 1 And oEncaminhamentoWS.tpSituacao = Geral.Situacao.Ativo Then
                                    ' Web-service items are copied field by field into local
                                    ' EncaminhamentoED objects, so callers get the same type on
                                    ' both paths.
                                    Dim oEncaminhamento As New EncaminhamentoED
                                    oEncaminhamento.codGddTipoEncamin = oEncaminhamentoWS.codGddTipoEncaminhamento
                                    oEncaminhamento.nroIntEncaminhamento = oEncaminhamentoWS.nroIntEncaminhamento
                                    oEncaminhamento.nroIntFiscalizacao = oEncaminhamentoWS.nroIntFiscalizacao
                                    oEncaminhamento.nroIntObsEncamin = oEncaminhamentoWS.nroIntObsEncaminhamento
                                    oEncaminhamento.tpSituacao = oEncaminhamentoWS.tpSituacao
                                    listaEncaminhamento.Add(oEncaminhamento)
                                End If
                            Next
                        End If
                    Next
                End If

            Catch ex As Exception
                Throw (ex)
            End Try

        Else
            Try
                Dim oBD As New EncaminhamentoBD
                Dim oEncaminhamentoED As New EncaminhamentoED
                Dim oHistoricoRN As New HistoricoFiscalizacaoRN
                Dim oFiscalizacaoRN As New FiscalizacaoRN
                Dim oFiscalizacaoED As New FiscalizacaoED
                Dim oListaFiscalizacoes As List(Of Integer)

                ' Offline path: loads the fiscalization locally and lets EncaminhamentoBD select
                ' the credenciado's avisos, with no type or situation filter applied here.
                oFiscalizacaoED = oFiscalizacaoRN.ConsultaFiscalizacao(NroIntFiscalizacao)

                listaEncaminhamento = oBD.ListaAvisosCredenciado(oFiscalizacaoED)


            Catch ex As Exception
                Throw (ex)
            End Try
        End If

        Return listaEncaminhamento
    End Function
    ''' <summary>
    ''' Cleanup for one fiscalization number, returning the data layer's Boolean unchanged within
    ''' the caller's transaction.
    ''' </summary>
    Public Function LimpaRegistroEncaminhamento(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New EncaminhamentoBD

        Try
            Return oBD.LimpaRegistroEncaminhamento(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    Public Function LimpaBaseEncaminhamento(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim oBD As New EncaminhamentoBD

        Try
            Return oBD.LimpaBaseEncaminhamento(conn, transaction)
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns one more than EncaminhamentoBD.ObtemProxNroInt: a data-layer value of 7 gives 8.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim oBD As New EncaminhamentoBD
        Dim proxNroInt As Integer = 0
        Try
            proxNroInt = oBD.ObtemProxNroInt
            proxNroInt += 1
        Catch ex As Exception
            Throw (ex)
        End Try
        Return proxNroInt
    End Function

End Class
