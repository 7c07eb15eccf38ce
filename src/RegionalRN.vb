Imports System.Collections.Generic

''' <summary>
''' Reads regional offices through RegionalBD, and errors from the BD propagate.
''' </summary>
Public Class RegionalRN

    'Lista as regionais pertencentes a uma equipe
    '<param> integer nroIntEquipe - Identificador da equipe
    '<RETORNO> List<RegionalED> - Lista de regionais
    Public Function ListaRegionaisEquipe(ByVal nroIntEquipe As Integer) As List(Of RegionalED)
        Dim lisRegionalEquipe As New List(Of RegionalED)
        Dim regionalBD As New RegionalBD
        Try
            'Lista as regionais por equipe
            lisRegionalEquipe = regionalBD.ListaRegionaisEquipe(nroIntEquipe)
        Catch excptRegionalRN As Exception
            Throw excptRegionalRN
        End Try
        Return lisRegionalEquipe
    End Function

    Public Function BuscaRegional(nroIntRegional As Integer) As RegionalED
        Dim regionalBD As New RegionalBD
        Try
            ' Returns the BD result directly, so a missing regional yields whatever the BD returns
            ' for it.
            Return regionalBD.BuscaRegional(nroIntRegional)
        Catch excptRegionalRN As Exception
            Throw excptRegionalRN
        End Try
    End Function
End Class
