' Delegates listing, creation, change, removal and lookup of MotivoCancFiscalizacaoED records to
' MotivoCancFiscalizacaoBD and rethrows any exception unchanged. The list and write methods share
' the motivoBD field created with the instance, while Consulta builds its own BD object.
Imports TELLEREN.MotivoCancelamentoFiscalizacaoWS
Imports System.Data.OleDb
Imports System

Public Class MotivoCancFiscalizacaoRN
    ''' <summary>
    ''' Created once per RN instance and reused by ListaMotivosCancFiscalizacao, inclui, altera and
    ''' exclui.
    ''' </summary>
    Dim motivoBD As New MotivoCancFiscalizacaoBD
    Public Function ListaMotivosCancFiscalizacao() As MotivoCancFiscalizacaoED()
        Try
            Return motivoBD.ListaMotivosCancFiscalizacao()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns whatever ED the BD insert hands back, not the argument itself.
    ''' </summary>
    Public Function inclui(ByVal motivoCancFiscEDWS As motivoCancelamentoFiscalizacaoED) As motivoCancelamentoFiscalizacaoED
        Try
            Return motivoBD.inclui(motivoCancFiscEDWS)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub altera(ByVal motivoCancFiscEDWS As motivoCancelamentoFiscalizacaoED)
        Try
            motivoBD.altera(motivoCancFiscEDWS)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub exclui(ByVal motivoCancFiscEDWS As motivoCancelamentoFiscalizacaoED)
        Try
            motivoBD.exclui(motivoCancFiscEDWS)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function Consulta(ByVal nroIntMotCanc As Integer) As MotivoCancFiscalizacaoED

        Dim motCanc As New MotivoCancFiscalizacaoED
        Dim motivoCancBD As New MotivoCancFiscalizacaoBD
        Try
            ' The BD result replaces the placeholder ED, so the caller receives exactly what the
            ' BD lookup returns.
            motCanc = motivoCancBD.Consulta(nroIntMotCanc)
        Catch excptMotivoCancFiscRN As Exception
            Throw excptMotivoCancFiscRN
        End Try
        Return motCanc

    End Function
End Class
