''' <summary>
''' Reads the CAFTIPOGRAU lookup table into TipoGrauED objects, either all rows or one by
''' nroIntTipoGrau. Each method uses pMDB's recordset when Logado() is True and otherwise opens and
''' closes its own OleDb connection from GetStringConexao. Both paths map the same three columns:
''' descricao, indDestinoObriga and nroIntTipoGrau.
''' </summary>
Public Class TipoGrauBD

    Function Lista() As List(Of TipoGrauED)
        Dim Rst As PRD1LibC.PRRecordSet
        Dim TipoGrauED As TipoGrauED
        Dim lstTipoGrauED As New List(Of TipoGrauED)
        Dim SQL As String
        ' ORDER BY gives ascending nroIntTipoGrau in both branches, so the list order is stable
        ' between calls.
        SQL = " SELECT * FROM CAFTIPOGRAU ORDER BY nroIntTipoGrau"

        If Logado() Then

            Try

                Rst = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)

                Do Until Rst.EOF
                    TipoGrauED = New TipoGrauED
                    ' Fields are assigned without a DBNull test, unlike the destination-type
                    ' classes.
                    TipoGrauED.Descricao = Rst.Fields("descricao").Value
                    TipoGrauED.IndDestinoObriga = Rst.Fields("indDestinoObriga").Value
                    TipoGrauED.NroIntTipoGrau = Rst.Fields("nroIntTipoGrau").Value
                    lstTipoGrauED.Add(TipoGrauED)
                    Rst.MoveNext()
                Loop

            Catch ex As Exception

                Throw ex

            Finally
                ' The recordset is closed only if OpenPRRecordSet returned one.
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
                    TipoGrauED = New TipoGrauED
                    TipoGrauED.Descricao = dR("descricao")
                    TipoGrauED.IndDestinoObriga = dR("indDestinoObriga")
                    TipoGrauED.NroIntTipoGrau = dR("nroIntTipoGrau")
                    lstTipoGrauED.Add(TipoGrauED)
                Loop

            Catch ex As Exception

                Throw ex

            Finally
                If Not (dR Is Nothing) Then dR.Close()
                conn.Close()
            End Try
        End If

        Return lstTipoGrauED
    End Function

    Function Consulta(ByVal nroIntTipoGrau As Integer) As TipoGrauED
        Dim Rst As PRD1LibC.PRRecordSet
        Dim TipoGrauED As New TipoGrauED
        Dim SQL As String
        ' Consulta(3) queries "... WHERE nroIntTipoGrau = 3"; the key is expected to pick out at
        ' most one row.
        SQL = " SELECT * FROM CAFTIPOGRAU WHERE nroIntTipoGrau = " & nroIntTipoGrau

        If Logado() Then
            Try
                Rst = pMDB.OpenPRRecordSet(SQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)

                ' The fields are read from the recordset's current row right after opening, that
                ' is, the first matching row.
                TipoGrauED.NroIntTipoGrau = Rst.Fields("nroIntTipoGrau").Value
                TipoGrauED.IndDestinoObriga = Rst.Fields("indDestinoObriga").Value
                TipoGrauED.Descricao = Rst.Fields("descricao").Value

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
                ' Read returning False leaves TipoGrauED as freshly constructed, so a missing id
                ' returns an object with default values, not Nothing.
                If dR.Read Then
                    TipoGrauED.NroIntTipoGrau = dR("nroIntTipoGrau")
                    TipoGrauED.IndDestinoObriga = dR("indDestinoObriga")
                    TipoGrauED.Descricao = dR("descricao")
                End If

            Catch ex As Exception

                Throw ex

            Finally
                If Not (dR Is Nothing) Then dR.Close()
                conn.Close()
            End Try

        End If

        ' A TipoGrauED is returned on both paths; a caller can tell a missing id only by its
        ' default values.
        Return TipoGrauED
    End Function


End Class
