' Reads and writes CAFENCAMINHAMENTO rows and maps each one to an EncaminhamentoED, whose
' properties codGddTipoEncamin and nroIntObsEncamin are filled from the columns codGddTipoEncam
' and nroIntObsEncam. BuscaEncaminhamentos and ObtemProxNroInt choose their source from
' Modulo.Logado: when it is True they read through pMDB.OpenPRRecordSet, and otherwise through an
' OleDb connection built from GetStringConexao. The delete and update methods use the caller's
' connection and transaction. The list, search and insert methods open and close their own
' connection, so an insert commits on its own and a rollback of the caller's transaction does not
' undo it.
Imports System.Data.OleDb
Imports System.Reflection
Imports PRD1LibC

Public Class EncaminhamentoBD

    ''' <summary>
    ''' Lists active notices, meaning tpSituacao 1 with codGddTipoEncam 1 (the inline comment marks
    ''' 1 as aviso). The extra filter depends on the fiscalization: a TpCredenKgid213 above 0
    ''' matches by client code; otherwise a TpProfisKgid206 above 0 matches by document number and
    ''' UF. When both are 0 or less, no filter is added and every active notice in the table is
    ''' returned.
    ''' </summary>
    Public Function ListaAvisosCredenciado(ByVal fiscalizacaoED As FiscalizacaoED)

        Dim encaminhamentoED As EncaminhamentoED
        Dim listEncaminhamentoED As New List(Of EncaminhamentoED)
        Dim dr As OleDbDataReader

        Dim conn As OleDbConnection = New OleDbConnection()
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim sqlQuery As String
        Dim sqlWhere As String

        Try
            ' SQL para listar avisos do credenciado
            sqlQuery = "SELECT * FROM CAFENCAMINHAMENTO " & _
                       " WHERE tpSituacao = 1 AND codGddTipoEncam = 1"  'tpEncaminh 1 = aviso

            'Condição para listagem de acordo com a situação
            If fiscalizacaoED.TpCredenKgid213 > 0 Then
                ' OleDb binds parameters by position, not by name, so the AddWithValue calls must
                ' follow the order of the ? marks in the text; the @ names are only labels. A
                ' Nothing value is replaced by an empty string, which then matches only rows whose
                ' column holds an empty string.
                sqlQuery = sqlQuery & " AND codClienteKgid200 = ?"
                cmd.Parameters.AddWithValue("@codClienteKgid200", If(fiscalizacaoED.CodClienteKgid200, ""))
            ElseIf fiscalizacaoED.TpProfisKgid206 > 0 Then
                ' Document and UF are added in the same order as their placeholders; swapping the
                ' two AddWithValue calls would compare the document against ufDocIdentKgid205.
                sqlQuery = sqlQuery & " AND docIdentKgid205 = ?" & _
                                      " AND ufDocIdentKgid205 = ?"
                cmd.Parameters.AddWithValue("@docIdentKgid205", If(fiscalizacaoED.DocIdentKgid205, ""))
                cmd.Parameters.AddWithValue("@ufDocIdentKgid205", If(fiscalizacaoED.UfDocIdentKgid205, ""))
            End If

            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = sqlQuery
            conn.Open()
            cmd.Connection = conn

            dr = cmd.ExecuteReader
            While dr.Read


                encaminhamentoED = New EncaminhamentoED

                If Not dr("nroIntEncaminhamento") Is System.DBNull.Value Then
                    encaminhamentoED.nroIntEncaminhamento = dr("nroIntEncaminhamento")
                End If
                If Not dr("tpSituacao") Is System.DBNull.Value Then
                    encaminhamentoED.tpSituacao = dr("tpSituacao")
                End If
                If Not dr("codGddTipoEncam") Is System.DBNull.Value Then
                    encaminhamentoED.codGddTipoEncamin = dr("codGddTipoEncam")
                End If
                If Not dr("nroIntFiscalizacao") Is System.DBNull.Value Then
                    encaminhamentoED.nroIntFiscalizacao = dr("nroIntFiscalizacao")
                End If
                If Not dr("nroIntObsEncam") Is System.DBNull.Value Then
                    encaminhamentoED.nroIntObsEncamin = dr("nroIntObsEncam")
                End If

                ' A new EncaminhamentoED is created for each row so that the list entries are
                ' distinct objects; a NULL column leaves its property at the default value.
                listEncaminhamentoED.Add(encaminhamentoED)

            End While
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()
            conn.Close()
        End Try

        Return listEncaminhamentoED

    End Function
    Public Function LimpaBaseEncaminhamento(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand

        Dim sqlLimp As String

        ' Removes every row of the table inside the caller's transaction and leaves the connection
        ' open for the caller.
        sqlLimp = " DELETE  * FROM CAFENCAMINHAMENTO"


        Try
            cmd = New OleDbCommand(sqlLimp, conn, transaction)
            dr = cmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()

        End Try

        Return True

    End Function
    Public Function LimpaRegistroEncaminhamento(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand

        Dim sqlLimp As String

        ' Removes only the rows linked to one fiscalization, and returns True whether zero or many
        ' rows were deleted.
        sqlLimp = " DELETE  * FROM CAFENCAMINHAMENTO WHERE nroIntFiscalizacao = " & nroIntFiscaliz.ToString

        Try
            cmd = New OleDbCommand(sqlLimp, conn, transaction)
            dr = cmd.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()

        End Try

        Return True

    End Function

    Public Function AtualizaEncaminhamento(ByVal encaminhamentoED As EncaminhamentoED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand

        Dim sqlAtualiz As String

        Try
            ' Every column except the key is overwritten from the object, so a caller changing one
            ' field must pass an object with the others already loaded, for example from
            ' BuscaEncaminhamentos. Values are joined into the text as numbers. If no row has this
            ' nroIntEncaminhamento, the update affects nothing and the method still returns True.
            sqlAtualiz = "UPDATE CAFENCAMINHAMENTO SET tpSituacao = " & encaminhamentoED.tpSituacao & _
                         ", codGddTipoEncam = " & encaminhamentoED.codGddTipoEncamin & _
                         ", nroIntFiscalizacao = " & encaminhamentoED.nroIntFiscalizacao & _
                         ", nroIntObsEncam = " & encaminhamentoED.nroIntObsEncamin & _
                         " WHERE nroIntEncaminhamento = " & encaminhamentoED.nroIntEncaminhamento
            cmd = New OleDbCommand(sqlAtualiz, conn, transaction)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()

        End Try

        Return True


    End Function

    Public Function BuscaEncaminhamentos(ByVal nroIntFiscalizacao As Long) As List(Of EncaminhamentoED)

        Dim listEncaminhamentoED As New List(Of EncaminhamentoED)
        Dim sqlQuery As String
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As PRRecordSet = Nothing
        Dim encaminhamentoED As EncaminhamentoED
        Dim dr As OleDbDataReader

        sqlQuery = " SELECT * FROM CAFENCAMINHAMENTO WHERE nroIntFiscalizacao =  " & nroIntFiscalizacao

        ' Both branches build the same list from the same query and differ only in the reader, so
        ' any change to the column mapping has to be made in both.
        If Modulo.Logado = True Then

            Try

                rs = pMDB.OpenPRRecordSet(sqlQuery, prTipoPRRecordset.prOpenDynaset, Missing.Value, Missing.Value)

                ' The recordset is walked with EOF and MoveNext; without MoveNext the loop would
                ' never leave the first row.
                While rs.EOF = False

                    encaminhamentoED = New EncaminhamentoED

                    If Not rs.Fields("nroIntEncaminhamento").Value Is System.DBNull.Value Then
                        encaminhamentoED.nroIntEncaminhamento = rs.Fields("nroIntEncaminhamento").Value
                    End If
                    If Not rs.Fields("tpSituacao").Value Is System.DBNull.Value Then
                        encaminhamentoED.tpSituacao = rs.Fields("tpSituacao").Value
                    End If
                    If Not rs.Fields("codGddTipoEncam").Value Is System.DBNull.Value Then
                        encaminhamentoED.codGddTipoEncamin = rs.Fields("codGddTipoEncam").Value
                    End If
                    If Not rs.Fields("nroIntFiscalizacao").Value Is System.DBNull.Value Then
                        encaminhamentoED.nroIntFiscalizacao = rs.Fields("nroIntFiscalizacao").Value
                    End If
                    If Not rs.Fields("nroIntObsEncam").Value Is System.DBNull.Value Then
                        encaminhamentoED.nroIntObsEncamin = rs.Fields("nroIntObsEncam").Value
                    End If

                    listEncaminhamentoED.Add(encaminhamentoED)

                    rs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex

            Finally
                If Not rs Is Nothing Then rs.CloseRSet()

            End Try

        Else
            conn = New OleDbConnection()
            cmd = New OleDbCommand()

            Try

                conn.ConnectionString = GetStringConexao()
                cmd.CommandText = sqlQuery
                conn.Open()
                cmd.Connection = conn

                dr = cmd.ExecuteReader
                While dr.Read

                    encaminhamentoED = New EncaminhamentoED

                    If Not dr("nroIntEncaminhamento") Is System.DBNull.Value Then
                        encaminhamentoED.nroIntEncaminhamento = dr("nroIntEncaminhamento")
                    End If
                    If Not dr("tpSituacao") Is System.DBNull.Value Then
                        encaminhamentoED.tpSituacao = dr("tpSituacao")
                    End If
                    If Not dr("codGddTipoEncam") Is System.DBNull.Value Then
                        encaminhamentoED.codGddTipoEncamin = dr("codGddTipoEncam")
                    End If
                    If Not dr("nroIntFiscalizacao") Is System.DBNull.Value Then
                        encaminhamentoED.nroIntFiscalizacao = dr("nroIntFiscalizacao")
                    End If
                    If Not dr("nroIntObsEncam") Is System.DBNull.Value Then
                        encaminhamentoED.nroIntObsEncamin = dr("nroIntObsEncam")
                    End If

                    listEncaminhamentoED.Add(encaminhamentoED)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then dr.Close()
                conn.Close()
            End Try

        End If



        ' When the fiscalization has no rows, an empty list is returned, never Nothing.
        Return listEncaminhamentoED
    End Function
    Public Function IncluirEncaminhamento(ByVal encaminhamentoED As EncaminhamentoED) As Boolean

        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim sqlInsert As String

        If Modulo.Logado = True Then

        Else
            conn = New OleDbConnection()
            cmd = New OleDbCommand()

            Try
                ' The key is taken from the object as given and is not generated here; the caller
                ' provides it, for example one above the value ObtemProxNroInt returns. Each value
                ' is written inside single quotes.
                sqlInsert = "INSERT INTO CAFENCAMINHAMENTO (nroIntEncaminhamento, tpSituacao, codGddTipoEncam, nroIntFiscalizacao, nroIntObsEncam)"
                sqlInsert = sqlInsert & " VALUES('" & encaminhamentoED.nroIntEncaminhamento & "', '" & encaminhamentoED.tpSituacao & "', '" & _
                            encaminhamentoED.codGddTipoEncamin & "', '" & encaminhamentoED.nroIntFiscalizacao & "', '" & encaminhamentoED.nroIntObsEncamin & "')"

                conn.ConnectionString = GetStringConexao()
                cmd.CommandText = sqlInsert
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then dr.Close()
                conn.Close()
            End Try

        End If

        Return True

    End Function
    ''' <summary>
    ''' Returns the largest nroIntEncaminhamento in the table, or 0 when the table is empty: the
    ''' rows are sorted in descending order and only the first one is read. With keys 3, 7 and 5,
    ''' the first row holds 7, so 7 is returned rather than the next free number.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer

        Dim sqlQuery As String
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim rs As PRRecordSet = Nothing
        Dim dr As OleDbDataReader

        Dim Retorno As Integer = Nothing

        sqlQuery = " SELECT *  FROM CAFENCAMINHAMENTO" & _
                   " ORDER BY nroIntEncaminhamento DESC "

        If Modulo.Logado = True Then

            Try

                rs = pMDB.OpenPRRecordSet(sqlQuery, prTipoPRRecordset.prOpenDynaset, Missing.Value, Missing.Value)

                ' On the recordset path, RecordCount decides whether the table is empty, and the
                ' field is read from the current record, which is the first in the descending
                ' order.
                If rs.RecordCount > 0 Then
                    Retorno = rs.Fields("nroIntEncaminhamento").Value
                Else
                    Retorno = 0
                End If

            Catch ex As Exception
                Throw ex

            Finally
                If Not rs Is Nothing Then rs.CloseRSet()

            End Try

        Else
            conn = New OleDbConnection()
            cmd = New OleDbCommand()

            Try

                conn.ConnectionString = GetStringConexao()
                cmd.CommandText = sqlQuery
                conn.Open()
                cmd.Connection = conn

                dr = cmd.ExecuteReader
                If dr.Read Then
                    Retorno = dr("nroIntEncaminhamento")
                Else
                    Retorno = 0

                End If


            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then dr.Close()
                conn.Close()
            End Try

        End If

        Return Retorno

    End Function
End Class
