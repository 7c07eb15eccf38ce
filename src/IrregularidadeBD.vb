' Loads the irregularity descriptions in CAFIRREGULARIDADE that match a credential type, sorted
' alphabetically, and returns them as plain strings.
Imports System.Data.OleDb

Imports TELLEREN.PRDLIB
Imports System.Collections.Generic
Public Class IrregularidadeBD


    Public Function Lista(ByVal tpCreden As Integer) As List(Of String)


        Dim conn As New OleDbConnection

        Dim command As New OleDbCommand

        Dim sql As String = " SELECT descricao  FROM CAFIRREGULARIDADE "
        Dim listaDescricoes As New List(Of String)


        ' The choice of filter column depends on the type: TipoCredenciado.ResponsavelTecnico is
        ' matched against tpProfisKgid206, and any other value against tpCredenKgid213. Both
        ' compare against the same tpCreden number.
        If tpCreden = TipoCredenciado.ResponsavelTecnico Then
            sql += " WHERE tpProfisKgid206 = " & tpCreden
        Else
            sql += " WHERE tpCredenKgid213 = " & tpCreden
        End If
        sql += " ORDER BY descricao "


        Dim reader As OleDbDataReader = Nothing

        Try
            conn.ConnectionString = GetStringConexao()
            command.CommandText = sql

            'Abre conexão
            conn.Open()

            'Seta conexão
            command.Connection = conn

            '   OleDbDataReader
            reader = command.ExecuteReader

            While reader.Read()


                ' NULL descriptions are skipped, so the list can be shorter than the row count. It
                ' is empty, not Nothing, when nothing matches.
                If Not reader.Item("descricao") Is DBNull.Value Then
                    listaDescricoes.Add(reader.Item("descricao"))
                End If

            End While

            Return listaDescricoes

        Catch ex As Exception
            Throw ex
        Finally
            If Not reader Is Nothing Then reader.Close()
            conn.Close()
        End Try

    End Function

End Class
