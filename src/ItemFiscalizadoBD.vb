''' <summary>
''' Reads and deletes rows of the CAFITEMFISCALIZADO table and copies each row into an
''' ItemFiscalizadoED, one property per column. Lista and ListaApresentacaoGuiaOFF return every item
''' of one group, and Consulta returns a single item by its number. Each of these three reads picks
''' its access path at call time: when Logado() is True it goes through pMDB.OpenPRRecordSet,
''' otherwise it opens its own OleDb connection from GetStringConexao(). In both paths a column that
''' holds DBNull is skipped, so that property keeps the default set by ItemFiscalizadoED. The two
''' delete methods run on a connection and transaction supplied by the caller, so several deletes
''' can be committed or rolled back together.
''' </summary>
Public Class ItemFiscalizadoBD

    ''' <summary>
    ''' Pesquisa os itens a serem fiscalizados
    ''' </summary>
    Public Function Lista(ByVal nroIntGrupoFiscalizado As Long) As List(Of ItemFiscalizadoED)
        ' The list is created before the branch, so both access paths fill the same instance. A
        ' group with no rows returns this empty list rather than Nothing.
        Dim listaItens As New List(Of ItemFiscalizadoED)
        ' The number is joined straight into the text, so Lista(7) runs "SELECT * FROM
        ' CAFITEMFISCALIZADO WHERE nroIntGrupoFiscaliz = 7 ORDER BY descricao, nomeCandidatoCfc".
        ' Items with equal descricao are then ordered by nomeCandidatoCfc.
        Dim sSQL As String = " SELECT *  FROM CAFITEMFISCALIZADO WHERE nroIntGrupoFiscaliz = " & nroIntGrupoFiscalizado & " ORDER BY descricao, nomeCandidatoCfc"

        ' Both branches send the same sSQL and copy the same columns. A change to the column
        ' mapping must be made in both branches, or results will differ depending on which path is
        ' taken.
        If Logado() Then
            'acessa o banco de dados pelas classes do PRD1
            Dim rst As PRD1LibC.PRRecordSet
            Try
                ' The recordset is opened forward-only, so the rows can be walked once from first
                ' to last. That is all this loop needs.
                rst = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)
                ' The loop ends when EOF turns True. It depends on the MoveNext at the bottom of
                ' the body, because without it the same row would be read forever.
                While (Not rst.EOF)
                    Dim item As New ItemFiscalizadoED
                    ' Each column is tested against DBNull.Value before being copied, because
                    ' assigning DBNull to a typed property would throw. The Object value is
                    ' assigned as is, so a column whose type can't convert to the property's type
                    ' still throws here and ends the loop.
                    If rst.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value Then item.NroItemFiscalizado = rst.Fields("nroIntItemFiscaliz").Value
                    If rst.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value Then item.NroIntGrupoFiscalizado = rst.Fields("nroIntGrupoFiscaliz").Value
                    If rst.Fields("descricao").Value IsNot DBNull.Value Then item.Descricao = rst.Fields("descricao").Value
                    If rst.Fields("docIdentRgIvd").Value IsNot DBNull.Value Then item.DocIdentRgIvd = rst.Fields("docIdentRgIvd").Value
                    If rst.Fields("ufDocIdentIvd").Value IsNot DBNull.Value Then item.UfDocIdentIvd = rst.Fields("ufDocIdentIvd").Value
                    If rst.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value Then item.NroProcessoKvin80Crva = rst.Fields("nroProcKvin80Crva").Value
                    If rst.Fields("placaCrva").Value IsNot DBNull.Value Then item.PlacaCrva = rst.Fields("placaCrva").Value
                    If rst.Fields("dtProcCrva").Value IsNot DBNull.Value Then item.DtProcessoCrva = rst.Fields("dtProcCrva").Value
                    If rst.Fields("nomeIvdCrva").Value IsNot DBNull.Value Then item.NomeIvdCrva = rst.Fields("nomeIvdCrva").Value
                    If rst.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value Then item.NsuKcrd100Crd = rst.Fields("nsuKcrd100Crd").Value
                    If rst.Fields("placaCrd").Value IsNot DBNull.Value Then item.PlacaCrd = rst.Fields("placaCrd").Value
                    If rst.Fields("dtProcCrd").Value IsNot DBNull.Value Then item.DtProcessoCrd = rst.Fields("dtProcCrd").Value
                    If rst.Fields("chassiCrd").Value IsNot DBNull.Value Then item.ChassiCrd = rst.Fields("chassiCrd").Value
                    If rst.Fields("nomeCandidatoCfc").Value IsNot DBNull.Value Then item.NomeCandidatoCfc = rst.Fields("nomeCandidatoCfc").Value
                    ' The four FPT columns are read here and in the ADO.NET branch of this method.
                    ' Consulta and ListaApresentacaoGuiaOFF don't copy them, so the FPT properties
                    ' are filled only in items returned by Lista.
                    If rst.Fields("dtFabrFPT").Value IsNot DBNull.Value Then item.DtFabrFPT = rst.Fields("dtFabrFPT").Value
                    If rst.Fields("placaFPT").Value IsNot DBNull.Value Then item.PlacaFPT = rst.Fields("placaFPT").Value
                    If rst.Fields("nroProcessoFPT").Value IsNot DBNull.Value Then item.NroProcessoFPT = rst.Fields("nroProcessoFPT").Value
                    If rst.Fields("nroAutorizKvin245FPT").Value IsNot DBNull.Value Then item.NroAutorizKvin245FPT = rst.Fields("nroAutorizKvin245FPT").Value
                    If rst.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value Then item.FormRenachKgid161Cfc = rst.Fields("formRenachKgid161Cfc").Value
                    If rst.Fields("dtConclusaoCfc").Value IsNot DBNull.Value Then item.DtConclusaoCfc = rst.Fields("dtConclusaoCfc").Value
                    If rst.Fields("codIndivCfc").Value IsNot DBNull.Value Then item.CodIndivCfc = rst.Fields("codIndivCfc").Value
                    If rst.Fields("nroQuilometragemCfc").Value IsNot DBNull.Value Then item.NroQuilometragemCfc = rst.Fields("nroQuilometragemCfc").Value
                    If rst.Fields("docIdentCandCfc").Value IsNot DBNull.Value Then item.DocIdentCandCfc = rst.Fields("docIdentCandCfc").Value
                    If rst.Fields("ufDocIdentCandCfc").Value IsNot DBNull.Value Then item.UfDocIdentCandCfc = rst.Fields("ufDocIdentCandCfc").Value
                    If rst.Fields("dthDownload").Value IsNot DBNull.Value Then item.DthDownload = rst.Fields("dthDownload").Value
                    If rst.Fields("situacaoKgid161Cfc").Value IsNot DBNull.Value Then item.SituacaoKgid161Cfc = rst.Fields("situacaoKgid161Cfc").Value
                    If rst.Fields("codCursoK510Cfc").Value IsNot DBNull.Value Then item.CodCursoK510Cfc = rst.Fields("codCursoK510Cfc").Value
                    If rst.Fields("horaCfc").Value IsNot DBNull.Value Then item.HoraCfc = rst.Fields("horaCfc").Value
                    If rst.Fields("nomeExaminadorCfc").Value IsNot DBNull.Value Then item.NomeExaminadorCfc = rst.Fields("nomeExaminadorCfc").Value
                    If rst.Fields("docIdentExamCfc").Value IsNot DBNull.Value Then item.DocIdentExamCfc = rst.Fields("docIdentExamCfc").Value
                    If rst.Fields("ufDocIdentExamCfc").Value IsNot DBNull.Value Then item.UfDocIdentExamCfc = rst.Fields("ufDocIdentExamCfc").Value
                    If rst.Fields("docIdentInstrutorCfc").Value IsNot DBNull.Value Then item.DocIdentInstrutorCfc = rst.Fields("docIdentInstrutorCfc").Value
                    If rst.Fields("nomeInstrutorCfc").Value IsNot DBNull.Value Then item.NomeInstrutorCfc = rst.Fields("nomeInstrutorCfc").Value
                    If rst.Fields("placaCFC").Value IsNot DBNull.Value Then item.PlacaCfc = rst.Fields("placaCFC").Value
                    ' dtAbertProcesso is copied only by Lista. Items from the other two read
                    ' methods keep the default DtAberturaProcesso.
                    If rst.Fields("dtAbertProcesso").Value IsNot DBNull.Value Then item.DtAberturaProcesso = rst.Fields("dtAbertProcesso").Value

                    ' A new ItemFiscalizadoED is built for every row, so list entries never share
                    ' an instance. They are added in the order set by the query's ORDER BY.
                    listaItens.Add(item)
                    ' This moves to the next row, which is what lets the EOF test at the top of
                    ' the loop end the walk.
                    rst.MoveNext()
                End While
            Catch ex As Exception
                ' Any failure, from opening or from a column conversion, goes to the caller after
                ' Finally has closed the recordset. Items already added are not returned.
                Throw ex
            Finally
                ' The check covers a failure inside OpenPRRecordSet, which leaves rst without a
                ' recordset to close.
                If rst IsNot Nothing Then
                    rst.CloseRSet()
                End If
            End Try


        Else
            'acessa o banco de dados pelo ADO.Net
            Dim conn As New OleDb.OleDbConnection
            ' Each call builds its own connection and command and closes the connection in
            ' Finally. Nothing is shared between calls or held by the class.
            Dim comm As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Try
                ' The connection string is fetched from GetStringConexao() on every call, so a
                ' change in what it returns takes effect on the next read.
                conn.ConnectionString = GetStringConexao()
                comm.CommandText = sSQL
                conn.Open()
                ' The command only needs its connection before ExecuteReader. Setting it after
                ' Open is therefore fine.
                comm.Connection = conn
                dr = comm.ExecuteReader()
                ' Read advances to the next row and returns False past the last one. That is why
                ' this loop has no separate move step, unlike the recordset loop.
                While dr.Read()
                    Dim item As New ItemFiscalizadoED
                    ' dr(name) returns the column as Object, and a SQL NULL comes back as
                    ' DBNull.Value. Such columns are skipped, as in the recordset branch.
                    If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then item.NroItemFiscalizado = dr("nroIntItemFiscaliz")
                    If dr("nroIntGrupoFiscaliz") IsNot DBNull.Value Then item.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    If dr("descricao") IsNot DBNull.Value Then item.Descricao = dr("descricao")
                    If dr("docIdentRgIvd") IsNot DBNull.Value Then item.DocIdentRgIvd = dr("docIdentRgIvd")
                    If dr("ufDocIdentIvd") IsNot DBNull.Value Then item.UfDocIdentIvd = dr("ufDocIdentIvd")
                    If dr("nroProcKvin80Crva") IsNot DBNull.Value Then item.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    If dr("placaCrva") IsNot DBNull.Value Then item.PlacaCrva = dr("placaCrva")
                    If dr("dtProcCrva") IsNot DBNull.Value Then item.DtProcessoCrva = dr("dtProcCrva")
                    If dr("nomeIvdCrva") IsNot DBNull.Value Then item.NomeIvdCrva = dr("nomeIvdCrva")
                    If dr("nsuKcrd100Crd") IsNot DBNull.Value Then item.NsuKcrd100Crd = dr("nsuKcrd100Crd")
                    If dr("placaCrd") IsNot DBNull.Value Then item.PlacaCrd = dr("placaCrd")
                    If dr("dtProcCrd") IsNot DBNull.Value Then item.DtProcessoCrd = dr("dtProcCrd")
                    If dr("chassiCrd") IsNot DBNull.Value Then item.ChassiCrd = dr("chassiCrd")
                    If dr("nomeCandidatoCfc") IsNot DBNull.Value Then item.NomeCandidatoCfc = dr("nomeCandidatoCfc")
                    If dr("dtFabrFPT") IsNot DBNull.Value Then item.DtFabrFPT = dr("dtFabrFPT")
                    If dr("placaFPT") IsNot DBNull.Value Then item.PlacaFPT = dr("placaFPT")
                    If dr("nroProcessoFPT") IsNot DBNull.Value Then item.NroProcessoFPT = dr("nroProcessoFPT")
                    If dr("nroAutorizKvin245FPT") IsNot DBNull.Value Then item.NroAutorizKvin245FPT = dr("nroAutorizKvin245FPT")
                    If dr("formRenachKgid161Cfc") IsNot DBNull.Value Then item.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    If dr("dtConclusaoCfc") IsNot DBNull.Value Then item.DtConclusaoCfc = dr("dtConclusaoCfc")
                    If dr("codIndivCfc") IsNot DBNull.Value Then item.CodIndivCfc = dr("codIndivCfc")
                    If dr("nroQuilometragemCfc") IsNot DBNull.Value Then item.NroQuilometragemCfc = dr("nroQuilometragemCfc")
                    If dr("docIdentCandCfc") IsNot DBNull.Value Then item.DocIdentCandCfc = dr("docIdentCandCfc")
                    If dr("ufDocIdentCandCfc") IsNot DBNull.Value Then item.UfDocIdentCandCfc = dr("ufDocIdentCandCfc")
                    If dr("dthDownload") IsNot DBNull.Value Then item.DthDownload = dr("dthDownload")
                    If dr("situacaoKgid161Cfc") IsNot DBNull.Value Then item.SituacaoKgid161Cfc = dr("situacaoKgid161Cfc")
                    If dr("codCursoK510Cfc") IsNot DBNull.Value Then item.CodCursoK510Cfc = dr("codCursoK510Cfc")
                    If dr("horaCfc") IsNot DBNull.Value Then item.HoraCfc = dr("horaCfc")
                    If dr("nomeExaminadorCfc") IsNot DBNull.Value Then item.NomeExaminadorCfc = dr("nomeExaminadorCfc")
                    If dr("docIdentExamCfc") IsNot DBNull.Value Then item.DocIdentExamCfc = dr("docIdentExamCfc")
                    If dr("ufDocIdentExamCfc") IsNot DBNull.Value Then item.UfDocIdentExamCfc = dr("ufDocIdentExamCfc")
                    If dr("docIdentInstrutorCfc") IsNot DBNull.Value Then item.DocIdentInstrutorCfc = dr("docIdentInstrutorCfc")
                    If dr("nomeInstrutorCfc") IsNot DBNull.Value Then item.NomeInstrutorCfc = dr("nomeInstrutorCfc")
                    If dr("placaCFC") IsNot DBNull.Value Then item.PlacaCfc = dr("placaCFC")
                    If dr("dtAbertProcesso") IsNot DBNull.Value Then item.DtAberturaProcesso = dr("dtAbertProcesso")

                    ' One new instance is added per row, in query order, as in the recordset
                    ' branch.
                    listaItens.Add(item)
                End While
            Catch ex As Exception
                ' The exception reaches the caller only after Finally has closed the reader and
                ' the connection.
                Throw ex
            Finally
                ' dr stays unset when Open or ExecuteReader fails, so it is closed only if it was
                ' created.
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                ' The reader is closed before the connection. Close on a connection that never
                ' opened does nothing, so this line runs on every exit.
                conn.Close()
            End Try
        End If

        ' Returns every row read from either path, or an empty list when the group has no items.
        Return listaItens

    End Function

    ''' <summary>
    ''' Localiza um item fiscalizado
    ''' </summary>
    Public Function Consulta(ByVal nroIntItemFiscaliz As Long) As ItemFiscalizadoED
        ' The item is created up front and returned even when no row matches. Callers therefore
        ' never get Nothing and must check the properties, such as NroItemFiscalizado still at its
        ' default, to tell that nothing was found.
        Dim item As New ItemFiscalizadoED
        ' Consulta(42) runs "SELECT * FROM CAFITEMFISCALIZADO WHERE nroIntItemFiscaliz = 42". It
        ' has no ORDER BY, because only the first row returned is used.
        Dim sSQL As String = " SELECT *  FROM CAFITEMFISCALIZADO WHERE nroIntItemFiscaliz = " & nroIntItemFiscaliz

        ' This is the same path choice as in Lista, and both branches fill the same item.
        If Logado() Then
            'acessa o banco de dados pelas classes do PRD1
            Dim rst As PRD1LibC.PRRecordSet
            Try
                ' Forward-only is enough, since at most one row is read.
                rst = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)

                ' The fields are read from the current row, the first one, only when the recordset
                ' reports rows. There is no MoveNext, so any further matching rows are ignored.
                If rst.RecordCount > 0 Then

                    ' As in Lista, DBNull columns are skipped and the property keeps its default.
                    If rst.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value Then item.NroItemFiscalizado = rst.Fields("nroIntItemFiscaliz").Value
                    If rst.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value Then item.NroIntGrupoFiscalizado = rst.Fields("nroIntGrupoFiscaliz").Value
                    If rst.Fields("descricao").Value IsNot DBNull.Value Then item.Descricao = rst.Fields("descricao").Value
                    If rst.Fields("docIdentRgIvd").Value IsNot DBNull.Value Then item.DocIdentRgIvd = rst.Fields("docIdentRgIvd").Value
                    If rst.Fields("ufDocIdentIvd").Value IsNot DBNull.Value Then item.UfDocIdentIvd = rst.Fields("ufDocIdentIvd").Value
                    If rst.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value Then item.NroProcessoKvin80Crva = rst.Fields("nroProcKvin80Crva").Value
                    If rst.Fields("placaCrva").Value IsNot DBNull.Value Then item.PlacaCrva = rst.Fields("placaCrva").Value
                    If rst.Fields("dtProcCrva").Value IsNot DBNull.Value Then item.DtProcessoCrva = rst.Fields("dtProcCrva").Value
                    If rst.Fields("nomeIvdCrva").Value IsNot DBNull.Value Then item.NomeIvdCrva = rst.Fields("nomeIvdCrva").Value
                    If rst.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value Then item.NsuKcrd100Crd = rst.Fields("nsuKcrd100Crd").Value
                    If rst.Fields("placaCrd").Value IsNot DBNull.Value Then item.PlacaCrd = rst.Fields("placaCrd").Value
                    If rst.Fields("dtProcCrd").Value IsNot DBNull.Value Then item.DtProcessoCrd = rst.Fields("dtProcCrd").Value
                    If rst.Fields("chassiCrd").Value IsNot DBNull.Value Then item.ChassiCrd = rst.Fields("chassiCrd").Value
                    ' Unlike Lista, the FPT columns and dtAbertProcesso are not copied after
                    ' nomeCandidatoCfc. Those properties stay at their defaults in the returned
                    ' item.
                    If rst.Fields("nomeCandidatoCfc").Value IsNot DBNull.Value Then item.NomeCandidatoCfc = rst.Fields("nomeCandidatoCfc").Value
                    If rst.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value Then item.FormRenachKgid161Cfc = rst.Fields("formRenachKgid161Cfc").Value
                    If rst.Fields("dtConclusaoCfc").Value IsNot DBNull.Value Then item.DtConclusaoCfc = rst.Fields("dtConclusaoCfc").Value
                    If rst.Fields("codIndivCfc").Value IsNot DBNull.Value Then item.CodIndivCfc = rst.Fields("codIndivCfc").Value
                    If rst.Fields("nroQuilometragemCfc").Value IsNot DBNull.Value Then item.NroQuilometragemCfc = rst.Fields("nroQuilometragemCfc").Value
                    If rst.Fields("docIdentCandCfc").Value IsNot DBNull.Value Then item.DocIdentCandCfc = rst.Fields("docIdentCandCfc").Value
                    If rst.Fields("ufDocIdentCandCfc").Value IsNot DBNull.Value Then item.UfDocIdentCandCfc = rst.Fields("ufDocIdentCandCfc").Value
                    If rst.Fields("dthDownload").Value IsNot DBNull.Value Then item.DthDownload = rst.Fields("dthDownload").Value
                    If rst.Fields("situacaoKgid161Cfc").Value IsNot DBNull.Value Then item.SituacaoKgid161Cfc = rst.Fields("situacaoKgid161Cfc").Value
                    If rst.Fields("codCursoK510Cfc").Value IsNot DBNull.Value Then item.CodCursoK510Cfc = rst.Fields("codCursoK510Cfc").Value
                    If rst.Fields("horaCfc").Value IsNot DBNull.Value Then item.HoraCfc = rst.Fields("horaCfc").Value
                    If rst.Fields("nomeExaminadorCfc").Value IsNot DBNull.Value Then item.NomeExaminadorCfc = rst.Fields("nomeExaminadorCfc").Value
                    If rst.Fields("docIdentExamCfc").Value IsNot DBNull.Value Then item.DocIdentExamCfc = rst.Fields("docIdentExamCfc").Value
                    If rst.Fields("ufDocIdentExamCfc").Value IsNot DBNull.Value Then item.UfDocIdentExamCfc = rst.Fields("ufDocIdentExamCfc").Value
                    If rst.Fields("docIdentInstrutorCfc").Value IsNot DBNull.Value Then item.DocIdentInstrutorCfc = rst.Fields("docIdentInstrutorCfc").Value
                    If rst.Fields("nomeInstrutorCfc").Value IsNot DBNull.Value Then item.NomeInstrutorCfc = rst.Fields("nomeInstrutorCfc").Value
                    If rst.Fields("placaCFC").Value IsNot DBNull.Value Then item.PlacaCfc = rst.Fields("placaCFC").Value

                End If
            Catch ex As Exception
                ' The item is not returned on failure. The exception reaches the caller after the
                ' recordset is closed.
                Throw ex
            Finally
                If rst IsNot Nothing Then
                    ' CloseRSet runs whether or not a row was found.
                    rst.CloseRSet()
                End If
            End Try


        Else
            'acessa o banco de dados pelo ADO.Net
            Dim conn As New OleDb.OleDbConnection
            Dim comm As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Try
                ' This is a new connection per call, built as in Lista.
                conn.ConnectionString = GetStringConexao()
                comm.CommandText = sSQL
                conn.Open()
                comm.Connection = conn
                dr = comm.ExecuteReader()
                ' Read is called once, so only the first matching row is copied. When no row
                ' matches, nothing is set and the empty item is returned.
                If dr.Read Then

                    If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then item.NroItemFiscalizado = dr("nroIntItemFiscaliz")
                    If dr("nroIntGrupoFiscaliz") IsNot DBNull.Value Then item.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    If dr("descricao") IsNot DBNull.Value Then item.Descricao = dr("descricao")
                    If dr("docIdentRgIvd") IsNot DBNull.Value Then item.DocIdentRgIvd = dr("docIdentRgIvd")
                    If dr("ufDocIdentIvd") IsNot DBNull.Value Then item.UfDocIdentIvd = dr("ufDocIdentIvd")
                    If dr("nroProcKvin80Crva") IsNot DBNull.Value Then item.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    If dr("placaCrva") IsNot DBNull.Value Then item.PlacaCrva = dr("placaCrva")
                    If dr("dtProcCrva") IsNot DBNull.Value Then item.DtProcessoCrva = dr("dtProcCrva")
                    If dr("nomeIvdCrva") IsNot DBNull.Value Then item.NomeIvdCrva = dr("nomeIvdCrva")
                    If dr("nsuKcrd100Crd") IsNot DBNull.Value Then item.NsuKcrd100Crd = dr("nsuKcrd100Crd")
                    If dr("placaCrd") IsNot DBNull.Value Then item.PlacaCrd = dr("placaCrd")
                    If dr("dtProcCrd") IsNot DBNull.Value Then item.DtProcessoCrd = dr("dtProcCrd")
                    If dr("chassiCrd") IsNot DBNull.Value Then item.ChassiCrd = dr("chassiCrd")
                    ' The column list stops here at placaCFC, the same as in the recordset branch,
                    ' so both paths fill the same properties.
                    If dr("nomeCandidatoCfc") IsNot DBNull.Value Then item.NomeCandidatoCfc = dr("nomeCandidatoCfc")
                    If dr("formRenachKgid161Cfc") IsNot DBNull.Value Then item.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    If dr("dtConclusaoCfc") IsNot DBNull.Value Then item.DtConclusaoCfc = dr("dtConclusaoCfc")
                    If dr("codIndivCfc") IsNot DBNull.Value Then item.CodIndivCfc = dr("codIndivCfc")
                    If dr("nroQuilometragemCfc") IsNot DBNull.Value Then item.NroQuilometragemCfc = dr("nroQuilometragemCfc")
                    If dr("docIdentCandCfc") IsNot DBNull.Value Then item.DocIdentCandCfc = dr("docIdentCandCfc")
                    If dr("ufDocIdentCandCfc") IsNot DBNull.Value Then item.UfDocIdentCandCfc = dr("ufDocIdentCandCfc")
                    If dr("dthDownload") IsNot DBNull.Value Then item.DthDownload = dr("dthDownload")
                    If dr("situacaoKgid161Cfc") IsNot DBNull.Value Then item.SituacaoKgid161Cfc = dr("situacaoKgid161Cfc")
                    If dr("codCursoK510Cfc") IsNot DBNull.Value Then item.CodCursoK510Cfc = dr("codCursoK510Cfc")
                    If dr("horaCfc") IsNot DBNull.Value Then item.HoraCfc = dr("horaCfc")
                    If dr("nomeExaminadorCfc") IsNot DBNull.Value Then item.NomeExaminadorCfc = dr("nomeExaminadorCfc")
                    If dr("docIdentExamCfc") IsNot DBNull.Value Then item.DocIdentExamCfc = dr("docIdentExamCfc")
                    If dr("ufDocIdentExamCfc") IsNot DBNull.Value Then item.UfDocIdentExamCfc = dr("ufDocIdentExamCfc")
                    If dr("docIdentInstrutorCfc") IsNot DBNull.Value Then item.DocIdentInstrutorCfc = dr("docIdentInstrutorCfc")
                    If dr("nomeInstrutorCfc") IsNot DBNull.Value Then item.NomeInstrutorCfc = dr("nomeInstrutorCfc")
                    If dr("placaCFC") IsNot DBNull.Value Then item.PlacaCfc = dr("placaCFC")


                End If
            Catch ex As Exception
                ' The exception is passed on after Finally closes the reader and the connection.
                Throw ex
            Finally
                If dr IsNot Nothing Then
                    dr.Close()
                End If
                ' The connection is closed on every exit, including when no row matched.
                conn.Close()

            End Try

        End If

        ' The result is either the filled item or the empty one built at the start. It is never
        ' Nothing.
        Return item

    End Function
    ''' <summary>
    ''' zera a fiscalização
    ''' </summary>
    Public Function LimpaBaseItemFiscalizado(ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        ' The statement has no WHERE clause, so it removes every row of CAFITEMFISCALIZADO, across
        ' all groups. The caller owns the connection and the transaction: this method neither
        ' opens, commits nor closes them.
        Dim sSQL As String = " DELETE  * FROM CAFITEMFISCALIZADO"
        Dim dr As OleDb.OleDbDataReader

        Try
            ' The command is bound to the caller's transaction. ADO.NET rejects a command on a
            ' connection with a pending local transaction unless it carries that transaction, and
            ' binding it also puts the delete under the caller's commit or rollback.
            Dim comm As New OleDb.OleDbCommand(sSQL, conn, transaction)
            ' The delete runs through ExecuteReader, which returns a reader with no rows. The
            ' count of deleted rows is not captured.
            dr = comm.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            ' The reader is closed so the caller's connection can run its next command in the same
            ' transaction. dr stays unset if the command failed before returning it.
            If dr IsNot Nothing Then
                dr.Close()
            End If
        End Try

        ' The method returns True whenever no exception was thrown, including when the table was
        ' already empty. A failure surfaces only as an exception.
        Return True
    End Function
    ''' <summary>
    ''' Apaga registro de item fiscalizado
    ''' </summary>
    Public Function LimpaRegistroItemFiscalizado(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDb.OleDbConnection, ByVal transaction As OleDb.OleDbTransaction) As Boolean
        ' The subquery finds the items by way of their groups. For nroIntFiscaliz = 3, it deletes
        ' every item whose nroIntGrupoFiscaliz belongs to a CAFGRUPOFISCALIZADO row with
        ' nroIntFiscalizacao = 3. The group rows must still exist when this runs, because if they
        ' are deleted first the subquery matches nothing and the items remain.
        Dim sSQL As String = " DELETE  * FROM CAFITEMFISCALIZADO WHERE nroIntGrupoFiscaliz in (SELECT nroIntGrupoFiscaliz FROM CAFGRUPOFISCALIZADO WHERE nroIntFiscalizacao = " & nroIntFiscaliz & ")"
        Dim dr As OleDb.OleDbDataReader

        Try
            ' The command is bound to the caller's connection and transaction, as in
            ' LimpaBaseItemFiscalizado. The delete is undone if the caller rolls back.
            Dim comm As New OleDb.OleDbCommand(sSQL, conn, transaction)
            ' The count of deleted rows is not captured, so a fiscalização with no items deletes
            ' nothing and raises no error.
            dr = comm.ExecuteReader()

        Catch ex As Exception
            Throw ex
        Finally
            If dr IsNot Nothing Then
                ' Closing the reader frees the caller's connection for the next command in the
                ' same transaction.
                dr.Close()
            End If
        End Try

        ' This returns True on every run that doesn't throw, whether or not any rows were deleted.
        Return True
    End Function

    ''' <summary>
    ''' Pesquisa os itens a serem fiscalizados com mensagem de descrição reduzida OFF
    ''' </summary>
    Public Function ListaApresentacaoGuiaOFF(ByVal nroIntGrupoFiscalizado As Long) As List(Of ItemFiscalizadoED)
        ' This reads the same table and group filter as Lista, but its items hold fewer properties
        ' and are ordered only by descricao.
        Dim lista As New List(Of ItemFiscalizadoED)
        ' With ORDER BY on descricao alone, rows with equal descricao come back in whatever order
        ' the database returns them. This differs from Lista's second key, nomeCandidatoCfc.
        Dim sSQL As String = " SELECT *  FROM CAFITEMFISCALIZADO WHERE nroIntGrupoFiscaliz = " & nroIntGrupoFiscalizado & " ORDER BY descricao"

        ' The access path is chosen as in Lista, and the same columns are copied in both branches
        ' below.
        If Logado() Then
            'acessa o banco de dados pelas classes do PRD1
            Dim rst As PRD1LibC.PRRecordSet
            Try
                ' The recordset is forward-only and read once from start to end.
                rst = pMDB.OpenPRRecordSet(sSQL, PRD1LibC.prTipoPRRecordset.prForwardOnly)
                While (Not rst.EOF)
                    Dim item As New ItemFiscalizadoED
                    ' Columns holding DBNull are skipped, so the property keeps its default.
                    If rst.Fields("nroIntItemFiscaliz").Value IsNot DBNull.Value Then item.NroItemFiscalizado = rst.Fields("nroIntItemFiscaliz").Value
                    If rst.Fields("nroIntGrupoFiscaliz").Value IsNot DBNull.Value Then item.NroIntGrupoFiscalizado = rst.Fields("nroIntGrupoFiscaliz").Value
                    If rst.Fields("descricao").Value IsNot DBNull.Value Then item.Descricao = rst.Fields("descricao").Value
                    If rst.Fields("docIdentRgIvd").Value IsNot DBNull.Value Then item.DocIdentRgIvd = rst.Fields("docIdentRgIvd").Value
                    If rst.Fields("ufDocIdentIvd").Value IsNot DBNull.Value Then item.UfDocIdentIvd = rst.Fields("ufDocIdentIvd").Value
                    If rst.Fields("nroProcKvin80Crva").Value IsNot DBNull.Value Then item.NroProcessoKvin80Crva = rst.Fields("nroProcKvin80Crva").Value
                    If rst.Fields("placaCrva").Value IsNot DBNull.Value Then item.PlacaCrva = rst.Fields("placaCrva").Value
                    If rst.Fields("dtProcCrva").Value IsNot DBNull.Value Then item.DtProcessoCrva = rst.Fields("dtProcCrva").Value
                    If rst.Fields("nomeIvdCrva").Value IsNot DBNull.Value Then item.NomeIvdCrva = rst.Fields("nomeIvdCrva").Value
                    If rst.Fields("nsuKcrd100Crd").Value IsNot DBNull.Value Then item.NsuKcrd100Crd = rst.Fields("nsuKcrd100Crd").Value
                    If rst.Fields("placaCrd").Value IsNot DBNull.Value Then item.PlacaCrd = rst.Fields("placaCrd").Value
                    If rst.Fields("dtProcCrd").Value IsNot DBNull.Value Then item.DtProcessoCrd = rst.Fields("dtProcCrd").Value
                    If rst.Fields("chassiCrd").Value IsNot DBNull.Value Then item.ChassiCrd = rst.Fields("chassiCrd").Value
                    ' The FPT columns and dtAbertProcesso are not copied after nomeCandidatoCfc.
                    ' Items from this method have the same properties filled as those from
                    ' Consulta.
                    If rst.Fields("nomeCandidatoCfc").Value IsNot DBNull.Value Then item.NomeCandidatoCfc = rst.Fields("nomeCandidatoCfc").Value
                    If rst.Fields("formRenachKgid161Cfc").Value IsNot DBNull.Value Then item.FormRenachKgid161Cfc = rst.Fields("formRenachKgid161Cfc").Value
                    If rst.Fields("dtConclusaoCfc").Value IsNot DBNull.Value Then item.DtConclusaoCfc = rst.Fields("dtConclusaoCfc").Value
                    If rst.Fields("codIndivCfc").Value IsNot DBNull.Value Then item.CodIndivCfc = rst.Fields("codIndivCfc").Value
                    If rst.Fields("nroQuilometragemCfc").Value IsNot DBNull.Value Then item.NroQuilometragemCfc = rst.Fields("nroQuilometragemCfc").Value
                    If rst.Fields("docIdentCandCfc").Value IsNot DBNull.Value Then item.DocIdentCandCfc = rst.Fields("docIdentCandCfc").Value
                    If rst.Fields("ufDocIdentCandCfc").Value IsNot DBNull.Value Then item.UfDocIdentCandCfc = rst.Fields("ufDocIdentCandCfc").Value
                    If rst.Fields("dthDownload").Value IsNot DBNull.Value Then item.DthDownload = rst.Fields("dthDownload").Value
                    If rst.Fields("situacaoKgid161Cfc").Value IsNot DBNull.Value Then item.SituacaoKgid161Cfc = rst.Fields("situacaoKgid161Cfc").Value
                    If rst.Fields("codCursoK510Cfc").Value IsNot DBNull.Value Then item.CodCursoK510Cfc = rst.Fields("codCursoK510Cfc").Value
                    If rst.Fields("horaCfc").Value IsNot DBNull.Value Then item.HoraCfc = rst.Fields("horaCfc").Value
                    If rst.Fields("nomeExaminadorCfc").Value IsNot DBNull.Value Then item.NomeExaminadorCfc = rst.Fields("nomeExaminadorCfc").Value
                    If rst.Fields("docIdentExamCfc").Value IsNot DBNull.Value Then item.DocIdentExamCfc = rst.Fields("docIdentExamCfc").Value
                    If rst.Fields("ufDocIdentExamCfc").Value IsNot DBNull.Value Then item.UfDocIdentExamCfc = rst.Fields("ufDocIdentExamCfc").Value
                    If rst.Fields("docIdentInstrutorCfc").Value IsNot DBNull.Value Then item.DocIdentInstrutorCfc = rst.Fields("docIdentInstrutorCfc").Value
                    If rst.Fields("nomeInstrutorCfc").Value IsNot DBNull.Value Then item.NomeInstrutorCfc = rst.Fields("nomeInstrutorCfc").Value
                    If rst.Fields("placaCFC").Value IsNot DBNull.Value Then item.PlacaCfc = rst.Fields("placaCFC").Value

                    ' A new instance is added per row, in descricao order.
                    lista.Add(item)
                    ' Without this MoveNext the EOF test would never turn True and the loop would
                    ' not end.
                    rst.MoveNext()
                End While
            Catch ex As Exception
                ' Exceptions reach the caller after the recordset is closed, and items already
                ' read are discarded.
                Throw ex
            Finally
                If rst IsNot Nothing Then
                    ' The recordset is closed on every exit from the Try block.
                    rst.CloseRSet()
                End If
            End Try


        Else
            'acessa o banco de dados pelo ADO.Net
            Dim conn As New OleDb.OleDbConnection
            Dim comm As New OleDb.OleDbCommand
            Dim dr As OleDb.OleDbDataReader
            Try
                ' A new connection per call is opened from GetStringConexao(), as in Lista.
                conn.ConnectionString = GetStringConexao()
                comm.CommandText = sSQL
                conn.Open()
                comm.Connection = conn
                dr = comm.ExecuteReader()
                ' Read both advances and reports whether a row is left.
                While dr.Read()
                    Dim item As New ItemFiscalizadoED
                    ' dr(name) gives Object, and DBNull columns are skipped.
                    If dr("nroIntItemFiscaliz") IsNot DBNull.Value Then item.NroItemFiscalizado = dr("nroIntItemFiscaliz")
                    If dr("nroIntGrupoFiscaliz") IsNot DBNull.Value Then item.NroIntGrupoFiscalizado = dr("nroIntGrupoFiscaliz")
                    If dr("descricao") IsNot DBNull.Value Then item.Descricao = dr("descricao")
                    If dr("docIdentRgIvd") IsNot DBNull.Value Then item.DocIdentRgIvd = dr("docIdentRgIvd")
                    If dr("ufDocIdentIvd") IsNot DBNull.Value Then item.UfDocIdentIvd = dr("ufDocIdentIvd")
                    If dr("nroProcKvin80Crva") IsNot DBNull.Value Then item.NroProcessoKvin80Crva = dr("nroProcKvin80Crva")
                    If dr("placaCrva") IsNot DBNull.Value Then item.PlacaCrva = dr("placaCrva")
                    If dr("dtProcCrva") IsNot DBNull.Value Then item.DtProcessoCrva = dr("dtProcCrva")
                    If dr("nomeIvdCrva") IsNot DBNull.Value Then item.NomeIvdCrva = dr("nomeIvdCrva")
                    If dr("nsuKcrd100Crd") IsNot DBNull.Value Then item.NsuKcrd100Crd = dr("nsuKcrd100Crd")
                    If dr("placaCrd") IsNot DBNull.Value Then item.PlacaCrd = dr("placaCrd")
                    If dr("dtProcCrd") IsNot DBNull.Value Then item.DtProcessoCrd = dr("dtProcCrd")
                    If dr("chassiCrd") IsNot DBNull.Value Then item.ChassiCrd = dr("chassiCrd")
                    If dr("nomeCandidatoCfc") IsNot DBNull.Value Then item.NomeCandidatoCfc = dr("nomeCandidatoCfc")
                    If dr("formRenachKgid161Cfc") IsNot DBNull.Value Then item.FormRenachKgid161Cfc = dr("formRenachKgid161Cfc")
                    If dr("dtConclusaoCfc") IsNot DBNull.Value Then item.DtConclusaoCfc = dr("dtConclusaoCfc")
                    If dr("codIndivCfc") IsNot DBNull.Value Then item.CodIndivCfc = dr("codIndivCfc")
                    If dr("nroQuilometragemCfc") IsNot DBNull.Value Then item.NroQuilometragemCfc = dr("nroQuilometragemCfc")
                    If dr("docIdentCandCfc") IsNot DBNull.Value Then item.DocIdentCandCfc = dr("docIdentCandCfc")
                    If dr("ufDocIdentCandCfc") IsNot DBNull.Value Then item.UfDocIdentCandCfc = dr("ufDocIdentCandCfc")
                    If dr("dthDownload") IsNot DBNull.Value Then item.DthDownload = dr("dthDownload")
                    If dr("situacaoKgid161Cfc") IsNot DBNull.Value Then item.SituacaoKgid161Cfc = dr("situacaoKgid161Cfc")
                    If dr("codCursoK510Cfc") IsNot DBNull.Value Then item.CodCursoK510Cfc = dr("codCursoK510Cfc")
                    If dr("horaCfc") IsNot DBNull.Value Then item.HoraCfc = dr("horaCfc")
                    If dr("nomeExaminadorCfc") IsNot DBNull.Value Then item.NomeExaminadorCfc = dr("nomeExaminadorCfc")
                    If dr("docIdentExamCfc") IsNot DBNull.Value Then item.DocIdentExamCfc = dr("docIdentExamCfc")
                    If dr("ufDocIdentExamCfc") IsNot DBNull.Value Then item.UfDocIdentExamCfc = dr("ufDocIdentExamCfc")
                    If dr("docIdentInstrutorCfc") IsNot DBNull.Value Then item.DocIdentInstrutorCfc = dr("docIdentInstrutorCfc")
                    If dr("nomeInstrutorCfc") IsNot DBNull.Value Then item.NomeInstrutorCfc = dr("nomeInstrutorCfc")
                    If dr("placaCFC") IsNot DBNull.Value Then item.PlacaCfc = dr("placaCFC")

                    ' One instance is added per row, in query order.
                    lista.Add(item)
                End While
            Catch ex As Exception
                ' The exception is passed on after Finally closes the reader and the connection.
                Throw ex
            Finally
                If dr IsNot Nothing Then
                    ' The reader is closed only when ExecuteReader returned one.
                    dr.Close()
                End If
                ' The connection is closed on every exit, even if Open failed.
                conn.Close()
            End Try
        End If

        ' Returns the filled list, or an empty one when the group has no rows.
        Return lista

    End Function

End Class
