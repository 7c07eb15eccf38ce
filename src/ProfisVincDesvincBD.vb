' Reads and writes the professional link rows of CAFPROFISVINCDESVINC, joining them to
' CAFDADOSCREDENCIADO so they can be picked out by a fiscalização number. Each query method builds
' its SQL text and then asks Logado() which path to take. When Logado() is true, the query runs
' through pMDB.OpenPRRecordSet and a PRRecordSet is walked. Otherwise a new OleDbConnection is
' opened with GetStringConexao() and an OleDbDataReader is walked, and both paths fill the same
' ProfisVincDesvincED objects or numbers. The three write methods skip that choice and run on a
' connection and transaction supplied by the caller, who opens, commits or rolls back, and closes
' them.
Imports PRD1LibC
Imports System.Data.OleDb

''' <summary>
''' Keeps no state of its own: every call builds its own command text and releases, in a Finally
''' block, whatever recordset, reader or connection it opened.
''' </summary>
Public Class ProfisVincDesvincBD

    ''' <summary>
    ''' Returns one ProfisVincDesvincED for each CAFPROFISVINCDESVINC row with dthEncerram equal to
    ''' zero whose credenciado record belongs to the given fiscalização; a number with no such rows
    ''' gives an empty list, not Nothing.
    ''' </summary>
    Function BuscaProfissionaisVinculados(ByVal nroIntFiscalizacao As Long) As List(Of ProfisVincDesvincED)
        Dim profisVincDesvincEDList As New List(Of ProfisVincDesvincED)
        Dim comando As String

        'Select armazenados no banco de dados com conexão OLEDB
        comando = " SELECT P.nomeProfis, P.docIdentProfis, P.ufDocIdentProfis, P.txtFuncao, " & _
                  " P.dthEncerram, P.dthValidade, P.dthContrat, P.nroCnh, P.dthValidade, P.tpCateg2R, P.tpCateg4R , " & _
                  " P.dthVenctoGad, P.tpProfisKgid206, P.indResponsavel" & _
                  " FROM CAFPROFISVINCDESVINC P, CAFDADOSCREDENCIADO D " & _
                  " WHERE P.dthEncerram = 0 " & _
                  " AND P.nroIntDadosCreden = D.nroIntDadosCreden " & _
                  " AND D.nroIntFiscalizacao = " & nroIntFiscalizacao

        ' Logado() picks the data path, and both branches map the same columns, so a new column
        ' has to be added to the SELECT and to both loops.
        If Logado() Then
            'Conexão ODBC
            Dim vRs As PRRecordSet
            Try
                ' After opening, the recordset sits on its first row; if EOF is already true there
                ' are no rows and the list stays empty.
                vRs = pMDB.OpenPRRecordSet(comando)
                Do While (Not vRs.EOF)
                    ' A new object is created for each row so that the entries in the list never
                    ' share fields.
                    Dim profisVincDesvinc As New ProfisVincDesvincED()

                    ' Each field is copied only when it is not DBNull, so a null column leaves
                    ' that property as the new object had it instead of failing the conversion.
                    If (vRs.Fields("nomeProfis").Value IsNot DBNull.Value) Then profisVincDesvinc.NomeProfis = vRs.Fields("nomeProfis").Value
                    If (vRs.Fields("docIdentProfis").Value IsNot DBNull.Value) Then profisVincDesvinc.DocIdentProfis = vRs.Fields("docIdentProfis").Value
                    If (vRs.Fields("UfDocIdentProfis").Value IsNot DBNull.Value) Then profisVincDesvinc.UfDocIdentProfis = vRs.Fields("UfDocIdentProfis").Value
                    If (vRs.Fields("txtFuncao").Value IsNot DBNull.Value) Then profisVincDesvinc.TxtFuncao = vRs.Fields("txtFuncao").Value
                    If (vRs.Fields("dthEncerram").Value IsNot DBNull.Value) Then profisVincDesvinc.DthEncerram = vRs.Fields("dthEncerram").Value
                    If (vRs.Fields("dthContrat").Value IsNot DBNull.Value) Then profisVincDesvinc.DthContrat = vRs.Fields("dthContrat").Value
                    If (vRs.Fields("nroCnh").Value IsNot DBNull.Value) Then profisVincDesvinc.NroCnh = vRs.Fields("nroCnh").Value
                    If (vRs.Fields("dthValidade").Value IsNot DBNull.Value) Then profisVincDesvinc.DthValidadeCnh = vRs.Fields("dthValidade").Value
                    ' Categoria is built from two columns: tpCateg2R first, then tpCateg4R
                    ' appended after a space, so "A" and "D" give "A D".
                    If (vRs.Fields("tpCateg2R").Value IsNot DBNull.Value) Then profisVincDesvinc.Categoria = vRs.Fields("tpCateg2R").Value
                    If (vRs.Fields("tpCateg4R").Value IsNot DBNull.Value) Then profisVincDesvinc.Categoria = profisVincDesvinc.Categoria & " " & vRs.Fields("tpCateg4R").Value
                    ' These raw copies have no null check because DBNull.ToString() returns an
                    ' empty string, so a missing category becomes "" rather than raising an error.
                    profisVincDesvinc.TpCateg2R = vRs.Fields("tpCateg2R").Value.ToString()
                    profisVincDesvinc.TpCateg4R = vRs.Fields("tpCateg4R").Value.ToString()
                    If (vRs.Fields("dthVenctoGad").Value IsNot DBNull.Value) Then profisVincDesvinc.DthVenctoGad = vRs.Fields("dthVenctoGad").Value
                    If (vRs.Fields("tpProfisKgid206").Value IsNot DBNull.Value) Then profisVincDesvinc.TpProfisKgid206 = vRs.Fields("tpProfisKgid206").Value
                    If (vRs.Fields("indResponsavel").Value IsNot DBNull.Value) Then profisVincDesvinc.indResponsavel = vRs.Fields("indResponsavel").Value


                    profisVincDesvincEDList.Add(profisVincDesvinc)
                    ' MoveNext must stay at the end of the loop body; without it EOF never becomes
                    ' true and the loop never ends.
                    vRs.MoveNext()
                Loop
            Catch ex As Exception
                ' Any failure, whether in opening or in a conversion, goes on to the caller, and
                ' the Finally block still closes the recordset first.
                Throw ex
            Finally
                'Fecha o RecordSet 
                If Not vRs Is Nothing Then vRs.CloseRSet()
            End Try
        Else
            'PRConnection
            'Instancia a conexão
            Dim conex As New OleDbConnection()
            Dim comand As New OleDbCommand
            Dim reader As OleDbDataReader
            Try
                'Define a string de conexão
                conex.ConnectionString = GetStringConexao()
                ' The command text is set before the connection opens and the connection is
                ' attached afterwards; ExecuteReader only needs both to be in place when it runs.
                comand.CommandText = comando
                'Abre a conexão
                conex.Open()
                comand.Connection = conex

                reader = comand.ExecuteReader()

                ' Read() advances before each row, so the first call moves onto the first row, and
                ' False on that first call means the result is empty.
                Do While (reader.Read())
                    Dim profisVincDesvinc As New ProfisVincDesvincED()

                    ' In this branch the values are assigned straight from the reader, and only
                    ' indResponsavel is compared with DBNull before assignment.
                    profisVincDesvinc.NomeProfis = reader("nomeProfis")
                    profisVincDesvinc.DocIdentProfis = reader("docIdentProfis")
                    ' OleDbDataReader falls back to a case-insensitive name match, so
                    ' "UfDocIdentProfis" finds the column selected as ufDocIdentProfis.
                    profisVincDesvinc.UfDocIdentProfis = reader("UfDocIdentProfis")
                    profisVincDesvinc.TxtFuncao = reader("txtFuncao")
                    profisVincDesvinc.DthEncerram = reader("dthEncerram")
                    profisVincDesvinc.DthContrat = reader("dthContrat")
                    profisVincDesvinc.NroCnh = reader("nroCnh")
                    profisVincDesvinc.DthValidadeCnh = reader("dthValidade")
                    ' Categoria joins the two category columns with a space, so "B" and "E" give
                    ' "B E", the same text the recordset branch builds.
                    profisVincDesvinc.Categoria = reader("tpCateg2R") & " " & reader("tpCateg4R")
                    profisVincDesvinc.TpCateg2R = reader("tpCateg2R").ToString()
                    profisVincDesvinc.TpCateg4R = reader("tpCateg4R").ToString()
                    profisVincDesvinc.DthVenctoGad = reader("dthVenctoGad")
                    profisVincDesvinc.TpProfisKgid206 = reader("tpProfisKgid206")
                    If (reader("indResponsavel") IsNot DBNull.Value) Then profisVincDesvinc.indResponsavel = reader("indResponsavel")

                    profisVincDesvincEDList.Add(profisVincDesvinc)
                Loop
            Catch ex As Exception
                Throw ex
            Finally
                'fecha o dataReader
                If (Not reader Is Nothing) Then reader.Close()
                'Fecha a conexao
                conex.Close()
            End Try
        End If

        ' Both branches fill the same list, and it is returned even when it is empty.
        Return profisVincDesvincEDList
    End Function

    ''' <summary>
    ''' Lists only the key, name and function of active professionals (dthEncerram zero) for a
    ''' fiscalização, narrowed by credential type to the professional type codes that fit that type.
    ''' </summary>
    Function ListaResponsaveis(ByVal nroIntFiscalizacao As Long,
                               ByVal tpCredenKgid213 As Integer) As List(Of ProfisVincDesvincED)
        Dim profisVincDesvincEDList As New List(Of ProfisVincDesvincED)
        Dim comando As String

        'Select armazenados no banco de dados com conexão OLEDB
        comando = " SELECT P.nroIntProfisVincDesv, P.nomeProfis, P.txtFuncao " & _
                  " FROM CAFPROFISVINCDESVINC P , CAFDADOSCREDENCIADO D " & _
                  " WHERE P.dthEncerram = 0 " & _
                  " AND P.nroIntDadosCreden = D.nroIntDadosCreden " & _
                  " AND D.nroIntFiscalizacao = " & nroIntFiscalizacao

        ' Each known credential type appends a filter on tpProfisKgid206 listing the codes it
        ' accepts. A tpCredenKgid213 that matches no case adds nothing, so every active
        ' professional of the fiscalização is returned. For example, eCRD adds only code 21, so a
        ' professional with code 19 is left out.
        Select Case tpCredenKgid213
            Case Geral.TPCreden.eCFC
                ' The appended clauses start with AND because the base WHERE already has
                ' conditions, and the OR lists are in parentheses so the whole list stays inside
                ' that AND.
                comando &= " AND (tpProfisKgid206 = 5 OR tpProfisKgid206 = 26 OR tpProfisKgid206 = 27 OR tpProfisKgid206 = 6)"
            Case Geral.TPCreden.eCRVA
                comando &= " AND (tpProfisKgid206 = 19 OR tpProfisKgid206 = 20)"
            Case Geral.TPCreden.eCRD
                comando &= " AND tpProfisKgid206 = 21"
            Case Geral.TPCreden.eFPT
                comando &= " AND (tpProfisKgid206 = 46 OR tpProfisKgid206 = 48)"
        End Select

        If Logado() Then
            'Conexão ODBC
            Dim vRs As PRRecordSet
            Try
                vRs = pMDB.OpenPRRecordSet(comando)
                Do While (Not vRs.EOF)
                    Dim profisVincDesvinc As New ProfisVincDesvincED()

                    ' These three fields are assigned without DBNull checks, so each of these
                    ' columns must hold a value on every selected row.
                    profisVincDesvinc.NroIntProfisVincDesvinc = vRs.Fields("nroIntProfisVincDesv").Value
                    profisVincDesvinc.NomeProfis = vRs.Fields("nomeProfis").Value
                    profisVincDesvinc.TxtFuncao = vRs.Fields("txtFuncao").Value

                    profisVincDesvincEDList.Add(profisVincDesvinc)
                    vRs.MoveNext()
                Loop
            Catch ex As Exception
                Throw ex
            Finally
                'Fecha o RecordSet 
                If Not vRs Is Nothing Then vRs.CloseRSet()
            End Try
        Else
            'PRConnection
            'Instancia a conexão
            Dim conex As New OleDbConnection()
            Dim comand As New OleDbCommand
            Dim reader As OleDbDataReader
            Try
                'Define a string de conexão
                conex.ConnectionString = GetStringConexao()
                comand.CommandText = comando
                'Abre a conexão
                conex.Open()
                comand.Connection = conex

                reader = comand.ExecuteReader()

                Do While (reader.Read())
                    Dim profisVincDesvinc As New ProfisVincDesvincED()

                    ' The reader copies the same three columns as the recordset branch;
                    ' nroIntProfisVincDesv is the row key, the same value
                    ' AtualizarProfissionalResponsavel matches on.
                    profisVincDesvinc.NroIntProfisVincDesvinc = reader("nroIntProfisVincDesv")
                    profisVincDesvinc.NomeProfis = reader("nomeProfis")
                    profisVincDesvinc.TxtFuncao = reader("txtFuncao")

                    profisVincDesvincEDList.Add(profisVincDesvinc)
                Loop
            Catch ex As Exception
                Throw ex
            Finally
                'fecha o dataReader
                If (Not reader Is Nothing) Then reader.Close()
                'Fecha a conexao
                conex.Close()
            End Try
        End If

        Return profisVincDesvincEDList
    End Function

    ''' <summary>
    ''' Uses the same columns and mapping as BuscaProfissionaisVinculados but filters on dthEncerram
    ''' &gt; 0, so a row with a zero or positive dthEncerram appears in exactly one of the two
    ''' lists.
    ''' </summary>
    Function BuscaProfissionaisDesvinculados(ByVal nroIntFiscalizacao As Long) As List(Of ProfisVincDesvincED)
        Dim profisVincDesvincEDList As New List(Of ProfisVincDesvincED)
        Dim comando As String

        'Select armazenados no banco de dados com conexão OLEDB
        comando = " SELECT P.nomeProfis, P.docIdentProfis, P.ufDocIdentProfis, P.txtFuncao, " & _
                  " P.dthEncerram, P.dthValidade, P.dthContrat, P.nroCnh, P.dthValidade, P.tpCateg2R, P.tpCateg4R , " & _
                  " P.dthVenctoGad, P.tpProfisKgid206, P.indResponsavel" & _
                  " FROM CAFPROFISVINCDESVINC P , CAFDADOSCREDENCIADO D " & _
                  " WHERE P.dthEncerram > 0 " & _
                  " AND P.nroIntDadosCreden = D.nroIntDadosCreden " & _
                  " AND D.nroIntFiscalizacao = " & nroIntFiscalizacao

        If Logado() Then
            'Conexão ODBC
            Dim vRs As PRRecordSet
            Try
                vRs = pMDB.OpenPRRecordSet(comando)
                Do While (Not vRs.EOF)
                    Dim profisVincDesvinc As New ProfisVincDesvincED()

                    If (vRs.Fields("nomeProfis").Value IsNot DBNull.Value) Then profisVincDesvinc.NomeProfis = vRs.Fields("nomeProfis").Value
                    If (vRs.Fields("docIdentProfis").Value IsNot DBNull.Value) Then profisVincDesvinc.DocIdentProfis = vRs.Fields("docIdentProfis").Value
                    If (vRs.Fields("UfDocIdentProfis").Value IsNot DBNull.Value) Then profisVincDesvinc.UfDocIdentProfis = vRs.Fields("UfDocIdentProfis").Value
                    If (vRs.Fields("txtFuncao").Value IsNot DBNull.Value) Then profisVincDesvinc.TxtFuncao = vRs.Fields("txtFuncao").Value
                    If (vRs.Fields("dthEncerram").Value IsNot DBNull.Value) Then profisVincDesvinc.DthEncerram = vRs.Fields("dthEncerram").Value
                    If (vRs.Fields("dthContrat").Value IsNot DBNull.Value) Then profisVincDesvinc.DthContrat = vRs.Fields("dthContrat").Value
                    If (vRs.Fields("nroCnh").Value IsNot DBNull.Value) Then profisVincDesvinc.NroCnh = vRs.Fields("nroCnh").Value
                    If (vRs.Fields("dthValidade").Value IsNot DBNull.Value) Then profisVincDesvinc.DthValidadeCnh = vRs.Fields("dthValidade").Value
                    If (vRs.Fields("tpCateg2R").Value IsNot DBNull.Value) Then profisVincDesvinc.Categoria = vRs.Fields("tpCateg2R").Value
                    If (vRs.Fields("tpCateg4R").Value IsNot DBNull.Value) Then profisVincDesvinc.Categoria = profisVincDesvinc.Categoria & " " & vRs.Fields("tpCateg4R").Value
                    profisVincDesvinc.TpCateg2R = vRs.Fields("tpCateg2R").Value.ToString()
                    profisVincDesvinc.TpCateg4R = vRs.Fields("tpCateg4R").Value.ToString()
                    If (vRs.Fields("dthVenctoGad").Value IsNot DBNull.Value) Then profisVincDesvinc.DthVenctoGad = vRs.Fields("dthVenctoGad").Value
                    If (vRs.Fields("tpProfisKgid206").Value IsNot DBNull.Value) Then profisVincDesvinc.TpProfisKgid206 = vRs.Fields("tpProfisKgid206").Value
                    If (vRs.Fields("indResponsavel").Value IsNot DBNull.Value) Then profisVincDesvinc.indResponsavel = vRs.Fields("indResponsavel").Value


                    profisVincDesvincEDList.Add(profisVincDesvinc)
                    vRs.MoveNext()
                Loop
            Catch ex As Exception
                Throw ex
            Finally
                'Fecha o RecordSet 
                If Not vRs Is Nothing Then vRs.CloseRSet()
            End Try
        Else
            'PRConnection
            'Instancia a conexão
            Dim conex As New OleDbConnection()
            Dim comand As New OleDbCommand
            Dim reader As OleDbDataReader
            Try
                'Define a string de conexão
                conex.ConnectionString = GetStringConexao()
                comand.CommandText = comando
                'Abre a conexão
                conex.Open()
                comand.Connection = conex

                reader = comand.ExecuteReader()

                Do While (reader.Read())
                    Dim profisVincDesvinc As New ProfisVincDesvincED()

                    ' Here every field except the two category strings is checked against DBNull
                    ' before assignment, as in the recordset branch above.
                    If (reader("nomeProfis") IsNot DBNull.Value) Then profisVincDesvinc.NomeProfis = reader("nomeProfis")
                    If (reader("docIdentProfis") IsNot DBNull.Value) Then profisVincDesvinc.DocIdentProfis = reader("docIdentProfis")
                    If (reader("UfDocIdentProfis") IsNot DBNull.Value) Then profisVincDesvinc.UfDocIdentProfis = reader("UfDocIdentProfis")
                    If (reader("txtFuncao") IsNot DBNull.Value) Then profisVincDesvinc.TxtFuncao = reader("txtFuncao")
                    If (reader("dthEncerram") IsNot DBNull.Value) Then profisVincDesvinc.DthEncerram = reader("dthEncerram")
                    If (reader("dthContrat") IsNot DBNull.Value) Then profisVincDesvinc.DthContrat = reader("dthContrat")
                    If (reader("nroCnh") IsNot DBNull.Value) Then profisVincDesvinc.NroCnh = reader("nroCnh")
                    If (reader("dthValidade") IsNot DBNull.Value) Then profisVincDesvinc.DthValidadeCnh = reader("dthValidade")
                    ' Categoria is the two category values joined by a space, so "B" and "E" again
                    ' give "B E".
                    profisVincDesvinc.Categoria = reader("tpCateg2R") & " " & reader("tpCateg4R")
                    profisVincDesvinc.TpCateg2R = reader("tpCateg2R").ToString()
                    profisVincDesvinc.TpCateg4R = reader("tpCateg4R").ToString()
                    If (reader("dthVenctoGad") IsNot DBNull.Value) Then profisVincDesvinc.DthVenctoGad = reader("dthVenctoGad")
                    If (reader("tpProfisKgid206") IsNot DBNull.Value) Then profisVincDesvinc.TpProfisKgid206 = reader("tpProfisKgid206")
                    If (reader("indResponsavel") IsNot DBNull.Value) Then profisVincDesvinc.indResponsavel = reader("indResponsavel")

                    profisVincDesvincEDList.Add(profisVincDesvinc)
                Loop
            Catch ex As Exception
                Throw ex
            Finally
                'fecha o dataReader
                If (Not reader Is Nothing) Then reader.Close()
                'Fecha a conexao
                conex.Close()
            End Try
        End If

        Return profisVincDesvincEDList
    End Function

    ''' <summary>
    ''' Returns the largest nroIntProfisVincDesv in the whole table, or 0 when the table is empty.
    ''' It reads every row sorted in descending order and keeps only the first. For example, keys 3,
    ''' 7 and 5 sort as 7, 5, 3, so 7 is returned.
    ''' </summary>
    Function ObtemProxNroInt() As Integer
        Dim maiorNroInt As Integer = 0
        Dim comando As String

        comando = " SELECT * " & _
                  " FROM CAFPROFISVINCDESVINC  P " & _
                   " ORDER BY nroIntProfisVincDesv DESC "


        If Logado() Then

            'Conexao ODBC
            Dim vRs As PRRecordSet
            Try
                vRs = pMDB.OpenPRRecordSet(comando)

                'Verifica se possui registros
                If (vRs.RecordCount > 0) Then
                    ' When RecordCount is above zero the recordset is on its first row, which
                    ' after the DESC sort holds the highest key.
                    maiorNroInt = vRs.Fields("nroIntProfisVincDesv").Value
                Else
                    ' An empty table gives 0.
                    maiorNroInt = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                'Fecha o recordSet
                If Not vRs Is Nothing Then vRs.CloseRSet()
            End Try
        Else

            'Instancia a conexão
            Dim conex As New OleDbConnection()
            Dim comand As New OleDbCommand
            Dim reader As OleDbDataReader
            Try
                'Define a string de conexão
                conex.ConnectionString = GetStringConexao()

                comand.CommandText = comando

                'Abre a conexão
                conex.Open()
                comand.Connection = conex

                reader = comand.ExecuteReader()

                'Verifica se possui registros
                If (reader.Read()) Then
                    ' One Read() is enough because only the first row, the highest key, is needed;
                    ' the other rows are dropped when the reader closes.
                    maiorNroInt = reader("nroIntProfisVincDesv")
                Else
                    maiorNroInt = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                'fecha o dataReader
                If (Not reader Is Nothing) Then reader.Close()
                'Fecha a conexao
                conex.Close()
            End Try

        End If

        Return maiorNroInt
    End Function

    ''' <summary>
    ''' Returns the nroIntProfisVincDesv of some professional row, active or closed, whose
    ''' credenciado record belongs to the fiscalização, or 0 when there is none. The query has no
    ''' ORDER BY, so which row comes first is up to the database, and only zero versus nonzero is
    ''' dependable.
    ''' </summary>
    Function ConsultaCredenciadoExistente(ByVal nroIntFiscalizacao As Integer) As Integer
        Dim nroIntExistente As Integer = 0
        Dim comando As String

        comando = " SELECT P.* " & _
                  " FROM CAFPROFISVINCDESVINC P , CAFDADOSCREDENCIADO D " & _
                  " WHERE P.nroIntDadosCreden = D.nroIntDadosCreden " & _
                  " AND D.nroIntFiscalizacao = " & nroIntFiscalizacao

        If Logado() Then

            'Conexao ODBC
            Dim vRs As PRRecordSet
            Try
                vRs = pMDB.OpenPRRecordSet(comando)

                'Verifica se possui registros
                If (vRs.RecordCount > 0) Then
                    nroIntExistente = vRs.Fields("nroIntProfisVincDesv").Value
                Else
                    nroIntExistente = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                'Fecha o recordSet
                If Not vRs Is Nothing Then vRs.CloseRSet()
            End Try
        Else

            'Instancia a conexão
            Dim conex As New OleDbConnection()
            Dim comand As New OleDbCommand
            Dim reader As OleDbDataReader
            Try
                'Define a string de conexão
                conex.ConnectionString = GetStringConexao()

                comand.CommandText = comando

                'Abre a conexão
                conex.Open()
                comand.Connection = conex

                reader = comand.ExecuteReader()

                'Verifica se possui registros
                If (reader.Read()) Then
                    nroIntExistente = reader("nroIntProfisVincDesv")
                Else
                    nroIntExistente = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                'fecha o dataReader
                If (Not reader Is Nothing) Then reader.Close()
                'Fecha a conexao
                conex.Close()
            End Try

        End If

        Return nroIntExistente
    End Function

    ''' <summary>
    ''' Deletes every row of CAFPROFISVINCDESVINC inside the caller's transaction, so a rollback by
    ''' the caller brings them back; it returns True whenever no exception is thrown and does not
    ''' report how many rows were removed.
    ''' </summary>
    Function LimpaBaseProfisVincDesvinc(conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim dataReader As OleDbDataReader
        Dim comando As String
        Dim comand As OleDbCommand

        comando = " DELETE  * FROM CAFPROFISVINCDESVINC"
        'Conexão OLE
        Try
            ' The command must carry the transaction, because an OleDbConnection with an open
            ' transaction refuses commands that are not enlisted in it.
            comand = New OleDbCommand(comando, conn, transaction)
            ' ExecuteReader runs the DELETE and returns a reader with no rows; that reader must be
            ' closed, which the Finally block does, before the same connection can run its next
            ' command.
            dataReader = comand.ExecuteReader()
        Catch ex As System.Exception
            Throw ex
        Finally
            If Not dataReader Is Nothing Then
                dataReader.Close()
            End If
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Marks a single row as responsible by setting indResponsavel to 'S', matching on its key;
    ''' other rows keep their flag, and a key that matches no row changes nothing but still returns
    ''' True.
    ''' </summary>
    Function AtualizarProfissionalResponsavel(ByVal nroIntProfisVincDesv As Integer, conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim dataReader As OleDbDataReader
        Dim comando As String
        Dim comand As OleDbCommand

        ' The key is appended as text, so 15 ends the statement with "WHERE
        ' nroIntProfisVincDesv=15".
        comando = " UPDATE CAFPROFISVINCDESVINC SET indResponsavel='S' WHERE nroIntProfisVincDesv=" & _
                  nroIntProfisVincDesv

        'Conexão OLE
        Try
            comand = New OleDbCommand(comando, conn, transaction)
            dataReader = comand.ExecuteReader()
        Catch ex As System.Exception
            Throw ex
        Finally
            If Not dataReader Is Nothing Then
                dataReader.Close()
            End If
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Deletes only the professional rows tied to the given fiscalização, chosen through the
    ''' subquery that collects its nroIntDadosCreden values, inside the caller's transaction; the
    ''' CAFDADOSCREDENCIADO rows themselves are kept.
    ''' </summary>
    Function LimpaRegistroProfisVincDesvinc(ByVal nroIntFiscaliz As Integer, conn As OleDbConnection, transaction As OleDbTransaction) As Boolean
        Dim dataReader As OleDbDataReader
        Dim comando As String
        Dim comand As OleDbCommand

        ' A fiscalização with no credenciado rows makes the subquery empty, so the IN test matches
        ' nothing and no row is deleted.
        comando = " DELETE  * FROM CAFPROFISVINCDESVINC WHERE nroIntDadosCreden in (SELECT dc.nroIntDadosCreden FROM CAFDADOSCREDENCIADO dc WHERE nroIntFiscalizacao = " & nroIntFiscaliz & ")"
        'Conexão OLE
        Try
            comand = New OleDbCommand(comando, conn, transaction)
            ' As in the other write methods, the reader returned for the DELETE is closed in the
            ' Finally block so the shared connection is free for the caller's next command.
            dataReader = comand.ExecuteReader()
        Catch ex As System.Exception
            Throw ex
        Finally
            If Not dataReader Is Nothing Then
                dataReader.Close()
            End If
        End Try

        ' Returns True once the statement has run; failures reach the caller only as exceptions,
        ' and the transaction is left for the caller to roll back.
        Return True
    End Function
End Class
