''' <summary>
''' Handles the destination-type rows of credentialed-inspection criteria in CAFTPDESTINOCRITCRED.
''' It reads them by criterion, deletes all of them or those of one inspection, and inserts rows
''' from the CriterioFiscalizacaoCredenciadoWS service. Lista chooses its data path from Logado().
''' When that is true it reads through a PRD1LibC.PRRecordSet opened on pMDB(); otherwise it uses a
''' private OleDb connection. Both paths map the same three columns. The delete and insert methods
''' work on the caller's connection and transaction and leave them open.
''' </summary>
Public Class TipoDestinoCritCredenBD

    Public Function Lista(ByVal nroIntCritFiscCreden As Long) As List(Of TipoDestinoCritCredenED)

        Dim lstTipoDestinoCriteriosED As New List(Of TipoDestinoCritCredenED)
        ' Built once before the branch so both data paths run the same query text.
        Dim sSQL As String = " SELECT * FROM CAFTPDESTINOCRITCRED WHERE nroIntCritFiscCreden = " & nroIntCritFiscCreden

        If Logado() Then
            Dim oRs As PRD1LibC.PRRecordSet
            Dim oTipoDestinoCriterioED As TipoDestinoCritCredenED

            Try

                ' Executa o comando SQL.
                oRs = pMDB().OpenPRRecordSet(sSQL, 4)

                ' The recordset is walked with EOF and MoveNext. The MoveNext at the end of each
                ' pass is what advances it; without it the loop would repeat the first row
                ' forever.
                While (Not oRs.EOF)
                    oTipoDestinoCriterioED = New TipoDestinoCritCredenED
                    If Not oRs.Fields("CodGddTipodestino").Value Is DBNull.Value Then
                        oTipoDestinoCriterioED.CodGddTipoDestino = oRs.Fields("CodGddTipodestino").Value
                    End If

                    If Not oRs.Fields("nroIntCritFiscCreden").Value Is DBNull.Value Then
                        oTipoDestinoCriterioED.NroIntCritFiscCreden = oRs.Fields("nroIntCritFiscCreden").Value
                    End If

                    ' The column is nroIntTpDesCritCrede, one character shorter than the property
                    ' NroIntTpDesCritCreden it fills.
                    If Not oRs.Fields("nroIntTpDesCritCrede").Value Is DBNull.Value Then
                        oTipoDestinoCriterioED.NroIntTpDesCritCreden = oRs.Fields("nroIntTpDesCritCrede").Value
                    End If

                    lstTipoDestinoCriteriosED.Add(oTipoDestinoCriterioED)
                    oRs.MoveNext()
                End While


            Catch ex As Exception
                Throw ex
            End Try
        Else

            ' Path used when Logado() is false. It has the same column mapping as above, but reads
            ' through an OleDbDataReader that is closed together with the connection in Finally.
            Dim oConn As New OleDb.OleDbConnection
            Dim oComm As New OleDb.OleDbCommand
            Dim oDr As OleDb.OleDbDataReader
            Dim oTipoDestinoCriterioED As TipoDestinoCritCredenED

            Try
                oConn.ConnectionString = GetStringConexao()
                oComm.CommandText = sSQL
                oConn.Open()
                oComm.Connection = oConn

                oDr = oComm.ExecuteReader

                While (oDr.Read())
                    oTipoDestinoCriterioED = New TipoDestinoCritCredenED
                    If Not oDr.Item("CodGddTipodestino") Is DBNull.Value Then
                        oTipoDestinoCriterioED.CodGddTipoDestino = oDr.Item("CodGddTipodestino")
                    End If

                    If Not oDr.Item("nroIntCritFiscCreden") Is DBNull.Value Then
                        oTipoDestinoCriterioED.NroIntCritFiscCreden = oDr.Item("nroIntCritFiscCreden")
                    End If

                    If Not oDr.Item("nroIntTpDesCritCrede") Is DBNull.Value Then
                        oTipoDestinoCriterioED.NroIntTpDesCritCreden = oDr.Item("nroIntTpDesCritCrede")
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

        End If

        Return lstTipoDestinoCriteriosED
    End Function

#Region "Limpar base "
    ''' <summary>
    ''' Deletes every row of the table within the caller's transaction and returns True whenever no
    ''' exception is raised.
    ''' </summary>
    Public Function LimpaBaseTipoDestinoCritCreden(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String
        Dim oComm As OleDb.OleDbCommand

        sSQL = " DELETE  * FROM CAFTPDESTINOCRITCRED"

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
    ''' Uses the same evaluation–item–group subquery as the CDV version, but selects
    ''' nroIntCritFiscCreden, so only the credentialed criteria of inspection nroIntFiscaliz lose
    ''' their destination types.
    ''' </summary>
    Public Function LimpaRegistroTipoDestinoCritCreden(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String
        Dim oComm As OleDb.OleDbCommand

        sSQL = " DELETE  * FROM CAFTPDESTINOCRITCRED" & _
               " WHERE nroIntCritFiscCreden in (SELECT a.nroIntCritFiscCreden FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
                " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz AND gf.nroIntFiscalizacao = ?)"

        Try
            oComm = New OleDb.OleDbCommand(sSQL, conn, transaction)
            ' The positional parameter fills the single ? inside the subquery.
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

#End Region

    ''' <summary>
    ''' Inserts one row per web-service item with dthDownload set to NOW. It returns False for an
    ''' empty array and True once at least one insert has run.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CriterioFiscalizacaoCredenciadoWS.tipoDestinoCriterioCredenciadoED, ByVal conexao As OleDb.OleDbConnection, ByVal transacao As OleDb.OleDbTransaction) As Boolean

        Dim oTpDestinoEDWS As CriterioFiscalizacaoCredenciadoWS.tipoDestinoCriterioCredenciadoED
        Dim oComm As OleDb.OleDbCommand
        Dim sSQL As String = ""
        Dim bRetorno As Boolean = False

        Try
            For Each oTpDestinoEDWS In lstTpDestinoEDWS

                ' The column order here is nroIntTpDesCritCrede, codGddTipoDestino,
                ' nroIntCritFiscCreden, which differs from the CDV table's order. The values
                ' follow the same order, so both lists must change together.
                sSQL = "INSERT INTO CAFTPDESTINOCRITCRED " & _
                       "(nroIntTpDesCritCrede ,codGddTipoDestino ,nroIntCritFiscCreden ,dthDownload) " & _
                       " VALUES (" & oTpDestinoEDWS.nroIntTpDesCritCred & ", " & oTpDestinoEDWS.codGddTipoDestino & ", " & oTpDestinoEDWS.nroIntCritFiscCreden & ", NOW)"

                oComm = New OleDb.OleDbCommand(sSQL, conexao, transacao)
                oComm.ExecuteNonQuery()
                bRetorno = True

            Next

        Catch ex As Exception
            ' An exception leaves the inserts already made in the open transaction, so the caller
            ' decides whether to roll back.
            Throw ex
        End Try

        Return bRetorno
    End Function

End Class
