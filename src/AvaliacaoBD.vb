' Reads and writes rows of the CAFAVALIACAO table through OleDb and maps each row into AvaliacaoED
' or SubCritAssocCritED objects. Most methods open their own connection with the string from
' GetStringConexao, run one SQL text built by joining the numeric arguments into it, and close the
' reader and connection in Finally. The transaction overload of AtualizaAvaliacao and both Limpa
' methods instead run on the caller's open connection and transaction, so committing and closing
' stay with the caller. Rows linked to a subcriterion (nroIntSubCritAssocCr not Null) are handled
' apart: ListaAvaliacao and ConsultaAvaliacaoCritFiscCreden leave them out,
' ListaAvaliacaoSubCriterio returns only them, and ListaSubCrit then attaches the subcriterion
' details to one such entry.
Imports ACDR = PRCAFLib.PRD1.DAL
Imports PRD1Lib = PRCAFLib.PRD1.DAL

Public Class AvaliacaoBD

    ''' <summary>
    ''' Returns the evaluation of one inspected item, or a new AvaliacaoED with its default values
    ''' when no row matches. Unlike ListaAvaliacao it does not filter on nroIntSubCritAssocCr, so
    ''' when an item has several rows the one returned is whichever the database yields first.
    ''' </summary>
    Public Function ConsultaAvaliacao(ByVal nroIntItemFiscalizado As Long) As AvaliacaoED
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As Data.OleDb.OleDbConnection
        Dim ed As AvaliacaoED = New AvaliacaoED()

        conn = New Data.OleDb.OleDbConnection
        comando = New Data.OleDb.OleDbCommand

        Try
            Dim sqlSelect As String = " SELECT * " & _
                " FROM CAFAVALIACAO A " & _
                " WHERE A.nroIntItemFiscaliz = " & nroIntItemFiscalizado
            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()
            comando.Connection = conn
            dr = comando.ExecuteReader

            ' Only the first row is read; a Null column leaves the matching property at the value
            ' AvaliacaoED's constructor gave it.
            If dr.Read Then
                If dr("CodGddTipoAvaliacao") IsNot DBNull.Value Then ed.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                If dr("NroIntAvaliacao") IsNot DBNull.Value Then ed.NroIntAvaliacao = dr("NroIntAvaliacao")
                If dr("nroIntCritFiscCreden") IsNot DBNull.Value Then ed.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")
                If dr("NroIntCritFiscHab") IsNot DBNull.Value Then ed.NroIntCritFiscHab = dr("NroIntCritFiscHab")
                ' Column NroIntCritFiscVei is stored in the property NroIntCritVei; the names
                ' differ, so keep both in mind when editing the mapping.
                If dr("NroIntCritFiscVei") IsNot DBNull.Value Then ed.NroIntCritVei = dr("NroIntCritFiscVei")
                If dr("NroIntCritFiscFPT") IsNot DBNull.Value Then ed.NroIntCritFiscFpt = dr("NroIntCritFiscFPT")
                If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then ed.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                If dr("NroIntTipoGrau") IsNot DBNull.Value Then ed.NroIntTipoGrau = dr("NroIntTipoGrau")
                If dr("NroIntTipoResultado") IsNot DBNull.Value Then ed.NroIntTipoResultado = dr("NroIntTipoResultado")
                If dr("NroIntCritFiscCrd") IsNot DBNull.Value Then ed.NroIntCritFiscCrd = dr("NroIntCritFiscCrd")
                If dr("ajuda") IsNot DBNull.Value Then ed.Ajuda = dr("ajuda")
                If dr("nroIntCritFiscDenun") IsNot DBNull.Value Then ed.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
            End If

        Catch erro As Exception
            Throw erro
        Finally
            ' Both closes sit in Finally so they run even when Open or ExecuteReader throws before
            ' the rethrow.
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return ed
    End Function

    ''' <summary>
    ''' Finds the evaluation of a credential criterion inside one inspection by joining evaluation,
    ''' item, group and inspection tables, taking only rows without a subcriterion link.
    ''' nroIntCriterioFixo is matched against nroIntCritFiscCreden. Returns 0, the Integer default,
    ''' when nothing matches or the column is Null.
    ''' </summary>
    Public Function ConsultaAvaliacaoCritFiscCreden(ByVal nroIntCriterioFixo As Long, ByVal nroIntFiscalizacao As Integer) As Integer
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()
        Dim nroIntAvaliacao As Integer

        comando = New Data.OleDb.OleDbCommand

        Try
            Dim sqlSelect As String = " SELECT * " & _
                " FROM CAFAVALIACAO A, CAFFISCALIZACAO F, CAFGRUPOFISCALIZADO G, CAFITEMFISCALIZADO I " & _
                " WHERE G.nroIntFiscalizacao = F.nroIntFiscalizacao" & _
                " AND I.nroIntGrupoFiscaliz = G.nroIntGrupoFiscaliz" & _
                " AND A.nroIntItemFiscaliz = I.nroIntItemFiscaliz" & _
                " AND F.nroIntFiscalizacao = " & nroIntFiscalizacao & _
                " AND A.nroIntCritFiscCreden = " & nroIntCriterioFixo & _
                " AND A.nroIntSubCritAssocCr IS NULL"
            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()
            comando.Connection = conn
            dr = comando.ExecuteReader

            ' Only the first matching row's number is returned; any further matches are ignored.
            If dr.Read Then
                If dr("NroIntAvaliacao") IsNot DBNull.Value Then nroIntAvaliacao = dr("NroIntAvaliacao")
            End If

        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return nroIntAvaliacao
    End Function

    ''' <summary>
    ''' Lists every evaluation of an item that has no subcriterion link, one new AvaliacaoED per
    ''' row, in the order the database returns them; an item with no rows gives an empty list.
    ''' </summary>
    Public Function ListaAvaliacao(ByVal nroIntItemFiscalizado As Long) As List(Of AvaliacaoED)
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()
        Dim lista As New List(Of AvaliacaoED)()

        comando = New Data.OleDb.OleDbCommand

        Try
            Dim sqlSelect As String = " SELECT * " & _
                " FROM CAFAVALIACAO   A " & _
                " WHERE A.nroIntItemFiscaliz = " & nroIntItemFiscalizado & _
                " AND A.nroIntSubCritAssocCr is NULL"
            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()
            comando.Connection = conn
            dr = comando.ExecuteReader

            While dr.Read
                ' A new object per row keeps the list entries independent of each other.
                Dim ed As New AvaliacaoED()
                If dr("CodGddTipoAvaliacao") IsNot DBNull.Value Then ed.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                If dr("NroIntAvaliacao") IsNot DBNull.Value Then ed.NroIntAvaliacao = dr("NroIntAvaliacao")
                If dr("nroIntCritFiscCreden") IsNot DBNull.Value Then ed.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")
                If dr("NroIntCritFiscHab") IsNot DBNull.Value Then ed.NroIntCritFiscHab = dr("NroIntCritFiscHab")
                If dr("nroIntCritFiscDenun") IsNot DBNull.Value Then ed.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
                If dr("NroIntCritFiscVei") IsNot DBNull.Value Then ed.NroIntCritVei = dr("NroIntCritFiscVei")
                If dr("NroIntCritFiscCrd") IsNot DBNull.Value Then ed.NroIntCritFiscCrd = dr("NroIntCritFiscCrd")
                If dr("NroIntCritFiscFPT") IsNot DBNull.Value Then ed.NroIntCritFiscFpt = dr("NroIntCritFiscFPT")
                If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then ed.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                If dr("NroIntTipoGrau") IsNot DBNull.Value Then ed.NroIntTipoGrau = dr("NroIntTipoGrau")
                If dr("NroIntTipoResultado") IsNot DBNull.Value Then ed.NroIntTipoResultado = dr("NroIntTipoResultado")
                If dr("ajuda") IsNot DBNull.Value Then ed.Ajuda = dr("ajuda")
                lista.Add(ed)
            End While

        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return lista
    End Function

    ''' <summary>
    ''' descCampoNroInt names the criterion column to filter on. For example, ("nroIntCritFiscHab",
    ''' 7) with item 30 produces "... WHERE A.nroIntItemFiscaliz = 30 AND A.nroIntSubCritAssocCr is
    ''' NOT NULL AND A.nroIntCritFiscHab = 7". Only rows with a subcriterion link are returned.
    ''' </summary>
    Public Function ListaAvaliacaoSubCriterio(ByVal nroIntItemFiscalizado As Long, ByVal descCampoNroInt As String, ByVal nroIntCritFisc As Integer) As List(Of SubCritAssocCritED)
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()
        Dim lista As New List(Of SubCritAssocCritED)()

        comando = New Data.OleDb.OleDbCommand

        Try
            ' The column name goes into the SQL text itself, so it must be a plain identifier: a
            ' letter or underscore first, then letters, digits or underscores. "nroIntCritFiscHab"
            ' passes; Nothing, "A.x" or a name with spaces raises ArgumentException before any
            ' connection is opened.
            If descCampoNroInt Is Nothing OrElse Not Text.RegularExpressions.Regex.IsMatch(descCampoNroInt, "^[A-Za-z_][A-Za-z0-9_]*$") Then
                Throw New ArgumentException("Nome de campo inválido.", "descCampoNroInt")
            End If

            Dim sqlSelect As String = " SELECT * " & _
                " FROM CAFAVALIACAO   A " & _
                " WHERE A.nroIntItemFiscaliz = " & nroIntItemFiscalizado & " AND A.nroIntSubCritAssocCr is NOT NULL AND A." & descCampoNroInt & _
                " = " & nroIntCritFisc
            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()

            comando.Connection = conn
            dr = comando.ExecuteReader

            While dr.Read
                Dim ed As New SubCritAssocCritED()

                If dr("NroIntAvaliacao") IsNot DBNull.Value Then ed.NroIntAvaliacao = dr("NroIntAvaliacao")
                If dr("NroIntTipoResultado") IsNot DBNull.Value Then ed.NroIntTipoResultado = dr("NroIntTipoResultado")
                ' Only these three columns are copied; SubCriterioFisc on each entry stays unset
                ' until ListaSubCrit is called for it.
                If dr("nroIntSubCritAssocCr") IsNot DBNull.Value Then ed.NroIntSubCritAssocCrit = dr("nroIntSubCritAssocCr")

                lista.Add(ed)
            End While

        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return lista
    End Function

    ''' <summary>
    ''' Takes an entry from ListaAvaliacaoSubCriterio, joins the association table to the
    ''' subcriterion table on nroIntSubCriterioFis, and stores the result in ed.SubCriterioFisc. The
    ''' same object is changed in place and returned. When no row matches, SubCriterioFisc keeps its
    ''' previous value.
    ''' </summary>
    Public Function ListaSubCrit(ByRef ed As SubCritAssocCritED) As SubCritAssocCritED
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()

        comando = New Data.OleDb.OleDbCommand

        Try
            Dim sqlSelect As String = " SELECT * " & _
                " FROM CAFSUBCRITASSOCCRIT A, CAFSUBCRITERIOFISC S " & _
                " WHERE S.nroIntSubCriterioFis = A.nroIntSubCriterioFis AND A.nroIntSubCritAssocCr = " & ed.NroIntSubCritAssocCrit

            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()

            comando.Connection = conn
            dr = comando.ExecuteReader

            ' If several rows match, each pass replaces SubCriterioFisc, so the last row read is
            ' the one kept.
            While dr.Read
                Dim subEd As New SubCriterioFiscED()

                If dr("descricao") IsNot DBNull.Value Then subEd.Descricao = dr("descricao")
                ' These columns are read by their S-prefixed names so that the subcriterion
                ' table's value is taken where both joined tables carry a column of that name.
                If dr("S.nroIntSubCriterioFis") IsNot DBNull.Value Then subEd.NroIntSubCriterioFisc = dr("S.nroIntSubCriterioFis")
                If dr("S.tpSituacao") IsNot DBNull.Value Then subEd.TpSituacao = dr("S.tpSituacao")
                ' The association row's nroIntCritFiscCreden is stored as NroIntCriterioFixo of
                ' the subcriterion.
                If dr("nroIntCritFiscCreden") IsNot DBNull.Value Then subEd.NroIntCriterioFixo = dr("nroIntCritFiscCreden")
                ed.SubCriterioFisc = subEd
            End While

        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return ed
    End Function

    ''' <summary>
    ''' Runs the update on the caller's open connection inside the caller's transaction and neither
    ''' opens, commits nor closes it. The write happens only when both grade and result have values;
    ''' otherwise nothing is sent. It returns True either way, so the result does not show whether a
    ''' row changed.
    ''' </summary>
    Public Function AtualizaAvaliacao(ByVal avaliacaoED As AvaliacaoED, ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        If (avaliacaoED.NroIntTipoGrau.HasValue And avaliacaoED.NroIntTipoResultado.HasValue) Then
            Try
                ' For example, result 2, grade 3 and evaluation 15 give "UPDATE CAFAVALIACAO SET
                ' NroIntTipoResultado = 2, NroIntTipoGrau = 3 WHERE nroIntAvaliacao = 15".
                Dim sqlUpdate As String = "UPDATE CAFAVALIACAO SET NroIntTipoResultado = " & avaliacaoED.NroIntTipoResultado.Value & ", NroIntTipoGrau = " & avaliacaoED.NroIntTipoGrau.Value & " WHERE nroIntAvaliacao = " & avaliacaoED.NroIntAvaliacao.ToString()
                comando = New Data.OleDb.OleDbCommand(sqlUpdate, conn, transaction)
                comando.ExecuteNonQuery()
            Catch erro As Exception
                Throw erro
            Finally
                If dr IsNot Nothing Then dr.Close()
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same update and same precondition as the transaction overload, but on its own connection
    ''' with no transaction, so it takes effect by itself. Use the other overload when the change
    ''' must succeed or fail together with other writes.
    ''' </summary>
    Public Function AtualizaAvaliacao(ByVal avaliacaoED As AvaliacaoED) As Boolean
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()

        comando = New Data.OleDb.OleDbCommand

        If (avaliacaoED.NroIntTipoGrau.HasValue And avaliacaoED.NroIntTipoResultado.HasValue) Then
            Try
                Dim sqlUpdate As String = "UPDATE CAFAVALIACAO SET NroIntTipoResultado = " & avaliacaoED.NroIntTipoResultado.Value & ", NroIntTipoGrau = " & avaliacaoED.NroIntTipoGrau.Value & " WHERE nroIntAvaliacao = " & avaliacaoED.NroIntAvaliacao.ToString()
                conn.ConnectionString = GetStringConexao()
                comando.CommandText = sqlUpdate
                conn.Open()
                comando.Connection = conn
                comando.ExecuteNonQuery()
            Catch erro As Exception
                Throw erro
            Finally
                If dr IsNot Nothing Then dr.Close()
                conn.Close()
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sets only the result column of one evaluation and leaves the grade untouched. Unlike
    ''' AtualizaAvaliacao there is no HasValue precondition here, so the statement is always sent
    ''' and True is always returned unless it throws.
    ''' </summary>
    Public Function AtualizaAvaliacaoSubCrit(ByVal subCritAssocED As SubCritAssocCritED) As Boolean
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()

        comando = New Data.OleDb.OleDbCommand

        Try
            Dim sqlUpdate As String = "UPDATE CAFAVALIACAO SET NroIntTipoResultado = " & subCritAssocED.NroIntTipoResultado & " WHERE nroIntAvaliacao = " & subCritAssocED.NroIntAvaliacao.ToString()
            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlUpdate
            conn.Open()
            comando.Connection = conn
            comando.ExecuteNonQuery()
        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Deletes every row of CAFAVALIACAO inside the caller's transaction, so a rollback by the
    ''' caller restores them. The statement is sent through ExecuteReader and the reader is closed
    ''' in Finally, because an open reader keeps the OleDb connection from running the next command
    ''' of the same transaction.
    ''' </summary>
    Public Function LimpaBaseAvaliacao(ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean
        Dim sqlExclui As String = " DELETE  * FROM CAFAVALIACAO"
        Dim comando As Data.OleDb.OleDbCommand
        Dim dr As Data.OleDb.OleDbDataReader

        Try
            comando = New Data.OleDb.OleDbCommand(sqlExclui, conn, transaction)
            dr = comando.ExecuteReader
        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Deletes only the evaluations belonging to one inspection: the subquery collects the item
    ''' numbers of every group whose nroIntFiscalizacao matches, and rows with those items are
    ''' removed in the caller's transaction.
    ''' </summary>
    Public Function LimpaRegistroAvaliacao(ByVal nroIntFiscaliz As Integer, ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean
        Dim sqlExclui As String = " DELETE  * FROM CAFAVALIACAO WHERE nroIntItemFiscaliz in (SELECT if.nroIntItemFiscaliz " & _
                                    "FROM CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
                                    "WHERE if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"
        Dim comando As Data.OleDb.OleDbCommand
        Dim dr As Data.OleDb.OleDbDataReader

        Try
            comando = New Data.OleDb.OleDbCommand(sqlExclui, conn, transaction)
            dr = comando.ExecuteReader
        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Lists all evaluations of an inspection, with and without subcriterion links, each tagged
    ''' with the codServico of its group. With bNaoRepetirCritFisc set, only the first row for each
    ''' criterion-and-service key is kept.
    ''' </summary>
    Public Function ListaAvaliacaoDaFiscalizacao(ByVal nroIntFiscalizacao As Integer, _
                                                 Optional ByVal bNaoRepetirCritFisc As Boolean = False) As List(Of AvaliacaoED)
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()
        Dim lista As New List(Of AvaliacaoED)()
        comando = New Data.OleDb.OleDbCommand

        Try
            ' Holds the keys already added; only the keys matter for the repeat check.
            Dim hshNroIntCritFisc As New Dictionary(Of String, Integer)
            Dim sqlSelect As String = " SELECT av.*, gf.codServico " + _
                                        " FROM CAFAVALIACAO av, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf" + _
                                        " WHERE av.nroIntItemFiscaliz = if.nroIntItemFiscaliz " + _
                                        " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " + _
                                        " AND gf.nroIntFiscalizacao = " & nroIntFiscalizacao

            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()
            comando.Connection = conn
            dr = comando.ExecuteReader
            While dr.Read
                Dim ed As New AvaliacaoED()
                ' Stays empty when none of the habilitation, vehicle, Crd or FPT criterion columns
                ' is positive; such rows are always added. Credential and Denun criteria never
                ' take part in the key.
                Dim id As String = ""

                If dr("codServico") IsNot DBNull.Value Then ed.CodServico = dr("codServico")
                If dr("CodGddTipoAvaliacao") IsNot DBNull.Value Then ed.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                If dr("NroIntAvaliacao") IsNot DBNull.Value Then ed.NroIntAvaliacao = dr("NroIntAvaliacao")
                If dr("nroIntCritFiscCreden") IsNot DBNull.Value Then ed.NroIntCritFiscCreden = dr("nroIntCritFiscCreden")

                ' Only positive values count; zero leaves the property unset and does not build a
                ' key.
                If dr("NroIntCritFiscHab") IsNot DBNull.Value Then
                    If dr("NroIntCritFiscHab") > 0 Then
                        ed.NroIntCritFiscHab = dr("NroIntCritFiscHab")
                        ' CodServico was read first so it is ready here. The key joins criterion
                        ' number and service, e.g. Hab 12 and service 5 give "12-5". When more
                        ' than one of the four columns is positive, the later assignment wins, in
                        ' the order Hab, Vei, Crd, FPT.
                        id = ed.NroIntCritFiscHab & "-" & ed.CodServico
                    End If
                End If

                If dr("nroIntCritFiscDenun") IsNot DBNull.Value Then ed.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")

                If dr("NroIntCritFiscVei") IsNot DBNull.Value Then
                    If dr("NroIntCritFiscVei") > 0 Then
                        ed.NroIntCritVei = dr("NroIntCritFiscVei")
                        id = ed.NroIntCritVei & "-" & ed.CodServico
                    End If
                End If

                If dr("NroIntCritFiscCrd") IsNot DBNull.Value Then
                    If dr("NroIntCritFiscCrd") > 0 Then
                        ed.NroIntCritFiscCrd = dr("NroIntCritFiscCrd")
                        id = ed.NroIntCritFiscCrd & "-" & ed.CodServico
                    End If
                End If

                If dr("NroIntCritFiscFPT") IsNot DBNull.Value Then
                    If dr("NroIntCritFiscFPT") > 0 Then
                        ed.NroIntCritFiscFpt = dr("NroIntCritFiscFPT")
                        id = ed.NroIntCritFiscFpt & "-" & ed.CodServico
                    End If
                End If

                If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then ed.NroIntItemFiscalizado = dr("nroIntItemFiscaliz")
                If dr("NroIntTipoGrau") IsNot DBNull.Value Then ed.NroIntTipoGrau = dr("NroIntTipoGrau")
                If dr("NroIntTipoResultado") IsNot DBNull.Value Then ed.NroIntTipoResultado = dr("NroIntTipoResultado")
                If dr("ajuda") IsNot DBNull.Value Then ed.Ajuda = dr("ajuda")

                ' Example: two rows with Vei 4 and service 2 both give "4-2"; the first is added
                ' and recorded, the second is skipped. Since the key carries no column name, Hab 4
                ' and Vei 4 under the same service also share "4-2" and only the first is kept.
                If bNaoRepetirCritFisc Then
                    If id <> "" Then
                        If Not hshNroIntCritFisc.ContainsKey(id) Then
                            hshNroIntCritFisc.Add(id, ed.CodServico)
                            lista.Add(ed)
                        End If
                    Else
                        lista.Add(ed)
                    End If
                Else
                    lista.Add(ed)
                End If
            End While

        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return lista
    End Function

    ''' <summary>
    ''' Returns the credential criterion numbers (nroIntCritFiscCreden) of one inspection's
    ''' evaluation rows that have both a positive credential criterion and a positive subcriterion
    ''' link. One value is added per row, so a criterion with several subcriterion rows appears
    ''' several times; the &gt; 0 tests also exclude Null values.
    ''' </summary>
    Public Function ListaNroIntAvaliacaoCritCredenComSubCrit(ByVal nroIntFiscalizacao As Integer) As List(Of Integer)
        Dim dr As Data.OleDb.OleDbDataReader
        Dim comando As Data.OleDb.OleDbCommand
        Dim conn As New Data.OleDb.OleDbConnection()
        Dim lstNroCritFixo As New List(Of Integer)()

        comando = New Data.OleDb.OleDbCommand

        Try
            Dim sqlSelect As String = " SELECT av.* " + _
                                        " FROM CAFAVALIACAO av, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf" + _
                                        " WHERE av.nroIntItemFiscaliz = if.nroIntItemFiscaliz " + _
                                        " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " + _
                                        " AND gf.nroIntFiscalizacao = " & nroIntFiscalizacao & " AND av.nroIntCritFiscCreden > 0 " + _
                                        " AND av.nroIntSubCritAssocCr > 0 "

            conn.ConnectionString = GetStringConexao()
            comando.CommandText = sqlSelect
            conn.Open()
            comando.Connection = conn
            dr = comando.ExecuteReader
            While dr.Read
                Dim ed As New AvaliacaoED()

                If dr("nroIntCritFiscCreden") IsNot DBNull.Value Then lstNroCritFixo.Add(dr("nroIntCritFiscCreden"))

            End While

        Catch erro As Exception
            Throw erro
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
        End Try

        Return lstNroCritFixo
    End Function


End Class
