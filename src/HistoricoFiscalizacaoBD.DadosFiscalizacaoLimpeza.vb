' Reads and deletes rows of the CAFHISTORICOFISCALIZ table, which holds the fiscalization history.
' BuscaDadosFiscalizacao builds one SELECT and runs it in one of two ways. When Logado() is true
' it goes through the pMDB recordset. Otherwise it opens its own OleDb connection from
' GetStringConexao. Either way it copies the first row into a HistoricoFiscalizacaoED. The two
' delete functions run on the connection and transaction the caller passes in, so the caller
' decides when to commit or roll back. BuscaCodFiscalizacaoFormatado always opens a fresh
' connection of its own, whatever Logado() returns.
Imports System.Data.OleDb
Imports PRCAFLIB.CAFLib
Imports PRCAFLIB

Partial Public Class HistoricoFiscalizacaoBD

    ''' <summary>
    ''' Returns a HistoricoFiscalizacaoED for the first row matching the document UF, the document
    ''' number and the fiscalization number, counting only rows whose dthDownload is set. If no row
    ''' matches, the caller gets a new, unfilled object rather than Nothing, so callers must check
    ''' its fields to see whether anything was found.
    ''' </summary>
    Function BuscaDadosFiscalizacao(ufDocIdentKgid205 As String, docIdentKgid205 As String, nroIntFiscaliz As Integer) As HistoricoFiscalizacaoED
        Dim historicoOut As New HistoricoFiscalizacaoED
        ' The two string keys are embedded in quotes with every single quote doubled, so a value
        ' like O'Brien is sent as 'O''Brien'. The Integer is concatenated bare, so 42 becomes
        ' "nroIntFiscalizacao = 42". The dthDownload filter keeps rows that have not been
        ' downloaded out of the result.
        Dim sql As String = "SELECT * FROM CAFHISTORICOFISCALIZ WHERE " & _
                                " ufDocIdentKgid205 = '" & Replace(ufDocIdentKgid205, "'", "''") & "'" & _
                                " AND docIdentKgid205 = '" & Replace(docIdentKgid205, "'", "''") & "'" & _
                                " AND nroIntFiscalizacao = " & nroIntFiscaliz & _
                                " AND dthDownload is not null "

        ' The same sql string feeds both branches, and each branch repeats the same
        ' column-to-property mapping. A change to the columns read has to be made in both places,
        ' or the two paths will fill different fields.
        If Logado() Then
            Dim rsDados As PRD1LibC.PRRecordSet
            Try
                ' Only the current row is read after opening, so when several rows match, just one
                ' is used. The query has no ORDER BY, so it does not fix which row that is.
                rsDados = pMDB.OpenPRRecordSet(sql, PRD1LibC.prTipoPRRecordset.prOpenDynamic)
                If Not rsDados.EOF Then
                    ' Each column is copied only when it is not DBNull. A null column leaves that
                    ' property at whatever value a new HistoricoFiscalizacaoED holds, instead of
                    ' raising a cast error on assignment.
                    If (rsDados.Fields("nroIntHistoricoFisc").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntHistoricoFisc = rsDados.Fields("nroIntHistoricoFisc").Value
                    End If
                    If (rsDados.Fields("descricao").Value IsNot DBNull.Value) Then
                        historicoOut.Descricao = rsDados.Fields("descricao").Value
                    End If
                    If (rsDados.Fields("codGddTipoDestino").Value IsNot DBNull.Value) Then
                        historicoOut.CodGddTipoDestino = rsDados.Fields("codGddTipoDestino").Value
                    End If
                    If (rsDados.Fields("codClienteKgid200").Value IsNot DBNull.Value) Then
                        historicoOut.CodClienteKgid200 = rsDados.Fields("codClienteKgid200").Value
                    End If
                    If (rsDados.Fields("docIdentKgid205").Value IsNot DBNull.Value) Then
                        historicoOut.DocIdentKgid205 = rsDados.Fields("docIdentKgid205").Value
                    End If
                    If (rsDados.Fields("ufDocIdentKgid205").Value IsNot DBNull.Value) Then
                        historicoOut.UfDocIdentKgid205 = rsDados.Fields("ufDocIdentKgid205").Value
                    End If
                    If (rsDados.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntFiscalizacao = rsDados.Fields("nroIntFiscalizacao").Value
                    End If
                    If (rsDados.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value) Then
                        ' Some column names differ from the property names they fill, for example
                        ' nroIntGrupoFiscaliz into NroIntGrupoFiscalizado. Keep the column string
                        ' as the table spells it.
                        historicoOut.NroIntGrupoFiscalizado = rsDados.Fields("nroIntGrupoFiscaliz").Value
                    End If
                    If (rsDados.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntItemFiscalizado = rsDados.Fields("nroIntItemFiscaliz").Value
                    End If
                    If (rsDados.Fields("nroIntAvaliacao").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntAvaliacao = rsDados.Fields("nroIntAvaliacao").Value
                    End If
                    If (rsDados.Fields("dthDownload").Value IsNot DBNull.Value) Then
                        historicoOut.DthDownload = rsDados.Fields("dthDownload").Value
                    End If
                    If (rsDados.Fields("anoCodFisc").Value IsNot DBNull.Value) Then
                        historicoOut.AnoCodFisc = rsDados.Fields("anoCodFisc").Value
                    End If
                    If (rsDados.Fields("seqCodFisc").Value IsNot DBNull.Value) Then
                        historicoOut.SeqCodFisc = rsDados.Fields("seqCodFisc").Value
                    End If
                    If (rsDados.Fields("dthAbertura").Value IsNot DBNull.Value) Then
                        historicoOut.DthAbertura = rsDados.Fields("dthAbertura").Value
                    End If
                    If (rsDados.Fields("codGddTpFiscalizacao").Value IsNot DBNull.Value) Then
                        historicoOut.CodGddTpFiscalizacao = rsDados.Fields("codGddTpFiscalizacao").Value
                    End If
                    If (rsDados.Fields("dthLimitePendencia").Value IsNot DBNull.Value) Then
                        historicoOut.DthLimitePendencia = rsDados.Fields("dthLimitePendencia").Value
                    End If
                    If (rsDados.Fields("descricaoNomeGrupo").Value IsNot DBNull.Value) Then
                        historicoOut.DescricaoNomeGrupo = rsDados.Fields("descricaoNomeGrupo").Value
                    End If
                    If (rsDados.Fields("descricaoItemFisc").Value IsNot DBNull.Value) Then
                        historicoOut.DescricaoItemFisc = rsDados.Fields("descricaoItemFisc").Value
                    End If
                    If (rsDados.Fields("descricaoAvaliacao").Value IsNot DBNull.Value) Then
                        historicoOut.DescricaoAvaliacao = rsDados.Fields("descricaoAvaliacao").Value
                    End If
                    If (rsDados.Fields("descricaoCriterio").Value IsNot DBNull.Value) Then
                        historicoOut.DescricaoCriterio = rsDados.Fields("descricaoCriterio").Value
                    End If
                    If (rsDados.Fields("seqCodApresentacao").Value IsNot DBNull.Value) Then
                        historicoOut.SeqCodApresentacao = rsDados.Fields("seqCodApresentacao").Value
                    End If
                    If (rsDados.Fields("nroIntCritFiscCreden").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscCreden = rsDados.Fields("nroIntCritFiscCreden").Value
                    End If
                    If (rsDados.Fields("nroIntCritFiscHab").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscHab = rsDados.Fields("nroIntCritFiscHab").Value
                    End If
                    If (rsDados.Fields("nroIntCritFiscVei").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscVei = rsDados.Fields("nroIntCritFiscVei").Value
                    End If
                    If (rsDados.Fields("nroIntCritFiscDenun").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscDenun = rsDados.Fields("nroIntCritFiscDenun").Value
                    End If
                    If (rsDados.Fields("nroIntCritFiscCrd").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscCrd = rsDados.Fields("nroIntCritFiscCrd").Value
                    End If
                    If (rsDados.Fields("nroIntCritFiscFPT").Value IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscFPT = rsDados.Fields("nroIntCritFiscFPT").Value
                    End If
                    If (rsDados.Fields("dthEncerramento").Value IsNot DBNull.Value) Then
                        historicoOut.dthEncerramento = rsDados.Fields("dthEncerramento").Value
                    End If

                    ' The column CodGddTpExpediente feeds the property CodGddTipoExpediente. The
                    ' other branch uses the same pairing.
                    If (rsDados.Fields("CodGddTpExpediente").Value IsNot DBNull.Value) Then
                        historicoOut.CodGddTipoExpediente = rsDados.Fields("CodGddTpExpediente").Value
                    End If

                    If (rsDados.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value) Then
                        historicoOut.NroProcessoKvin80Crva = rsDados.Fields("nroProcKvin80Crva").Value
                    End If
                    If (rsDados.Fields("nroAutorizKvin245Fpt").Value IsNot DBNull.Value) Then
                        historicoOut.NroAutorizaKvin245FPT = rsDados.Fields("nroAutorizKvin245Fpt").Value
                    End If
                    If (rsDados.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value) Then
                        historicoOut.FormRenachKgid161Cfc = rsDados.Fields("formRenachKgid161Cfc").Value
                    End If
                    If (rsDados.Fields("nroProcessoFpt").Value IsNot DBNull.Value) Then
                        historicoOut.NroProcessoFPT = rsDados.Fields("nroProcessoFpt").Value
                    End If
                    If (rsDados.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value) Then
                        historicoOut.NsuKcrd100Crd = rsDados.Fields("nsuKcrd100Crd").Value
                    End If

                End If
                ' Returning from inside Try still runs the Finally block, so the recordset is
                ' closed after the object is handed back.
                Return historicoOut

            Catch ex As Exception
                ' Any failure in opening or reading is passed on to the caller. The Finally block
                ' still closes the recordset first.
                Throw ex
            Finally
                ' rsDados is still Nothing if OpenPRRecordSet itself threw, so the guard avoids
                ' calling CloseRSet on a recordset that was never opened.
                If rsDados IsNot Nothing Then rsDados.CloseRSet()
            End Try
        Else
            ' This branch runs when Logado() is false. It creates a connection just for this call
            ' and closes it in Finally.
            Dim cn As New OleDbConnection
            Dim cm As New OleDbCommand
            Dim dr As OleDbDataReader = Nothing
            Try
                cn.ConnectionString = GetStringConexao()
                cm.CommandText = sql
                cn.Open()
                cm.Connection = cn
                ' As in the recordset branch, only the first row returned by Read is used, and a
                ' False from Read leaves historicoOut empty.
                dr = cm.ExecuteReader()
                If dr.Read() Then
                    If (dr("nroIntHistoricoFisc") IsNot DBNull.Value) Then
                        historicoOut.NroIntHistoricoFisc = dr("nroIntHistoricoFisc")
                    End If
                    If (dr("descricao") IsNot DBNull.Value) Then
                        historicoOut.Descricao = dr("descricao")
                    End If
                    If (dr("codGddTipoDestino") IsNot DBNull.Value) Then
                        historicoOut.CodGddTipoDestino = dr("codGddTipoDestino")
                    End If
                    If (dr("codClienteKgid200") IsNot DBNull.Value) Then
                        historicoOut.CodClienteKgid200 = dr("codClienteKgid200")
                    End If
                    If (dr("docIdentKgid205") IsNot DBNull.Value) Then
                        historicoOut.DocIdentKgid205 = dr("docIdentKgid205")
                    End If
                    If (dr("ufDocIdentKgid205") IsNot DBNull.Value) Then
                        historicoOut.UfDocIdentKgid205 = dr("ufDocIdentKgid205")
                    End If
                    If (dr("nroIntFiscalizacao") IsNot DBNull.Value) Then
                        historicoOut.NroIntFiscalizacao = dr("nroIntFiscalizacao")
                    End If
                    If (dr("nroIntGrupoFiscaliz") IsNot DBNull.Value) Then
                        historicoOut.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    End If
                    If (dr("nroIntItemFiscaliz") IsNot DBNull.Value) Then
                        historicoOut.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                    End If
                    If (dr("nroIntAvaliacao") IsNot DBNull.Value) Then
                        historicoOut.NroIntAvaliacao = dr("nroIntAvaliacao")
                    End If
                    If (dr("dthDownload") IsNot DBNull.Value) Then
                        historicoOut.DthDownload = dr("dthDownload")
                    End If
                    If (dr("anoCodFisc") IsNot DBNull.Value) Then
                        historicoOut.AnoCodFisc = dr("anoCodFisc")
                    End If
                    If (dr("seqCodFisc") IsNot DBNull.Value) Then
                        historicoOut.SeqCodFisc = dr("seqCodFisc")
                    End If
                    If (dr("dthAbertura") IsNot DBNull.Value) Then
                        historicoOut.DthAbertura = dr("dthAbertura")
                    End If
                    If (dr("codGddTpFiscalizacao") IsNot DBNull.Value) Then
                        historicoOut.CodGddTpFiscalizacao = dr("codGddTpFiscalizacao")
                    End If
                    If (dr("dthLimitePendencia") IsNot DBNull.Value) Then
                        historicoOut.DthLimitePendencia = dr("dthLimitePendencia")
                    End If
                    If (dr("descricaoNomeGrupo") IsNot DBNull.Value) Then
                        historicoOut.DescricaoNomeGrupo = dr("descricaoNomeGrupo")
                    End If
                    If (dr("descricaoItemFisc") IsNot DBNull.Value) Then
                        historicoOut.DescricaoItemFisc = dr("descricaoItemFisc")
                    End If
                    If (dr("descricaoAvaliacao") IsNot DBNull.Value) Then
                        historicoOut.DescricaoAvaliacao = dr("descricaoAvaliacao")
                    End If
                    If (dr("descricaoCriterio") IsNot DBNull.Value) Then
                        historicoOut.DescricaoCriterio = dr("descricaoCriterio")
                    End If
                    If (dr("seqCodApresentacao") IsNot DBNull.Value) Then
                        historicoOut.SeqCodApresentacao = dr("seqCodApresentacao")
                    End If
                    If (dr("nroIntCritFiscCreden") IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")
                    End If
                    If (dr("nroIntCritFiscHab") IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscHab = dr("nroIntCritFiscHab")
                    End If
                    If (dr("nroIntCritFiscVei") IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscVei = dr("nroIntCritFiscVei")
                    End If
                    If (dr("nroIntCritFiscDenun") IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
                    End If
                    If (dr("nroIntCritFiscCrd") IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscCrd = dr("nroIntCritFiscCrd")
                    End If
                    If (dr("nroIntCritFiscFPT") IsNot DBNull.Value) Then
                        historicoOut.NroIntCritFiscFPT = dr("nroIntCritFiscFPT")
                    End If
                    If (dr("dthEncerramento") IsNot DBNull.Value) Then
                        historicoOut.dthEncerramento = dr("dthEncerramento")
                    End If
                    If (dr("CodGddTpExpediente") IsNot DBNull.Value) Then
                        historicoOut.CodGddTipoExpediente = dr("CodGddTpExpediente")
                    End If
                    If (dr("nroProcKvin80Crva") IsNot DBNull.Value) Then
                        historicoOut.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    End If
                    If (dr("nroAutorizKvin245Fpt") IsNot DBNull.Value) Then
                        historicoOut.NroAutorizaKvin245FPT = dr("nroAutorizKvin245Fpt")
                    End If
                    If (dr("formRenachKgid161Cfc") IsNot DBNull.Value) Then
                        historicoOut.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    End If
                    If (dr("nroProcessoFpt") IsNot DBNull.Value) Then
                        historicoOut.NroProcessoFPT = dr("nroProcessoFpt")
                    End If
                    If (dr("nsuKcrd100Crd") IsNot DBNull.Value) Then
                        historicoOut.NsuKcrd100Crd = dr("nsuKcrd100Crd")
                    End If

                End If
                Return historicoOut

            Catch ex As Exception
                Throw ex
            Finally
                ' The reader is closed before the connection. dr stays Nothing if the connection
                ' failed before ExecuteReader ran, hence the check.
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                cn.Close()
            End Try
        End If

    End Function

    ''' <summary>
    ''' Deletes every row of the history table inside the caller's transaction. It neither opens nor
    ''' closes conn, so the caller must have opened it and the transaction must belong to it. The
    ''' deletion only becomes permanent when the caller commits. The function returns True on
    ''' success and rethrows on failure, so it never returns False.
    ''' </summary>
    Public Function LimpaBaseHistoricoFiscalizacao(conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim cmd As OleDbCommand
        Dim drFiscaliz As OleDbDataReader = Nothing
        Dim sql As String

        ' There is no WHERE clause, so the whole table is emptied regardless of fiscalization or
        ' document.
        sql = " DELETE  * FROM cafhistoricofiscaliz"

        Try

            ' Passing the transaction here ties the command to it. An OleDb command on a
            ' connection that has an open transaction must be enlisted in that transaction to run.
            cmd = New OleDbCommand(sql, conn, transaction)
            ' The DELETE is sent through ExecuteReader, and the reader it returns is closed in
            ' Finally. That frees the connection for the next command the caller issues within the
            ' same transaction.
            drFiscaliz = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If drFiscaliz IsNot Nothing Then
                drFiscaliz.Close()
            End If
        End Try

        ' This line is reached only when no exception was raised above.
        Return True

    End Function

    ''' <summary>
    ''' Deletes all history rows for one fiscalization number, using the caller's open connection
    ''' and transaction, and returns True or rethrows, just like LimpaBaseHistoricoFiscalizacao.
    ''' </summary>
    Public Function LimpaRegistroHistoricoFiscalizacao(nroIntFiscaliz As Integer, conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim cmd As OleDbCommand
        Dim drFiscaliz As OleDbDataReader = Nothing
        Dim sql As String

        ' Unlike the read in BuscaDadosFiscalizacao, this filter ignores the document keys and
        ' dthDownload. A call with 42 removes every row whose nroIntFiscalizacao is 42, whether or
        ' not it was downloaded.
        sql = " DELETE  * FROM cafhistoricofiscaliz WHERE nroIntFiscalizacao = " & nroIntFiscaliz

        Try

            cmd = New OleDbCommand(sql, conn, transaction)
            ' As above, the reader is only a way to execute the statement, and it is closed in
            ' Finally so the shared connection can be reused.
            drFiscaliz = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If drFiscaliz IsNot Nothing Then
                drFiscaliz.Close()
            End If
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns the seqCodApresentacao value stored for a fiscalization number. It yields an empty
    ''' string when no row exists and Nothing when the first row holds DBNull, because
    ''' codFiscalizacao is never given a value in that case. Callers that test only for "" will not
    ''' catch the Nothing result.
    ''' </summary>
    Function BuscaCodFiscalizacaoFormatado(nroIntFiscalizacao As Integer) As String

        Dim reader As OleDbDataReader = Nothing
        Dim codFiscalizacao As String

        ' DISTINCT collapses repeated values across the history rows of one fiscalization. If more
        ' than one distinct value exists, only the first one read is returned, and with no ORDER
        ' BY the query does not fix which one that is.
        Dim sqlFiscaliz As String = "SELECT DISTINCT seqCodApresentacao FROM CAFHISTORICOFISCALIZ WHERE nroIntFiscalizacao = " & nroIntFiscalizacao

        Dim cnFiscaliz As New OleDbConnection()
        Dim cmdFiscaliz As New OleDbCommand()

        Try
            ' This function uses its own connection string even when Logado() would route
            ' BuscaDadosFiscalizacao through pMDB, so the two lookups can read through different
            ' connections.
            cnFiscaliz.ConnectionString = GetStringConexao
            cmdFiscaliz.CommandText = sqlFiscaliz
            cnFiscaliz.Open()
            cmdFiscaliz.Connection = cnFiscaliz
            reader = cmdFiscaliz.ExecuteReader()
            If reader.Read Then
                If Not reader("seqCodApresentacao") Is DBNull.Value Then
                    codFiscalizacao = reader("seqCodApresentacao")
                End If
            Else
                ' Return from inside Try still runs Finally, so the reader and connection are
                ' closed before the empty string reaches the caller.
                Return ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' reader is Nothing if Open or ExecuteReader threw, so it is closed only when it was
            ' created. The connection is closed in every case.
            If Not reader Is Nothing Then
                reader.Close()
            End If
            cnFiscaliz.Close()
        End Try

        ' This line is reached only when a row was read. It returns the text from
        ' seqCodApresentacao, or Nothing if that column was null.
        Return codFiscalizacao

    End Function

End Class
