' Records the cancellation of an inspection, together with a reason number and a description, and
' reads or clears those cancellation records. Inclui takes two paths depending on Logado(): online
' it only records the cancellation, while offline it first marks the inspection itself as
' cancelled in FiscalizacaoBD. Each False result becomes an exception naming the inspection, and
' the clearing methods run inside the caller's connection and transaction.
Imports PRCAFLIB
Public Class CancelamentoFiscalizacaoRN

    Public Function Inclui(ByVal nroIntFiscalizacao As Long, ByVal nroIntMotCancFiscaliz As Long, _
                           ByVal sDescricao As String) As Boolean
        Dim bdFisc As New FiscalizacaoBD
        Dim cancelamentoBD As New CancelamentoFiscalizacaoBD
        Try
            ' Online, only the cancellation record is written, with no separate call to mark the
            ' inspection as cancelled.
            If Logado() Then
                'se logado faz a chamada no WS
                If Not cancelamentoBD.Inclui(nroIntFiscalizacao, nroIntMotCancFiscaliz, sDescricao) Then
                    Throw New Exception("Erro ao incluir cancelamento CAFCANCELFISC - " & nroIntFiscalizacao.ToString)
                End If
            Else
                ' Offline, the inspection is marked as cancelled before the record is written, so
                ' a failure here means no record is created. If the later insert fails, the mark
                ' stays, because this method uses no transaction.
                If Not bdFisc.CancelarFiscalizacao(nroIntFiscalizacao) Then
                    Throw New Exception("Erro ao cancelar CAFFISCALIZACAO - " & nroIntFiscalizacao.ToString)
                End If
                If Not cancelamentoBD.Inclui(nroIntFiscalizacao, nroIntMotCancFiscaliz, sDescricao) Then
                    Throw New Exception("Erro ao incluir cancelamento CAFCANCELFISC - " & nroIntFiscalizacao.ToString)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns whatever CancelamentoFiscalizacaoBD.Consulta yields for the inspection.
    ''' </summary>
    Public Function Consulta(ByVal nroIntFiscalizacao As Long) As CancelamentoFiscalizacaoED
        Dim bd As New CancelamentoFiscalizacaoBD
        Dim ed As New CancelamentoFiscalizacaoED
        Try
            ed = bd.Consulta(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return ed
    End Function

    ''' <summary>
    ''' Deletes through the caller's transaction, so committing the cleanup is left to the caller.
    ''' </summary>
    Public Function LimpaBaseCancelamentoFiscalizacao(ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim bd As New CancelamentoFiscalizacaoBD
        Try
            Return bd.LimpaBaseCancelamentoFiscalizacao(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Removes the cancellation data of one inspection inside the caller's transaction, alongside
    ''' the other per-inspection deletions.
    ''' </summary>
    Public Function LimpaRegistroCancelamentoFiscalizacao(ByVal nroIntFiscaliz As Integer, _
                        ByVal conn As System.Data.OleDb.OleDbConnection, _
                        ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim bd As New CancelamentoFiscalizacaoBD
        Try
            Return bd.LimpaRegistroCancelamentoFiscalizacao(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
