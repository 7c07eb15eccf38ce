''' <summary>
''' Reads the CAFTIPORESULTADO lookup table into TipoResultadoED objects, either the whole table or
''' one row by nroIntTipoResultado. Each method picks its data path through Logado(): pMDB's
''' forward-only recordset when it is True, or a private OleDb connection from GetStringConexao
''' otherwise. The connection is closed before returning. Both paths copy descricao,
''' indDestinoObriga and nroIntTipoResultado into the same properties.
''' </summary>
Public Class TipoResultadoBD

    Function Lista() As List(Of TipoResultadoED)
        Dim Rst As PRD1LibC.PRRecordSet
        Dim TipoResultadoED As TipoResultadoED
        Dim lstTipoResultadoED As New List(Of TipoResultadoED)
        Dim SQL As String
        ' Ordered by nroIntTipoResultado, so the returned list runs from the lowest id to the
        ' highest.
        SQL = " SELECT * FROM CAFTIPORESULTADO ORDER BY nroIntTipoResultado"

        If Logado() Then

            Try

                Rst = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)

                ' Each row adds one TipoResultadoED; with no rows the loop never runs and an empty
                ' list is returned.
                Do Until Rst.EOF
                    TipoResultadoED = New TipoResultadoED
                    TipoResultadoED.Descricao = Rst.Fields("descricao").Value
                    TipoResultadoED.IndDestinoObriga = Rst.Fields("indDestinoObriga").Value
                    TipoResultadoED.NroIntTipoResultado = Rst.Fields("nroIntTipoResultado").Value
                    lstTipoResultadoED.Add(TipoResultadoED)
                    Rst.MoveNext()
                Loop

            Catch ex As Exception

                Throw ex

            Finally
                ' CloseRSet runs even when reading a field throws, as long as the recordset was
                ' opened.
                If Not (Rst Is Nothing) Then Rst.CloseRSet()
            End Try
        Else
            Dim conn As New Data.OleDb.OleDbConnection
            Dim comm As New Data.OleDb.OleDbCommand
            Dim dR As Data.OleDb.OleDbDataReader

            Try
                conn.ConnectionString = GetStringConexao()
                comm.CommandText = SQL
                conn.Open()
                comm.Connection = conn

                dR = comm.ExecuteReader
                Do While dR.Read
                    TipoResultadoED = New TipoResultadoED
                    TipoResultadoED.Descricao = dR("descricao")
                    TipoResultadoED.IndDestinoObriga = dR("indDestinoObriga")
                    TipoResultadoED.NroIntTipoResultado = dR("nroIntTipoResultado")
                    lstTipoResultadoED.Add(TipoResultadoED)
                Loop

            Catch ex As Exception

                Throw ex

            Finally
                ' dR is Nothing if the connection or command failed before ExecuteReader, and
                ' conn.Close runs either way.
                If Not (dR Is Nothing) Then dR.Close()
                conn.Close()
            End Try
        End If

        Return lstTipoResultadoED
    End Function

    Function Consulta(ByVal nroIntTipoResultado As Integer) As TipoResultadoED
        Dim Rst As PRD1LibC.PRRecordSet
        Dim TipoResultadoED As New TipoResultadoED
        Dim SQL As String
        ' For example, Consulta(2) runs "... WHERE nroIntTipoResultado = 2".
        SQL = " SELECT * FROM CAFTIPORESULTADO WHERE nroIntTipoResultado = " & nroIntTipoResultado

        If Logado() Then
            Try
                Rst = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)

                ' The values come from whatever row the freshly opened recordset is positioned on.
                TipoResultadoED.NroIntTipoResultado = Rst.Fields("nroIntTipoResultado").Value
                TipoResultadoED.IndDestinoObriga = Rst.Fields("indDestinoObriga").Value
                TipoResultadoED.Descricao = Rst.Fields("descricao").Value

            Catch ex As Exception
                Throw ex

            Finally
                If Not (Rst Is Nothing) Then Rst.CloseRSet()
            End Try
        Else
            Dim conn As New Data.OleDb.OleDbConnection
            Dim comm As New Data.OleDb.OleDbCommand
            Dim dR As Data.OleDb.OleDbDataReader

            Try
                conn.ConnectionString = GetStringConexao()
                comm.CommandText = SQL
                conn.Open()
                comm.Connection = conn

                dR = comm.ExecuteReader
                ' Only the first matching row is read; with no match the properties keep the
                ' values a new TipoResultadoED starts with.
                If dR.Read Then
                    TipoResultadoED.NroIntTipoResultado = dR("nroIntTipoResultado")
                    TipoResultadoED.IndDestinoObriga = dR("indDestinoObriga")
                    TipoResultadoED.Descricao = dR("descricao")
                End If

            Catch ex As Exception

                Throw ex

            Finally
                If Not (dR Is Nothing) Then dR.Close()
                conn.Close()
            End Try

        End If

        ' Always a TipoResultadoED instance, never Nothing, whichever branch ran.
        Return TipoResultadoED
    End Function

End Class
