' Reads and deletes rows of the VEICRITERIOFISCALIZ table and copies six of its columns into
' criterioFiscalizacaoVeiED objects. Consulta fetches one row by nroIntCritFiscVei. It goes
' through a pMDB PRRecordSet when Logado() is true, and through its own OleDbConnection otherwise.
' Lista always uses OleDb and returns every row. The two delete methods run on a connection and
' transaction supplied by the caller, so they join the caller's unit of work and leave opening,
' commit, rollback and closing to the caller.
Imports System.Data.OleDb
Imports PRD1LibNET
Public Class CafCriterioFiscalizacaoVeiBD

    ''' <summary>
    ''' The id is concatenated into the SQL text, so an id of 15 produces "WHERE V.nroIntCritFiscVei
    ''' = 15". The result is always a new ED object, never Nothing.
    ''' </summary>
    Public Function Consulta(ByVal nroIntCritFiscVei As Long) As criterioFiscalizacaoVeiED

        Dim ED As New criterioFiscalizacaoVeiED()
        Dim strSql As String = " SELECT *  FROM VEICRITERIOFISCALIZ   V " & _
                               " WHERE V.nroIntCritFiscVei = " & nroIntCritFiscVei
        If Logado() Then
            Dim rst As PRD1LibC.PRRecordSet
            Try
                rst = pMDB.OpenPRRecordSet(strSql, PRD1LibC.prTipoPRRecordset.prPesquisa)
                ' Each column is copied only when it is not DBNull, so a NULL column leaves the
                ' matching ED property at its default value.
                If Not (rst("CodGddTipoAvaliacao").Value Is System.DBNull.Value) Then
                    ED.CodGddTipoAvaliacao = rst("CodGddTipoAvaliacao").Value
                End If
                If Not (rst("Descricao").Value Is System.DBNull.Value) Then
                    ED.Descricao = rst("Descricao").Value
                End If
                If Not (rst("IndHomologacaoCaf").Value Is System.DBNull.Value) Then
                    ED.IndHomologacaoCaf = rst("IndHomologacaoCaf").Value
                End If
                If Not rst("NroIntCritFiscVei").Value Is System.DBNull.Value Then
                    ED.NroIntCritFiscVei = rst("NroIntCritFiscVei").Value
                End If
                If Not rst("TpSituacao").Value Is System.DBNull.Value Then
                    ED.TpSituacao = rst("TpSituacao").Value
                End If
                If Not rst("codGddNaturezaInfr").Value Is System.DBNull.Value Then
                    ED.CodGddNaturezaInfr = rst("codGddNaturezaInfr").Value
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' Closing in Finally releases the recordset whether the field copying finishes or
                ' throws.
                If Not (rst Is Nothing) Then rst.CloseRSet()
            End Try
        Else

            Dim conn As New OleDbConnection()
            Dim cmd As New OleDbCommand()
            Dim dr As OleDbDataReader
            Try
                ' This branch opens its own connection from GetStringConexao() and closes it
                ' before returning.
                conn.ConnectionString = GetStringConexao()
                cmd.CommandText = strSql
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader()
                ' Only the first row is read. If no row matches, the ED object is returned with
                ' every property at its default.
                If dr.Read() Then
                    If Not (dr("CodGddTipoAvaliacao") Is System.DBNull.Value) Then
                        ED.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                    End If
                    If Not (dr("Descricao") Is System.DBNull.Value) Then
                        ED.Descricao = dr("Descricao")
                    End If
                    If Not (dr("IndHomologacaoCaf") Is System.DBNull.Value) Then
                        ED.IndHomologacaoCaf = dr("IndHomologacaoCaf")
                    End If
                    If Not (dr("NroIntCritFiscVei") Is System.DBNull.Value) Then
                        ED.NroIntCritFiscVei = dr("NroIntCritFiscVei")
                    End If
                    If Not (dr("TpSituacao") Is System.DBNull.Value) Then
                        ED.TpSituacao = dr("TpSituacao")
                    End If
                    If Not (dr("codGddNaturezaInfr") Is System.DBNull.Value) Then
                        ED.CodGddNaturezaInfr = dr("codGddNaturezaInfr")
                    End If
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' The reader is closed before the connection, and both closes run even when the
                ' exception is rethrown.
                If Not (dr Is Nothing) Then dr.Close()
                conn.Close()
            End Try
        End If

        Return ED
    End Function

    ''' <summary>
    ''' Deletes every row in the table. The connection must already be open, and the delete only
    ''' takes effect when the caller commits the transaction. It returns True whenever no exception
    ''' occurs, so a failure shows up as an exception, never as False.
    ''' </summary>
    Public Function LimpaBaseVeiCriterioFiscaliz(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim strSql As String = " DELETE  * FROM VEICRITERIOFISCALIZ"
        Try
            cmd = New OleDbCommand(strSql, conn, transaction)
            ' The reader is closed in Finally so the shared connection is free for the caller's
            ' next command in the same transaction.
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not (dr Is Nothing) Then dr.Close()
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Deletes only the criteria used by one inspection. The subquery joins CAFAVALIACAO to
    ''' CAFITEMFISCALIZADO on nroIntItemFiscaliz, then to CAFGRUPOFISCALIZADO on
    ''' nroIntGrupoFiscaliz, and keeps the nroIntCritFiscVei of evaluations whose group has the
    ''' given nroIntFiscalizacao. For example, an argument of 7 removes the criteria referenced by
    ''' evaluations in inspection 7's groups and leaves all other criteria in place. The caller
    ''' handles the transaction here too.
    ''' </summary>
    Public Function LimpaRegistroVeiCriterioFiscaliz(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim strSql As String = " DELETE  * FROM VEICRITERIOFISCALIZ WHERE nroIntCritFiscVei in " & _
                               "(SELECT a.nroIntCritFiscVei FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf  " & _
                               "WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"
        Try
            cmd = New OleDbCommand(strSql, conn, transaction)
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not (dr Is Nothing) Then dr.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns an empty list, not Nothing, when the table has no rows. There is no ORDER BY, so the
    ''' list follows the order the provider returns. Unlike Consulta, this method ignores Logado().
    ''' </summary>
    Public Function Lista() As List(Of criterioFiscalizacaoVeiED)

        Dim listaED As New List(Of criterioFiscalizacaoVeiED)()
        Dim conn As New OleDbConnection()
        Dim cmd As New OleDbCommand()
        Dim dr As OleDbDataReader
        Dim ED As criterioFiscalizacaoVeiED
        Try
            Dim strSql As String = " SELECT * FROM VEICRITERIOFISCALIZ"
            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = strSql
            conn.Open()
            cmd.Connection = conn
            dr = cmd.ExecuteReader()
            While dr.Read()
                ' A fresh ED is created for each row so every list entry is a separate object.
                ' Reusing one object would leave all entries holding the last row's values.
                ED = New criterioFiscalizacaoVeiED()
                If Not (dr("CodGddTipoAvaliacao") Is System.DBNull.Value) Then
                        ED.CodGddTipoAvaliacao = dr("CodGddTipoAvaliacao")
                    End If
                    If Not (dr("Descricao") Is System.DBNull.Value) Then
                        ED.Descricao = dr("Descricao")
                    End If
                    If Not (dr("IndHomologacaoCaf") Is System.DBNull.Value) Then
                        ED.IndHomologacaoCaf = dr("IndHomologacaoCaf")
                    End If
                    If Not (dr("NroIntCritFiscVei") Is System.DBNull.Value) Then
                        ED.NroIntCritFiscVei = dr("NroIntCritFiscVei")
                    End If
                    If Not (dr("TpSituacao") Is System.DBNull.Value) Then
                        ED.TpSituacao = dr("TpSituacao")
                    End If
                    If Not (dr("codGddNaturezaInfr") Is System.DBNull.Value) Then
                        ED.CodGddNaturezaInfr = dr("codGddNaturezaInfr")
                    End If

                listaED.Add(ED)
            End While

        Catch ex As Exception
            Throw ex
        Finally
            ' Both closes run in Finally, so the reader and connection are released even when
            ' reading fails partway through the rows.
            If Not (dr Is Nothing) Then dr.Close()
            conn.Close()
        End Try
        Return listaED
    End Function

End Class
