' Reads, deletes and inserts rows of the Vei TipoDestino criterion table. Lista selects the rows
' of one criterion through either pMDB or its own OleDb connection, depending on Logado(), and
' maps them to VeiTipoDestinoCriterioED. The two Limpa methods and AtualizaBaseTipoDestino instead
' run on a connection and transaction supplied by the caller, who must keep it open and decide on
' commit or rollback. This lets a delete and the following inserts succeed or fail together.
Imports PRD1LibC
Imports System.Data.OleDb

Public Class VeiTipoDestinoCriterioBD

    ''' <summary>
    ''' Funcao responsavel por trazer os dados da tabela de veiculo
    ''' </summary>
    ''' <param name="nroIntCritVei"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Lista(ByVal nroIntCritVei As Int64) As List(Of VeiTipoDestinoCriterioED)
        Dim listaRetorno As New List(Of VeiTipoDestinoCriterioED)
        Dim conexao As OleDbConnection
        Dim reader As OleDbDataReader = Nothing
        Dim comando As OleDbCommand
        Dim sql As String

        ' The criterion key is concatenated into the SQL; for nroIntCritVei = 5 the filter reads
        ' "WHERE nroIntCritFiscVei = 5".
        sql = " SELECT * FROM VEITPDESTINOCRITERIO" & _
               " WHERE nroIntCritFiscVei = " & nroIntCritVei

        ' True reads through the shared pMDB recordset; False opens and closes a dedicated OleDb
        ' connection for this call.
        If (Logado()) Then
            Try
                Dim recordset As PRRecordSet
                recordset = pMDB.OpenPRRecordSet(sql)

                While (Not recordset.EOF)
                    Dim objVeiTipoDestinoED As New VeiTipoDestinoCriterioED
                    If Not recordset.Fields("CodGddTipodestino").Value Is DBNull.Value Then
                        objVeiTipoDestinoED.CodGddTipodestino = recordset.Fields("CodGddTipodestino").Value
                    End If
                    If Not recordset.Fields("NroIntCritFiscVei").Value Is DBNull.Value Then
                        objVeiTipoDestinoED.NroIntCritFiscVei = recordset.Fields("NroIntCritFiscVei").Value
                    End If
                    ' The column NroIntTpDestinoCrit is mapped to the property
                    ' NroIntTipoDestinoCritVei; the names differ between table and object.
                    If Not recordset.Fields("NroIntTpDestinoCrit").Value Is DBNull.Value Then
                        objVeiTipoDestinoED.NroIntTipoDestinoCritVei = recordset.Fields("NroIntTpDestinoCrit").Value
                    End If

                    listaRetorno.Add(objVeiTipoDestinoED)
                    recordset.MoveNext()
                End While
            Catch ex As Exception
                Throw ex
            End Try
        Else
            ' The fallback path mirrors the recordset path column for column, and a DBNull column
            ' leaves the property at its default.
            conexao = New OleDbConnection
            comando = New OleDbCommand
            Try
                conexao.ConnectionString = GetStringConexao()
                comando.CommandText = sql
                conexao.Open()
                comando.Connection = conexao
                reader = comando.ExecuteReader
                While reader.Read
                    Dim objVeiTipoDestinoED As New VeiTipoDestinoCriterioED
                    If Not reader("CodGddTipodestino") Is DBNull.Value Then
                        objVeiTipoDestinoED.CodGddTipodestino = reader("CodGddTipodestino")
                    End If
                    If Not reader("NroIntCritFiscVei") Is DBNull.Value Then
                        objVeiTipoDestinoED.NroIntCritFiscVei = reader("NroIntCritFiscVei")
                    End If
                    If Not reader("NroIntTpDestinoCrit") Is DBNull.Value Then
                        objVeiTipoDestinoED.NroIntTipoDestinoCritVei = reader("NroIntTpDestinoCrit")
                    End If


                    listaRetorno.Add(objVeiTipoDestinoED)
                End While
            Catch ex As System.Exception
                Throw ex
            Finally
                ' The reader is closed before the connection, and only if ExecuteReader actually
                ' returned one; the connection is closed even when reading failed.
                If Not reader Is Nothing Then
                    reader.Close()
                End If
                conexao.Close()
            End Try
        End If

        Return listaRetorno
    End Function


    ''' <summary>
    ''' Empties the whole table, not just one criterion's rows, inside the caller's transaction, so
    ''' nothing is final until the caller commits.
    ''' </summary>
    Public Function LimpaBaseVeiTipoDestinoCriterio(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim strSelect As String
        Dim cmdSelect As OleDbCommand
        Dim dtrReader As OleDbDataReader = Nothing

        strSelect = " DELETE  * FROM VeiTpDestinoCriterio"

        Try
            cmdSelect = New OleDbCommand(strSelect, conn, transaction)
            ' The DELETE is run through ExecuteReader; the reader it returns is closed in Finally
            ' before the caller reuses the connection.
            dtrReader = cmdSelect.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not (dtrReader Is Nothing) Then
                dtrReader.Close()
            End If
        End Try

        ' The result is True on success; any failure is rethrown, so False is never returned.
        Return True
    End Function


    ''' <summary>
    ''' Deletes only the rows whose criterion key belongs to evaluations of one fiscalization,
    ''' within the caller's transaction, and returns True or rethrows.
    ''' </summary>
    Public Function LimpaRegistroVeiTipoDestinoCriterio(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim strSelect As String
        Dim cmdSelect As OleDbCommand
        Dim dtrReader As OleDbDataReader = Nothing

        ' The subquery follows CAFAVALIACAO to CAFITEMFISCALIZADO by nroIntItemFiscaliz, then to
        ' CAFGRUPOFISCALIZADO by nroIntGrupoFiscaliz. For nroIntFiscaliz = 7, it keeps the
        ' nroIntCritFiscVei values of evaluations whose group has nroIntFiscalizacao = 7.
        strSelect = " DELETE  * FROM VeiTpDestinoCriterio" & _
                    " WHERE nroIntCritFiscVei in (SELECT a.nroIntCritFiscVei FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
                                                " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz" & _
                                                " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz" & _
                                                " AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try
            cmdSelect = New OleDbCommand(strSelect, conn, transaction)
            dtrReader = cmdSelect.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not (dtrReader Is Nothing) Then
                dtrReader.Close()
            End If
        End Try

        Return True


    End Function

    ''' <summary>
    ''' Inserts one row per web-service item, each stamped with the database's NOW as its download
    ''' time, inside the caller's transaction.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CafCriterioFiscalizacaoVeiWS.veiTipoDestinoCriterioED, ByVal conexao As OleDbConnection, ByVal transacao As OleDbTransaction) As Boolean
        Dim ok As Boolean = False

        Dim sql As String = ""
        Dim cmdInsere As OleDbCommand

        Try
            For Each itemTpDestino As CafCriterioFiscalizacaoVeiWS.veiTipoDestinoCriterioED In lstTpDestinoEDWS
                ' Values are written into the SQL text; an item with nroIntTipoDestinoCritVei 10,
                ' nroIntCritFiscVei 3 and codGddTipoDestino 2 gives "VALUES (10, 3, 2, NOW)". CInt
                ' turns the destination code into an integer before it is concatenated.
                sql = "INSERT INTO VEITPDESTINOCRITERIO" & _
                    " (nroIntTpDestinoCrit" & _
                    " ,nroIntCritFiscVei" & _
                    " ,codGddTipoDestino" & _
                    " ,dthDownload) " & _
                    " VALUES (" & itemTpDestino.nroIntTipoDestinoCritVei & ", " & _
                     itemTpDestino.nroIntCritFiscVei & ", " & _
                     CInt(itemTpDestino.codGddTipoDestino) & ", NOW)"

                cmdInsere = New OleDbCommand(sql, conexao, transacao)

                cmdInsere.ExecuteNonQuery()
                ' ok becomes True after the first successful insert. An empty array leaves it
                ' False, and a failed insert is rethrown, so earlier inserts are kept or undone
                ' only by the caller's commit or rollback.
                ok = True

            Next
        Catch ex As Exception
            Throw ex
        End Try


        Return ok


    End Function

End Class
