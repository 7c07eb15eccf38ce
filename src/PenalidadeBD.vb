''' <summary>
''' Reads and deletes penalty records in CAFPENALIDADE. The three read methods choose their source
''' from Modulo.Logado. When it is true, they use a read-only PRRecordSet from pMDB(). Otherwise
''' they use an OleDb connection built from GetStringConexao, which is opened and closed within each
''' call. The two delete methods open nothing themselves: they run a DELETE on the connection and
''' transaction handed in by the caller, so committing or rolling back stays with that caller. Every
''' method rethrows failures, and the deletes return True only after the command has run.
''' </summary>
Public Class PenalidadeBD

    ''' <summary>
    ''' Returns the highest nroIntPenalidade stored, or 0 when the table is empty. The value is the
    ''' last number used, not the next one. Both branches run the same descending query and read
    ''' only its first row. With stored numbers 3, 7 and 5, the first row holds 7, so 7 is returned.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        '--------------------------------------------------------------------------------
        'Descrição: Obtém o último número interno gravado, base para o próximo número
        '           interno a ser utilizado.
        'Parametro: Nenhum
        'Retorno..: inteiro com o último número interno utilizado (0 se não houver)
        '--------------------------------------------------------------------------------
        Dim RetNroInt As Integer = 0
        Dim rSet As PRD1LibC.PRRecordSet
        Dim reader As OleDb.OleDbDataReader
        Dim cnReader As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim prSQL As String = " SELECT *  FROM CAFPENALIDADE   P  ORDER BY nroIntPenalidade DESC "

        If Modulo.Logado Then
            Try
                ' Opened read-only, and only the field of the record the recordset is positioned
                ' on after opening is read.
                rSet = pMDB().OpenPRRecordSet(prSQL, PRD1LibC.prTipoPRRecordset.prTipoPRRecordset_Somente_Leitura)

                ' A RecordCount of 0 keeps the result at 0 instead of reading a field.
                If rSet.RecordCount > 0 Then
                    RetNroInt = CInt(rSet.Fields("nroIntPenalidade").Value)
                Else
                    RetNroInt = 0
                End If

            Catch ex As System.Exception
                Throw ex
            Finally
                ' Closing in Finally releases the recordset whether or not the read threw. rSet is
                ' still Nothing when OpenPRRecordSet itself failed.
                If rSet IsNot Nothing Then rSet.CloseRSet()
            End Try
        Else
            Try
                cnReader.ConnectionString = GetStringConexao()

                cmd.CommandText = prSQL

                cnReader.Open()

                cmd.Connection = cnReader

                reader = cmd.ExecuteReader()

                ' Only the first row is read, which holds the largest number under the descending
                ' order. An empty table makes Read return False and gives 0.
                If reader.Read Then
                    RetNroInt = CInt(reader("nroIntPenalidade"))
                Else
                    RetNroInt = 0
                End If
            Catch ex As System.Exception
                Throw ex
            Finally
                If reader IsNot Nothing Then
                    reader.Close()
                End If
                cnReader.Close()
            End Try
        End If
        Return RetNroInt
    End Function

    ''' <summary>
    ''' Returns every penalty of one credenciado, mapping eleven columns into PenalidadeED. An empty
    ''' result gives an empty list, never Nothing. Both branches map the same columns. The logged-in
    ''' branch converts some values with CInt, CStr and CDbl, while the OleDb branch assigns most
    ''' values directly and leaves conversion to Visual Basic's implicit rules.
    ''' </summary>
    Public Function ListaPenalidade(ByVal nroIntDadosCredenciado As Long) As List(Of PenalidadeED)
        '-------------------------------------------------------------
        ' Função que retorna uma lista de penalidades
        '-------------------------------------------------------------

        Dim RetList As New List(Of PenalidadeED)
        Dim rSet As PRD1LibC.PRRecordSet
        ' The Long is concatenated into the SQL as text, so 12 gives WHERE nroIntDadosCreden = 12.
        Dim prSQL As String = " SELECT * FROM CAFPENALIDADE WHERE nroIntDadosCreden = " & nroIntDadosCredenciado

        If Modulo.Logado Then
            Try
                rSet = pMDB().OpenPRRecordSet(prSQL, PRD1LibC.prTipoPRRecordset.prTipoPRRecordset_Somente_Leitura)

                ' EOF is true at once when no rows match, so the loop body never runs.
                Do While Not rSet.EOF
                    Dim aux As New PenalidadeED

                    ' Each column is copied only when it is not NULL; otherwise the property keeps
                    ' the default it had after New PenalidadeED.
                    If rSet.Fields("NroIntPenalidade").Value IsNot DBNull.Value Then
                        aux.NroIntPenalidade = CInt(rSet.Fields("NroIntPenalidade").Value)
                    End If

                    If rSet.Fields("Descricao").Value IsNot DBNull.Value Then
                        aux.Descricao = CStr(rSet.Fields("Descricao").Value)
                    End If

                    If rSet.Fields("HmsTransKgid228").Value IsNot DBNull.Value Then
                        aux.HmsTransKgid228 = CStr(rSet.Fields("HmsTransKgid228").Value)
                    End If

                    If rSet.Fields("nroIntDadosCreden").Value IsNot DBNull.Value Then
                        aux.NroIntDadosCredenciados = rSet.Fields("nroIntDadosCreden").Value
                    End If

                    If rSet.Fields("SamdEncvincKgid228").Value IsNot DBNull.Value Then
                        aux.SamdEncvincKgid228 = rSet.Fields("SamdEncvincKgid228").Value
                    End If

                    If rSet.Fields("SamdImposicKgid228").Value IsNot DBNull.Value Then
                        aux.SamdImposicKgid228 = rSet.Fields("SamdImposicKgid228").Value
                    End If

                    If rSet.Fields("SamdTransKgid228").Value IsNot DBNull.Value Then
                        aux.SamdTransKgid228 = rSet.Fields("SamdTransKgid228").Value
                    End If

                    If rSet.Fields("SamdValidKgid228D").Value IsNot DBNull.Value Then
                        aux.SamdValidKgid228D = rSet.Fields("SamdValidKgid228D").Value
                    End If

                    If rSet.Fields("valorMultaKgid228d").Value IsNot DBNull.Value Then
                        ' The fine value is converted to Double explicitly, the same as in the
                        ' OleDb branch.
                        aux.ValorMultaKgid228D = CDbl(rSet.Fields("valorMultaKgid228d").Value)
                    End If

                    If rSet.Fields("textoKgid260").Value IsNot DBNull.Value Then
                        aux.TextoKgid260 = rSet.Fields("textoKgid260").Value
                    End If

                    If rSet.Fields("tpHistK528").Value IsNot DBNull.Value Then
                        aux.TpHistK528 = rSet.Fields("tpHistK528").Value
                    End If


                    RetList.Add(aux)

                    ' Advancing the recordset is what eventually makes EOF true. Without it, the
                    ' loop would keep reading the same record.
                    rSet.MoveNext()
                Loop
            Catch ex As System.Exception
                Throw ex
            Finally
                If rSet IsNot Nothing Then rSet.CloseRSet()
            End Try
        Else
            Dim prodReader As OleDb.OleDbDataReader
            Dim cnReader As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand

            Try
                cnReader.ConnectionString = GetStringConexao()

                cmd.CommandText = prSQL

                cnReader.Open()

                cmd.Connection = cnReader

                prodReader = cmd.ExecuteReader()

                ' Read both moves to the next row and ends the loop when the rows run out, so no
                ' separate advance is needed here.
                Do While prodReader.Read
                    Dim aux As New PenalidadeED

                    If prodReader("NroIntPenalidade") IsNot DBNull.Value Then
                        aux.NroIntPenalidade = prodReader("NroIntPenalidade")
                    End If

                    If prodReader("Descricao") IsNot DBNull.Value Then
                        aux.Descricao = prodReader("Descricao")
                    End If

                    If prodReader("HmsTransKgid228") IsNot DBNull.Value Then
                        aux.HmsTransKgid228 = prodReader("HmsTransKgid228")
                    End If

                    If prodReader("nroIntDadosCreden") IsNot DBNull.Value Then
                        aux.NroIntDadosCredenciados = prodReader("nroIntDadosCreden")
                    End If

                    If prodReader("SamdEncvincKgid228") IsNot DBNull.Value Then
                        aux.SamdEncvincKgid228 = prodReader("SamdEncvincKgid228")
                    End If

                    If prodReader("SamdImposicKgid228") IsNot DBNull.Value Then
                        aux.SamdImposicKgid228 = prodReader("SamdImposicKgid228")
                    End If

                    If prodReader("SamdTransKgid228") IsNot DBNull.Value Then
                        aux.SamdTransKgid228 = prodReader("SamdTransKgid228")
                    End If

                    If prodReader("SamdValidKgid228D") IsNot DBNull.Value Then
                        aux.SamdValidKgid228D = prodReader("SamdValidKgid228D")
                    End If

                    If prodReader("valorMultaKgid228d") IsNot DBNull.Value Then
                        aux.ValorMultaKgid228D = CDbl(prodReader("valorMultaKgid228d"))
                    End If

                    If prodReader("textoKgid260") IsNot DBNull.Value Then
                        aux.TextoKgid260 = prodReader("textoKgid260")
                    End If

                    If prodReader("tpHistK528") IsNot DBNull.Value Then
                        aux.TpHistK528 = prodReader("tpHistK528")
                    End If


                    RetList.Add(aux)

                Loop
            Catch ex As System.Exception
                Throw ex
            Finally
                If prodReader IsNot Nothing Then
                    prodReader.Close()
                End If
                cnReader.Close()
            End Try
        End If
        Return RetList
    End Function

    ''' <summary>
    ''' Returns the nroIntPenalidade of a penalty belonging to the given credenciado, or 0 when it
    ''' has none, so a nonzero result means one exists. The query has no ORDER BY, so when the
    ''' credenciado has several penalties, which number comes back is not fixed.
    ''' </summary>
    Public Function ConsultaCredenciadoExistente(ByVal nroIntDadosCreden As Integer) As Integer
        '--------------------------------------------------------------------------
        ' Função que retorna o nro interno da Penalidade para o credenciado informado
        '--------------------------------------------------------------------------
        Dim RetNroInt As Integer = 0
        Dim rSet As PRD1LibC.PRRecordSet
        Dim reader As OleDb.OleDbDataReader
        Dim cnReader As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim prSQL As String = " SELECT *  FROM CAFPENALIDADE   P  WHERE P.nroIntDadosCreden = " & nroIntDadosCreden

        If Modulo.Logado Then
            Try
                rSet = pMDB().OpenPRRecordSet(prSQL, PRD1LibC.prTipoPRRecordset.prTipoPRRecordset_Somente_Leitura)

                If rSet.RecordCount > 0 Then
                    RetNroInt = CInt(rSet.Fields("nroIntPenalidade").Value)
                Else
                    RetNroInt = 0
                End If

            Catch ex As System.Exception
                Throw ex
            Finally
                If rSet IsNot Nothing Then rSet.CloseRSet()
            End Try
        Else
            Try
                cnReader.ConnectionString = GetStringConexao()

                cmd.CommandText = prSQL

                cnReader.Open()

                cmd.Connection = cnReader

                reader = cmd.ExecuteReader()

                If reader.Read Then
                    RetNroInt = CInt(reader("nroIntPenalidade"))
                Else
                    RetNroInt = 0
                End If
            Catch ex As System.Exception
                Throw ex
            Finally
                If reader IsNot Nothing Then
                    reader.Close()
                End If
                cnReader.Close()
            End Try
        End If
        Return RetNroInt
    End Function


    ''' <summary>
    ''' Deletes every row of cafpenalidade on the caller's connection and within the caller's
    ''' transaction. The deletion is therefore committed or rolled back together with the rest of
    ''' that transaction. Returns True once the command has run; any failure reaches the caller as
    ''' an exception, never as False.
    ''' </summary>
    Function LimpaBasePenalidade(ByVal conn As OleDb.OleDbConnection, _
                                   ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim readerEnvio As OleDb.OleDbDataReader
        Dim cmdEnvio As OleDb.OleDbCommand
        Dim prSQL As String

        ' DELETE * FROM is the Jet/Access SQL form of a delete statement.
        prSQL = " DELETE  * FROM cafpenalidade"

        Try
            cmdEnvio = New OleDb.OleDbCommand(prSQL, conn, transaction)
            ' The statement is executed through ExecuteReader, and the returned reader is closed
            ' in Finally so the caller's connection has no open reader left for its next command.
            readerEnvio = cmdEnvio.ExecuteReader
        Catch ex As System.Exception
            Throw ex
        Finally

            If readerEnvio IsNot Nothing Then
                readerEnvio.Close()
            End If
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Deletes only the penalties whose credenciado belongs to the given fiscalização, finding
    ''' those credenciados through CAFDADOSCREDENCIADO in a subquery. For fiscalização 9, it removes
    ''' every cafpenalidade row whose nroIntDadosCreden appears among the CAFDADOSCREDENCIADO rows
    ''' with nroIntFiscalizacao = 9. Like LimpaBasePenalidade, it works inside the caller's
    ''' connection and transaction and either returns True or throws.
    ''' </summary>
    Function LimpaRegistroPenalidade(ByVal nroIntFiscaliz As Integer, _
                                     ByVal conn As OleDb.OleDbConnection, _
                                     ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim readerEnvio As OleDb.OleDbDataReader
        Dim cmdEnvio As OleDb.OleDbCommand
        Dim prSQL As String

        prSQL = " DELETE  * FROM cafpenalidade WHERE nroIntDadosCreden in (SELECT nroIntDadosCreden FROM CAFDADOSCREDENCIADO WHERE nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Try
            cmdEnvio = New OleDb.OleDbCommand(prSQL, conn, transaction)
            readerEnvio = cmdEnvio.ExecuteReader
        Catch ex As System.Exception
            Throw ex
        Finally

            ' readerEnvio is Nothing when building or executing the command failed, so it is
            ' checked before being closed.
            If readerEnvio IsNot Nothing Then
                readerEnvio.Close()
            End If
        End Try
        Return True
    End Function

End Class
