' Reads fiscalization history rows from the CAFHISTORICOFISCALIZ table and returns them as lists.
' BuscaHistoricoPorDestino builds one HistoricoFiscalizacaoED per matching row, and
' BuscaNroFiscalizacoesHistorico returns the distinct nroIntFiscalizacao values recorded for one
' client. Each method first builds its query text, then runs it by one of two paths chosen by
' Modulo.Logado: a PRD1LibC recordset opened through pMDB, or a new OleDb connection built from
' Modulo.GetStringConexao. Both paths map the same columns to the same properties, so a change to
' one mapping must be made in the other as well. No state is kept between calls; each call opens
' and closes its own reader.
Imports TELLEREN.CafED

Partial Public Class HistoricoFiscalizacaoBD

    ''' <summary>
    ''' Returns the history rows matching all four arguments, ufDocIdentKgid205, docIdentKgid205,
    ''' nroIntFiscaliz and codGddTipoDestino, one object per row; when nothing matches, the list
    ''' comes back empty rather than Nothing.
    ''' </summary>
    Public Function BuscaHistoricoPorDestino(ByVal ufDocIdentKgid205 As String, _
                                            ByVal docIdentKgid205 As String, _
                                             ByVal nroIntFiscaliz As Integer, _
                                             ByVal codGddTipoDestino As Integer) As List(Of HistoricoFiscalizacaoED)

        ' Created before either branch runs, so the method returns an empty list rather than
        ' Nothing when no row matches.
        Dim historicoList As New List(Of HistoricoFiscalizacaoED)
        Dim SQL As String
        ' Each string filter has its single quotes doubled before it goes inside the quoted
        ' literal, so D'AGUA becomes 'D''AGUA'. The two Integer filters are concatenated as plain
        ' numbers; nroIntFiscaliz 35 gives nroIntFiscalizacao = 35. Rows with a null dthDownload
        ' are excluded. The WHERE clause fixes nroIntFiscalizacao and codGddTipoDestino, so the
        ' first two ORDER BY keys are constant. The effective order is therefore group number,
        ' then item description, then criterion description, then descricao.
        SQL = "SELECT * FROM CAFHISTORICOFISCALIZ WHERE " & _
                " ufDocIdentKgid205 = '" & Replace(ufDocIdentKgid205, "'", "''") & "'" & _
                " AND docIdentKgid205 = '" & Replace(docIdentKgid205, "'", "''") & "'" & _
                " AND nroIntFiscalizacao = " & nroIntFiscaliz & _
                " AND codGddTipoDestino = " & codGddTipoDestino & _
                " AND dthDownload is not null " & _
                " ORDER BY  nroIntFiscalizacao, codGddTipoDestino," + _
                " nroIntGrupoFiscaliz, " + _
                " descricaoItemFisc, descricaoCriterio, descricao "


        ' When Modulo.Logado is true, the query runs through the shared pMDB object; otherwise
        ' this call opens a dedicated OleDb connection. Both paths fill historicoList with
        ' identical mappings.
        If Modulo.Logado Then
            Dim vRSet As PRD1LibC.PRRecordSet
            Try

                ' Opened as prTipoStaticRO; the loop below only reads fields and moves forward.
                vRSet = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prTipoStaticRO)
                While Not vRSet.EOF
                    Dim historico As New HistoricoFiscalizacaoED

                    ' Each column is copied only when it is not DBNull, so a null leaves the
                    ' property at the value HistoricoFiscalizacaoED gives it on construction. The
                    ' non-null Object value is converted implicitly to the property's type.
                    If vRSet.Fields("nroIntHistoricoFisc").Value IsNot DBNull.Value Then
                        historico.NroIntHistoricoFisc = vRSet.Fields("nroIntHistoricoFisc").Value
                    End If
                    If vRSet.Fields("descricao").Value IsNot DBNull.Value Then
                        historico.Descricao = vRSet.Fields("descricao").Value
                    End If
                    If vRSet.Fields("codGddTipoDestino").Value IsNot DBNull.Value Then
                        historico.CodGddTipoDestino = vRSet.Fields("codGddTipoDestino").Value
                    End If
                    If vRSet.Fields("codClienteKgid200").Value IsNot DBNull.Value Then
                        historico.CodClienteKgid200 = vRSet.Fields("codClienteKgid200").Value
                    End If
                    If vRSet.Fields("docIdentKgid205").Value IsNot DBNull.Value Then
                        historico.DocIdentKgid205 = vRSet.Fields("docIdentKgid205").Value
                    End If
                    If vRSet.Fields("ufDocIdentKgid205").Value IsNot DBNull.Value Then
                        historico.UfDocIdentKgid205 = vRSet.Fields("ufDocIdentKgid205").Value
                    End If
                    If vRSet.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value Then
                        historico.NroIntFiscalizacao = vRSet.Fields("nroIntFiscalizacao").Value
                    End If
                    If vRSet.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value Then
                        ' The column and property names differ here. They also differ for
                        ' codGddTpExpediente, nroProcKvin80Crva and nroAutorizKvin245Fpt, and the
                        ' OleDb branch repeats the same pairs.
                        historico.NroIntGrupoFiscalizado = vRSet.Fields("nroIntGrupoFiscaliz").Value
                    End If
                    If vRSet.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value Then
                        historico.NroIntItemFiscalizado = vRSet.Fields("nroIntItemFiscaliz").Value
                    End If
                    If vRSet.Fields("nroIntAvaliacao").Value IsNot DBNull.Value Then
                        historico.NroIntAvaliacao = vRSet.Fields("nroIntAvaliacao").Value
                    End If
                    If vRSet.Fields("dthDownload").Value IsNot DBNull.Value Then
                        historico.DthDownload = vRSet.Fields("dthDownload").Value
                    End If
                    If vRSet.Fields("anoCodFisc").Value IsNot DBNull.Value Then
                        historico.AnoCodFisc = vRSet.Fields("anoCodFisc").Value
                    End If
                    If vRSet.Fields("seqCodFisc").Value IsNot DBNull.Value Then
                        historico.SeqCodFisc = vRSet.Fields("seqCodFisc").Value
                    End If
                    If vRSet.Fields("dthAbertura").Value IsNot DBNull.Value Then
                        historico.DthAbertura = vRSet.Fields("dthAbertura").Value
                    End If
                    If vRSet.Fields("codGddTpFiscalizacao").Value IsNot DBNull.Value Then
                        historico.CodGddTpFiscalizacao = vRSet.Fields("codGddTpFiscalizacao").Value
                    End If

                    If vRSet.Fields("dthLimitePendencia").Value IsNot DBNull.Value Then
                        historico.DthLimitePendencia = vRSet.Fields("dthLimitePendencia").Value
                    End If
                    If vRSet.Fields("descricaoNomeGrupo").Value IsNot DBNull.Value Then
                        historico.DescricaoNomeGrupo = vRSet.Fields("descricaoNomeGrupo").Value
                    End If
                    If vRSet.Fields("descricaoItemFisc").Value IsNot DBNull.Value Then
                        historico.DescricaoItemFisc = vRSet.Fields("descricaoItemFisc").Value
                    End If
                    If vRSet.Fields("descricaoAvaliacao").Value IsNot DBNull.Value Then
                        historico.DescricaoAvaliacao = vRSet.Fields("descricaoAvaliacao").Value
                    End If
                    If vRSet.Fields("descricaoCriterio").Value IsNot DBNull.Value Then
                        historico.DescricaoCriterio = vRSet.Fields("descricaoCriterio").Value
                    End If
                    If vRSet.Fields("seqCodApresentacao").Value IsNot DBNull.Value Then
                        historico.SeqCodApresentacao = vRSet.Fields("seqCodApresentacao").Value
                    End If
                    'CRITERIOS
                    If vRSet.Fields("nroIntCritFiscCreden").Value IsNot DBNull.Value Then
                        historico.NroIntCritFiscCreden = vRSet.Fields("nroIntCritFiscCreden").Value
                    End If
                    If vRSet.Fields("nroIntCritFiscHab").Value IsNot DBNull.Value Then
                        historico.NroIntCritFiscHab = vRSet.Fields("nroIntCritFiscHab").Value
                    End If
                    If vRSet.Fields("nroIntCritFiscVei").Value IsNot DBNull.Value Then
                        historico.NroIntCritFiscVei = vRSet.Fields("nroIntCritFiscVei").Value
                    End If
                    If vRSet.Fields("nroIntCritFiscDenun").Value IsNot DBNull.Value Then
                        historico.NroIntCritFiscDenun = vRSet.Fields("nroIntCritFiscDenun").Value
                    End If
                    If vRSet.Fields("nroIntCritFiscCrd").Value IsNot DBNull.Value Then
                        historico.NroIntCritFiscCrd = vRSet.Fields("nroIntCritFiscCrd").Value
                    End If
                    If vRSet.Fields("nroIntCritFiscFPT").Value IsNot DBNull.Value Then
                        historico.NroIntCritFiscFpt = vRSet.Fields("nroIntCritFiscFPT").Value
                    End If
                    'DADOS DO DOCUMENTO
                    If vRSet.Fields("dthEncerramento").Value IsNot DBNull.Value Then
                        historico.dthEncerramento = vRSet.Fields("dthEncerramento").Value
                    End If
                    If vRSet.Fields("codGddTpExpediente").Value IsNot DBNull.Value Then
                        historico.CodGddTipoExpediente = vRSet.Fields("codGddTpExpediente").Value
                    End If

                    If vRSet.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value Then
                        historico.NroProcessoKvin80Crva = vRSet.Fields("nroProcKvin80Crva").Value
                    End If

                    If vRSet.Fields("nroAutorizKvin245Fpt").Value IsNot DBNull.Value Then
                        historico.NroAutorizaKvin245FPT = vRSet.Fields("nroAutorizKvin245Fpt").Value
                    End If

                    If vRSet.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value Then
                        historico.FormRenachKgid161Cfc = vRSet.Fields("formRenachKgid161Cfc").Value
                    End If
                    If vRSet.Fields("nroProcessoFpt").Value IsNot DBNull.Value Then
                        historico.NroProcessoFPT = vRSet.Fields("nroProcessoFpt").Value
                    End If

                    If vRSet.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value Then
                        historico.NsuKcrd100Crd = vRSet.Fields("nsuKcrd100Crd").Value
                    End If

                    ' A new object is created inside the loop for each row, so entries in the list
                    ' never share an instance.
                    historicoList.Add(historico)
                    ' Without MoveNext, the EOF test would never become true, and the loop would
                    ' keep adding the same row.
                    vRSet.MoveNext()
                End While
            Catch ex As Exception
                ' Any error from opening or reading reaches the caller, and the Finally block
                ' still runs first.
                Throw ex
            Finally
                ' vRSet is still Nothing if OpenPRRecordSet throws, hence the check before
                ' CloseRSet.
                If vRSet IsNot Nothing Then
                    vRSet.CloseRSet()
                End If
            End Try
        Else
            ' The connection, command and reader exist only for this call. The command is bound to
            ' the connection after the connection has been opened, and before ExecuteReader needs
            ' it.
            Dim cn As New OleDb.OleDbConnection
            Dim cmm As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader

            Try
                cn.ConnectionString = Modulo.GetStringConexao
                cmm.CommandText = SQL

                cn.Open()
                cmm.Connection = cn
                dr = cmm.ExecuteReader

                ' Read advances one row and returns False once the rows run out, so this loop
                ' needs no explicit move call, unlike the recordset loop.
                While dr.Read
                    Dim historico As New HistoricoFiscalizacaoED


                    ' The same null-skipping mapping as the recordset branch, column for column,
                    ' looked up by name through the reader's default indexer.
                    If dr("nroIntHistoricoFisc") IsNot DBNull.Value Then
                        historico.NroIntHistoricoFisc = dr("nroIntHistoricoFisc")
                    End If
                    If dr("descricao") IsNot DBNull.Value Then
                        historico.Descricao = dr("descricao")
                    End If
                    If dr("codGddTipoDestino") IsNot DBNull.Value Then
                        historico.CodGddTipoDestino = dr("codGddTipoDestino")
                    End If
                    'cod cliente
                    If dr("codClienteKgid200") IsNot DBNull.Value Then
                        historico.CodClienteKgid200 = dr("codClienteKgid200")
                    End If
                    If dr("docIdentKgid205") IsNot DBNull.Value Then
                        historico.DocIdentKgid205 = dr("docIdentKgid205")
                    End If
                    If dr("ufDocIdentKgid205") IsNot DBNull.Value Then
                        historico.UfDocIdentKgid205 = dr("ufDocIdentKgid205")
                    End If
                    'FISCALIZACAO
                    If dr("nroIntFiscalizacao") IsNot DBNull.Value Then
                        historico.NroIntFiscalizacao = dr("nroIntFiscalizacao")
                    End If
                    If dr("nroIntGrupoFiscaliz") IsNot DBNull.Value Then
                        historico.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    End If
                    If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then
                        historico.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                    End If
                    If dr("nroIntAvaliacao") IsNot DBNull.Value Then
                        historico.NroIntAvaliacao = dr("nroIntAvaliacao")
                    End If
                    If dr("dthDownload") IsNot DBNull.Value Then
                        historico.DthDownload = dr("dthDownload")
                    End If
                    If dr("anoCodFisc") IsNot DBNull.Value Then
                        historico.AnoCodFisc = dr("anoCodFisc")
                    End If
                    If dr("seqCodFisc") IsNot DBNull.Value Then
                        historico.SeqCodFisc = dr("seqCodFisc")
                    End If
                    If dr("dthAbertura") IsNot DBNull.Value Then
                        historico.DthAbertura = dr("dthAbertura")
                    End If
                    If dr("codGddTpFiscalizacao") IsNot DBNull.Value Then
                        historico.CodGddTpFiscalizacao = dr("codGddTpFiscalizacao")
                    End If

                    If dr("dthLimitePendencia") IsNot DBNull.Value Then
                        historico.DthLimitePendencia = dr("dthLimitePendencia")
                    End If
                    If dr("descricaoNomeGrupo") IsNot DBNull.Value Then
                        historico.DescricaoNomeGrupo = dr("descricaoNomeGrupo")
                    End If
                    If dr("descricaoItemFisc") IsNot DBNull.Value Then
                        historico.DescricaoItemFisc = dr("descricaoItemFisc")
                    End If
                    If dr("descricaoAvaliacao") IsNot DBNull.Value Then
                        historico.DescricaoAvaliacao = dr("descricaoAvaliacao")
                    End If
                    If dr("descricaoCriterio") IsNot DBNull.Value Then
                        historico.DescricaoCriterio = dr("descricaoCriterio")
                    End If
                    If dr("seqCodApresentacao") IsNot DBNull.Value Then
                        historico.SeqCodApresentacao = dr("seqCodApresentacao")
                    End If
                    'CRITERIOS
                    If dr("nroIntCritFiscCreden") IsNot DBNull.Value Then
                        historico.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")
                    End If
                    If dr("nroIntCritFiscHab") IsNot DBNull.Value Then
                        historico.NroIntCritFiscHab = dr("nroIntCritFiscHab")
                    End If
                    If dr("nroIntCritFiscVei") IsNot DBNull.Value Then
                        historico.NroIntCritFiscVei = dr("nroIntCritFiscVei")
                    End If
                    If dr("nroIntCritFiscDenun") IsNot DBNull.Value Then
                        historico.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
                    End If
                    If dr("nroIntCritFiscCrd") IsNot DBNull.Value Then
                        historico.NroIntCritFiscCrd = dr("nroIntCritFiscCrd")
                    End If
                    If dr("nroIntCritFiscFPT") IsNot DBNull.Value Then
                        historico.NroIntCritFiscFpt = dr("nroIntCritFiscFPT")
                    End If
                    'DADOS DO DOCUMENTO
                    If dr("dthEncerramento") IsNot DBNull.Value Then
                        historico.dthEncerramento = dr("dthEncerramento")
                    End If
                    If dr("codGddTpExpediente") IsNot DBNull.Value Then
                        historico.CodGddTipoExpediente = dr("codGddTpExpediente")
                    End If

                    If dr("nroProcKvin80Crva") IsNot DBNull.Value Then
                        historico.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    End If

                    If dr("nroAutorizKvin245Fpt") IsNot DBNull.Value Then
                        historico.NroAutorizaKvin245FPT = dr("nroAutorizKvin245Fpt")
                    End If

                    If dr("formRenachKgid161Cfc") IsNot DBNull.Value Then
                        historico.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    End If
                    If dr("nroProcessoFpt") IsNot DBNull.Value Then
                        historico.NroProcessoFPT = dr("nroProcessoFpt")
                    End If
                    If dr("nsuKcrd100Crd") IsNot DBNull.Value Then
                        historico.NsuKcrd100Crd = dr("nsuKcrd100Crd")
                    End If


                    historicoList.Add(historico)
                End While

            Catch ex As Exception
                Throw ex

            Finally
                ' dr is checked because it stays unassigned if the failure happens before
                ' ExecuteReader returns. The reader is closed before the connection, and cn.Close
                ' runs whether or not reading succeeded.
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                cn.Close()
            End Try
        End If
        ' Holds every row read by whichever branch ran, in query order.
        Return historicoList

    End Function

    ''' <summary>
    ''' Lists the distinct fiscalization numbers with history for one client, highest first; rows
    ''' holding 7, 12 and 12 give [12, 7]. Unlike BuscaHistoricoPorDestino, it applies no
    ''' dthDownload filter, so rows without a download time also count.
    ''' </summary>
    Public Function BuscaNroFiscalizacoesHistorico(ByVal codClienteKgid200 As String) As List(Of Integer)
        Dim nroFiscalizacaoList As New List(Of Integer)
        Dim SQL As String
        ' DISTINCT collapses repeated numbers. The client code has its quotes doubled in the same
        ' way as the string filters of BuscaHistoricoPorDestino.
        SQL = "SELECT DISTINCT nroIntFiscalizacao FROM CAFHISTORICOFISCALIZ H" & _
                " WHERE  H.codClienteKgid200 = '" & Replace(codClienteKgid200, "'", "''") & "' ORDER BY nroIntFiscalizacao DESC"
        ' Same branch choice on Modulo.Logado as in BuscaHistoricoPorDestino, with the same
        ' cleanup in each Finally block.
        If Modulo.Logado Then
            Dim vRSet As PRD1LibC.PRRecordSet
            Try

                vRSet = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prTipoStaticRO)
                While Not vRSet.EOF
                    ' A null nroIntFiscalizacao is still added, as 0, so the list has one entry
                    ' per distinct value returned, the null included. Where that 0 lands depends
                    ' on how the database sorts nulls in DESC order.
                    Dim nroFiscalizacao As Integer = 0

                    If vRSet.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value Then
                        nroFiscalizacao = vRSet.Fields("nroIntFiscalizacao").Value
                    End If
                    nroFiscalizacaoList.Add(nroFiscalizacao)
                    ' Advancing here is what ends the loop at EOF, exactly as in the history
                    ' query.
                    vRSet.MoveNext()
                End While
            Catch ex As Exception
                Throw ex
            Finally
                If vRSet IsNot Nothing Then
                    vRSet.CloseRSet()
                End If
            End Try
        Else
            Dim cn As New OleDb.OleDbConnection
            Dim cmm As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader

            Try
                cn.ConnectionString = Modulo.GetStringConexao
                cmm.CommandText = SQL

                cn.Open()
                cmm.Connection = cn
                ' ExecuteReader opens a forward-only reader over the single nroIntFiscalizacao
                ' column.
                dr = cmm.ExecuteReader

                While dr.Read
                    ' Reset to 0 for every row, so a null never inherits the previous row's
                    ' number.
                    Dim nroFiscalizacao As Integer = 0

                    If dr("nroIntFiscalizacao") IsNot DBNull.Value Then
                        nroFiscalizacao = dr("nroIntFiscalizacao")
                    End If
                    nroFiscalizacaoList.Add(nroFiscalizacao)
                End While

            Catch ex As Exception
                Throw ex

            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                ' The connection is closed on both success and failure; the list is returned only
                ' when no exception escaped.
                cn.Close()
            End Try
        End If
        Return nroFiscalizacaoList
    End Function

End Class
