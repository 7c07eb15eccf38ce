' Returns the fiscal members of an equipe as EquipeFiscalED objects that hold their validity dates
' and, when known, a FiscalED carrying only the name. ListaHistorico returns the full history,
' taken from the Equipe web service when Modulo.Logado is True and from CAFEQUIPEFISCAL joined to
' CAFFISCAL otherwise. Consulta reads only the database and keeps only the members still in force.
' The two methods return different shapes: ListaHistorico returns an array that is Nothing when
' there are no members, while Consulta returns a List that is empty in that case.
Imports TELLEREN.EquipeWS
Imports System.Data.OleDb

Public Class EquipeFiscalBD
    Public Function ListaHistorico(ByVal iNroIntEquipe As Integer) As EquipeFiscalED()

        Dim aEquipeFiscalED() As EquipeFiscalED
        Dim ii As Integer = 0

        If Modulo.Logado = True Then

            Dim equipeFiscalEDWS As TELLEREN.EquipeWS.equipeFiscalED
            Dim propriedadesLista As TELLEREN.EquipeWS.propriedadesLista
            Dim listEquipeFiscalWS() As TELLEREN.EquipeWS.equipeFiscalED
            Dim equipeRNImpl As TELLEREN.EquipeWS.EquipeRNImplClient

            Try

                ' The client gets its binding from GetBind and its address from
                ' GetEndpointAddress("Equipe"), and gSubSetaDadosSessao is applied to it before
                ' the call; FechaCliente in Finally closes it whether or not the call throws.
                equipeRNImpl = New TELLEREN.EquipeWS.EquipeRNImplClient(GetBind, GetEndpointAddress("Equipe"))
                gSubSetaDadosSessao(equipeRNImpl)

                equipeFiscalEDWS = New TELLEREN.EquipeWS.equipeFiscalED()
                propriedadesLista = New TELLEREN.EquipeWS.propriedadesLista()

                ' The Specified flag must be set, or the XML serializer leaves nroIntEquipe out of
                ' the request.
                equipeFiscalEDWS.nroIntEquipeSpecified = True
                equipeFiscalEDWS.nroIntEquipe = iNroIntEquipe

                listEquipeFiscalWS = equipeRNImpl.listaHistoricoEquipe(equipeFiscalEDWS)

                If Not listEquipeFiscalWS Is Nothing Then
                    For ii = 0 To listEquipeFiscalWS.Length - 1

                        ' The array grows by one slot per member, and ReDim Preserve keeps the
                        ' earlier entries; with three members, ii runs from 0 to 2 and the array
                        ' ends with length 3. If the service returns Nothing, the array stays
                        ' Nothing.
                        ReDim Preserve aEquipeFiscalED(ii)

                        aEquipeFiscalED(ii) = New EquipeFiscalED

                        aEquipeFiscalED(ii).DthInicioVigencia = listEquipeFiscalWS(ii).dthInicioVigencia
                        aEquipeFiscalED(ii).DthFinalVigencia = listEquipeFiscalWS(ii).dthFinalVigencia
                        aEquipeFiscalED(ii).NroIntFiscal = listEquipeFiscalWS(ii).nroIntFiscal

                        ' FiscalED is created only when the service sends one, so callers must
                        ' check it for Nothing before reading NomeFiscal.
                        If Not listEquipeFiscalWS(ii).fiscalED Is Nothing Then
                            aEquipeFiscalED(ii).FiscalED = New PRCAFLIB.FiscalED

                            aEquipeFiscalED(ii).FiscalED.NomeFiscal = listEquipeFiscalWS(ii).fiscalED.nomeFiscal
                        End If

                    Next
                End If

            Catch ex As Exception
                Throw ex

            Finally
                FechaCliente(equipeRNImpl)
            End Try
        Else

            Dim conn As OleDbConnection = New OleDbConnection()
            Dim cmd As OleDbCommand = New OleDbCommand()
            Dim sqlQuery As String
            Dim dr As OleDbDataReader


            ' Ordered by start of validity, so on this path the entries come oldest first; the
            ' service path keeps whatever order the service returns.
            sqlQuery = "SELECT F.nomeFiscal, EF.nroIntFiscal, EF.dthInicioVigencia, EF.dthFinalVigencia from CAFFISCAL F, CAFEQUIPEFISCAL EF WHERE EF.nroIntFiscal=F.nroIntFiscal AND EF.nroIntEquipe=" & iNroIntEquipe & " ORDER BY EF.dthInicioVigencia"

            Try
                conn.ConnectionString = GetStringConexao()
                cmd.CommandText = sqlQuery
                conn.Open()
                cmd.Connection = conn
                dr = cmd.ExecuteReader

                While dr.Read

                    ' On this path ii is advanced by hand at the end of each row; with no rows the
                    ' loop never runs and Nothing is returned.
                    ReDim Preserve aEquipeFiscalED(ii)

                    aEquipeFiscalED(ii) = New EquipeFiscalED

                    With aEquipeFiscalED(ii)


                        If Not dr("dthInicioVigencia") Is System.DBNull.Value Then
                            .DthInicioVigencia = dr("dthInicioVigencia")
                        End If
                        If Not dr("dthFinalVigencia") Is System.DBNull.Value Then
                            .DthFinalVigencia = dr("dthFinalVigencia")
                        End If
                        If Not dr("nroIntFiscal") Is System.DBNull.Value Then
                            .NroIntFiscal = dr("nroIntFiscal")
                        End If
                        If Not dr("nomeFiscal") Is System.DBNull.Value Then
                            .FiscalED = New PRCAFLIB.FiscalED
                            .FiscalED.NomeFiscal = dr("nomeFiscal")
                        End If

                    End With

                    ii = ii + 1

                End While

            Catch ex As Exception
                Throw ex
            Finally
                If Not dr Is Nothing Then dr.Close()
                conn.Close()
            End Try


        End If

        Return aEquipeFiscalED

    End Function
    Public Function Consulta(ByVal iNroIntEquipe As Integer) As List(Of EquipeFiscalED)

        Dim dr As OleDbDataReader
        Dim listEquipeFiscalED As New List(Of EquipeFiscalED)
        Dim equipeFiscalED As New EquipeFiscalED

        Dim conn As OleDbConnection = New OleDbConnection()
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim sqlQuery As String

        ' Keeps only links still in force, meaning no end date or an end date later than the
        ' current time; a member whose end date equals or precedes now is left out.
        sqlQuery = "SELECT EF.nroIntFiscal, EF.dthInicioVigencia, EF.dthFinalVigencia, F.nomeFiscal " & _
                   " FROM CAFEQUIPEFISCAL EF, CAFFISCAL F " & _
                   " WHERE EF.nroIntFiscal = F.nroIntFiscal" & _
                   " AND (EF.dthFinalVigencia IS NULL OR EF.dthFinalVigencia>NOW())" & _
                   " AND EF.nroIntEquipe = " & iNroIntEquipe

        Try

            conn.ConnectionString = GetStringConexao()
            cmd.CommandText = sqlQuery
            conn.Open()
            cmd.Connection = conn
            dr = cmd.ExecuteReader

            While dr.Read

                ' Each row needs a fresh instance; reusing the one from the declaration would make
                ' every list entry the same object, holding the last row's values.
                equipeFiscalED = New EquipeFiscalED

                With equipeFiscalED

                    If Not dr("dthInicioVigencia") Is System.DBNull.Value Then
                        .DthInicioVigencia = dr("dthInicioVigencia")
                    End If
                    If Not dr("dthFinalVigencia") Is System.DBNull.Value Then
                        .DthFinalVigencia = dr("dthFinalVigencia")
                    End If
                    If Not dr("nroIntFiscal") Is System.DBNull.Value Then
                        .NroIntFiscal = dr("nroIntFiscal")
                    End If
                    If Not dr("nomeFiscal") Is System.DBNull.Value Then
                        .FiscalED = New PRCAFLIB.FiscalED

                        .FiscalED.NomeFiscal = dr("nomeFiscal")
                    End If

                End With

                listEquipeFiscalED.Add(equipeFiscalED)

            End While

        Catch ex As Exception
            Throw ex
        Finally
            If Not dr Is Nothing Then dr.Close()
            conn.Close()
        End Try

        Return listEquipeFiscalED

    End Function
End Class
