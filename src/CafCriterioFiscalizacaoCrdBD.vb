''' <summary>
''' Reads and clears rows of the CRDCRITERIOFISCALIZ table through OleDb. Consulta and Lista each
''' open their own connection from Modulo.GetStringConexao, copy every non-null column into a
''' CriterioFiscalizacaoCrdED, and close the reader and then the connection in Finally. The two
''' Limpa methods instead run on a connection and transaction that the caller supplies and never
''' open or close it, so commit and rollback stay with the caller. Every caught error is rethrown.
''' </summary>
Public Class CafCriterioFiscalizacaoCrdBD
    Function Consulta(nroIntCritFiscCrd As Long) As CriterioFiscalizacaoCrdED

        Dim cnBases As New OleDb.OleDbConnection
        Dim cmBases As New OleDb.OleDbCommand
        Dim drBases As OleDb.OleDbDataReader = Nothing

        Dim objModelo As New CriterioFiscalizacaoCrdED

        ' The key is concatenated as a number, so 42 gives the text WHERE C.nroIntCritFiscCrd =
        ' 42.
        Dim strSql As String = " SELECT *  FROM CRDCRITERIOFISCALIZ C " &
                                " WHERE C.nroIntCritFiscCrd = " & nroIntCritFiscCrd

        Try

            cnBases.ConnectionString = Modulo.GetStringConexao
            cmBases.CommandText = strSql
            cnBases.Open()
            cmBases.Connection = cnBases
            drBases = cmBases.ExecuteReader()

            ' Only the first matching row is read. When none matches, the new object still comes
            ' back with its default values rather than Nothing.
            If drBases.Read() Then

                ' A column is copied only when it is not DBNull, so a null keeps the property's
                ' default instead of raising a conversion error.
                If drBases("CodGddTipoAvaliacao") IsNot DBNull.Value Then objModelo.CodGddTipoAvaliacao = drBases("CodGddTipoAvaliacao")
                If drBases("Descricao") IsNot DBNull.Value Then objModelo.Descricao = drBases("Descricao")
                If drBases("IndHomologacaoCaf") IsNot DBNull.Value Then objModelo.IndHomologacaoCaf = drBases("IndHomologacaoCaf")
                If drBases("NroIntCritFiscCrd") IsNot DBNull.Value Then objModelo.NroIntCritFiscCrd = drBases("NroIntCritFiscCrd")
                If drBases("TpSituacao") IsNot DBNull.Value Then objModelo.TpSituacao = drBases("TpSituacao")
                If drBases("codGddNaturezaInfr") IsNot DBNull.Value Then objModelo.CodGddNaturezaInfr = drBases("codGddNaturezaInfr")


            End If

        Catch ex As Exception
            Throw ex

        Finally


            ' drBases is still Nothing if opening the connection or running the query failed,
            ' hence the check before closing it.
            If drBases IsNot Nothing Then
                drBases.Close()
            End If
            cnBases.Close()

        End Try
        Return objModelo
    End Function

    Function LimpaBaseCrdCriterioFiscaliz(ByVal conn As OleDb.OleDbConnection, _
                              ByVal transaction As OleDb.OleDbTransaction) As Boolean


        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim sql_str As String

        sql_str = " DELETE  *" & _
                  " FROM CRDCRITERIOFISCALIZ"

        Try

            cmd = New OleDb.OleDbCommand(sql_str, conn, transaction)
            ' The returned reader is closed in Finally because an OleDb connection allows one open
            ' reader at a time, and the caller goes on using this connection.
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

        ' True is returned whenever no exception occurred, so failures reach the caller only as
        ' exceptions.
        Return True

    End Function


    Function LimpaRegistroCrdCriterioFiscaliz(ByVal nroIntFiscaliz As Integer, _
                      ByVal conn As OleDb.OleDbConnection, _
                      ByVal transaction As OleDb.OleDbTransaction) As Boolean


        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim sql_str As String

        ' Removes only the criteria referenced by CAFAVALIACAO rows whose item in
        ' CAFITEMFISCALIZADO belongs to a CAFGRUPOFISCALIZADO group with the given nroIntFiscaliz.
        ' For 5, the text ends with gf.nroIntFiscalizacao = 5).
        sql_str = " DELETE  *" &
                  " FROM CRDCRITERIOFISCALIZ " &
                  "WHERE nroIntCritFiscCrd in (SELECT a.nroIntCritFiscCrd FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf  " &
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

    Function Lista() As List(Of CriterioFiscalizacaoCrdED)

        Dim cnBases As New OleDb.OleDbConnection
        Dim cmBases As New OleDb.OleDbCommand
        Dim drBases As OleDb.OleDbDataReader
        Dim objModelo As CriterioFiscalizacaoCrdED
        Dim listaDados As New List(Of CriterioFiscalizacaoCrdED)

        Try

            Dim strSql As String = " SELECT * FROM CrdCRITERIOFISCALIZ"

            cnBases.ConnectionString = Modulo.GetStringConexao
            cmBases.CommandText = strSql
            cnBases.Open()
            cmBases.Connection = cnBases
            drBases = cmBases.ExecuteReader()

            ' One object is created per row, so an empty table returns an empty list, never
            ' Nothing.
            While drBases.Read()

                objModelo = New CriterioFiscalizacaoCrdED

                If drBases("CodGddTipoAvaliacao") IsNot DBNull.Value Then objModelo.CodGddTipoAvaliacao = drBases("CodGddTipoAvaliacao")
                If drBases("Descricao") IsNot DBNull.Value Then objModelo.Descricao = drBases("Descricao")
                If drBases("IndHomologacaoCaf") IsNot DBNull.Value Then objModelo.IndHomologacaoCaf = drBases("IndHomologacaoCaf")
                If drBases("NroIntCritFiscCrd") IsNot DBNull.Value Then objModelo.NroIntCritFiscCrd = drBases("NroIntCritFiscCrd")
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
