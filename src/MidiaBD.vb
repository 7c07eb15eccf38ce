' Reads, inserts, checks and deletes rows of the CAFMIDIA table, copying each row to or from a
' MidiaED with the same seven columns. Most methods have two paths chosen by Modulo.Logado(). When
' it returns True, the work goes through a PRRecordSet opened on Modulo.pMDB; otherwise it goes
' through a new OleDbConnection built from Modulo.GetStringConexao, or through a connection and
' transaction passed in by the caller. Overloads that take conn and transaction leave opening,
' committing and closing to the caller, so several of them can share one transaction. IncluirMidia
' stores NroIntMidia exactly as set on the MidiaED, and ObtemProxNroInt reports the highest stored
' value, so the key is settled before the insert.
Imports PRD1LibC

''' <summary>
''' Holds no fields; every call builds and releases its own recordset, reader or command, so no
''' state carries over between calls.
''' </summary>
Public Class MidiaBD

    ''' <summary>
    ''' Returns one MidiaED for the given key. The recordset branch reads the current row straight
    ''' away. The OleDb branch copies values only when Read finds a row, so on a miss it returns a
    ''' new MidiaED with default property values rather than Nothing.
    ''' </summary>
    Public Function Consulta(ByVal nroIntMidia As Long) As MidiaED
        Dim rs As PRRecordSet
        Dim dr As OleDb.OleDbDataReader
        Dim midiaED As New MidiaED

        ' The key is a Long, so concatenation yields only digits and an optional minus sign; for
        ' 42 the text ends with WHERE I.nroIntMidia = 42.
        Dim strSQL As String = " SELECT *  FROM CAFMIDIA   I  WHERE I.nroIntMidia = " & nroIntMidia

        If Modulo.Logado() Then
            Try
                ' The recordset kind is the number 4 cast to prTipoPRRecordset, the same value
                ' used by every method here that only selects rows; IncluirMidia and ExcluirMidia,
                ' which change rows, pass 2.
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))
                ' Field names must match the column names used by the other methods of this class,
                ' so renaming a column means changing every method.
                midiaED.NroIntMidia = rs.Fields("NroIntMidia").Value
                midiaED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                midiaED.CaminhoArquivo = rs.Fields("CaminhoArquivo").Value
                midiaED.NomeArquivo = rs.Fields("NomeArquivo").Value
                midiaED.CodGddTipoMidia = rs.Fields("CodGddTipoMidia").Value
                midiaED.IndRelatorio = rs.Fields("IndRelatorio").Value
                midiaED.TamanhoMidia = rs.Fields("TamanhoMidia").Value
            Catch ex As Exception
                Throw ex
            Finally
                ' rs stays Nothing when OpenPRRecordSet throws, so this check keeps CloseRSet from
                ' being called on no object.
                If Not rs Is Nothing Then
                    rs.CloseRSet()
                End If
            End Try
        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                ' A new connection is opened for this call alone and closed in Finally, so this
                ' path shares nothing with other calls.
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader
                ' Only the first row is read, since nroIntMidia is the lookup key.
                If dr.Read Then
                    midiaED.NroIntMidia = dr("NroIntMidia")
                    midiaED.NroIntAvaliacao = dr("NroIntAvaliacao")
                    midiaED.CodGddTipoMidia = dr("CodGddTipoMidia")
                    midiaED.CaminhoArquivo = dr("CaminhoArquivo")
                    midiaED.NomeArquivo = dr("NomeArquivo")
                    midiaED.IndRelatorio = dr("IndRelatorio")
                    midiaED.TamanhoMidia = dr("TamanhoMidia")
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' dr is Nothing when Open or ExecuteReader fails, so the reader is closed only if
                ' it was created, while the connection is closed in every case.
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

        Return midiaED
    End Function

    ''' <summary>
    ''' Returns every media row of one evaluation, in ascending NroIntMidia order; an evaluation
    ''' with no media yields an empty list, never Nothing.
    ''' </summary>
    Public Function Lista(ByVal nroIntAvaliacao As Long) As List(Of MidiaED)
        Dim rs As PRRecordSet
        Dim dr As OleDb.OleDbDataReader
        Dim listaMidia As New List(Of MidiaED)

        Dim strSQL As String = " SELECT *  FROM CAFMIDIA   I  WHERE I.nroIntAvaliacao = " & nroIntAvaliacao
        ' Both branches run this same text, so callers get the same ordering whichever path is
        ' taken.
        strSQL &= " ORDER BY nroIntMidia "

        If Modulo.Logado() Then
            Try
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))

                Dim midiaED As MidiaED
                ' MoveNext is the last step of each pass; without it EOF would never turn True and
                ' the first row would be added endlessly.
                While Not rs.EOF
                    ' A new MidiaED is built for each row, so the list holds separate objects
                    ' instead of one instance overwritten in place.
                    midiaED = New MidiaED()
                    midiaED.NroIntMidia = rs.Fields("NroIntMidia").Value
                    midiaED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                    midiaED.CaminhoArquivo = rs.Fields("CaminhoArquivo").Value
                    midiaED.NomeArquivo = rs.Fields("NomeArquivo").Value
                    midiaED.CodGddTipoMidia = rs.Fields("CodGddTipoMidia").Value
                    midiaED.IndRelatorio = rs.Fields("IndRelatorio").Value
                    midiaED.TamanhoMidia = rs.Fields("TamanhoMidia").Value

                    listaMidia.Add(midiaED)

                    rs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader
                Dim midiaED As MidiaED
                ' Read both advances and reports whether a row remains, so no separate move step
                ' is needed here.
                While dr.Read
                    midiaED = New MidiaED()
                    midiaED.NroIntMidia = dr("NroIntMidia")
                    midiaED.NroIntAvaliacao = dr("NroIntAvaliacao")
                    midiaED.CodGddTipoMidia = dr("CodGddTipoMidia")
                    midiaED.CaminhoArquivo = dr("CaminhoArquivo")
                    midiaED.NomeArquivo = dr("NomeArquivo")
                    midiaED.IndRelatorio = dr("IndRelatorio")
                    midiaED.TamanhoMidia = dr("TamanhoMidia")

                    listaMidia.Add(midiaED)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

        Return listaMidia
    End Function

    ''' <summary>
    ''' Inserts one row holding all seven MidiaED values. Returns True whenever no exception is
    ''' raised, so failures reach the caller as exceptions, never as False.
    ''' </summary>
    Public Function IncluirMidia(ByVal midiaED As MidiaED) As Boolean
        If Modulo.Logado() Then
            Dim rs As PRRecordSet

            Try
                ' The recordset is opened on the table name instead of a query; the new row is
                ' filled between AddNew and Update, and Update writes it.
                rs = Modulo.pMDB.OpenPRRecordSet("CAFMIDIA", CType(2, prTipoPRRecordset))
                rs.AddNew()
                ' NroIntMidia is written as supplied; this class never generates it, so the caller
                ' sets it beforehand, for example from ObtemProxNroInt.
                rs.Fields("NroIntMidia").Value = midiaED.NroIntMidia
                rs.Fields("NroIntAvaliacao").Value = midiaED.NroIntAvaliacao
                rs.Fields("CodGddTipoMidia").Value = midiaED.CodGddTipoMidia
                rs.Fields("CaminhoArquivo").Value = midiaED.CaminhoArquivo
                rs.Fields("NomeArquivo").Value = midiaED.NomeArquivo
                rs.Fields("IndRelatorio").Value = midiaED.IndRelatorio
                rs.Fields("TamanhoMidia").Value = midiaED.TamanhoMidia
                rs.Update()

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Dim dr As OleDb.OleDbDataReader
            Try
                ' OleDb parameters are positional. The seven question marks are bound in the order
                ' the parameters are added below, so the names given to AddWithValue are only
                ' labels, and that order must follow the column list.
                Dim strSQL As String = "INSERT INTO CAFMIDIA (NroIntMidia, NroIntAvaliacao, CodGddTipoMidia, CaminhoArquivo, NomeArquivo, IndRelatorio, TamanhoMidia)" & _
                    " VALUES(?, ?, ?, ?, ?, ?, ?)"

                'Define o parametro da Query para ser executada pelo comando
                cmd.Parameters.AddWithValue("@NroIntMidia", midiaED.NroIntMidia)
                cmd.Parameters.AddWithValue("@NroIntAvaliacao", midiaED.NroIntAvaliacao)
                cmd.Parameters.AddWithValue("@CodGddTipoMidia", midiaED.CodGddTipoMidia)
                ' If CaminhoArquivo is Nothing, this ToString call raises before any SQL runs.
                cmd.Parameters.AddWithValue("@CaminhoArquivo", midiaED.CaminhoArquivo.ToString)
                cmd.Parameters.AddWithValue("@NomeArquivo", midiaED.NomeArquivo)

                ' Char.MinValue is the default Char value, so an unset indicator is stored as an
                ' empty string rather than a one-character string holding the zero character. Any
                ' other value is sent as one character, such as S, the value ListaImagemRelatorio
                ' filters on.
                If midiaED.IndRelatorio.Equals(Char.MinValue) Then
                    cmd.Parameters.AddWithValue("@IndRelatorio", String.Empty)
                Else
                    cmd.Parameters.AddWithValue("@IndRelatorio", CStr(midiaED.IndRelatorio))
                End If

                cmd.Parameters.AddWithValue("@TamanhoMidia", midiaED.TamanhoMidia)

                'Define o  cominado à ser executado pela conexão
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                ' ExecuteReader runs the INSERT; the reader it returns is only closed in Finally.
                dr = cmd.ExecuteReader()

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

        ' Reached only when no exception escaped, so callers always receive True here.
        Return True
    End Function

    ''' <summary>
    ''' Same insert as the overload above, but when Modulo.Logado() is False it runs on the caller's
    ''' open connection and transaction. It never opens, commits or closes them, so the row lasts
    ''' only if the caller commits. When Logado() is True, conn and transaction are not used.
    ''' </summary>
    Public Function IncluirMidia(ByVal midiaED As MidiaED, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        If Modulo.Logado() Then
            Dim rs As PRRecordSet

            Try
                rs = Modulo.pMDB.OpenPRRecordSet("CAFMIDIA", CType(2, prTipoPRRecordset))
                rs.AddNew()
                rs.Fields("NroIntMidia").Value = midiaED.NroIntMidia
                rs.Fields("NroIntAvaliacao").Value = midiaED.NroIntAvaliacao
                rs.Fields("CodGddTipoMidia").Value = midiaED.CodGddTipoMidia
                rs.Fields("CaminhoArquivo").Value = midiaED.CaminhoArquivo
                rs.Fields("NomeArquivo").Value = midiaED.NomeArquivo
                rs.Fields("IndRelatorio").Value = midiaED.IndRelatorio
                rs.Fields("TamanhoMidia").Value = midiaED.TamanhoMidia
                rs.Update()

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            'Declaração de variáveis

            Dim cmd As OleDb.OleDbCommand

            Dim dr As OleDb.OleDbDataReader
            Try
                Dim strSQL As String = "INSERT INTO CAFMIDIA (NroIntMidia, NroIntAvaliacao, CodGddTipoMidia, CaminhoArquivo, NomeArquivo, IndRelatorio, TamanhoMidia)" & _
                    " VALUES(?, ?, ?, ?, ?, ?, ?)"

                'Define o  cominado à ser executado pela conexão
                cmd = New OleDb.OleDbCommand(strSQL, conn, transaction)

                'Define o parametro da Query para ser executada pelo comando
                cmd.Parameters.AddWithValue("@NroIntMidia", midiaED.NroIntMidia)
                cmd.Parameters.AddWithValue("@NroIntAvaliacao", midiaED.NroIntAvaliacao)
                cmd.Parameters.AddWithValue("@CodGddTipoMidia", midiaED.CodGddTipoMidia)
                cmd.Parameters.AddWithValue("@CaminhoArquivo", midiaED.CaminhoArquivo.ToString)
                cmd.Parameters.AddWithValue("@NomeArquivo", midiaED.NomeArquivo)
                ' Here IndRelatorio passes through CStr with no Char.MinValue test, unlike the
                ' overload above.
                cmd.Parameters.AddWithValue("@IndRelatorio", CStr(midiaED.IndRelatorio))
                cmd.Parameters.AddWithValue("@TamanhoMidia", midiaED.TamanhoMidia)

                dr = cmd.ExecuteReader()

            Catch ex As Exception
                Throw ex
            Finally
                ' Only the reader is closed, so the connection stays open for the caller's next
                ' commands in the same transaction.
                If Not dr Is Nothing Then
                    dr.Close()
                End If
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True when at least one CAFMIDIA row has exactly this path and file name. nomeMidia
    ''' must not be Nothing, because Contains is called on it first.
    ''' </summary>
    Public Function VerificaExistencia(ByVal caminhoMidia As String, ByVal nomeMidia As String) As Boolean
        Dim strNome As String = String.Empty

        Dim aNome() As String
        ' Each single quote in the name is doubled so the name can sit inside the quoted SQL
        ' literal below. For a'b'c.jpg, Split gives a, b and c.jpg, and the loop rejoins them as
        ' a''b''c.jpg. Two quotes in a row give an empty piece, so a''b becomes a''''b.
        If nomeMidia.Contains("'") Then
            aNome = nomeMidia.Split("'")
            Dim prim As Boolean = True

            For Each nome As String In aNome
                If prim Then
                    strNome = nome
                    prim = False
                Else
                    strNome &= "''" & nome
                End If
            Next
        Else
            strNome = nomeMidia
        End If

        ' The path is doubled with Replace in one step, which gives the same result the loop gives
        ' for the name.
        Dim strSQL As String = " SELECT *  FROM CAFMIDIA WHERE caminhoArquivo = '" & Replace(caminhoMidia, "'", "''") & "' AND nomeArquivo = '" & strNome & "'"

        If Modulo.Logado() Then
            Dim rs As PRRecordSet
            Try
                ' A RecordCount above zero counts as found.
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))
                If rs.RecordCount > 0 Then
                    ' Returning inside Try still runs Finally, so the recordset is closed on both
                    ' outcomes.
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader

            Try
                conn.ConnectionString = Modulo.GetStringConexao
                ' This branch ignores strSQL and binds the raw values as parameters, so the quote
                ' doubling above only affects the recordset branch. A path of Nothing is sent as
                ' an empty string.
                cmd.CommandText = " SELECT *  FROM CAFMIDIA WHERE caminhoArquivo = ? AND nomeArquivo = ?"
                cmd.Parameters.AddWithValue("@caminhoArquivo", If(caminhoMidia, String.Empty))
                cmd.Parameters.AddWithValue("@nomeArquivo", nomeMidia)
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader
                ' One Read is enough, since existence only needs a first row.
                If dr.Read Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same check as the overload above, but the OleDb branch runs on the caller's connection and
    ''' transaction. That lets it see rows already inserted in that transaction, and it leaves the
    ''' connection open.
    ''' </summary>
    Public Function VerificaExistencia(ByVal caminhoMidia As String, ByVal nomeMidia As String, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim strNome As String = String.Empty
        Dim dr As OleDb.OleDbDataReader

        Dim aNome() As String
        If nomeMidia.Contains("'") Then
            aNome = nomeMidia.Split("'")
            Dim prim As Boolean = True

            For Each nome As String In aNome
                If prim Then
                    strNome = nome
                    prim = False
                Else
                    strNome &= "''" & nome
                End If
            Next
        Else
            strNome = nomeMidia
        End If

        Dim strSQL As String = " SELECT *  FROM CAFMIDIA WHERE caminhoArquivo = '" & Replace(caminhoMidia, "'", "''") & "' AND nomeArquivo = '" & strNome & "'"

        If Modulo.Logado() Then
            Dim rs As PRRecordSet
            Try
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))
                If rs.RecordCount > 0 Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            Try

                Dim cmd As New OleDb.OleDbCommand(" SELECT *  FROM CAFMIDIA WHERE caminhoArquivo = ? AND nomeArquivo = ?", conn, transaction)
                cmd.Parameters.AddWithValue("@caminhoArquivo", If(caminhoMidia, String.Empty))
                cmd.Parameters.AddWithValue("@nomeArquivo", nomeMidia)
                dr = cmd.ExecuteReader
                If dr.Read Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads the table sorted by NroIntMidia in descending order and returns the first row's value.
    ''' That is the current highest key, or 0 for an empty table; keys 3, 7 and 5 give 7. The
    ''' maximum is returned unchanged.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim rs As PRRecordSet
        Dim dr As OleDb.OleDbDataReader

        Dim strSQL As String = " SELECT *  FROM CAFMIDIA   D  ORDER BY nroIntMidia DESC "

        If Modulo.Logado() Then
            Try
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))
                If rs.RecordCount > 0 Then
                    ' Only the first row of the descending order is used.
                    Return rs.Fields("NroIntMidia").Value
                Else
                    Return 0
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader
                If dr.Read Then
                    Return dr("NroIntMidia")
                Else
                    Return 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

    End Function

    ''' <summary>
    ''' Deletes the row whose NroIntMidia matches the given MidiaED; no other property of the object
    ''' is read. Returns True whenever no exception is raised, including on the OleDb path when no
    ''' row matched, because a DELETE that matches nothing does not fail.
    ''' </summary>
    Public Function ExcluirMidia(ByVal midiaED As MidiaED) As Boolean
        If Modulo.Logado() Then
            Dim rs As PRRecordSet
            Try

                ' The recordset is opened on the matching row with kind 2, then Delete followed by
                ' Update removes it.
                rs = Modulo.pMDB.OpenPRRecordSet("SELECT * FROM CAFMIDIA WHERE nroIntMidia = " & midiaED.NroIntMidia.ToString(), CType(2, prTipoPRRecordset))
                rs.Delete()
                rs.Update()

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Try

                ' NroIntMidia goes into the text through ToString, so for key 42 the statement
                ' ends with nroIntMidia = 42.
                Dim strSQL As String = "DELETE FROM CAFMIDIA WHERE nroIntMidia = " & midiaED.NroIntMidia.ToString()

                'Define o parametro da Query para ser executada pelo comando

                'Define o  cominado à ser executado pela conexão
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader()

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes every row of cafmidia inside the caller's transaction. The caller's Commit or
    ''' Rollback keeps or undoes the change, and the connection is left open. Modulo.Logado() is not
    ''' consulted.
    ''' </summary>
    Public Function LimpaBaseMidia(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim dr As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand

        Dim strSQL As String = " DELETE  * FROM cafmidia"

        Try
            cmd = New OleDb.OleDbCommand(strSQL, conn, transaction)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Deletes only the media linked to one nroIntFiscalizacao. The subquery goes from CAFAVALIACAO
    ''' to CAFITEMFISCALIZADO by nroIntItemFiscaliz, then to CAFGRUPOFISCALIZADO by
    ''' nroIntGrupoFiscaliz, and keeps the evaluations whose group has the given value. With 10,
    ''' only media of evaluations under groups with nroIntFiscalizacao = 10 are removed. The work
    ''' runs in the caller's transaction.
    ''' </summary>
    Public Function LimpaRegistroMidia(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim dr As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand

        Dim strSQL As String = " DELETE  * FROM cafmidia WHERE nroIntAvaliacao IN (SELECT a.nroIntAvaliacao FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz " & _
                               " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " & _
                               " AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try
            cmd = New OleDb.OleDbCommand(strSQL, conn, transaction)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Works like Lista but keeps only rows whose indRelatorio is S, still in NroIntMidia order.
    ''' Neither branch copies TamanhoMidia, so it keeps its default value on the returned objects.
    ''' </summary>
    Public Function ListaImagemRelatorio(ByVal nroIntAvaliacao As Long) As List(Of MidiaED)
        Dim rs As PRRecordSet
        Dim dr As OleDb.OleDbDataReader
        Dim listaMidia As New List(Of MidiaED)

        Dim strSQL As String = " SELECT *  FROM CAFMIDIA   I  WHERE I.indRelatorio='S'  and  I.nroIntAvaliacao = " & nroIntAvaliacao
        strSQL &= " ORDER BY nroIntMidia "

        If Modulo.Logado() Then
            Try
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))

                Dim midiaED As MidiaED
                While Not rs.EOF
                    midiaED = New MidiaED()
                    midiaED.NroIntMidia = rs.Fields("NroIntMidia").Value
                    midiaED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                    midiaED.CaminhoArquivo = rs.Fields("CaminhoArquivo").Value
                    midiaED.NomeArquivo = rs.Fields("NomeArquivo").Value
                    midiaED.CodGddTipoMidia = rs.Fields("CodGddTipoMidia").Value
                    midiaED.IndRelatorio = rs.Fields("IndRelatorio").Value

                    listaMidia.Add(midiaED)

                    rs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader
                Dim midiaED As MidiaED
                While dr.Read
                    midiaED = New MidiaED()
                    midiaED.NroIntMidia = dr("NroIntMidia")
                    midiaED.NroIntAvaliacao = dr("NroIntAvaliacao")
                    midiaED.CodGddTipoMidia = dr("CodGddTipoMidia")
                    midiaED.CaminhoArquivo = dr("CaminhoArquivo")
                    midiaED.NomeArquivo = dr("NomeArquivo")
                    midiaED.IndRelatorio = dr("IndRelatorio")

                    listaMidia.Add(midiaED)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

        Return listaMidia
    End Function

    ''' <summary>
    ''' Copies the indRelatorio of each FiscalizacaoOnlineWS.midiaED onto the CAFMIDIA row with the
    ''' same nroIntMidia, inside one transaction on its own connection, whatever Modulo.Logado()
    ''' returns. Either every update is committed, or the first exception rolls back all of them and
    ''' is rethrown. An item whose key matches no row changes nothing, and an empty list commits
    ''' without changes.
    ''' </summary>
    Public Function AtualizaIndRelatorio(ByVal lstMidiaEDWS As List(Of FiscalizacaoOnlineWS.midiaED)) As Boolean
        Dim dr As OleDb.OleDbDataReader
        Dim tn As OleDb.OleDbTransaction
        'Define os objetos utilizados para a comunicação com o BD
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        Try
            conn.ConnectionString = Modulo.GetStringConexao
            conn.Open()
            cmd.Connection = conn
            tn = conn.BeginTransaction
            cmd.Transaction = tn
            Dim sql As String
            ''percorre a lista de midiasWS atualizando o Ind_Relatorio
            For Each midiaEDWS As FiscalizacaoOnlineWS.midiaED In lstMidiaEDWS
                ' The SQL text is the same for every item; only the two parameter values change.
                sql = "UPDATE CAFMIDIA SET IndRelatorio = ? WHERE nroIntMidia = ?"
                cmd.CommandText = sql
                ' The same command object is reused across items, so the previous item's
                ' parameters are cleared. Otherwise the list would grow past the two placeholders.
                cmd.Parameters.Clear()
                ' If(…, String.Empty) turns a Nothing result from CStr into an empty string, so a
                ' missing indicator is stored as empty.
                cmd.Parameters.AddWithValue("@IndRelatorio", If(CStr(midiaEDWS.indRelatorio), String.Empty))
                ' The order follows the placeholders: IndRelatorio first, then nroIntMidia.
                cmd.Parameters.AddWithValue("@nroIntMidia", midiaEDWS.nroIntMidia)
                dr = cmd.ExecuteReader()
                ' Each reader is closed before the next ExecuteReader, because an OleDbConnection
                ' cannot run another command while a reader is open on it.
                dr.Close()
            Next

            ' Commit is reached only after every item has been updated without an exception.
            tn.Commit()
        Catch ex As Exception
            tn.Rollback()
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If
            conn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns all media linked to one nroIntFiscalizacao, using the same table chain as
    ''' LimpaRegistroMidia written as joins in the WHERE clause, ordered by NroIntMidia. Selecting
    ''' M.* limits the result to the CAFMIDIA columns, so the same field names as in Lista can be
    ''' read.
    ''' </summary>
    Public Function ListaMidiasDaFiscalizacao(ByVal nroIntFiscalizacao As Long) As List(Of MidiaED)
        Dim rs As PRRecordSet
        Dim dr As OleDb.OleDbDataReader
        Dim listaMidia As New List(Of MidiaED)

        ' The Long key is concatenated into the text, so 10 gives WHERE G.nrointfiscalizacao = 10,
        ' followed by the join conditions.
        Dim strSQL As String = " SELECT M.*  FROM CAFMIDIA M, CAFAVALIACAO A, CAFITEMFISCALIZADO I, CAFGRUPOFISCALIZADO G" & _
            " WHERE G.nrointfiscalizacao = " & nroIntFiscalizacao & " AND M.nroIntAvaliacao = A.nroIntAvaliacao AND A.nroIntItemFiscaliz = I.nroIntItemFiscaliz" & _
            " AND I.nroIntGrupoFiscaliz = G.nroIntGrupoFiscaliz ORDER BY M.nroIntMidia"

        If Modulo.Logado() Then
            Try
                rs = Modulo.pMDB.OpenPRRecordSet(strSQL, CType(4, prTipoPRRecordset))

                Dim midiaED As MidiaED
                While Not rs.EOF
                    midiaED = New MidiaED()
                    midiaED.NroIntMidia = rs.Fields("NroIntMidia").Value
                    midiaED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                    midiaED.CaminhoArquivo = rs.Fields("CaminhoArquivo").Value
                    midiaED.NomeArquivo = rs.Fields("NomeArquivo").Value
                    midiaED.CodGddTipoMidia = rs.Fields("CodGddTipoMidia").Value
                    midiaED.IndRelatorio = rs.Fields("IndRelatorio").Value
                    midiaED.TamanhoMidia = rs.Fields("TamanhoMidia").Value

                    listaMidia.Add(midiaED)

                    rs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            'Declaração de variáveis
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                conn.ConnectionString = Modulo.GetStringConexao
                cmd.CommandText = strSQL
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader
                Dim midiaED As MidiaED
                ' Each row read becomes one new MidiaED, with all seven columns copied, including
                ' TamanhoMidia.
                While dr.Read
                    midiaED = New MidiaED()
                    midiaED.NroIntMidia = dr("NroIntMidia")
                    midiaED.NroIntAvaliacao = dr("NroIntAvaliacao")
                    midiaED.CodGddTipoMidia = dr("CodGddTipoMidia")
                    midiaED.CaminhoArquivo = dr("CaminhoArquivo")
                    midiaED.NomeArquivo = dr("NomeArquivo")
                    midiaED.IndRelatorio = dr("IndRelatorio")
                    midiaED.TamanhoMidia = dr("TamanhoMidia")

                    listaMidia.Add(midiaED)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If
                conn.Close()
            End Try
        End If

        Return listaMidia
    End Function
End Class
