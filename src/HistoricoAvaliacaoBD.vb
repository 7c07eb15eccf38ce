' Reads and deletes CAFHISTAVALIACAO rows, each tying a nroIntAvaliacao to the origin fields
' nroIntAvalOrigem, nroIntFiscalizOrigem, anoCodFiscOrigem and seqCodFiscOrigem. The two list
' functions each open their own OleDbConnection from GetStringConexao() and read each row into a
' new HistoricoAvaliacaoED, skipping DBNull columns. They close the reader and the connection in
' Finally. The two Limpa functions run a DELETE on a connection and transaction owned by the
' caller, so they can be grouped with other deletes and committed or rolled back together.
Imports System.Data.OleDb

Public Class HistoricoAvaliacaoBD
    ''' <summary>
    ''' Returns every history row for one nroIntAvaliacao with all seven columns copied, or an empty
    ''' list when none match.
    ''' </summary>
    Function lista(NroIntAvaliacao As Integer) As List(Of HistoricoAvaliacaoED)



        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim cn As OleDbConnection = New OleDbConnection()
        Dim histAval As HistoricoAvaliacaoED
        Dim histAvalLista As New List(Of HistoricoAvaliacaoED)
        Try
            cn.ConnectionString = GetStringConexao()

            ' The key is concatenated as a numeric literal, for example "... WHERE nroIntAvaliacao
            ' = 15".
            cmd.CommandText = "SELECT * FROM CAFHISTAVALIACAO WHERE nroIntAvaliacao = " & NroIntAvaliacao

            cn.Open()
            cmd.Connection = cn
            dr = cmd.ExecuteReader()

            Do While dr.Read()
                histAval = New HistoricoAvaliacaoED
                ' Each column is checked for DBNull on its own, so a null leaves that property at
                ' its default instead of failing the assignment.
                If Not dr("nroIntHistAval") Is DBNull.Value Then _
                histAval.NroIntHistAval = dr("nroIntHistAval")

                If Not dr("nroIntAvalOrigem") Is DBNull.Value Then _
                    histAval.NroIntAvalOrigem = dr("nroIntAvalOrigem")

                If Not dr("nroIntAvaliacao") Is DBNull.Value Then _
                    histAval.NroIntAvaliacao = dr("nroIntAvaliacao")

                If Not dr("DthDownload") Is DBNull.Value Then _
                histAval.DthDownload = dr("DthDownload")

                If Not dr("nroIntFiscalizOrigem") Is DBNull.Value Then _
                histAval.NroIntFiscalizOrigem = dr("nroIntFiscalizOrigem")

                If Not dr("anoCodFiscOrigem") Is DBNull.Value Then _
                histAval.AnoCodFiscOrigem = dr("anoCodFiscOrigem")

                ' The column is tested as SEQCodFiscOrigem and read as seqCodFiscOrigem.
                ' OleDbDataReader falls back to a case-insensitive name match, so both refer to
                ' the same column.
                If Not dr("SEQCodFiscOrigem") Is DBNull.Value Then _
                histAval.SeqCodFiscOrigem = dr("seqCodFiscOrigem")

                histAvalLista.Add(histAval)
            Loop
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If

            ' The connection is closed whether or not reading succeeded.
            cn.Close()
        End Try

        Return histAvalLista
    End Function

    ''' <summary>
    ''' Lists each distinct origin triple for the evaluations that CAFHISTORICOFISCALIZ links to
    ''' nroIntFiscalizacao. For example, two evaluations that both have origin 5, ano 1 and seq 7
    ''' give one item, not two.
    ''' </summary>
    Function listaFiscalizacaoOrigem(nroIntFiscalizacao As Integer) As List(Of HistoricoAvaliacaoED)

        Dim dr As OleDbDataReader = Nothing
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim cn As OleDbConnection = New OleDbConnection()
        Dim histAval As HistoricoAvaliacaoED
        Dim histAvalLista As New List(Of HistoricoAvaliacaoED)
        Try
            cn.ConnectionString = GetStringConexao()

            cmd.CommandText = "SELECT DISTINCT nroIntFiscalizOrigem, anoCodFiscOrigem, seqCodFiscOrigem " & _
                              "FROM CAFHISTAVALIACAO where nroIntAvaliacao IN (SELECT nroIntAvaliacao from CAFHISTORICOFISCALIZ WHERE nroIntFiscalizacao = " & nroIntFiscalizacao & ")"


            cn.Open()
            cmd.Connection = cn
            dr = cmd.ExecuteReader()

            Do While dr.Read()
                ' Only the three selected columns exist in this reader, so the other properties
                ' keep their defaults.
                histAval = New HistoricoAvaliacaoED
                
                If Not dr("nroIntFiscalizOrigem") Is DBNull.Value Then _
                histAval.NroIntFiscalizOrigem = dr("nroIntFiscalizOrigem")

                If Not dr("anoCodFiscOrigem") Is DBNull.Value Then _
                histAval.AnoCodFiscOrigem = dr("anoCodFiscOrigem")

                If Not dr("seqCodFiscOrigem") Is DBNull.Value Then _
                histAval.SeqCodFiscOrigem = dr("seqCodFiscOrigem")

                histAvalLista.Add(histAval)
            Loop
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If

            cn.Close()
        End Try

        Return histAvalLista
    End Function

    Public Function LimpaRegistroHistoricoAvaliacao(nroIntFiscaliz As Integer, conn As System.Data.OleDb.OleDbConnection, transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        ' The subquery follows CAFAVALIACAO, CAFITEMFISCALIZADO and CAFGRUPOFISCALIZADO to the
        ' evaluations of the given nroIntFiscaliz. Only their history rows are deleted, and other
        ' fiscalizações keep theirs.
        Dim strsql As String = " DELETE FROM CAFHISTAVALIACAO WHERE nroIntAvaliacao in " & _
                        " (SELECT av.nroIntAvaliacao " & _
                        " FROM CAFAVALIACAO av, CAFITEMFISCALIZADO if, CAFGRUPOFISCALIZADO gf" & _
                        " WHERE av.nroIntItemFiscaliz = if.nroIntItemFiscaliz " & _
                        " AND if.nroIntGrupoFiscaliz = gf.nroIntGrupoFiscaliz " & _
                        " AND gf.nroIntFiscalizacao = " & nroIntFiscaliz & ")"

        Dim cmd As OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader = Nothing

        Try
            cmd = New System.Data.OleDb.OleDbCommand(strsql, conn, transaction)
            ' The reader is closed in Finally so the caller's connection is free for the next
            ' command in the same transaction.
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If
        End Try

        ' True is returned whenever no exception occurred, however many rows were deleted.
        Return True
    End Function
    ''' <summary>
    ''' Empties the whole table inside the caller's transaction; nothing is committed here.
    ''' </summary>
    Public Function LimpaBaseHistoricoAvaliacao(conn As System.Data.OleDb.OleDbConnection, transaction As System.Data.OleDb.OleDbTransaction) As Boolean

        Dim strsql As String = " DELETE FROM CAFHISTAVALIACAO"

        Dim cmd As OleDbCommand
        Dim dr As System.Data.OleDb.OleDbDataReader = Nothing

        Try
            cmd = New System.Data.OleDb.OleDbCommand(strsql, conn, transaction)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then
                dr.Close()
            End If
        End Try

        Return True
    End Function
    
End Class
