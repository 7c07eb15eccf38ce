' Reads every inspection-history row stored for one client code in CAFHISTORICOFISCALIZ and
' returns them as HistoricoFiscalizacaoED objects, ordered by nroIntFiscalizacao. One SQL string
' feeds two read paths. When Modulo.Logado() is true the rows come through the pMDB recordset API;
' otherwise the method opens its own OleDbConnection built from GetStringConexao(). Both paths
' copy the same columns into the same properties and skip DBNull values. Whichever path runs, its
' recordset or reader is closed in a Finally block before the list is returned or an exception
' reaches the caller.
Option Explicit On
Imports System.Data.OleDb
Imports PRD1LibC
Imports TELLEREN.Modulo

Partial Public Class HistoricoFiscalizacaoBD
    ''' <summary>
    ''' Builds one entity per row, in query order. The caller gets the same list shape from either
    ''' branch.
    ''' </summary>
    Public Function BuscaHistoricoFiscalizacao(codClienteKgid200 As String) As List(Of HistoricoFiscalizacaoED)
        ' The list is created before any query runs, so a client with no history gets an empty
        ' list rather than Nothing.
        Dim listaHistorico As New List(Of HistoricoFiscalizacaoED)
        ' Single quotes in the client code are doubled to keep the value inside the SQL string
        ' literal: ab'c becomes 'ab''c'. ORDER BY fixes the list order, because both loops append
        ' rows as they arrive.
        Dim strSql = "SELECT * FROM CAFHISTORICOFISCALIZ H" & _
                     " WHERE " & _
                     " H.codClienteKgid200 = '" & Replace(codClienteKgid200, "'", "''") & "'" & _
                     " ORDER BY nroIntFiscalizacao"

        ' The choice of branch decides only how the database is reached. Any column or property
        ' added in one branch has to be added in the other, or the two paths return different
        ' data.
        If Modulo.Logado() Then

            ' rs starts as Nothing so the Finally block can tell whether OpenPRRecordSet succeeded
            ' before it calls CloseRSet.
            Dim rs As PRRecordSet = Nothing

            Try

                ' The recordset is opened forward-only, which fits the single pass made with
                ' MoveNext below.
                rs = pMDB.OpenPRRecordSet(strSql, prTipoPRRecordset.prForwardOnly)
                ' If the query matches nothing, EOF is already true here, the loop body never runs
                ' and the empty list is returned.
                While Not rs.EOF
                    ' A new entity is made on every pass, so each list entry is a separate object
                    ' and not one instance overwritten row after row.
                    Dim historico As New HistoricoFiscalizacaoED

                    ' Each column is checked against DBNull first. Converting DBNull.Value to a
                    ' typed property would raise an error, so a null column leaves that property
                    ' at its default value instead.
                    If rs.Fields("nroIntHistoricoFisc").Value IsNot DBNull.Value Then historico.NroIntHistoricoFisc = rs.Fields("nroIntHistoricoFisc").Value
                    If rs.Fields("descricao").Value IsNot DBNull.Value Then historico.Descricao = rs.Fields("descricao").Value
                    If rs.Fields("codGddTipoDestino").Value IsNot DBNull.Value Then historico.CodGddTipoDestino = rs.Fields("codGddTipoDestino").Value
                    If rs.Fields("codClienteKgid200").Value IsNot DBNull.Value Then historico.CodClienteKgid200 = rs.Fields("codClienteKgid200").Value
                    If rs.Fields("docIdentKgid205").Value IsNot DBNull.Value Then historico.DocIdentKgid205 = rs.Fields("docIdentKgid205").Value
                    If rs.Fields("ufDocIdentKgid205").Value IsNot DBNull.Value Then historico.UfDocIdentKgid205 = rs.Fields("ufDocIdentKgid205").Value
                    If rs.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value Then historico.NroIntFiscalizacao = rs.Fields("nroIntFiscalizacao").Value
                    ' Several column names differ from their property names: nroIntGrupoFiscaliz
                    ' goes to NroIntGrupoFiscalizado, CodGddTpExpediente to CodGddTipoExpediente,
                    ' nroProcKvin80Crva to NroProcessoKvin80Crva. Renaming either side means
                    ' updating these pairs in both branches.
                    If rs.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value Then historico.NroIntGrupoFiscalizado = rs.Fields("nroIntGrupoFiscaliz").Value
                    If rs.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value Then historico.NroIntItemFiscalizado = rs.Fields("nroIntItemFiscaliz").Value
                    If rs.Fields("nroIntAvaliacao").Value IsNot DBNull.Value Then historico.NroIntAvaliacao = rs.Fields("nroIntAvaliacao").Value
                    If rs.Fields("dthDownload").Value IsNot DBNull.Value Then historico.DthDownload = rs.Fields("dthDownload").Value
                    If rs.Fields("anoCodFisc").Value IsNot DBNull.Value Then historico.AnoCodFisc = rs.Fields("anoCodFisc").Value
                    If rs.Fields("seqCodFisc").Value IsNot DBNull.Value Then historico.SeqCodFisc = rs.Fields("seqCodFisc").Value
                    If rs.Fields("dthAbertura").Value IsNot DBNull.Value Then historico.DthAbertura = rs.Fields("dthAbertura").Value
                    If rs.Fields("codGddTpFiscalizacao").Value IsNot DBNull.Value Then historico.CodGddTpFiscalizacao = rs.Fields("codGddTpFiscalizacao").Value
                    If rs.Fields("dthLimitePendencia").Value IsNot DBNull.Value Then historico.DthLimitePendencia = rs.Fields("dthLimitePendencia").Value
                    If rs.Fields("descricaoNomeGrupo").Value IsNot DBNull.Value Then historico.DescricaoNomeGrupo = rs.Fields("descricaoNomeGrupo").Value
                    If rs.Fields("descricaoItemFisc").Value IsNot DBNull.Value Then historico.DescricaoItemFisc = rs.Fields("descricaoItemFisc").Value
                    If rs.Fields("descricaoAvaliacao").Value IsNot DBNull.Value Then historico.DescricaoAvaliacao = rs.Fields("descricaoAvaliacao").Value
                    If rs.Fields("descricaoCriterio").Value IsNot DBNull.Value Then historico.DescricaoCriterio = rs.Fields("descricaoCriterio").Value
                    If rs.Fields("seqCodApresentacao").Value IsNot DBNull.Value Then historico.SeqCodApresentacao = rs.Fields("seqCodApresentacao").Value
                    If rs.Fields("nroIntCritFiscCreden").Value IsNot DBNull.Value Then historico.NroIntCritFiscCreden = rs.Fields("nroIntCritFiscCreden").Value
                    If rs.Fields("nroIntCritFiscHab").Value IsNot DBNull.Value Then historico.NroIntCritFiscHab = rs.Fields("nroIntCritFiscHab").Value
                    If rs.Fields("nroIntCritFiscVei").Value IsNot DBNull.Value Then historico.NroIntCritFiscVei = rs.Fields("nroIntCritFiscVei").Value
                    If rs.Fields("nroIntCritFiscDenun").Value IsNot DBNull.Value Then historico.NroIntCritFiscDenun = rs.Fields("nroIntCritFiscDenun").Value
                    If rs.Fields("nroIntCritFiscCrd").Value IsNot DBNull.Value Then historico.NroIntCritFiscCrd = rs.Fields("nroIntCritFiscCrd").Value
                    If rs.Fields("nroIntCritFiscFPT").Value IsNot DBNull.Value Then historico.NroIntCritFiscFpt = rs.Fields("nroIntCritFiscFPT").Value
                    If rs.Fields("dthEncerramento").Value IsNot DBNull.Value Then historico.dthEncerramento = rs.Fields("dthEncerramento").Value
                    If rs.Fields("CodGddTpExpediente").Value IsNot DBNull.Value Then historico.CodGddTipoExpediente = rs.Fields("CodGddTpExpediente").Value
                    If rs.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value Then historico.NroProcessoKvin80Crva = rs.Fields("nroProcKvin80Crva").Value
                    If rs.Fields("nroAutorizKvin245Fpt").Value IsNot DBNull.Value Then historico.NroAutorizaKvin245FPT = rs.Fields("nroAutorizKvin245Fpt").Value
                    If rs.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value Then historico.FormRenachKgid161Cfc = rs.Fields("formRenachKgid161Cfc").Value
                    If rs.Fields("nroProcessoFpt").Value IsNot DBNull.Value Then historico.NroProcessoFPT = rs.Fields("nroProcessoFpt").Value
                    If rs.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value Then historico.NsuKcrd100Crd = rs.Fields("nsuKcrd100Crd").Value

                    ' The entity is added only after all columns are copied, so a conversion error
                    ' partway through leaves the half-filled row out of the list.
                    listaHistorico.Add(historico)
                    ' MoveNext is the only thing that moves the loop toward EOF; without it the
                    ' same row would be read forever.
                    rs.MoveNext()
                End While
            Catch ex As Exception
                Throw (ex)
            Finally
                ' This runs on success and on failure. rs is still Nothing if opening the
                ' recordset threw, so the check avoids calling CloseRSet on nothing.
                If rs IsNot Nothing Then rs.CloseRSet()
            End Try


        Else
            ' This branch owns its connection, command and reader, and closes them in its own
            ' Finally block.
            Dim con As New OleDbConnection
            Dim cmd As New OleDbCommand
            ' rdr starts as Nothing so the Finally block can skip Close when ExecuteReader never
            ' returned a reader.
            Dim rdr As OleDbDataReader = Nothing

            Try

                ' The connection string is fetched before Open, because Open needs it already set.
                con.ConnectionString = GetStringConexao()
                cmd.CommandText = strSql
                con.Open()
                ' The command is linked to the connection just before ExecuteReader, which
                ' requires an open connection.
                cmd.Connection = con
                rdr = cmd.ExecuteReader()
                ' Read moves to the next row and returns False after the last one. With no
                ' matching rows it is False at once, and the empty list is returned.
                While (rdr.Read())

                    Dim historico As New HistoricoFiscalizacaoED
                    ' This mapping repeats the recordset mapping column by column, with the same
                    ' DBNull checks. Keep the two in step.
                    If rdr.Item("nroIntHistoricoFisc") IsNot DBNull.Value Then historico.NroIntHistoricoFisc = rdr.Item("nroIntHistoricoFisc")
                    If rdr.Item("descricao") IsNot DBNull.Value Then historico.Descricao = rdr.Item("descricao")
                    If rdr.Item("codGddTipoDestino") IsNot DBNull.Value Then historico.CodGddTipoDestino = rdr.Item("codGddTipoDestino")
                    If rdr.Item("codClienteKgid200") IsNot DBNull.Value Then historico.CodClienteKgid200 = rdr.Item("codClienteKgid200")
                    If rdr.Item("docIdentKgid205") IsNot DBNull.Value Then historico.DocIdentKgid205 = rdr.Item("docIdentKgid205")
                    If rdr.Item("ufDocIdentKgid205") IsNot DBNull.Value Then historico.UfDocIdentKgid205 = rdr.Item("ufDocIdentKgid205")
                    If rdr.Item("nroIntFiscalizacao") IsNot DBNull.Value Then historico.NroIntFiscalizacao = rdr.Item("nroIntFiscalizacao")
                    If rdr.Item("nroIntGrupoFiscaliz") IsNot DBNull.Value Then historico.NroIntGrupoFiscalizado = rdr.Item("nroIntGrupoFiscaliz")
                    If rdr.Item("nroIntItemFiscaliz") IsNot DBNull.Value Then historico.NroIntItemFiscalizado = rdr.Item("nroIntItemFiscaliz")
                    If rdr.Item("nroIntAvaliacao") IsNot DBNull.Value Then historico.NroIntAvaliacao = rdr.Item("nroIntAvaliacao")
                    If rdr.Item("dthDownload") IsNot DBNull.Value Then historico.DthDownload = rdr.Item("dthDownload")
                    If rdr.Item("anoCodFisc") IsNot DBNull.Value Then historico.AnoCodFisc = rdr.Item("anoCodFisc")
                    If rdr.Item("seqCodFisc") IsNot DBNull.Value Then historico.SeqCodFisc = rdr.Item("seqCodFisc")
                    If rdr.Item("dthAbertura") IsNot DBNull.Value Then historico.DthAbertura = rdr.Item("dthAbertura")
                    If rdr.Item("codGddTpFiscalizacao") IsNot DBNull.Value Then historico.CodGddTpFiscalizacao = rdr.Item("codGddTpFiscalizacao")
                    If rdr.Item("dthLimitePendencia") IsNot DBNull.Value Then historico.DthLimitePendencia = rdr.Item("dthLimitePendencia")
                    If rdr.Item("descricaoNomeGrupo") IsNot DBNull.Value Then historico.DescricaoNomeGrupo = rdr.Item("descricaoNomeGrupo")
                    If rdr.Item("descricaoItemFisc") IsNot DBNull.Value Then historico.DescricaoItemFisc = rdr.Item("descricaoItemFisc")
                    If rdr.Item("descricaoAvaliacao") IsNot DBNull.Value Then historico.DescricaoAvaliacao = rdr.Item("descricaoAvaliacao")
                    If rdr.Item("descricaoCriterio") IsNot DBNull.Value Then historico.DescricaoCriterio = rdr.Item("descricaoCriterio")
                    If rdr.Item("seqCodApresentacao") IsNot DBNull.Value Then historico.SeqCodApresentacao = rdr.Item("seqCodApresentacao")
                    If rdr.Item("nroIntCritFiscCreden") IsNot DBNull.Value Then historico.NroIntCritFiscCreden = rdr.Item("nroIntCritFiscCreden")
                    If rdr.Item("nroIntCritFiscHab") IsNot DBNull.Value Then historico.NroIntCritFiscHab = rdr.Item("nroIntCritFiscHab")
                    If rdr.Item("nroIntCritFiscVei") IsNot DBNull.Value Then historico.NroIntCritFiscVei = rdr.Item("nroIntCritFiscVei")
                    If rdr.Item("nroIntCritFiscDenun") IsNot DBNull.Value Then historico.NroIntCritFiscDenun = rdr.Item("nroIntCritFiscDenun")
                    If rdr.Item("nroIntCritFiscCrd") IsNot DBNull.Value Then historico.NroIntCritFiscCrd = rdr.Item("nroIntCritFiscCrd")
                    If rdr.Item("nroIntCritFiscFPT") IsNot DBNull.Value Then historico.NroIntCritFiscFpt = rdr.Item("nroIntCritFiscFPT")
                    If rdr.Item("dthEncerramento") IsNot DBNull.Value Then historico.dthEncerramento = rdr.Item("dthEncerramento")
                    If rdr.Item("CodGddTpExpediente") IsNot DBNull.Value Then historico.CodGddTipoExpediente = rdr.Item("CodGddTpExpediente")

                    If rdr.Item("nroProcKvin80Crva") IsNot DBNull.Value Then historico.NroProcessoKvin80Crva = rdr.Item("nroProcKvin80Crva")

                    If rdr.Item("nroAutorizKvin245Fpt") IsNot DBNull.Value Then historico.NroAutorizaKvin245FPT = rdr.Item("nroAutorizKvin245Fpt")

                    If rdr.Item("formRenachKgid161Cfc") IsNot DBNull.Value Then historico.FormRenachKgid161Cfc = rdr.Item("formRenachKgid161Cfc")

                    If rdr.Item("nroProcessoFpt") IsNot DBNull.Value Then historico.NroProcessoFPT = rdr.Item("nroProcessoFpt")

                    If rdr.Item("nsuKcrd100Crd") IsNot DBNull.Value Then historico.NsuKcrd100Crd = rdr.Item("nsuKcrd100Crd")

                    ' Unlike the recordset loop, no explicit move call is needed here, because
                    ' rdr.Read() in the While condition advances the reader.
                    listaHistorico.Add(historico)

                End While

            Catch ex As Exception
                Throw (ex)
            Finally
                ' The reader is closed before the connection it uses. Closing an OleDbConnection
                ' that never opened does not raise an error, so con.Close() can run even when Open
                ' failed.
                If rdr IsNot Nothing Then rdr.Close()
                con.Close()
            End Try

        End If


        ' Both branches fill the same listaHistorico, so a single return covers either path.
        Return listaHistorico
    End Function
End Class
