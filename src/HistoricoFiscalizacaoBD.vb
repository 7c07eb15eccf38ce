' Writes rows into the CAFHISTORICOFISCALIZ table, one per call, either through a PRD1LibC
' recordset or through an OLE DB INSERT command run on the caller's connection and transaction.
' The recordset path takes the row number from the caller's HistoricoFiscalizacaoED. The OLE DB
' path asks ObtemProxNroInt for the highest existing nroIntHistoricoFisc and uses the next value.
' ObtemProxNroInt chooses its data source by Logado(): pMDB when it returns True, otherwise a
' plain OLE DB connection. Each method closes the recordset or reader it opened and passes any
' exception back to its caller.
Imports System.Data.OleDb
Imports PRCAFLIB.PRMensagemLib
Imports PRCAFLIB

Partial Public Class HistoricoFiscalizacaoBD

    ''' <summary>
    ''' Appends one row with the recordset API: AddNew starts a blank record, the assignments below
    ''' copy the entity's values column by column, and Update writes them. The row number is used
    ''' exactly as given in NroIntHistoricoFisc, so the caller must supply a value not already in
    ''' the table. The result is True whenever the method returns, since every failure leaves as an
    ''' exception.
    ''' </summary>
    Public Function GerarHistoricoFiscalizacao(ByVal historicoFiscalizacaoED As HistoricoFiscalizacaoED, ByVal pTrataBD As PRD1LibC.GDDtrataBD, ByVal pMDB As PRD1LibC.PRDataBase) As Boolean
        Dim RsTab As PRD1LibC.PRRecordSet
        Dim dataHoraOperacao As System.DateTime = Now

        Try

            RsTab = pMDB.OpenPRRecordSet("CAFHISTORICOFISCALIZ", PRD1LibC.prTipoPRRecordset.prOpenDynamic)
            RsTab.AddNew()

            ' NroIntHistoricoFisc
            RsTab.Fields("NroIntHistoricoFisc").Value = historicoFiscalizacaoED.NroIntHistoricoFisc

            ' CodClienteKgid200
            RsTab.Fields("CodClienteKgid200").Value = historicoFiscalizacaoED.CodClienteKgid200

            ' CodGddTipoDestino
            RsTab.Fields("CodGddTipoDestino").Value = historicoFiscalizacaoED.CodGddTipoDestino

            ' Descricao
            RsTab.Fields("Descricao").Value = historicoFiscalizacaoED.Descricao

            ' DocIdentKgid205
            RsTab.Fields("DocIdentKgid205").Value = historicoFiscalizacaoED.DocIdentKgid205

            ' NroIntAvaliacao
            RsTab.Fields("NroIntAvaliacao").Value = historicoFiscalizacaoED.NroIntAvaliacao

            ' NroIntFiscalizacao
            RsTab.Fields("NroIntFiscalizacao").Value = historicoFiscalizacaoED.NroIntFiscalizacao

            ' NroIntGrupoFiscalizado
            RsTab.Fields("NroIntGrupoFiscalizado").Value = historicoFiscalizacaoED.NroIntGrupoFiscalizado

            ' NroIntItemFiscalizado
            RsTab.Fields("NroIntItemFiscalizado").Value = historicoFiscalizacaoED.NroIntItemFiscalizado

            ' UfDocIdentKgid205
            RsTab.Fields("UfDocIdentKgid205").Value = historicoFiscalizacaoED.UfDocIdentKgid205

            ' AnoCodFisc
            RsTab.Fields("anoCodFisc").Value = historicoFiscalizacaoED.AnoCodFisc

            ' SeqCodFisc
            RsTab.Fields("seqCodFisc").Value = historicoFiscalizacaoED.SeqCodFisc

            ' DthAbertura
            RsTab.Fields("dthAbertura").Value = historicoFiscalizacaoED.DthAbertura

            ' CodGddTpFiscalizacao
            RsTab.Fields("codGddTpFiscalizacao").Value = historicoFiscalizacaoED.CodGddTpFiscalizacao

            ' DthLimitePendencia
            RsTab.Fields("dthLimitePendencia").Value = historicoFiscalizacaoED.DthLimitePendencia

            ' DescricaoNomeGrupo
            RsTab.Fields("descricaoNomeGrupo").Value = historicoFiscalizacaoED.DescricaoNomeGrupo

            ' DescricaoItemFisc
            RsTab.Fields("descricaoItemFisc").Value = historicoFiscalizacaoED.DescricaoItemFisc

            ' DescricaoAvaliacao
            RsTab.Fields("descricaoAvaliacao").Value = historicoFiscalizacaoED.DescricaoAvaliacao

            ' NroIntCritFiscCreden
            RsTab.Fields("nroIntCritFiscCreden").Value = historicoFiscalizacaoED.NroIntCritFiscCreden

            ' NroIntCritFiscHab
            RsTab.Fields("nroIntCritFiscHab").Value = historicoFiscalizacaoED.NroIntCritFiscHab

            ' NroIntCritFiscVei
            RsTab.Fields("nroIntCritFiscVei").Value = historicoFiscalizacaoED.NroIntCritFiscVei

            ' NroIntCritFiscDenun
            RsTab.Fields("nroIntCritFiscDenun").Value = historicoFiscalizacaoED.NroIntCritFiscDenun

            ' NroIntCritFiscCrd
            RsTab.Fields("nroIntCritFiscCrd").Value = historicoFiscalizacaoED.NroIntCritFiscCrd

            ' NroIntCritFiscFPT
            RsTab.Fields("nroIntCritFiscFPT").Value = historicoFiscalizacaoED.NroIntCritFiscFpt

            ' NroProcessoKvin80Crva
            RsTab.Fields("nroProcKvin80Crva").Value = historicoFiscalizacaoED.NroProcessoKvin80Crva

            ' NroAutorizaKvin245FPT
            RsTab.Fields("nroAutorizKvin245Fpt").Value = historicoFiscalizacaoED.NroAutorizaKvin245FPT

            ' FormRenachKgid161Cfc
            RsTab.Fields("formRenachKgid161Cfc").Value = historicoFiscalizacaoED.FormRenachKgid161Cfc

            ' NroProcessoFPT
            RsTab.Fields("nroProcessoFpt").Value = historicoFiscalizacaoED.NroProcessoFPT

            ' NsuKcrd100Crd
            RsTab.Fields("nsuKcrd100Crd").Value = historicoFiscalizacaoED.NsuKcrd100Crd

            ' Only this call writes the values assigned since AddNew; if any assignment above
            ' throws, control skips it and goes straight to the Finally that closes the recordset.
            RsTab.Update()

        Catch ex As Exception
            Throw (ex)
        Finally
            ' RsTab is checked for Nothing because OpenPRRecordSet can throw before anything is
            ' assigned to it.
            If Not RsTab Is Nothing Then RsTab.CloseRSet()
        End Try

        GerarHistoricoFiscalizacao = True

    End Function

    ''' <summary>
    ''' Inserts one row with a parameterised OLE DB command on the caller's open connection and
    ''' transaction, so the insert commits or rolls back together with the caller's other work. The
    ''' entity's NroIntHistoricoFisc is not used here; the id is computed from the table instead.
    ''' </summary>
    Public Function GerarHistoricoFiscalizacao(ByVal historicoFiscalizacaoED As HistoricoFiscalizacaoED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim sSQL, aux, sComando As String
        Dim prdr As System.Data.OleDb.OleDbDataReader
        Dim prCmd As System.Data.OleDb.OleDbCommand
        Dim parametros As New List(Of Object)

        Try

            ' OLE DB binds ? placeholders by position, so the column list, the placeholders and
            ' the order of the parametros.Add calls must stay in step. The first ten placeholders
            ' cover the columns up to UfDocIdentKgid205; the rest of the statement is built once
            ' the year and sequence values have been checked.
            sComando =
                "INSERT INTO CAFHISTORICOFISCALIZ ( " &
                "NroIntHistoricoFisc, " &
                "CodClienteKgid200, " &
                "CodGddTipoDestino, " &
                "Descricao, " &
                "DocIdentKgid205, " &
                "NroIntAvaliacao, " &
                "NroIntFiscalizacao, " &
                "NroIntGrupoFiscaliz, " &
                "NroIntItemFiscaliz, " &
                "UfDocIdentKgid205, " &
                "anoCodFisc, " &
                "seqCodFisc, " &
                "dthAbertura, " &
                "codGddTpFiscalizacao, " &
                "dthLimitePendencia, " &
                "descricaoNomeGrupo, " &
                "descricaoItemFisc, " &
                "descricaoAvaliacao, " &
                "descricaoCriterio, " &
                "seqCodApresentacao, " &
                "nroIntCritFiscCreden, " &
                "nroIntCritFiscHab, " &
                "nroIntCritFiscVei, " &
                "nroIntCritFiscDenun, " &
                "nroIntCritFiscCrd, " &
                "nroIntCritFiscFPT, " &
                "codGddTpExpediente, " &
                "nroProcKvin80Crva, " &
                "nroAutorizKvin245Fpt, " &
                "formRenachKgid161Cfc, " &
                "nroProcessoFpt, " &
                "nsuKcrd100Crd " &
                ")" &
                "VALUES ( " &
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "

            ' ObtemProxNroInt returns the highest existing id, or 0, so adding 1 gives the next
            ' one: with ids 5, 9 and 12 present the new row gets 13, and an empty table gives 1.
            ' When Logado() is False the lookup runs in this same transaction, so it sees rows
            ' this transaction has already inserted.
            parametros.Add(ObtemProxNroInt(conn, transaction) + 1)
            parametros.Add(historicoFiscalizacaoED.CodClienteKgid200)
            parametros.Add(historicoFiscalizacaoED.CodGddTipoDestino)
            parametros.Add(historicoFiscalizacaoED.Descricao)
            parametros.Add(historicoFiscalizacaoED.DocIdentKgid205)
            parametros.Add(historicoFiscalizacaoED.NroIntAvaliacao)
            parametros.Add(historicoFiscalizacaoED.NroIntFiscalizacao)
            parametros.Add(historicoFiscalizacaoED.NroIntGrupoFiscalizado)
            parametros.Add(historicoFiscalizacaoED.NroIntItemFiscalizado)
            parametros.Add(historicoFiscalizacaoED.UfDocIdentKgid205)

            ' When AnoCodFisc is Nothing the literal 0 goes into the SQL and no parameter is
            ' added, so the column gets 0 rather than NULL and the placeholder count still matches
            ' the list.
            aux = ""
            If Not historicoFiscalizacaoED.AnoCodFisc Is Nothing Then
                aux = "?, "
                parametros.Add(historicoFiscalizacaoED.AnoCodFisc)
            Else
                aux = "0, "
            End If
            aux = sComando & aux

            ' Same rule for SeqCodFisc: with both values Nothing the statement has 30 placeholders
            ' and 30 parameters; with both set it has 32.
            If Not historicoFiscalizacaoED.SeqCodFisc Is Nothing Then
                aux = aux & "?, "
                parametros.Add(historicoFiscalizacaoED.SeqCodFisc)
            Else
                aux = aux & "0, "
            End If

            ' These twenty placeholders end the statement, one for each value added below, from
            ' dthAbertura through nsuKcrd100Crd.
            aux = aux & "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            parametros.Add(historicoFiscalizacaoED.DthAbertura)
            parametros.Add(historicoFiscalizacaoED.CodGddTpFiscalizacao)
            parametros.Add(historicoFiscalizacaoED.DthLimitePendencia)
            parametros.Add(historicoFiscalizacaoED.DescricaoNomeGrupo)
            parametros.Add(historicoFiscalizacaoED.DescricaoItemFisc)
            parametros.Add(historicoFiscalizacaoED.DescricaoAvaliacao)
            parametros.Add(historicoFiscalizacaoED.DescricaoCriterio)
            parametros.Add(historicoFiscalizacaoED.SeqCodApresentacao)
            parametros.Add(historicoFiscalizacaoED.NroIntCritFiscCreden)
            parametros.Add(historicoFiscalizacaoED.NroIntCritFiscHab)
            parametros.Add(historicoFiscalizacaoED.NroIntCritFiscVei)
            parametros.Add(historicoFiscalizacaoED.NroIntCritFiscDenun)
            parametros.Add(historicoFiscalizacaoED.NroIntCritFiscCrd)
            parametros.Add(historicoFiscalizacaoED.NroIntCritFiscFpt)
            parametros.Add(historicoFiscalizacaoED.CodGddTipoExpediente)
            parametros.Add(historicoFiscalizacaoED.NroProcessoKvin80Crva)
            parametros.Add(historicoFiscalizacaoED.NroAutorizaKvin245FPT)
            parametros.Add(historicoFiscalizacaoED.FormRenachKgid161Cfc)
            parametros.Add(historicoFiscalizacaoED.NroProcessoFPT)
            parametros.Add(historicoFiscalizacaoED.NsuKcrd100Crd)

            sSQL = aux
            prCmd = New OleDbCommand(sSQL, conn, transaction)
            For Each valor As Object In parametros
                ' If() swaps Nothing for DBNull.Value, which OLE DB needs in order to send a SQL
                ' NULL; the "?" name plays no part in matching, only the position does.
                prCmd.Parameters.AddWithValue("?", If(valor, DBNull.Value))
            Next
            ' The INSERT runs through ExecuteReader; the reader returns no rows, but it must be
            ' closed before the connection can run another command.
            prdr = prCmd.ExecuteReader

        Catch ex As Exception
            Throw (ex)
        Finally
            If Not prdr Is Nothing Then prdr.Close()
        End Try

        ' Reached only after the insert ran without an exception.
        GerarHistoricoFiscalizacao = True

    End Function

    ''' <summary>
    ''' Despite the name, returns the current highest nroIntHistoricoFisc, not the next one, and
    ''' callers add 1 themselves. The query sorts in descending order and reads only the first row,
    ''' giving 0 when the table is empty. When Logado() returns True it reads through pMDB;
    ''' otherwise it opens and closes its own connection built from GetStringConexao().
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim xnumint As Integer = 0
        Dim xsql As String
        xsql = " SELECT *  FROM CAFHISTORICOFISCALIZ   H  ORDER BY nroIntHistoricoFisc DESC "
        If Logado() Then
            Dim prRs As PRD1LibC.PRRecordSet
            Try
                prRs = pMDB.OpenPRRecordSet(xsql, PRD1LibC.prTipoPRRecordset.prOpenStatic)

                ' An empty table yields 0, so the first id a caller builds from it is 1.
                If prRs.RecordCount > 0 Then
                    xnumint = prRs.Fields("nroIntHistoricoFisc").Value
                Else
                    xnumint = 0
                End If

            Catch ex As Exception
                Throw (ex)
            Finally
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try
        Else
            Dim prConn As New OleDbConnection
            Dim prCmd As New OleDbCommand
            Dim prdr As System.Data.OleDb.OleDbDataReader
            Try
                prConn.ConnectionString = GetStringConexao()

                prCmd.CommandText = xsql
                prConn.Open()
                prCmd.Connection = prConn
                prdr = prCmd.ExecuteReader

                ' Read returns False only when the table is empty; otherwise the first row of the
                ' descending sort holds the largest id.
                If prdr.Read Then
                    xnumint = prdr("nroIntHistoricoFisc")
                Else
                    xnumint = 0
                End If

            Catch ex As Exception
                Throw (ex)
            Finally
                If Not prdr Is Nothing Then prdr.Close()
                ' The connection was opened in this method, so it is closed here as well, after
                ' the reader that used it.
                prConn.Close()
            End Try
        End If

        Return xnumint

    End Function
    ''' <summary>
    ''' Same lookup as the parameterless overload, but when Logado() is False the query runs on the
    ''' caller's connection and transaction, which this method neither opens nor closes. That lets
    ''' GerarHistoricoFiscalizacao read the maximum inside the same transaction it inserts in. When
    ''' Logado() is True both arguments are ignored and pMDB is used.
    ''' </summary>
    Public Function ObtemProxNroInt(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Integer
        Dim xnumint As Integer = 0
        Dim xsql As String
        xsql = " SELECT *  FROM CAFHISTORICOFISCALIZ   H  ORDER BY nroIntHistoricoFisc DESC "
        If Logado() Then
            Dim prRs As PRD1LibC.PRRecordSet
            Try
                prRs = pMDB.OpenPRRecordSet(xsql, PRD1LibC.prTipoPRRecordset.prOpenStatic)

                If prRs.RecordCount > 0 Then
                    xnumint = prRs.Fields("nroIntHistoricoFisc").Value
                Else
                    xnumint = 0
                End If

            Catch ex As Exception
                Throw (ex)
            Finally
                If Not prRs Is Nothing Then prRs.CloseRSet()
            End Try
        Else
            Dim prCmd As OleDbCommand
            Dim prdr As System.Data.OleDb.OleDbDataReader
            Try

                ' The transaction must be passed to the command, because OLE DB refuses to run a
                ' command on a connection with a pending transaction unless that transaction is
                ' attached.
                prCmd = New OleDbCommand(xsql, conn, transaction)
                prdr = prCmd.ExecuteReader

                If prdr.Read Then
                    xnumint = prdr("nroIntHistoricoFisc")
                Else
                    xnumint = 0
                End If

            Catch ex As Exception
                Throw (ex)
            Finally
                ' Only the reader is closed; the connection belongs to the caller and stays open
                ' for the insert that follows.
                If Not prdr Is Nothing Then prdr.Close()
            End Try
        End If

        Return xnumint

    End Function


End Class
