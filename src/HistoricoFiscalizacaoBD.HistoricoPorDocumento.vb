' Loads every row of CAFHISTORICOFISCALIZ whose docIdentKgid205 and ufDocIdentKgid205 columns
' equal the two given strings, and returns them as HistoricoFiscalizacaoED objects. One SQL string
' is built first. Modulo.Logado() then picks how it runs: through a PRRecordSet opened on pMDB, or
' through an OleDb connection built from Modulo.GetStringConexao(). Both paths copy the same
' columns into a new entity per row, leave a property at its default when the column is DBNull,
' and close their reader or recordset in Finally. Rows come back ordered by nroIntFiscalizacao,
' and when nothing matches the result is an empty list rather than Nothing.
Imports System.Data.OleDb
Imports System.Collections.Generic
Imports System.Reflection
Imports PRD1LibC
Imports PRD1LibC.prTipoPRRecordset

Partial Public Class HistoricoFiscalizacaoBD

#Region "BuscaHistoricoFiscalizacao"
    ''' <summary>
    ''' The first parameter is the uf value and the second is the document value, so callers must
    ''' pass them in that order. Both values are matched by exact equality in SQL.
    ''' </summary>
    Public Function BuscaHistoricoFiscalizacao(ByVal ufDocIdentKgid205 As String, docIdentKgid205 As String) As List(Of HistoricoFiscalizacaoED)

        ' The list is created before the branch so that both paths fill the same list and a query
        ' with no rows still returns an empty list.
        Dim lista As New List(Of HistoricoFiscalizacaoED)

        ' Each argument has its single quotes doubled before it is placed between quotes in the
        ' SQL text, so a value like A'B is written as 'A''B'. The ORDER BY sorts ascending by
        ' nroIntFiscalizacao, and rows sharing the same value have no guaranteed order among
        ' themselves.
        Dim SQL As String = "SELECT * FROM CAFHISTORICOFISCALIZ H WHERE " & _
                       " H.docIdentKgid205 = '" & Replace(docIdentKgid205, "'", "''") & "' " & _
                       "AND  H.ufDocIdentKgid205 = '" & Replace(ufDocIdentKgid205, "'", "''") & "' " & _
                       "ORDER BY nroIntFiscalizacao"

        ' Only this flag chooses the data path. The SQL and the column-to-property mapping are the
        ' same in both branches.
        If Modulo.Logado() Then

            ' The recordset starts as Nothing so the Finally block can tell whether
            ' OpenPRRecordSet ever returned an object.
            Dim rstDados As PRRecordSet = Nothing

            Try

                ' The recordset is opened forward-only, which matches the single pass below.
                ' Missing.Value is passed for the last two arguments.
                rstDados = pMDB.OpenPRRecordSet(SQL, _
                                                prTipoPRRecordset.prForwardOnly, _
                                                Missing.Value, _
                                                Missing.Value)

                ' EOF is tested before any field is read, so an empty result skips the loop and
                ' the list stays empty.
                Do While Not rstDados.EOF

                    ' A fresh entity is made for each row so that list entries never share state.
                    Dim historicoED As New HistoricoFiscalizacaoED

                    ' Every column is checked for DBNull before it is assigned, because converting
                    ' DBNull into a typed property would fail. A NULL column leaves that property
                    ' at its default. A non-NULL value that does not convert to the property's
                    ' type throws, and that exception is re-raised below.
                    If Not rstDados.Fields("nroIntHistoricoFisc").Value Is DBNull.Value Then historicoED.NroIntHistoricoFisc = rstDados.Fields("nroIntHistoricoFisc").Value
                    If Not rstDados.Fields("descricao").Value Is DBNull.Value Then historicoED.Descricao = rstDados.Fields("descricao").Value
                    If Not rstDados.Fields("codGddTipoDestino").Value Is DBNull.Value Then historicoED.CodGddTipoDestino = rstDados.Fields("codGddTipoDestino").Value
                    If Not rstDados.Fields("codClienteKgid200").Value Is DBNull.Value Then historicoED.CodClienteKgid200 = rstDados.Fields("codClienteKgid200").Value
                    If Not rstDados.Fields("docIdentKgid205").Value Is DBNull.Value Then historicoED.DocIdentKgid205 = rstDados.Fields("docIdentKgid205").Value
                    If Not rstDados.Fields("ufDocIdentKgid205").Value Is DBNull.Value Then historicoED.UfDocIdentKgid205 = rstDados.Fields("ufDocIdentKgid205").Value
                    If Not rstDados.Fields("nroIntFiscalizacao").Value Is DBNull.Value Then historicoED.NroIntFiscalizacao = rstDados.Fields("nroIntFiscalizacao").Value
                    ' Some column names differ from their property names, for example
                    ' nroIntGrupoFiscaliz goes to NroIntGrupoFiscalizado. The quoted string must
                    ' match the database column, not the property.
                    If Not rstDados.Fields("nroIntGrupoFiscaliz").Value Is DBNull.Value Then historicoED.NroIntGrupoFiscalizado = rstDados.Fields("nroIntGrupoFiscaliz").Value
                    If Not rstDados.Fields("nroIntItemFiscaliz").Value Is DBNull.Value Then historicoED.NroIntItemFiscalizado = rstDados.Fields("nroIntItemFiscaliz").Value
                    If Not rstDados.Fields("nroIntAvaliacao").Value Is DBNull.Value Then historicoED.NroIntAvaliacao = rstDados.Fields("nroIntAvaliacao").Value
                    If Not rstDados.Fields("dthDownload").Value Is DBNull.Value Then historicoED.DthDownload = rstDados.Fields("dthDownload").Value
                    If Not rstDados.Fields("anoCodFisc").Value Is DBNull.Value Then historicoED.AnoCodFisc = rstDados.Fields("anoCodFisc").Value
                    If Not rstDados.Fields("seqCodFisc").Value Is DBNull.Value Then historicoED.SeqCodFisc = rstDados.Fields("seqCodFisc").Value
                    If Not rstDados.Fields("dthAbertura").Value Is DBNull.Value Then historicoED.DthAbertura = rstDados.Fields("dthAbertura").Value
                    If Not rstDados.Fields("codGddTpFiscalizacao").Value Is DBNull.Value Then historicoED.CodGddTpFiscalizacao = rstDados.Fields("codGddTpFiscalizacao").Value
                    If Not rstDados.Fields("dthLimitePendencia").Value Is DBNull.Value Then historicoED.DthLimitePendencia = rstDados.Fields("dthLimitePendencia").Value
                    If Not rstDados.Fields("descricaoNomeGrupo").Value Is DBNull.Value Then historicoED.DescricaoNomeGrupo = rstDados.Fields("descricaoNomeGrupo").Value
                    If Not rstDados.Fields("descricaoItemFisc").Value Is DBNull.Value Then historicoED.DescricaoItemFisc = rstDados.Fields("descricaoItemFisc").Value
                    If Not rstDados.Fields("descricaoAvaliacao").Value Is DBNull.Value Then historicoED.DescricaoAvaliacao = rstDados.Fields("descricaoAvaliacao").Value
                    If Not rstDados.Fields("descricaoCriterio").Value Is DBNull.Value Then historicoED.DescricaoCriterio = rstDados.Fields("descricaoCriterio").Value
                    If Not rstDados.Fields("seqCodApresentacao").Value Is DBNull.Value Then historicoED.SeqCodApresentacao = rstDados.Fields("seqCodApresentacao").Value
                    If Not rstDados.Fields("nroIntCritFiscCreden").Value Is DBNull.Value Then historicoED.NroIntCritFiscCreden = rstDados.Fields("nroIntCritFiscCreden").Value
                    If Not rstDados.Fields("nroIntCritFiscHab").Value Is DBNull.Value Then historicoED.NroIntCritFiscHab = rstDados.Fields("nroIntCritFiscHab").Value
                    If Not rstDados.Fields("nroIntCritFiscVei").Value Is DBNull.Value Then historicoED.NroIntCritFiscVei = rstDados.Fields("nroIntCritFiscVei").Value
                    If Not rstDados.Fields("nroIntCritFiscDenun").Value Is DBNull.Value Then historicoED.NroIntCritFiscDenun = rstDados.Fields("nroIntCritFiscDenun").Value
                    If Not rstDados.Fields("nroIntCritFiscCrd").Value Is DBNull.Value Then historicoED.NroIntCritFiscCrd = rstDados.Fields("nroIntCritFiscCrd").Value
                    If Not rstDados.Fields("nroIntCritFiscFPT").Value Is DBNull.Value Then historicoED.NroIntCritFiscFpt = rstDados.Fields("nroIntCritFiscFPT").Value
                    ' The column CodGddTpExpediente on the next line is stored in
                    ' CodGddTipoExpediente, another mapping whose names differ.
                    If Not rstDados.Fields("dthEncerramento").Value Is DBNull.Value Then historicoED.dthEncerramento = rstDados.Fields("dthEncerramento").Value
                    If Not rstDados.Fields("CodGddTpExpediente").Value Is DBNull.Value Then historicoED.CodGddTipoExpediente = rstDados.Fields("CodGddTpExpediente").Value
                    If Not rstDados.Fields("nroProcKvin80Crva").Value Is DBNull.Value Then historicoED.NroProcessoKvin80Crva = rstDados.Fields("nroProcKvin80Crva").Value
                    If Not rstDados.Fields("nroAutorizKvin245Fpt").Value Is DBNull.Value Then historicoED.NroAutorizaKvin245FPT = rstDados.Fields("nroAutorizKvin245Fpt").Value
                    If Not rstDados.Fields("formRenachKgid161Cfc").Value Is DBNull.Value Then historicoED.FormRenachKgid161Cfc = rstDados.Fields("formRenachKgid161Cfc").Value
                    If Not rstDados.Fields("nroProcessoFpt").Value Is DBNull.Value Then historicoED.NroProcessoFPT = rstDados.Fields("nroProcessoFpt").Value
                    If Not rstDados.Fields("nsuKcrd100Crd").Value Is DBNull.Value Then historicoED.NsuKcrd100Crd = rstDados.Fields("nsuKcrd100Crd").Value

                    ' Each row is added only after all of its columns have been copied.
                    lista.Add(historicoED)

                    ' Without MoveNext, EOF would never become true and the loop would add the
                    ' same row forever.
                    rstDados.MoveNext()

                Loop

            Catch ex As Exception

                ' The exception is passed on to the caller, so the rows collected so far are never
                ' returned. The Finally block still runs first.
                Throw ex

            Finally

                ' This runs on both success and failure. If OpenPRRecordSet threw, rstDados is
                ' still Nothing and nothing is closed.
                If Not rstDados Is Nothing Then rstDados.CloseRSet()

            End Try

        Else

            ' The connection and command are created outside the Try, so the Finally can always
            ' refer to conn.
            Dim conn As New OleDbConnection
            Dim cmd As New OleDbCommand
            ' The reader starts as Nothing so the Finally block can skip it when ExecuteReader
            ' never ran.
            Dim dr As OleDbDataReader = Nothing

            Try

                ' The connection string is fetched on every call, and the connection is opened and
                ' attached to the command before ExecuteReader, which requires an open connection.
                conn.ConnectionString = Modulo.GetStringConexao()
                cmd.CommandText = SQL
                conn.Open()
                cmd.Connection = conn

                dr = cmd.ExecuteReader()

                ' Read both moves to the next row and reports whether one exists, so this loop
                ' needs no separate advance step.
                Do While dr.Read()

                    Dim historicoED As New HistoricoFiscalizacaoED

                    ' This mapping repeats the recordset branch column for column. Any column
                    ' added, renamed or removed must be changed in both loops, or the result will
                    ' depend on which path ran.
                    If Not dr("nroIntHistoricoFisc") Is DBNull.Value Then historicoED.NroIntHistoricoFisc = dr("nroIntHistoricoFisc")
                    If Not dr("descricao") Is DBNull.Value Then historicoED.Descricao = dr("descricao")
                    If Not dr("codGddTipoDestino") Is DBNull.Value Then historicoED.CodGddTipoDestino = dr("codGddTipoDestino")
                    If Not dr("codClienteKgid200") Is DBNull.Value Then historicoED.CodClienteKgid200 = dr("codClienteKgid200")
                    If Not dr("docIdentKgid205") Is DBNull.Value Then historicoED.DocIdentKgid205 = dr("docIdentKgid205")
                    If Not dr("ufDocIdentKgid205") Is DBNull.Value Then historicoED.UfDocIdentKgid205 = dr("ufDocIdentKgid205")
                    If Not dr("nroIntFiscalizacao") Is DBNull.Value Then historicoED.NroIntFiscalizacao = dr("nroIntFiscalizacao")
                    If Not dr("nroIntGrupoFiscaliz") Is DBNull.Value Then historicoED.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    If Not dr("nroIntItemFiscaliz") Is DBNull.Value Then historicoED.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                    If Not dr("nroIntAvaliacao") Is DBNull.Value Then historicoED.NroIntAvaliacao = dr("nroIntAvaliacao")
                    If Not dr("dthDownload") Is DBNull.Value Then historicoED.DthDownload = dr("dthDownload")
                    If Not dr("anoCodFisc") Is DBNull.Value Then historicoED.AnoCodFisc = dr("anoCodFisc")
                    If Not dr("seqCodFisc") Is DBNull.Value Then historicoED.SeqCodFisc = dr("seqCodFisc")
                    If Not dr("dthAbertura") Is DBNull.Value Then historicoED.DthAbertura = dr("dthAbertura")
                    If Not dr("codGddTpFiscalizacao") Is DBNull.Value Then historicoED.CodGddTpFiscalizacao = dr("codGddTpFiscalizacao")
                    If Not dr("dthLimitePendencia") Is DBNull.Value Then historicoED.DthLimitePendencia = dr("dthLimitePendencia")
                    If Not dr("descricaoNomeGrupo") Is DBNull.Value Then historicoED.DescricaoNomeGrupo = dr("descricaoNomeGrupo")
                    If Not dr("descricaoItemFisc") Is DBNull.Value Then historicoED.DescricaoItemFisc = dr("descricaoItemFisc")
                    If Not dr("descricaoAvaliacao") Is DBNull.Value Then historicoED.DescricaoAvaliacao = dr("descricaoAvaliacao")
                    If Not dr("descricaoCriterio") Is DBNull.Value Then historicoED.DescricaoCriterio = dr("descricaoCriterio")
                    If Not dr("seqCodApresentacao") Is DBNull.Value Then historicoED.SeqCodApresentacao = dr("seqCodApresentacao")
                    If Not dr("nroIntCritFiscCreden") Is DBNull.Value Then historicoED.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")
                    If Not dr("nroIntCritFiscHab") Is DBNull.Value Then historicoED.NroIntCritFiscHab = dr("nroIntCritFiscHab")
                    If Not dr("nroIntCritFiscVei") Is DBNull.Value Then historicoED.NroIntCritFiscVei = dr("nroIntCritFiscVei")
                    If Not dr("nroIntCritFiscDenun") Is DBNull.Value Then historicoED.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
                    If Not dr("nroIntCritFiscCrd") Is DBNull.Value Then historicoED.NroIntCritFiscCrd = dr("nroIntCritFiscCrd")
                    If Not dr("nroIntCritFiscFPT") Is DBNull.Value Then historicoED.NroIntCritFiscFpt = dr("nroIntCritFiscFPT")
                    If Not dr("dthEncerramento") Is DBNull.Value Then historicoED.dthEncerramento = dr("dthEncerramento")
                    ' The column CodGddTpExpediente is stored in CodGddTipoExpediente here as
                    ' well, so the two branches give the same result.
                    If Not dr("CodGddTpExpediente") Is DBNull.Value Then historicoED.CodGddTipoExpediente = dr("CodGddTpExpediente")
                    If Not dr("nroProcKvin80Crva") Is DBNull.Value Then historicoED.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    If Not dr("nroAutorizKvin245Fpt") Is DBNull.Value Then historicoED.NroAutorizaKvin245FPT = dr("nroAutorizKvin245Fpt")
                    If Not dr("formRenachKgid161Cfc") Is DBNull.Value Then historicoED.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    If Not dr("nroProcessoFpt") Is DBNull.Value Then historicoED.NroProcessoFPT = dr("nroProcessoFpt")
                    If Not dr("nsuKcrd100Crd") Is DBNull.Value Then historicoED.NsuKcrd100Crd = dr("nsuKcrd100Crd")

                    ' The list is shared with the other branch, so the return below treats both
                    ' paths the same way.
                    lista.Add(historicoED)

                Loop

            Catch ex As Exception

                ' The exception is re-raised for the caller, and the reader and connection are
                ' still closed in Finally.
                Throw ex

            Finally

                ' The reader is closed before the connection. dr is Nothing when Open or
                ' ExecuteReader threw before it was assigned.
                If Not dr Is Nothing Then dr.Close()

                ' Close is called even if Open failed. OleDbConnection.Close does not throw on a
                ' connection that is already closed or was never opened.
                conn.Close()

            End Try

        End If

        ' The result is the filled list, or an empty list when no row matched. An exception from
        ' either branch is re-raised before this line is reached.
        Return lista

    End Function

#End Region

End Class
