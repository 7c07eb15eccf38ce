' Gives callers one place to read, list, count, clear and update evaluation records. Nearly every
' method creates a fresh AvaliacaoBD, passes its arguments straight through and returns the data
' layer's result, rethrowing any exception it catches. The update methods turn a False result into
' an exception that carries the failing NroIntAvaliacao, so they return True or throw. The
' clearing methods and one update overload take an OleDb connection and transaction from the
' caller, so several deletions and updates can run as one unit of work.
' ContaAvaliacoesDaFiscalizacao alone chooses between a web service call and the local data layer,
' depending on Logado().
Imports PRCAFLIB
Public Class AvaliacaoRN

    ''' <summary>
    ''' Looks up the evaluation of one inspected item by its internal number and returns whatever
    ''' AvaliacaoBD.ConsultaAvaliacao returns.
    ''' </summary>
    Public Function ConsultaAvaliacao(ByVal nroIntItemFiscalizado As Long) As AvaliacaoED
        Dim bd As New AvaliacaoBD
        Dim avaliacaoED As New AvaliacaoED
        Try
            avaliacaoED = bd.ConsultaAvaliacao(nroIntItemFiscalizado)
        Catch ex As Exception
            Throw ex
        End Try
        Return avaliacaoED
    End Function

    ''' <summary>
    ''' Returns the data layer's list of evaluations for one inspected item, unchanged.
    ''' </summary>
    Public Function ListaAvaliacao(ByVal nroIntItemFiscalizado As Long) As List(Of AvaliacaoED)
        Dim bd As New AvaliacaoBD
        Dim listaAvaliacaoED As New List(Of AvaliacaoED)
        Try
            listaAvaliacaoED = bd.ListaAvaliacao(nroIntItemFiscalizado)
        Catch ex As Exception
            Throw ex
        End Try
        Return listaAvaliacaoED
    End Function

    ''' <summary>
    ''' The field description and criterion number go to AvaliacaoBD unchanged, so this layer places
    ''' no rules on their values.
    ''' </summary>
    Public Function ListaAvaliacaoSubCriterio(ByVal nroIntItemFiscalizado As Long, ByVal descCampoNroInt As String, ByVal nroIntCritVei As Integer) As List(Of SubCritAssocCritED)
        Dim bd As New AvaliacaoBD
        Dim listaAvaliacaoED As New List(Of SubCritAssocCritED)
        Try
            listaAvaliacaoED = bd.ListaAvaliacaoSubCriterio(nroIntItemFiscalizado, descCampoNroInt, nroIntCritVei)
        Catch ex As Exception
            Throw ex
        End Try
        Return listaAvaliacaoED
    End Function

    ''' <summary>
    ''' Because ed is ByRef, the caller's variable is overwritten with the data layer's result, and
    ''' that same reference is also returned.
    ''' </summary>
    Public Function ListaSubCrit(ByRef ed As SubCritAssocCritED) As SubCritAssocCritED
        Dim bd As New AvaliacaoBD
        Try
            ed = bd.ListaSubCrit(ed)
        Catch ex As Exception
            Throw ex
        End Try
        Return ed
    End Function

    ''' <summary>
    ''' Runs inside the caller's connection and transaction, so committing or rolling back the
    ''' deletion is left to the caller.
    ''' </summary>
    Public Function LimpaBaseAvaliacao(ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim bd As New AvaliacaoBD
        Try
            Return bd.LimpaBaseAvaliacao(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Clears the evaluation records of a single inspection inside the caller's transaction, so it
    ''' can be grouped with other per-inspection deletions.
    ''' </summary>
    Public Function LimpaRegistroAvaliacao(ByVal nroIntFiscaliz As Integer, _
                        ByVal conn As System.Data.OleDb.OleDbConnection, _
                        ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim bd As New AvaliacaoBD
        Try
            Return bd.LimpaRegistroAvaliacao(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the evaluation number that AvaliacaoBD finds for the pair of fixed criterion and
    ''' inspection.
    ''' </summary>
    Public Function ConsultaAvaliacaoCritFiscCreden(ByVal nroIntCriterioFixo As Long, ByVal nroIntFiscalizacao As Integer) As Integer
        Dim bd As New AvaliacaoBD
        Dim nroIntAvaliacao As Integer
        Try
            nroIntAvaliacao = bd.ConsultaAvaliacaoCritFiscCreden(nroIntCriterioFixo, nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return nroIntAvaliacao
    End Function

    ''' <summary>
    ''' Items are updated in list order, and the first failure throws and ends the loop. For
    ''' example, with three items where the second fails, the first stays updated, the exception
    ''' names the second's number and the third is never tried. No transaction is passed here, so
    ''' nothing is rolled back by this method.
    ''' </summary>
    Public Function AtualizaAvaliacao(ByVal listaAvaliacaoED As List(Of AvaliacaoCriterioED)) As Boolean
        Dim bd As New AvaliacaoBD
        Try
            For Each avalED As AvaliacaoCriterioED In listaAvaliacaoED
                If Not bd.AtualizaAvaliacao(avalED.Avaliacao) Then
                    Throw New Exception("Erro ao atualizar CAFAVALIACAO - " & avalED.Avaliacao.NroIntAvaliacao)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Updates a single evaluation and turns a False result from the data layer into an exception
    ''' naming its NroIntAvaliacao.
    ''' </summary>
    Public Function AtualizaAvaliacao(ByVal avaliacaoED As AvaliacaoED) As Boolean
        Dim bd As New AvaliacaoBD
        Try
            If Not bd.AtualizaAvaliacao(avaliacaoED) Then
                Throw New Exception("Erro ao atualizar CAFAVALIACAO - " & avaliacaoED.NroIntAvaliacao)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Works like the list overload of AtualizaAvaliacao, but each sub-criterion association is
    ''' written with AtualizaAvaliacaoSubCrit and the first failure stops the loop.
    ''' </summary>
    Public Function AtualizaAvaliacaoSubCrit(ByVal listaSubCritAssocED As List(Of SubCritAssocCritED)) As Boolean
        Dim bd As New AvaliacaoBD
        Try
            For Each avalED As SubCritAssocCritED In listaSubCritAssocED
                If Not bd.AtualizaAvaliacaoSubCrit(avalED) Then
                    Throw New Exception("Erro ao atualizar CAFAVALIACAO - " & avalED.NroIntAvaliacao)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' This overload writes through the caller's connection and transaction, so a thrown failure
    ''' leaves rollback to the caller.
    ''' </summary>
    Public Function AtualizaAvaliacao(ByVal avaliacaoED As AvaliacaoED, _
                        ByVal conn As System.Data.OleDb.OleDbConnection, _
                        ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim bd As New AvaliacaoBD
        Try
            If Not bd.AtualizaAvaliacao(avaliacaoED, conn, transaction) Then
                Throw New Exception("Erro ao atualizar CAFAVALIACAO - " & avaliacaoED.NroIntAvaliacao)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Método que retorna lista com os numeros internos das avaliações de criterios de credenciar (CAFAVALIACAO) das quais possuem subcriterios
    ''' </summary>
    ''' <param name="nroIntFiscalizacao"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ListaNroIntAvaliacaoCritCredenComSubCrit(ByVal nroIntFiscalizacao As Integer) As List(Of Integer)
        Dim bd As New AvaliacaoBD
        Dim lista As New List(Of Integer)
        Try
            lista = bd.ListaNroIntAvaliacaoCritCredenComSubCrit(nroIntFiscalizacao)
            Return lista
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Counts an inspection's evaluations from the web service when Logado() is true, and from the
    ''' local data layer otherwise. bNaoRepetirCritFisc only reaches the local path, so the online
    ''' count ignores it.
    ''' </summary>
    Public Function ContaAvaliacoesDaFiscalizacao(ByVal nroIntFiscalizacao As Integer, _
                    Optional ByVal bNaoRepetirCritFisc As Boolean = False) As Integer

        Dim nQtdeAval As Integer
        Try

            If Logado() Then
                'Logado
                Dim fiscWC As New FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind(), CCafGen.GetEndpointAddress("Fiscalizacao"))
                CCafGen.gSubSetaDadosSessao(fiscWC)
                Try

                Dim fisED As New FiscalizacaoWS.fiscalizacaoED
                Dim listaAvaliacao() As FiscalizacaoWS.avaliacaoED

                fisED.nroIntFiscalizacao = nroIntFiscalizacao
                ' The Specified flag has to be True, or the serializer leaves nroIntFiscalizacao
                ' out of the request.
                fisED.nroIntFiscalizacaoSpecified = True

                listaAvaliacao = fiscWC.listaAvaliacoes(fisED)
                ' If the service returns Nothing, nQtdeAval keeps its default of 0.
                If Not listaAvaliacao Is Nothing Then
                    nQtdeAval = listaAvaliacao.Length
                End If
                Finally
                    ' The client is closed in Finally, so it is released even when listaAvaliacoes
                    ' throws.
                    FechaCliente(fiscWC)
                End Try
            Else
                'Offline
                Dim bd As New AvaliacaoBD
                Dim ListaAvaliacaoED As New List(Of AvaliacaoED)
                ' Offline, the local list is built with the no-repeat option, and its Count
                ' becomes the result.
                ListaAvaliacaoED = bd.ListaAvaliacaoDaFiscalizacao(nroIntFiscalizacao, bNaoRepetirCritFisc)
                nQtdeAval = ListaAvaliacaoED.Count
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return nQtdeAval

    End Function

End Class
