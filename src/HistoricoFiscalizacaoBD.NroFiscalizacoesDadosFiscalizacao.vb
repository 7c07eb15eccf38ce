' Reads inspection history rows from the CAFHISTORICOFISCALIZ table through one of two data paths
' chosen by Logado(). When Logado() is true, the shared pMDB object opens a forward-only
' PRRecordSet; otherwise a new OleDb connection is built from GetStringConexao(), used for the one
' query and closed. One method returns the distinct inspection numbers for a document and its
' state, highest first. The other copies the first downloaded history row for a client code and
' inspection number into a HistoricoFiscalizacaoED. Both build their SQL by concatenation,
' doubling single quotes in string arguments, and both skip NULL columns so the target keeps its
' default.
Imports PRD1LibC

Partial Public Class HistoricoFiscalizacaoBD


    ''' <summary>
    ''' Returns one entry per distinct nroIntFiscalizacao among rows whose document and state both
    ''' match, in descending order. For example, stored values 12, 12 and 7 give the list 12, 7.
    ''' When no row matches, the result is an empty list rather than Nothing. The query is the same
    ''' in both branches, so the order comes from the database in either case.
    ''' </summary>
    Public Function BuscaNroFiscalizacoesHistorico(ByVal ufDocIdentKgid205 As String, _
                                                    ByVal docIdentKgid205 As String) As List(Of System.Int32)
        Dim VListaNroIntFiscalizacao As New List(Of System.Int32)
        Dim stSql As String
        Dim oRSet As PRD1LibC.PRRecordSet
        Dim dr As OleDb.OleDbDataReader
        ' vrsNroIntFiscaliz is only used on the PRRecordSet path and NroIntFiscaliz only on the
        ' OleDb path, even though both play the same role.
        Dim vrsNroIntFiscaliz As Int32
        Dim cnn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim NroIntFiscaliz As Int32


        ' Each single quote in an argument is doubled, so a document value such as AB'C is sent as
        ' 'AB''C' and the string literal still ends where intended. Both the document and its
        ' state are compared as quoted text.
        stSql = "SELECT DISTINCT nroIntFiscalizacao" & _
                " FROM CAFHISTORICOFISCALIZ H" & _
                " WHERE " & _
                " H.docIdentKgid205 = '" & Replace(docIdentKgid205, "'", "''") & "'" & _
                " AND H.ufDocIdentKgid205 = '" & Replace(ufDocIdentKgid205, "'", "''") & "'" & _
                " ORDER BY nroIntFiscalizacao DESC"

        ' The branch is chosen on every call. The first branch reuses pMDB, while the second opens
        ' a connection that lives only for this call and is closed in its Finally block.
        If Logado() Then

            Try
                ' A forward-only recordset can only be read in one pass, which is all the loop
                ' below needs.
                oRSet = pMDB.OpenPRRecordSet(stSql, prTipoPRRecordset.pr_FORWARD_ONLY)

                Do While Not oRSet.EOF

                    ' Assigning Nothing to an Int32 gives 0. A NULL nroIntFiscalizacao is
                    ' therefore added to the list as 0, and callers cannot tell it apart from a
                    ' stored 0.
                    vrsNroIntFiscaliz = Nothing
                    If Not oRSet.Fields("nroIntFiscalizacao").Value Is DBNull.Value Then
                        ' Value is an Object here, so this assignment depends on implicit
                        ' conversion to Int32. A value that cannot be converted raises an
                        ' exception, which the Catch below passes on to the caller.
                        vrsNroIntFiscaliz = oRSet.Fields("nroIntFiscalizacao").Value
                    End If

                    VListaNroIntFiscalizacao.Add(vrsNroIntFiscaliz)

                    ' Without MoveNext the recordset never reaches EOF and the loop would never
                    ' end.
                    oRSet.MoveNext()
                Loop

            Catch ex As System.Exception
                ' Rethrows the caught exception. Because the code uses Throw ex, the stack trace
                ' the caller sees starts at this line.
                Throw ex
            Finally
                ' oRSet is still Nothing if OpenPRRecordSet itself threw, so the recordset is only
                ' closed when it was opened.
                If Not oRSet Is Nothing Then
                    oRSet.CloseRSet()
                End If
            End Try

        Else

            ' A new connection and command are created on each call of this branch. Nothing is
            ' shared with the pMDB path.
            cnn = New OleDb.OleDbConnection
            cmd = New OleDb.OleDbCommand

            Try

                ' The steps run in a fixed order. The connection string must be set before Open,
                ' and the command must have an open connection before ExecuteReader.
                cnn.ConnectionString = GetStringConexao()
                cmd.CommandText = stSql
                cnn.Open()
                cmd.Connection = cnn

                dr = cmd.ExecuteReader

                Do While dr.Read
                    ' As in the other branch, a NULL value becomes 0 in the list.
                    NroIntFiscaliz = Nothing
                    If Not dr("nroIntFiscalizacao") Is DBNull.Value Then
                        NroIntFiscaliz = dr("nroIntFiscalizacao")
                    End If

                    VListaNroIntFiscalizacao.Add(NroIntFiscaliz)
                Loop

            Catch ex As System.Exception
                Throw ex
            Finally
                ' dr is Nothing when Open or ExecuteReader failed. Closing the reader before the
                ' connection releases the result set first. Calling Close on a connection that
                ' never opened does not throw.
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                cnn.Close()
            End Try

        End If


        ' Both branches reach this point with the list filled in query order.
        Return VListaNroIntFiscalizacao
    End Function

    ''' <summary>
    ''' Returns a new HistoricoFiscalizacaoED filled from the first row that matches the client code
    ''' and inspection number and has a non-null dthDownload. When no row matches, the object comes
    ''' back with only its constructor defaults. When several rows match, only one is read, and
    ''' because the query has no ORDER BY, which one is not fixed.
    ''' </summary>
    Public Function BuscaDadosFiscalizacao(ByVal codClienteKgid200 As String, _
                                        ByVal nroIntFiscaliz As Integer) As HistoricoFiscalizacaoED

        Dim dEDHistoricoFiscaliz As New HistoricoFiscalizacaoED
        Dim stSql As String
        Dim oRSet As PRD1LibC.PRRecordSet
        Dim dr As OleDb.OleDbDataReader
        Dim cnn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand


        ' nroIntFiscaliz is an Integer, so it is concatenated without quotes. For example, 42
        ' produces "AND nroIntFiscalizacao = 42". Only the client code is quoted, with its single
        ' quotes doubled.
        stSql = "SELECT *" & _
                " FROM CAFHISTORICOFISCALIZ" & _
                " WHERE " & _
                " codClienteKgid200 = '" & Replace(codClienteKgid200, "'", "''") & "'" & _
                " AND nroIntFiscalizacao = " & nroIntFiscaliz & _
                " AND dthDownload is not null "

        ' The same Logado() switch as in BuscaNroFiscalizacoesHistorico chooses between the shared
        ' pMDB recordset and a fresh OleDb connection.
        If Logado() Then

            Try
                oRSet = pMDB.OpenPRRecordSet(stSql, prTipoPRRecordset.pr_FORWARD_ONLY)

                ' The code checks for a row once instead of looping, which is what limits the
                ' result to the first row.
                If Not oRSet.EOF Then
                    ' Each column is tested for DBNull before the assignment. A NULL leaves the
                    ' matching property at whatever HistoricoFiscalizacaoED set when it was
                    ' created.
                    If Not oRSet.Fields("nroIntHistoricoFisc").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntHistoricoFisc = oRSet.Fields("nroIntHistoricoFisc").Value
                    End If

                    If Not oRSet.Fields("descricao").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.Descricao = oRSet.Fields("descricao").Value
                    End If

                    If Not oRSet.Fields("codGddTipoDestino").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.CodGddTipoDestino = oRSet.Fields("codGddTipoDestino").Value
                    End If

                    If Not oRSet.Fields("codClienteKgid200").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.CodClienteKgid200 = oRSet.Fields("codClienteKgid200").Value
                    End If

                    If Not oRSet.Fields("docIdentKgid205").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DocIdentKgid205 = oRSet.Fields("docIdentKgid205").Value
                    End If

                    If Not oRSet.Fields("ufDocIdentKgid205").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.UfDocIdentKgid205 = oRSet.Fields("ufDocIdentKgid205").Value
                    End If

                    If Not oRSet.Fields("nroIntFiscalizacao").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntFiscalizacao = oRSet.Fields("nroIntFiscalizacao").Value
                    End If

                    If Not oRSet.Fields("nroIntGrupoFiscaliz").Value Is DBNull.Value Then
                        ' The column and property names differ here (nroIntGrupoFiscaliz to
                        ' NroIntGrupoFiscalizado). Renaming either side means changing this line
                        ' in both branches.
                        dEDHistoricoFiscaliz.NroIntGrupoFiscalizado = oRSet.Fields("nroIntGrupoFiscaliz").Value
                    End If

                    If Not oRSet.Fields("nroIntItemFiscaliz").Value Is DBNull.Value Then
                        ' Same kind of mismatch: nroIntItemFiscaliz is stored in
                        ' NroIntItemFiscalizado.
                        dEDHistoricoFiscaliz.NroIntItemFiscalizado = oRSet.Fields("nroIntItemFiscaliz").Value
                    End If

                    If Not oRSet.Fields("nroIntAvaliacao").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntAvaliacao = oRSet.Fields("nroIntAvaliacao").Value
                    End If

                    ' The WHERE clause already excludes rows with a NULL dthDownload, so for any
                    ' row read here this test always passes.
                    If Not oRSet.Fields("dthDownload").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DthDownload = oRSet.Fields("dthDownload").Value
                    End If

                    If Not oRSet.Fields("anoCodFisc").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.AnoCodFisc = oRSet.Fields("anoCodFisc").Value
                    End If

                    If Not oRSet.Fields("seqCodFisc").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.SeqCodFisc = oRSet.Fields("seqCodFisc").Value
                    End If

                    If Not oRSet.Fields("dthAbertura").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DthAbertura = oRSet.Fields("dthAbertura").Value
                    End If

                    If Not oRSet.Fields("codGddTpFiscalizacao").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.CodGddTpFiscalizacao = oRSet.Fields("codGddTpFiscalizacao").Value
                    End If

                    If Not oRSet.Fields("dthLimitePendencia").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DthLimitePendencia = oRSet.Fields("dthLimitePendencia").Value
                    End If

                    If Not oRSet.Fields("descricaoNomeGrupo").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoNomeGrupo = oRSet.Fields("descricaoNomeGrupo").Value
                    End If

                    If Not oRSet.Fields("descricaoItemFisc").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoItemFisc = oRSet.Fields("descricaoItemFisc").Value
                    End If

                    If Not oRSet.Fields("descricaoAvaliacao").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoAvaliacao = oRSet.Fields("descricaoAvaliacao").Value
                    End If

                    If Not oRSet.Fields("descricaoCriterio").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoCriterio = oRSet.Fields("descricaoCriterio").Value
                    End If

                    If Not oRSet.Fields("seqCodApresentacao").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.SeqCodApresentacao = oRSet.Fields("seqCodApresentacao").Value
                    End If

                    If Not oRSet.Fields("nroIntCritFiscCreden").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscCreden = oRSet.Fields("nroIntCritFiscCreden").Value
                    End If

                    If Not oRSet.Fields("nroIntCritFiscHab").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscHab = oRSet.Fields("nroIntCritFiscHab").Value
                    End If

                    If Not oRSet.Fields("nroIntCritFiscVei").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscVei = oRSet.Fields("nroIntCritFiscVei").Value
                    End If

                    If Not oRSet.Fields("nroIntCritFiscDenun").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscDenun = oRSet.Fields("nroIntCritFiscDenun").Value
                    End If

                    If Not oRSet.Fields("nroIntCritFiscCrd").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscCrd = oRSet.Fields("nroIntCritFiscCrd").Value
                    End If

                    If Not oRSet.Fields("nroIntCritFiscFPT").Value Is DBNull.Value Then
                        ' The column is spelled nroIntCritFiscFPT, and the property takes a
                        ' different casing.
                        dEDHistoricoFiscaliz.NroIntCritFiscFpt = oRSet.Fields("nroIntCritFiscFPT").Value
                    End If

                    If Not oRSet.Fields("dthEncerramento").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.dthEncerramento = oRSet.Fields("dthEncerramento").Value
                    End If

                    If Not oRSet.Fields("CodGddTpExpediente").Value Is DBNull.Value Then
                        ' The column CodGddTpExpediente maps to a property spelled
                        ' CodGddTipoExpediente.
                        dEDHistoricoFiscaliz.CodGddTipoExpediente = oRSet.Fields("CodGddTpExpediente").Value
                    End If

                    ' Número com longint
                    If Not oRSet.Fields("nroProcKvin80Crva").Value Is DBNull.Value Then
                        ' The column nroProcKvin80Crva is written to a property with the longer
                        ' name NroProcessoKvin80Crva.
                        dEDHistoricoFiscaliz.NroProcessoKvin80Crva = oRSet.Fields("nroProcKvin80Crva").Value
                    End If

                    ' Número com longint
                    If Not oRSet.Fields("nroAutorizKvin245Fpt").Value Is DBNull.Value Then
                        ' The column nroAutorizKvin245Fpt maps to NroAutorizaKvin245FPT, which is
                        ' spelled differently from the column.
                        dEDHistoricoFiscaliz.NroAutorizaKvin245FPT = oRSet.Fields("nroAutorizKvin245Fpt").Value
                    End If

                    If Not oRSet.Fields("formRenachKgid161Cfc").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.FormRenachKgid161Cfc = oRSet.Fields("formRenachKgid161Cfc").Value
                    End If

                    ' Número com longint
                    If Not oRSet.Fields("nroProcessoFpt").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroProcessoFPT = oRSet.Fields("nroProcessoFpt").Value
                    End If

                    ' Número com longint
                    If Not oRSet.Fields("nsuKcrd100Crd").Value Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NsuKcrd100Crd = oRSet.Fields("nsuKcrd100Crd").Value
                    End If
                End If

                ' The Return sits inside the Try, so the Finally block still closes the recordset
                ' before control goes back to the caller.
                Return dEDHistoricoFiscaliz

            Catch ex As System.Exception
                ' Rethrows with Throw ex, so the caller's stack trace starts at this line, the
                ' same as in the first method.
                Throw ex
            Finally
                ' Skips the close when OpenPRRecordSet failed before oRSet was assigned.
                If Not oRSet Is Nothing Then
                    oRSet.CloseRSet()
                End If
            End Try

        Else

            ' This branch repeats the column-to-property list from the recordset branch. A column
            ' added to or removed from one list has to change in the other too, or the two paths
            ' return differently filled objects.
            cnn = New OleDb.OleDbConnection
            cmd = New OleDb.OleDbCommand

            Try

                ' The order is the same as in the first method: connection string, command text,
                ' Open, then attaching the connection before executing.
                cnn.ConnectionString = GetStringConexao()
                cmd.CommandText = stSql
                cnn.Open()
                cmd.Connection = cnn

                dr = cmd.ExecuteReader
                ' A single Read takes at most the first row, which matches the If Not EOF test in
                ' the other branch.
                If dr.Read Then
                    ' The reader indexer looks up columns by name. A name that is not in the
                    ' SELECT * result raises IndexOutOfRangeException, so a renamed table column
                    ' breaks this line at run time.
                    If Not dr("nroIntHistoricoFisc") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntHistoricoFisc = dr("nroIntHistoricoFisc")
                    End If

                    If Not dr("descricao") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.Descricao = dr("descricao")
                    End If

                    If Not dr("codGddTipoDestino") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.CodGddTipoDestino = dr("codGddTipoDestino")
                    End If

                    If Not dr("codClienteKgid200") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.CodClienteKgid200 = dr("codClienteKgid200")
                    End If

                    If Not dr("docIdentKgid205") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DocIdentKgid205 = dr("docIdentKgid205")
                    End If

                    If Not dr("ufDocIdentKgid205") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.UfDocIdentKgid205 = dr("ufDocIdentKgid205")
                    End If

                    If Not dr("nroIntFiscalizacao") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntFiscalizacao = dr("nroIntFiscalizacao")
                    End If

                    If Not dr("nroIntGrupoFiscaliz") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    End If

                    If Not dr("nroIntItemFiscaliz") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                    End If

                    If Not dr("nroIntAvaliacao") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntAvaliacao = dr("nroIntAvaliacao")
                    End If

                    ' The SQL filter guarantees this column is never NULL on a returned row, just
                    ' as in the recordset branch.
                    If Not dr("dthDownload") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DthDownload = dr("dthDownload")
                    End If

                    If Not dr("anoCodFisc") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.AnoCodFisc = dr("anoCodFisc")
                    End If

                    If Not dr("seqCodFisc") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.SeqCodFisc = dr("seqCodFisc")
                    End If

                    If Not dr("dthAbertura") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DthAbertura = dr("dthAbertura")
                    End If

                    If Not dr("codGddTpFiscalizacao") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.CodGddTpFiscalizacao = dr("codGddTpFiscalizacao")
                    End If

                    If Not dr("dthLimitePendencia") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DthLimitePendencia = dr("dthLimitePendencia")
                    End If

                    If Not dr("descricaoNomeGrupo") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoNomeGrupo = dr("descricaoNomeGrupo")
                    End If

                    If Not dr("descricaoItemFisc") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoItemFisc = dr("descricaoItemFisc")
                    End If

                    If Not dr("descricaoAvaliacao") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoAvaliacao = dr("descricaoAvaliacao")
                    End If

                    If Not dr("descricaoCriterio") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.DescricaoCriterio = dr("descricaoCriterio")
                    End If

                    If Not dr("seqCodApresentacao") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.SeqCodApresentacao = dr("seqCodApresentacao")
                    End If

                    If Not dr("nroIntCritFiscCreden") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")
                    End If

                    If Not dr("nroIntCritFiscHab") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscHab = dr("nroIntCritFiscHab")
                    End If

                    If Not dr("nroIntCritFiscVei") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscVei = dr("nroIntCritFiscVei")
                    End If

                    If Not dr("nroIntCritFiscDenun") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
                    End If

                    If Not dr("nroIntCritFiscCrd") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscCrd = dr("nroIntCritFiscCrd")
                    End If

                    If Not dr("nroIntCritFiscFPT") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroIntCritFiscFpt = dr("nroIntCritFiscFPT")
                    End If

                    If Not dr("dthEncerramento") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.dthEncerramento = dr("dthEncerramento")
                    End If

                    If Not dr("CodGddTpExpediente") Is DBNull.Value Then
                        ' The same CodGddTpExpediente to CodGddTipoExpediente name mismatch as in
                        ' the recordset branch.
                        dEDHistoricoFiscaliz.CodGddTipoExpediente = dr("CodGddTpExpediente")
                    End If

                    ' Número com longint
                    If Not dr("nroProcKvin80Crva") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    End If

                    ' Número com longint
                    If Not dr("nroAutorizKvin245Fpt") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroAutorizaKvin245FPT = dr("nroAutorizKvin245Fpt")
                    End If

                    If Not dr("formRenachKgid161Cfc") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    End If

                    ' Número com longint
                    If Not dr("nroProcessoFpt") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NroProcessoFPT = dr("nroProcessoFpt")
                    End If

                    ' Número com longint
                    If Not dr("nsuKcrd100Crd") Is DBNull.Value Then
                        dEDHistoricoFiscaliz.NsuKcrd100Crd = dr("nsuKcrd100Crd")
                    End If
                End If

                ' Returning from inside the Try still runs Finally, which closes the reader and
                ' then the connection.
                Return dEDHistoricoFiscaliz

            Catch ex As System.Exception
                Throw ex
            Finally
                ' dr stays Nothing if Open or ExecuteReader threw, so it is only closed when it
                ' exists.
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                ' The connection is closed on success and on failure alike, so no connection
                ' outlives the call.
                cnn.Close()
            End Try

        End If

    End Function
End Class
