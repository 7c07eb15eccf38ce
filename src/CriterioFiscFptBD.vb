' Reads and deletes rows of table CAFCRITERIOFISCFPT through OleDb, mapping each row onto a
' CriterioFiscFptED. The two reading methods open and close their own connection from
' GetStringConexao, while the two delete methods run on a connection and transaction supplied by
' the caller, who must have opened them and decides on commit or rollback. Every method rethrows
' any exception after closing its reader.
Imports System.Data.OleDb

Public Class CriterioFiscFptBD

    Public Function Consulta(ByVal nroIntCritFiscFpt As Long) As CriterioFiscFptED

        Dim sel As String

        Dim conex As OleDbConnection
        Dim Comando As OleDbCommand
        Dim dr As OleDbDataReader

        Dim ed As New CriterioFiscFptED


        ' The key is a Long joined straight into the SQL, so it needs no quoting; for 42 the
        ' filter reads nroIntCritFiscFPT = 42.
        sel = " SELECT *  " & _
              " FROM CAFCRITERIOFISCFPT " & _
              "WHERE nroIntCritFiscFPT = " & nroIntCritFiscFpt

        conex = New OleDbConnection
        Comando = New OleDbCommand

        Try

            conex.ConnectionString = GetStringConexao()
            Comando.CommandText = sel

            conex.Open()
            Comando.Connection = conex

            dr = Comando.ExecuteReader()

            ' Only the first matching row is read; when none exists the caller gets a new
            ' CriterioFiscFptED with default property values rather than Nothing.
            If dr.Read() Then

                ' A property is set only when its column is not DBNull, so null columns leave that
                ' property at its default.
                If Not dr("codGddTpAvaliacao") Is DBNull.Value Then ed.CodGddTipoAvaliacao = dr("codGddTpAvaliacao")
                If Not dr("descricao") Is DBNull.Value Then ed.Descricao = dr("descricao")
                If Not dr("indHomologacaoCaf") Is DBNull.Value Then ed.IndHomologacaoCaf = dr("indHomologacaoCaf")
                If Not dr("nroIntCritFiscFPT") Is DBNull.Value Then ed.NroIntCritFiscFpt = dr("nroIntCritFiscFPT")
                If Not dr("tpSituacao") Is DBNull.Value Then ed.TpSituacao = dr("tpSituacao")
                If Not dr("codGddNaturezaInfr") Is DBNull.Value Then ed.CodGddNaturezaInfr = dr("codGddNaturezaInfr")

            End If

        Catch ex As Exception
            Throw ex
        Finally
            'fecha conexao com o banco
            If Not dr Is Nothing Then
                dr.Close()
            End If
            conex.Close()
        End Try
        Return ed

    End Function

    ''' <summary>
    ''' Deletes every row of the table and returns True whenever no exception occurs; the connection
    ''' is neither opened nor closed here.
    ''' </summary>
    Public Function LimpaBaseCriterioFiscFpt(conn As OleDb.OleDbConnection, transaction As OleDb.OleDbTransaction) As Boolean

        Dim del As String


        Dim Comando As OleDbCommand
        Dim dr As OleDbDataReader


        ' DELETE * is Jet/Access syntax.
        del = " DELETE  * " & _
              "FROM CAFCRITERIOFISCFPT"

        Try
            Comando = New OleDbCommand(del, conn, transaction)

            dr = Comando.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Deletes the criteria referenced by evaluations of one inspection, following CAFAVALIACAO to
    ''' CAFITEMFISCALIZADO to CAFGRUPOFISCALIZADO by their keys.
    ''' </summary>
    Public Function LimpaRegistroCriterioFiscFpt(nroIntFiscaliz As Integer, conn As OleDb.OleDbConnection, transaction As OleDb.OleDbTransaction) As Boolean

        Dim del As String


        Dim Comando As OleDbCommand
        Dim dr As OleDbDataReader


        ' The subquery reads CAFAVALIACAO, so this must run while those evaluation rows still
        ' exist; if they are deleted first, nothing matches and the criteria stay.
        del = " DELETE  * " & _
              "FROM CAFCRITERIOFISCFPT WHERE " & _
              "nroIntCritFiscFPT in " & _
              "(SELECT a.nroIntCritFiscFPT " & _
              "FROM CAFAVALIACAO a, " & _
              "CAFITEMFISCALIZADO if, " & _
              "CAFGRUPOFISCALIZADO gf  " & _
              "WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz " & _
              "AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " & _
              "AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try
            Comando = New OleDbCommand(del, conn, transaction)

            dr = Comando.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If
        End Try
        Return True
    End Function

    Public Function Lista() As List(Of CriterioFiscFptED)

        Dim sel As String

        Dim conex As OleDbConnection
        Dim Comando As OleDbCommand
        Dim dr As OleDbDataReader
        Dim ed As CriterioFiscFptED

        Dim listaED As New List(Of CriterioFiscFptED)

        conex = New OleDbConnection
        Comando = New OleDbCommand

        Try
            sel = " SELECT * " & _
                  "FROM CAFCRITERIOFISCFPT"

            conex.ConnectionString = GetStringConexao()
            Comando.CommandText = sel

            conex.Open()
            Comando.Connection = conex

            dr = Comando.ExecuteReader()

            While dr.Read()

                ' A new object per row keeps each list entry distinct; reusing one would fill the
                ' list with the last row.
                ed = New CriterioFiscFptED

                If Not dr("codGddTpAvaliacao") Is DBNull.Value Then ed.CodGddTipoAvaliacao = dr("codGddTpAvaliacao")
                If Not dr("Descricao") Is DBNull.Value Then ed.Descricao = dr("Descricao")
                If Not dr("IndHomologacaoCaf") Is DBNull.Value Then ed.IndHomologacaoCaf = dr("IndHomologacaoCaf")
                If Not dr("NroIntCritFiscFpt") Is DBNull.Value Then ed.NroIntCritFiscFpt = dr("NroIntCritFiscFpt")
                If Not dr("TpSituacao") Is DBNull.Value Then ed.TpSituacao = dr("TpSituacao")
                If Not dr("codGddNaturezaInfr") Is DBNull.Value Then ed.CodGddNaturezaInfr = dr("codGddNaturezaInfr")


                listaED.Add(ed)
            End While
        Catch ex As Exception
            Throw ex
        Finally
            'fecha conexao com o banco
            If Not dr Is Nothing Then
                dr.Close()
            End If
            conex.Close()
        End Try
        ' An empty table yields an empty list, never Nothing.
        Return listaED
    End Function

End Class
