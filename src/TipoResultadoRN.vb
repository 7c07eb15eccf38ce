' Reads TipoResultadoED records through TipoResultadoBD, returning the full list or one record by
' number. A new BD object is created per call, and its exceptions are rethrown.
Imports PRDLib
Imports System.Collections.Generic

Public Class TipoResultadoRN
    Public Function Lista() As List(Of TipoResultadoED)
        Dim tipoResultadoBD As New TipoResultadoBD
        Dim thisList As New List(Of TipoResultadoED)
        Try
            thisList = tipoResultadoBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return thisList
    End Function

    Public Function Consulta(ByVal onroIntTipoResultado As Integer) As TipoResultadoED
        Dim tipoResultadoBD As New TipoResultadoBD
        Dim tipoResultadoED As New TipoResultadoED

        tipoResultadoED.NroIntTipoResultado = onroIntTipoResultado

        Try
            ' Passes the number stored just above, equal to onroIntTipoResultado, and returns
            ' whatever ED the BD produces in place of the local one.
            tipoResultadoED = tipoResultadoBD.Consulta(tipoResultadoED.NroIntTipoResultado)
        Catch ex As Exception
            Throw ex
        End Try
        Return tipoResultadoED
    End Function
End Class
