Imports TELLEREN.CriterioFiscalizacaoCredenciadoWS
Imports System.Collections.Generic
Imports System.Data.OleDb

''' <summary>
''' Destination types of the CritCreden criterion. Lista and the Limpa methods rethrow database
''' errors, while AtualizaBaseTipoDestino reports them only as False.
''' </summary>
Public Class TipoDestinoCritCredenRN
    ' Lista todos os Tipos de Destinos por Criterio de Fiscalizacao de Credenciado
    ' <PARAM> Long nroIntCritFiscCreden - Chave da tabela de criterio de fiscalizacao de credenciado
    ' <RETORNO> List(Of TipoDestinoCritCredenED) - Retorna uma lista de Tipos de Destino
    Public Function Lista(ByVal nroIntCritFiscCreden As Long) As List(Of TipoDestinoCritCredenED)
        Dim tpDestinoCritCredenBD As New TipoDestinoCritCredenBD            ' Objeto BD de Criterio de Fiscalizacao de Credenciado
        Dim thisList As New List(Of TipoDestinoCritCredenED)                ' Objeto ED de Criterio de Fiscalizacao de Credenciado

        Try
            ' Lista Todos os CriterioCredenciado com mesmo objetivo
            thisList = tpDestinoCritCredenBD.Lista(nroIntCritFiscCreden)

        Catch ex As Exception
            Throw ex
        End Try

        ' The empty list created above is replaced by the BD result, which the caller gets as is.
        Return thisList
    End Function

    Public Function LimpaBaseTipoDestinoCritCreden(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritCredenBD As New TipoDestinoCritCredenBD
        Try
            ' Uses the caller's connection and transaction. This class never commits, rolls back
            ' or closes them.
            Return tpDestinoCritCredenBD.LimpaBaseTipoDestinoCritCreden(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function LimpaRegistroTipoDestinoCritCreden(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim tpDestinoCritCredenBD As New TipoDestinoCritCredenBD
        Try
            Return tpDestinoCritCredenBD.LimpaRegistroTipoDestinoCritCreden(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function AtualizaBaseTipoDestino(ByVal lstTpDestinoEDWS() As tipoDestinoCriterioCredenciadoED, ByVal conexao As OleDbConnection, ByVal transacao As OleDbTransaction) As Boolean
        AtualizaBaseTipoDestino = False
        Try
            Dim tpDestinoCritCredenBD As New TipoDestinoCritCredenBD
            AtualizaBaseTipoDestino = tpDestinoCritCredenBD.AtualizaBaseTipoDestino(lstTpDestinoEDWS, conexao, transacao)
        Catch excpt As Exception
            ' The exception is dropped here and the transaction is not touched. The caller must
            ' treat False as failure and decide on rollback.
            AtualizaBaseTipoDestino = False
            Exit Function
        End Try
    End Function
End Class
