Imports PRD1LibC
''' <summary>
''' Data access for rows of table CAFDESTINO. Many methods have two paths chosen by Logado. When
''' Logado is true, they use a PRRecordSet opened from pMDB(). Otherwise they open their own OleDb
''' connection from GetStringConexao(), or run on a connection and transaction the caller passes in.
''' Statements are built by concatenating values into the SQL text. Where Descricao goes into that
''' text, its single quotes are doubled first; ConcatenaDestinoRelatorio passes it as a parameter
''' instead.
''' </summary>
Public Class DestinoBD

    ''' <summary>
    ''' Returns the first CAFDESTINO row whose type code equals codGddTipoDestino, mapped into a new
    ''' DestinoED. There is no ORDER BY, so when several rows match, the database decides which
    ''' comes first. If nothing matches, the result is the freshly constructed DestinoED with its
    ''' default values, never Nothing.
    ''' </summary>
    Public Function ConsultaTipoDestino(ByVal codGddTipoDestino As Long) As DestinoED
        Dim destinoED As New DestinoED

        ' The Long is concatenated as a bare number, so 4 gives "... WHERE D.codGddTipoDestino =
        ' 4" with no quoting.
        Dim sSql As String = " SELECT * " & _
                             " FROM CAFDESTINO   D " & _
                             " WHERE D.codGddTipoDestino = " & _
                             codGddTipoDestino

        ' Logado selects the access path. Both branches run the same SQL text and fill the same
        ' six properties, so a change to the query or the mapping has to be made in both.
        If Logado Then
            Dim rs As PRRecordSet

            Try

                ' A forward-only record set is opened because this branch only reads the first row
                ' and never edits it.
                rs = pMDB().OpenPRRecordSet(sSql, prTipoPRRecordset.prPRRSetTipoForwardOnly)

                ' Only the first row is mapped. On an empty result the DestinoED stays exactly as
                ' constructed.
                If Not rs.EOF Then
                ' Each column is copied only when it is not DBNull. A NULL column leaves the
                ' matching property at its default instead of trying to convert DBNull into the
                ' property's type.
                If rs.Fields("CodGddTipoDestino").Value IsNot DBNull.Value Then _
                   destinoED.CodGddTipoDestino = rs.Fields("CodGddTipoDestino").Value

                If rs.Fields("Descricao").Value IsNot DBNull.Value Then _
                   destinoED.Descricao = rs.Fields("Descricao").Value

                If rs.Fields("DthDownload").Value IsNot DBNull.Value Then _
                   destinoED.DthDownload = rs.Fields("DthDownload").Value

                If rs.Fields("DthLimitePendencia").Value IsNot DBNull.Value Then _
                   destinoED.DthLimitePendencia = rs.Fields("DthLimitePendencia").Value

                If rs.Fields("NroIntAvaliacao").Value IsNot DBNull.Value Then _
                   destinoED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                If rs.Fields("NroIntDestino").Value IsNot DBNull.Value Then _
                   destinoED.NroIntDestino = rs.Fields("NroIntDestino").Value
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' Finally runs after success and after the rethrow alike. If OpenPRRecordSet
                ' itself threw, rs is still Nothing and the close is skipped.
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            ' Without Logado, each call opens a private connection and closes it in Finally, so no
            ' connection state is shared with the other methods.
            Dim oConn As New OleDb.OleDbConnection
            Dim oCmd As New OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSql
                oConn.Open()
                ' The command is bound after the connection opens; what matters is that both are
                ' done before ExecuteReader.
                oCmd.Connection = oConn

                sqlReader = oCmd.ExecuteReader

                ' Read returns False on an empty result, and destinoED is then returned unchanged.
                If sqlReader.Read Then
                    If sqlReader("CodGddTipoDestino") IsNot DBNull.Value Then _
                       destinoED.CodGddTipoDestino = sqlReader("CodGddTipoDestino")

                    If sqlReader("Descricao") IsNot DBNull.Value Then _
                       destinoED.Descricao = sqlReader("Descricao")

                    If sqlReader("DthDownload") IsNot DBNull.Value Then _
                       destinoED.DthDownload = sqlReader("DthDownload")

                    If sqlReader("DthLimitePendencia") IsNot DBNull.Value Then _
                       destinoED.DthLimitePendencia = sqlReader("DthLimitePendencia")

                    If sqlReader("NroIntAvaliacao") IsNot DBNull.Value Then _
                       destinoED.NroIntAvaliacao = sqlReader("NroIntAvaliacao")

                    If sqlReader("NroIntDestino") IsNot DBNull.Value Then _
                       destinoED.NroIntDestino = sqlReader("NroIntDestino")

                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
                ' The reader is closed before its connection. Closing a connection that never
                ' opened, for example after a bad connection string, does not throw.
                oConn.Close()
            End Try
        End If

        Return destinoED

    End Function

    ''' <summary>
    ''' Finds the destino of type code 2 for one evaluation and maps its first row. Unlike
    ''' ConsultaTipoDestino, it has no Logado branch and always opens its own OleDb connection.
    ''' DthLimitePendencia is not among the copied columns, so it keeps the DestinoED default even
    ''' when the row holds a value.
    ''' </summary>
    Public Function ConsultaDestinoApontamento(ByVal nroIntAvaliacao As Integer) As DestinoED
        Dim destinoED As New DestinoED

        Dim oConn As New OleDb.OleDbConnection
        Dim oCmd As New OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader


        Try

            ' The type code 2 is fixed in the text and only nroIntAvaliacao varies. For example,
            ' 15 gives "WHERE nroIntAvaliacao = 15 AND codGddTipoDestino = 2".
            Dim sSql As String = "SELECT * " & _
                                 "FROM CAFDESTINO D " & _
                                 "WHERE nroIntAvaliacao = " & nroIntAvaliacao & " " & _
                                 "AND codGddTipoDestino = 2"

            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSql
            oConn.Open()
            oCmd.Connection = oConn

            sqlReader = oCmd.ExecuteReader

            ' Only the first matching row is mapped; any further type-2 row for the same
            ' evaluation is not read.
            If sqlReader.Read Then
                If sqlReader("CodGddTipoDestino") IsNot DBNull.Value Then _
                   destinoED.CodGddTipoDestino = sqlReader("CodGddTipoDestino")

                If sqlReader("Descricao") IsNot DBNull.Value Then _
                   destinoED.Descricao = sqlReader("Descricao")

                If sqlReader("DthDownload") IsNot DBNull.Value Then _
                   destinoED.DthDownload = sqlReader("DthDownload")

                If sqlReader("NroIntAvaliacao") IsNot DBNull.Value Then _
                   destinoED.NroIntAvaliacao = sqlReader("NroIntAvaliacao")

                If sqlReader("NroIntDestino") IsNot DBNull.Value Then _
                   destinoED.NroIntDestino = sqlReader("NroIntDestino")

            End If

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
            oConn.Close()
        End Try

        Return destinoED

    End Function

    ''' <summary>
    ''' Returns every destino of one type for one evaluation, one new DestinoED per row, in
    ''' ascending nroIntDestino order. When nothing matches, the result is an empty list, not
    ''' Nothing.
    ''' </summary>
    Public Function ListaAvaliacaoTipo(ByVal nroIntAvaliacao As Long, ByVal codGddTipoDestino As Long) As List(Of DestinoED)

        Dim listDestinoED As New List(Of DestinoED)

        Dim sSql As String = " SELECT * " & _
                             " FROM CAFDESTINO " & _
                             " WHERE nroIntAvaliacao = " & nroIntAvaliacao & _
                             " AND codGddTipoDestino = " & codGddTipoDestino

        ' ORDER BY is appended after the WHERE clause, so any extra filter must be added before
        ' this line to keep the SQL valid.
        sSql += " ORDER BY nroIntDestino "

        If Logado Then
            Dim rs As PRRecordSet

            Try

                rs = pMDB().OpenPRRecordSet(sSql, prTipoPRRecordset.prPRRSetTipoForwardOnly)

                ' Each pass creates a new DestinoED, so list entries never share an instance.
                While Not rs.EOF
                    Dim destinoED As New DestinoED

                    If rs.Fields("CodGddTipoDestino").Value IsNot DBNull.Value Then _
                       destinoED.CodGddTipoDestino = rs.Fields("CodGddTipoDestino").Value

                    If rs.Fields("Descricao").Value IsNot DBNull.Value Then _
                       destinoED.Descricao = rs.Fields("Descricao").Value

                    If rs.Fields("DthDownload").Value IsNot DBNull.Value Then _
                       destinoED.DthDownload = rs.Fields("DthDownload").Value

                    If rs.Fields("DthLimitePendencia").Value IsNot DBNull.Value Then _
                       destinoED.DthLimitePendencia = rs.Fields("DthLimitePendencia").Value

                    If rs.Fields("NroIntAvaliacao").Value IsNot DBNull.Value Then _
                       destinoED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                    If rs.Fields("NroIntDestino").Value IsNot DBNull.Value Then _
                       destinoED.NroIntDestino = rs.Fields("NroIntDestino").Value

                    listDestinoED.Add(destinoED)

                    ' Moving to the next row is what lets the loop reach EOF; without it the first
                    ' row would be added over and over.
                    rs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDb.OleDbConnection
            Dim oCmd As New OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSql
                oConn.Open()
                oCmd.Connection = oConn

                sqlReader = oCmd.ExecuteReader

                ' Read both advances and reports whether a row exists, so this path needs no
                ' separate move call.
                While sqlReader.Read
                    Dim destinoED As New DestinoED

                    If sqlReader("CodGddTipoDestino") IsNot DBNull.Value Then _
                       destinoED.CodGddTipoDestino = sqlReader("CodGddTipoDestino")

                    If sqlReader("Descricao") IsNot DBNull.Value Then _
                       destinoED.Descricao = sqlReader("Descricao")

                    If sqlReader("DthDownload") IsNot DBNull.Value Then _
                       destinoED.DthDownload = sqlReader("DthDownload")

                    If sqlReader("DthLimitePendencia") IsNot DBNull.Value Then _
                       destinoED.DthLimitePendencia = sqlReader("DthLimitePendencia")

                    If sqlReader("NroIntAvaliacao") IsNot DBNull.Value Then _
                       destinoED.NroIntAvaliacao = sqlReader("NroIntAvaliacao")

                    If sqlReader("NroIntDestino") IsNot DBNull.Value Then _
                       destinoED.NroIntDestino = sqlReader("NroIntDestino")

                    listDestinoED.Add(destinoED)
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
                oConn.Close()
            End Try
        End If

        Return listDestinoED

    End Function

    ''' <summary>
    ''' Returns every destino of one evaluation, of any type, in ascending nroIntDestino order. For
    ''' example, destinos 10, 4 and 7 of evaluation 3 come back as 4, 7, 10. It matches
    ''' ListaAvaliacaoTipo apart from the missing type filter.
    ''' </summary>
    Public Function Lista(ByVal nroIntAvaliacao As Long) As List(Of DestinoED)

        Dim listDestinoED As New List(Of DestinoED)

        Dim sSql As String = " SELECT * " & _
                             " FROM CAFDESTINO   D " & _
                             " WHERE D.nroIntAvaliacao = " & nroIntAvaliacao

        sSql += " ORDER BY nroIntDestino "

        If Logado Then
            Dim rs As PRRecordSet

            Try

                rs = pMDB().OpenPRRecordSet(sSql, prTipoPRRecordset.prPRRSetTipoForwardOnly)

                ' An evaluation with no destinos leaves the loop at once, and an empty list is
                ' returned.
                While Not rs.EOF
                    Dim destinoED As New DestinoED

                    If rs.Fields("CodGddTipoDestino").Value IsNot DBNull.Value Then _
                       destinoED.CodGddTipoDestino = rs.Fields("CodGddTipoDestino").Value

                    If rs.Fields("Descricao").Value IsNot DBNull.Value Then _
                       destinoED.Descricao = rs.Fields("Descricao").Value

                    If rs.Fields("DthDownload").Value IsNot DBNull.Value Then _
                       destinoED.DthDownload = rs.Fields("DthDownload").Value

                    If rs.Fields("DthLimitePendencia").Value IsNot DBNull.Value Then _
                       destinoED.DthLimitePendencia = rs.Fields("DthLimitePendencia").Value

                    If rs.Fields("NroIntAvaliacao").Value IsNot DBNull.Value Then _
                       destinoED.NroIntAvaliacao = rs.Fields("NroIntAvaliacao").Value

                    If rs.Fields("NroIntDestino").Value IsNot DBNull.Value Then _
                       destinoED.NroIntDestino = rs.Fields("NroIntDestino").Value

                    listDestinoED.Add(destinoED)

                    rs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDb.OleDbConnection
            Dim oCmd As New OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSql
                oConn.Open()
                oCmd.Connection = oConn

                sqlReader = oCmd.ExecuteReader

                While sqlReader.Read
                    Dim destinoED As New DestinoED

                    If sqlReader("CodGddTipoDestino") IsNot DBNull.Value Then _
                       destinoED.CodGddTipoDestino = sqlReader("CodGddTipoDestino")

                    If sqlReader("Descricao") IsNot DBNull.Value Then _
                       destinoED.Descricao = sqlReader("Descricao")

                    If sqlReader("DthDownload") IsNot DBNull.Value Then _
                       destinoED.DthDownload = sqlReader("DthDownload")

                    If sqlReader("DthLimitePendencia") IsNot DBNull.Value Then _
                       destinoED.DthLimitePendencia = sqlReader("DthLimitePendencia")

                    If sqlReader("NroIntAvaliacao") IsNot DBNull.Value Then _
                       destinoED.NroIntAvaliacao = sqlReader("NroIntAvaliacao")

                    If sqlReader("NroIntDestino") IsNot DBNull.Value Then _
                       destinoED.NroIntDestino = sqlReader("NroIntDestino")

                    listDestinoED.Add(destinoED)
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
                oConn.Close()
            End Try
        End If

        Return listDestinoED

    End Function

    ''' <summary>
    ''' Rewrites the description of the destino identified by NroIntDestino, and also its deadline
    ''' when the type is ApontamentoEnum.Pendencia. It opens and closes its own connection and has
    ''' no Logado branch. Whenever it returns, it returns True, and failures surface as exceptions.
    ''' If no row has that NroIntDestino, the UPDATE changes nothing and True is still returned.
    ''' </summary>
    Public Function AtualizarDestino(ByVal destinoED As DestinoED) As Boolean
        Dim dataAtualizacao As Date = Now
        Dim oConn As New OleDb.OleDbConnection
        Dim oCmd As New OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            Dim sSql As String
            Dim descricaoTratada As String = String.Empty

            ' The limit is checked on the raw text, before quotes are doubled. 4000 characters
            ' pass, and 4001 throw before any connection opens. A Nothing Descricao fails here
            ' with a NullReferenceException.
            If destinoED.Descricao.Length > 4000 Then _
               Throw New Exception("Não foi possível incluir o destino. A descrição excedeu o tamanho máximo permitido.")

            ' Each single quote is doubled so the text can sit inside a quoted SQL literal.
            ' "O'Brien" splits into "O" and "Brien" and is rejoined as "O''Brien". A trailing
            ' quote leaves an empty last piece, so "abc'" becomes "abc''"; two adjacent quotes
            ' leave an empty middle piece and become four.
            If destinoED.Descricao.Contains("'") Then
                Dim aDescricao() As String = destinoED.Descricao.Split("'")

                Dim primeiro As Boolean = True
                For Each descricao As String In aDescricao
                    If primeiro Then
                        descricaoTratada = descricao
                        primeiro = False
                    Else
                        descricaoTratada = descricaoTratada & "''" & descricao
                    End If
                Next
            Else
                descricaoTratada = destinoED.Descricao
            End If

            ' The doubled text is wrapped in single quotes, giving for example SET descricao =
            ' 'O''Brien', which the database stores as O'Brien.
            sSql = "UPDATE CAFDESTINO SET descricao = '" & descricaoTratada & "'"

            ' Only pendency destinos have their deadline rewritten; every other type keeps its
            ' stored DthLimitePendencia. The Date goes through VB's default string conversion, so
            ' the literal follows the current culture's date format.
            If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then _
               sSql += ", DthLimitePendencia = '" & destinoED.DthLimitePendencia & "'"

            ' NroIntDestino is the only condition, so only rows with that number are updated.
            sSql += " WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString()

            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSql
            oConn.Open()

            oCmd.Connection = oConn

            ' ExecuteReader runs the UPDATE. The reader it returns carries no rows and is only
            ' closed in Finally.
            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
            oConn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Converts one destino to type code 3, whatever type destinoED holds. The description gets the
    ''' same length check and quote doubling as in AtualizarDestino, and DthLimitePendencia is set
    ''' to NULL. It opens and closes its own connection and returns True unless an exception is
    ''' raised.
    ''' </summary>
    Public Function AtualizarDestinoParaInfracao(ByVal destinoED As DestinoED) As Boolean
        Dim dataAtualizacao As Date = Now
        Dim oConn As New OleDb.OleDbConnection
        Dim oCmd As New OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            Dim sSql As String
            Dim descricaoTratada As String = String.Empty

            If destinoED.Descricao.Length > 4000 Then _
               Throw New Exception("Não foi possível incluir o destino. A descrição excedeu o tamanho máximo permitido.")

            If destinoED.Descricao.Contains("'") Then
                Dim aDescricao() As String = destinoED.Descricao.Split("'")

                Dim primeiro As Boolean = True
                For Each descricao As String In aDescricao
                    If primeiro Then
                        descricaoTratada = descricao
                        primeiro = False
                    Else
                        descricaoTratada = descricaoTratada & "''" & descricao
                    End If
                Next
            Else
                descricaoTratada = destinoED.Descricao
            End If

            sSql = "UPDATE CAFDESTINO SET descricao = '" & descricaoTratada & "'"

            ' The deadline is cleared unconditionally, so any previous date is dropped along with
            ' the type change.
            sSql += ", DthLimitePendencia = NULL "
            sSql += ", CodGddTipoDestino = 3 "

            ' Of the identifying fields, only NroIntDestino is read from destinoED; its
            ' CodGddTipoDestino and DthLimitePendencia are not used here.
            sSql += " WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString()

            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSql
            oConn.Open()

            oCmd.Connection = oConn

            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
            oConn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Same update as the one-argument AtualizarDestino, but for use inside a caller's work. With
    ''' Logado, it ignores conn and transaction and edits the row through a dynaset record set.
    ''' Otherwise it runs the UPDATE on the passed connection within the passed transaction, and
    ''' opening, committing and closing stay with the caller.
    ''' </summary>
    Public Function AtualizarDestino(ByVal destinoED As DestinoED, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim dataAtualizacao As Date = Now

        If Logado Then
            Dim rs As PRRecordSet

            Try
                ' A dynaset is opened because the row is edited in place. The query selects by the
                ' single key NroIntDestino.
                rs = pMDB().OpenPRRecordSet("SELECT * FROM CAFDESTINO WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString, prTipoPRRecordset.prPRRSetTipoDynaset)

                ' The field assignments sit between Edit and Update, the same edit pattern the
                ' other record-set writes in this class follow.
                rs.Edit()
                ' Descricao is assigned as a field value, so it needs no quote doubling, and this
                ' branch applies no 4000-character check.
                rs.Fields("descricao").Value = destinoED.Descricao

                If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then _
                   rs.Fields("DthLimitePendencia").Value = destinoED.DthLimitePendencia

                rs.Update()

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                Dim sSql As String
                Dim descricaoTratada As String = String.Empty

                If destinoED.Descricao.Length > 4000 Then _
                   Throw New Exception("Não foi possível incluir o destino. A descrição excedeu o tamanho máximo permitido.")

                If destinoED.Descricao.Contains("'") Then
                    Dim aDescricao() As String = destinoED.Descricao.Split("'")

                    Dim primeiro As Boolean = True
                    For Each descricao As String In aDescricao
                        If primeiro Then
                            descricaoTratada = descricao
                            primeiro = False
                        Else
                            descricaoTratada = descricaoTratada & "''" & descricao
                        End If
                    Next
                Else
                    descricaoTratada = destinoED.Descricao
                End If

                sSql = "UPDATE CAFDESTINO SET descricao = '" & descricaoTratada & "'"

                If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then _
                   sSql += ", DthLimitePendencia = '" & destinoED.DthLimitePendencia & "'"

                sSql += " WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString()

                ' The command joins conn and transaction. conn must already be open, and the
                ' transaction must belong to it, or OleDb rejects the command.
                Dim oCmd As OleDb.OleDbCommand = _
                   New OleDb.OleDbCommand(sSql, conn, transaction)

                sqlReader = oCmd.ExecuteReader

            Catch ex As Exception
                Throw ex
            Finally
                ' Only the reader is closed; the connection stays open for the caller's later
                ' statements.
                If Not sqlReader Is Nothing Then sqlReader.Close()
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Deletes the destino whose NroIntDestino matches destinoED, and uses no other field of
    ''' destinoED. With Logado it deletes through a dynaset record set; otherwise it runs a DELETE
    ''' on its own connection. In the SQL path, a missing row deletes nothing and True is still
    ''' returned.
    ''' </summary>
    Public Function ExcluirDestino(ByVal destinoED As DestinoED) As Boolean
        Dim dataAtualizacao As Date = Now

        If Logado Then

            Dim rs As PRRecordSet

            Try
                rs = pMDB().OpenPRRecordSet("SELECT * FROM CAFDESTINO WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString, prTipoPRRecordset.prPRRSetTipoDynaset)

                ' Delete acts on the current row, the first returned by the single-key query, and
                ' is followed by Update like the other record-set writes here.
                rs.Delete()
                rs.Update()

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDb.OleDbConnection
            Dim oCmd As New OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                ' For example, NroIntDestino 42 yields "DELETE FROM CAFDESTINO WHERE nroIntDestino
                ' = 42".
                Dim sSql As String = "DELETE FROM CAFDESTINO WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString()
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSql
                oConn.Open()
                oCmd.Connection = oConn

                sqlReader = oCmd.ExecuteReader

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
                oConn.Close()
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts destinoED as a new row on a connection it opens and closes itself, with no Logado
    ''' branch. NroIntDestino is taken from destinoED as given; nothing here generates it. It
    ''' returns True unless an exception is raised.
    ''' </summary>
    Public Function IncluirDestino(ByVal destinoED As DestinoED) As Boolean
        Dim oConn As New OleDb.OleDbConnection
        Dim oCmd As New OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            Dim sSql As String
            Dim descricaoTratada As String = String.Empty

            If destinoED.Descricao.Length > 4000 Then _
               Throw New Exception("Não foi possível incluir o destino. A descrição excedeu o tamanho máximo permitido.")

            If destinoED.Descricao.Contains("'") Then
                Dim aDescricao() As String = destinoED.Descricao.Split("'")

                Dim primeiro As Boolean = True
                For Each descricao As String In aDescricao
                    If primeiro Then
                        descricaoTratada = descricao
                        primeiro = False
                    Else
                        descricaoTratada = descricaoTratada & "''" & descricao
                    End If
                Next
            Else
                descricaoTratada = destinoED.Descricao
            End If

            ' The column list and the VALUES list are each extended by the same Pendencia test. A
            ' pending destino gets five entries in both and any other type gets four, so changing
            ' one test without the other breaks the column count.
            sSql = "INSERT INTO CAFDESTINO (NroIntDestino, NroIntAvaliacao, CodGddTipoDestino, descricao"
            If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                sSql += ", DthLimitePendencia)"
            Else
                sSql += ")"
            End If
            ' Every value is written as a quoted literal, numbers included, and the database
            ' converts the numeric strings. For NroIntDestino 8, NroIntAvaliacao 3 and description
            ' Ok, the text reads VALUES('8', '3', then the quoted type code, then 'Ok'.
            sSql += " VALUES('" & destinoED.NroIntDestino & "', '" & destinoED.NroIntAvaliacao & "', '" & destinoED.CodGddTipoDestino & "', '" & descricaoTratada & "'"

            If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                ' The deadline is quoted after VB's default Date-to-string conversion, the same
                ' way AtualizarDestino builds it.
                sSql += ", '" & destinoED.DthLimitePendencia & "')"
            Else
                sSql += ")"
            End If


            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSql
            oConn.Open()

            oCmd.Connection = oConn

            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
            oConn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Performs the same insert as IncluirDestino(destinoED), with the same length check, quote
    ''' doubling and Pendencia-dependent columns. It uses a private connection that is closed in
    ''' Finally.
    ''' </summary>
    Public Function IncluirDestinoFechaConexao(ByVal destinoED As DestinoED) As Boolean
        Dim oConn As New OleDb.OleDbConnection
        Dim oCmd As New OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            Dim sSql As String
            Dim descricaoTratada As String = String.Empty

            If destinoED.Descricao.Length > 4000 Then _
               Throw New Exception("Não foi possível incluir o destino. A descrição excedeu o tamanho máximo permitido.")

            If destinoED.Descricao.Contains("'") Then
                Dim aDescricao() As String = destinoED.Descricao.Split("'")

                Dim primeiro As Boolean = True
                For Each descricao As String In aDescricao
                    If primeiro Then
                        descricaoTratada = descricao
                        primeiro = False
                    Else
                        descricaoTratada = descricaoTratada & "''" & descricao
                    End If
                Next
            Else
                descricaoTratada = destinoED.Descricao
            End If

            sSql = "INSERT INTO CAFDESTINO (NroIntDestino, NroIntAvaliacao, CodGddTipoDestino, descricao"
            If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                sSql += ", DthLimitePendencia)"
            Else
                sSql += ")"
            End If
            sSql += " VALUES('" & destinoED.NroIntDestino & "', '" & destinoED.NroIntAvaliacao & "', '" & destinoED.CodGddTipoDestino & "', '" & descricaoTratada & "'"

            If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                sSql += ", '" & destinoED.DthLimitePendencia & "')"
            Else
                sSql += ")"
            End If


            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSql
            oConn.Open()

            oCmd.Connection = oConn

            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
            oConn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Insert variant for use inside a caller's transaction. With Logado, it ignores conn and
    ''' transaction and appends through a dynaset opened on the CAFDESTINO table by name. Otherwise
    ''' it builds the same INSERT as the one-argument IncluirDestino and runs it on conn within
    ''' transaction, leaving the connection open.
    ''' </summary>
    Public Function IncluirDestino(ByVal destinoED As DestinoED, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        If Logado Then
            Dim rs As PRRecordSet

            Try
                rs = pMDB().OpenPRRecordSet("CAFDESTINO", prTipoPRRecordset.prPRRSetTipoDynaset)

                rs.AddNew()

                ' Fields are assigned directly rather than through SQL text, so this path applies
                ' neither quote doubling nor the 4000-character check.
                rs.Fields("NroIntDestino").Value = destinoED.NroIntDestino
                rs.Fields("NroIntAvaliacao").Value = destinoED.NroIntAvaliacao
                rs.Fields("CodGddTipoDestino").Value = destinoED.CodGddTipoDestino
                rs.Fields("descricao").Value = destinoED.Descricao

                If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then _
                   rs.Fields("DthLimitePendencia").Value = destinoED.DthLimitePendencia

                rs.Update()

            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                ' Here the length check sits inside the Try and runs before any SQL is built; its
                ' exception leaves through the Catch unchanged.
                If destinoED.Descricao.Length > 4000 Then _
                   Throw New Exception("Não foi possível incluir o destino. A descrição excedeu o tamanho máximo permitido.")

                Dim sSql As String
                Dim descricaoTratada As String = String.Empty

                If destinoED.Descricao.Contains("'") Then
                    Dim aDescricao() As String = destinoED.Descricao.Split("'")

                    Dim primeiro As Boolean = True
                    For Each descricao As String In aDescricao
                        If primeiro Then
                            descricaoTratada = descricao
                            primeiro = False
                        Else
                            descricaoTratada = descricaoTratada & "''" & descricao
                        End If
                    Next
                Else
                    descricaoTratada = destinoED.Descricao
                End If

                sSql = "INSERT INTO CAFDESTINO (NroIntDestino, NroIntAvaliacao, CodGddTipoDestino, descricao"
                If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                    sSql += ", DthLimitePendencia)"
                Else
                    sSql += ")"
                End If
                sSql += " VALUES('" & destinoED.NroIntDestino & "', '" & destinoED.NroIntAvaliacao & "', '" & destinoED.CodGddTipoDestino & "', '" & descricaoTratada & "'"

                If destinoED.CodGddTipoDestino = ApontamentoEnum.Pendencia Then
                    sSql += ", '" & destinoED.DthLimitePendencia & "')"
                Else
                    sSql += ")"
                End If

                Dim oCmd As OleDb.OleDbCommand = _
                   New OleDb.OleDbCommand(sSql, conn, transaction)

                sqlReader = oCmd.ExecuteReader

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
            End Try
        End If


        Return True
    End Function

    ''' <summary>
    ''' Reports whether any CAFDESTINO row has the given nroIntDestino. Each Return sits inside the
    ''' Try, so Finally still closes the record set, or the reader and the private connection,
    ''' before the Boolean reaches the caller.
    ''' </summary>
    Public Function VerificaExistencia(ByVal nroIntDestino As Long) As Boolean
        Dim sSql As String = " SELECT * " & _
                             " FROM CAFDESTINO   D " & _
                             " WHERE D.nroIntDestino = " & _
                             nroIntDestino

        If Logado Then
            Dim rs As PRRecordSet

            Try

                rs = pMDB().OpenPRRecordSet(sSql, prTipoPRRecordset.prPRRSetTipoForwardOnly)

                ' With Logado, the answer rests on RecordCount being positive: one matching row
                ' gives True, none gives False.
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
            Dim oConn As New OleDb.OleDbConnection
            Dim oCmd As New OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSql
                oConn.Open()
                oCmd.Connection = oConn

                sqlReader = oCmd.ExecuteReader

                ' In the OleDb path the first Read decides the answer: True as soon as one row
                ' exists.
                If sqlReader.Read Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
                oConn.Close()
            End Try

        End If


    End Function

    ''' <summary>
    ''' Same existence test as VerificaExistencia(nroIntDestino). In the OleDb path it runs on the
    ''' caller's connection and transaction, so it sees rows written earlier in that same
    ''' transaction. The Logado path ignores both and behaves like the other overload.
    ''' </summary>
    Public Function VerificaExistencia(ByVal nroIntDestino As Long, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim sSql As String = " SELECT * " & _
                             " FROM CAFDESTINO   D " & _
                             " WHERE D.nroIntDestino = " & _
                             nroIntDestino

        If Logado Then
            Dim rs As PRRecordSet

            Try

                rs = pMDB().OpenPRRecordSet(sSql, prTipoPRRecordset.prPRRSetTipoForwardOnly)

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
            Dim oCmd As OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                oCmd = New OleDb.OleDbCommand(sSql, conn, transaction)

                sqlReader = oCmd.ExecuteReader

                If sqlReader.Read Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' Only the reader is closed; conn stays open for the caller.
                If Not sqlReader Is Nothing Then sqlReader.Close()
            End Try
        End If


    End Function

    ''' <summary>
    ''' Returns the largest NroIntDestino in CAFDESTINO, or 0 when the table is empty. The value is
    ''' not incremented here: with rows 3, 9 and 5 it returns 9.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer

        Dim nProxNroInt As Integer = 0

        ' All rows come back sorted by nroIntDestino descending, and only the first, the maximum,
        ' is read.
        Dim sSql As String = " SELECT * " & _
                             " FROM CAFDESTINO   D " & _
                             " ORDER BY nroIntDestino DESC "


        If Logado Then
            Dim rs As PRRecordSet

            Try

                rs = pMDB().OpenPRRecordSet(sSql, prTipoPRRecordset.prPRRSetTipoForwardOnly)

                If rs.RecordCount > 0 Then
                    ' The field is assigned to an Integer, so a stored number outside the Integer
                    ' range raises an OverflowException.
                    nProxNroInt = rs.Fields("NroIntDestino").Value
                Else
                    nProxNroInt = 0
                End If


            Catch ex As Exception
                Throw ex
            Finally
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDb.OleDbConnection
            Dim oCmd As New OleDb.OleDbCommand
            Dim sqlReader As OleDb.OleDbDataReader

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSql
                oConn.Open()
                oCmd.Connection = oConn

                sqlReader = oCmd.ExecuteReader

                If sqlReader.Read Then
                    nProxNroInt = sqlReader("NroIntDestino")
                Else
                    nProxNroInt = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlReader Is Nothing Then sqlReader.Close()
                oConn.Close()
            End Try

        End If

        Return nProxNroInt

    End Function


    ''' <summary>
    ''' Deletes every row of CAFDESTINO within the caller's transaction, so a rollback by the caller
    ''' brings the rows back. DELETE * is Access/Jet SQL syntax. conn must already be open and is
    ''' left open.
    ''' </summary>
    Public Function LimpaBaseDestino(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim sSql As String = " DELETE  * FROM cafdestino"

        Dim oCmd As OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            oCmd = New OleDb.OleDbCommand(sSql, conn, transaction)
            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Deletes the destinos of every evaluation that falls under the given nroIntFiscaliz, within
    ''' the caller's transaction, and leaves conn open. It returns True unless the command throws.
    ''' </summary>
    Public Function LimpaRegistroDestino(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        ' The subquery goes from CAFAVALIACAO to CAFITEMFISCALIZADO by nroIntItemFiscaliz, then to
        ' CAFGRUPOFISCALIZADO by nroIntGrupoFiscaliz, and keeps the evaluations whose group has
        ' nroIntFiscalizacao equal to the argument. With argument 12, every destino whose
        ' evaluation's item lies in a group of fiscalização 12 is removed.
        Dim sSql As String = " DELETE  * FROM cafdestino " & _
                             "WHERE nroIntAvaliacao IN " & _
                             "(SELECT a.nroIntAvaliacao " & _
                             "FROM CAFAVALIACAO a, " & _
                             "CAFITEMFISCALIZADO if, " & _
                             "CAFGRUPOFISCALIZADO gf " & _
                             "WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz " & _
                             " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " & _
                             " AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Dim oCmd As OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            oCmd = New OleDb.OleDbCommand(sSql, conn, transaction)
            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Replaces the stored description of one destino with descricaoAntiga, a space and
    ''' destinoED.Descricao, so the caller-supplied old text comes first. For example, "Obs A" and
    ''' "Obs B" are stored as "Obs A Obs B". It runs on the caller's connection, and no transaction
    ''' is set on the command.
    ''' </summary>
    Public Function ConcatenaDestinoRelatorio(ByVal destinoED As DestinoED, ByVal descricaoAntiga As String, ByVal conn As OleDb.OleDbConnection) As Boolean
        Dim dataAtualizacao As Date = Now
        Dim oCmd As New OleDb.OleDbCommand
        Dim sqlReader As OleDb.OleDbDataReader

        Try
            Dim sSql As String
            Dim descricaoTratada As String = String.Empty


            ' The description is sent as a parameter, so it needs no quote doubling. OleDb binds ?
            ' markers by position, so the name "@descricao" does not matter; only the order in
            ' which parameters are added does.
            sSql = "UPDATE CAFDESTINO SET descricao = ?"
            sSql += " WHERE nroIntDestino = " & destinoED.NroIntDestino.ToString()

            oCmd.CommandText = sSql
            ' No length check is made here. An empty descricaoAntiga still adds the space, so the
            ' stored text then starts with a blank.
            oCmd.Parameters.AddWithValue("@descricao", descricaoAntiga + " " + destinoED.Descricao)
            ' conn must already be open; this method neither opens nor closes it. If conn has an
            ' active transaction, OleDb refuses to run a command whose Transaction is not set.
            oCmd.Connection = conn

            sqlReader = oCmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlReader Is Nothing Then sqlReader.Close()

        End Try

        Return True
    End Function

End Class
