' Reads every history row of one inspection from the CAFHISTORICOFISCALIZ table and turns each row
' into a HistoricoFiscalizacaoED. A single SELECT string is built once and then run by one of two
' data paths: the PRD1LibC record set opened through pMDB when Logado() is True, or a plain OleDb
' connection built from GetStringConexao() otherwise. Both paths copy the same columns into the
' same properties and skip any column that holds DBNull, so a change to the column mapping has to
' be made in both loops. Each path closes its reader in a Finally block before the list is
' returned.
Imports System.Data.OleDb
Imports PRD1LibC

Partial Public Class HistoricoFiscalizacaoBD

    ''' <summary>
    ''' Returns one entry per row whose nroIntFiscalizacao equals the argument, in the order the
    ''' database delivers them. The list is created before any query runs, so a caller gets an empty
    ''' list rather than Nothing when no rows match. An exception from either path is rethrown to
    ''' the caller, so the caller gets no partial list.
    ''' </summary>
    Public Function Lista(nroIntFiscalizacao As Long) As List(Of HistoricoFiscalizacaoED)
        Dim regs As New List(Of HistoricoFiscalizacaoED)
        ' The number is inlined as text, so an argument of 1234 yields the condition WHERE
        ' H.nroIntFiscalizacao = 1234. SELECT * means every column name read below must exist in
        ' the table, since each one is looked up by name.
        Dim strSql As String = " SELECT * FROM CAFHISTORICOFISCALIZ H " & _
                           " WHERE H.nroIntFiscalizacao = " & nroIntFiscalizacao.ToString()

        ' Logado() picks the path for this call. Both branches run the same strSql and fill the
        ' same regs list, and only one of them executes.
        If Logado() Then
            ' Declared as Nothing outside the Try so the Finally block can tell whether the open
            ' succeeded before it tries to close the record set.
            Dim pRs As PRD1LibC.PRRecordSet = Nothing
            Try
                ' Forward-only: the rows are read once, front to back, with MoveNext, and the
                ' cursor never moves back.
                pRs = pMDB.OpenPRRecordSet(strSql, prTipoPRRecordset.prForwardOnly)

                ' When RecordCount is not greater than zero the loop is skipped, and the empty
                ' list is returned after the record set is closed.
                If pRs.RecordCount > 0 Then
                    Do While Not pRs.EOF
                        ' A new object per row keeps a DBNull column from inheriting the previous
                        ' row's value, because the property is simply left unassigned for that
                        ' row.
                        Dim registro As New HistoricoFiscalizacaoED

                        ' Each column is checked against DBNull before the CType, because
                        ' converting DBNull to Integer, Date or Short would throw. A non-null
                        ' value that cannot be converted to the target type still throws and
                        ' aborts the whole list.
                        If Not pRs.Fields("nroIntHistoricoFisc").Value Is DBNull.Value Then
                            registro.NroIntHistoricoFisc = CType(pRs.Fields("nroIntHistoricoFisc").Value, Integer)
                        End If
                        If Not pRs.Fields("descricao").Value Is DBNull.Value Then
                            registro.Descricao = CType(pRs.Fields("descricao").Value, String)
                        End If
                        If Not pRs.Fields("codGddTipoDestino").Value Is DBNull.Value Then
                            ' The target here is Nullable(Of Short), so a present value of zero
                            ' stays distinct from an absent one. When the column is DBNull the
                            ' property is not assigned at all.
                            registro.CodGddTipoDestino = CType(pRs.Fields("codGddTipoDestino").Value, Nullable(Of Short))
                        End If
                        If Not pRs.Fields("codClienteKgid200").Value Is DBNull.Value Then
                            registro.CodClienteKgid200 = CType(pRs.Fields("codClienteKgid200").Value, String)
                        End If
                        If Not pRs.Fields("docIdentKgid205").Value Is DBNull.Value Then
                            registro.DocIdentKgid205 = CType(pRs.Fields("docIdentKgid205").Value, String)
                        End If
                        If Not pRs.Fields("ufDocIdentKgid205").Value Is DBNull.Value Then
                            registro.UfDocIdentKgid205 = CType(pRs.Fields("ufDocIdentKgid205").Value, String)
                        End If
                        If Not pRs.Fields("nroIntFiscalizacao").Value Is DBNull.Value Then
                            registro.NroIntFiscalizacao = CType(pRs.Fields("nroIntFiscalizacao").Value, Nullable(Of Integer))
                        End If
                        If Not pRs.Fields("nroIntGrupoFiscaliz").Value Is DBNull.Value Then
                            ' The column and property names differ here (nroIntGrupoFiscaliz feeds
                            ' NroIntGrupoFiscalizado). The same pairing is repeated in the OleDb
                            ' branch and must stay in step with it.
                            registro.NroIntGrupoFiscalizado = CType(pRs.Fields("nroIntGrupoFiscaliz").Value, Nullable(Of Integer))
                        End If
                        If Not pRs.Fields("nroIntItemFiscaliz").Value Is DBNull.Value Then
                            registro.NroIntItemFiscalizado = CType(pRs.Fields("nroIntItemFiscaliz").Value, Nullable(Of Integer))
                        End If
                        If Not pRs.Fields("nroIntAvaliacao").Value Is DBNull.Value Then
                            registro.NroIntAvaliacao = CType(pRs.Fields("nroIntAvaliacao").Value, Nullable(Of Integer))
                        End If

                        If Not pRs.Fields("dthDownload").Value Is DBNull.Value Then
                            ' Date columns go through CType to Date only when present. A DBNull
                            ' date leaves the property unassigned instead of setting a placeholder
                            ' date.
                            registro.DthDownload = CType(pRs.Fields("dthDownload").Value, Date)
                        End If
                        If Not pRs.Fields("anoCodFisc").Value Is DBNull.Value Then
                            registro.AnoCodFisc = CType(pRs.Fields("anoCodFisc").Value, String)
                        End If
                        If Not pRs.Fields("seqCodFisc").Value Is DBNull.Value Then
                            registro.SeqCodFisc = CType(pRs.Fields("seqCodFisc").Value, String)
                        End If
                        If Not pRs.Fields("dthAbertura").Value Is DBNull.Value Then
                            registro.DthAbertura = CType(pRs.Fields("dthAbertura").Value, Date)
                        End If
                        If Not pRs.Fields("codGddTpFiscalizacao").Value Is DBNull.Value Then
                            registro.CodGddTpFiscalizacao = CType(pRs.Fields("codGddTpFiscalizacao").Value, Short)
                        End If
                        If Not pRs.Fields("dthLimitePendencia").Value Is DBNull.Value Then
                            registro.DthLimitePendencia = CType(pRs.Fields("dthLimitePendencia").Value, Date)
                        End If
                        If Not pRs.Fields("descricaoNomeGrupo").Value Is DBNull.Value Then
                            registro.DescricaoNomeGrupo = CType(pRs.Fields("descricaoNomeGrupo").Value, String)
                        End If
                        If Not pRs.Fields("descricaoItemFisc").Value Is DBNull.Value Then
                            registro.DescricaoItemFisc = CType(pRs.Fields("descricaoItemFisc").Value, String)
                        End If
                        If Not pRs.Fields("descricaoAvaliacao").Value Is DBNull.Value Then
                            registro.DescricaoAvaliacao = CType(pRs.Fields("descricaoAvaliacao").Value, String)
                        End If
                        If Not pRs.Fields("descricaoCriterio").Value Is DBNull.Value Then
                            registro.DescricaoCriterio = CType(pRs.Fields("descricaoCriterio").Value, String)
                        End If

                        ' Each of the six criterion keys is copied only when its column is
                        ' present. A row can therefore carry any subset of them, and this method
                        ' requires none of them.
                        If Not pRs.Fields("nroIntCritFiscCreden").Value Is DBNull.Value Then
                            registro.NroIntCritFiscCreden = CType(pRs.Fields("nroIntCritFiscCreden").Value, Integer)
                        End If
                        If Not pRs.Fields("nroIntCritFiscHab").Value Is DBNull.Value Then
                            registro.NroIntCritFiscHab = CType(pRs.Fields("nroIntCritFiscHab").Value, Integer)
                        End If
                        If Not pRs.Fields("nroIntCritFiscVei").Value Is DBNull.Value Then
                            registro.NroIntCritFiscVei = CType(pRs.Fields("nroIntCritFiscVei").Value, Integer)
                        End If
                        If Not pRs.Fields("nroIntCritFiscDenun").Value Is DBNull.Value Then
                            registro.NroIntCritFiscDenun = CType(pRs.Fields("nroIntCritFiscDenun").Value, Integer)
                        End If
                        If Not pRs.Fields("nroIntCritFiscCrd").Value Is DBNull.Value Then
                            registro.NroIntCritFiscCrd = CType(pRs.Fields("nroIntCritFiscCrd").Value, Integer)
                        End If
                        If Not pRs.Fields("nroIntCritFiscFPT").Value Is DBNull.Value Then
                            registro.NroIntCritFiscFpt = CType(pRs.Fields("nroIntCritFiscFPT").Value, Integer)
                        End If

                        If Not pRs.Fields("dthEncerramento").Value Is DBNull.Value Then
                            registro.dthEncerramento = CType(pRs.Fields("dthEncerramento").Value, Date)
                        End If

                        If Not pRs.Fields("codGddTpExpediente").Value Is DBNull.Value Then
                            ' The column codGddTpExpediente feeds CodGddTipoExpediente and is
                            ' converted to Integer, unlike the codGdd columns above, which are
                            ' converted to Short.
                            registro.CodGddTipoExpediente = CType(pRs.Fields("codGddTpExpediente").Value, Integer)
                        End If

                        If Not pRs.Fields("nroProcKvin80Crva").Value Is DBNull.Value Then
                            ' The process, authorization and sequence numbers from here on are
                            ' converted to Long, so values beyond the Integer range are kept
                            ' intact.
                            registro.NroProcessoKvin80Crva = CType(pRs.Fields("nroProcKvin80Crva").Value, Long)
                        End If

                        If Not pRs.Fields("nroAutorizKvin245Fpt").Value Is DBNull.Value Then
                            registro.NroAutorizaKvin245FPT = CType(pRs.Fields("nroAutorizKvin245Fpt").Value, Long)
                        End If

                        If Not pRs.Fields("formRenachKgid161Cfc").Value Is DBNull.Value Then
                            registro.FormRenachKgid161Cfc = CType(pRs.Fields("formRenachKgid161Cfc").Value, String)
                        End If

                        If Not pRs.Fields("nroProcessoFpt").Value Is DBNull.Value Then
                            registro.NroProcessoFPT = CType(pRs.Fields("nroProcessoFpt").Value, Long)
                        End If

                        If Not pRs.Fields("nsuKcrd100Crd").Value Is DBNull.Value Then
                            registro.NsuKcrd100Crd = CType(pRs.Fields("nsuKcrd100Crd").Value, Long)
                        End If

                        regs.Add(registro)
                        ' Without this advance EOF would never become True and the loop would not
                        ' end.
                        pRs.MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' The exception is passed on with its type unchanged. The Finally block still runs
                ' as the exception leaves the method.
                Throw ex
            Finally
                ' The record set, once opened, is closed after both a full read and a failure.
                If Not pRs Is Nothing Then
                    pRs.CloseRSet()
                End If
            End Try
        Else
            ' Fallback path: a new connection is created for each call, opened here and closed in
            ' the Finally block, so no connection is shared between calls.
            Dim cn As New OleDbConnection
            Dim cmd As New OleDbCommand
            ' Left unassigned. It stays Nothing if the open or ExecuteReader fails, and the null
            ' check in the Finally block relies on that.
            Dim dr As OleDbDataReader

            Try
                cn.ConnectionString = GetStringConexao()
                cmd.CommandText = strSql
                ' The connection is opened before it is attached to the command. ExecuteReader
                ' only needs both steps done by the time it runs.
                cn.Open()
                cmd.Connection = cn
                dr = cmd.ExecuteReader

                ' FieldCount counts columns, not rows. A query with no matching rows still passes
                ' this test, and the empty result is handled when the first dr.Read returns False.
                If dr.FieldCount > 0 Then
                    ' Read advances to the next row and returns False after the last one, so this
                    ' loop needs no separate move call like MoveNext in the record-set branch.
                    While dr.Read
                        Dim registro As New HistoricoFiscalizacaoED

                        ' This mapping mirrors the record-set branch column for column, with the
                        ' same DBNull checks and target types. dr(name) looks the column up by
                        ' name and raises an exception for a name that is not in the result.
                        If Not dr("nroIntHistoricoFisc") Is DBNull.Value Then
                            registro.NroIntHistoricoFisc = CType(dr("nroIntHistoricoFisc"), Integer)
                        End If
                        If Not dr("descricao") Is DBNull.Value Then
                            registro.Descricao = CType(dr("descricao"), String)
                        End If
                        If Not dr("codGddTipoDestino") Is DBNull.Value Then
                            registro.CodGddTipoDestino = CType(dr("codGddTipoDestino"), Nullable(Of Short))
                        End If
                        If Not dr("codClienteKgid200") Is DBNull.Value Then
                            registro.CodClienteKgid200 = CType(dr("codClienteKgid200"), String)
                        End If
                        If Not dr("docIdentKgid205") Is DBNull.Value Then
                            registro.DocIdentKgid205 = CType(dr("docIdentKgid205"), String)
                        End If
                        If Not dr("ufDocIdentKgid205") Is DBNull.Value Then
                            registro.UfDocIdentKgid205 = CType(dr("ufDocIdentKgid205"), String)
                        End If
                        If Not dr("nroIntFiscalizacao") Is DBNull.Value Then
                            registro.NroIntFiscalizacao = CType(dr("nroIntFiscalizacao"), Nullable(Of Integer))
                        End If
                        If Not dr("nroIntGrupoFiscaliz") Is DBNull.Value Then
                            registro.NroIntGrupoFiscalizado = CType(dr("nroIntGrupoFiscaliz"), Nullable(Of Integer))
                        End If
                        If Not dr("nroIntItemFiscaliz") Is DBNull.Value Then
                            registro.NroIntItemFiscalizado = CType(dr("nroIntItemFiscaliz"), Nullable(Of Integer))
                        End If
                        If Not dr("nroIntAvaliacao") Is DBNull.Value Then
                            registro.NroIntAvaliacao = CType(dr("nroIntAvaliacao"), Nullable(Of Integer))
                        End If
                        If Not dr("dthDownload") Is DBNull.Value Then
                            registro.DthDownload = CType(dr("dthDownload"), Date)
                        End If
                        If Not dr("anoCodFisc") Is DBNull.Value Then
                            registro.AnoCodFisc = CType(dr("anoCodFisc"), String)
                        End If
                        If Not dr("seqCodFisc") Is DBNull.Value Then
                            registro.SeqCodFisc = CType(dr("seqCodFisc"), String)
                        End If
                        If Not dr("dthAbertura") Is DBNull.Value Then
                            registro.DthAbertura = CType(dr("dthAbertura"), Date)
                        End If
                        If Not dr("codGddTpFiscalizacao") Is DBNull.Value Then
                            registro.CodGddTpFiscalizacao = CType(dr("codGddTpFiscalizacao"), Short)
                        End If
                        If Not dr("dthLimitePendencia") Is DBNull.Value Then
                            registro.DthLimitePendencia = CType(dr("dthLimitePendencia"), Date)
                        End If
                        If Not dr("descricaoNomeGrupo") Is DBNull.Value Then
                            registro.DescricaoNomeGrupo = CType(dr("descricaoNomeGrupo"), String)
                        End If
                        If Not dr("descricaoItemFisc") Is DBNull.Value Then
                            registro.DescricaoItemFisc = CType(dr("descricaoItemFisc"), String)
                        End If
                        If Not dr("descricaoAvaliacao") Is DBNull.Value Then
                            registro.DescricaoAvaliacao = CType(dr("descricaoAvaliacao"), String)
                        End If
                        If Not dr("descricaoCriterio") Is DBNull.Value Then
                            registro.DescricaoCriterio = CType(dr("descricaoCriterio"), String)
                        End If

                        If Not dr("nroIntCritFiscCreden") Is DBNull.Value Then
                            registro.NroIntCritFiscCreden = CType(dr("nroIntCritFiscCreden"), Integer)
                        End If
                        If Not dr("nroIntCritFiscHab") Is DBNull.Value Then
                            registro.NroIntCritFiscHab = CType(dr("nroIntCritFiscHab"), Integer)
                        End If
                        If Not dr("nroIntCritFiscVei") Is DBNull.Value Then
                            registro.NroIntCritFiscVei = CType(dr("nroIntCritFiscVei"), Integer)
                        End If
                        If Not dr("nroIntCritFiscDenun") Is DBNull.Value Then
                            registro.NroIntCritFiscDenun = CType(dr("nroIntCritFiscDenun"), Integer)
                        End If
                        If Not dr("nroIntCritFiscCrd") Is DBNull.Value Then
                            registro.NroIntCritFiscCrd = CType(dr("nroIntCritFiscCrd"), Integer)
                        End If
                        If Not dr("nroIntCritFiscFPT") Is DBNull.Value Then
                            registro.NroIntCritFiscFpt = CType(dr("nroIntCritFiscFPT"), Integer)
                        End If

                        If Not dr("dthEncerramento") Is DBNull.Value Then
                            registro.dthEncerramento = CType(dr("dthEncerramento"), Date)
                        End If

                        If Not dr("codGddTpExpediente") Is DBNull.Value Then
                            registro.CodGddTipoExpediente = CType(dr("codGddTpExpediente"), Integer)
                        End If

                        If Not dr("nroProcKvin80Crva") Is DBNull.Value Then
                            registro.NroProcessoKvin80Crva = CType(dr("nroProcKvin80Crva"), Long)
                        End If

                        If Not dr("nroAutorizKvin245Fpt") Is DBNull.Value Then
                            registro.NroAutorizaKvin245FPT = CType(dr("nroAutorizKvin245Fpt"), Long)
                        End If

                        If Not dr("formRenachKgid161Cfc") Is DBNull.Value Then
                            registro.FormRenachKgid161Cfc = CType(dr("formRenachKgid161Cfc"), String)
                        End If

                        If Not dr("nroProcessoFpt") Is DBNull.Value Then
                            registro.NroProcessoFPT = CType(dr("nroProcessoFpt"), Long)
                        End If

                        If Not dr("nsuKcrd100Crd") Is DBNull.Value Then
                            registro.NsuKcrd100Crd = CType(dr("nsuKcrd100Crd"), Long)
                        End If

                        ' Each filled object is appended in reader order, just as in the
                        ' record-set branch.
                        regs.Add(registro)
                    End While
                End If
            Catch ex As Exception
                Throw ex
            Finally
                ' The reader is closed first, before the connection it reads from.
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                ' Closing a connection that never opened does nothing, so this line is safe to
                ' reach even when the connection string or the open step failed.
                cn.Close()
            End Try
        End If

        ' Both branches end here with the same list, which is empty when nothing matched.
        Return regs
    End Function

End Class
