''' <summary>
''' Reads regional records from CAFREGIONAL, either all regionals linked to a team through
''' CAFREGIONALEQUIPE or a single regional by its internal number. Both methods open a private
''' connection from GetStringConexao and copy each non-NULL column into a RegionalED. They fill
''' Descricao by looking up regionalAdmKgid32 in the "RegionalAdm" domain through
''' goTrataBD.DescrDominio, and close the reader and connection in Finally.
''' </summary>
Public Class RegionalBD


    Public Function ListaRegionaisEquipe(ByVal nroIntEquipe As Integer) As List(Of RegionalED)

        Dim lstDados As New List(Of RegionalED)
        Dim oDados As RegionalED
        Dim oCmd As OleDb.OleDbCommand
        Dim oConn As OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        oConn = New OleDb.OleDbConnection
        oCmd = New OleDb.OleDbCommand

        ' Implicit inner join on nroIntRegional: a regional appears once for each link row it has
        ' with this team, and regionals without a link to the team are not returned.
        sSQL = "SELECT * FROM CAFREGIONAL r, CAFREGIONALEQUIPE re WHERE re.nroIntEquipe = ? AND r.nroIntRegional = re.nroIntRegional"

        Try
            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL
            oCmd.Parameters.AddWithValue("?", nroIntEquipe)
            oConn.Open()
            oCmd.Connection = oConn

            oDr = oCmd.ExecuteReader

            While (oDr.Read())
                oDados = New RegionalED


                If Not oDr.Item("nroDistanciaKmPoa") Is DBNull.Value Then
                    oDados.NroDistanciaKmPoa = oDr.Item("nroDistanciaKmPoa")
                End If
                ' Both joined tables carry nroIntRegional, so the column is read by its
                ' table-qualified name.
                If Not oDr.Item("r.nroIntRegional") Is DBNull.Value Then
                    oDados.NroIntRegional = oDr.Item("r.nroIntRegional")
                End If

                If Not oDr.Item("regionalAdmKgid32") Is DBNull.Value Then
                    oDados.RegionalAdmKgid32 = oDr.Item("regionalAdmKgid32")

                    oDados.Descricao = goTrataBD.DescrDominio("RegionalAdm", oDr.Item("regionalAdmKgid32"))

                End If

                ' This value comes from the link table and identifies the team–regional pairing
                ' behind this entry.
                If Not oDr.Item("nroIntRegionalEquipe") Is DBNull.Value Then
                    oDados.NroIntRegionalEquipe = oDr.Item("nroIntRegionalEquipe")
                End If

                lstDados.Add(oDados)
            End While

        Catch ex As Exception
            Throw ex
        Finally
            If oDr IsNot Nothing Then oDr.Close()
            oConn.Close()
        End Try

        Return lstDados

    End Function


    ''' <summary>
    ''' A RegionalED is returned even when no row matches; the caller then gets an object with no
    ''' fields set rather than Nothing.
    ''' </summary>
    Public Function BuscaRegional(ByVal nroIntRegional As Integer) As RegionalED

        Dim oDado As New RegionalED
        Dim oCmd As New OleDb.OleDbCommand
        Dim oConn As New OleDb.OleDbConnection
        Dim oDr As OleDb.OleDbDataReader
        Dim sSQL As String

        sSQL = "SELECT * FROM CAFREGIONAL WHERE nroIntRegional = ?"

        Try

            oConn.ConnectionString = GetStringConexao()
            oCmd.CommandText = sSQL
            oCmd.Parameters.AddWithValue("?", nroIntRegional)
            oConn.Open()
            oCmd.Connection = oConn

            oDr = oCmd.ExecuteReader

            ' Only the first row is read, since nroIntRegional selects a single regional.
            If oDr.Read Then
                If Not oDr.Item("nroDistanciaKmPoa") Is DBNull.Value Then
                    oDado.NroDistanciaKmPoa = oDr.Item("nroDistanciaKmPoa")
                End If

                If Not oDr.Item("nroIntRegional") Is DBNull.Value Then
                    oDado.NroIntRegional = oDr.Item("nroIntRegional")
                End If

                If Not oDr.Item("regionalAdmKgid32") Is DBNull.Value Then
                    oDado.RegionalAdmKgid32 = oDr.Item("regionalAdmKgid32")
                    oDado.Descricao = goTrataBD.DescrDominio("RegionalAdm", oDr.Item("regionalAdmKgid32"))
                End If

            End If
        Catch ex As Exception
            Throw ex
        Finally
            If oDr IsNot Nothing Then oDr.Close()
            oConn.Close()
        End Try

        Return oDado

    End Function


End Class
