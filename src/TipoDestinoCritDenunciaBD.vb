''' <summary>
''' Loads, clears and reloads the CAFTPDESTINODENUNCIA rows keyed by nroIntCritFiscDenun. Lista
''' reads one criterion's rows into TipoDestinoCritDenunciaED objects, through pMDB when Logado() is
''' True and through its own OleDb connection otherwise. The two Limpa methods and
''' AtualizaBaseTipoDestino run on a connection and transaction supplied by the caller and never
''' open, commit or close them. That lets a caller clear the table, whole or for one fiscalização,
''' and insert the web-service array in one transaction that commits or rolls back as a unit.
''' </summary>
Public Class TipoDestinoCritDenunciaBD

    Public Function Lista(ByVal nroIntCritDenun As Long) As List(Of TipoDestinoCritDenunciaED)

        Dim Rst As PRD1LibC.PRRecordSet
        Dim TipoDestinoDenunciaED As TipoDestinoCritDenunciaED
        Dim lstTipoDestinoDenunciaED As New List(Of TipoDestinoCritDenunciaED)
        Dim SQL As String
        ' The number is concatenated straight into the text, so Lista(42) queries "... WHERE
        ' nroIntCritFiscDenun = 42"; both branches below run this same SQL.
        SQL = " SELECT * FROM CAFTPDESTINODENUNCIA WHERE nroIntCritFiscDenun = " & nroIntCritDenun

        If Logado() Then

            Try

                Rst = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)

                Do Until Rst.EOF

                    TipoDestinoDenunciaED = New TipoDestinoCritDenunciaED

                    ' A column is copied only when it is not DBNull, so a null column leaves that
                    ' property as a new TipoDestinoCritDenunciaED sets it.
                    If Rst.Fields("CodGddTipodestino").Value IsNot DBNull.Value Then TipoDestinoDenunciaED.CodGddTipoDestino = Rst.Fields("CodGddTipodestino").Value
                    If Rst.Fields("NroIntCritFiscDenun").Value IsNot DBNull.Value Then TipoDestinoDenunciaED.NroIntCritFiscDenun = Rst.Fields("NroIntCritFiscDenun").Value
                    If Rst.Fields("NroIntTpDesCritDenu").Value IsNot DBNull.Value Then TipoDestinoDenunciaED.NroIntTpDesCritDenu = Rst.Fields("NroIntTpDesCritDenu").Value
                    lstTipoDestinoDenunciaED.Add(TipoDestinoDenunciaED)

                    ' The recordset is forward-only, so MoveNext is the only way to advance, and
                    ' without it the loop would repeat the same row.
                    Rst.MoveNext()

                Loop

            Catch ex As Exception

                Throw ex

            End Try

        Else
            Dim conn As New Data.OleDb.OleDbConnection
            Dim comm As New Data.OleDb.OleDbCommand
            Dim dR As Data.OleDb.OleDbDataReader

            Try
                conn.ConnectionString = GetStringConexao()
                comm.CommandText = SQL
                conn.Open()
                comm.Connection = conn

                dR = comm.ExecuteReader
                Do While dR.Read
                    TipoDestinoDenunciaED = New TipoDestinoCritDenunciaED

                    If dR("CodGddTpdestino") IsNot DBNull.Value Then TipoDestinoDenunciaED.CodGddTipoDestino = dR("CodGddTpdestino")
                    If dR("NroIntCritFiscDenun") IsNot DBNull.Value Then TipoDestinoDenunciaED.NroIntCritFiscDenun = dR("NroIntCritFiscDenun")
                    If dR("NroIntTpDesCritDenu") IsNot DBNull.Value Then TipoDestinoDenunciaED.NroIntTpDesCritDenu = dR("NroIntTpDesCritDenu")
                    lstTipoDestinoDenunciaED.Add(TipoDestinoDenunciaED)

                Loop

            Catch ex As Exception

                Throw ex

            Finally
                ' dR is still Nothing if GetStringConexao, Open or ExecuteReader failed, and the
                ' check keeps the Finally from raising a second exception over the first.
                If Not (dR Is Nothing) Then dR.Close()
                conn.Close()
            End Try
        End If

        Return lstTipoDestinoDenunciaED

    End Function

    Public Function LimpaBaseTipoDestinoCritDenuncia(ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean

        Dim Rst As Data.OleDb.OleDbDataReader, comm As Data.OleDb.OleDbCommand
        Dim SQL As String

        ' Removes every row whatever its criterion; the removal becomes permanent only when the
        ' caller commits transaction.
        SQL = " DELETE  * FROM CAFTPDESTINODENUNCIA"

        Try

            comm = New Data.OleDb.OleDbCommand(SQL, conn, transaction)
            Rst = comm.ExecuteReader

        Catch ex As Exception

            Throw ex

        Finally

            If Rst IsNot Nothing Then Rst.Close()

        End Try

        ' Returns True whenever it returns at all; a failure reaches the caller as the rethrown
        ' exception instead.
        Return True

    End Function

    Public Function LimpaRegistroTipoDestinoCritDenuncia(ByVal nroIntFiscaliz As Integer, ByVal conn As Data.OleDb.OleDbConnection, ByVal transaction As Data.OleDb.OleDbTransaction) As Boolean

        Dim Rst As Data.OleDb.OleDbDataReader, comm As Data.OleDb.OleDbCommand
        Dim SQL As String

        ' The subquery joins CAFAVALIACAO to CAFITEMFISCALIZADO to CAFGRUPOFISCALIZADO and
        ' collects the nroIntCritFiscDenun values whose group has nroIntFiscalizacao equal to
        ' nroIntFiscaliz; rows of other criteria stay.
        SQL = " DELETE  * FROM CAFTPDESTINODENUNCIA " & _
            " WHERE nroIntCritFiscDenun in " & _
            "(SELECT a.nroIntCritFiscDenun " & _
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

    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As PRCAFLIB.CriterioFiscDenunciaWS.tipoDestinoCritDenunciaED,
                                            ByVal conexao As Data.OleDb.OleDbConnection, ByVal transacao As Data.OleDb.OleDbTransaction) As Boolean
        Dim comm As Data.OleDb.OleDbCommand
        Dim SQL As String

        ' retorno becomes True only after an insert succeeds: an empty array returns False, and an
        ' array of 3 elements runs 3 INSERTs and returns True.
        Dim retorno = False
        SQL = ""

        Try

            For Each tpDestinoEDWS In lstTpDestinoEDWS

                ' dthDownload comes from the database's NOW for each row, and the three numeric
                ' fields of the element are concatenated unquoted in column order.
                SQL = "INSERT INTO CAFTPDESTINODENUNCIA " & _
                    "(nroIntTpDesCritDenu " & _
                    ",nroIntCritFiscDenun " & _
                    ",codGddTpDestino " & _
                    ",dthDownload) " & _
                    " VALUES (" & tpDestinoEDWS.nroIntTpDesCritDenu & _
                    ", " & tpDestinoEDWS.nroIntCritFiscDenuncia & _
                    ", " & tpDestinoEDWS.codGddTipoDestino & _
                    ", NOW)"

                comm = New Data.OleDb.OleDbCommand(SQL, conexao, transacao)
                ' If any element fails, the loop stops and the error is rethrown, and the earlier
                ' inserts stay pending in transacao until the caller commits or rolls back.
                comm.ExecuteNonQuery()
                retorno = True
            Next

        Catch ex As Exception

            Throw ex

        End Try

        Return retorno


    End Function

End Class
