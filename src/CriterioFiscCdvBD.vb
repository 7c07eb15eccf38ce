' Reads and clears CAFCRITERIOFISCCDV rows through OleDb in the same pattern as the Crd criteria
' class. Consulta and Lista open and close their own connection from Modulo.GetStringConexao and
' map non-null columns into CriterioFiscCdvED. The two Limpa methods run only on a connection and
' transaction supplied by the caller and leave commit, rollback and closing to that caller. Every
' caught error is rethrown.
Imports TELLEREN.CafCriterioFiscalizacaoCrdWS

Public Class CriterioFiscCdvBD
    Function Consulta(nroIntCritFiscCdv As Long) As CriterioFiscCdvED

        Dim cnBases As New OleDb.OleDbConnection
        Dim cmBases As New OleDb.OleDbCommand
        Dim drBases As OleDb.OleDbDataReader = Nothing

        Dim objModelo As New CriterioFiscCdvED

        ' Key 9 gives WHERE nroIntCritFiscCDV = 9, and only the first row read is used.
        Dim strSql As String = " SELECT *  FROM CAFCRITERIOFISCCDV WHERE nroIntCritFiscCDV = " & nroIntCritFiscCdv

        Try

            cnBases.ConnectionString = Modulo.GetStringConexao
            cmBases.CommandText = strSql
            cnBases.Open()
            cmBases.Connection = cnBases
            drBases = cmBases.ExecuteReader()

            ' When no row matches, the newly created object is returned with its defaults rather
            ' than Nothing.
            If drBases.Read() Then

                ' The column codGddTpAvaliacao feeds CodGddTipoAvaliacao, while the Crd table
                ' names this column CodGddTipoAvaliacao, so mapping code cannot be copied
                ' unchanged between the two classes.
                If drBases("codGddTpAvaliacao") IsNot DBNull.Value Then objModelo.CodGddTipoAvaliacao = drBases("codGddTpAvaliacao")
                If drBases("descricao") IsNot DBNull.Value Then objModelo.Descricao = drBases("descricao")
                If drBases("indHomologacaoCaf") IsNot DBNull.Value Then objModelo.IndHomologacaoCaf = drBases("indHomologacaoCaf")
                If drBases("nroIntCritFiscCDV") IsNot DBNull.Value Then objModelo.NroIntCritFiscCdv = drBases("nroIntCritFiscCDV")
                If drBases("tpSituacao") IsNot DBNull.Value Then objModelo.TpSituacao = drBases("tpSituacao")
                If drBases("codGddNaturezaInfr") IsNot DBNull.Value Then objModelo.CodGddNaturezaInfr = drBases("codGddNaturezaInfr")


            End If

        Catch ex As Exception
            Throw ex

        Finally


            ' drBases remains Nothing when the connection or the query failed, hence the check.
            ' The reader is closed before its connection.
            If drBases IsNot Nothing Then
                drBases.Close()
            End If
            cnBases.Close()

        End Try
        Return objModelo
    End Function

    Function LimpaBaseCriterioFiscCdv(ByVal conn As OleDb.OleDbConnection, _
                              ByVal transaction As OleDb.OleDbTransaction) As Boolean


        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim sql_str As String

        sql_str = " DELETE  *" & _
                  " FROM CAFCRITERIOFISCCDV"

        Try

            cmd = New OleDb.OleDbCommand(sql_str, conn, transaction)
            ' The reader is closed in Finally so that the caller's shared connection can run its
            ' next command, since OleDb allows one open reader per connection.
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

        ' True is returned whenever no exception was thrown, and errors surface only as
        ' exceptions.
        Return True

    End Function

    Function LimpaRegistroCriterioFiscCdv(ByVal nroIntFiscaliz As Integer, _
                      ByVal conn As OleDb.OleDbConnection, _
                      ByVal transaction As OleDb.OleDbTransaction) As Boolean


        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim sql_str As String

        ' The subquery selects nroIntCritFiscCDV from CAFAVALIACAO, so it removes only the
        ' criteria evaluated for items in groups of the given nroIntFiscaliz. For 5, the text ends
        ' with gf.nroIntFiscalizacao = 5).
        sql_str = " DELETE  *" &
                  " FROM CAFCRITERIOFISCCDV " &
                  "WHERE nroIntCritFiscCDV in (SELECT a.nroIntCritFiscCDV FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf  " &
                  "WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " &
                  "AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try

            cmd = New OleDb.OleDbCommand(sql_str, conn, transaction)
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

        Return True

    End Function

    Function Lista() As List(Of CriterioFiscCdvED)

        Dim cnBases As New OleDb.OleDbConnection
        Dim cmBases As New OleDb.OleDbCommand
        Dim drBases As OleDb.OleDbDataReader
        Dim objModelo As CriterioFiscCdvED
        Dim listaDados As New List(Of CriterioFiscCdvED)

        Try

            Dim strSql As String = " SELECT * FROM CAFCRITERIOFISCCDV"

            cnBases.ConnectionString = Modulo.GetStringConexao
            cmBases.CommandText = strSql
            cnBases.Open()
            cmBases.Connection = cnBases
            drBases = cmBases.ExecuteReader()

            ' One object is added per row, so an empty table yields an empty list.
            While drBases.Read()

                objModelo = New CriterioFiscCdvED

                ' Column names here differ in letter case from those in Consulta. OleDbDataReader
                ' name lookup falls back to a case-insensitive match, and a DBNull column leaves
                ' the property at its default.
                If drBases("codGddTpAvaliacao") IsNot DBNull.Value Then objModelo.CodGddTipoAvaliacao = drBases("codGddTpAvaliacao")
                If drBases("Descricao") IsNot DBNull.Value Then objModelo.Descricao = drBases("Descricao")
                If drBases("IndHomologacaoCaf") IsNot DBNull.Value Then objModelo.IndHomologacaoCaf = drBases("IndHomologacaoCaf")
                If drBases("NroIntCritFiscCdv") IsNot DBNull.Value Then objModelo.NroIntCritFiscCdv = drBases("NroIntCritFiscCdv")
                If drBases("TpSituacao") IsNot DBNull.Value Then objModelo.TpSituacao = drBases("TpSituacao")
                If drBases("codGddNaturezaInfr") IsNot DBNull.Value Then objModelo.CodGddNaturezaInfr = drBases("codGddNaturezaInfr")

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
End Class
