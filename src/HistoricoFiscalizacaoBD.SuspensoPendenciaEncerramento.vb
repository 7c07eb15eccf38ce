' Reads and updates rows of CAFHISTORICOFISCALIZ that are tied to an evaluation's origin. Both
' read methods run the same join: they take history rows whose evaluation number is the origin
' evaluation recorded in CAFHISTAVALIACAO for the given evaluation, limited to the expediente's
' origin fiscalização. Each read method opens its own connection from GetStringConexao and closes
' the reader and the connection in Finally. The update method instead runs on the caller's
' connection and transaction, so committing and closing are left to the caller.
Imports System.Data.OleDb

Imports TELLEREN.PRDLIB
Imports PRCAFLIB
Imports System.Collections.Generic

Partial Public Class HistoricoFiscalizacaoBD


    Public Function BuscaHistoricoSuspensoPendencia(ByVal expedienteED As ExpedienteED, ByVal avaliacaoED As AvaliacaoED) As List(Of HistoricoFiscalizacaoED)

        Dim lista As New List(Of HistoricoFiscalizacaoED)

        Dim conn As New OleDbConnection

        Dim command As New OleDbCommand

        Dim sql As String = String.Empty
        Dim reader As OleDbDataReader = Nothing

        Try

            ' DISTINCT hf.* collapses duplicates that appear when several CAFHISTAVALIACAO rows
            ' point to the same origin evaluation.
            sql = " SELECT distinct hf.* FROM CAFHISTORICOFISCALIZ hf, CAFHISTAVALIACAO ha" _
                & " WHERE ha.nroIntAvalOrigem = hf.nroIntAvaliacao" _
                & " AND ha.nroIntAvaliacao = " & avaliacaoED.NroIntAvaliacao _
                & " AND hf.nroIntFiscalizacao = " & expedienteED.NroIntFiscalizOrigem
            conn.ConnectionString = GetStringConexao()
            command.CommandText = sql


            conn.Open()

            command.Connection = conn

            '   OleDbDataReader
            reader = command.ExecuteReader

            While reader.Read()

                Dim historicoFiscalizED As New HistoricoFiscalizacaoED

                ' A NULL column leaves its property at the default value, and only these four
                ' columns are copied into the entity.
                If Not reader.Item("descricao") Is DBNull.Value Then historicoFiscalizED.Descricao = reader.Item("descricao")
                If Not reader.Item("seqCodApresentacao") Is DBNull.Value Then historicoFiscalizED.SeqCodApresentacao = reader.Item("seqCodApresentacao")
                If Not reader.Item("dthLimitePendencia") Is DBNull.Value Then historicoFiscalizED.DthLimitePendencia = reader.Item("dthLimitePendencia")
                If Not reader.Item("codGddTipoDestino") Is DBNull.Value Then historicoFiscalizED.CodGddTipoDestino = reader.Item("codGddTipoDestino")

                lista.Add(historicoFiscalizED)

            End While

            ' Finally still runs after this Return, so the reader and the connection close once
            ' the list is built. When no rows match, the result is an empty list, not Nothing.
            Return lista

        Catch ex As Exception
            Throw ex
        Finally
            If Not reader Is Nothing Then reader.Close()
            conn.Close()
        End Try


    End Function

    ''' <summary>
    ''' Builds a text block from the same rows: for each row, the destination type description and
    ''' then the row's own description, each on its own line. Two rows give NewLine, T1, NewLine,
    ''' D1, NewLine, NewLine, T2, NewLine, D2, NewLine, so a blank line separates the entries. When
    ''' there are no rows, the result is an empty string.
    ''' </summary>
    Public Function CopiaDestinoRelatorio(ByVal expedienteED As ExpedienteED, ByVal avaliacaoED As AvaliacaoED) As String
        Dim lista As New List(Of DestinoED)

        Dim conn As New OleDbConnection

        Dim command As New OleDbCommand

        Dim sql As String = String.Empty
        Dim reader As OleDbDataReader = Nothing

        Dim copiaDestinoStr As String = ""
        Dim gddTipoDestinoRN As New GddTipoDestinoRN
        Try

            sql = " SELECT distinct hf.* FROM CAFHISTORICOFISCALIZ hf, CAFHISTAVALIACAO ha" _
                & " WHERE ha.nroIntAvalOrigem = hf.nroIntAvaliacao" _
                & " AND ha.nroIntAvaliacao = " & avaliacaoED.NroIntAvaliacao _
                & " AND hf.nroIntFiscalizacao = " & expedienteED.NroIntFiscalizOrigem
            conn.ConnectionString = GetStringConexao()
            command.CommandText = sql


            conn.Open()

            command.Connection = conn

            '   OleDbDataReader
            reader = command.ExecuteReader

            While reader.Read()

                Dim historicoFiscalizED As New DestinoED

                If Not reader.Item("descricao") Is DBNull.Value Then historicoFiscalizED.Descricao = reader.Item("descricao")
                If Not reader.Item("codGddTipoDestino") Is DBNull.Value Then historicoFiscalizED.CodGddTipoDestino = reader.Item("codGddTipoDestino")

                lista.Add(historicoFiscalizED)

            End While
            If (lista.Count > 0) Then
                For Each destino As DestinoED In lista
                    copiaDestinoStr &= ControlChars.NewLine
                    ' Consulta is called once per row. When codGddTipoDestino was NULL, the
                    ' property's default value is what gets looked up.
                    copiaDestinoStr &= gddTipoDestinoRN.Consulta(destino.CodGddTipoDestino).Descricao
                    copiaDestinoStr &= ControlChars.NewLine
                    copiaDestinoStr &= destino.Descricao
                    copiaDestinoStr &= ControlChars.NewLine
                Next
            End If
            Return copiaDestinoStr


        Catch ex As Exception
            Throw ex
        Finally
            If Not reader Is Nothing Then reader.Close()
            conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Sets dthEncerramento on every history row of the fiscalização. The date text is bound to the
    ''' positional ? placeholder, because OleDb matches parameters by order, not by name. The method
    ''' returns True when the statement completes; a failure surfaces as an exception, so it never
    ''' returns False.
    ''' </summary>
    Function AtualizaDataEncerramento(ByVal dataHora As String, ByVal nroIntFiscaliz As Int32, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim sql As String = " UPDATE CAFHISTORICOFISCALIZ " _
                & " SET dthEncerramento = ?" _
                & " WHERE nroIntFiscalizacao = " & nroIntFiscaliz
        Dim reader As OleDbDataReader = Nothing

        Try
            Dim command As New OleDbCommand(sql, conn, transaction)
            command.Parameters.AddWithValue("?", dataHora)

            reader = command.ExecuteReader

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            ' Only the reader is closed here; the connection and transaction stay open for the
            ' caller.
            If Not reader Is Nothing Then reader.Close()
        End Try
    End Function

End Class
