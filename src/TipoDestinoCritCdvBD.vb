''' <summary>
''' Manages the destination-type rows of a CDV criterion in CAFTPDESTINOCDV. It reads them by
''' criterion, deletes all of them or those of one inspection, and inserts rows received from the
''' CriterioFiscCdvWS service. Lista opens and closes its own connection. The delete and insert
''' methods run on a connection and transaction the caller passes and keep them open, so a caller
''' can clear and refill the table as one unit it commits or rolls back.
''' </summary>
Public Class TipoDestinoCritCdvBD


    Public Function Lista(ByVal nroIntCritCdv As Long) As List(Of TipoDestinoCritCdvED)
        Dim lstTipoDestinoCriteriosED As New List(Of TipoDestinoCritCdvED)
        Dim oTipoDestinoCriterioED As TipoDestinoCritCdvED
        Dim oComm As OleDb.OleDbCommand
        Dim oConn As OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        sSQL = " SELECT * FROM CAFTPDESTINOCDV WHERE nroIntCritFiscCDV = " & nroIntCritCdv

        oConn = New OleDb.OleDbConnection
        oComm = New OleDb.OleDbCommand

        Try
            oConn.ConnectionString = GetStringConexao()
            oComm.CommandText = sSQL
            oConn.Open()
            oComm.Connection = oConn

            oDr = oComm.ExecuteReader

            While (oDr.Read())
                oTipoDestinoCriterioED = New TipoDestinoCritCdvED
                ' Table column names are abbreviated (CodGddTpdestino, NroIntTpDestCritCDV) and
                ' differ from the ED property names they fill; each is copied only when not NULL.
                If Not oDr.Item("CodGddTpdestino") Is DBNull.Value Then
                    oTipoDestinoCriterioED.CodGddTipodestino = oDr.Item("CodGddTpdestino")
                End If

                If Not oDr.Item("NroIntCritFiscCDV") Is DBNull.Value Then
                    oTipoDestinoCriterioED.NroIntCritFiscCdv = oDr.Item("NroIntCritFiscCDV")
                End If

                If Not oDr.Item("NroIntTpDestCritCDV") Is DBNull.Value Then
                    oTipoDestinoCriterioED.NroIntTipoDestinoCritCdv = oDr.Item("NroIntTpDestCritCDV")
                End If


                lstTipoDestinoCriteriosED.Add(oTipoDestinoCriterioED)
            End While

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDr Is Nothing Then
                oDr.Close()
            End If
            oConn.Close()
        End Try

        Return lstTipoDestinoCriteriosED
    End Function

    ''' <summary>
    ''' Deletes every row of the table within the caller's transaction and returns True whenever no
    ''' exception is raised.
    ''' </summary>
    Public Function LimpaBaseTipoDestinoCritCdv(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String
        Dim oComm As OleDb.OleDbCommand

        sSQL = " DELETE  * FROM CAFTPDESTINOCDV"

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

    ''' <summary>
    ''' Deletes only the destination types of criteria used by evaluations of this inspection. The
    ''' subquery goes from CAFAVALIACAO through CAFITEMFISCALIZADO to CAFGRUPOFISCALIZADO and keeps
    ''' the criterion numbers whose group belongs to nroIntFiscaliz.
    ''' </summary>
    Public Function LimpaRegistroTipoDestinoCritCdv(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String
        Dim oComm As OleDb.OleDbCommand

        sSQL = " DELETE  * FROM CAFTPDESTINOCDV " & _
               " WHERE nroIntCritFiscCDV in (SELECT a.nroIntCritFiscCDV FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
                " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz AND gf.nroIntFiscalizacao = ?)"

        Try
            oComm = New OleDb.OleDbCommand(sSQL, conn, transaction)
            ' The positional parameter fills the single ? in the subquery.
            oComm.Parameters.AddWithValue("?", nroIntFiscaliz)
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

    ''' <summary>
    ''' Inserts one row per web-service item and stamps dthDownload with the database's NOW. It
    ''' returns False for an empty array and True once at least one insert has run.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CriterioFiscCdvWS.tipoDestinoCritCdvED, ByVal conexao As OleDb.OleDbConnection, ByVal transacao As OleDb.OleDbTransaction) As Boolean

        Dim oTpDestinoEDWS As CriterioFiscCdvWS.tipoDestinoCritCdvED
        Dim oComm As OleDb.OleDbCommand
        Dim sSQL As String = ""
        Dim bRetorno As Boolean = False

        Try
            For Each oTpDestinoEDWS In lstTpDestinoEDWS

                ' Values are written as bare numbers in the column order NroIntTpDestCritCDV,
                ' nroIntCritFiscCDV, CodGddTpdestino, so changing the column list means changing
                ' the value order to match.
                sSQL = "INSERT INTO CAFTPDESTINOCDV " & _
                       "(NroIntTpDestCritCDV ,nroIntCritFiscCDV ,CodGddTpdestino ,dthDownload) " & _
                       " VALUES (" & oTpDestinoEDWS.nroIntTpDestCritCdv & ", " & oTpDestinoEDWS.nroIntCritFiscCdv & ", " & oTpDestinoEDWS.codGddTipoDestino & ", NOW)"

                oComm = New OleDb.OleDbCommand(sSQL, conexao, transacao)
                oComm.ExecuteNonQuery()
                bRetorno = True


            Next

        Catch ex As Exception
            ' A failing insert propagates after earlier inserts of the loop have already run in
            ' the transaction, so the caller must roll back to undo them.
            Throw ex
        End Try

        Return bRetorno

    End Function


End Class
