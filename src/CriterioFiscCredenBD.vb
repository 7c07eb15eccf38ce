' Reads, deletes and checks rows of the CAFCRITFISCCREDEN criteria table through OLE DB. Lista,
' Consulta and VerificaNaturezaLeve each open their own connection from Modulo.GetStringConexao
' and close it in their Finally block. The two deletion methods instead run on a connection and
' transaction passed in by the caller, so committing or rolling back is left to that caller. Rows
' are copied into CriterioFiscCredenED objects, and a column that holds DBNull leaves the matching
' property at the value it had when the object was created. Exceptions are rethrown only after the
' readers and connections have been closed.
Imports PRD1LibC
Public Class CriterioFiscCredenBD

    ''' <summary>
    ''' Returns one CriterioFiscCredenED per table row, in whatever order the provider yields them,
    ''' since the query has no ORDER BY; an empty table gives an empty list, never Nothing.
    ''' </summary>
    Public Function Lista() As List(Of CriterioFiscCredenED)

        Dim lstCriter As New List(Of CriterioFiscCredenED)

        Dim conexao As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Try

            Dim strSQL = " SELECT * FROM CAFCRITFISCCREDEN"

            conexao.ConnectionString = Modulo.GetStringConexao()
            cmd.CommandText = strSQL
            conexao.Open()
            cmd.Connection = conexao
            dr = cmd.ExecuteReader()

            While (dr.Read())

                Dim item As New CriterioFiscCredenED
                ' A property is set only when its column is not DBNull, so a null column keeps the
                ' object's initial value. The three Tp columns are converted with CInt, while the
                ' others are assigned as returned and rely on implicit conversion to the property
                ' types.
                If Not dr("CodGddTipoAvaliacao") Is DBNull.Value Then
                    item.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                End If

                If Not dr("Descricao") Is DBNull.Value Then
                    item.Descricao = dr("Descricao")
                End If

                If Not dr("IndHomologacaoCaf") Is DBNull.Value Then
                    item.IndHomologacaoCaf = dr("IndHomologacaoCaf")
                End If

                If Not dr("NroIntCritFiscCreden") Is DBNull.Value Then
                    item.NroIntCritFiscCreden = dr("NroIntCritFiscCreden")
                End If

                If Not dr("NroIntItemCreden") Is DBNull.Value Then
                    item.NroIntItemCreden = dr("NroIntItemCreden")
                End If

                If Not dr("TpCredenKgid213") Is DBNull.Value Then
                    item.TpCredenKgid213 = CInt(dr("TpCredenKgid213"))
                End If

                If Not dr("TpProfisKgid206") Is DBNull.Value Then
                    item.TpProfisKgid206 = CInt(dr("TpProfisKgid206"))
                End If

                If Not dr("TpSituacao") Is DBNull.Value Then
                    item.TpSituacao = CInt(dr("TpSituacao"))
                End If

                lstCriter.Add(item)

            End While

        Catch ex As Exception

            Throw ex

        Finally

            ' dr is still Nothing if the failure came before ExecuteReader returned, for example
            ' when Open threw, which is why it is checked; the reader is closed before its
            ' connection.
            If Not dr Is Nothing Then dr.Close()
            conexao.Close()

        End Try

        Return lstCriter

    End Function

    ''' <summary>
    ''' Looks up one criterion by its internal number, which is joined into the SQL text as a Long,
    ''' so the text is a plain integer. When no row matches, the new, empty CriterioFiscCredenED is
    ''' returned rather than Nothing, so callers must inspect NroIntCritFiscCreden to tell a miss
    ''' from a hit.
    ''' </summary>
    Public Function Consulta(ByVal nroIntCritFiscCreden As Long) As CriterioFiscCredenED

        'Montando objeto de retorno
        Dim criterio As New CriterioFiscCredenED

        'Buscando Dados
        Dim conexao As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader
        Try

            'Montando Sql:
            Dim strSql As String = " SELECT * " &
                                   " FROM CAFCRITFISCCREDEN   C " &
                                   " WHERE C.nroIntCritFiscCreden = " & nroIntCritFiscCreden

            conexao.ConnectionString = Modulo.GetStringConexao()
            cmd.CommandText = strSql
            conexao.Open()
            cmd.Connection = conexao
            dr = cmd.ExecuteReader()

            ' Only the first row is read; filtering on the key is expected to match at most one
            ' row.
            If dr.Read() Then
                If Not dr("CodGddTipoAvaliacao") Is DBNull.Value Then
                    criterio.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                End If

                If Not dr("Descricao") Is DBNull.Value Then
                    criterio.Descricao = dr("Descricao")
                End If

                If Not dr("IndHomologacaoCaf") Is DBNull.Value Then
                    criterio.IndHomologacaoCaf = dr("IndHomologacaoCaf")
                End If

                If Not dr("NroIntCritFiscCreden") Is DBNull.Value Then
                    criterio.NroIntCritFiscCreden = dr("NroIntCritFiscCreden")
                End If

                If Not dr("NroIntItemCreden") Is DBNull.Value Then
                    criterio.NroIntItemCreden = dr("NroIntItemCreden")
                End If

                If Not dr("TpCredenKgid213") Is DBNull.Value Then
                    criterio.TpCredenKgid213 = CInt(dr("TpCredenKgid213"))
                End If

                If Not dr("TpProfisKgid206") Is DBNull.Value Then
                    criterio.TpProfisKgid206 = CInt(dr("TpProfisKgid206"))
                End If

                If Not dr("TpSituacao") Is DBNull.Value Then
                    criterio.TpSituacao = CInt(dr("TpSituacao"))
                End If

            End If

        Catch ex As Exception

            Throw ex

        Finally

            If Not dr Is Nothing Then dr.Close()
            conexao.Close()

        End Try

        'Retornando item de retorno
        Return criterio
    End Function

    ''' <summary>
    ''' Deletes every row of the table inside the caller's transaction; the reader returned by the
    ''' command is only closed, and True is returned whenever no exception occurs, including when
    ''' the table was already empty.
    ''' </summary>
    Public Function LimpaBaseCriterioFiscCreden(ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim strSQL As String = " DELETE  * FROM CAFCRITFISCCREDEN"

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Try

            cmd = New System.Data.OleDb.OleDbCommand(strSQL, conn, transaction)
            dr = cmd.ExecuteReader()


        Catch ex As Exception

            Throw ex

        Finally

            If (Not (dr Is Nothing)) Then dr.Close()

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Deletes the criteria referenced by the evaluations of one inspection. The subquery joins
    ''' CAFAVALIACAO to CAFITEMFISCALIZADO on nroIntItemFiscaliz, then to CAFGRUPOFISCALIZADO on
    ''' nroIntGrupoFiscaliz, and keeps rows whose nroIntFiscalizacao equals the argument. For
    ''' example, 12 removes each criterion whose number appears on an evaluation of an item in a
    ''' group of inspection 12.
    ''' </summary>
    Public Function LimpaRegistroCriterioFiscCreden(ByVal nroIntFiscaliz As Int32, ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim strSQL As String = " DELETE  * FROM CAFCRITFISCCREDEN WHERE nroIntCritFiscCreden in (" &
                                            "SELECT a.nroIntCritFiscCreden FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " &
                                            " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Try
            cmd = New System.Data.OleDb.OleDbCommand(strSQL, conn, transaction)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            ' The reader is closed, but the connection and transaction belong to the caller and
            ' are left open.
            If (Not (dr Is Nothing)) Then dr.Close()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Returns True when evaluation nroIntAvaliacao links to at least one criterion, in any of five
    ''' criterion tables, whose codGddNaturezaInfr is 1. The evaluation row is read on the first
    ''' connection, and each linked criterion is queried on a second connection that is closed and
    ''' reopened before every later query. False means the evaluation was not found or no link
    ''' matched.
    ''' </summary>
    Public Function VerificaNaturezaLeve(ByVal nroIntAvaliacao As Long) As Boolean

        Dim conexao As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Dim conexao2 As New System.Data.OleDb.OleDbConnection
        Dim cmd2 As New System.Data.OleDb.OleDbCommand
        Dim dr2 As System.Data.OleDb.OleDbDataReader

        Try

            Dim strSQL As String


            'Pesquisando se critério é potencialmente causador de acidente
            strSQL = "SELECT * FROM CAFAVALIACAO aval WHERE aval.nroIntAvaliacao = " & nroIntAvaliacao

            conexao.ConnectionString = Modulo.GetStringConexao()
            cmd.CommandText = strSQL
            conexao.Open()
            cmd.Connection = conexao
            dr = cmd.ExecuteReader()

            ' Only the first matching evaluation row is examined.
            If (dr.Read()) Then


                'critério Credenciamento
                If Not dr("nroIntCritFiscCreden") Is DBNull.Value Then
                    ' A link counts only when it is non-null and greater than zero, so zero means
                    ' no link. Links are tried in fixed order (CAFCRITFISCCREDEN,
                    ' VEICRITERIOFISCALIZ, HABCRITERIOFISCALIZ, CRDCRITERIOFISCALIZ,
                    ' CAFCRITERIOFISCFPT), and the first match returns True at once and skips the
                    ' rest.
                    If (dr("nroIntCritFiscCreden") > 0) Then
                        ' The criterion number taken from the evaluation row is joined into the
                        ' SQL. Only codGddNaturezaInfr = 1 is tested, so a single returned row is
                        ' enough to decide.
                        strSQL = "SELECT * FROM CAFCRITFISCCREDEN crit WHERE crit.nroIntCritFiscCreden = " & dr("nroIntCritFiscCreden") & " AND crit.codGddNaturezaInfr = 1"
                        conexao2.ConnectionString = Modulo.GetStringConexao()
                        cmd2.CommandText = strSQL
                        conexao2.Open()
                        cmd2.Connection = conexao2
                        dr2 = cmd2.ExecuteReader()
                        If (dr2.Read()) Then
                            Return True
                        End If
                    End If
                End If
                'critério Veículos
                If Not dr("nroIntCritFiscVei") Is DBNull.Value Then
                    If (dr("nroIntCritFiscVei") > 0) Then
                        strSQL = "SELECT * FROM VEICRITERIOFISCALIZ crit WHERE crit.nroIntCritFiscVei = " & dr("nroIntCritFiscVei") & " AND crit.codGddNaturezaInfr = 1"
                        ' The previous reader must be closed before conexao2 is reused. If earlier
                        ' links were null, dr2 is still Nothing and conexao2 was never opened, and
                        ' Close on an unopened OleDbConnection does nothing.
                        If Not dr2 Is Nothing Then dr2.Close()
                        conexao2.Close()
                        conexao2.ConnectionString = Modulo.GetStringConexao()
                        cmd2.CommandText = strSQL
                        conexao2.Open()
                        cmd2.Connection = conexao2
                        dr2 = cmd2.ExecuteReader()
                        If (dr2.Read()) Then
                            Return True
                        End If
                    End If
                End If
                'critério Hab
                If Not dr("nroIntCritFiscHab") Is DBNull.Value Then
                    If (dr("nroIntCritFiscHab") > 0) Then
                        strSQL = "SELECT * FROM HABCRITERIOFISCALIZ crit WHERE crit.nroIntCritFiscHab = " & dr("nroIntCritFiscHab") & " AND crit.codGddNaturezaInfr = 1"
                        ' Same close-and-reopen step as above, so each criterion table gets a
                        ' fresh reader on conexao2.
                        If Not dr2 Is Nothing Then dr2.Close()
                        conexao2.Close()
                        conexao2.ConnectionString = Modulo.GetStringConexao()
                        cmd2.CommandText = strSQL
                        conexao2.Open()
                        cmd2.Connection = conexao2
                        dr2 = cmd2.ExecuteReader()
                        If (dr2.Read()) Then
                            Return True
                        End If
                    End If
                End If
                'critério Credenciamento
                If Not dr("nroIntCritFiscCrd") Is DBNull.Value Then
                    If (dr("nroIntCritFiscCrd") > 0) Then
                        strSQL = "SELECT * FROM CRDCRITERIOFISCALIZ crit WHERE crit.nroIntCritFiscCrd = " & dr("nroIntCritFiscCrd") & " AND crit.codGddNaturezaInfr = 1"
                        ' Same close-and-reopen step, here before querying CRDCRITERIOFISCALIZ.
                        If Not dr2 Is Nothing Then dr2.Close()
                        conexao2.Close()
                        conexao2.ConnectionString = Modulo.GetStringConexao()
                        cmd2.CommandText = strSQL
                        conexao2.Open()
                        cmd2.Connection = conexao2
                        dr2 = cmd2.ExecuteReader()
                        If (dr2.Read()) Then
                            Return True
                        End If
                    End If
                End If
                'critério FPT
                If Not dr("nroIntCritFiscFPT") Is DBNull.Value Then
                    If (dr("nroIntCritFiscFPT") > 0) Then
                        strSQL = "SELECT * FROM CAFCRITERIOFISCFPT crit WHERE crit.nroIntCritFiscFPT = " & dr("nroIntCritFiscFPT") & " AND crit.codGddNaturezaInfr = 1"
                        ' Same close-and-reopen step for the last table, CAFCRITERIOFISCFPT.
                        If Not dr2 Is Nothing Then dr2.Close()
                        conexao2.Close()
                        conexao2.ConnectionString = Modulo.GetStringConexao()
                        cmd2.CommandText = strSQL
                        conexao2.Open()
                        cmd2.Connection = conexao2
                        dr2 = cmd2.ExecuteReader()
                        If (dr2.Read()) Then
                            Return True
                        End If
                    End If
                End If

            End If


        Catch ex As Exception

            Throw ex


        Finally

            ' Runs after an early Return True as well, so both readers and connections are closed
            ' on every exit path.
            If Not dr Is Nothing Then dr.Close()
            conexao.Close()

            ' dr2 stays Nothing when no link was followed, hence the check before closing it.
            If Not dr2 Is Nothing Then dr2.Close()
            conexao2.Close()

        End Try

        ' Reached when the evaluation row was missing or no query returned a matching criterion.
        Return False

    End Function

End Class
