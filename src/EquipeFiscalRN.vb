' Turns a fiscal team's membership records into a history of member pairs, and also offers a plain
' lookup of the team's records. ListaHistorico walks the rows from EquipeFiscalBD in the order
' they are returned and keeps the two members of the latest pair. For each further row it replaces
' whichever tracked member has the earlier end of validity, and it adds a new pair at each
' replacement.
Imports System.Data.OleDb
Public Class EquipeFiscalRN
    ''' <summary>
    ''' Builds history entries that each pair two team members as EquipeFiscal1 and EquipeFiscal2. A
    ''' Nothing or empty result gives an empty list. A team with a single record gives one entry
    ''' whose EquipeFiscal2 stays Nothing.
    ''' </summary>
    Public Function ListaHistorico(ByVal iNroIntEquipe As Integer) As List(Of EquipeHistoricoED)
        Dim oBD As New EquipeFiscalBD
        Dim oEquipeFiscalED2 As EquipeFiscalED()
        Dim oListaEquipeHistoricoED As New List(Of EquipeHistoricoED)
        Dim oEquipeFiscalBuscaED As New EquipeFiscalED
        Dim oEquipeFiscalAuxED As New EquipeFiscalED
        Dim oEquipeHistoricoED As New EquipeHistoricoED
        Dim i As Integer
        Dim iCompVigenciasFinais, iCompHorasFinaisVigencias As Integer
        Try
            oEquipeFiscalED2 = oBD.ListaHistorico(iNroIntEquipe)
            If Not oEquipeFiscalED2 Is Nothing Then
                For i = 0 To oEquipeFiscalED2.Length - 1

                    ' First pass only: the first two rows form the first pair and become the
                    ' tracked members. Setting i to 1 makes the For's increment resume at row 2.
                    If oListaEquipeHistoricoED.Count = 0 Then
                        oEquipeHistoricoED.EquipeFiscal1 = oEquipeFiscalED2(0)
                        If oEquipeFiscalED2.Length > 1 Then oEquipeHistoricoED.EquipeFiscal2 = oEquipeFiscalED2(1)
                        oListaEquipeHistoricoED.Add(oEquipeHistoricoED)

                        oEquipeFiscalBuscaED = oEquipeFiscalED2(0)
                        If oEquipeFiscalED2.Length > 1 Then oEquipeFiscalAuxED = oEquipeFiscalED2(1)

                        oEquipeHistoricoED = New EquipeHistoricoED

                        i = 1
                    Else
                        ' A final date in year 1 is the DateTime default and is treated as
                        ' open-ended. An open member always counts as ending later, and the first
                        ' member is checked first.
                        If oEquipeFiscalBuscaED.DthFinalVigencia.Year = 1 Then
                            iCompVigenciasFinais = 1
                            iCompHorasFinaisVigencias = 1
                        Else
                            If oEquipeFiscalAuxED.DthFinalVigencia.Year = 1 Then
                                iCompVigenciasFinais = -1
                                iCompHorasFinaisVigencias = -1
                            Else
                                ' Dates and times of day are compared separately through their
                                ' string forms. The time comparison only decides the case when the
                                ' dates are equal.
                                iCompVigenciasFinais = Date.Compare(oEquipeFiscalBuscaED.DthFinalVigencia.ToShortDateString, oEquipeFiscalAuxED.DthFinalVigencia.ToShortDateString)
                                iCompHorasFinaisVigencias = Date.Compare(oEquipeFiscalBuscaED.DthFinalVigencia.ToLongTimeString, oEquipeFiscalAuxED.DthFinalVigencia.ToLongTimeString)
                            End If
                        End If

                        ' Equal end moments: the new row replaces the tracked first member, and no
                        ' pair is added for this row.
                        If iCompVigenciasFinais = 0 And iCompHorasFinaisVigencias = 0 Then
                            oEquipeHistoricoED.EquipeFiscal1 = oEquipeFiscalED2(i)
                            oEquipeFiscalBuscaED = New EquipeFiscalED
                            oEquipeFiscalBuscaED = oEquipeFiscalED2(i)
                        ElseIf iCompVigenciasFinais > 0 Or (iCompVigenciasFinais = 0 And iCompHorasFinaisVigencias > 0) Then
                            oEquipeHistoricoED.EquipeFiscal2 = oEquipeFiscalED2(i)
                            oEquipeFiscalAuxED = New EquipeFiscalED
                            oEquipeFiscalAuxED = oEquipeFiscalED2(i)

                            oEquipeHistoricoED.EquipeFiscal1 = oEquipeFiscalBuscaED
                            oListaEquipeHistoricoED.Add(oEquipeHistoricoED)

                            oEquipeHistoricoED = New EquipeHistoricoED
                        Else
                            oEquipeHistoricoED.EquipeFiscal1 = oEquipeFiscalED2(i)
                            oEquipeFiscalBuscaED = New EquipeFiscalED
                            oEquipeFiscalBuscaED = oEquipeFiscalED2(i)

                            oEquipeHistoricoED.EquipeFiscal2 = oEquipeFiscalAuxED
                            oListaEquipeHistoricoED.Add(oEquipeHistoricoED)

                            oEquipeHistoricoED = New EquipeHistoricoED
                        End If
                    End If

                Next
            End If

            Return oListaEquipeHistoricoED
        Catch ex As Exception
            Throw (ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the team's records exactly as EquipeFiscalBD.Consulta gives them; the list made
    ''' below is discarded.
    ''' </summary>
    Public Function Consulta(ByVal iNroIntEquipe As Integer) As List(Of EquipeFiscalED)
        Dim oBD As New EquipeFiscalBD
        Dim oEquipeFiscalED As New List(Of EquipeFiscalED)

        Try
            oEquipeFiscalED = oBD.Consulta(iNroIntEquipe)
        Catch ex As Exception
            Throw (ex)
        End Try
        Return oEquipeFiscalED

    End Function
End Class
