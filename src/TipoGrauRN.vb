' Reads TipoGrauED records through TipoGrauBD, listing all of them or looking one up by number,
' and rethrows BD exceptions unchanged.
Imports PRDLib
Imports System.Collections.Generic

Public Class TipoGrauRN

    Public Function Lista() As List(Of TipoGrauED)
        Dim tipoGrauBD As New TipoGrauBD
        Dim thisList As New List(Of TipoGrauED)
        Try
            thisList = tipoGrauBD.Lista()
        Catch ex As Exception
            Throw ex
        End Try
        Return thisList
    End Function

    Public Function Consulta(ByVal onroIntTipoGrau As Integer) As TipoGrauED
        Dim tipoGrauBD As New TipoGrauBD
        Dim tipoGrauED As New TipoGrauED

        tipoGrauED.NroIntTipoGrau = onroIntTipoGrau

        Try
            ' The lookup key is the argument copied into NroIntTipoGrau above, so Consulta(3) asks
            ' the BD for 3. The BD result then replaces this ED.
            tipoGrauED = tipoGrauBD.Consulta(tipoGrauED.NroIntTipoGrau)
        Catch ex As Exception
            Throw ex
        End Try
        Return tipoGrauED
    End Function
End Class
