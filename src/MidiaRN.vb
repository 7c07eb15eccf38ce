' Business-rule layer for media records. Each method creates a MidiaBD, forwards the call and
' rethrows any exception; a few also turn a failed data-layer result into an exception or adjust
' the returned value. Overloads taking an OleDbConnection and OleDbTransaction let inclusion,
' existence checks and clean-up run inside a transaction that the caller opens and finishes. The
' two ConverteTipoSituacaoMidia overloads map between the texts Ativo and Inativo and the
' Geral.Situacao values.
Imports System.Data.OleDb

Public Class MidiaRN

    Public Function Consulta(ByVal nroIntMidia As Int64) As MidiaED
        Dim midiaBD As New MidiaBD
        Dim midiaED As New MidiaED
        Try
            midiaED = midiaBD.Consulta(nroIntMidia)
        Catch ex As Exception
            Throw ex
        End Try
        Return midiaED
    End Function

    ''' <summary>
    ''' Reports whether MidiaBD finds a medium with this path and name, outside any transaction.
    ''' </summary>
    Public Function VerificaExistencia(ByVal caminhoMidia As String, ByVal nomeMidia As String) As Boolean
        Dim midiaBD As New MidiaBD

        Try
            If midiaBD.VerificaExistencia(caminhoMidia, nomeMidia) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Performs the same check on the caller's connection and transaction, so it runs as part of
    ''' that transaction.
    ''' </summary>
    Public Function VerificaExistencia(ByVal caminhoMidia As String, ByVal nomeMidia As String, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim midiaBD As New MidiaBD

        Try

            If midiaBD.VerificaExistencia(caminhoMidia, nomeMidia, conn, transaction) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns the media MidiaBD lists for one evaluation id.
    ''' </summary>
    Public Function Lista(ByVal nroIntAvaliacao As Int64) As List(Of MidiaED)
        Dim midiaBD As New MidiaBD
        Dim lstMidiaED As New List(Of MidiaED)
        Try
            lstMidiaED = midiaBD.Lista(nroIntAvaliacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return lstMidiaED
    End Function

    ''' <summary>
    ''' Returns True or throws: a False from MidiaBD becomes an exception naming the medium's
    ''' NroIntMidia, so callers never see False.
    ''' </summary>
    Public Function ExcluirMidia(ByVal midiaEd As MidiaED) As Boolean
        Dim midiaBD As New MidiaBD
        Try
            If Not midiaBD.ExcluirMidia(midiaEd) Then
                Throw New Exception("Erro ao excluir CAFMIDIA - " & midiaEd.NroIntMidia)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

    Public Function IncluirMidia(ByVal midiaED As MidiaED) As Boolean
        Dim midiaBD As New MidiaBD
        Try
            If Not midiaBD.IncluirMidia(midiaED) Then
                Throw New Exception("Erro ao incluir CAFMIDIA - " & midiaED.NroIntMidia)
            End If
        Catch ex As Exception
            Throw ex

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Transactional variant of IncluirMidia; the same False-to-exception rule applies, and after a
    ''' throw, rolling back is left to the caller.
    ''' </summary>
    Public Function IncluirMidia(ByVal midiaED As MidiaED, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim midiaBD As New MidiaBD
        Try
            If Not midiaBD.IncluirMidia(midiaED, conn, transaction) Then
                Throw New Exception("Erro ao incluir CAFMIDIA - " & midiaED.NroIntMidia)
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns the value from MidiaBD.ObtemProxNroInt plus one; for example, 41 from the data layer
    ''' yields 42.
    ''' </summary>
    Public Function ObtemProxNroInt() As Integer
        Dim midiaBD As New MidiaBD
        ObtemProxNroInt = Nothing
        Try
            ObtemProxNroInt = midiaBD.ObtemProxNroInt()
            ObtemProxNroInt = ObtemProxNroInt + 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only the exact texts Ativo and Inativo are mapped; any other text falls through the Select,
    ''' and the function returns 0, the Integer default.
    ''' </summary>
    Public Function ConverteTipoSituacaoMidia(ByVal situacaoMidia As String) As Integer
        Select Case situacaoMidia
            Case "Ativo"
                Return Geral.Situacao.Ativo
            Case "Inativo"
                Return Geral.Situacao.Inativo

        End Select
    End Function

    ''' <summary>
    ''' Inverse mapping; a value other than Ativo or Inativo returns Nothing.
    ''' </summary>
    Public Function ConverteTipoSituacaoMidia(ByVal intSituacaoMidia As Integer) As String
        Select Case intSituacaoMidia

            Case Geral.Situacao.Ativo
                Return "Ativo"
            Case Geral.Situacao.Inativo
                Return "Inativo"

        End Select
    End Function

    Public Function LimpaBaseMidia(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim midiaBD As New MidiaBD
        Try
            LimpaBaseMidia = midiaBD.LimpaBaseMidia(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Deletes the media tied to one inspection id inside the caller's transaction and returns the
    ''' data layer's Boolean.
    ''' </summary>
    Public Function LimpaRegistroMidia(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim midiaBD As New MidiaBD
        Try
            LimpaRegistroMidia = midiaBD.LimpaRegistroMidia(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ListaImagemRelatorio(ByVal nroIntAvaliacao As Int64) As List(Of MidiaED)
        Dim midiaBD As New MidiaBD
        Dim lstImagemMidiaED As New List(Of MidiaED)
        Try
            lstImagemMidiaED = midiaBD.ListaImagemRelatorio(nroIntAvaliacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return lstImagemMidiaED
    End Function

    ''' <summary>
    ''' Passes the web-service media objects unchanged to MidiaBD and returns its Boolean.
    ''' </summary>
    Public Function AtualizaIndRelatorio(ByVal lstMidiaEDWS As List(Of FiscalizacaoOnlineWS.midiaED)) As Boolean
        Dim midiaBD As New MidiaBD

        Try
            Return midiaBD.AtualizaIndRelatorio(lstMidiaEDWS)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function ListaMidiasDaFiscalizacao(ByVal nroIntFiscalizacao As Int64) As List(Of MidiaED)
        Dim midiaBD As New MidiaBD
        Dim lstMidiaED As New List(Of MidiaED)
        Try
            lstMidiaED = midiaBD.ListaMidiasDaFiscalizacao(nroIntFiscalizacao)
        Catch ex As Exception
            Throw ex
        End Try
        Return lstMidiaED
    End Function

End Class
