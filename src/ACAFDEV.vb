' Reads and clears rows of the tables CAFGRUPOFISCALIZADO and HABCRITERIOFISCALIZ, mapping each
' row into a GrupoFiscalizadoED or criterioFiscalizacaoHabED. Most readers build one SQL string
' and then pick a source. When Logado() is True the query runs through pMDB as a PRRecordSet;
' otherwise the method opens its own OleDbConnection from GetStringConexao() and closes it in
' Finally. The Limpa methods never open, commit or close a connection; they run their DELETE on
' the connection and transaction the caller passes, so several deletes can be grouped and rolled
' back together. Single-row lookups return an empty entity, not Nothing, when no row matches.
Imports PRCAFLIB
Imports System.Data.OleDb
Imports PRD1LibC
''' <summary>
''' Data access for inspected groups, each identified by nroIntGrupoFiscaliz and tied to one
''' inspection by nroIntFiscalizacao.
''' </summary>
Public Class GrupoFiscalizadoBD
    ''' <summary>
    ''' Looks up a group by name inside one inspection. The result carries only the name and the
    ''' group key; NroIntFiscalizacao is left at its default.
    ''' </summary>
    Public Function ConsultaGrupoInterface(ByVal nomeGrupo As String, ByVal nroIntFiscalizacao As Long) As GrupoFiscalizadoED
        Dim retorno As New GrupoFiscalizadoED
        Dim prRs As PRRecordSet
        Dim sSQL As String
        ' Doubling each single quote keeps the name inside the quoted literal, so O'Neil becomes
        ' 'O''Neil'. LIKE gets no wildcards added, so the match is exact unless nomeGrupo itself
        ' contains pattern characters.
        sSQL = " SELECT *  FROM CAFGRUPOFISCALIZADO  WHERE nomeGrupoFiscalizado LIKE '" & Replace(nomeGrupo, "'", "''") & "'"
        sSQL = sSQL + " AND nroIntFiscalizacao = " & CStr(nroIntFiscalizacao)
        ' Both branches run the same sSQL; only the reader and its cleanup differ.
        If Logado() Then
            Try
                prRs = pMDB.OpenPRRecordSet(sSQL, prTipoPRRecordset.prDynaset)
                ' Only the first row is read. If several groups match the pattern, the rest are
                ' ignored, and with zero rows retorno stays a blank entity.
                If prRs.RecordCount > 0 Then
                    retorno.NomeGrupoFiscalizado = prRs.Fields("nomeGrupoFiscalizado").Value
                    retorno.NroIntGrupoFiscalizado = prRs.Fields("nroIntGrupoFiscaliz").Value
                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' The recordset is closed even when reading a field throws, so it is released
                ' before the exception reaches the caller.
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try
        Else
            Dim oConn As New OleDbConnection
            Dim oDR As OleDbDataReader = Nothing
            Dim oCmd As New OleDbCommand

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSQL

                'abre conexão
                oConn.Open()
                oCmd.Connection = oConn

                'executa leitura
                oDR = oCmd.ExecuteReader()
                ' Read() returns False on an empty result, leaving retorno unchanged, the same
                ' outcome as RecordCount = 0 in the other branch.
                If oDR.Read() Then
                    retorno.NomeGrupoFiscalizado = oDR("nomeGrupoFiscalizado")
                    ' The key is converted with CInt here, while the PRRecordSet branch assigns
                    ' the field value directly.
                    retorno.NroIntGrupoFiscalizado = CInt(oDR("nroIntGrupoFiscaliz"))
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not oDR Is Nothing Then
                    oDR.Close()
                End If
                ' The connection is created per call, so it is closed here on both success and
                ' failure.
                oConn.Close()

            End Try

        End If
        Return retorno
    End Function

    ''' <summary>
    ''' Deletes every row of CAFGRUPOFISCALIZADO with no filter. Whether the delete persists depends
    ''' on the caller committing the transaction.
    ''' </summary>
    Public Function LimpaBaseGrupoFiscalizado(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim oDR As OleDbDataReader = Nothing
        Dim oCmd As OleDbCommand
        Dim sSQL As String = " DELETE  * FROM CAFGRUPOFISCALIZADO"
        Try
            ' The command is bound to the caller's transaction. OleDb refuses to run a command
            ' without it while the connection has a pending transaction.
            oCmd = New OleDbCommand(sSQL, conn, transaction)

            'executa leitura
            oDR = oCmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            ' The reader is closed so the shared connection can run the caller's next command in
            ' the same transaction.
            If Not oDR Is Nothing Then
                oDR.Close()
            End If

        End Try
        ' True is returned whenever no exception occurs, even if no rows were deleted. Failures
        ' surface only as exceptions.
        Return True
    End Function
    ''' <summary>
    ''' Deletes only the group rows of one inspection. LimpaRegistroHabCriterioFiscaliz finds its
    ''' criteria through these rows, so it must run first within the same transaction, or its
    ''' subquery matches nothing.
    ''' </summary>
    Public Function LimpaRegistroGrupoFiscalizado(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim oDR As OleDbDataReader = Nothing
        Dim oCmd As OleDbCommand
        ' The integer is concatenated as a number literal, so nroIntFiscaliz = 12 gives WHERE
        ' nroIntFiscalizacao = 12.
        Dim sSQL As String = " DELETE  * FROM CAFGRUPOFISCALIZADO WHERE nroIntFiscalizacao = " + CStr(nroIntFiscaliz)
        Try
            oCmd = New OleDbCommand(sSQL, conn, transaction)

            'executa leitura
            oDR = oCmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDR Is Nothing Then
                oDR.Close()
            End If

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the non-fixed groups of an inspection, sorted by name. It excludes exactly the four
    ''' names that BuscaGruposFixos includes.
    ''' </summary>
    Public Function BuscaGruposFiscalizacao(ByVal nroIntFiscalizacao As Long) As List(Of GrupoFiscalizadoED)

        Dim itemGrupo As GrupoFiscalizadoED

        Dim retorno As New List(Of GrupoFiscalizadoED)

        Dim prRs As PRRecordSet
        Dim sSQL As String


        ' The name filter is an exact string comparison, so a name spelled with different accents
        ' counts as non-fixed. A row with a NULL name matches neither IN nor NOT IN and is
        ' returned by neither method.
        sSQL = " SELECT * " & _
               "  FROM  CAFGRUPOFISCALIZADO G " & _
               " WHERE  G.nroIntFiscalizacao = " & CStr(nroIntFiscalizacao) & _
               " AND nomeGrupoFiscalizado NOT IN ('Verificações','Pesquisa de Satisfação','Fiscalização Geral','Denúncia') " & _
               " ORDER BY nomeGrupoFiscalizado"


        If Logado() Then

            Try


                prRs = pMDB.OpenPRRecordSet(sSQL, prTipoPRRecordset.prDynaset)

                ' Each row becomes a new entity. MoveNext advances until EOF, and an empty result
                ' leaves the list empty, not Nothing.
                While Not prRs.EOF
                    itemGrupo = New GrupoFiscalizadoED
                    itemGrupo.NomeGrupoFiscalizado = prRs.Fields("nomeGrupoFiscalizado").Value
                    ' Unlike the single-row lookups, list items also carry the inspection key.
                    itemGrupo.NroIntFiscalizacao = prRs.Fields("NroIntFiscalizacao").Value
                    itemGrupo.NroIntGrupoFiscalizado = prRs.Fields("NroIntGrupoFiscaliz").Value
                    retorno.Add(itemGrupo)
                    prRs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDbConnection
            Dim oDR As OleDbDataReader = Nothing
            Dim oCmd As New OleDbCommand

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSQL

                'abre conexão
                oConn.Open()
                oCmd.Connection = oConn

                'executa leitura
                oDR = oCmd.ExecuteReader()
                ' The OleDb branch fills the same three fields in the same order as the
                ' PRRecordSet branch, so callers get equal lists from either source.
                While oDR.Read()
                    itemGrupo = New GrupoFiscalizadoED
                    itemGrupo.NomeGrupoFiscalizado = oDR("nomeGrupoFiscalizado")
                    itemGrupo.NroIntFiscalizacao = oDR("NroIntFiscalizacao")
                    itemGrupo.NroIntGrupoFiscalizado = oDR("NroIntGrupoFiscaliz")
                    retorno.Add(itemGrupo)
                End While


            Catch ex As Exception
                Throw ex
            Finally
                If Not oDR Is Nothing Then
                    oDR.Close()
                End If
                oConn.Close()

            End Try

        End If
        Return retorno
    End Function
    ''' <summary>
    ''' Returns only the four fixed groups of an inspection.
    ''' </summary>
    Public Function BuscaGruposFixos(ByVal nroIntFiscalizacao As Long) As List(Of GrupoFiscalizadoED)

        Dim itemGrupo As GrupoFiscalizadoED

        Dim retorno As New List(Of GrupoFiscalizadoED)

        Dim prRs As PRRecordSet
        Dim sSQL As String


        ' These rows are ordered by codServico, not by name as in BuscaGruposFiscalizacao.
        sSQL = " SELECT * " & _
               "  FROM  CAFGRUPOFISCALIZADO G " & _
               " WHERE  G.nroIntFiscalizacao = " & CStr(nroIntFiscalizacao) & _
               " AND nomeGrupoFiscalizado IN ('Verificações','Pesquisa de Satisfação','Fiscalização Geral','Denúncia') " & _
               " ORDER BY codServico"


        If Logado() Then

            Try

                prRs = pMDB.OpenPRRecordSet(sSQL, prTipoPRRecordset.prDynaset)

                While Not prRs.EOF
                    itemGrupo = New GrupoFiscalizadoED
                    itemGrupo.NomeGrupoFiscalizado = prRs.Fields("nomeGrupoFiscalizado").Value
                    itemGrupo.NroIntFiscalizacao = prRs.Fields("NroIntFiscalizacao").Value
                    itemGrupo.NroIntGrupoFiscalizado = prRs.Fields("NroIntGrupoFiscaliz").Value
                    retorno.Add(itemGrupo)
                    prRs.MoveNext()
                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDbConnection
            Dim oDR As OleDbDataReader = Nothing
            Dim oCmd As New OleDbCommand

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSQL

                'abre conexão
                oConn.Open()
                oCmd.Connection = oConn

                'executa leitura
                oDR = oCmd.ExecuteReader()
                While oDR.Read()
                    itemGrupo = New GrupoFiscalizadoED
                    itemGrupo.NomeGrupoFiscalizado = oDR("nomeGrupoFiscalizado")
                    itemGrupo.NroIntFiscalizacao = oDR("NroIntFiscalizacao")
                    itemGrupo.NroIntGrupoFiscalizado = oDR("NroIntGrupoFiscaliz")
                    retorno.Add(itemGrupo)
                End While


            Catch ex As Exception
                Throw ex
            Finally
                If Not oDR Is Nothing Then
                    oDR.Close()
                End If
                oConn.Close()

            End Try

        End If
        Return retorno
    End Function

    ''' <summary>
    ''' Concatenates the fixed and the other groups of one inspection. Each call to the two readers
    ''' runs its own query and, outside Logado(), its own connection.
    ''' </summary>
    Public Function BuscaTodosGrupos(ByVal nroIntFiscalizacao As Long) As List(Of GrupoFiscalizadoED)
        Try
            Dim retorno As New List(Of GrupoFiscalizadoED)
            ' The fixed groups come first, in codServico order, followed by the rest in name
            ' order. Callers that show the list rely on this sequence.
            retorno.AddRange(BuscaGruposFixos(nroIntFiscalizacao))
            retorno.AddRange(BuscaGruposFiscalizacao(nroIntFiscalizacao))
            Return retorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks up a single group by its own key. Like ConsultaGrupoInterface, it fills only the name
    ''' and the key.
    ''' </summary>
    Public Function ConsultaGrupo(ByVal nroIntGrupoFiscalizado As Long) As GrupoFiscalizadoED
        Dim retorno As New GrupoFiscalizadoED
        Dim prRs As PRRecordSet
        Dim sSQL As String
        ' nroIntGrupoFiscalizado = 7 yields WHERE nroIntGrupoFiscaliz = 7.
        sSQL = " SELECT *  FROM CAFGRUPOFISCALIZADO  WHERE nroIntGrupoFiscaliz = " & nroIntGrupoFiscalizado.ToString
        If Logado() Then
            Try
                prRs = pMDB.OpenPRRecordSet(sSQL, prTipoPRRecordset.prDynaset)
                If prRs.RecordCount > 0 Then
                    retorno.NomeGrupoFiscalizado = prRs.Fields("nomeGrupoFiscalizado").Value
                    retorno.NroIntGrupoFiscalizado = prRs.Fields("nroIntGrupoFiscaliz").Value
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try
        Else
            Dim oConn As New OleDbConnection
            Dim oDR As OleDbDataReader = Nothing
            Dim oCmd As New OleDbCommand

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSQL

                'abre conexão
                oConn.Open()
                oCmd.Connection = oConn

                'executa leitura
                oDR = oCmd.ExecuteReader()
                If oDR.Read() Then
                    retorno.NomeGrupoFiscalizado = oDR("nomeGrupoFiscalizado")
                    retorno.NroIntGrupoFiscalizado = CInt(oDR("nroIntGrupoFiscaliz"))
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not oDR Is Nothing Then
                    oDR.Close()
                End If
                oConn.Close()

            End Try

        End If
        Return retorno
    End Function
End Class
''' <summary>
''' Data access for inspection criteria in HABCRITERIOFISCALIZ.
''' </summary>
Public Class CafCriterioFiscalizacaoHabBD

    ''' <summary>
    ''' Reads one criterion by key. Every column is copied only when it is not DBNull, so NULL
    ''' columns leave the entity's defaults in place.
    ''' </summary>
    Public Function Consulta(ByVal nroIntCritFiscHab As Long) As criterioFiscalizacaoHabED

        Dim retorno As New criterioFiscalizacaoHabED


        Dim prRs As PRRecordSet
        Dim sSQL As String


        ' The Long key is turned into text by the & concatenation.
        sSQL = " SELECT *  " & _
               "FROM HABCRITERIOFISCALIZ   H " & _
               " WHERE H.nroIntCritFiscHab = " & nroIntCritFiscHab

        If Logado() Then

            Try

                prRs = pMDB.OpenPRRecordSet(sSQL, prTipoPRRecordset.prDynaset)
                ' The row is read only when at least one exists. With no match, the caller gets an
                ' entity with all default values.
                If prRs.RecordCount > 0 Then

                ' Assigning DBNull.Value to a typed property would fail the conversion, which is
                ' why each field is guarded before the copy.
                If Not prRs.Fields("CodGddTipoAvaliacao").Value Is DBNull.Value Then
                    retorno.CodGddTipoAvaliacao = prRs.Fields("CodGddTipoAvaliacao").Value
                End If
                If Not prRs.Fields("Descricao").Value Is DBNull.Value Then
                    retorno.Descricao = prRs.Fields("Descricao").Value
                End If
                If Not prRs.Fields("IndHomologacaoCaf").Value Is DBNull.Value Then
                    retorno.IndHomologacaoCaf = prRs.Fields("IndHomologacaoCaf").Value
                End If
                If Not prRs.Fields("NroIntCritFiscHab").Value Is DBNull.Value Then
                    retorno.NroIntCritFiscHab = prRs.Fields("NroIntCritFiscHab").Value
                End If
                If Not prRs.Fields("TpSituacao").Value Is DBNull.Value Then
                    retorno.TpSituacao = prRs.Fields("TpSituacao").Value
                End If

                If Not prRs.Fields("codGddNaturezaInfr").Value Is DBNull.Value Then
                    retorno.CodGddNaturezaInfr = prRs.Fields("codGddNaturezaInfr").Value
                End If
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try

        Else
            Dim oConn As New OleDbConnection
            Dim oDR As OleDbDataReader = Nothing
            Dim oCmd As New OleDbCommand

            Try
                oConn.ConnectionString = GetStringConexao()
                oCmd.CommandText = sSQL

                'abre conexão
                oConn.Open()
                oCmd.Connection = oConn

                'executa leitura
                oDR = oCmd.ExecuteReader()
                ' This branch mirrors the recordset branch field by field, with the same DBNull
                ' guards, so both sources give identical entities.
                If oDR.Read() Then

                    If Not oDR("CodGddTipoAvaliacao") Is DBNull.Value Then
                        retorno.CodGddTipoAvaliacao = oDR("CodGddTipoAvaliacao")
                    End If
                    If Not oDR("Descricao") Is DBNull.Value Then
                        retorno.Descricao = oDR("Descricao")
                    End If
                    If Not oDR("IndHomologacaoCaf") Is DBNull.Value Then
                        retorno.IndHomologacaoCaf = oDR("IndHomologacaoCaf")
                    End If
                    If Not oDR("NroIntCritFiscHab") Is DBNull.Value Then
                        retorno.NroIntCritFiscHab = oDR("NroIntCritFiscHab")
                    End If
                    If Not oDR("TpSituacao") Is DBNull.Value Then
                        retorno.TpSituacao = oDR("TpSituacao")
                    End If
                    If Not oDR("codGddNaturezaInfr") Is DBNull.Value Then
                        retorno.CodGddNaturezaInfr = oDR("codGddNaturezaInfr")
                    End If

                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not oDR Is Nothing Then
                    oDR.Close()
                End If
                oConn.Close()
            End Try
        End If
        Return retorno
    End Function
    ''' <summary>
    ''' Deletes every criterion row, inside the caller's transaction. It returns True unless an
    ''' exception is thrown.
    ''' </summary>
    Public Function LimpaBaseHabCriterioFiscaliz(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim oDR As OleDbDataReader = Nothing
        Dim oCmd As OleDbCommand
        Dim sSQL As String = " DELETE  * FROM HABCRITERIOFISCALIZ"
        Try

            oCmd = New OleDbCommand(sSQL, conn, transaction)


            'executa leitura
            oDR = oCmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDR Is Nothing Then
                oDR.Close()
            End If

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Deletes the criteria referenced by evaluations of the items of one inspection's groups. It
    ''' walks from CAFAVALIACAO to CAFITEMFISCALIZADO to CAFGRUPOFISCALIZADO, ending at the given
    ''' nroIntFiscalizacao.
    ''' </summary>
    Public Function LimpaRegistroHabCriterioFiscaliz(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean

        Dim oDR As OleDbDataReader = Nothing
        Dim oCmd As OleDbCommand
        ' The subquery reads CAFGRUPOFISCALIZADO, so the group rows for this inspection must still
        ' exist when this runs. A criterion shared with another inspection's evaluations is
        ' deleted too, because only its key is matched.
        Dim sSQL As String = " DELETE  * FROM HABCRITERIOFISCALIZ " + _
                             "WHERE nroIntCritFiscHab in (SELECT a.nroIntCritFiscHab " + _
                             "FROM CAFAVALIACAO a, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf " + _
                             " WHERE a.nroIntItemFiscaliz = if.nroIntItemFiscaliz " + _
                             "AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " + _
                             "AND gf.nroIntFiscalizacao = " + CStr(nroIntFiscaliz) + ")"
        Try

            oCmd = New OleDbCommand(sSQL, conn, transaction)


            'executa leitura
            oDR = oCmd.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDR Is Nothing Then
                oDR.Close()
            End If

        End Try
        Return True
    End Function


    ''' <summary>
    ''' Lists every criterion. This method always uses a fresh OleDbConnection and never checks
    ''' Logado(), so it does not read through pMDB.
    ''' </summary>
    Public Function Lista() As List(Of criterioFiscalizacaoHabED)

        Dim retorno As New List(Of criterioFiscalizacaoHabED)
        Dim oDR As OleDbDataReader = Nothing
        Dim oConn As New OleDbConnection
        Dim oCmd As New OleDbCommand
        Dim item As criterioFiscalizacaoHabED

        Try
            Dim sSQL As String
            sSQL = " SELECT * FROM HABCRITERIOFISCALIZ"

            ' The connection string comes from GetStringConexao(), the same source as the OleDb
            ' branches elsewhere in this code.
            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL

            'abre conexão
            oConn.Open()
            oCmd.Connection = oConn

            'executa leitura
            oDR = oCmd.ExecuteReader()
            ' Each row gets a new entity with the same DBNull-guarded copies as Consulta. An empty
            ' table gives an empty list.
            While oDR.Read()
                item = New criterioFiscalizacaoHabED

                If Not oDR("CodGddTipoAvaliacao") Is DBNull.Value Then
                    item.CodGddTipoAvaliacao = oDR("CodGddTipoAvaliacao")
                End If
                If Not oDR("Descricao") Is DBNull.Value Then
                    item.Descricao = oDR("Descricao")
                End If
                If Not oDR("IndHomologacaoCaf") Is DBNull.Value Then
                    item.IndHomologacaoCaf = oDR("IndHomologacaoCaf")
                End If
                If Not oDR("NroIntCritFiscHab") Is DBNull.Value Then
                    item.NroIntCritFiscHab = oDR("NroIntCritFiscHab")
                End If
                If Not oDR("TpSituacao") Is DBNull.Value Then
                    item.TpSituacao = oDR("TpSituacao")
                End If
                If Not oDR("codGddNaturezaInfr") Is DBNull.Value Then
                    item.CodGddNaturezaInfr = oDR("codGddNaturezaInfr")
                End If

                ' Rows are added in whatever order the database returns them, since the query has
                ' no ORDER BY.
                retorno.Add(item)
            End While

        Catch ex As Exception
            Throw ex
        Finally
            If Not oDR Is Nothing Then
                oDR.Close()
            End If
            oConn.Close()
        End Try
        Return retorno
    End Function

End Class
