' Copies fiscalization reference data from web-service entity objects into local tables through
' the class's pMDB connection, and deletes local rows by credential or region number. The
' PopulaBase methods share one upsert pattern: for each incoming item they open a dynaset filtered
' by the item's internal number, edit the row if one exists or add one otherwise, copy the fields,
' then update and close before moving to the next item. PopulaBaseEncaminhamento first fetches its
' data from the Fiscalizacao service, and the proxy gets session data before the search. The
' Exclui methods report failure by returning False instead of throwing.
Imports System.Windows.Forms
Imports TELLEREN.Modulo
Imports PRCAFLIB.CExceptionLSN
Imports PRD1LibC
Imports PRD1LibC.PRDataSource
Imports PRD1LibC.PRFileWriter
Imports PRD1LibC.PRFileReader
Imports PRD1LibNET.CLibException
Imports PRCAFLIB

Partial Public Class CargaOffLineBD


    ''' <summary>
    ''' Upserts rows into CRDMOTLIBERACAOCRIT keyed on nroIntMotLibCritCrd. A Nothing list writes
    ''' nothing and still returns True, and the method never returns False, so a failure shows up
    ''' only as the rethrown exception. Example: an item with key 7 runs the query with "= 7". The
    ''' first load adds a row and a second load of the same item edits it, so repeated loads leave
    ''' one row per key.
    ''' </summary>
    Private Function PopulaBaseCrdMotLibCriterio(ByVal listaCrdMotLibCriterio As List(Of PRCAFLIB.FiscalizacaoWS.crdMotivoLiberacaoCriterioED)) As Boolean
        Dim motLibCriterio As New PRCAFLIB.FiscalizacaoWS.crdMotivoLiberacaoCriterioED
        Dim rstMotLibCriterio As PRD1LibC.PRRecordSet = Nothing
        Try

            If Not IsNothing(listaCrdMotLibCriterio) Then
                For Each motLibCriterio In listaCrdMotLibCriterio
                    ' A new recordset is opened for each item and closed at the end of that
                    ' iteration, so at most one is open at a time.
                    rstMotLibCriterio = pMDB.OpenPRRecordSet("SELECT * FROM CRDMOTLIBERACAOCRIT " & _
                    "WHERE NROINTMOTLIBCRITCRD = " & (motLibCriterio.nroIntMotLibCritCrd), prTipoPRRecordset.prOpenDynaset)
                    ' RecordCount above zero means the key already exists locally, so that row is
                    ' edited in place instead of being duplicated.
                    If rstMotLibCriterio.RecordCount > 0 Then
                        rstMotLibCriterio.Edit()
                    Else
                        rstMotLibCriterio.AddNew()
                    End If

                    rstMotLibCriterio.Fields("nroIntMotLibCritCrd").Value = motLibCriterio.nroIntMotLibCritCrd
                    ' The column nroIntMotLibCrd is filled from the property
                    ' nroIntMotLiberacaoCrd. The names differ, so keep them paired when renaming
                    ' either side.
                    rstMotLibCriterio.Fields("nroIntMotLibCrd").Value = motLibCriterio.nroIntMotLiberacaoCrd
                    rstMotLibCriterio.Fields("nroIntCritFiscCrd").Value = motLibCriterio.nroIntCritFiscCrd
                    rstMotLibCriterio.Fields("tpSituacao").Value = motLibCriterio.tpSituacao
                    rstMotLibCriterio.Update()
                    rstMotLibCriterio.CloseRSet()
                    ' Clearing the variable after each close lets the Catch block tell whether a
                    ' recordset is still open.
                    rstMotLibCriterio = Nothing
                Next
            End If
        Catch ex As Exception
            ' Only a recordset left open by a failure partway through an item is closed here. The
            ' exception then goes on to the caller.
            If Not rstMotLibCriterio Is Nothing Then rstMotLibCriterio.CloseRSet()
            Throw ex
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Applies the same upsert to CRDMOTRETENCAOCRIT, keyed on nroIntMotRetCritCrd. The key,
    ''' nroIntMotRetencaoCrd, nroIntCritFiscCrd and tpSituacao are copied one-to-one under matching
    ''' names. A Nothing list is a no-op that returns True.
    ''' </summary>
    Private Function PopulaBaseCrdMotRetCriterio(ByVal listaCrdMotRetCriterio As List(Of PRCAFLIB.FiscalizacaoWS.crdMotivoRetencaoCriterioED)) As Boolean
        Dim motRetCriterio As New PRCAFLIB.FiscalizacaoWS.crdMotivoRetencaoCriterioED
        Dim rstMotRetCriterio As PRD1LibC.PRRecordSet = Nothing
        Try

            If Not IsNothing(listaCrdMotRetCriterio) Then
                For Each motRetCriterio In listaCrdMotRetCriterio
                    rstMotRetCriterio = pMDB.OpenPRRecordSet("SELECT * FROM CRDMOTRETENCAOCRIT " & _
                    "WHERE NROINTMOTRETCRITCRD = " & (motRetCriterio.nroIntMotRetCritCrd), prTipoPRRecordset.prOpenDynaset)
                    ' An existing row is edited, so reloading the same item overwrites its fields
                    ' instead of adding a second row.
                    If rstMotRetCriterio.RecordCount > 0 Then
                        rstMotRetCriterio.Edit()
                    Else
                        rstMotRetCriterio.AddNew()
                    End If

                    rstMotRetCriterio.Fields("nroIntMotRetCritCrd").Value = motRetCriterio.nroIntMotRetCritCrd
                    rstMotRetCriterio.Fields("nroIntMotRetencaoCrd").Value = motRetCriterio.nroIntMotRetencaoCrd
                    rstMotRetCriterio.Fields("nroIntCritFiscCrd").Value = motRetCriterio.nroIntCritFiscCrd
                    rstMotRetCriterio.Fields("tpSituacao").Value = motRetCriterio.tpSituacao
                    rstMotRetCriterio.Update()
                    rstMotRetCriterio.CloseRSet()
                    rstMotRetCriterio = Nothing
                Next
            End If
        Catch ex As Exception
            ' Closes the recordset of the item that failed, then propagates the error.
            If Not rstMotRetCriterio Is Nothing Then rstMotRetCriterio.CloseRSet()
            Throw ex
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Upserts HABSERVICOCRITERIO keyed on NROINTSERVICOCRITHAB. The property
    ''' nroIntServicoCriterioHab feeds the column nroIntServicoCritHab, so the spellings differ
    ''' between the object and the table.
    ''' </summary>
    Private Function PopulaBaseHabServicoCriterio(ByVal listaHabServicoCriterio As List(Of PRCAFLIB.FiscalizacaoWS.habServicoCriterioED)) As Boolean
        Dim habServicoCriterio As New PRCAFLIB.FiscalizacaoWS.habServicoCriterioED
        Dim rstHabServicoCriterio As PRD1LibC.PRRecordSet = Nothing
        Try

            If Not IsNothing(listaHabServicoCriterio) Then
                For Each habServicoCriterio In listaHabServicoCriterio
                    rstHabServicoCriterio = pMDB.OpenPRRecordSet("SELECT * FROM HABSERVICOCRITERIO " & _
                    "WHERE NROINTSERVICOCRITHAB = " & (habServicoCriterio.nroIntServicoCriterioHab), prTipoPRRecordset.prOpenDynaset)
                    If rstHabServicoCriterio.RecordCount > 0 Then
                        rstHabServicoCriterio.Edit()
                    Else
                        rstHabServicoCriterio.AddNew()
                    End If

                    ' The key column is written even when editing. The value is the same one the
                    ' row was found by, so it does not change.
                    rstHabServicoCriterio.Fields("nroIntServicoCritHab").Value = habServicoCriterio.nroIntServicoCriterioHab
                    rstHabServicoCriterio.Fields("codServKgid154").Value = habServicoCriterio.codServKgid154
                    rstHabServicoCriterio.Fields("nroIntCritFiscHab").Value = habServicoCriterio.nroIntCritFiscHab
                    rstHabServicoCriterio.Fields("tpSituacao").Value = habServicoCriterio.tpSituacao
                    rstHabServicoCriterio.Update()
                    rstHabServicoCriterio.CloseRSet()
                    rstHabServicoCriterio = Nothing
                Next
            End If
        Catch ex As Exception
            ' Closes the recordset opened for the failing item before rethrowing.
            If Not rstHabServicoCriterio Is Nothing Then rstHabServicoCriterio.CloseRSet()
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Upserts VEITIPOPROCESSOCRIT keyed on nroIntTpProcCritVei, pairing tipoProcessoKvin83d with
    ''' nroIntCritFiscVei. The error handling and return value are the same as in the other loaders.
    ''' </summary>
    Private Function PopulaBaseVeiTpProcessoCrit(ByVal listaVeiTpProcessoCrit As List(Of PRCAFLIB.FiscalizacaoWS.tipoProcessoCriterioED)) As Boolean
        Dim rstVeiTpProcessoCrit As PRD1LibC.PRRecordSet = Nothing
        Dim tpProcessoCriterio As New PRCAFLIB.FiscalizacaoWS.tipoProcessoCriterioED

        Try

            If Not IsNothing(listaVeiTpProcessoCrit) Then
                For Each tpProcessoCriterio In listaVeiTpProcessoCrit
                    rstVeiTpProcessoCrit = pMDB.OpenPRRecordSet("SELECT * FROM VEITIPOPROCESSOCRIT " & _
                    "WHERE nroIntTpProcCritVei = " & (tpProcessoCriterio.nroIntTpProcCritVei), prTipoPRRecordset.prOpenDynaset)

                    If rstVeiTpProcessoCrit.RecordCount > 0 Then
                        rstVeiTpProcessoCrit.Edit()
                    Else
                        rstVeiTpProcessoCrit.AddNew()
                    End If

                    rstVeiTpProcessoCrit.Fields("nroIntTpProcCritVei").Value = tpProcessoCriterio.nroIntTpProcCritVei
                    rstVeiTpProcessoCrit.Fields("tipoProcessoKvin83d").Value = tpProcessoCriterio.tipoProcessoKvin83d
                    rstVeiTpProcessoCrit.Fields("nroIntCritFiscVei").Value = tpProcessoCriterio.nroIntCritFiscVei
                    rstVeiTpProcessoCrit.Fields("tpSituacao").Value = tpProcessoCriterio.tpSituacao
                    rstVeiTpProcessoCrit.Update()
                    rstVeiTpProcessoCrit.CloseRSet()
                    rstVeiTpProcessoCrit = Nothing
                Next
            End If

        Catch ex As Exception
            ' A recordset that is still open means the failure happened between opening and
            ' closing the current item.
            If Not rstVeiTpProcessoCrit Is Nothing Then rstVeiTpProcessoCrit.CloseRSet()
            Throw ex
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Repeats the same upsert for CAFTIPOPROCCRITFPT. Only the table, the key column and the
    ''' criterion column differ from the Cdv variant below, so a change to the pattern must be made
    ''' in every copy.
    ''' </summary>
    Private Function PopulaBaseTpProcessoCritFpt(ByVal listaTpProcessoCritFpt As List(Of PRCAFLIB.FiscalizacaoWS.tipoProcessoCriterioFptED)) As Boolean
        Dim rstTpProcessoCritFpt As PRD1LibC.PRRecordSet = Nothing
        Dim tpProcessoCriterio As New PRCAFLIB.FiscalizacaoWS.tipoProcessoCriterioFptED

        Try
            If Not IsNothing(listaTpProcessoCritFpt) Then
                For Each tpProcessoCriterio In listaTpProcessoCritFpt
                    rstTpProcessoCritFpt = pMDB.OpenPRRecordSet("SELECT * FROM CAFTIPOPROCCRITFPT " & _
                    "WHERE NROINTTPPROCCRITFPT = " & (tpProcessoCriterio.nroIntTpProcCritFpt), prTipoPRRecordset.prOpenDynaset)

                    If rstTpProcessoCritFpt.RecordCount > 0 Then
                        rstTpProcessoCritFpt.Edit()
                    Else
                        rstTpProcessoCritFpt.AddNew()
                    End If

                    ' The key is written from nroIntTpProcCritFpt, the same value used in the
                    ' WHERE clause above.
                    rstTpProcessoCritFpt.Fields("nroIntTpProcCritFpt").Value = tpProcessoCriterio.nroIntTpProcCritFpt
                    rstTpProcessoCritFpt.Fields("tipoProcessoKvin83d").Value = tpProcessoCriterio.tipoProcessoKvin83d
                    rstTpProcessoCritFpt.Fields("nroIntCritFiscFpt").Value = tpProcessoCriterio.nroIntCritFiscFpt
                    rstTpProcessoCritFpt.Fields("tpSituacao").Value = tpProcessoCriterio.tpSituacao
                    rstTpProcessoCritFpt.Update()
                    rstTpProcessoCritFpt.CloseRSet()
                    rstTpProcessoCritFpt = Nothing
                Next
            End If
        Catch ex As Exception
            If Not rstTpProcessoCritFpt Is Nothing Then rstTpProcessoCritFpt.CloseRSet()
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Applies the same upsert to CAFTIPOPROCCRITCDV, keyed on NROINTTPPROCCRITCDV, with
    ''' nroIntCritFiscCdv as the criterion column.
    ''' </summary>
    Private Function PopulaBaseTpProcessoCritCdv(ByVal listaTpProcessoCritCdv As List(Of PRCAFLIB.FiscalizacaoWS.tipoProcessoCriterioCdvED)) As Boolean
        Dim rstTpProcessoCritCdv As PRD1LibC.PRRecordSet = Nothing
        Dim tpProcessoCriterio As New PRCAFLIB.FiscalizacaoWS.tipoProcessoCriterioCdvED

        Try

            If Not IsNothing(listaTpProcessoCritCdv) Then
                For Each tpProcessoCriterio In listaTpProcessoCritCdv
                    rstTpProcessoCritCdv = pMDB.OpenPRRecordSet("SELECT * FROM CAFTIPOPROCCRITCDV " & _
                    "WHERE NROINTTPPROCCRITCDV = " & (tpProcessoCriterio.nroIntTpProcCritCdv), prTipoPRRecordset.prOpenDynaset)

                    If rstTpProcessoCritCdv.RecordCount > 0 Then
                        rstTpProcessoCritCdv.Edit()
                    Else
                        rstTpProcessoCritCdv.AddNew()
                    End If

                    ' Matching names on both sides make this mapping one-to-one.
                    rstTpProcessoCritCdv.Fields("nroIntTpProcCritCdv").Value = tpProcessoCriterio.nroIntTpProcCritCdv
                    rstTpProcessoCritCdv.Fields("tipoProcessoKvin83d").Value = tpProcessoCriterio.tipoProcessoKvin83d
                    rstTpProcessoCritCdv.Fields("nroIntCritFiscCdv").Value = tpProcessoCriterio.nroIntCritFiscCdv
                    rstTpProcessoCritCdv.Fields("tpSituacao").Value = tpProcessoCriterio.tpSituacao
                    rstTpProcessoCritCdv.Update()
                    rstTpProcessoCritCdv.CloseRSet()
                    rstTpProcessoCritCdv = Nothing
                Next
            End If
        Catch ex As Exception
            If Not rstTpProcessoCritCdv Is Nothing Then rstTpProcessoCritCdv.CloseRSet()
            Throw ex
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Fetches the fiscalizations with notice for one credentialed party and stores their active
    ''' forwardings in CAFENCAMINHAMENTO. Unlike the private loaders, it builds its own input by
    ''' calling the service. The argument must not be Nothing, because reading credenciadoED would
    ''' throw. That exception is rethrown after the proxy is closed.
    ''' </summary>
    Public Function PopulaBaseEncaminhamento(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean
        Dim rstEncaminhamento As PRD1LibC.PRRecordSet = Nothing
        Dim fiscalizacaoPesquisa As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim listaFiscalizacao() As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim lstPropEnc As PRCAFLIB.FiscalizacaoWS.propriedadesLista
        ' The proxy is created before the Try so that Finally can close it. Its binding and
        ' address come from CCafGen for the "Fiscalizacao" endpoint.
        Dim proxy As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Fiscalizacao"))
        lstPropEnc = New PRCAFLIB.FiscalizacaoWS.propriedadesLista

        Try
            ' Session data is attached to the proxy before the search call.
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(proxy)

            ' The filter depends on which credential is present. An entity credential searches by
            ' client code, and a professional credential searches by identity document and its
            ' state. credenciadoED is checked first, so it wins when both are set. If neither is
            ' set, the search object is sent with no filter fields assigned.
            If Not fiscalizacaoEDWS.credenciadoED Is Nothing Then
                fiscalizacaoPesquisa.codClienteKgid200 = fiscalizacaoEDWS.codClienteKgid200
            ElseIf Not fiscalizacaoEDWS.credenciadoProfissionalED Is Nothing Then
                fiscalizacaoPesquisa.docIdentKgid205 = fiscalizacaoEDWS.docIdentKgid205
                fiscalizacaoPesquisa.ufDocIdentKgid205 = fiscalizacaoEDWS.ufDocIdentKgid205
            End If

            ' An empty property list is passed. A Nothing result stores nothing and the method
            ' still returns True.
            listaFiscalizacao = proxy.pesquisaFiscalizacaoComAviso(fiscalizacaoPesquisa, lstPropEnc)

            If Not listaFiscalizacao Is Nothing Then
                Dim fiscalizacao As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                For Each fiscalizacao In listaFiscalizacao

                    ' A fiscalization without forwardings is skipped instead of failing the whole
                    ' load.
                    If Not fiscalizacao.encaminhamentos Is Nothing Then
                        Dim encaminhamento As PRCAFLIB.FiscalizacaoWS.encaminhamentoED
                        For Each encaminhamento In fiscalizacao.encaminhamentos

                            ' Only ATIVO forwardings are written. Forwardings in any other
                            ' situation are skipped, and any local rows already stored for them
                            ' are left as they are.
                            If encaminhamento.tpSituacao = PRCAFLIB.FiscalizacaoWS.encaminhamentoED.tpSituacaoED.ATIVO Then
                                ' The query is keyed on nroIntEncaminhamento, so reloading the
                                ' same forwarding updates its existing row.
                                rstEncaminhamento = pMDB.OpenPRRecordSet("SELECT * FROM CAFENCAMINHAMENTO WHERE nroIntEncaminhamento = " & (encaminhamento.nroIntEncaminhamento).ToString(), prTipoPRRecordset.prOpenDynaset)

                                If rstEncaminhamento.RecordCount > 0 Then
                                    rstEncaminhamento.Edit()
                                Else
                                    rstEncaminhamento.AddNew()
                                End If

                                rstEncaminhamento.Fields("nroIntEncaminhamento").Value = encaminhamento.nroIntEncaminhamento
                                rstEncaminhamento.Fields("tpSituacao").Value = encaminhamento.tpSituacao
                                rstEncaminhamento.Fields("codGddTipoEncam").Value = encaminhamento.codGddTipoEncaminhamento
                                rstEncaminhamento.Fields("nroIntFiscalizacao").Value = encaminhamento.nroIntFiscalizacao
                                rstEncaminhamento.Fields("nroIntObsEncam").Value = encaminhamento.nroIntObsEncaminhamento
                                ' The client code and identity document come from the parent
                                ' fiscalization, not from the forwarding. Every forwarding of one
                                ' fiscalization therefore gets the same owner columns, whichever
                                ' credential type drove the search.
                                rstEncaminhamento.Fields("codClienteKgid200").Value = fiscalizacao.codClienteKgid200
                                rstEncaminhamento.Fields("docIdentKgid205").Value = fiscalizacao.docIdentKgid205
                                rstEncaminhamento.Fields("ufDocIdentKgid205").Value = fiscalizacao.ufDocIdentKgid205
                                rstEncaminhamento.Update()
                                rstEncaminhamento.CloseRSet()
                                rstEncaminhamento = Nothing
                            End If
                        Next
                    End If
                Next
            End If

        Catch ex As Exception
            ' Only a recordset opened for the forwarding being written when the error occurred can
            ' still be open here.
            If Not rstEncaminhamento Is Nothing Then rstEncaminhamento.CloseRSet()
            Throw ex
        Finally
            ' Runs on both success and failure, so the service client is released even when a
            ' database write throws.
            FechaCliente(proxy)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Removes every penalty row for the given credential number. Any exception is swallowed and
    ''' reported as False. True does not mean a row existed, since deleting zero rows also succeeds.
    ''' </summary>
    Public Function ExcluiBasePenalidade(ByVal nroIntDadosCredenciado As Integer) As Boolean
        Try
            pMDB.Execute("DELETE * FROM CAFPENALIDADE WHERE nroIntDadosCreden = " & nroIntDadosCredenciado, 128)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Deletes the region row with this number, with the same False-on-exception handling as the
    ''' other Exclui methods.
    ''' </summary>
    Public Function ExcluiBaseRegiao(ByVal nroIntRegiao As Integer) As Boolean
        Try
            pMDB.Execute("DELETE * FROM CAFREGIAO WHERE NROINTREGIAO = " & (nroIntRegiao), 128)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Deletes all linking/unlinking rows for the credential number, returning False if the execute
    ''' throws.
    ''' </summary>
    Public Function ExcluiBaseProfisVincDesvinc(ByVal nroIntDadosCredenciado As Integer) As Boolean
        Try
            pMDB.Execute("DELETE * FROM CAFPROFISVINCDESVINC WHERE nroIntDadosCreden = " & nroIntDadosCredenciado, 128)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Deletes the vehicle linking rows for the credential from CAFVEICVINCDESVINC. Errors become a
    ''' False result and nothing is rethrown.
    ''' </summary>
    Public Function ExcluiBaseVeiculos(ByVal nroIntDadosCredenciado As Integer) As Boolean
        Try
            pMDB.Execute("DELETE * FROM CAFVEICVINCDESVINC WHERE nroIntDadosCreden = " & nroIntDadosCredenciado, 128)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

End Class
