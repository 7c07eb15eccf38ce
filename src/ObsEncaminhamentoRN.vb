Imports PRDLib
Imports System.Data.OleDb
Imports System.Collections.Generic

''' <summary>
''' Read-only access to ObsEncaminhamento. Each call creates its own BD object, so nothing is kept
''' between calls.
''' </summary>
Public Class ObsEncaminhamentoRN

    ' Lista de todas as ObsEncaminhamento
    Public Function Lista() As List(Of ObsEncaminhamentoED)
        Dim obsEncaminhamentoBD As New ObsEncaminhamentoBD       ' Objeto do Banco de Dados de ObsEncaminhamento
        Dim listObsEncaminhamento As New List(Of ObsEncaminhamentoED)
        Try
            ' Chama a lista do Banco de Dados
            listObsEncaminhamento = obsEncaminhamentoBD.Lista()
        Catch excptObsEncaminhamento As Exception
            Throw excptObsEncaminhamento
        End Try
        ' The empty list made above is replaced by the BD result, so the caller gets exactly what
        ' the BD returns.
        Return listObsEncaminhamento
    End Function

    ' Consulta uma única ObsEncaminhamento filtrada pelo numero interno
    Public Function Consulta(ByVal nroIntObsEncamin As Integer) As ObsEncaminhamentoED
        Dim obsEncaminhamentoBD As New ObsEncaminhamentoBD     ' Objeto do Banco de Dados de ObsEncaminhamento
        Dim obsEncaminhamentoED As New ObsEncaminhamentoED     ' Objeto ED de ObsEncaminhamento

        Try
            ' Consulta o ObsEncaminhamento no Banco de Dados
            obsEncaminhamentoED = obsEncaminhamentoBD.Consulta(nroIntObsEncamin)
        Catch excptObsEncaminhamento As Exception
            Throw excptObsEncaminhamento
        End Try
        Return obsEncaminhamentoED
    End Function
End Class
