''' <summary>
''' Data access for the CAFEXPEDIENTE table over OleDb. The two delete methods run on a connection
''' and transaction supplied by the caller, so committing or rolling back is left to that caller.
''' The read method opens and disposes its own connection. It returns one ExpedienteED per row that
''' the CAFFISCALIZEXPEDIEN link table ties to a given inspection. Failures in every method are
''' rethrown to the caller.
''' </summary>
Public Class ExpedienteBD

    Public Function LimpaRegistroExpediente(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        ' Starts as Nothing so the Finally block can tell whether ExecuteReader ever returned a
        ' reader.
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim cmd As OleDb.OleDbCommand
        ' Removes only the rows whose nroIntFiscalizOrigem matches; the integer is concatenated
        ' straight into the SQL text.
        Dim sqlCommand As String = " DELETE  * FROM CAFEXPEDIENTE WHERE nroIntFiscalizOrigem = " & nroIntFiscaliz

        Try
            ' Binding the command to the caller's transaction is required when the connection has
            ' an open transaction, and it makes the delete part of that unit of work.
            cmd = New OleDb.OleDbCommand(sqlCommand, conn, transaction)
            ' The DELETE runs through ExecuteReader; the returned reader holds no rows and exists
            ' only so it can be closed below.
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            ' Closing the reader frees the connection for the caller's next command on the same
            ' connection.
            If Not dr Is Nothing Then dr.Close()
        End Try
        ' Returns True only when no exception occurred, whether or not any rows matched.
        Return True
    End Function

    ''' <summary>
    ''' Empties CAFEXPEDIENTE entirely within the caller's transaction, with the same reader
    ''' handling and return rule as LimpaRegistroExpediente.
    ''' </summary>
    Public Function LimpaBaseExpediente(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim cmd As OleDb.OleDbCommand
        Dim sqlCommand As String = " DELETE  * FROM CAFEXPEDIENTE"

        Try
            cmd = New OleDb.OleDbCommand(sqlCommand, conn, transaction)
            dr = cmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()
        End Try
        Return True
    End Function

    Public Function BuscaExpedientesDaFiscalizacao(ByVal nroIntFiscalizacao As Integer) As List(Of ExpedienteED)
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim cmd As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim retorno As New List(Of ExpedienteED)
        Dim sqlCommand As String

        ' The subquery picks the nroIntExpediente values linked to the inspection in
        ' CAFFISCALIZEXPEDIEN, so an inspection with no links gives an empty list.
        sqlCommand = " SELECT  * FROM CAFEXPEDIENTE WHERE nroIntExpediente IN (SELECT ef.nroIntExpediente FROM CAFFISCALIZEXPEDIEN ef WHERE ef.nroIntFiscalizacao = " & nroIntFiscalizacao & ")"

        conn = New OleDb.OleDbConnection
        cmd = New OleDb.OleDbCommand
        Try
            ' The connection string comes from GetStringConexao, and the connection is separate
            ' from any caller transaction.
            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = sqlCommand
            conn.Open()
            cmd.Connection = conn
            dr = cmd.ExecuteReader

            ' Each column is tested for DBNull before conversion, so a null column leaves that
            ' property as the new ExpedienteED set it rather than failing in CInt, CStr or CDate.
            Do While dr.Read()
                Dim reg As New ExpedienteED
                If Not dr.Item("anoNroExp") Is DBNull.Value Then reg.AnoNroExp = CInt(dr.Item("anoNroExp"))
                If Not dr.Item("codClienteKgid200") Is DBNull.Value Then reg.CodClienteKgid200 = CStr(dr.Item("codClienteKgid200"))
                If Not dr.Item("codGddSitExpediente") Is DBNull.Value Then reg.CodGddSitExpediente = CInt(dr.Item("codGddSitExpediente"))
                If Not dr.Item("codGddTpExpediente") Is DBNull.Value Then reg.CodGddTpExpediente = CInt(dr.Item("codGddTpExpediente"))
                If Not dr.Item("codGddTpProtocolo") Is DBNull.Value Then reg.CodGddTpProtocolo = CInt(dr.Item("codGddTpProtocolo"))
                If Not dr.Item("contatoDenunciante") Is DBNull.Value Then reg.ContatoDenunciante = CStr(dr.Item("contatoDenunciante"))
                If Not dr.Item("docIdentKgid205") Is DBNull.Value Then reg.DocIdentKgid205 = CStr(dr.Item("docIdentKgid205"))
                If Not dr.Item("dthCancelamento") Is DBNull.Value Then reg.DthCancelamento = CDate(dr.Item("dthCancelamento"))
                If Not dr.Item("dthDenuncia") Is DBNull.Value Then reg.DthDenuncia = CDate(dr.Item("dthDenuncia"))
                If Not dr.Item("dthDownload") Is DBNull.Value Then reg.DthDownload = CDate(dr.Item("dthDownload"))
                If Not dr.Item("dthFato") Is DBNull.Value Then reg.DthFato = CDate(dr.Item("dthFato"))
                If Not dr.Item("dthInclusao") Is DBNull.Value Then reg.DthInclusao = CDate(dr.Item("dthInclusao"))
                If Not dr.Item("dthPrevFiscalizCompl") Is DBNull.Value Then reg.DthPrevFiscalizCompl = CDate(dr.Item("dthPrevFiscalizCompl"))
                If Not dr.Item("nomeDenunciante") Is DBNull.Value Then reg.NomeDenunciante = CStr(dr.Item("nomeDenunciante"))
                If Not dr.Item("nroFolhas") Is DBNull.Value Then reg.NroFolhas = CInt(dr.Item("nroFolhas"))
                If Not dr.Item("nroIntExpediente") Is DBNull.Value Then reg.NroIntExpediente = CInt(dr.Item("nroIntExpediente"))
                If Not dr.Item("nroIntFiscalizOrigem") Is DBNull.Value Then reg.NroIntFiscalizOrigem = CInt(dr.Item("nroIntFiscalizOrigem"))
                If Not dr.Item("nroIntMeioRecDenun") Is DBNull.Value Then reg.NroIntMeioRecDenun = CInt(dr.Item("nroIntMeioRecDenun"))
                If Not dr.Item("nroIntTipoDenuncia") Is DBNull.Value Then reg.NroIntTipoDenuncia = CInt(dr.Item("nroIntTipoDenuncia"))
                ' nroProtocolo is read with CLng, so its property takes values beyond the Integer
                ' range.
                If Not dr.Item("nroProtocolo") Is DBNull.Value Then reg.NroProtocolo = CLng(dr.Item("nroProtocolo"))
                If Not dr.Item("seqNroExp") Is DBNull.Value Then reg.SeqNroExp = CInt(dr.Item("seqNroExp"))
                If Not dr.Item("sinteseExpediente") Is DBNull.Value Then reg.SinteseExpediente = CStr(dr.Item("sinteseExpediente"))
                If Not dr.Item("tpCredenKgid213") Is DBNull.Value Then reg.TpCredenKgid213 = CInt(dr.Item("tpCredenKgid213"))
                If Not dr.Item("tpProfisKgid206") Is DBNull.Value Then reg.TpProfisKgid206 = CInt(dr.Item("tpProfisKgid206"))
                If Not dr.Item("ufDocIdentKgid205") Is DBNull.Value Then reg.UfDocIdentKgid205 = CStr(dr.Item("ufDocIdentKgid205"))

                retorno.Add(reg)
            Loop
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()
            ' conn is created before the Try, so it is never Nothing here and is disposed on both
            ' success and failure.
            conn.Dispose()
        End Try
        Return retorno
    End Function

End Class
