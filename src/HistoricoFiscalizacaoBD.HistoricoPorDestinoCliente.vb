' Loads the rows of CAFHISTORICOFISCALIZ for one client, one fiscalização number and one destino
' type, keeping only rows whose dthDownload is set, and maps each row to a HistoricoFiscalizacaoED
' in the query's sort order. The SQL text is built once and then run by one of two paths chosen by
' Modulo.Logado: a PRRecordSet opened from the shared pMDB object, or a private OleDbConnection
' built from GetStringConexao. Both paths apply the same column-to-property mapping and skip
' DBNull columns, so those properties keep their defaults. When nothing matches, the result is an
' empty list rather than Nothing. Exceptions are rethrown after the cursor is closed, and on the
' OLE DB path after the connection is closed too.
Imports PRD1LibC
Imports PRD1LibNET.PRCollectionHelper
Imports System.Data.OleDb
Partial Public Class HistoricoFiscalizacaoBD

#Region "Buscar Histórico de Fiscalização"

    ''' <summary>
    ''' Returns one HistoricoFiscalizacaoED per matching row, and both data-access paths must
    ''' produce the same list for the same data.
    ''' </summary>
    Public Function BuscaHistoricoPorDestino(ByVal codClienteKgid200 As String, ByVal nroIntFiscaliz As Integer, ByVal codGddTipoDestino As Integer) As List(Of HistoricoFiscalizacaoED)
        ' Created before the branch so every path returns the same list instance, and it stays
        ' empty when the cursor yields no rows.
        Dim lista As New List(Of HistoricoFiscalizacaoED)
        Dim sSQL As String = ""
        ' The client code is embedded in a quoted literal with each single quote doubled, while
        ' the two integers are concatenated as plain numbers; for example ("12'3", 7, 2) yields
        ' "codClienteKgid200 = '12''3' AND nroIntFiscalizacao = 7 AND codGddTipoDestino = 2".
        ' Because the WHERE clause fixes the first two ORDER BY keys, rows are effectively sorted
        ' by nroIntGrupoFiscaliz, then descricaoItemFisc, descricaoCriterio and descricao.
        sSQL = "SELECT * FROM CAFHISTORICOFISCALIZ WHERE " & _
               " codClienteKgid200 = '" & Replace(codClienteKgid200, "'", "''") & "' AND nroIntFiscalizacao = " & nroIntFiscaliz & _
               " AND codGddTipoDestino = " & codGddTipoDestino & " AND dthDownload is not null " & _
               " ORDER BY  nroIntFiscalizacao, codGddTipoDestino, nroIntGrupoFiscaliz,  descricaoItemFisc, descricaoCriterio, descricao "

        ' The flag selects the cursor source; the SQL and the field mapping are identical in both
        ' branches, so a change to one branch's mapping must be repeated in the other.
        If Modulo.Logado Then
            ' Starts as Nothing so the Finally block can tell whether OpenPRRecordSet failed
            ' before returning a cursor.
            Dim rsCmd As PRRecordSet = Nothing
            Try
                rsCmd = pMDB.OpenPRRecordSet(sSQL)
                ' Forward-only walk; the MoveNext at the end of the body is what advances it, and
                ' removing it would loop forever on the first row.
                While Not rsCmd.EOF
                    Dim historico As New HistoricoFiscalizacaoED
                    ' Each column is assigned only when it is not DBNull, relying on late-bound
                    ' conversion from the field's Object value to the property's type; a null
                    ' column leaves the property at whatever HistoricoFiscalizacaoED initialises
                    ' it to.
                    If rsCmd.Fields("nroIntHistoricoFisc").Value IsNot DBNull.Value Then historico.NroIntHistoricoFisc = rsCmd.Fields("nroIntHistoricoFisc").Value
                    If rsCmd.Fields("descricao").Value IsNot DBNull.Value Then historico.Descricao = rsCmd.Fields("descricao").Value
                    If rsCmd.Fields("codGddTipoDestino").Value IsNot DBNull.Value Then historico.CodGddTipoDestino = rsCmd.Fields("codGddTipoDestino").Value
                    If rsCmd.Fields("codClienteKgid200").Value IsNot DBNull.Value Then historico.CodClienteKgid200 = rsCmd.Fields("codClienteKgid200").Value
                    If rsCmd.Fields("docIdentKgid205").Value IsNot DBNull.Value Then historico.DocIdentKgid205 = rsCmd.Fields("docIdentKgid205").Value
                    If rsCmd.Fields("ufDocIdentKgid205").Value IsNot DBNull.Value Then historico.UfDocIdentKgid205 = rsCmd.Fields("ufDocIdentKgid205").Value
                    If rsCmd.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value Then historico.NroIntFiscalizacao = rsCmd.Fields("nroIntFiscalizacao").Value
                    ' Column and property names differ here (nroIntGrupoFiscaliz to
                    ' NroIntGrupoFiscalizado), as they also do for the item, expediente, Kvin and
                    ' FPT fields below; keep these pairs matched with the OLE DB branch.
                    If rsCmd.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value Then historico.NroIntGrupoFiscalizado = rsCmd.Fields("nroIntGrupoFiscaliz").Value
                    If rsCmd.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value Then historico.NroIntItemFiscalizado = rsCmd.Fields("nroIntItemFiscaliz").Value
                    If rsCmd.Fields("nroIntAvaliacao").Value IsNot DBNull.Value Then historico.NroIntAvaliacao = rsCmd.Fields("nroIntAvaliacao").Value
                    ' The WHERE clause already excludes null dthDownload, so this guard always
                    ' passes, but it keeps the mapping uniform.
                    If rsCmd.Fields("dthDownload").Value IsNot DBNull.Value Then historico.DthDownload = rsCmd.Fields("dthDownload").Value
                    If rsCmd.Fields("anoCodFisc").Value IsNot DBNull.Value Then historico.AnoCodFisc = rsCmd.Fields("anoCodFisc").Value
                    If rsCmd.Fields("seqCodFisc").Value IsNot DBNull.Value Then historico.SeqCodFisc = rsCmd.Fields("seqCodFisc").Value
                    If rsCmd.Fields("dthAbertura").Value IsNot DBNull.Value Then historico.DthAbertura = rsCmd.Fields("dthAbertura").Value
                    If rsCmd.Fields("codGddTpFiscalizacao").Value IsNot DBNull.Value Then historico.CodGddTpFiscalizacao = rsCmd.Fields("codGddTpFiscalizacao").Value
                    If rsCmd.Fields("dthLimitePendencia").Value IsNot DBNull.Value Then historico.DthLimitePendencia = rsCmd.Fields("dthLimitePendencia").Value
                    If rsCmd.Fields("descricaoNomeGrupo").Value IsNot DBNull.Value Then historico.DescricaoNomeGrupo = rsCmd.Fields("descricaoNomeGrupo").Value
                    If rsCmd.Fields("descricaoItemFisc").Value IsNot DBNull.Value Then historico.DescricaoItemFisc = rsCmd.Fields("descricaoItemFisc").Value
                    If rsCmd.Fields("descricaoAvaliacao").Value IsNot DBNull.Value Then historico.DescricaoAvaliacao = rsCmd.Fields("descricaoAvaliacao").Value
                    If rsCmd.Fields("descricaoCriterio").Value IsNot DBNull.Value Then historico.DescricaoCriterio = rsCmd.Fields("descricaoCriterio").Value
                    If rsCmd.Fields("seqCodApresentacao").Value IsNot DBNull.Value Then historico.SeqCodApresentacao = rsCmd.Fields("seqCodApresentacao").Value
                    If rsCmd.Fields("nroIntCritFiscCreden").Value IsNot DBNull.Value Then historico.NroIntCritFiscCreden = rsCmd.Fields("nroIntCritFiscCreden").Value
                    If rsCmd.Fields("nroIntCritFiscHab").Value IsNot DBNull.Value Then historico.NroIntCritFiscHab = rsCmd.Fields("nroIntCritFiscHab").Value
                    If rsCmd.Fields("nroIntCritFiscVei").Value IsNot DBNull.Value Then historico.NroIntCritFiscVei = rsCmd.Fields("nroIntCritFiscVei").Value
                    If rsCmd.Fields("nroIntCritFiscDenun").Value IsNot DBNull.Value Then historico.NroIntCritFiscDenun = rsCmd.Fields("nroIntCritFiscDenun").Value
                    If rsCmd.Fields("nroIntCritFiscCrd").Value IsNot DBNull.Value Then historico.NroIntCritFiscCrd = rsCmd.Fields("nroIntCritFiscCrd").Value
                    If rsCmd.Fields("nroIntCritFiscFPT").Value IsNot DBNull.Value Then historico.NroIntCritFiscFpt = rsCmd.Fields("nroIntCritFiscFPT").Value
                    If rsCmd.Fields("dthEncerramento").Value IsNot DBNull.Value Then historico.dthEncerramento = rsCmd.Fields("dthEncerramento").Value
                    If rsCmd.Fields("codGddTpExpediente").Value IsNot DBNull.Value Then historico.CodGddTipoExpediente = rsCmd.Fields("codGddTpExpediente").Value
                    If rsCmd.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value Then historico.NroProcessoKvin80Crva = rsCmd.Fields("nroProcKvin80Crva").Value
                    If rsCmd.Fields("nroAutorizKvin245Fpt").Value IsNot DBNull.Value Then historico.NroAutorizaKvin245FPT = rsCmd.Fields("nroAutorizKvin245Fpt").Value
                    If rsCmd.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value Then historico.FormRenachKgid161Cfc = rsCmd.Fields("formRenachKgid161Cfc").Value
                    If rsCmd.Fields("nroProcessoFpt").Value IsNot DBNull.Value Then historico.NroProcessoFPT = rsCmd.Fields("nroProcessoFpt").Value
                    If rsCmd.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value Then historico.NsuKcrd100Crd = rsCmd.Fields("nsuKcrd100Crd").Value

                    ' A fresh object is created per row, so list entries never share state.
                    lista.Add(historico)
                    rsCmd.MoveNext()
                End While
            Catch ex As Exception
                ' Rethrows to the caller; the Finally block still runs first, so the record set is
                ' closed on failure as well as on success.
                Throw ex
            Finally
                ' Releases the cursor through CloseRSet whenever it was opened, including when the
                ' loop threw partway through.
                If rsCmd IsNot Nothing Then rsCmd.CloseRSet()
            End Try
        Else
            ' This branch owns its connection for the duration of the call only; nothing from it
            ' outlives the method.
            Dim conn As New OleDbConnection
            Dim cmd As New OleDbCommand
            Dim rs As OleDbDataReader = Nothing
            Try
                ' The connection string is fetched per call, so changes to what GetStringConexao
                ' returns take effect on the next query.
                conn.ConnectionString = GetStringConexao()
                cmd.CommandText = sSQL

                ' The connection must be open and attached to the command before ExecuteReader,
                ' otherwise the reader cannot be created.
                conn.Open()
                cmd.Connection = conn
                rs = cmd.ExecuteReader()

                ' Read returns False once rows are exhausted, so no explicit MoveNext is needed
                ' here, unlike the PRRecordSet loop.
                While rs.Read()
                    Dim historico As New HistoricoFiscalizacaoED
                    ' Columns are looked up by name through the reader's indexer, so column order
                    ' in SELECT * does not matter, but a renamed column raises an exception for
                    ' every row.
                    If rs("nroIntHistoricoFisc") IsNot DBNull.Value Then historico.NroIntHistoricoFisc = rs("nroIntHistoricoFisc")
                    If rs("descricao") IsNot DBNull.Value Then historico.Descricao = rs("descricao")
                    If rs("codGddTipoDestino") IsNot DBNull.Value Then historico.CodGddTipoDestino = rs("codGddTipoDestino")
                    If rs("codClienteKgid200") IsNot DBNull.Value Then historico.CodClienteKgid200 = rs("codClienteKgid200")
                    If rs("docIdentKgid205") IsNot DBNull.Value Then historico.DocIdentKgid205 = rs("docIdentKgid205")
                    If rs("ufDocIdentKgid205") IsNot DBNull.Value Then historico.UfDocIdentKgid205 = rs("ufDocIdentKgid205")
                    If rs("nroIntFiscalizacao") IsNot DBNull.Value Then historico.NroIntFiscalizacao = rs("nroIntFiscalizacao")
                    If rs("nroIntGrupoFiscaliz") IsNot DBNull.Value Then historico.NroIntGrupoFiscalizado = rs("nroIntGrupoFiscaliz")
                    If rs("nroIntItemFiscaliz") IsNot DBNull.Value Then historico.NroIntItemFiscalizado = rs("nroIntItemFiscaliz")
                    If rs("nroIntAvaliacao") IsNot DBNull.Value Then historico.NroIntAvaliacao = rs("nroIntAvaliacao")
                    If rs("dthDownload") IsNot DBNull.Value Then historico.DthDownload = rs("dthDownload")
                    If rs("anoCodFisc") IsNot DBNull.Value Then historico.AnoCodFisc = rs("anoCodFisc")
                    If rs("seqCodFisc") IsNot DBNull.Value Then historico.SeqCodFisc = rs("seqCodFisc")
                    If rs("dthAbertura") IsNot DBNull.Value Then historico.DthAbertura = rs("dthAbertura")
                    If rs("codGddTpFiscalizacao") IsNot DBNull.Value Then historico.CodGddTpFiscalizacao = rs("codGddTpFiscalizacao")
                    If rs("dthLimitePendencia") IsNot DBNull.Value Then historico.DthLimitePendencia = rs("dthLimitePendencia")
                    If rs("descricaoNomeGrupo") IsNot DBNull.Value Then historico.DescricaoNomeGrupo = rs("descricaoNomeGrupo")
                    If rs("descricaoItemFisc") IsNot DBNull.Value Then historico.DescricaoItemFisc = rs("descricaoItemFisc")
                    If rs("descricaoAvaliacao") IsNot DBNull.Value Then historico.DescricaoAvaliacao = rs("descricaoAvaliacao")
                    If rs("descricaoCriterio") IsNot DBNull.Value Then historico.DescricaoCriterio = rs("descricaoCriterio")
                    If rs("seqCodApresentacao") IsNot DBNull.Value Then historico.SeqCodApresentacao = rs("seqCodApresentacao")
                    If rs("nroIntCritFiscCreden") IsNot DBNull.Value Then historico.NroIntCritFiscCreden = rs("nroIntCritFiscCreden")
                    If rs("nroIntCritFiscHab") IsNot DBNull.Value Then historico.NroIntCritFiscHab = rs("nroIntCritFiscHab")
                    If rs("nroIntCritFiscVei") IsNot DBNull.Value Then historico.NroIntCritFiscVei = rs("nroIntCritFiscVei")
                    If rs("nroIntCritFiscDenun") IsNot DBNull.Value Then historico.NroIntCritFiscDenun = rs("nroIntCritFiscDenun")
                    If rs("nroIntCritFiscCrd") IsNot DBNull.Value Then historico.NroIntCritFiscCrd = rs("nroIntCritFiscCrd")
                    If rs("nroIntCritFiscFPT") IsNot DBNull.Value Then historico.NroIntCritFiscFpt = rs("nroIntCritFiscFPT")
                    If rs("dthEncerramento") IsNot DBNull.Value Then historico.dthEncerramento = rs("dthEncerramento")
                    If rs("codGddTpExpediente") IsNot DBNull.Value Then historico.CodGddTipoExpediente = rs("codGddTpExpediente")
                    If rs("nroProcKvin80Crva") IsNot DBNull.Value Then historico.NroProcessoKvin80Crva = rs("nroProcKvin80Crva")
                    If rs("nroAutorizKvin245Fpt") IsNot DBNull.Value Then historico.NroAutorizaKvin245FPT = rs("nroAutorizKvin245Fpt")
                    If rs("formRenachKgid161Cfc") IsNot DBNull.Value Then historico.FormRenachKgid161Cfc = rs("formRenachKgid161Cfc")
                    If rs("nroProcessoFpt") IsNot DBNull.Value Then historico.NroProcessoFPT = rs("nroProcessoFpt")
                    If rs("nsuKcrd100Crd") IsNot DBNull.Value Then historico.NsuKcrd100Crd = rs("nsuKcrd100Crd")

                    ' Rows arrive in the SQL ORDER BY order, and the list preserves it for the
                    ' caller.
                    lista.Add(historico)
                End While

            Catch ex As Exception
                ' The original exception propagates to the caller after the Finally block closes
                ' the reader and connection.
                Throw ex
            Finally
                ' The reader is closed before its connection; the check covers failures that
                ' happen before ExecuteReader returns.
                If rs IsNot Nothing Then rs.Close()
                ' OleDbConnection.Close does nothing on a connection that never opened, so this
                ' line is harmless when Open itself threw.
                conn.Close()
            End Try
        End If
        ' Reached only when no exception escaped, so the returned list holds every matching row
        ' mapped in full.
        Return lista
    End Function

#End Region

End Class
