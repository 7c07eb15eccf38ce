' Reads and updates inspection rows in CAFFISCALIZACAO and a few joined tables, building each SQL
' string inline and copying result columns into FiscalizacaoED, TipoCredenciadoED and DestinoED
' objects. Methods without a connection argument open their own OleDb connection from
' GetStringConexao() and close it in Finally. Overloads that take a connection and transaction run
' inside the caller's transaction and leave the connection open, so the caller commits or rolls
' back. Several update methods branch on Logado(): when True they edit the row through a
' PRRecordSet opened on pMDB, otherwise they run an UPDATE over OleDb. Status changes write
' codGddSituacFiscaliz codes and a matching timestamp; ListaFiscalizacoesCargaOnline selects rows
' in states 3, 4 or 6 whose dthCargaOnline is still empty, and AtualizaDataOnLineFiscalizacao
' fills that date. Update and delete methods always return True, so failure reaches the caller
' only as a rethrown exception.
Imports PRD1LibC

Public Class FiscalizacaoBD

  ''' <summary>
  ''' Loads a single inspection by key on its own connection. A new FiscalizacaoED is returned even
  ''' when no row matches, so a missing key is never signalled by Nothing: the caller gets an object
  ''' whose properties all keep their default values. Only the first row of the result is read.
  ''' </summary>
  Function ConsultaFiscalizacao(nroIntFiscalizacao As Long) As FiscalizacaoED

    Dim dbConn As Data.OleDb.OleDbConnection
    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim fisc As New FiscalizacaoED

    ' The key is a Long, so concatenating it yields only digits and the WHERE compares against a
    ' numeric literal.
    Dim strSQL As String = " SELECT  * FROM caffiscalizacao f " & _
     " WHERE  f.nroIntFiscalizacao = " & nroIntFiscalizacao


    dbConn = New Data.OleDb.OleDbConnection
    dbCmd = New Data.OleDb.OleDbCommand
    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbCmd.CommandText = strSQL
      dbConn.Open()
      dbCmd.Connection = dbConn
      dbRD = dbCmd.ExecuteReader()

      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      If dbRD.Read Then

        ' Each column is copied only when it is not DBNull, so a null column leaves the property
        ' at its default instead of failing the implicit conversion from DBNull.
        If (dbRD("nroIntFiscalizacao") IsNot DBNull.Value) Then fisc.NroIntFiscalizacao = dbRD("nroIntFiscalizacao")
        If (dbRD("tpProfisKgid206") IsNot DBNull.Value) Then fisc.TpProfisKgid206 = dbRD("tpProfisKgid206")
        If (dbRD("docIdentKgid205") IsNot DBNull.Value) Then fisc.DocIdentKgid205 = dbRD("docIdentKgid205")
        If (dbRD("UfDocIdentKgid205") IsNot DBNull.Value) Then fisc.UfDocIdentKgid205 = dbRD("UfDocIdentKgid205")
        If (dbRD("tpCredenKgid213") IsNot DBNull.Value) Then fisc.TpCredenKgid213 = dbRD("tpCredenKgid213")
        If (dbRD("codClienteKgid200") IsNot DBNull.Value) Then fisc.CodClienteKgid200 = dbRD("codClienteKgid200")
        If (dbRD("dthAbertura") IsNot DBNull.Value) Then fisc.DthAbertura = dbRD("dthAbertura")
        If (dbRD("dthInicio") IsNot DBNull.Value) Then fisc.DthInicio = dbRD("dthInicio")
        If (dbRD("dthEncerramento") IsNot DBNull.Value) Then fisc.DthEncerramento = dbRD("dthEncerramento")
        If (dbRD("codGddSituacFiscaliz") IsNot DBNull.Value) Then fisc.CodGddSituacaoFiscaliz = dbRD("codGddSituacFiscaliz")
        If (dbRD("nroIntEquipe") IsNot DBNull.Value) Then fisc.NroIntEquipe = dbRD("nroIntEquipe")
        If (dbRD("codGddTipoFiscaliz") IsNot DBNull.Value) Then fisc.CodGddTipoFiscaliz = dbRD("codGddTipoFiscaliz")
        If (dbRD("dthDownload") IsNot DBNull.Value) Then fisc.DthDownload = dbRD("dthDownload")
        If (dbRD("dthCancelamento") IsNot DBNull.Value) Then fisc.DthCancelamento = dbRD("dthCancelamento")
        If (dbRD("dthCargaOffline") IsNot DBNull.Value) Then fisc.DthCargaOffline = dbRD("dthCargaOffline")
        If (dbRD("seqCodFisc") IsNot DBNull.Value) Then fisc.SeqCodFisc = dbRD("seqCodFisc")
        If (dbRD("nroIntFiscalAuxiliar") IsNot DBNull.Value) Then fisc.NroIntFiscalAuxiliar = dbRD("nroIntFiscalAuxiliar")

        If (dbRD("indProfisVinc") IsNot DBNull.Value) Then fisc.IndProfisVinc = dbRD("indProfisVinc")
        If (dbRD("indProfisDesvinc") IsNot DBNull.Value) Then fisc.IndProfisDesvinc = dbRD("indProfisDesvinc")
        If (dbRD("indVeicVinc") IsNot DBNull.Value) Then fisc.IndVeicVinc = dbRD("indVeicVinc")
        If (dbRD("indVeicDesvinc") IsNot DBNull.Value) Then fisc.IndVeicDesvinc = dbRD("indVeicDesvinc")

      End If

    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If (dbRD IsNot Nothing) Then dbRD.Close()
      ' Close runs even if Open failed; closing an OleDbConnection that never opened is allowed,
      ' so the Finally block does not mask the original exception with a second one.
      dbConn.Close()
    End Try

    Return fisc

  End Function


  ''' <summary>
  ''' Same query and mapping as the overload above, but run on the caller's connection and inside
  ''' its transaction. The OleDbCommand constructor attaches the transaction; OleDb refuses to run a
  ''' command on a connection with a pending transaction unless the command carries it. The
  ''' connection is not closed here because the caller owns it.
  ''' </summary>
  Function ConsultaFiscalizacao(nroIntFiscalizacao As Long, _
                                conn As Data.OleDb.OleDbConnection, _
                                transaction As Data.OleDb.OleDbTransaction) As FiscalizacaoED


    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim fisc As New FiscalizacaoED

    Dim strSQL As String = " SELECT  * FROM caffiscalizacao f " & _
    " WHERE  f.nroIntFiscalizacao = " & nroIntFiscalizacao


    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------

      dbCmd = New Data.OleDb.OleDbCommand(strSQL, conn, transaction)
      ' The reader is closed in Finally so the caller can issue its next command on the same
      ' connection, which supports only one open reader at a time.
      dbRD = dbCmd.ExecuteReader()

      If dbRD.Read Then

        If (dbRD("nroIntFiscalizacao") IsNot DBNull.Value) Then fisc.NroIntFiscalizacao = dbRD("nroIntFiscalizacao")
        If (dbRD("tpProfisKgid206") IsNot DBNull.Value) Then fisc.TpProfisKgid206 = dbRD("tpProfisKgid206")
        If (dbRD("docIdentKgid205") IsNot DBNull.Value) Then fisc.DocIdentKgid205 = dbRD("docIdentKgid205")
        If (dbRD("UfDocIdentKgid205") IsNot DBNull.Value) Then fisc.UfDocIdentKgid205 = dbRD("UfDocIdentKgid205")
        If (dbRD("tpCredenKgid213") IsNot DBNull.Value) Then fisc.TpCredenKgid213 = dbRD("tpCredenKgid213")
        If (dbRD("codClienteKgid200") IsNot DBNull.Value) Then fisc.CodClienteKgid200 = dbRD("codClienteKgid200")
        If (dbRD("dthAbertura") IsNot DBNull.Value) Then fisc.DthAbertura = dbRD("dthAbertura")
        If (dbRD("dthInicio") IsNot DBNull.Value) Then fisc.DthInicio = dbRD("dthInicio")
        If (dbRD("dthEncerramento") IsNot DBNull.Value) Then fisc.DthEncerramento = dbRD("dthEncerramento")
        If (dbRD("codGddSituacFiscaliz") IsNot DBNull.Value) Then fisc.CodGddSituacaoFiscaliz = dbRD("codGddSituacFiscaliz")
        If (dbRD("nroIntEquipe") IsNot DBNull.Value) Then fisc.NroIntEquipe = dbRD("nroIntEquipe")
        If (dbRD("codGddTipoFiscaliz") IsNot DBNull.Value) Then fisc.CodGddTipoFiscaliz = dbRD("codGddTipoFiscaliz")
        If (dbRD("dthDownload") IsNot DBNull.Value) Then fisc.DthDownload = dbRD("dthDownload")
        If (dbRD("dthCancelamento") IsNot DBNull.Value) Then fisc.DthCancelamento = dbRD("dthCancelamento")
        If (dbRD("dthCargaOffline") IsNot DBNull.Value) Then fisc.DthCargaOffline = dbRD("dthCargaOffline")
        If (dbRD("seqCodFisc") IsNot DBNull.Value) Then fisc.SeqCodFisc = dbRD("seqCodFisc")
        If (dbRD("nroIntFiscalAuxiliar") IsNot DBNull.Value) Then fisc.NroIntFiscalAuxiliar = dbRD("nroIntFiscalAuxiliar")

        If (dbRD("indProfisVinc") IsNot DBNull.Value) Then fisc.IndProfisVinc = dbRD("indProfisVinc")
        If (dbRD("indProfisDesvinc") IsNot DBNull.Value) Then fisc.IndProfisDesvinc = dbRD("indProfisDesvinc")
        If (dbRD("indVeicVinc") IsNot DBNull.Value) Then fisc.IndVeicVinc = dbRD("indVeicVinc")
        If (dbRD("indVeicDesvinc") IsNot DBNull.Value) Then fisc.IndVeicDesvinc = dbRD("indVeicDesvinc")

      End If

    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If (dbRD IsNot Nothing) Then dbRD.Close()
    End Try

    Return fisc

  End Function


  ''' <summary>
  ''' Removes every row of caffiscalizacao inside the caller's transaction; nothing is permanently
  ''' gone until that transaction commits, and a rollback restores the table.
  ''' </summary>
  Function LimpaBaseFiscalizacao(conn As Data.OleDb.OleDbConnection, transaction As Data.OleDb.OleDbTransaction) As Boolean


    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    ' The DELETE * FROM form is the Access SQL syntax accepted by the Jet/ACE OleDb provider.
    Dim strSQL As String = " DELETE  * FROM caffiscalizacao"

    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------

      dbCmd = New Data.OleDb.OleDbCommand(strSQL, conn, transaction)
      ' The DELETE runs through ExecuteReader; the reader returns no rows and is only closed in
      ' Finally, freeing the connection for the caller.
      dbRD = dbCmd.ExecuteReader()


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then
        dbRD.Close()
      End If
    End Try

    Return True

  End Function

  ''' <summary>
  ''' Deletes the one row whose key equals nroIntFiscaliz, within the caller's transaction. A key
  ''' with no row deletes nothing and still returns True.
  ''' </summary>
  Function LimpaRegistroFiscalizacao(nroIntFiscaliz As Integer, conn As Data.OleDb.OleDbConnection, transaction As Data.OleDb.OleDbTransaction) As Boolean


    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim strSQL As String = " DELETE  * FROM caffiscalizacao WHERE nroIntFiscalizacao = " & nroIntFiscaliz.ToString


    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------

      dbCmd = New Data.OleDb.OleDbCommand(strSQL, conn, transaction)
      dbRD = dbCmd.ExecuteReader()


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then
        dbRD.Close()
      End If
    End Try

    Return True

  End Function

  ''' <summary>
  ''' Sets codGddSituacFiscaliz to 2 for one inspection. When Logado() is True the change goes
  ''' through a pMDB recordset, otherwise through an OleDb UPDATE on a private connection; both
  ''' paths write the same value to the same row.
  ''' </summary>
  Function AtualizaFiscalizacao(ByVal nroIntFiscalizacao As Long) As Boolean

    Dim rs As PRD1LibC.PRRecordSet

    If (Logado()) Then

      Try
        ' The recordset is opened as a dynaset so the current row can be edited; the field is
        ' assigned between Edit and Update, and Update writes it back.
        rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFFISCALIZACAO where NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString(), prTipoPRRecordset.prdbOpenDynaset)
        rs.Edit()
        rs.Fields("codGddSituacFiscaliz").Value = 2
        rs.Update()

      Catch ex As Exception
        Throw ex
      Finally
        ' CloseRSet sits in Finally so the recordset is released whether Edit or Update succeeds
        ' or throws.
        If rs IsNot Nothing Then rs.CloseRSet()
      End Try

    Else

      Dim dbConn As Data.OleDb.OleDbConnection
      Dim dbCmd As Data.OleDb.OleDbCommand
      Dim dbRD As Data.OleDb.OleDbDataReader

      Dim strSQL As String

      dbConn = New Data.OleDb.OleDbConnection
      dbCmd = New Data.OleDb.OleDbCommand
      Try

        ' OleDb equivalent of the recordset edit above: one UPDATE filtered by the numeric key.
        strSQL = "UPDATE CAFFISCALIZACAO SET codGddSituacFiscaliz = 2 WHERE NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString

        ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
        dbConn.ConnectionString = GetStringConexao()
        dbCmd.CommandText = strSQL
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbRD = dbCmd.ExecuteReader()

      Catch ex As Exception

        Throw ex

      Finally
        ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
        If (dbRD IsNot Nothing) Then dbRD.Close()
        dbConn.Close()
      End Try

    End If

    Return True

  End Function

  ''' <summary>
  ''' Same state change as the one-argument overload, and also stores data in dthInicio.
  ''' </summary>
  Function AtualizaFiscalizacao(ByVal nroIntFiscalizacao As Long, data As Date) As Boolean

    Dim rs As PRRecordSet

    If (Logado()) Then


      Try
        rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFFISCALIZACAO where NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString(), prTipoPRRecordset.prdbOpenDynaset)
        rs.Edit()
        rs.Fields("codGddSituacFiscaliz").Value = 2
        rs.Fields("dthInicio").Value = data
        rs.Update()

      Catch ex As Exception
        Throw ex
      Finally
        If rs IsNot Nothing Then rs.CloseRSet()
      End Try


    Else

      Dim dbConn As Data.OleDb.OleDbConnection
      Dim dbCmd As Data.OleDb.OleDbCommand
      Dim dbRD As Data.OleDb.OleDbDataReader

      Dim strSQL As String

      dbConn = New Data.OleDb.OleDbConnection
      dbCmd = New Data.OleDb.OleDbCommand
      Try

        ' The date is turned into text by string concatenation and wrapped in quotes, so its
        ' format follows the Date conversion of the current culture; the recordset path above
        ' assigns the Date value directly instead.
        strSQL = "UPDATE CAFFISCALIZACAO SET codGddSituacFiscaliz = " & 2 & ", dthInicio = '" & data & "' WHERE NROINTFISCALIZACAO = " & nroIntFiscalizacao.ToString

        ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
        dbConn.ConnectionString = GetStringConexao()
        dbCmd.CommandText = strSQL
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbRD = dbCmd.ExecuteReader()

      Catch ex As Exception

        Throw ex

      Finally
        ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
        If (dbRD IsNot Nothing) Then dbRD.Close()
        dbConn.Close()
      End Try

    End If

    Return True

  End Function

  ''' <summary>
  ''' Returns the keys of inspections matching listaCriterios, optionally restricted to an
  ''' inspector. Each CriteriosBusca names a column in Descricao and a value in Valor; most become
  ''' "f.[col] = ?" filters. nroIntDadosCreden filters CAFDADOSCREDENCIADO instead, and a
  ''' nroIntEquipe criterion is held back and applied through the expedient tables after the loop.
  ''' When nroIntFiscal is non-zero it selects inspections whose expedients are distributed to that
  ''' inspector.
  ''' </summary>
  Function ListaFiscalizacoes(listaCriterios As List(Of CriteriosBusca), _
                              nroIntFiscal As Integer) As List(Of FiscalizacaoED)

    Dim dbConn As Data.OleDb.OleDbConnection
    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim lstFiscalizacoes As New List(Of FiscalizacaoED)
    Dim dataAtual As DateTime = Now

    dbConn = New Data.OleDb.OleDbConnection
    dbCmd = New Data.OleDb.OleDbCommand
    Dim strSQL As String
    ' The expedient tables de and fe are added to the FROM list only when an inspector or a team
    ' is given, and are joined by conditions added at the end. An inspection linked to several
    ' expedients repeats; DISTINCT collapses those repeats.
    Dim strTabelas As String = "SELECT DISTINCT f.nroIntFiscalizacao FROM CAFFISCALIZACAO f, CAFDADOSCREDENCIADO d"
    strSQL = strTabelas

    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbConn.Open()
      dbCmd.Connection = dbConn

      ' WHERE is written only when criteria exist; the join between f and d is appended after the
      ' loop in every case.
      If listaCriterios.Count > 0 Then
        strSQL += " WHERE "
      End If

      ' nroLinhasValores counts criteria already written into the WHERE clause and decides whether
      ' the next one needs a leading AND.
      Dim nroLinhasValores As Integer = 0

      Dim nroIntEquipe As Integer
      ' OleDb parameters are positional: each "?" is filled by AddWithValue in the order added.
      ' Every branch appends its "?" and its value in the same step, which keeps the two sequences
      ' aligned.
      For Each cb As CriteriosBusca In listaCriterios
        If (nroLinhasValores = 0) Then
          ' A start-of-range criterion must contain both "dth" and "Inicial"; removing the last 7
          ' characters strips "Inicial". Example: "dthAberturaInicial" (18 chars) becomes
          ' "dthAbertura", quoted to "[dthAbertura]", giving " f.[dthAbertura] BETWEEN #date# AND
          ' ". The expression stays open, so the matching Final criterion has to come next in the
          ' list to close it.
          If (cb.Descricao.Contains("dth") And cb.Descricao.Contains("Inicial")) Then
            Dim datainicio As Date = CDate(cb.Valor)
            strSQL += " f." + NomeColuna(cb.Descricao.Substring(0, Len(cb.Descricao) - 7)) + " BETWEEN #" + Format(datainicio, "MM/dd/yyyy") + "# AND "
          Else
            If cb.Descricao.Equals("nroIntDadosCreden") Then
              ' This criterion targets the credentialed-data table d rather than the inspection
              ' table f.
              strSQL += " d.nroIntDadosCreden = ?"
              dbCmd.Parameters.AddWithValue("?", cb.Valor)
            Else
              If (cb.Descricao.Equals("nroIntEquipe")) Then
                ' The team value is kept for the join added after the loop rather than written
                ' here. Decrementing the counter cancels the increment at the end of the
                ' iteration, so the next criterion still counts as first and gets no leading AND.
                ' Example: [nroIntEquipe=7, codGddSituacFiscaliz=2] produces " WHERE
                ' f.[codGddSituacFiscaliz] = ?".
                nroIntEquipe = cb.Valor
                nroLinhasValores = nroLinhasValores - 1
              Else
                strSQL += "f." + NomeColuna(cb.Descricao) + " = ?"
                dbCmd.Parameters.AddWithValue("?", cb.Valor)
              End If
            End If
          End If
        Else
          If (cb.Descricao.Contains("dth") And cb.Descricao.Contains("Inicial")) Then
            ' In later positions the start date is bound as a parameter instead of formatted as a
            ' literal; the BETWEEN is still left open for the Final criterion.
            strSQL += " f." + NomeColuna(cb.Descricao.Substring(0, Len(cb.Descricao) - 7)) + " BETWEEN ? AND "
            dbCmd.Parameters.AddWithValue("?", cb.Valor)
          Else
            ' The end date is moved one day forward and written as a #MM/dd/yyyy# literal. BETWEEN
            ' includes both ends, so a final date D becomes midnight of D+1, and rows stamped at
            ' any time on D fall within the range.
            If (cb.Descricao.Contains("dth") And cb.Descricao.Contains("Final")) Then
              Dim dataFinal As Date = CDate(cb.Valor)
              dataFinal = dataFinal.AddDays(1)
              strSQL += "#" + Format(dataFinal, "MM/dd/yyyy") + "#"
            Else
              If cb.Descricao.Equals("nroIntDadosCreden") Then
                strSQL += " AND d.nroIntDadosCreden = ?"
                dbCmd.Parameters.AddWithValue("?", cb.Valor)
              Else
                If (cb.Descricao.Equals("nroIntEquipe")) Then
                  ' A team criterion in a later position is likewise only recorded; it writes
                  ' nothing here.
                  nroIntEquipe = cb.Valor
                Else
                  strSQL += " AND f." + NomeColuna(cb.Descricao) + " = ?"
                  dbCmd.Parameters.AddWithValue("?", cb.Valor)
                End If
              End If
            End If
          End If

        End If
        nroLinhasValores = nroLinhasValores + 1
      Next

      ' The f–d join condition always closes the WHERE clause. When the single criterion was a
      ' team, nothing was written after WHERE, so the condition goes in without AND; in every
      ' other case with criteria it is joined by AND.
      If (listaCriterios.Count = 0) Then
        strSQL += " WHERE d.nroIntFiscalizacao = f.nroIntFiscalizacao"
      Else
        If (listaCriterios.Count = 1 And nroIntEquipe <> 0) Then 'caso queira só equipe
          strSQL += " d.nroIntFiscalizacao = f.nroIntFiscalizacao"
        Else
          strSQL += " AND d.nroIntFiscalizacao = f.nroIntFiscalizacao"
        End If
      End If


      ' A non-zero inspector takes precedence over a team: the team value then adds no condition.
      ' The filter joins f to fe and fe to de by expedient, then filters de by inspector (or team
      ' below), both concatenated as numbers.
      If Not nroIntFiscal.Equals(0) Then
        strSQL += " AND de.nroIntFiscal = " & nroIntFiscal
        strSQL += " AND fe.nroIntExpediente = de.nroIntExpediente"
        strSQL += " AND f.nroIntFiscalizacao = fe.nroIntFiscalizacao"

      Else
        If Not nroIntEquipe = 0 Then
          strSQL += " AND de.nroIntEquipe = " & nroIntEquipe
          strSQL += " AND fe.nroIntExpediente = de.nroIntExpediente"
          strSQL += " AND f.nroIntFiscalizacao = fe.nroIntFiscalizacao"

        End If
      End If

      ' strSQL still begins with strTabelas exactly, so inserting at strTabelas.Length places the
      ' extra tables right after "CAFDADOSCREDENCIADO d" and before " WHERE", giving "FROM
      ' CAFFISCALIZACAO f, CAFDADOSCREDENCIADO d, CAFDISTRIBUICAOEXPED de, CAFFISCALIZEXPEDIEN
      ' fe".
      If Not nroIntFiscal.Equals(0) Or nroIntEquipe <> 0 Then
        strSQL = strSQL.Insert(strTabelas.Length, ", CAFDISTRIBUICAOEXPED de, CAFFISCALIZEXPEDIEN fe")
      End If

      dbCmd.CommandText = strSQL
      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      dbRD = dbCmd.ExecuteReader()

      While dbRD.Read

        Dim fisc As New FiscalizacaoED
        ' Only the key column is selected, so every other property keeps its default;
        ' ConsultaFiscalizacao loads a full row by that key.
        If (dbRD("nroIntFiscalizacao") IsNot DBNull.Value) Then fisc.NroIntFiscalizacao = dbRD("nroIntFiscalizacao")
        lstFiscalizacoes.Add(fisc)

      End While


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If (dbRD IsNot Nothing) Then dbRD.Close()
      dbConn.Close()
    End Try

    Return lstFiscalizacoes

  End Function

  ''' <summary>
  ''' Same criteria handling without the inspector and team joins, plus nroIntRegiao and
  ''' codMunicipioPesquisa filters on d. It uses SELECT * without DISTINCT, so an inspection joined
  ''' to several CAFDADOSCREDENCIADO rows appears once per such row.
  ''' </summary>
  Function ListaFiscalizacoes(listaCriterios As List(Of CriteriosBusca)) As List(Of FiscalizacaoED)

    Dim dbConn As Data.OleDb.OleDbConnection
    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim lstFiscalizacoes As New List(Of FiscalizacaoED)
    Dim dataAtual As DateTime = Now

    dbConn = New Data.OleDb.OleDbConnection
    dbCmd = New Data.OleDb.OleDbCommand
    Dim strSQL As String
    strSQL = "SELECT * FROM CAFFISCALIZACAO f, CAFDADOSCREDENCIADO d"

    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbConn.Open()
      dbCmd.Connection = dbConn

      If listaCriterios.Count > 0 Then
        strSQL += " WHERE "
      End If

      Dim nroLinhasValores As Integer = 0

      For Each cb As CriteriosBusca In listaCriterios
        If (nroLinhasValores = 0) Then
          If (cb.Descricao.Contains("dth") And cb.Descricao.Contains("Inicial")) Then
            Dim datainicio As Date = CDate(cb.Valor)
            strSQL += " f." + NomeColuna(cb.Descricao.Substring(0, Len(cb.Descricao) - 7)) + " BETWEEN #" + Format(datainicio, "MM/dd/yyyy") + "# AND "
          Else
            If cb.Descricao.Equals("nroIntDadosCreden") Then
              strSQL += " d.nroIntDadosCreden = ?"
              dbCmd.Parameters.AddWithValue("?", cb.Valor)
            Else
              If cb.Descricao.Equals("nroIntRegiao") Then
                strSQL += " d.nroIntRegiao = ?"
                dbCmd.Parameters.AddWithValue("?", cb.Valor)
              Else
                If cb.Descricao.Equals("codMunicipioPesquisa") Then
                  ' The criterion name codMunicipioPesquisa maps to the column d.cod_Municipio; it
                  ' cannot go through NomeColuna because the names differ.
                  strSQL += " d.cod_Municipio = ?"
                  dbCmd.Parameters.AddWithValue("?", cb.Valor)
                Else
                  strSQL += "f." + NomeColuna(cb.Descricao) + " = ?"
                  dbCmd.Parameters.AddWithValue("?", cb.Valor)
                End If
              End If
            End If
          End If
        Else
          If (cb.Descricao.Contains("dth") And cb.Descricao.Contains("Inicial")) Then
            strSQL += " f." + NomeColuna(cb.Descricao.Substring(0, Len(cb.Descricao) - 7)) + " BETWEEN ? AND "
            dbCmd.Parameters.AddWithValue("?", cb.Valor)
          Else
            If (cb.Descricao.Contains("dth") And cb.Descricao.Contains("Final")) Then
              Dim dataFinal As Date = CDate(cb.Valor)
              dataFinal = dataFinal.AddDays(1)
              strSQL += "#" + Format(dataFinal, "MM/dd/yyyy") + "#"
            Else
              If cb.Descricao.Equals("nroIntDadosCreden") Then
                strSQL += " AND d.nroIntDadosCreden = ?"
                dbCmd.Parameters.AddWithValue("?", cb.Valor)
              Else
                If cb.Descricao.Equals("nroIntRegiao") Then
                  strSQL += " AND d.nroIntRegiao = ?"
                  dbCmd.Parameters.AddWithValue("?", cb.Valor)
                Else
                  If cb.Descricao.Equals("codMunicipioPesquisa") Then
                    strSQL += " AND d.cod_Municipio = ?"
                    dbCmd.Parameters.AddWithValue("?", cb.Valor)
                  Else
                    strSQL += " AND f." + NomeColuna(cb.Descricao) + " = ?"
                    dbCmd.Parameters.AddWithValue("?", cb.Valor)
                  End If
                End If
              End If
            End If
          End If
        End If
        nroLinhasValores = nroLinhasValores + 1
      Next

      If (listaCriterios.Count = 0) Then
        strSQL += " WHERE d.nroIntFiscalizacao = f.nroIntFiscalizacao"
      Else
        ' Because this overload has no held-back criteria, anything written after WHERE is real
        ' text and the join always needs AND when criteria exist.
        strSQL += " AND d.nroIntFiscalizacao = f.nroIntFiscalizacao"
      End If
      dbCmd.CommandText = strSQL
      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      dbRD = dbCmd.ExecuteReader()

      While dbRD.Read

        Dim fisc As New FiscalizacaoED
        ' Both tables return nroIntFiscalizacao under SELECT *, so the provider names the
        ' duplicate columns with their table alias and the field must be read as
        ' "f.nroIntFiscalizacao".
        If (dbRD("f.nroIntFiscalizacao") IsNot DBNull.Value) Then fisc.NroIntFiscalizacao = dbRD("f.nroIntFiscalizacao")
        lstFiscalizacoes.Add(fisc)

      End While


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If (dbRD IsNot Nothing) Then dbRD.Close()
      dbConn.Close()
    End Try

    Return lstFiscalizacoes

  End Function


  ''' <summary>
  ''' Reports whether a row with this key exists in CAFFISCALIZACAO, through pMDB when Logado() is
  ''' True and through OleDb otherwise.
  ''' </summary>
  Function VerificaExistencia(ByVal nroIntFiscalizacao As Long) As Boolean

    ' verfica se a fiscalização já está na base
    Dim strSQL As String = " SELECT *  FROM CAFFISCALIZACAO   F  WHERE F.nroIntFiscalizacao = " & nroIntFiscalizacao

    If (Logado()) Then

      Dim rs As PRRecordSet
      Try
        ' A forward-only recordset is enough because only RecordCount is examined; the Return
        ' inside Try still runs Finally, so the recordset is closed on both outcomes.
        rs = pMDB.OpenPRRecordSet(strSQL, prTipoPRRecordset.prdbOpenForwardOnly)
        If rs.RecordCount > 0 Then
          Return True
        Else
          Return False
        End If

      Catch ex As Exception
        Throw ex
      Finally
        If rs IsNot Nothing Then rs.CloseRSet()
      End Try


    Else

      Dim dbConn As Data.OleDb.OleDbConnection
      Dim dbCmd As Data.OleDb.OleDbCommand
      Dim dbRD As Data.OleDb.OleDbDataReader

      dbConn = New Data.OleDb.OleDbConnection
      dbCmd = New Data.OleDb.OleDbCommand

      Try

        ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
        dbConn.ConnectionString = GetStringConexao()

        dbCmd.CommandText = strSQL
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbRD = dbCmd.ExecuteReader()


        ' Read returning True means at least one row matched; returning from inside Try still
        ' closes the reader and connection in Finally.
        If (dbRD.Read) Then
          Return True
        End If

      Catch ex As Exception

        Throw ex

      Finally
        ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
        If (dbRD IsNot Nothing) Then dbRD.Close()
        dbConn.Close()
      End Try

      ' Reached only when the OleDb query returned no row.
      Return False

    End If

  End Function

  ''' <summary>
  ''' True when CAFFISCALIZACAO holds any row at all; only the first row is read, and an empty table
  ''' returns False.
  ''' </summary>
  Function ExisteFiscalizacaoNaBase() As Boolean

    Dim dbConn As Data.OleDb.OleDbConnection
    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim strSQL As String = " SELECT * FROM CAFFISCALIZACAO"

    dbConn = New Data.OleDb.OleDbConnection
    dbCmd = New Data.OleDb.OleDbCommand
    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbCmd.CommandText = strSQL
      dbConn.Open()
      dbCmd.Connection = dbConn
      dbRD = dbCmd.ExecuteReader()

      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      If dbRD.Read Then
        Return True
      Else
        Return False
      End If

    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then dbRD.Close()
      dbConn.Close()
    End Try

  End Function

  ''' <summary>
  ''' Marks an inspection with status 4 and stores the current time in dthCancelamento, through pMDB
  ''' when Logado() is True and through OleDb otherwise. The time is captured once when the method
  ''' starts.
  ''' </summary>
  Function CancelarFiscalizacao(nroIntFiscalizacao As Long) As Boolean

    Dim rs As PRD1LibC.PRRecordSet
    Dim dataAtual As DateTime = Now

    If (Logado()) Then


      Try
        rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFFISCALIZACAO where NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString(), prTipoPRRecordset.prdbOpenDynaset)
        rs.Edit()
        rs.Fields("codGddSituacFiscaliz").Value = 4
        rs.Fields("dthCancelamento").Value = dataAtual
        rs.Update()

      Catch ex As Exception
        Throw ex
      Finally
        If rs IsNot Nothing Then rs.CloseRSet()
      End Try


    Else

      Dim dbConn As Data.OleDb.OleDbConnection
      Dim dbCmd As Data.OleDb.OleDbCommand
      Dim dbRD As Data.OleDb.OleDbDataReader

      Dim strSQL As String

      dbConn = New Data.OleDb.OleDbConnection
      dbCmd = New Data.OleDb.OleDbCommand
      Try

        ' The timestamp is written as dataAtual.ToString() inside quotes, so its text follows the
        ' current culture's default date and time format.
        strSQL = "UPDATE CAFFISCALIZACAO SET codGddSituacFiscaliz = " & 4 & _
         ", dthCancelamento = '" & dataAtual.ToString() & "' WHERE NROINTFISCALIZACAO = " & nroIntFiscalizacao.ToString

        ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
        dbConn.ConnectionString = GetStringConexao()
        dbCmd.CommandText = strSQL
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbRD = dbCmd.ExecuteReader()

      Catch ex As Exception

        Throw ex

      Finally
        ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
        If (dbRD IsNot Nothing) Then dbRD.Close()
        dbConn.Close()
      End Try

    End If

    Return True


  End Function

  ''' <summary>
  ''' Sets status 5 and dthEncerramento to the current time. Unlike the other update methods it has
  ''' no Logado() check and always goes through the pMDB recordset.
  ''' </summary>
  Function EncerrarFiscalizacao(nroIntFiscalizacao As Long) As Boolean

    Dim rs As PRD1LibC.PRRecordSet
    Dim dataAtual As DateTime = Now

    Try
      rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFFISCALIZACAO where NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString(), prTipoPRRecordset.prdbOpenDynaset)
      rs.Edit()
      rs.Fields("codGddSituacFiscaliz").Value = 5
      rs.Fields("dthEncerramento").Value = dataAtual
      rs.Update()

    Catch ex As Exception
      Throw ex
    Finally
      If rs IsNot Nothing Then rs.CloseRSet()
    End Try

    Return True

  End Function

  ''' <summary>
  ''' Closes an inspection inside the caller's transaction: sets status 3 and dthEncerramento, then
  ''' records the same closing time through HistoricoFiscalizacaoBD. Both writes share the
  ''' connection and transaction, so they commit or roll back together. The UPDATE runs first; if it
  ''' throws, the history call never happens.
  ''' </summary>
  Function EncerrarFiscalizacao(nroIntFiscalizacao As Long, conn As Data.OleDb.OleDbConnection, _
                                transaction As Data.OleDb.OleDbTransaction) As Boolean


    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader
    Dim dataAtual As DateTime = Now

    Try
      Dim strSQL As String = "UPDATE CAFFISCALIZACAO SET codGddSituacFiscaliz = 3" + _
                   ", dthEncerramento = '" + dataAtual.ToString() + "' WHERE NROINTFISCALIZACAO = " & CInt(nroIntFiscalizacao)

      dbCmd = New Data.OleDb.OleDbCommand(strSQL, conn, transaction)
      dbRD = dbCmd.ExecuteReader()

      Dim histfiscbd As New HistoricoFiscalizacaoBD
      ' The same dataAtual text used in the UPDATE is passed on, so the inspection row and the
      ' history receive an identical timestamp.
      histfiscbd.AtualizaDataEncerramento(dataAtual.ToString, nroIntFiscalizacao, conn, transaction)


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then
        dbRD.Close()
      End If
    End Try

    Return True

  End Function

  ''' <summary>
  ''' Same sequence as the transactional EncerrarFiscalizacao, with status 6 instead of 3: the
  ''' UPDATE first, then the history date, both in the caller's transaction.
  ''' </summary>
  Function EncerrarParcialFiscalizacao(nroIntFiscalizacao As Long, conn As Data.OleDb.OleDbConnection, _
                                transaction As Data.OleDb.OleDbTransaction) As Boolean


    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader
    Dim dataAtual As DateTime = Now

    Try
      Dim strSQL As String = "UPDATE CAFFISCALIZACAO SET codGddSituacFiscaliz = 6" + _
                   ", dthEncerramento = '" + dataAtual.ToString() + "' WHERE NROINTFISCALIZACAO = " & CInt(nroIntFiscalizacao)

      dbCmd = New Data.OleDb.OleDbCommand(strSQL, conn, transaction)
      dbRD = dbCmd.ExecuteReader()

      Dim histfiscbd As New HistoricoFiscalizacaoBD
      histfiscbd.AtualizaDataEncerramento(dataAtual.ToString, nroIntFiscalizacao, conn, transaction)


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then
        dbRD.Close()
      End If
    End Try

    Return True

  End Function

  ''' <summary>
  ''' Lists inspections in status 3, 4 or 6 that have no dthCargaOnline yet, with every
  ''' FiscalizacaoED column filled.
  ''' </summary>
  Function ListaFiscalizacoesCargaOnline() As List(Of FiscalizacaoED)

    Dim dbConn As Data.OleDb.OleDbConnection
    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim listaFiscalizacoes As New List(Of FiscalizacaoED)
    Dim dataAtual As DateTime = Now

    ' Status 3, 4 and 6 are the values written by the transactional EncerrarFiscalizacao,
    ' CancelarFiscalizacao and EncerrarParcialFiscalizacao. ORDER BY seqCodFisc fixes the order of
    ' the returned list. Without DISTINCT, an inspection joined to several CAFDADOSCREDENCIADO
    ' rows appears once per such row.
    Dim strSQL As String = "SELECT * FROM CAFFISCALIZACAO f, CAFDADOSCREDENCIADO d" + _
     " WHERE f.nroIntFiscalizacao = d.nroIntFiscalizacao " + _
     " AND (f.codGddSituacFiscaliz = 3 OR f.codGddSituacFiscaliz = 4 OR f.codGddSituacFiscaliz = 6) " + _
      "  AND f.dthCargaOnLine is null " + _
      " ORDER BY f.seqCodFisc"

    dbConn = New Data.OleDb.OleDbConnection
    dbCmd = New Data.OleDb.OleDbCommand
    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbCmd.CommandText = strSQL
      dbConn.Open()
      dbCmd.Connection = dbConn
      dbRD = dbCmd.ExecuteReader()

      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      While dbRD.Read

        Dim fisc As New FiscalizacaoED
        ' nroIntFiscalizacao and dthDownload are read with the f. prefix because the provider
        ' qualifies columns that the join returns under the same name; unqualified names here are
        ' unique to one table.
        If (dbRD("f.nroIntFiscalizacao") IsNot DBNull.Value) Then fisc.NroIntFiscalizacao = dbRD("f.nroIntFiscalizacao")
        If (dbRD("tpProfisKgid206") IsNot DBNull.Value) Then fisc.TpProfisKgid206 = dbRD("tpProfisKgid206")
        If (dbRD("docIdentKgid205") IsNot DBNull.Value) Then fisc.DocIdentKgid205 = dbRD("docIdentKgid205")
        If (dbRD("UfDocIdentKgid205") IsNot DBNull.Value) Then fisc.UfDocIdentKgid205 = dbRD("UfDocIdentKgid205")
        If (dbRD("tpCredenKgid213") IsNot DBNull.Value) Then fisc.TpCredenKgid213 = dbRD("tpCredenKgid213")
        If (dbRD("codClienteKgid200") IsNot DBNull.Value) Then fisc.CodClienteKgid200 = dbRD("codClienteKgid200")
        If (dbRD("dthAbertura") IsNot DBNull.Value) Then fisc.DthAbertura = dbRD("dthAbertura")
        If (dbRD("dthInicio") IsNot DBNull.Value) Then fisc.DthInicio = dbRD("dthInicio")
        If (dbRD("dthEncerramento") IsNot DBNull.Value) Then fisc.DthEncerramento = dbRD("dthEncerramento")
        If (dbRD("codGddSituacFiscaliz") IsNot DBNull.Value) Then fisc.CodGddSituacaoFiscaliz = dbRD("codGddSituacFiscaliz")
        If (dbRD("nroIntEquipe") IsNot DBNull.Value) Then fisc.NroIntEquipe = dbRD("nroIntEquipe")
        If (dbRD("codGddTipoFiscaliz") IsNot DBNull.Value) Then fisc.CodGddTipoFiscaliz = dbRD("codGddTipoFiscaliz")
        If (dbRD("f.dthDownload") IsNot DBNull.Value) Then fisc.DthDownload = dbRD("f.dthDownload")
        If (dbRD("dthCancelamento") IsNot DBNull.Value) Then fisc.DthCancelamento = dbRD("dthCancelamento")
        If (dbRD("dthCargaOffline") IsNot DBNull.Value) Then fisc.DthCargaOffline = dbRD("dthCargaOffline")
        If (dbRD("seqCodFisc") IsNot DBNull.Value) Then fisc.SeqCodFisc = dbRD("seqCodFisc")
        If (dbRD("nroIntFiscalAuxiliar") IsNot DBNull.Value) Then fisc.NroIntFiscalAuxiliar = dbRD("nroIntFiscalAuxiliar")

        If (dbRD("indProfisVinc") IsNot DBNull.Value) Then fisc.IndProfisVinc = dbRD("indProfisVinc")
        If (dbRD("indProfisDesvinc") IsNot DBNull.Value) Then fisc.IndProfisDesvinc = dbRD("indProfisDesvinc")
        If (dbRD("indVeicVinc") IsNot DBNull.Value) Then fisc.IndVeicVinc = dbRD("indVeicVinc")
        If (dbRD("indVeicDesvinc") IsNot DBNull.Value) Then fisc.IndVeicDesvinc = dbRD("indVeicDesvinc")

        listaFiscalizacoes.Add(fisc)

      End While


    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then dbRD.Close()
      dbConn.Close()
    End Try

    Return listaFiscalizacoes

  End Function


  ''' <summary>
  ''' Stores the current time in dthCargaOnline. Once set, the row no longer meets the
  ''' "dthCargaOnLine is null" filter and drops out of ListaFiscalizacoesCargaOnline.
  ''' </summary>
  Function AtualizaDataOnLineFiscalizacao(ByVal nroIntFiscalizacao As Long) As Boolean

    Dim rs As PRRecordSet
    Dim dataAtual As DateTime = Now

    If (Logado()) Then


      Try
        rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFFISCALIZACAO where NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString(), prTipoPRRecordset.prdbOpenDynaset)
        rs.Edit()
        rs.Fields("dthCargaOnline").Value = dataAtual
        rs.Update()

      Catch ex As Exception
        Throw ex
      Finally
        If rs IsNot Nothing Then rs.CloseRSet()
      End Try


    Else

      Dim dbConn As Data.OleDb.OleDbConnection
      Dim dbCmd As Data.OleDb.OleDbCommand
      Dim dbRD As Data.OleDb.OleDbDataReader

      Dim strSQL As String

      dbConn = New Data.OleDb.OleDbConnection
      dbCmd = New Data.OleDb.OleDbCommand
      Try

        strSQL = "UPDATE CAFFISCALIZACAO SET dthCargaOnline = '" + dataAtual.ToString() + _
         "' WHERE NROINTFISCALIZACAO = " + nroIntFiscalizacao.ToString

        ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
        dbConn.ConnectionString = GetStringConexao()
        dbCmd.CommandText = strSQL
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbRD = dbCmd.ExecuteReader()

      Catch ex As Exception

        Throw ex

      Finally
        ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
        If (dbRD IsNot Nothing) Then dbRD.Close()
        dbConn.Close()
      End Try

    End If

    Return True

  End Function

  ''' <summary>
  ''' Returns the credential code with a sigla and description computed in SQL, or Nothing when no
  ''' inspection has this key, because tpCred is created only after a row is read.
  ''' </summary>
  Function ConsultaTipoCredenciado(iNroIntFiscalizacao As Integer) As TipoCredenciadoED

    Dim dbConn As New Data.OleDb.OleDbConnection
    Dim dbCmd As New Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim tpCred As TipoCredenciadoED

    ' Each nested iif returns on its first true test, so order matters. tpProfisKgid206 = 14 is
    ' tested after codes 1, 5, 10 and 24 and before 20. Example: tpCredenKgid213 = 20 with
    ' tpProfisKgid206 = 14 yields 'Despachante de Trânsito', while tpCredenKgid213 = 5 with the
    ' same tpProfisKgid206 yields 'CRVA'. A row matching no test gets an empty sigla and
    ' description.
    Dim strSQL As String = "SELECT F.tpCredenKgid213, " +
                            " iif (F.tpCredenKgid213 = 1, 'CFC',  " +
                            " iif (F.tpCredenKgid213 = 5, 'CRVA',  " +
                            " iif (F.tpCredenKgid213 = 10, 'CRD',  " +
                            " iif (F.tpCredenKgid213 = 24, 'CDV',  " +
                            " iif (F.tpProfisKgid206 = 14, 'Despachante de Trânsito',  " +
                            " iif (F.tpCredenKgid213 = 20, 'FPT', '')))))) as SiglaCredenciado,  " +
                            " iif (F.tpCredenKgid213 = 1, 'Centro de Formação de Condutores',  " +
                            " iif (F.tpCredenKgid213 = 5, 'Centro de Registro de Veículos Automotores',  " +
                            " iif (F.tpCredenKgid213 = 10, 'Centro de Remoção e Depósito',  " +
                            " iif (F.tpCredenKgid213 = 24, 'Centro de Desmanche de Veículos',  " +
                            " iif (F.tpProfisKgid206 = 14, 'Despachante de Trânsito',  " +
                            " iif (F.tpCredenKgid213 = 20, 'Fábrica de Placas e Tarjetas', '')))))) as DescricaoCredenciado " +
                            " FROM caffiscalizacao F" +
                            " WHERE F.nroIntFiscalizacao = " & iNroIntFiscalizacao

    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbCmd.CommandText = strSQL
      dbConn.Open()
      dbCmd.Connection = dbConn
      dbRD = dbCmd.ExecuteReader()

      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      If dbRD.Read Then

        tpCred = New TipoCredenciadoED
        If (dbRD("tpCredenKgid213") IsNot DBNull.Value) Then tpCred.CodigoTpCredenciado = dbRD("tpCredenKgid213")
        If (dbRD("SiglaCredenciado") IsNot DBNull.Value) Then tpCred.Sigla = dbRD("SiglaCredenciado")
        If (dbRD("DescricaoCredenciado") IsNot DBNull.Value) Then tpCred.Descricao = dbRD("DescricaoCredenciado")

      End If

    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then dbRD.Close()
      dbConn.Close()
    End Try

    Return tpCred

  End Function

  ''' <summary>
  ''' Lists the destinations of an inspection by following the links inspection → fiscalized group →
  ''' fiscalized item → evaluation → destination. An intTipoDestino above zero keeps one destination
  ''' type; zero or below keeps all types. With bNaoRepetirCritFisc set, destinations whose service
  ''' and criterion pair has already been added are skipped.
  ''' </summary>
  Function ListaDestinosFiscalizacao(iNroIntFiscalizacao As Integer, intTipoDestino As Integer, Optional bNaoRepetirCritFisc As Boolean = False) As List(Of DestinoED)

    Dim dbConn As New Data.OleDb.OleDbConnection
    Dim dbCmd As New Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim listaDestinos As New List(Of DestinoED)

    ' The key and destination type are concatenated as Integer text, so only digits enter the SQL.
    Dim strSQL As String = "SELECT dest.*, fiscgrupo.codServico, av.* FROM CAFFISCALIZACAO fisc, CAFITEMFISCALIZADO itemfis, CAFAVALIACAO av, CAFDESTINO dest, CAFGRUPOFISCALIZADO fiscgrupo WHERE fisc.nroIntFiscalizacao = fiscgrupo.nroIntFiscalizacao AND fiscgrupo.nroIntGrupoFiscaliz = itemfis.nroIntGrupoFiscaliz AND itemfis.nroIntItemFiscaliz = av.nroIntItemFiscaliz AND av.nroIntAvaliacao = dest.nroIntAvaliacao AND fisc.nroIntFiscalizacao = " + iNroIntFiscalizacao.ToString

    If intTipoDestino > 0 Then
      strSQL += " AND dest.CodGddTipoDestino = " + intTipoDestino.ToString
    End If

    ' Holds the service–criterion keys already emitted in this call; only ContainsKey is
    ' consulted.
    Dim dicServicosCrit As New Dictionary(Of String, Integer)

    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbCmd.CommandText = strSQL
      dbConn.Open()
      dbCmd.Connection = dbConn
      dbRD = dbCmd.ExecuteReader()

      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED

      While dbRD.Read

        Dim destE As New DestinoED
        Dim strUniqueKey As String = ""

        If (dbRD("nroIntDestino") IsNot DBNull.Value) Then destE.NroIntDestino = dbRD("nroIntDestino")
        If (dbRD("descricao") IsNot DBNull.Value) Then destE.Descricao = dbRD("descricao")
        If (dbRD("dthLimitePendencia") IsNot DBNull.Value) Then destE.DthLimitePendencia = dbRD("dthLimitePendencia")
        If (dbRD("codGddTipoDestino") IsNot DBNull.Value) Then destE.CodGddTipoDestino = dbRD("codGddTipoDestino")

        ' dest.* and av.* both contain nroIntAvaliacao and dthDownload, so those two are read by
        ' their dest-qualified names.
        If (dbRD("dest.nroIntAvaliacao") IsNot DBNull.Value) Then destE.NroIntAvaliacao = dbRD("dest.nroIntAvaliacao")
        If (dbRD("dest.dthDownload") IsNot DBNull.Value) Then destE.DthDownload = dbRD("dest.dthDownload")

        If (dbRD("codServico") IsNot DBNull.Value) Then destE.CodServico = dbRD("codServico")

        ' The four criterion columns are checked in the order Vei, Hab, Fpt, Crd. Each positive
        ' value overwrites strUniqueKey, so the last positive one forms the key. Example:
        ' codServico 12 with NroIntCritFiscVei 3 and NroIntCritFiscHab 7 gives "12-7".
        If (dbRD("NroIntCritFiscVei") IsNot DBNull.Value) Then
          If dbRD("NroIntCritFiscVei") > 0 Then
            destE.NroIntCritVei = dbRD("NroIntCritFiscVei")
            strUniqueKey = destE.CodServico & "-" & destE.NroIntCritVei
          End If
        End If

        If (dbRD("NroIntCritFiscHab") IsNot DBNull.Value) Then
          If dbRD("NroIntCritFiscHab") > 0 Then
            destE.NroIntCritFiscHab = dbRD("NroIntCritFiscHab")
            strUniqueKey = destE.CodServico & "-" & destE.NroIntCritFiscHab
          End If
        End If

        If (dbRD("NroIntCritFiscFpt") IsNot DBNull.Value) Then
          If dbRD("NroIntCritFiscFpt") > 0 Then
            destE.NroIntCritFiscFpt = dbRD("NroIntCritFiscFpt")
            strUniqueKey = destE.CodServico & "-" & destE.NroIntCritFiscFpt
          End If
        End If

        If (dbRD("NroIntCritFiscCrd") IsNot DBNull.Value) Then
          If dbRD("NroIntCritFiscCrd") > 0 Then
            destE.NroIntCritFiscCrd = dbRD("NroIntCritFiscCrd")
            strUniqueKey = destE.CodServico & "-" & destE.NroIntCritFiscCrd
          End If
        End If

        ' Destinations with no positive criterion always enter the list. Keys from different
        ' criterion columns share one namespace: Vei 7 and Hab 7 under service 12 both produce
        ' "12-7", so only the first of them is kept.
        If bNaoRepetirCritFisc Then
          If strUniqueKey <> "" Then
            If Not dicServicosCrit.ContainsKey(strUniqueKey) Then
              dicServicosCrit.Add(strUniqueKey, destE.CodServico)
              listaDestinos.Add(destE)
            End If
          Else
            listaDestinos.Add(destE)
          End If
        Else
          listaDestinos.Add(destE)
        End If

      End While

    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then dbRD.Close()
      dbConn.Close()
    End Try

    Return listaDestinos

  End Function

  ''' <summary>
  ''' Returns the Valor of one CAFPARAMETRO row; a missing row or a null Valor both return 0, the
  ''' Double default.
  ''' </summary>
  Function ConsultaParametro(nroIntParametro As Integer) As Double

    Dim dbConn As Data.OleDb.OleDbConnection
    Dim dbCmd As Data.OleDb.OleDbCommand
    Dim dbRD As Data.OleDb.OleDbDataReader

    Dim valorParametro As Double

    Dim strSQL As String = "SELECT Valor FROM CAFPARAMETRO where nroIntParametro = " & nroIntParametro.ToString

    dbConn = New Data.OleDb.OleDbConnection
    dbCmd = New Data.OleDb.OleDbCommand
    Try

      ' ABRE A CONEXÃO E EXECUTA A QUERY -----------------------------------------------------------
      dbConn.ConnectionString = GetStringConexao()
      dbCmd.CommandText = strSQL
      dbConn.Open()
      dbCmd.Connection = dbConn
      dbRD = dbCmd.ExecuteReader()

      ' EXTRAIR OS DADOS DO DATAREADER PARA OBJETOS EQUIPEED
      If dbRD.Read Then
        If (dbRD("Valor") IsNot DBNull.Value) Then valorParametro = dbRD("Valor")
      End If

    Catch ex As Exception

      Throw ex

    Finally
      ' LIBERA OBJETOS DE DADOS -----------------------------------------------------------------------
      If dbRD IsNot Nothing Then dbRD.Close()
      dbConn.Close()
    End Try

    Return valorParametro

  End Function

  ''' <summary>
  ''' Column names come from criterion descriptions and cannot be bound as "?" parameters, which
  ''' carry only values, so each name is wrapped as a bracketed identifier by
  ''' OleDbCommandBuilder.QuoteIdentifier. Example: "codGddSituacFiscaliz" becomes
  ''' "[codGddSituacFiscaliz]".
  ''' </summary>
  Private Shared Function NomeColuna(nome As String) As String
    Dim builder As New Data.OleDb.OleDbCommandBuilder
    builder.QuotePrefix = "["
    builder.QuoteSuffix = "]"
    Return builder.QuoteIdentifier(nome)
  End Function
End Class
