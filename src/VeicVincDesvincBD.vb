' Reads and deletes rows of CAFVEICVINCDESVINC, the vehicles tied to an accreditation record,
' which in turn belongs to an inspection number. Each read method builds one SQL string, then
' Logado() picks the source: a PRD1LibC recordset opened on the shared pMDB object, or a new
' OleDbConnection built from GetStringConexao() for that call only. Both paths map the same
' columns and close their cursor in Finally. Linked and unlinked vehicles differ only by
' dthDesvinculacao being 0 or greater than 0. The two delete methods run on the caller's
' connection and transaction, so commit or rollback happens outside them.
Imports System.Data.OleDb
Public Class VeicVincDesvincBD

    ''' <summary>
    ''' Returns one VeicVincDesvincED per vehicle still linked (dthDesvinculacao = 0) to an
    ''' accreditation record of the given inspection, or an empty list when nothing matches.
    ''' </summary>
    Function BuscaVeicVinculados(nroIntFiscalizacao As Long) As List(Of VeicVincDesvincED)
        Dim listRet As List(Of VeicVincDesvincED)
        listRet = New List(Of VeicVincDesvincED)

        ' The comma join plus the nroIntDadosCreden equality drops any vehicle row with no
        ' matching CAFDADOSCREDENCIADO row. Unlike the unlinked query, this one also selects
        ' KmAtual.
        Dim sSQL As String = " " & _
         "SELECT V.nroPlaca, " & _
        "        V.txtK230TpVeiculo, " & _
        "        V.txtMarca, " & _
        "        V.ano, " & _
        "        V.txtCategoria, " & _
        "        V.txtEnsinaCnh, " & _
        "        V.dthVenctoLicenc, " & _
        "        V.txtVinculacao, " & _
        "        V.dthDesvinculacao, " & _
        "        V.dthVinculacao ," & _
         "        V.KmAtual" & _
        " FROM CAFVEICVINCDESVINC V , " & _
             "CAFDADOSCREDENCIADO D  " & _
         "WHERE  V.dthDesvinculacao = 0 AND V.nroIntDadosCreden = D.nroIntDadosCreden  AND D.nroIntFiscalizacao =  " & nroIntFiscalizacao

        ' Both branches below fill listRet identically, so a change to the column list or the
        ' mapping has to be made in both.
        If Logado() Then
            Dim pRs As PRD1LibC.PRRecordSet
            Try
                ' The loop walks the dynaset with EOF and MoveNext, building one object per row.
                pRs = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prOpenDynaset)
                While Not pRs.EOF
                    Dim veicvinculados As VeicVincDesvincED
                    veicvinculados = New VeicVincDesvincED

                    ' Every column is tested against DBNull before assignment, so a null column
                    ' leaves that property at the value the new object started with, not a
                    ' converted null.
                    If pRs.Fields("nroPlaca").Value IsNot DBNull.Value Then
                        veicvinculados.NroPlaca = pRs.Fields("nroPlaca").Value
                    End If

                    If pRs.Fields("txtK230TpVeiculo").Value IsNot DBNull.Value Then
                        ' The column is txtK230TpVeiculo but the property is TxtK203TpVeiculo; the
                        ' digits differ, so searching for one name will not find the other.
                        veicvinculados.TxtK203TpVeiculo = pRs.Fields("txtK230TpVeiculo").Value
                    End If

                    If pRs.Fields("ano").Value IsNot DBNull.Value Then
                        veicvinculados.Ano = pRs.Fields("ano").Value
                    End If

                    If pRs.Fields("txtCategoria").Value IsNot DBNull.Value Then
                        veicvinculados.TxtCategoria = pRs.Fields("txtCategoria").Value
                    End If

                    If pRs.Fields("txtEnsinaCnh").Value IsNot DBNull.Value Then
                        veicvinculados.TxtEnsinaCnh = pRs.Fields("txtEnsinaCnh").Value
                    End If

                    If pRs.Fields("dthVenctoLicenc").Value IsNot DBNull.Value Then
                        veicvinculados.DthVenctoLicenc = pRs.Fields("dthVenctoLicenc").Value
                    End If

                    If pRs.Fields("txtVinculacao").Value IsNot DBNull.Value Then
                        veicvinculados.TxtVinculacao = pRs.Fields("txtVinculacao").Value
                    End If

                    If pRs.Fields("dthDesvinculacao").Value IsNot DBNull.Value Then
                        veicvinculados.DthDesvinculacao = pRs.Fields("dthDesvinculacao").Value
                    End If

                    If pRs.Fields("txtMarca").Value IsNot DBNull.Value Then
                        veicvinculados.TxtMarca = pRs.Fields("txtMarca").Value
                    End If

                    If pRs.Fields("dthVinculacao").Value IsNot DBNull.Value Then
                        veicvinculados.DthVinculacao = pRs.Fields("dthVinculacao").Value
                    End If

                    If pRs.Fields("KmAtual").Value IsNot DBNull.Value Then
                        veicvinculados.KmAtual = pRs.Fields("KmAtual").Value
                    End If

                    listRet.Add(veicvinculados)

                    ' MoveNext must stay the last step of the loop body; without it EOF never
                    ' turns true and the loop does not end.
                    pRs.MoveNext()

                End While

            Catch e As Exception
                ' Rethrows to the caller; the Finally block still runs first and closes the
                ' recordset.
                Throw e
            Finally
                ' pRs is still Nothing when OpenPRRecordSet itself threw, and this check keeps
                ' Finally from failing on it.
                If pRs IsNot Nothing Then
                    pRs.CloseRSet()
                End If
            End Try
        Else
            ' Connection, command and reader exist only for this call; the connection is opened
            ' here and closed in Finally whatever happens.
            Dim cnPRD1 As New OleDbConnection()
            Dim cmPRD1 As New OleDbCommand
            Dim dr As OleDbDataReader
            Try
                cnPRD1.ConnectionString = GetStringConexao()
                cmPRD1.CommandText = sSQL
                cnPRD1.Open()
                ' The connection only has to be attached before ExecuteReader; attaching it after
                ' Open makes no difference.
                cmPRD1.Connection = cnPRD1

                dr = cmPRD1.ExecuteReader
                ' Read advances to the next row and returns False after the last one, so an empty
                ' result gives zero iterations and an empty list.
                While dr.Read()
                    Dim veicvinculados As VeicVincDesvincED
                    veicvinculados = New VeicVincDesvincED

                    If dr("nroPlaca") IsNot DBNull.Value Then
                        veicvinculados.NroPlaca = dr("nroPlaca")
                    End If

                    If dr("txtK230TpVeiculo") IsNot DBNull.Value Then
                        veicvinculados.TxtK203TpVeiculo = dr("txtK230TpVeiculo")
                    End If

                    If dr("ano") IsNot DBNull.Value Then
                        veicvinculados.Ano = dr("ano")
                    End If

                    If dr("txtCategoria") IsNot DBNull.Value Then
                        veicvinculados.TxtCategoria = dr("txtCategoria")
                    End If

                    If dr("txtEnsinaCnh") IsNot DBNull.Value Then
                        veicvinculados.TxtEnsinaCnh = dr("txtEnsinaCnh")
                    End If

                    If dr("dthVenctoLicenc") IsNot DBNull.Value Then
                        veicvinculados.DthVenctoLicenc = dr("dthVenctoLicenc")
                    End If

                    If dr("txtVinculacao") IsNot DBNull.Value Then
                        veicvinculados.TxtVinculacao = dr("txtVinculacao")
                    End If

                    If dr("dthDesvinculacao") IsNot DBNull.Value Then
                        veicvinculados.DthDesvinculacao = dr("dthDesvinculacao")
                    End If

                    If dr("txtMarca") IsNot DBNull.Value Then
                        veicvinculados.TxtMarca = dr("txtMarca")
                    End If

                    If dr("dthVinculacao") IsNot DBNull.Value Then
                        veicvinculados.DthVinculacao = dr("dthVinculacao")
                    End If

                    If dr("KmAtual") IsNot DBNull.Value Then
                        veicvinculados.KmAtual = dr("KmAtual")
                    End If

                    listRet.Add(veicvinculados)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                ' dr is Nothing when Open or ExecuteReader failed; the reader is closed before its
                ' connection.
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                cnPRD1.Close()
            End Try
        End If
        ' A list is returned in every case that does not throw, possibly with zero items.
        Return listRet

    End Function


    ''' <summary>
    ''' Same as BuscaVeicVinculados but for unlinked vehicles (dthDesvinculacao &gt; 0). KmAtual is
    ''' not selected, so it is never set on these objects, and reading it from pRs or dr here would
    ''' fail for lack of that column.
    ''' </summary>
    Function BuscaVeicDesvinculados(nroIntFiscalizacao As Long) As List(Of VeicVincDesvincED)
        Dim listRet As List(Of VeicVincDesvincED)
        listRet = New List(Of VeicVincDesvincED)

        Dim sSQL As String = " " & _
         "SELECT V.nroPlaca, " & _
        "        V.txtK230TpVeiculo, " & _
        "        V.txtMarca, " & _
        "        V.ano, " & _
        "        V.txtCategoria, " & _
        "        V.txtEnsinaCnh, " & _
        "        V.dthVenctoLicenc, " & _
        "        V.txtVinculacao, " & _
        "        V.dthDesvinculacao, " & _
        "        V.dthVinculacao " & _
        " FROM CAFVEICVINCDESVINC V , " & _
             "CAFDADOSCREDENCIADO D  " & _
         "WHERE  V.dthDesvinculacao > 0 AND V.nroIntDadosCreden = D.nroIntDadosCreden  AND D.nroIntFiscalizacao =  " & nroIntFiscalizacao

        If Logado() Then
            Dim pRs As PRD1LibC.PRRecordSet
            Try
                pRs = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prOpenDynaset)
                While Not pRs.EOF
                    Dim veicdesvinculados As VeicVincDesvincED
                    veicdesvinculados = New VeicVincDesvincED

                    If pRs.Fields("nroPlaca").Value IsNot DBNull.Value Then
                        veicdesvinculados.NroPlaca = pRs.Fields("nroPlaca").Value
                    End If

                    If pRs.Fields("txtK230TpVeiculo").Value IsNot DBNull.Value Then
                        veicdesvinculados.TxtK203TpVeiculo = pRs.Fields("txtK230TpVeiculo").Value
                    End If

                    If pRs.Fields("ano").Value IsNot DBNull.Value Then
                        veicdesvinculados.Ano = pRs.Fields("ano").Value
                    End If

                    If pRs.Fields("txtCategoria").Value IsNot DBNull.Value Then
                        veicdesvinculados.TxtCategoria = pRs.Fields("txtCategoria").Value
                    End If

                    If pRs.Fields("txtEnsinaCnh").Value IsNot DBNull.Value Then
                        veicdesvinculados.TxtEnsinaCnh = pRs.Fields("txtEnsinaCnh").Value
                    End If

                    If pRs.Fields("dthVenctoLicenc").Value IsNot DBNull.Value Then
                        veicdesvinculados.DthVenctoLicenc = pRs.Fields("dthVenctoLicenc").Value
                    End If

                    If pRs.Fields("txtVinculacao").Value IsNot DBNull.Value Then
                        veicdesvinculados.TxtVinculacao = pRs.Fields("txtVinculacao").Value
                    End If

                    If pRs.Fields("dthDesvinculacao").Value IsNot DBNull.Value Then
                        veicdesvinculados.DthDesvinculacao = pRs.Fields("dthDesvinculacao").Value
                    End If

                    If pRs.Fields("dthVinculacao").Value IsNot DBNull.Value Then
                        veicdesvinculados.DthVinculacao = pRs.Fields("dthVinculacao").Value
                    End If

                    If pRs.Fields("txtMarca").Value IsNot DBNull.Value Then
                        veicdesvinculados.TxtMarca = pRs.Fields("txtMarca").Value
                    End If

                    listRet.Add(veicdesvinculados)

                    pRs.MoveNext()

                End While

            Catch e As Exception
                Throw e
            Finally
                ' Closes the recordset only when it was opened, including after an exception in
                ' the loop.
                If pRs IsNot Nothing Then pRs.CloseRSet()
            End Try
        Else
            Dim cnPRD1 As New OleDbConnection()
            Dim cmPRD1 As New OleDbCommand
            Dim dr As OleDbDataReader
            Try
                cnPRD1.ConnectionString = GetStringConexao()
                cmPRD1.CommandText = sSQL
                cnPRD1.Open()
                cmPRD1.Connection = cnPRD1

                dr = cmPRD1.ExecuteReader
                While dr.Read()
                    Dim veicdesvinculados As VeicVincDesvincED
                    veicdesvinculados = New VeicVincDesvincED

                    If dr("nroPlaca") IsNot DBNull.Value Then
                        veicdesvinculados.NroPlaca = dr("nroPlaca")
                    End If

                    If dr("txtK230TpVeiculo") IsNot DBNull.Value Then
                        veicdesvinculados.TxtK203TpVeiculo = dr("txtK230TpVeiculo")
                    End If

                    If dr("ano") IsNot DBNull.Value Then
                        veicdesvinculados.Ano = dr("ano")
                    End If

                    If dr("txtCategoria") IsNot DBNull.Value Then
                        veicdesvinculados.TxtCategoria = dr("txtCategoria")
                    End If

                    If dr("txtEnsinaCnh") IsNot DBNull.Value Then
                        veicdesvinculados.TxtEnsinaCnh = dr("txtEnsinaCnh")
                    End If

                    If dr("dthVenctoLicenc") IsNot DBNull.Value Then
                        veicdesvinculados.DthVenctoLicenc = dr("dthVenctoLicenc")
                    End If

                    If dr("txtVinculacao") IsNot DBNull.Value Then
                        veicdesvinculados.TxtVinculacao = dr("txtVinculacao")
                    End If

                    If dr("dthDesvinculacao") IsNot DBNull.Value Then
                        veicdesvinculados.DthDesvinculacao = dr("dthDesvinculacao")
                    End If

                    If dr("dthVinculacao") IsNot DBNull.Value Then
                        veicdesvinculados.DthVinculacao = dr("dthVinculacao")
                    End If

                    If dr("txtMarca") IsNot DBNull.Value Then
                        veicdesvinculados.TxtMarca = dr("txtMarca")
                    End If

                    listRet.Add(veicdesvinculados)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                cnPRD1.Close()
            End Try
        End If
        Return listRet

    End Function

    ''' <summary>
    ''' Returns the largest nroIntVeicVincDesvin now in the table, or 0 when the table is empty; no
    ''' increment is applied here. Example: ids 3, 7 and 5 sort as 7, 5, 3, and 7 is returned.
    ''' </summary>
    Function ObtemProxNroInt() As Integer
        ' Nothing assigned to an Integer is 0, so ret starts at 0.
        Dim ret As Integer = Nothing
        Dim sSQL As String = " SELECT * " & _
                              " FROM CAFVEICVINCDESVINC  V " & _
                              " ORDER BY nroIntVeicVincDesvin DESC "
        ' SELECT * with a descending sort brings back the whole table; only the first row, the
        ' maximum, is read.
        If Logado() Then
            Dim pRs As PRD1LibC.PRRecordSet
            Try
                pRs = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prOpenDynaset)
                ' RecordCount > 0 separates an empty table from one with rows; the field is then
                ' read from the row the recordset is positioned on after opening, the first of the
                ' descending order.
                If pRs.RecordCount > 0 Then
                    ret = pRs.Fields("nroIntVeicVincDesvin").Value
                Else
                    ret = 0
                End If
            Catch e As Exception
                Throw e
            Finally
                If pRs IsNot Nothing Then pRs.CloseRSet()
            End Try
        Else
            Dim cnPRD1 As New OleDbConnection()
            Dim cmPRD1 As New OleDbCommand
            Dim dr As OleDbDataReader
            Try
                cnPRD1.ConnectionString = GetStringConexao()
                cmPRD1.CommandText = sSQL
                cnPRD1.Open()
                cmPRD1.Connection = cnPRD1

                dr = cmPRD1.ExecuteReader
                ' Read moves onto the first row, the largest id; it returns False when the table
                ' has no rows, which gives 0.
                If dr.Read Then
                    ret = dr("nroIntVeicVincDesvin")
                Else
                    ret = 0
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                cnPRD1.Close()
            End Try
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Returns the nroIntVeicVincDesvin of a vehicle row linked to any accreditation record of the
    ''' given inspection, or 0 when there is none. Linked and unlinked rows both count, since
    ''' dthDesvinculacao is not filtered.
    ''' </summary>
    Function ConsultaCredenciadoExistente(nroIntFiscalizacao As Integer) As Integer
        Dim ret As Integer = Nothing
        ' There is no ORDER BY, so when several rows match, which one's id is returned is left to
        ' the database.
        Dim sSQL As String = " SELECT V.*  FROM CAFVEICVINCDESVINC V , " & _
                                                "CAFDADOSCREDENCIADO D  " & _
                             "WHERE V.nroIntDadosCreden = D.nroIntDadosCreden  AND D.nroIntFiscalizacao =  " & nroIntFiscalizacao

        ' Only the first row is read in either branch; the rest of the result set is never
        ' visited.
        If Logado() Then
            Dim pRs As PRD1LibC.PRRecordSet
            Try
                pRs = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prOpenDynaset)
                ' A count of 0 yields 0, the same value a row whose id is 0 would yield.
                If pRs.RecordCount > 0 Then
                    ret = pRs.Fields("nroIntVeicVincDesvin").Value
                Else
                    ret = 0
                End If
            Catch e As Exception
                Throw e
            Finally
                If pRs IsNot Nothing Then pRs.CloseRSet()
            End Try
        Else
            Dim cnPRD1 As New OleDbConnection()
            Dim cmPRD1 As New OleDbCommand
            Dim dr As OleDbDataReader
            Try
                cnPRD1.ConnectionString = GetStringConexao()
                cmPRD1.CommandText = sSQL
                cnPRD1.Open()
                cmPRD1.Connection = cnPRD1

                dr = cmPRD1.ExecuteReader
                ' Read returns False when no row matches, which makes the method return 0.
                If dr.Read Then
                    ret = dr("nroIntVeicVincDesvin")
                Else
                    ret = 0
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                cnPRD1.Close()
            End Try
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Deletes every row of cafveicvincdesvinc, with no filter, inside the caller's transaction;
    ''' the caller must pass an open connection and the transaction begun on it.
    ''' </summary>
    Function LimpaBaseVeiVincDesvinc(conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim read As OleDbDataReader = Nothing
        Dim sSQL As String = " DELETE  * FROM cafveicvincdesvinc"
        Try
            Dim sOleCmd As New OleDbCommand(sSQL, conn, transaction)
            ' ExecuteReader runs the DELETE; the reader it returns carries no rows and matters
            ' only because it must be closed.
            read = sOleCmd.ExecuteReader
        Catch ex As Exception
            Throw ex
        Finally
            ' An OleDbConnection allows a single open reader, so closing it here frees the
            ' connection for the caller's next command in the same transaction.
            If read IsNot Nothing Then
                read.Close()
            End If
        End Try
        ' True comes back on every path that does not throw; a failure reaches the caller as an
        ' exception, never as False.
        Return True
    End Function


    ''' <summary>
    ''' Deletes only the vehicle rows whose accreditation record belongs to the given inspection,
    ''' inside the caller's transaction; rows of other inspections stay.
    ''' </summary>
    Function LimpaRegistroVeiVincDesvinc(nroIntFiscaliz As Integer, conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim read As OleDbDataReader = Nothing
        ' The subquery collects every nroIntDadosCreden of the inspection, so rows linked to
        ' several accreditation records of it all go in one statement.
        Dim sSQL As String = " DELETE  * FROM cafveicvincdesvinc WHERE nroIntDadosCreden in (SELECT dc.nroIntDadosCreden FROM CAFDADOSCREDENCIADO dc WHERE nroIntFiscalizacao = ?)"
        Try
            Dim sOleCmd As New OleDbCommand(sSQL, conn, transaction)
            ' OLE DB binds ? placeholders by position, so the name given here is only a label and
            ' the value fills the single ? in the subquery.
            sOleCmd.Parameters.AddWithValue("nroIntFiscalizacao", nroIntFiscaliz)
            read = sOleCmd.ExecuteReader
        Catch ex As Exception
            Throw ex
        Finally
            ' Closing the reader frees the shared connection before the caller runs further
            ' commands in the transaction.
            If read IsNot Nothing Then
                read.Close()
            End If
        End Try
        ' As with the full cleanup, a DELETE matching no rows still returns True.
        Return True
    End Function

End Class
