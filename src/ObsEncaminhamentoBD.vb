''' <summary>
''' Reads rows of the CAFObsEncaminhamento table and maps each one onto an ObsEncaminhamentoED with
''' nroIntObsEncamin, descricao and tpSituacao. Lista picks its source from Modulo.Logado: a
''' read-only PRRecordSet from pMDB() when it is set, otherwise an OleDb connection built from
''' GetStringConexao(). Consulta uses only the OleDb route and fills one object from the first
''' matching row. Both methods use the same column-to-property mapping and close their reader and
''' connection in Finally blocks, so nothing is kept between calls.
''' </summary>
Public Class ObsEncaminhamentoBD

    ''' <summary>
    ''' Returns only entries with tpSituacao = 1 on both paths. No match gives an empty list.
    ''' </summary>
    Public Function Lista() As List(Of ObsEncaminhamentoED)

        Dim RetList As New List(Of ObsEncaminhamentoED)
        Dim rSet As PRD1LibC.PRRecordSet
        ' The same SQL text serves both branches, so the table and column names must exist in both
        ' the PRRecordSet source and the OleDb source.
        Dim prSQL As String = "SELECT * FROM CAFObsEncaminhamento WHERE tpSituacao = 1"

        If Modulo.Logado Then
            Try
                ' The recordset is opened read-only and forward reading depends on the MoveNext
                ' call at the end of each pass.
                rSet = pMDB().OpenPRRecordSet(prSQL, PRD1LibC.prTipoPRRecordset.prTipoPRRecordset_Somente_Leitura)

                Do While Not rSet.EOF
                    Dim aux As New ObsEncaminhamentoED

                    ' DBNull columns are skipped and the properties keep their defaults.
                    If rSet.Fields("nroIntObsEncamin").Value IsNot DBNull.Value Then
                        ' This branch converts with CLng and CInt, while the OleDb branch assigns
                        ' the field value directly and relies on implicit conversion.
                        aux.nroIntObsEncamin = CLng(rSet.Fields("nroIntObsEncamin").Value)
                    End If
                    If rSet.Fields("descricao").Value IsNot DBNull.Value Then
                        aux.descricao = CStr(rSet.Fields("descricao").Value)
                    End If
                    If rSet.Fields("tpSituacao").Value IsNot DBNull.Value Then
                        aux.tpSituacao = CInt(rSet.Fields("tpSituacao").Value)
                    End If

                    RetList.Add(aux)
                    ' Without MoveNext the EOF test never changes and the loop never ends.
                    rSet.MoveNext()
                Loop
            Catch ex As System.Exception
                Throw ex
            Finally
                ' The Nothing check covers the case where OpenPRRecordSet throws before rSet is
                ' assigned.
                If rSet IsNot Nothing Then
                    rSet.CloseRSet()
                End If
            End Try
        Else

            Dim prodReader As OleDb.OleDbDataReader
            Dim cnReader As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                cnReader.ConnectionString = GetStringConexao()

                cmd.CommandText = prSQL

                cnReader.Open()

                ' The command must have its connection set before ExecuteReader runs, and the
                ' connection must already be open.
                cmd.Connection = cnReader

                prodReader = cmd.ExecuteReader()


                ' Read both advances and reports whether a row exists, so this loop needs no
                ' separate move call.
                Do While prodReader.Read
                    Dim aux As New ObsEncaminhamentoED

                    ' Offline, DBNull columns are skipped and the properties keep their defaults.
                    If prodReader("nroIntObsEncamin") IsNot DBNull.Value Then
                        aux.nroIntObsEncamin = prodReader("nroIntObsEncamin")
                    End If

                    If prodReader("descricao") IsNot DBNull.Value Then
                        aux.descricao = prodReader("descricao")
                    End If

                    If prodReader("tpSituacao") IsNot DBNull.Value Then
                        aux.tpSituacao = prodReader("tpSituacao")
                    End If

                    RetList.Add(aux)

                Loop
            Catch ex As System.Exception
                Throw ex
            Finally
                If prodReader IsNot Nothing Then
                    prodReader.Close()
                End If
                ' The reader is closed first, then the connection, which releases it even when no
                ' rows were read.
                cnReader.Close()
            End Try
        End If
        Return RetList

    End Function


    ''' <summary>
    ''' Always reads the local database and has no tpSituacao filter, so it also returns entries
    ''' that Lista leaves out. With no match it returns a new object with default fields, never
    ''' Nothing.
    ''' </summary>
    Public Function Consulta(ByVal nroIntObsEncamin As Integer) As ObsEncaminhamentoED
        Dim prodReader As OleDb.OleDbDataReader
        Dim cnReader As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        ' The Integer is joined into the SQL text, so an argument of 7 yields "... WHERE
        ' nroIntObsEncamin = 7".
        Dim strSQL As String = " SELECT * FROM CAFOBSENCAMINHAMENTO WHERE nroIntObsEncamin = " & nroIntObsEncamin
        Dim aux As New ObsEncaminhamentoED

        Try
            cnReader.ConnectionString = GetStringConexao()

            cmd.CommandText = strSQL

            cnReader.Open()

            cmd.Connection = cnReader

            prodReader = cmd.ExecuteReader()

            ' Only the first returned row is read; if several rows share the number, the rest are
            ' ignored.
            If prodReader.Read Then

                If prodReader("nroIntObsEncamin") IsNot DBNull.Value Then
                    aux.nroIntObsEncamin = prodReader("nroIntObsEncamin")
                End If

                If prodReader("descricao") IsNot DBNull.Value Then
                    aux.descricao = prodReader("descricao")
                End If

                If prodReader("tpSituacao") IsNot DBNull.Value Then
                    aux.tpSituacao = prodReader("tpSituacao")
                End If

            End If
        Catch ex As System.Exception
            Throw ex
        Finally
            If prodReader IsNot Nothing Then
                prodReader.Close()
            End If
            cnReader.Close()
        End Try

        Return aux

    End Function

End Class
