''' <summary>
''' Reads, clears and loads the CRDTPDESTINOCRITERIO rows that tie a criterion key to destination
''' type codes. Lista opens its own connection and returns the rows of one criterion. The two Limpa
''' methods and AtualizaBaseTipoDestino use only the connection and transaction passed in, so a
''' caller can delete old rows and insert the CafCriterioFiscalizacaoCrdWS.crdTipoDestinoCriterioED
''' items inside one transaction. Each caught error is rethrown.
''' </summary>
Public Class CrdTipoDestinoCriterioBD

    Public Function Lista(nroIntCritFiscCrd As Long) As List(Of CrdTipoDestinoCriterioED)

        Dim listaDados As New List(Of CrdTipoDestinoCriterioED)

        ' Criterion 42 gives WHERE nroIntCritFiscCrd = 42, and a criterion with no destinations
        ' yields an empty list.
        Dim strSql As String = " SELECT * FROM CRDTPDESTINOCRITERIO" &
                               " WHERE nroIntCritFiscCrd = " & nroIntCritFiscCrd

        Dim cnBases As New System.Data.OleDb.OleDbConnection
        Dim cmBases As New System.Data.OleDb.OleDbCommand
        Dim drBases As System.Data.OleDb.OleDbDataReader
        Dim objModelo As CrdTipoDestinoCriterioED

        Try

            cnBases.ConnectionString = Modulo.GetStringConexao
            cmBases.CommandText = strSql
            cnBases.Open()
            cmBases.Connection = cnBases
            drBases = cmBases.ExecuteReader()

            While drBases.Read()

                objModelo = New CrdTipoDestinoCriterioED

                If drBases("CodGddTipodestino") IsNot DBNull.Value Then objModelo.CodGddTipoDestino = drBases("CodGddTipodestino")
                If drBases("NroIntCritFiscCrd") IsNot DBNull.Value Then objModelo.NroIntCritFiscCrd = drBases("NroIntCritFiscCrd")
                ' The NroIntTpDestinoCrit column goes into the property NroIntTpDesCritCrd. The
                ' names differ, so this pairing must be kept when renaming either side.
                If drBases("NroIntTpDestinoCrit") IsNot DBNull.Value Then objModelo.NroIntTpDesCritCrd = drBases("NroIntTpDestinoCrit")

                listaDados.Add(objModelo)

            End While

        Catch ex As Exception
            Throw ex

        Finally
            If drBases IsNot Nothing Then drBases.Close()
            cnBases.Close()

        End Try

        Return listaDados

    End Function

    Public Function LimpaBaseCrdTipoDestinoCriterio(ByVal conn As System.Data.OleDb.OleDbConnection, _
                                               ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean


        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader = Nothing
        Dim sql_str As String

        sql_str = " DELETE  *" & _
                  " FROM CRDTPDESTINOCRITERIO"

        Try

            cmd = New System.Data.OleDb.OleDbCommand(sql_str, conn, transaction)
            ' Closing the reader in Finally frees the caller's connection for its next command,
            ' because OleDb allows one open reader per connection.
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

        Return True

    End Function


    Public Function LimpaRegistroCrdTipoDestinoCriterio(ByVal nroIntFiscaliz As Integer, _
                                               ByVal conn As System.Data.OleDb.OleDbConnection, _
                                               ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean


        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader = Nothing
        Dim sql_str As String


        ' This uses the same subquery as the criteria table cleanup, so destination rows go for
        ' exactly the criteria reached from nroIntFiscaliz through evaluation, item and group.
        sql_str = " DELETE  *" & _
                  " FROM CRDTPDESTINOCRITERIO" & _
                  " WHERE nroIntCritFiscCrd in (SELECT a.nroIntCritFiscCrd FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
                  " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz" & _
                  " AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try

            cmd = New System.Data.OleDb.OleDbCommand(sql_str, conn, transaction)
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Inserts one row per element inside the caller's transaction. The result is True once any
    ''' insert has run and False for an empty array. A failing insert is rethrown, and the earlier
    ''' inserts are left for the caller to commit or roll back.
    ''' </summary>
    Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As CafCriterioFiscalizacaoCrdWS.crdTipoDestinoCriterioED, _
                                    ByVal conexao As System.Data.OleDb.OleDbConnection, ByVal transacao As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim blnStatus As Boolean = False
        Dim cmScript As System.Data.OleDb.OleDbCommand
        Dim sqlInsert As String = ""

        Try

            For Each tpDestinoEDWS In lstTpDestinoEDWS

                ' The values are concatenated without quotes, so all three must be numeric.
                ' Elements 7, 3 and 12 give VALUES (7, 3, 12, NOW), where NOW stamps dthDownload
                ' with the database's current date and time.
                sqlInsert = "INSERT INTO CRDTPDESTINOCRITERIO " &
                            "(nroIntTpDestinoCrit " &
                            ",nroIntCritFiscCrd " &
                            ",codGddTipoDestino " &
                            ",dthDownload)  VALUES (" & _
                            tpDestinoEDWS.nroIntTipoDestinoCritCrd & ", " &
                            tpDestinoEDWS.nroIntCritFiscCrd & ", " &
                            tpDestinoEDWS.codGddTipoDestino & ", NOW)"

                cmScript = New System.Data.OleDb.OleDbCommand(sqlInsert, conexao, transacao)
                cmScript.ExecuteNonQuery()
                blnStatus = True
            Next

        Catch ex As Exception
            Throw ex
        End Try

        Return blnStatus

    End Function

End Class
