' Reads every CAFTPDESTINOCRITCRD row for one Crd criterion and turns each row into a
' CrdTipoDestinoCriterioED. The same query runs through one of two paths, chosen by Logado(). When
' it returns True, the rows come through the shared pMDB object as a PRRecordSet. Otherwise a new
' OleDb connection is opened with GetStringConexao() and closed again in a Finally block. Both
' paths map the same three columns and skip any that hold DBNull.
Imports PRD1LibC
Imports System.Data.OleDb
Imports PRSBABESL
Public Class CrdTipoDestinoCriterioBD

    ''' <summary>
    ''' Funcao responsavel por trazer os dados da tabela de veiculo
    ''' </summary>
    ''' <param name="codigoCriterio"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Lista(ByVal codigoCriterio As Int64) As List(Of CrdTipoDestinoCriterioED)
        ' The list is created before any query runs, so a criterion with no rows gives an empty
        ' list, never Nothing.
        Dim listaRetorno As New List(Of CrdTipoDestinoCriterioED)
        Dim conexao As OleDbConnection
        Dim reader As OleDbDataReader = Nothing
        Dim comando As OleDbCommand
        Dim sql As String

        ' The key is concatenated into the SQL text; for codigoCriterio = 42 the command becomes "
        ' SELECT * FROM CAFTPDESTINOCRITCRD WHERE nroIntCritFiscCrd = 42".
        sql = " SELECT * FROM CAFTPDESTINOCRITCRD" & _
               " WHERE nroIntCritFiscCrd = " & codigoCriterio

        ' True selects the recordset path through pMDB; False selects the OleDb path, which uses
        ' its own connection for this call only.
        If (Logado()) Then
            Try
                Dim recordset As PRRecordSet
                recordset = pMDB.OpenPRRecordSet(sql)

                While (Not recordset.EOF)
                    Dim objCrdTipoDestinoED As New CrdTipoDestinoCriterioED
                  
                        ' A DBNull column is skipped, leaving the object's default: Nothing for
                        ' the nullable CodGddTipoDestino and 0 for the two Integer keys. Non-null
                        ' values are Object and are converted implicitly on assignment.
                        If Not recordset.Fields("codGddTipodestino").Value Is DBNull.Value Then
                            objCrdTipoDestinoED.CodGddTipoDestino = recordset.Fields("codGddTipodestino").Value
                        End If
 
                        If Not recordset.Fields("nroIntCritFiscCrd").Value Is DBNull.Value Then
                            objCrdTipoDestinoED.NroIntCritFiscCrd = recordset.Fields("nroIntCritFiscCrd").Value
                        End If
                        If Not recordset.Fields("NroIntTpDesCritCrd").Value Is DBNull.Value Then
                            objCrdTipoDestinoED.NroIntTpDesCritCrd = recordset.Fields("NroIntTpDesCritCrd").Value
                        End If
              

                    listaRetorno.Add(objCrdTipoDestinoED)
                    ' MoveNext is what advances toward EOF; without it the loop would keep adding
                    ' the same row.
                    recordset.MoveNext()
                End While
            Catch ex As Exception
                Throw ex
            End Try
        Else
            ' This path owns the connection: it is created, opened and closed within this call,
            ' unlike the pMDB path.
            conexao = New OleDbConnection
            comando = New OleDbCommand
            Try
                conexao.ConnectionString = GetStringConexao()
                comando.CommandText = sql
                conexao.Open()
                comando.Connection = conexao
                reader = comando.ExecuteReader
                While reader.Read
                    Dim objCrdTipoDestinoED As New CrdTipoDestinoCriterioED
                 
                        ' Same column mapping and DBNull rule as the recordset path, so both paths
                        ' produce identical objects for the same row.
                        If Not reader("codGddTipodestino") Is DBNull.Value Then
                            objCrdTipoDestinoED.CodGddTipoDestino = reader("codGddTipodestino")
                        End If
                      
                        If Not reader("nroIntCritFiscCrd") Is DBNull.Value Then
                            objCrdTipoDestinoED.NroIntCritFiscCrd = reader("nroIntCritFiscCrd")
                        End If
                        If Not reader("NroIntTpDesCritCrd") Is DBNull.Value Then
                            objCrdTipoDestinoED.NroIntTpDesCritCrd = reader("NroIntTpDesCritCrd")
                        End If


                    listaRetorno.Add(objCrdTipoDestinoED)
                End While
            Catch ex As System.Exception
                Throw ex
            Finally
                ' The reader is closed before the connection, and only if ExecuteReader actually
                ' returned one; the connection is closed whether or not the query succeeded.
                If Not reader Is Nothing Then
                    reader.Close()
                End If
                conexao.Close()
            End Try
        End If

        Return listaRetorno
    End Function
End Class
