' Wraps the FiscalizacaoPdfBD data calls for PDF records keyed by a NroIntFiscalizacao value. Each
' method builds a new FiscalizacaoPdfBD, passes its arguments on and rethrows any exception, so
' nothing is kept between calls. Most operations come in pairs: one lets the data layer handle the
' connection, and the other takes the caller's OleDbConnection and OleDbTransaction so the work
' runs inside that transaction. ExibirPDF is the one method with its own logic: it looks up a
' report, then opens stored content or a file on disk, or reports that the report is missing.
Imports System.Collections.Generic
Imports PRCAFLIB.CCafGen
Imports PRD1LibC.GDDtrataBD
Public Class FiscalizacaoPdfRN
    
    ''' <summary>
    ''' Returns one more than the value FiscalizacaoPdfBD.ObtemProxNroInt gives, so 41 from the data
    ''' layer becomes 42. A failure propagates as an exception rather than returning the initial 0.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim FiscalizacaoPdfBD As New FiscalizacaoPdfBD

        ObtemProxNroInt = 0

        Try
            ObtemProxNroInt = FiscalizacaoPdfBD.ObtemProxNroInt
            ObtemProxNroInt += 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Uses the same increment as the overload above, but the read runs on the caller's connection
    ''' and transaction. A number taken here and then used for an insert can therefore stay within
    ''' one transaction.
    ''' </summary>
    Public Function ObtemProxNroInt(ByVal conn As System.Data.OleDb.OleDbConnection, _
                        ByVal transaction As System.Data.OleDb.OleDbTransaction) As Integer
        Dim FiscalizacaoPdfBD As New FiscalizacaoPdfBD

        ObtemProxNroInt = 0

        Try
            ObtemProxNroInt = FiscalizacaoPdfBD.ObtemProxNroInt(conn, transaction)
            ObtemProxNroInt += 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' A False result from the data layer becomes an exception that names the record's
    ''' NroIntFiscalizacao. Callers therefore get either True or an exception, never False.
    ''' </summary>
    Public Function IncluirPdf(ByVal fiscalizacaoPdfED As FiscalizacaoPdfED, _
                                ByVal pTrataBD As PRD1LibC.GDDtrataBD, ByVal pMDB As PRD1LibC.PRDataBase) As Boolean
        Dim fiscalizacaoPdfBD As New FiscalizacaoPdfBD
        Try
            If Not fiscalizacaoPdfBD.IncluirPdf(fiscalizacaoPdfED) Then
                Throw New Exception("Erro ao gravar CAFFISCALIZACAOPDF - " & fiscalizacaoPdfED.NroIntFiscalizacao.ToString)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Follows the same False-to-exception rule as the overload above, with the insert running on
    ''' the given connection and transaction.
    ''' </summary>
    Public Function IncluirPdf(ByVal fiscalizacaoPdfED As FiscalizacaoPdfED, _
                                ByVal conn As System.Data.OleDb.OleDbConnection, _
                                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim fiscalizacaoPdfBD As New FiscalizacaoPdfBD
        Try
            If Not fiscalizacaoPdfBD.IncluirPdf(fiscalizacaoPdfED, conn, transaction) Then
                Throw New Exception("Erro ao gravar CAFFISCALIZACAOPDF - " & fiscalizacaoPdfED.NroIntFiscalizacao.ToString)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function
    ''' <summary>
    ''' The empty list allocated here is replaced by whatever FiscalizacaoPdfBD.Lista returns, so
    ''' the caller receives that object directly.
    ''' </summary>
    Public Function Lista(ByVal nroIntFiscalizacao As Long) As List(Of FiscalizacaoPdfED)
        Dim FiscalizacaoPdfBD As New FiscalizacaoPdfBD
        Dim ListaFiscalizacaoPdfED As New List(Of FiscalizacaoPdfED)

        Try
            ListaFiscalizacaoPdfED = FiscalizacaoPdfBD.Lista(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try

        Return ListaFiscalizacaoPdfED
    End Function
    Public Function Lista(ByVal nroIntFiscalizacao As Long, _
    ByVal conn As System.Data.OleDb.OleDbConnection, ByVal transaction As System.Data.OleDb.OleDbTransaction) As List(Of FiscalizacaoPdfED)
        Dim FiscalizacaoPdfBD As New FiscalizacaoPdfBD
        Dim ListaFiscalizacaoPdfED As New List(Of FiscalizacaoPdfED)

        Try
            ListaFiscalizacaoPdfED = FiscalizacaoPdfBD.Lista(nroIntFiscalizacao, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

        Return ListaFiscalizacaoPdfED
    End Function
    ''' <summary>
    ''' Looks up one report by number and report type. Logado() then decides how to show it: when
    ''' True, the stored ArquivoPdf content is used; otherwise the file at CaminhoArquivo is opened.
    ''' </summary>
    Public Sub ExibirPDF(ByVal iNroIntFiscalizacao As Integer, ByVal iTpRelatorio As Integer)
        Dim fiscalizacaoPdfED As New FiscalizacaoPdfED
        Dim fiscalizacaoPdfBD As New FiscalizacaoPdfBD

        Dim sCaminho As String = ""

        Try
            fiscalizacaoPdfED = fiscalizacaoPdfBD.Consulta(iNroIntFiscalizacao, iTpRelatorio)
            If Not fiscalizacaoPdfED Is Nothing Then
                If Logado() Then
                    ' Usando cafSrCons
                    If Not fiscalizacaoPdfED.ArquivoPdf Is Nothing Then
                        ' Passes the content to AbrirArquivo with the name prefixed by "~", both
                        ' alone and joined to PastaTemp(). For example, NomeArquivo "rel.pdf"
                        ' gives "~rel.pdf" and PastaTemp() & "~rel.pdf".
                        AbrirArquivo(fiscalizacaoPdfED.ArquivoPdf, "~" & fiscalizacaoPdfED.NomeArquivo, PastaTemp() & "~" & fiscalizacaoPdfED.NomeArquivo)
                    Else
                        ' Handles a record that exists but has no content. Types 1 to 3 get a
                        ' message naming the report kind and file, type 4 gets a fixed message
                        ' without the file name, and any other type gets a generic one.
                        Select Case iTpRelatorio
                            Case 1
                                goGeral.FunGen.Aviso("Relatório Detalhado de Fiscalização (" & fiscalizacaoPdfED.NomeArquivo & ") não atualizado na base on-line.", Nothing)
                            Case 2
                                goGeral.FunGen.Aviso("Relatório de Procedimento Interno de Fiscalização (" & fiscalizacaoPdfED.NomeArquivo & ") não atualizado na base on-line.", Nothing)
                            Case 3
                                goGeral.FunGen.Aviso("Relatório de Fiscalização (" & fiscalizacaoPdfED.NomeArquivo & ") não atualizado na base on-line.", Nothing)
                            Case 4
                                goGeral.FunGen.Aviso("Não existe relatório gerado.", Nothing)
                            Case Else
                                goGeral.FunGen.Aviso("Relatório (" & fiscalizacaoPdfED.NomeArquivo & ") não atualizado na base on-line.", Nothing)
                        End Select
                    End If
                Else
                    ' Não usando cafSrCons
                    sCaminho = fiscalizacaoPdfED.CaminhoArquivo
                    If My.Computer.FileSystem.FileExists(sCaminho) Then
                        ' Process.Start on a document path opens it with the application the shell
                        ' associates with its extension.
                        Process.Start(sCaminho)
                    Else
                        ' In this branch a missing file is raised as an exception rather than
                        ' shown through Aviso.
                        Throw New Exception("O arquivo " & sCaminho & " não foi encontrado.")
                    End If
                End If
            Else
                ' Handles the case where no record matches the number and type. When Logado() is
                ' True, the same type-based choice of message applies, with no file name;
                ' otherwise an exception is thrown.
                If Logado() Then
                    ' Usando cafSrCons
                    Select Case iTpRelatorio
                        Case 1
                            goGeral.FunGen.Aviso("Relatório Detalhado de Fiscalização não encontrado.", Nothing)
                        Case 2
                            goGeral.FunGen.Aviso("Relatório de Procedimento Interno de Fiscalização não encontrado.", Nothing)
                        Case 3
                            goGeral.FunGen.Aviso("Relatório de Fiscalização não encontrado.", Nothing)
                        Case 4
                            goGeral.FunGen.Aviso("Não existe relatório gerado.", Nothing)
                        Case Else
                            goGeral.FunGen.Aviso("Relatório não encontrado.", Nothing)
                    End Select
                Else
                    Throw New Exception("Relatório não encontrado.")
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns the data layer's result unchanged, with the work running on the caller's connection
    ''' and transaction.
    ''' </summary>
    Public Function LimpaBaseFiscalizacaoPdf( _
                ByVal conn As System.Data.OleDb.OleDbConnection, _
                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim FiscalizacaoPdfBD As New FiscalizacaoPdfBD
        Try
            LimpaBaseFiscalizacaoPdf = FiscalizacaoPdfBD.LimpaBaseFiscalizacaoPdf(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Returns the data layer's result for the single record nroIntFiscaliz, on the caller's
    ''' connection and transaction.
    ''' </summary>
    Public Function LimpaRegistroFiscalizacaoPdf(ByVal nroIntFiscaliz As Integer, _
                ByVal conn As System.Data.OleDb.OleDbConnection, _
                ByVal transaction As System.Data.OleDb.OleDbTransaction) As Boolean
        Dim FiscalizacaoPdfBD As New FiscalizacaoPdfBD
        Try
            LimpaRegistroFiscalizacaoPdf = FiscalizacaoPdfBD.LimpaRegistroFiscalizacaoPdf(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

End Class
