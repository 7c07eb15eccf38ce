''' <summary>
''' Reads and clears region rows in the CAFREGIAO table through OleDb. Each lookup method opens its
''' own connection from GetStringConexao, runs one query and maps the result into RegiaoED objects
''' or a formatted string. It then closes the reader and connection in Finally, so callers hold no
''' connection state. The clearing method instead runs on a connection and transaction the caller
''' supplies and leaves them open, so it can be one step of a larger change that the caller commits
''' or rolls back.
''' </summary>
Public Class RegiaoBD


    Public Function ListaAnosRegiao() As List(Of RegiaoED)
        Dim lstAnosRegionalED As New List(Of RegiaoED)
        Dim oDadoRegiaoED As RegiaoED
        Dim oCmd As OleDb.OleDbCommand
        Dim oConn As OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        oConn = New OleDb.OleDbConnection
        oCmd = New OleDb.OleDbCommand

        ' DISTINCT yields one row per year, newest first, so the list can feed a year choice whose
        ' value is then passed to ListaRegiaoPorAno.
        sSQL = "SELECT DISTINCT anoRegiao FROM CAFREGIAO ORDER BY anoRegiao DESC"

        Try
            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL
            oConn.Open()
            oCmd.Connection = oConn

            oDr = oCmd.ExecuteReader

            While (oDr.Read())
                oDadoRegiaoED = New RegiaoED

                ' A NULL year still produces an entry, with AnoRegiao left unset, so the list has
                ' one item per distinct value returned.
                If Not oDr.Item("anoRegiao") Is DBNull.Value Then
                    oDadoRegiaoED.AnoRegiao = CInt(oDr.Item("anoRegiao"))
                End If

                lstAnosRegionalED.Add(oDadoRegiaoED)
            End While

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDr Is Nothing Then
                oDr.Close()
            End If
            oConn.Close()
        End Try

        Return lstAnosRegionalED

    End Function
    Public Function ListaRegiaoPorAno(ByVal iAnoRegiao As Integer) As List(Of RegiaoED)
        Dim lstRegiaoED As New List(Of RegiaoED)
        Dim oDadoRegiaoED As RegiaoED
        Dim oCmd As OleDb.OleDbCommand
        Dim oConn As OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        oConn = New OleDb.OleDbConnection
        oCmd = New OleDb.OleDbCommand

        sSQL = "SELECT * FROM CAFREGIAO WHERE AnoRegiao = ?"

        Try
            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL
            ' OleDb binds parameters by position, not by name, so the single ? receives iAnoRegiao
            ' regardless of the name given here.
            oCmd.Parameters.AddWithValue("?", iAnoRegiao)
            oConn.Open()
            oCmd.Connection = oConn

            oDr = oCmd.ExecuteReader

            While (oDr.Read())
                oDadoRegiaoED = New RegiaoED


                ' Rows lacking either the region code or the seat municipality are skipped rather
                ' than added half-filled, so the result can be shorter than the number of rows
                ' read.
                If Not oDr.Item("codRegiao") Is DBNull.Value And Not oDr.Item("codMunSede") Is DBNull.Value Then


                    ' Builds a display label from municipality name, code and description joined
                    ' by " - ". For example, seat name X, code 3 and description Centro give "X -
                    ' 3 - Centro". The name comes from goEndereco.DescrMunicCEP keyed by
                    ' codMunSede.
                    oDadoRegiaoED.MunSedeCodRegNomeReg = goEndereco.DescrMunicCEP(oDr.Item("codMunSede")).NomeMunicipio & " - " & oDr.Item("codRegiao") & " - " & oDr.Item("descricao")
                    oDadoRegiaoED.NroIntRegiao = oDr.Item("nroIntRegiao")
                    oDadoRegiaoED.Descricao = oDr.Item("descricao")

                    lstRegiaoED.Add(oDadoRegiaoED)
                End If

            End While

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDr Is Nothing Then
                oDr.Close()
            End If
            oConn.Close()

        End Try

        Return lstRegiaoED

    End Function

    Public Function DescricaoRegiao(ByVal iNroIntRegiao As Integer) As String
        Dim oCmd As New OleDb.OleDbCommand
        Dim oConn As New OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        sSQL = "SELECT * FROM CAFREGIAO WHERE NroIntRegiao = ?"

        Try
            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL
            oCmd.Parameters.AddWithValue("?", iNroIntRegiao)
            oConn.Open()
            oCmd.Connection = oConn

            oDr = oCmd.ExecuteReader

            ' Only the first matching row is used. The Return inside Try still runs Finally, so
            ' the reader and connection are closed before the value reaches the caller.
            If oDr.Read Then
                Return oDr.Item("Descricao")
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If Not oDr Is Nothing Then
                oDr.Close()
            End If
            oConn.Close()
        End Try

        ' Reached only when no row matched. For example, 42 gives "Não encontrado (42)".
        Return "Não encontrado (" & iNroIntRegiao & ")"
    End Function

    ''' <summary>
    ''' Same lookup as DescricaoRegiao, but the code is prefixed: codRegiao 5 with Descricao Norte
    ''' returns "5 - Norte".
    ''' </summary>
    Public Function CodigoEDescricaoRegiao(ByVal iNroIntRegiao As Integer) As String
        Dim oCmd As New OleDb.OleDbCommand
        Dim oConn As New OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        sSQL = "SELECT * FROM CAFREGIAO WHERE NroIntRegiao = ?"

        Try
            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL
            oCmd.Parameters.AddWithValue("?", iNroIntRegiao)
            oConn.Open()
            oCmd.Connection = oConn

            oDr = oCmd.ExecuteReader

            If oDr.Read Then
                Return oDr.Item("codRegiao") & " - " & oDr.Item("Descricao")
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If Not oDr Is Nothing Then
                oDr.Close()
            End If
            oConn.Close()
        End Try

        Return "Não encontrado (" & iNroIntRegiao & ")"
    End Function

    ''' <summary>
    ''' Deletes every CAFREGIAO row inside the caller's transaction. Nothing here commits or closes,
    ''' so the caller owns commit, rollback and closing. True is returned whenever no exception is
    ''' raised.
    ''' </summary>
    Public Function LimpaBaseRegiao(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String
        Dim oComm As OleDb.OleDbCommand

        sSQL = " DELETE  * FROM CAFREGIAO"

        Try
            oComm = New OleDb.OleDbCommand(sSQL, conn, transaction)
            oDr = oComm.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally

            If Not oDr Is Nothing Then
                oDr.Close()
            End If

        End Try

        Return True

    End Function


End Class
