' Reads and deletes rows of the CAFCRITERIOFISCDENUN criteria table and maps them into
' CriterioFiscDenunED objects. Consulta picks its data path by Logado(): when that returns True,
' the row comes from a PRRecordSet opened through pMDB; otherwise it comes from an OLE DB
' connection built from Modulo.GetStringConexao, which Lista always uses. The two deletion methods
' work on a connection and transaction supplied by the caller. The database column
' codGddTpAvaliacao feeds the CodGddTipoAvaliacao property.
Imports PRD1LibC
Public Class CriterioFiscDenunBD


    ''' <summary>
    ''' Fetches one criterion by number, using the same SELECT text on both branches. Columns that
    ''' hold DBNull leave the matching property at its initial value. In the OLE DB branch a missing
    ''' row returns the new, empty object rather than Nothing.
    ''' </summary>
    Public Function Consulta(ByVal nroIntCritFiscDenun As Long) As CriterioFiscDenunED
        'Montando objeto de retorno
        Dim criterio As New CriterioFiscDenunED

        'Montando Sql:
        Dim strSql As String = " SELECT * " &
                               " FROM CAFCRITERIOFISCDENUN   D " &
                               " WHERE D.nroIntCritFiscDenun = " & nroIntCritFiscDenun

        'Buscando Dados
        If Logado() Then
            Dim rs As PRRecordSet
            Try
                ' The recordset is opened read-only from pMDB using the same SQL as the OLE DB
                ' branch.
                rs = pMDB.OpenPRRecordSet(strSql, prTipoPRRecordset.prRSReadOnly)

                ' Fields are read from the recordset's current row, following the same DBNull rule
                ' and the same column-to-property mapping as the OLE DB branch below.
                If rs.Fields("codGddTpAvaliacao").Value IsNot DBNull.Value Then
                    criterio.CodGddTipoAvaliacao = rs.Fields("codGddTpAvaliacao").Value
                End If

                If rs.Fields("descricao").Value IsNot DBNull.Value Then
                    criterio.Descricao = rs.Fields("descricao").Value
                End If

                If rs.Fields("indHomologacaoCaf").Value IsNot DBNull.Value Then
                    criterio.IndHomologacaoCaf = rs.Fields("indHomologacaoCaf").Value
                End If

                If rs.Fields("nroIntCritFiscDenun").Value IsNot DBNull.Value Then
                    criterio.NroIntCritFiscDenun = rs.Fields("nroIntCritFiscDenun").Value
                End If

                If rs.Fields("tpSituacao").Value IsNot DBNull.Value Then
                    criterio.TpSituacao = CInt(rs.Fields("tpSituacao").Value)
                End If

                If rs.Fields("indRelFisc").Value IsNot DBNull.Value Then
                    criterio.indRelFisc = rs.Fields("indRelFisc").Value
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' rs is still Nothing if OpenPRRecordSet threw, so CloseRSet is called only on a
                ' recordset that was actually opened.
                If Not rs Is Nothing Then rs.CloseRSet()
            End Try
        Else
            'Buscando Dados
            Dim conexao As New System.Data.OleDb.OleDbConnection
            Dim cmd As New System.Data.OleDb.OleDbCommand
            Dim dr As System.Data.OleDb.OleDbDataReader
            Try

                conexao.ConnectionString = Modulo.GetStringConexao()
                cmd.CommandText = strSql
                conexao.Open()
                cmd.Connection = conexao
                dr = cmd.ExecuteReader()

                ' Only the first row is read, since filtering on the key should match at most one.
                If dr.Read() Then
                    If Not dr("codGddTpAvaliacao") Is DBNull.Value Then
                        criterio.CodGddTipoAvaliacao = dr("codGddTpAvaliacao")
                    End If

                    If Not dr("descricao") Is DBNull.Value Then
                        criterio.Descricao = dr("descricao")
                    End If

                    If Not dr("indHomologacaoCaf") Is DBNull.Value Then
                        criterio.IndHomologacaoCaf = dr("indHomologacaoCaf")
                    End If

                    If Not dr("nroIntCritFiscDenun") Is DBNull.Value Then
                        criterio.NroIntCritFiscDenun = dr("nroIntCritFiscDenun")
                    End If

                    If Not dr("tpSituacao") Is DBNull.Value Then
                        criterio.TpSituacao = CInt(dr("tpSituacao"))
                    End If

                    If Not dr("indRelFisc") Is DBNull.Value Then
                        criterio.indRelFisc = dr("indRelFisc")
                    End If

                End If

            Catch ex As Exception

                Throw ex

            Finally

                ' The reader is closed before the connection; dr is Nothing if opening or
                ' executing failed.
                If Not dr Is Nothing Then dr.Close()
                conexao.Close()

            End Try
        End If

        'Retornando item de retorno
        Return criterio

    End Function

    ''' <summary>
    ''' Removes all rows inside the caller's transaction and returns True unless an exception is
    ''' rethrown; an empty table also returns True.
    ''' </summary>
    Public Function LimpaBaseCriterioFiscDenun(ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim strSQL As String = " DELETE  * FROM CAFCRITERIOFISCDENUN"

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Try

            cmd = New System.Data.OleDb.OleDbCommand(strSQL, conn, transaction)
            dr = cmd.ExecuteReader()

        Catch ex As Exception

            Throw ex

        Finally

            If (Not (dr Is Nothing)) Then dr.Close()

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Uses the same join as LimpaRegistroCriterioFiscCreden, but selects nroIntCritFiscDenun. It
    ''' deletes every criterion referenced by an evaluation of an item in a group whose
    ''' nroIntFiscalizacao equals the argument, on the caller's connection and transaction.
    ''' </summary>
    Public Function LimpaRegistroCriterioFiscDenun(ByVal nroIntFiscaliz As Int32, ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim strSQL As String = " DELETE  * FROM CAFCRITERIOFISCDENUN WHERE nroIntCritFiscDenun in (" &
                                            "SELECT a.nroIntCritFiscDenun FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " &
                                            " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Try

            cmd = New System.Data.OleDb.OleDbCommand(strSQL, conn, transaction)
            dr = cmd.ExecuteReader()


        Catch ex As Exception

            Throw ex

        Finally

            ' Only the reader is closed; the caller keeps ownership of the connection and the
            ' transaction.
            If (Not (dr Is Nothing)) Then dr.Close()

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Returns one object per table row, or an empty list for an empty table. The mapping matches
    ''' Consulta's OLE DB branch, including CodGddTpAvaliacao to CodGddTipoAvaliacao, though the
    ''' column names here are written with different capitalization.
    ''' </summary>
    Public Function Lista() As List(Of CriterioFiscDenunED)

        Dim lstCriter As New List(Of CriterioFiscDenunED)

        Dim conexao As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader

        Try

            Dim strSQL = " SELECT * FROM CAFCRITERIOFISCDENUN"

            conexao.ConnectionString = Modulo.GetStringConexao()
            cmd.CommandText = strSQL
            conexao.Open()
            cmd.Connection = conexao
            dr = cmd.ExecuteReader()

            While (dr.Read())

                Dim item As New CriterioFiscDenunED

                ' Each column is copied only when not DBNull; TpSituacao alone is converted with
                ' CInt.
                If Not dr("CodGddTpAvaliacao") Is DBNull.Value Then
                    item.CodGddTipoAvaliacao = dr("CodGddTpAvaliacao")
                End If

                If Not dr("Descricao") Is DBNull.Value Then
                    item.Descricao = dr("Descricao")
                End If

                If Not dr("IndHomologacaoCaf") Is DBNull.Value Then
                    item.IndHomologacaoCaf = dr("IndHomologacaoCaf")
                End If

                If Not dr("NroIntCritFiscDenun") Is DBNull.Value Then
                    item.NroIntCritFiscDenun = dr("NroIntCritFiscDenun")
                End If

                If Not dr("TpSituacao") Is DBNull.Value Then
                    item.TpSituacao = CInt(dr("TpSituacao"))
                End If

                If Not dr("indRelFisc") Is DBNull.Value Then
                    item.indRelFisc = dr("indRelFisc")
                End If

                lstCriter.Add(item)

            End While

        Catch ex As Exception

            Throw ex

        Finally

            ' The reader is closed before the connection, whether the loop finished or threw.
            If Not dr Is Nothing Then dr.Close()
            conexao.Close()

        End Try

        Return lstCriter

    End Function
End Class
