' Reads, clears and reloads the HABTPDESTINOCRITERIO rows that link a nroIntCritFiscHab to
' destination-type codes. Lista is the read path and picks its data source on each call: the
' PRD1LibC record set from pMDB when Logado() is True, otherwise its own OleDbConnection built
' from GetStringConexao(), which it opens and closes itself. The two Limpa methods and
' AtualizaBaseTipoDestino run on a connection and transaction supplied by the caller, who opens,
' commits or rolls them back. A delete and the inserts that follow it can therefore share one
' transaction.
Imports System.Data.OleDb

Public Class HabTipoDestinoCriterioBD
    Public Function Lista(nroIntCritFiscHab As Long) As List(Of HabTipoDestinoCriterioED)
        Dim rs As PRD1LibC.PRRecordSet
        Dim lstTipoDestinoCriterio As New List(Of HabTipoDestinoCriterioED)
        Dim tipoDestinoCriterioED As HabTipoDestinoCriterioED
        Dim strCmdSQL As String

        ' The key is concatenated as a numeric literal, so 42 gives "... WHERE nroIntCritFiscHab =
        ' 42". The same text serves both branches below.
        strCmdSQL = " SELECT * FROM HABTPDESTINOCRITERIO WHERE nroIntCritFiscHab = " & nroIntCritFiscHab
        If Logado() Then
            Try
                ' Unlike the reader branch, this branch copies the fields with no DBNull check.
                rs = pMDB.OpenPRRecordSet(strCmdSQL)
                Do Until rs.EOF
                    tipoDestinoCriterioED = New HabTipoDestinoCriterioED
                    tipoDestinoCriterioED.CodGddTipoDestino = rs.Fields("CodGddTipodestino").Value
                    tipoDestinoCriterioED.NroIntCritFiscHab = rs.Fields("NroIntCritFiscHab").Value
                    ' NroIntTipoDestinoHab is filled from column nroIntTpDestinoCrit, the same
                    ' mapping the reader branch and the INSERT in AtualizaBaseTipoDestino use.
                    tipoDestinoCriterioED.NroIntTipoDestinoHab = rs.Fields("nroIntTpDestinoCrit").Value
                    lstTipoDestinoCriterio.Add(tipoDestinoCriterioED)
                    ' Without MoveNext the loop would never reach EOF.
                    rs.MoveNext()
                Loop
            Catch ex As Exception
                Throw ex
            End Try
        Else
            Dim dr As OleDbDataReader = Nothing
            Dim cmd As OleDbCommand = New OleDbCommand()
            Dim cn As OleDbConnection = New OleDbConnection()

            Try
                ' This connection lives only for this call; the Finally block closes the reader
                ' and the connection even when a read throws.
                cn.ConnectionString = GetStringConexao()

                cmd.CommandText = strCmdSQL

                cn.Open()
                cmd.Connection = cn
                dr = cmd.ExecuteReader()

                Do While dr.Read()
                    tipoDestinoCriterioED = New HabTipoDestinoCriterioED
                    ' A DBNull column is skipped, so that property keeps its default value.
                    If Not dr("CodGddTipodestino") Is DBNull.Value Then _
                    tipoDestinoCriterioED.CodGddTipoDestino = dr("CodGddTipodestino")
                    If Not dr("nroIntCritFiscHab") Is DBNull.Value Then _
                        tipoDestinoCriterioED.NroIntCritFiscHab = dr("nroIntCritFiscHab")
                    If Not dr("nroIntTpDestinoCrit") Is DBNull.Value Then _
                    tipoDestinoCriterioED.NroIntTipoDestinoHab = dr("nroIntTpDestinoCrit")

                    lstTipoDestinoCriterio.Add(tipoDestinoCriterioED)
                Loop
            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then
                    dr.Close()
                End If

                cn.Close()
            End Try
        End If
        ' When no row matches, an empty list is returned, not Nothing.
        Return lstTipoDestinoCriterio
    End Function


    ''' <summary>
    ''' Removes every row of the table, not just one criterion, using the caller's connection and
    ''' transaction. Nothing is committed here, and the result is True whenever the command ran
    ''' without throwing.
    ''' </summary>
    Public Function LimpaBaseHabTpDestinoCriterio(conn As System.Data.OleDb.OleDbConnection, transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim strsql As String = " DELETE  * FROM HABTPDESTINOCRITERIO"
        Dim cmd As OleDbCommand

        Dim dr As System.Data.OleDb.OleDbDataReader = Nothing

        Try
            cmd = New System.Data.OleDb.OleDbCommand(strsql, conn, transaction)
            ' The DELETE runs through ExecuteReader. The reader is closed in Finally so the shared
            ' connection can run the next command in the transaction.
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()
        End Try

        Return True
    End Function
    Public Function LimpaRegistroHabTpDestinoCriterio(nroIntFiscaliz As Integer, conn As System.Data.OleDb.OleDbConnection, transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        ' The subquery goes from CAFAVALIACAO to CAFITEMFISCALIZADO on nroIntItemFiscaliz, then to
        ' CAFGRUPOFISCALIZADO on nroIntGrupoFiscaliz. Only criteria referenced by evaluations of
        ' the given nroIntFiscaliz are deleted.
        Dim strsql As String = " DELETE  * FROM HABTPDESTINOCRITERIO WHERE nroIntCritFiscHab in " & _
                                                                    "(SELECT a.nroIntCritFiscHab " & _
                                                                    "FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " & _
                                                                    " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz " & _
                                                                   "AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " & _
                                                                   "AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Dim cmd As OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader = Nothing

        Try
            cmd = New System.Data.OleDb.OleDbCommand(strsql, conn, transaction)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If
        End Try

        ' True is returned even when the subquery matches nothing and no row is deleted.
        Return True
    End Function


    ''' <summary>
    ''' Inserts one row per web service item inside the caller's transaction. If an insert throws,
    ''' the exception propagates and earlier inserts stay pending for the caller to commit or roll
    ''' back.
    ''' </summary>
    Public Function AtualizaBaseTipoDestino(lstTpDestinoEDWS() As TELLEREN.CafCriterioFiscalizacaoHabWS.habTipoDestinoCriterioED, conexao As System.Data.OleDb.OleDbConnection, transacao As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim retorno As Boolean = False
        Dim cmd As OleDbCommand
        Dim strsql As String = ""
        Try
            For Each tipoDestinoEDWS As TELLEREN.CafCriterioFiscalizacaoHabWS.habTipoDestinoCriterioED In lstTpDestinoEDWS
                ' Values are concatenated unquoted, so codGddTipoDestino is written as a numeric
                ' literal. dthDownload takes the database's NOW at insert time.
                strsql = "INSERT INTO HABTPDESTINOCRITERIO (nroIntTpDestinoCrit ,nroIntCritFiscHab ,codGddTipoDestino ,dthDownload) " & _
                         " VALUES (" & tipoDestinoEDWS.nroIntTipoDestinoCritHab & ", " & tipoDestinoEDWS.nroIntCritFiscHab & ", " & tipoDestinoEDWS.codGddTipoDestino & ", NOW)"
                cmd = New System.Data.OleDb.OleDbCommand(strsql, conexao, transacao)
                cmd.ExecuteNonQuery()
                ' The flag becomes True only after the first successful insert, so an empty array
                ' returns False.
                retorno = True
            Next

        Catch ex As Exception
            Throw ex
        End Try

        Return retorno

    End Function
End Class
