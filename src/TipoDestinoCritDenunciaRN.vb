Imports PRCAFLIB.CriterioFiscDenunciaWS
Imports System.Collections.Generic
Imports System.Data.OleDb

''' <summary>
''' Destination types of the CritDenuncia criterion, with web-service types from
''' PRCAFLIB.CriterioFiscDenunciaWS. Lista and the Limpa methods rethrow, but
''' AtualizaBaseTipoDestino returns False instead.
''' </summary>
Public Class TipoDestinoCritDenunciaRN
    ' Lista todos os Tipos de Destinos por Criterio de Fiscalizacao de denuncia
    ' <PARAM> Long nroIntCritDenun - Chave da tabela de criterio de fiscalizacao de denuncia
    ' <RETORNO> List(Of TipoDestinoCritDenunciaED) - Retorna uma lista de Tipos de Destino
    Public Function Lista(ByVal nroIntCritDenun As Long) As List(Of TipoDestinoCritDenunciaED)
        Dim tpDestinoCritDenunciaBD As New TipoDestinoCritDenunciaBD            ' Objeto BD de Criterio de Fiscalizacao de denuncia
        Dim thisList As New List(Of TipoDestinoCritDenunciaED)                ' Objeto ED de Criterio de Fiscalizacao de denuncia

        Try
            ' Lista Todos os CriterioDenuncia com mesmo objetivo
            thisList = tpDestinoCritDenunciaBD.Lista(nroIntCritDenun)

        Catch ex As Exception
            Throw ex
        End Try

        ' Callers get the BD's list as is, and the empty list created above is discarded.
        Return thisList
    End Function

    Public Function LimpaBaseTipoDestinoCritDenuncia(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritDenunciaBD As New TipoDestinoCritDenunciaBD
        Try
            Return tpDestinoCritDenunciaBD.LimpaBaseTipoDestinoCritDenuncia(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function LimpaRegistroTipoDestinoCritDenuncia(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritDenunBD As New TipoDestinoCritDenunciaBD
        Try
            ' Runs in the caller's transaction, so its effect is kept or undone along with the
            ' caller's other steps.
            Return tpDestinoCritDenunBD.LimpaRegistroTipoDestinoCritDenuncia(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As PRCAFLIB.CriterioFiscDenunciaWS.tipoDestinoCritDenunciaED, ByVal conexao As OleDbConnection, ByVal transacao As OleDbTransaction) As Boolean
        AtualizaBaseTipoDestino = False
        Try
            Dim tpDestinoCritDenunBD As New TipoDestinoCritDenunciaBD
            AtualizaBaseTipoDestino = tpDestinoCritDenunBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao)
        Catch excpt As Exception
            ' A failure here leaves no exception for the caller. False is the only signal, and no
            ' rollback happens in this method.
            AtualizaBaseTipoDestino = False
            Exit Function
        End Try
    End Function

End Class
