''' <summary>
''' Mirrors the denúncia destination-type access for CAFTPDESTINOFPT, keyed by nroIntCritFiscFPT.
''' Lista always reads through a connection it opens and closes itself. The clearing methods and
''' AtualizaBaseTipoDestino only execute on the caller's connection and transaction, so the caller
''' decides when deletions and inserts are committed.
''' </summary>
Public Class TipoDestinoCritFptBD

    Public Function Lista(ByVal nroIntCritFpt As Long) As List(Of TipoDestinoCritFptED)

        Dim TipoDestinoCritFptED As TipoDestinoCritFptED
        Dim lstTipoDestinoCritFptED As New List(Of TipoDestinoCritFptED)
        Dim SQL As String
        ' For example, Lista(7) runs "... WHERE nroIntCritFiscFPT = 7"; with no match the result
        ' is an empty list, not Nothing.
        SQL = " SELECT * FROM CAFTPDESTINOFPT WHERE nroIntCritFiscFPT = " & nroIntCritFpt

        Dim conn As New Data.OleDb.OleDbConnection
        Dim comm As New Data.OleDb.OleDbCommand
        Dim dR As Data.OleDb.OleDbDataReader

        Try
            ' This Lista has no Logado() branch, so it always needs GetStringConexao to give a
            ' reachable database.
            conn.ConnectionString = GetStringConexao()
            comm.CommandText = SQL
            conn.Open()
            comm.Connection = conn

            dR = comm.ExecuteReader
            Do While dR.Read
                TipoDestinoCritFptED = New TipoDestinoCritFptED

                ' Each column is copied only when it is not DBNull; the reader's
                ' NroIntTpDestCritFPT feeds the property NroIntTipoDestinoCritFpt.
                If dR("CodGddTpdestino") IsNot DBNull.Value Then TipoDestinoCritFptED.CodGddTipodestino = dR("CodGddTpdestino")
                If dR("NroIntCritFiscFPT") IsNot DBNull.Value Then TipoDestinoCritFptED.NroIntCritFiscFpt = dR("NroIntCritFiscFPT")
                If dR("NroIntTpDestCritFPT") IsNot DBNull.Value Then TipoDestinoCritFptED.NroIntTipoDestinoCritFpt = dR("NroIntTpDestCritFPT")
                lstTipoDestinoCritFptED.Add(TipoDestinoCritFptED)

            Loop

        Catch ex As Exception

            Throw ex

        Finally
            ' dR is Nothing when opening or executing failed, so it is only closed if it was
            ' created; the connection is closed on every path.
            If Not (dR Is Nothing) Then dR.Close()
            conn.Close()
        End Try

        Return lstTipoDestinoCritFptED

    End Function

    Public Function LimpaBaseTipoDestinoCritFpt(ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean

        Dim Rst As Data.OleDb.OleDbDataReader, comm As Data.OleDb.OleDbCommand
        Dim SQL As String

        ' Empties the whole table inside the caller's transaction; nothing is committed here.
        SQL = " DELETE  * FROM CAFTPDESTINOFPT"

        Try

            comm = New Data.OleDb.OleDbCommand(SQL, conn, transaction)
            Rst = comm.ExecuteReader

        Catch ex As Exception

            Throw ex

        Finally

            If Rst IsNot Nothing Then Rst.Close()

        End Try

        Return True

    End Function

    Public Function LimpaRegistroTipoDestinoCritFpt(ByVal nroIntFiscaliz As Integer, ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean

        Dim Rst As Data.OleDb.OleDbDataReader, comm As Data.OleDb.OleDbCommand
        Dim SQL As String

        ' Same join as the denúncia version, but it collects nroIntCritFiscFPT from CAFAVALIACAO
        ' for the groups whose nroIntFiscalizacao equals nroIntFiscaliz.
        SQL = " DELETE  * FROM CAFTPDESTINOFPT " & _
            " WHERE nroIntCritFiscFPT in " & _
            "(SELECT a.nroIntCritFiscFPT " & _
            "FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
            " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz" & _
            " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz" & _
            " AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try

            comm = New Data.OleDb.OleDbCommand(SQL, conn, transaction)
            Rst = comm.ExecuteReader

        Catch ex As Exception

            Throw ex

        Finally

            If Rst IsNot Nothing Then Rst.Close()

        End Try

        Return True

    End Function

    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CriterioFiscFptWS.tipoDestinoCritFptED,
                                            ByVal conexao As Data.OleDb.OleDbConnection, ByVal transacao As Data.OleDb.OleDbTransaction) As Boolean
        Dim comm As Data.OleDb.OleDbCommand
        Dim SQL As String

        ' Stays False for an empty array, so False means nothing was inserted, not that something
        ' failed.
        Dim retorno = False
        SQL = ""

        Try

            For Each tpDestinoEDWS In lstTpDestinoEDWS

                ' Each element becomes one INSERT, with dthDownload set by the database's NOW.
                SQL = "INSERT INTO CAFTPDESTINOFPT " & _
                    "(NroIntTpDestCritFPT " & _
                    ",nroIntCritFiscFPT " & _
                    ",CodGddTpdestino " & _
                    ",dthDownload) " & _
                    " VALUES (" & tpDestinoEDWS.nroIntTpDestCritFpt & _
                    ", " & tpDestinoEDWS.nroIntCritFiscFpt & _
                    ", " & tpDestinoEDWS.codGddTipoDestino & _
                    ", NOW)"

                comm = New Data.OleDb.OleDbCommand(SQL, conexao, transacao)
                ' Runs inside transacao, so a failure on a later element leaves the earlier rows
                ' for the caller to roll back.
                comm.ExecuteNonQuery()
                retorno = True
            Next

        Catch ex As Exception

            Throw ex

        End Try

        Return retorno


    End Function

End Class
