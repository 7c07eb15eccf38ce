' Reads and maintains rows of CAFDADOSCREDENCIADO and maps them onto CabecalhoED and
' DadosCredenciadoED objects. Most read methods build one SQL string and then choose a path. When
' Logado() returns True, the string goes to pMDB.OpenPRRecordSet. Otherwise a fresh OleDb
' connection is opened from GetStringConexao() and read with a data reader, and both paths fill
' the same object properties. ListaMunicipiosSede and ListaMunicipios use only the OleDb path,
' while the delete and update methods run on a connection and transaction supplied by the caller,
' so they never open, close or commit. Every method rethrows any exception after its Finally block
' has released whatever it opened.
Imports TELLEREN.Modulo
Imports PRD1LibC
''' <summary>
''' Has no fields of its own; each method creates and releases its own command, reader or recordset
''' within a single call, so calls can run in any order.
''' </summary>
Public Class DadosCredenciadoBD

#Region " Métodos orientados a dados "

    ''' <summary>
    ''' Busca os dados de cabeçalho
    ''' </summary>
    Public Function BuscaCabecalho(ByVal nroIntFiscalizacao As Long) As CabecalhoED

        ' Created up front and returned as is when the OleDb branch finds no row, leaving every
        ' property at its default.
        Dim dadosCabecalho As New CabecalhoED
        ' The || operator concatenates on the database side: codclientekgid200 123 and
        ' nomefantasia 'ABC' give codigoCredenciado '123 - ABC'. codigoFiscalizacao is the text
        ' form of dthabertura followed directly by the inspection number, with no separator.
        Dim sqlStr = " SELECT " _
                     & " f.codclientekgid200 || ' - ' || d.nomefantasia  codigocredenciado," _
                     & " f.dthabertura," _
                     & " e.descricao equipe, " _
                     & " f.dthabertura || f.nrointfiscalizacao codigofiscalizacao," _
                     & " f.nrointequipe " _
                     & "FROM cafdadoscredenciado d, " _
                     & "     caffiscalizacao f, " _
                     & "     cafequipe e " _
                     & "WHERE "
        ' The number is appended as text, so 57 gives 'f.nroIntFiscalizacao = 57'. The two joins
        ' below tie the credenciado row and the team row to that inspection, so a missing row in
        ' either table means no result.
        sqlStr &= " f.nroIntFiscalizacao      = " & nroIntFiscalizacao
        sqlStr &= " AND f.nroIntFiscalizacao =  d.nroIntFiscalizacao"
        sqlStr &= " AND f.nroIntEquipe       =  e.nroIntEquipe"

        ' Logado() picks the access path; both branches run the same SQL and fill the same five
        ' properties.
        If Logado() Then

            Dim rsDadosCabecalho As PRRecordSet
            Try

                ' The fields are read without any move, so the values come from the row the
                ' recordset is positioned on after opening; any further joined rows are ignored.
                rsDadosCabecalho = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)
                With dadosCabecalho
                    .codigoCredenciado = rsDadosCabecalho.Fields("codigoCredenciado").Value
                    ' This branch stores the field value as returned, whereas the OleDb branch
                    ' converts the same column with CDate.
                    .DthAbertura = rsDadosCabecalho.Fields("dthAbertura").Value
                    .equipe = rsDadosCabecalho.Fields("equipe").Value
                    .codigoFiscalizacao = rsDadosCabecalho.Fields("codigoFiscalizacao").Value
                    .nroIntEquipe = rsDadosCabecalho.Fields("nroIntEquipe").Value

                End With

            Catch ex As Exception
                ' The rethrow still runs the Finally block below before the exception leaves the
                ' method.
                Throw ex
            Finally
                ' The Nothing test is needed because OpenPRRecordSet can throw before the variable
                ' is ever assigned.
                If Not rsDadosCabecalho Is Nothing Then rsDadosCabecalho.CloseRSet()
            End Try

        Else
            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader


            Try

                ' The OleDb branch sets the connection string and command text first, opens the
                ' connection, and only then attaches the command to it and executes.
                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                'le as linhas do reader
                If sqlDR.Read() Then

                    ' Only the first row is read, and no DBNull test is made here, unlike in the
                    ' identification query below.
                    dadosCabecalho.codigoCredenciado = sqlDR("codigoCredenciado")
                    ' CDate turns the column into a Date; a DBNull value in this column makes the
                    ' conversion throw, and the Catch below passes that exception on.
                    dadosCabecalho.DthAbertura = CDate(sqlDR("dthAbertura"))
                    dadosCabecalho.equipe = sqlDR("equipe")
                    dadosCabecalho.codigoFiscalizacao = sqlDR("codigoFiscalizacao")
                    dadosCabecalho.nroIntEquipe = sqlDR("nroIntEquipe")

                End If

            Catch ex As Exception
                Throw ex
            Finally
                ' Runs whether the read succeeded or failed, closing the reader before the
                ' connection; Close on a connection that never opened does nothing.
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If

        Return dadosCabecalho

    End Function

    ''' <summary>
    ''' Busca os dados Identificação do credenciado
    ''' </summary>
    Public Function BuscaIdentificacao(ByVal nroIntFiscalizacao As Long) As DadosCredenciadoED

        ' Starts empty, and each optional column is copied only when it is not DBNull, so a null
        ' leaves the matching property at its default.
        Dim dadosCredenciadoIdentif As New DadosCredenciadoED

        ' Joins on nroIntFiscalizacao only and, unlike BuscaCabecalho, leaves out the team table,
        ' so a missing team does not hide the row.
        Dim sqlStr As String = " SELECT f.codclientekgid200, dc.nomefantasia, dc.nome, dc.nroIntDadosCreden, " _
                             & " dc.endereco, dc.cep, dc.telefone " _
                             & " FROM cafdadoscredenciado dc," _
                             & "      caffiscalizacao f" _
                             & "  WHERE f.nroIntFiscalizacao = " & nroIntFiscalizacao

        sqlStr &= " AND f.nroIntFiscalizacao = dc.nroIntFiscalizacao"

        If Logado() Then

            Dim rsCredenciadoIdentif As PRRecordSet
            Try

                ' Fields are read from the row the recordset is positioned on after opening, with
                ' no EOF test.
                rsCredenciadoIdentif = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)

                ' The code is built only when both parts are present; And evaluates both
                ' comparisons, and if either is null codigoCredenciado keeps its default rather
                ' than becoming something like '123 - '.
                If rsCredenciadoIdentif.Fields("codclientekgid200").Value IsNot DBNull.Value _
                    And rsCredenciadoIdentif.Fields("nomefantasia").Value IsNot DBNull.Value Then
                    dadosCredenciadoIdentif.codigoCredenciado = rsCredenciadoIdentif.Fields("codclientekgid200").Value & " - " & rsCredenciadoIdentif.Fields("nomefantasia").Value
                End If
                If rsCredenciadoIdentif.Fields("nome").Value IsNot DBNull.Value Then
                    dadosCredenciadoIdentif.Nome = rsCredenciadoIdentif.Fields("nome").Value
                End If
                If rsCredenciadoIdentif.Fields("endereco").Value IsNot DBNull.Value Then
                    dadosCredenciadoIdentif.Endereco = rsCredenciadoIdentif.Fields("endereco").Value
                End If
                If rsCredenciadoIdentif.Fields("cep").Value IsNot DBNull.Value Then
                    dadosCredenciadoIdentif.Cep = rsCredenciadoIdentif.Fields("cep").Value
                End If
                If rsCredenciadoIdentif.Fields("telefone").Value IsNot DBNull.Value Then
                    dadosCredenciadoIdentif.Telefone = rsCredenciadoIdentif.Fields("telefone").Value
                End If
                ' Unlike the columns above, this one is copied unconditionally.
                dadosCredenciadoIdentif.NroIntDadosCreden = rsCredenciadoIdentif.Fields("nroIntDadosCreden").Value

            Catch ex As Exception
                Throw ex
            Finally
                If Not rsCredenciadoIdentif Is Nothing Then rsCredenciadoIdentif.CloseRSet()
            End Try

        Else
            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader


            Try

                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                'le as linhas do reader
                If sqlDR.Read() Then

                    ' Same both-or-nothing rule as the recordset branch, so 123 and 'ABC' give
                    ' '123 - ABC'.
                    If sqlDR("codclientekgid200") IsNot DBNull.Value And sqlDR("nomefantasia") IsNot DBNull.Value Then
                        dadosCredenciadoIdentif.codigoCredenciado = sqlDR("codclientekgid200") & " - " & sqlDR("nomefantasia")
                    End If
                    If sqlDR("nome") IsNot DBNull.Value Then
                        dadosCredenciadoIdentif.Nome = sqlDR("nome")
                    End If
                    If sqlDR("endereco") IsNot DBNull.Value Then
                        dadosCredenciadoIdentif.Endereco = sqlDR("endereco")
                    End If
                    If sqlDR("cep") IsNot DBNull.Value Then
                        dadosCredenciadoIdentif.Cep = sqlDR("cep")
                    End If
                    If sqlDR("telefone") IsNot DBNull.Value Then
                        dadosCredenciadoIdentif.Telefone = sqlDR("telefone")
                    End If
                    dadosCredenciadoIdentif.NroIntDadosCreden = sqlDR("nroIntDadosCreden")

                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If

        ' When the OleDb branch finds no matching row, the method returns the empty object rather
        ' than Nothing.
        Return dadosCredenciadoIdentif

    End Function

    ''' <summary>
    ''' Lista os dados dos Responsaveis 
    ''' </summary>
    Public Function ListaResponsaveis(ByVal nroIntFiscalizacao As Long) As List(Of DadosCredenciadoED)

        ' Always returned, possibly empty, so callers can iterate over it without checking for
        ' Nothing.
        Dim listDadoResponsaveis As New List(Of DadosCredenciadoED)
        Dim dadoCredenciado As DadosCredenciadoED

        Dim sqlStr As String
        ' Only the name column is selected, so each returned object carries Nome and nothing else.
        sqlStr = " SELECT nome FROM cafdadoscredenciado WHERE nroIntFiscalizacao = " & nroIntFiscalizacao

        If Logado() Then
            Dim rsCredenciado As PRRecordSet
            Try


                rsCredenciado = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)

                ' EOF ends the loop, and the MoveNext at the bottom is what advances it; without
                ' it the loop would keep reading the first row.
                While Not rsCredenciado.EOF
                    dadoCredenciado = New DadosCredenciadoED

                    ' A null name still adds an entry with Nome at its default, so the list length
                    ' always equals the number of rows.
                    If rsCredenciado.Fields("nome").Value IsNot DBNull.Value Then dadoCredenciado.Nome = rsCredenciado.Fields("nome").Value

                    listDadoResponsaveis.Add(dadoCredenciado)

                    rsCredenciado.MoveNext()

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rsCredenciado Is Nothing Then rsCredenciado.CloseRSet()
            End Try

        Else


            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader
            Try

                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                'le as linhas do reader
                While sqlDR.Read()

                    ' A new object for each row keeps the entries independent; reusing one
                    ' instance would make every entry show the last row's name.
                    dadoCredenciado = New DadosCredenciadoED

                    If sqlDR("nome") IsNot DBNull.Value Then dadoCredenciado.Nome = sqlDR("nome")
                    listDadoResponsaveis.Add(dadoCredenciado)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If

        Return listDadoResponsaveis

    End Function

    ''' <summary>
    ''' Lista os dados dos Credenciados 
    ''' </summary>
    Public Function ListaCredenciados() As List(Of DadosCredenciadoED)

        ' Every row of the table becomes one entry, with no filter.
        Dim listDadoCredenciado As New List(Of DadosCredenciadoED)
        Dim dadoCredenciado As DadosCredenciadoED

        Dim sqlStr As String
        ' SELECT * lets the loops read columns by name; if a named column is missing from the
        ' table, the OleDb reader lookup throws.
        sqlStr = " SELECT * FROM cafdadoscredenciado"

        If Logado() Then
            Dim rsCredenciado As PRRecordSet
            Try


                rsCredenciado = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)

                While Not rsCredenciado.EOF
                    ' Like the local path below, the online path skips DBNull columns and leaves
                    ' those properties at their defaults.
                    dadoCredenciado = New DadosCredenciadoED
                    'OBJETO CREDENCIADO
                    If rsCredenciado.Fields("nome").Value IsNot DBNull.Value Then dadoCredenciado.Nome = rsCredenciado.Fields("nome").Value
                    If rsCredenciado.Fields("endereco").Value IsNot DBNull.Value Then dadoCredenciado.Endereco = rsCredenciado.Fields("endereco").Value
                    If rsCredenciado.Fields("cep").Value IsNot DBNull.Value Then dadoCredenciado.Cep = rsCredenciado.Fields("cep").Value
                    If rsCredenciado.Fields("telefone").Value IsNot DBNull.Value Then dadoCredenciado.Telefone = rsCredenciado.Fields("telefone").Value
                    If rsCredenciado.Fields("cod_municipio").Value IsNot DBNull.Value Then dadoCredenciado.CodMunicipio = rsCredenciado.Fields("cod_municipio").Value
                    If rsCredenciado.Fields("codMunicipioSede").Value IsNot DBNull.Value Then dadoCredenciado.CodMunicipioSede = rsCredenciado.Fields("codMunicipioSede").Value
                    ' Assigned as returned on this branch, while the reader branch below wraps
                    ' codRegional and nroIntRegiao in CInt, which rounds a decimal such as 4.5 to
                    ' the even value 4.
                    If rsCredenciado.Fields("codRegional").Value IsNot DBNull.Value Then dadoCredenciado.CodRegional = rsCredenciado.Fields("codRegional").Value
                    If rsCredenciado.Fields("nroIntRegiao").Value IsNot DBNull.Value Then dadoCredenciado.NroIntRegiao = rsCredenciado.Fields("nroIntRegiao").Value
                    If rsCredenciado.Fields("dthDownload").Value IsNot DBNull.Value Then dadoCredenciado.DthDownload = rsCredenciado.Fields("dthDownload").Value
                    If rsCredenciado.Fields("nomeFantasia").Value IsNot DBNull.Value Then dadoCredenciado.NomeFantasia = rsCredenciado.Fields("nomeFantasia").Value
                    If rsCredenciado.Fields("nomeMunicipioSede").Value IsNot DBNull.Value Then dadoCredenciado.NomeMunicipioSede = rsCredenciado.Fields("nomeMunicipioSede").Value
                    If rsCredenciado.Fields("nomeRegional").Value IsNot DBNull.Value Then dadoCredenciado.NomeRegional = rsCredenciado.Fields("nomeRegional").Value
                    If rsCredenciado.Fields("nroIntDadosCreden").Value IsNot DBNull.Value Then dadoCredenciado.NroIntDadosCreden = rsCredenciado.Fields("nroIntDadosCreden").Value
                    If rsCredenciado.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value Then dadoCredenciado.NroIntFiscalizacao = rsCredenciado.Fields("nroIntFiscalizacao").Value
                    If rsCredenciado.Fields("txtMunicipio").Value IsNot DBNull.Value Then dadoCredenciado.TxtMunicipio = rsCredenciado.Fields("txtMunicipio").Value

                    ' Added only after all fifteen columns have been examined, so each entry
                    ' reflects exactly one row.
                    listDadoCredenciado.Add(dadoCredenciado)

                    rsCredenciado.MoveNext()

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rsCredenciado Is Nothing Then rsCredenciado.CloseRSet()
            End Try

        Else


            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader
            Try

                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                'le as linhas do reader
                While sqlDR.Read()

                    dadoCredenciado = New DadosCredenciadoED

                    If sqlDR("nome") IsNot DBNull.Value Then dadoCredenciado.Nome = sqlDR("nome")
                    If sqlDR("endereco") IsNot DBNull.Value Then dadoCredenciado.Endereco = sqlDR("endereco")
                    If sqlDR("cep") IsNot DBNull.Value Then dadoCredenciado.Cep = sqlDR("cep")
                    If sqlDR("telefone") IsNot DBNull.Value Then dadoCredenciado.Telefone = sqlDR("telefone")
                    If sqlDR("cod_municipio") IsNot DBNull.Value Then dadoCredenciado.CodMunicipio = sqlDR("cod_municipio")
                    If sqlDR("codMunicipioSede") IsNot DBNull.Value Then dadoCredenciado.CodMunicipioSede = sqlDR("codMunicipioSede")
                    ' CInt converts whatever numeric type the provider returns into an Integer; a
                    ' value outside the Integer range throws OverflowException, which is rethrown
                    ' below.
                    If sqlDR("codRegional") IsNot DBNull.Value Then dadoCredenciado.CodRegional = CInt(sqlDR("codRegional"))
                    If sqlDR("nroIntRegiao") IsNot DBNull.Value Then dadoCredenciado.NroIntRegiao = CInt(sqlDR("nroIntRegiao"))
                    If sqlDR("dthDownload") IsNot DBNull.Value Then dadoCredenciado.DthDownload = sqlDR("dthDownload")
                    If sqlDR("nomeFantasia") IsNot DBNull.Value Then dadoCredenciado.NomeFantasia = sqlDR("nomeFantasia")
                    If sqlDR("nomeMunicipioSede") IsNot DBNull.Value Then dadoCredenciado.NomeMunicipioSede = sqlDR("nomeMunicipioSede")
                    If sqlDR("nomeRegional") IsNot DBNull.Value Then dadoCredenciado.NomeRegional = sqlDR("nomeRegional")
                    If sqlDR("nroIntDadosCreden") IsNot DBNull.Value Then dadoCredenciado.NroIntDadosCreden = sqlDR("nroIntDadosCreden")
                    If sqlDR("nroIntFiscalizacao") IsNot DBNull.Value Then dadoCredenciado.NroIntFiscalizacao = sqlDR("nroIntFiscalizacao")
                    If sqlDR("txtMunicipio") IsNot DBNull.Value Then dadoCredenciado.TxtMunicipio = sqlDR("txtMunicipio")

                    listDadoCredenciado.Add(dadoCredenciado)

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If

        Return listDadoCredenciado

    End Function

    ''' <summary>
    ''' Lista os dados dos Credenciados 
    ''' </summary>
    Public Function BuscaCredenciado(ByVal nroIntFiscalizacao) As DadosCredenciadoED

        ' A single object is shared by every pass of the loop. Each row overwrites the properties
        ' for which it has non-null values, so with two matching rows a property ends with the
        ' second row's value, unless that value is DBNull and the first row's value stays.
        Dim dadoCredenciado = New DadosCredenciadoED

        Dim sqlStr As String
        ' nroIntFiscalizacao has no declared type, so it arrives as Object and its string form is
        ' appended to the WHERE clause.
        sqlStr = " SELECT * FROM cafdadoscredenciado WHERE nroIntFiscalizacao = " & nroIntFiscalizacao


        If Logado() Then
            Dim rsCredenciado As PRRecordSet
            Try


                rsCredenciado = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)

                ' Unlike ListaCredenciados, this loop creates no new objects and merges every row
                ' into dadoCredenciado.
                While Not rsCredenciado.EOF

                    If rsCredenciado.Fields("nome").Value IsNot DBNull.Value Then dadoCredenciado.Nome = rsCredenciado.Fields("nome").Value
                    If rsCredenciado.Fields("endereco").Value IsNot DBNull.Value Then dadoCredenciado.Endereco = rsCredenciado.Fields("endereco").Value
                    If rsCredenciado.Fields("cep").Value IsNot DBNull.Value Then dadoCredenciado.Cep = rsCredenciado.Fields("cep").Value
                    If rsCredenciado.Fields("telefone").Value IsNot DBNull.Value Then dadoCredenciado.Telefone = rsCredenciado.Fields("telefone").Value
                    If rsCredenciado.Fields("cod_municipio").Value IsNot DBNull.Value Then dadoCredenciado.CodMunicipio = rsCredenciado.Fields("cod_municipio").Value
                    If rsCredenciado.Fields("codMunicipioSede").Value IsNot DBNull.Value Then dadoCredenciado.CodMunicipioSede = rsCredenciado.Fields("codMunicipioSede").Value
                    If rsCredenciado.Fields("codRegional").Value IsNot DBNull.Value Then dadoCredenciado.CodRegional = CInt(rsCredenciado.Fields("codRegional").Value)
                    If rsCredenciado.Fields("nroIntRegiao").Value IsNot DBNull.Value Then dadoCredenciado.NroIntRegiao = CInt(rsCredenciado.Fields("nroIntRegiao").Value)
                    If rsCredenciado.Fields("dthDownload").Value IsNot DBNull.Value Then dadoCredenciado.DthDownload = rsCredenciado.Fields("dthDownload").Value
                    If rsCredenciado.Fields("nomeFantasia").Value IsNot DBNull.Value Then dadoCredenciado.NomeFantasia = rsCredenciado.Fields("nomeFantasia").Value
                    If rsCredenciado.Fields("nomeMunicipioSede").Value IsNot DBNull.Value Then dadoCredenciado.NomeMunicipioSede = rsCredenciado.Fields("nomeMunicipioSede").Value
                    If rsCredenciado.Fields("nomeRegional").Value IsNot DBNull.Value Then dadoCredenciado.NomeRegional = rsCredenciado.Fields("nomeRegional").Value
                    If rsCredenciado.Fields("nroIntDadosCreden").Value IsNot DBNull.Value Then dadoCredenciado.NroIntDadosCreden = rsCredenciado.Fields("nroIntDadosCreden").Value
                    If rsCredenciado.Fields("nroIntFiscalizacao").Value IsNot DBNull.Value Then dadoCredenciado.NroIntFiscalizacao = rsCredenciado.Fields("nroIntFiscalizacao").Value
                    If rsCredenciado.Fields("txtMunicipio").Value IsNot DBNull.Value Then dadoCredenciado.TxtMunicipio = rsCredenciado.Fields("txtMunicipio").Value
                    ' dthValidadeCreden and indResponsPresente are read by both branches of this
                    ' method but not by ListaCredenciados.
                    If rsCredenciado.Fields("dthValidadeCreden").Value IsNot DBNull.Value Then dadoCredenciado.DthValidadeCreden = rsCredenciado.Fields("dthValidadeCreden").Value
                    If rsCredenciado.Fields("indResponsPresente").Value IsNot DBNull.Value Then dadoCredenciado.IndResponsPresente = rsCredenciado.Fields("indResponsPresente").Value
                    If rsCredenciado.Fields("nroIntRegiao").Value IsNot DBNull.Value Then dadoCredenciado.NroIntRegiao = rsCredenciado.Fields("nroIntRegiao").Value
                    ' Advancing here is what lets EOF end the loop after the last matching row.
                    rsCredenciado.MoveNext()

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not rsCredenciado Is Nothing Then rsCredenciado.CloseRSet()
            End Try

        Else


            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader
            Try

                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                'le as linhas do reader
                While sqlDR.Read()

                    ' Same merge rule as the recordset branch: each Read overwrites only the
                    ' properties whose columns are non-null in that row.
                    If sqlDR("nome") IsNot DBNull.Value Then dadoCredenciado.Nome = sqlDR("nome")
                    If sqlDR("endereco") IsNot DBNull.Value Then dadoCredenciado.Endereco = sqlDR("endereco")
                    If sqlDR("cep") IsNot DBNull.Value Then dadoCredenciado.Cep = sqlDR("cep")
                    If sqlDR("telefone") IsNot DBNull.Value Then dadoCredenciado.Telefone = sqlDR("telefone")
                    If sqlDR("cod_municipio") IsNot DBNull.Value Then dadoCredenciado.CodMunicipio = sqlDR("cod_municipio")
                    If sqlDR("codMunicipioSede") IsNot DBNull.Value Then dadoCredenciado.CodMunicipioSede = sqlDR("codMunicipioSede")
                    If sqlDR("codRegional") IsNot DBNull.Value Then dadoCredenciado.CodRegional = CInt(sqlDR("codRegional"))
                    If sqlDR("nroIntRegiao") IsNot DBNull.Value Then dadoCredenciado.NroIntRegiao = CInt(sqlDR("nroIntRegiao"))
                    If sqlDR("dthDownload") IsNot DBNull.Value Then dadoCredenciado.DthDownload = sqlDR("dthDownload")
                    If sqlDR("nomeFantasia") IsNot DBNull.Value Then dadoCredenciado.NomeFantasia = sqlDR("nomeFantasia")
                    If sqlDR("nomeMunicipioSede") IsNot DBNull.Value Then dadoCredenciado.NomeMunicipioSede = sqlDR("nomeMunicipioSede")
                    If sqlDR("nomeRegional") IsNot DBNull.Value Then dadoCredenciado.NomeRegional = sqlDR("nomeRegional")
                    If sqlDR("nroIntDadosCreden") IsNot DBNull.Value Then dadoCredenciado.NroIntDadosCreden = sqlDR("nroIntDadosCreden")
                    If sqlDR("nroIntFiscalizacao") IsNot DBNull.Value Then dadoCredenciado.NroIntFiscalizacao = sqlDR("nroIntFiscalizacao")
                    If sqlDR("txtMunicipio") IsNot DBNull.Value Then dadoCredenciado.TxtMunicipio = sqlDR("txtMunicipio")
                    If sqlDR("dthValidadeCreden") IsNot DBNull.Value Then dadoCredenciado.DthValidadeCreden = sqlDR("dthValidadeCreden")
                    If sqlDR("indResponsPresente") IsNot DBNull.Value Then dadoCredenciado.IndResponsPresente = sqlDR("indResponsPresente")
                    If sqlDR("nroIntRegiao") IsNot DBNull.Value Then dadoCredenciado.NroIntRegiao = CInt(sqlDR("nroIntRegiao"))

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If

        ' When nothing matches, the result is an object with every property at its default, never
        ' Nothing.
        Return dadoCredenciado

    End Function


    ''' <summary>
    ''' Obtem o próximo número interno de Contatos_Credenciado
    ''' </summary>
    ''' <returns>int</returns>
    Public Function ObtemProxNroInt() As Integer

        ' Assigning Nothing to an Integer yields 0, so the result stays 0 until a row supplies a
        ' value.
        Dim codigoProximo As Integer = Nothing

        Dim sqlStr As String

        ' Sorting by nroIntDadosCreden in descending order puts the largest value in the first
        ' row, and that is the only row either branch reads.
        sqlStr = " SELECT" _
        & " *" _
        & " FROM CAFDADOSCREDENCIADO D " _
        & " ORDER BY nroIntDadosCreden DESC "


        If Logado() Then

            Dim rsConsulta As PRRecordSet
            Try

                rsConsulta = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)

                ' Rows holding 3, 7 and 5 come back as 7, 5, 3, so 7 is returned as stored, with
                ' nothing added; an empty table gives RecordCount 0 and a result of 0.
                If rsConsulta.RecordCount > 0 Then
                    'Pega o campo que esta armazenado no banco
                    codigoProximo = rsConsulta.Fields("nroIntDadosCreden").Value
                Else
                    codigoProximo = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not rsConsulta Is Nothing Then rsConsulta.CloseRSet()
            End Try

        Else


            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader


            Try

                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                ' Read moves onto the first, largest row; False means the table is empty and the
                ' result is 0.
                If sqlDR.Read Then
                    'Pega o campo que esta armazenado no banco
                    codigoProximo = sqlDR("nroIntDadosCreden")
                Else
                    codigoProximo = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If


        Return codigoProximo

    End Function


    ''' <summary>
    ''' Verifica se já existe próximo numero interno do credenciado
    ''' </summary>
    ''' <returns>int</returns>
    Public Function ConsultaCredenciadoExistente(ByVal nroIntFiscalizacao As Integer) As Integer

        ' 0 serves as the not-found result, so a stored nroIntDadosCreden of 0 looks the same as
        ' having no row.
        Dim codigoNumero As Integer = Nothing

        Dim sqlStr As String

        ' Filters on the inspection number; when several rows match, only the first row's
        ' nroIntDadosCreden is returned.
        sqlStr = " SELECT" _
        & " *" _
        & " FROM CAFDADOSCREDENCIADO D " _
        & " WHERE nroIntFiscalizacao =  " & nroIntFiscalizacao

        If Logado() Then

            Dim rsConsulta As PRRecordSet
            Try

                rsConsulta = pMDB.OpenPRRecordSet(sqlStr, prTipoPRRecordset.prRecordsetExtended)

                ' RecordCount decides between the stored number and 0, so existence is reported as
                ' a nonzero value rather than as a Boolean.
                If rsConsulta.RecordCount > 0 Then
                    'Pega o campo que esta armazenado no banco
                    codigoNumero = rsConsulta.Fields("nroIntDadosCreden").Value
                Else
                    codigoNumero = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not rsConsulta Is Nothing Then rsConsulta.CloseRSet()
            End Try

        Else

            'Declara a conexao e o comando
            Dim conn As New OleDb.OleDbConnection
            Dim sqlCmd As New OleDb.OleDbCommand
            Dim sqlDR As OleDb.OleDbDataReader


            Try

                conn.ConnectionString = GetStringConexao()
                sqlCmd.CommandText = sqlStr

                'Abre a conexao com o banco
                conn.Open()

                sqlCmd.Connection = conn

                'guarda o resultado da consulta dentro do objeto data reader
                sqlDR = sqlCmd.ExecuteReader()

                ' Read returns False when no row matches, giving 0; otherwise the first row's
                ' value is taken.
                If sqlDR.Read Then
                    'Pega o campo que esta armazenado no banco
                    codigoNumero = sqlDR("nroIntDadosCreden")
                Else
                    codigoNumero = 0
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not sqlDR Is Nothing Then sqlDR.Close()
                conn.Close()
            End Try

        End If


        Return codigoNumero

    End Function


    ''' <summary>
    ''' Limpa a tabela dadosCredenciado
    ''' </summary>
    Public Function LimpaBaseDadosCredenciado(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        ' Runs a DELETE with no WHERE clause, removing every row of the table, inside the caller's
        ' transaction; nothing is committed here, so the deletion stands or is undone together
        ' with that transaction.
        Dim sqlDR As OleDb.OleDbDataReader
        Dim ggcom As OleDb.OleDbCommand

        Dim SQLstr As String
        SQLstr = " DELETE " _
               & " * FROM CAFDADOSCREDENCIADO"

        Try
            ' The command is bound to the caller's connection and transaction, which must already
            ' be open and begun; this method never opens or closes the connection.
            ggcom = New OleDb.OleDbCommand(SQLstr, conn, transaction)
            ' ExecuteReader runs the statement, and the reader it returns holds no rows; it is
            ' closed in Finally.
            sqlDR = ggcom.ExecuteReader()

        Catch ex As Exception
            Throw ex

        Finally
            If Not sqlDR Is Nothing Then sqlDR.Close()
        End Try

        ' Success is signalled by True and any failure surfaces as the rethrown exception, so
        ' False is never returned.
        Return True

    End Function

    ''' <summary>
    ''' Produces one display entry for each sede and region of the given anoRegiao, taking the
    ''' region code and description from CAFREGIAO; an empty list means no credenciado row links to
    ''' a region of that year.
    ''' </summary>
    Public Function ListaMunicipiosSede(ByVal anoRegiao As Integer) As List(Of DadosCredenciadoED)

        Dim conn As New OleDb.OleDbConnection
        Dim sqlCmd As New OleDb.OleDbCommand
        Dim sqlDR As OleDb.OleDbDataReader
        Dim listMunicipios As New List(Of DadosCredenciadoED)
        Dim municipio As DadosCredenciadoED

        ' DISTINCT covers name, region number and code, regional name and description together,
        ' so a sede appears once for each region it belongs to in anoRegiao. This method reads only the local database,
        ' whatever Logado() returns.
        Dim sqlstr As String = "SELECT DISTINCT C.nomeMunicipioSede, " _
                                & "                C.nroIntRegiao, " _
                                & "                R.codRegiao AS codigo, " _
                                & "                C.nomeRegional, " _
                                & "                R.descricao " _
                                & "  FROM CAFDADOSCREDENCIADO C, CAFREGIAO R " _
                                & " WHERE R.anoRegiao = " & anoRegiao _
                                & "   AND C.nroIntRegiao = R.nroIntRegiao"

        Try
            'Abre a conexao com o banco
            conn.ConnectionString = Modulo.GetStringConexao()
            sqlCmd.CommandText = sqlstr

            conn.Open()
            sqlCmd.Connection = conn

            'guarda o resultado da consulta dentro do objeto data reader
            sqlDR = sqlCmd.ExecuteReader()

            'le as linhas do reader
            While sqlDR.Read

                municipio = New DadosCredenciadoED
                ' Rows lacking the region number, sede name or regional name are skipped; And
                ' evaluates all three tests before the decision.
                If sqlDR("nroIntRegiao") IsNot DBNull.Value And sqlDR("nomeMunicipioSede") IsNot DBNull.Value And sqlDR("nomeRegional") IsNot DBNull.Value Then
                    ' The label joins sede name, region code and region description, so 'Alpha', 3
                    ' and 'North' give 'Alpha - 3 - North'; CInt drops any decimal form of the
                    ' code before it becomes text.
                    municipio.MunSedeCodRegNomeReg = sqlDR("nomeMunicipioSede") & " - " & CInt(sqlDR("codigo")) & " - " & sqlDR("descricao")
                    ' NroIntRegiao keeps the internal region number for later lookups, separate
                    ' from the displayed region code.
                    municipio.NroIntRegiao = CInt(sqlDR("nroIntRegiao"))
                    municipio.DescricaoRegiao = sqlDR("descricao")
                    municipio.NomeMunicipioSede = sqlDR("nomeMunicipioSede")
                    listMunicipios.Add(municipio)
                End If

            End While
        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlDR Is Nothing Then sqlDR.Close()
            conn.Close()
        End Try

        Return listMunicipios

    End Function

    ''' <summary>
    ''' Buscar lista de Municípios
    ''' </summary>
    Public Function ListaMunicipios() As List(Of DadosCredenciadoED)

        Dim conn As New OleDb.OleDbConnection
        Dim sqlCmd As New OleDb.OleDbCommand
        Dim sqlDR As OleDb.OleDbDataReader
        Dim listMunicipios As New List(Of DadosCredenciadoED)
        Dim municipio As DadosCredenciadoED

        ' DISTINCT applies to the pair of columns, so one municipality name stored with two codes
        ' appears twice.
        Dim stringSql = "SELECT DISTINCT txtMunicipio, cod_municipio FROM CAFDADOSCREDENCIADO"

        Try

            'Abre a conexao com o banco
            conn.ConnectionString = Modulo.GetStringConexao
            ' Reads only the local database through the OleDb connection, whatever Logado()
            ' returns.
            sqlCmd.CommandText = stringSql

            conn.Open()
            sqlCmd.Connection = conn

            'guarda o resultado da consulta dentro do objeto data reader
            sqlDR = sqlCmd.ExecuteReader()

            'le as linhas do reader
            While sqlDR.Read

                municipio = New DadosCredenciadoED
                ' Both columns must be non-null; the lookups use differing letter case, which the
                ' OleDb reader resolves by falling back to a case-insensitive name match.
                If sqlDR("cod_municipio") IsNot DBNull.Value And sqlDR("TxtMunicipio") IsNot DBNull.Value Then
                    ' CInt gives an Integer code whatever numeric type the provider returns for
                    ' cod_municipio.
                    municipio.CodMunicipio = CInt(sqlDR("Cod_Municipio"))
                    municipio.TxtMunicipio = sqlDR("TxtMunicipio")
                    listMunicipios.Add(municipio)
                End If

            End While

        Catch ex As Exception
            Throw ex
        Finally
            If Not sqlDR Is Nothing Then sqlDR.Close()
            conn.Close()
        End Try

        Return listMunicipios
    End Function

    ''' <summary>
    ''' Limpar registro de Dados Credenciados 
    ''' </summary>
    Public Function LimpaRegistroDadosCredenciado(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean

        Dim sqlDR As OleDb.OleDbDataReader
        Dim ggcom As OleDb.OleDbCommand

        Dim SQLstr As String
        ' Removes only the rows of one inspection; the number is appended as text, and matching
        ' zero rows is not an error, so the method still returns True.
        SQLstr = " DELETE " _
               & " * FROM CAFDADOSCREDENCIADO WHERE nroIntFiscalizacao = " & nroIntFiscaliz

        Try
            ' Bound to the caller's connection and transaction, so the deletion is committed or
            ' undone together with the caller's other work.
            ggcom = New OleDb.OleDbCommand(SQLstr, conn, transaction)
            sqlDR = ggcom.ExecuteReader()

        Catch ex As Exception
            Throw ex

        Finally
            If Not sqlDR Is Nothing Then sqlDR.Close()
        End Try

        ' Returns True whenever no exception occurred; failures arrive as the rethrown exception.
        Return True

    End Function

    ''' <summary>
    ''' Atualiza o campo Responsavel Presente dos dados de Credenciados
    ''' </summary>
    ''' <param name="nroIntFisc"></param>
    ''' <param name="respPresente"></param>
    Public Function AtualizaCampoResponsavelPresente(ByVal nroIntFisc As Integer, ByVal respPresente As Char, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        ' This instance is replaced inside Try by one bound to the caller's connection and
        ' transaction.
        Dim sqlCmd As New OleDb.OleDbCommand
        Dim sqlDR As OleDb.OleDbDataReader

        ' The ? placeholder receives the flag value, while the inspection number is concatenated
        ' into the text.
        Dim sqlStr As String = "UPDATE CAFDADOSCREDENCIADO SET indResponsPresente = ? WHERE nroIntFiscalizacao = " & nroIntFisc

        Try

            sqlCmd = New OleDb.OleDbCommand(sqlStr, conn, transaction)
            ' OleDb binds parameters by position, not by name, so this single parameter fills the
            ' single ? whatever its label; CStr turns the Char into a one-character string such as
            ' 'S'.
            sqlCmd.Parameters.AddWithValue("@indResponsPresente", CStr(respPresente))
            ' Returning inside Try still runs Finally, so the reader is closed before control
            ' reaches the caller.
            sqlDR = sqlCmd.ExecuteReader()
            Return True

        Catch ex As Exception
            ' The result is set to False and then the exception is rethrown, so callers receive
            ' the exception and not a False return.
            AtualizaCampoResponsavelPresente = False
            Throw ex

        Finally
            If Not sqlDR Is Nothing Then sqlDR.Close()
        End Try

    End Function

#End Region

End Class
