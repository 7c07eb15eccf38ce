' Copies reference data from web service objects into local offline tables, one row per object, by
' upsert. Each row opens a forward recordset filtered on the object's integer key, calls Edit if a
' row came back or AddNew otherwise, assigns the fields, then calls Update and closes the
' recordset. The four criterion methods walk a fiscalizacaoED from groups to inspected items to
' evaluations, taking the Crd or Hab criterion of each evaluation and, for destination types, that
' criterion's child array. The methods that receive a fiscalizacaoED stamp rows with its
' dthCargaOffline, and PopulaBaseRegiao alone fetches its data from a service. Any error closes
' the open recordset and is rethrown, so a False result never occurs.
Imports PRD1LibC
Imports PRCAFLIB

Partial Public Class CargaOffLineBD

#Region "Download Fiscalizacao"

    ' BASE CAFCRDCRITERIOFISCALIZ
    Public Function PopulaBaseCrdCriterioFiscaliz(fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        ' The group array is read before the Try, but it is only iterated inside it. If this
        ' array, itensFiscalizados or avaliacoes is Nothing, For Each throws, and the Catch
        ' rethrows the error.
        Dim grupoFiscalizadoEDWS As FiscalizacaoWS.grupoFiscalizadoED()
        grupoFiscalizadoEDWS = fiscalizacaoEDWS.gruposFiscalizados

        Dim itemFiscEDWS As FiscalizacaoWS.itemFiscalizadoED()
        Dim crdCriterioFiscalizEDWS As FiscalizacaoWS.criterioFiscalizacaoCrdED
        Dim avaliacaoEDWS As FiscalizacaoWS.avaliacaoED()
        Dim rs As PRRecordSet

        Try

            For Each grupo In grupoFiscalizadoEDWS
                itemFiscEDWS = grupo.itensFiscalizados
                For Each itemFisc In itemFiscEDWS
                    avaliacaoEDWS = itemFisc.avaliacoes
                    For Each item In avaliacaoEDWS
                        crdCriterioFiscalizEDWS = New FiscalizacaoWS.criterioFiscalizacaoCrdED
                        crdCriterioFiscalizEDWS = item.crdCriterioFiscalizacaoED
                        ' Evaluations with no Crd criterion are skipped. The same evaluation may
                        ' still carry a Hab criterion, which PopulaBaseHabCriterioFiscaliz
                        ' handles.
                        If Not IsNothing(crdCriterioFiscalizEDWS) Then
                            ' The key is concatenated into the SQL as text. RecordCount then
                            ' decides between edit and insert. For example, criterion 57 is added
                            ' on the first download; a later download finds the row and overwrites
                            ' its fields instead of adding a duplicate.
                            rs = pMDB.OpenPRRecordSet("SELECT * FROM CRDCRITERIOFISCALIZ WHERE nroIntCritFiscCrd = " & crdCriterioFiscalizEDWS.nroIntCritFiscCrd.ToString, prTipoPRRecordset.prSqlForward)
                            If rs.RecordCount > 0 Then
                                rs.Edit()
                            Else
                                rs.AddNew()
                            End If
                            ' The key is assigned in both branches. On Edit it rewrites the same
                            ' value, and on AddNew it sets the new row's identity.
                            rs.Fields("nroIntCritFiscCrd").Value = crdCriterioFiscalizEDWS.nroIntCritFiscCrd
                            rs.Fields("descricao").Value = crdCriterioFiscalizEDWS.descricao
                            rs.Fields("indHomologacaoCaf").Value = crdCriterioFiscalizEDWS.indHomologacaoCaf
                            ' CInt turns the service's code values into integers for the numeric
                            ' columns. A value that cannot convert throws and stops the load at
                            ' this row.
                            rs.Fields("codGddTipoAvaliacao").Value = CInt(crdCriterioFiscalizEDWS.codGddTipoAvaliacao)
                            rs.Fields("tpSituacao").Value = CInt(crdCriterioFiscalizEDWS.tpSituacao)
                            ' Every row written in one load gets the same timestamp, the parent's
                            ' dthCargaOffline, rather than the time of writing.
                            rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                            rs.Fields("codGddNaturezaInfr").Value = CInt(crdCriterioFiscalizEDWS.codGddNaturezaInfr)

                            ' The row is committed before the recordset closes. Setting rs to
                            ' Nothing keeps the Catch from closing an already closed recordset if
                            ' a later row fails.
                            rs.Update()
                            rs.CloseRSet()
                            rs = Nothing
                        End If
                    Next
                Next
            Next

        Catch ex As Exception
            ' Only the recordset of the row in progress is closed. Rows already committed by
            ' Update stay in the table when the exception propagates.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        ' Reached only when every loop finishes. Failures leave the method as exceptions, not as a
        ' False result.
        Return True

    End Function

    ' BASE CAFCRDTPDESTINOCRITERIO
    Public Function PopulaBaseCrdTpDestinoCriterio(fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim itemFiscEDWS As FiscalizacaoWS.itemFiscalizadoED()
        Dim grupoFiscalizadoEDWS As FiscalizacaoWS.grupoFiscalizadoED()
        grupoFiscalizadoEDWS = fiscalizacaoEDWS.gruposFiscalizados
        Dim avaliacaoEDWS As FiscalizacaoWS.avaliacaoED()
        Dim crdCriterioFiscalizEDWS As FiscalizacaoWS.criterioFiscalizacaoCrdED
        Dim crdTipoDestinoCriterioEDWS As FiscalizacaoWS.crdTipoDestinoCriterioED()
        Dim subCrdTipoDestinoCriterioEDWS As FiscalizacaoWS.crdTipoDestinoCriterioED
        Dim rs As PRRecordSet

        Try


            For Each grupo In grupoFiscalizadoEDWS

                itemFiscEDWS = grupo.itensFiscalizados

                For Each itemFisc In itemFiscEDWS

                    avaliacaoEDWS = itemFisc.avaliacoes

                    For Each item In avaliacaoEDWS

                        crdCriterioFiscalizEDWS = New FiscalizacaoWS.criterioFiscalizacaoCrdED
                        crdCriterioFiscalizEDWS = item.crdCriterioFiscalizacaoED

                        If Not IsNothing(crdCriterioFiscalizEDWS) Then

                            ' This reads the same criterion object that the check above tested, so
                            ' it cannot be Nothing here. Its destination array may be, and is
                            ' tested next.
                            crdTipoDestinoCriterioEDWS = item.crdCriterioFiscalizacaoED.crdTipoDestinoCriterioED

                            If Not IsNothing(crdTipoDestinoCriterioEDWS) Then

                                For Each subCrdTipoDestinoCriterioEDWS In crdTipoDestinoCriterioEDWS


                                    ' The lookup uses the child's nroIntTipoDestinoCritCrd, which
                                    ' is stored in column nroIntTpDestinoCrit. The number is
                                    ' concatenated without ToString and relies on VB's implicit
                                    ' conversion to string.
                                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CRDTPDESTINOCRITERIO WHERE nroIntTpDestinoCrit = " & subCrdTipoDestinoCriterioEDWS.nroIntTipoDestinoCritCrd, prTipoPRRecordset.prSqlForward)
                                    If rs.RecordCount > 0 Then
                                        rs.Edit()
                                    Else
                                        rs.AddNew()
                                    End If

                                    rs.Fields("nroIntTpDestinoCrit").Value = subCrdTipoDestinoCriterioEDWS.nroIntTipoDestinoCritCrd
                                    ' The link to CRDCRITERIOFISCALIZ is taken from the child
                                    ' object itself, not from the enclosing criterion's
                                    ' nroIntCritFiscCrd.
                                    rs.Fields("nroIntCritFiscCrd").Value = subCrdTipoDestinoCriterioEDWS.nroIntCritFiscCrd
                                    rs.Fields("codGddTipoDestino").Value = CInt(subCrdTipoDestinoCriterioEDWS.codGddTipoDestino)
                                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                                    rs.Update()
                                    rs.CloseRSet()
                                    rs = Nothing


                                Next


                            End If


                        End If

                    Next item

                Next itemFisc

            Next grupo

        Catch ex As Exception
            ' This follows the same cleanup pattern as the Crd criterion load: only the pending
            ' recordset is closed, and destination rows written earlier remain.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function

    ' BASE HABCRITERIOFISCALIZ
    Public Function PopulaBaseHabCriterioFiscaliz(fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        ' Mirrors PopulaBaseCrdCriterioFiscaliz but reads each evaluation's
        ' habCriterioFiscalizacaoED and writes HABCRITERIOFISCALIZ, keyed on nroIntCritFiscHab.
        Dim grupoFiscalizadoEDWS As FiscalizacaoWS.grupoFiscalizadoED()
        grupoFiscalizadoEDWS = fiscalizacaoEDWS.gruposFiscalizados

        Dim itemFiscEDWS As FiscalizacaoWS.itemFiscalizadoED()
        Dim habCriterioFiscalizEDWS As FiscalizacaoWS.criterioFiscalizacaoHabED
        Dim avaliacaoEDWS As FiscalizacaoWS.avaliacaoED()
        Dim rs As PRRecordSet

        Try

            For Each grupo In grupoFiscalizadoEDWS
                itemFiscEDWS = grupo.itensFiscalizados
                For Each itemFisc In itemFiscEDWS
                    avaliacaoEDWS = itemFisc.avaliacoes
                    For Each item In avaliacaoEDWS
                        habCriterioFiscalizEDWS = New FiscalizacaoWS.criterioFiscalizacaoHabED
                        habCriterioFiscalizEDWS = item.habCriterioFiscalizacaoED
                        ' Evaluations with no Hab criterion are skipped, so an evaluation that has
                        ' only a Crd criterion adds nothing here.
                        If Not IsNothing(habCriterioFiscalizEDWS) Then
                            rs = pMDB.OpenPRRecordSet("SELECT * FROM HABCRITERIOFISCALIZ WHERE nroIntCritFiscHab = " & habCriterioFiscalizEDWS.nroIntCritFiscHab.ToString, prTipoPRRecordset.prSqlForward)
                            If rs.RecordCount > 0 Then
                                rs.Edit()
                            Else
                                rs.AddNew()
                            End If
                            rs.Fields("nroIntCritFiscHab").Value = habCriterioFiscalizEDWS.nroIntCritFiscHab
                            rs.Fields("descricao").Value = habCriterioFiscalizEDWS.descricao
                            rs.Fields("indHomologacaoCaf").Value = habCriterioFiscalizEDWS.indHomologacaoCaf
                            rs.Fields("codGddTipoAvaliacao").Value = CInt(habCriterioFiscalizEDWS.codGddTipoAvaliacao)
                            rs.Fields("tpSituacao").Value = CInt(habCriterioFiscalizEDWS.tpSituacao)
                            ' The download timestamp comes from the fiscalization, the same as for
                            ' the Crd table, so both criterion tables from one load carry equal
                            ' dthDownload values.
                            rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                            rs.Fields("codGddNaturezaInfr").Value = CInt(habCriterioFiscalizEDWS.codGddNaturezaInfr)

                            rs.Update()
                            rs.CloseRSet()
                            rs = Nothing
                        End If
                    Next
                Next
            Next

        Catch ex As Exception
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function

    ' BASE CAFHABTPDESTINOCRITERIO
    Public Function PopulaBaseHabTpDestinoCriterio(fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim itemFiscEDWS As FiscalizacaoWS.itemFiscalizadoED()
        Dim grupoFiscalizadoEDWS As FiscalizacaoWS.grupoFiscalizadoED()
        grupoFiscalizadoEDWS = fiscalizacaoEDWS.gruposFiscalizados
        Dim avaliacaoEDWS As FiscalizacaoWS.avaliacaoED()
        Dim habCriterioFiscalizEDWS As FiscalizacaoWS.criterioFiscalizacaoHabED
        Dim habTipoDestinoCriterioEDWS As FiscalizacaoWS.habTipoDestinoCriterioED()
        Dim subHabTipoDestinoCriterioEDWS As FiscalizacaoWS.habTipoDestinoCriterioED
        Dim rs As PRRecordSet

        Try

            For Each grupo In grupoFiscalizadoEDWS

                itemFiscEDWS = grupo.itensFiscalizados

                For Each itemFisc In itemFiscEDWS

                    avaliacaoEDWS = itemFisc.avaliacoes

                    For Each item In avaliacaoEDWS

                        habCriterioFiscalizEDWS = New FiscalizacaoWS.criterioFiscalizacaoHabED
                        habCriterioFiscalizEDWS = item.habCriterioFiscalizacaoED

                        If Not IsNothing(habCriterioFiscalizEDWS) Then

                            ' This is the Hab counterpart of the Crd destination walk. The child
                            ' array may be Nothing even when the criterion exists, and then
                            ' nothing is written for it.
                            habTipoDestinoCriterioEDWS = item.habCriterioFiscalizacaoED.habTipoDestinoCriterioED

                            If Not IsNothing(habTipoDestinoCriterioEDWS) Then

                                For Each subHabTipoDestinoCriterioEDWS In habTipoDestinoCriterioEDWS

                                    ' The key is nroIntTipoDestinoCritHab, stored in column
                                    ' nroIntTpDestinoCrit. Rows link back to HABCRITERIOFISCALIZ
                                    ' through the child's own nroIntCritFiscHab.
                                    rs = pMDB.OpenPRRecordSet("SELECT * FROM HABTPDESTINOCRITERIO WHERE nroIntTpDestinoCrit = " & subHabTipoDestinoCriterioEDWS.nroIntTipoDestinoCritHab.ToString, prTipoPRRecordset.prSqlForward)
                                    If rs.RecordCount > 0 Then
                                        rs.Edit()
                                    Else
                                        rs.AddNew()
                                    End If

                                    rs.Fields("nroIntTpDestinoCrit").Value = subHabTipoDestinoCriterioEDWS.nroIntTipoDestinoCritHab
                                    rs.Fields("nroIntCritFiscHab").Value = subHabTipoDestinoCriterioEDWS.nroIntCritFiscHab
                                    rs.Fields("codGddTipoDestino").Value = CInt(subHabTipoDestinoCriterioEDWS.codGddTipoDestino)
                                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                                    rs.Update()
                                    rs.CloseRSet()
                                    rs = Nothing

                                Next

                            End If


                        End If

                    Next item

                Next itemFisc

            Next grupo

        Catch ex As Exception
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function

#End Region

    ' BASE CAFCANCELFISC
    Public Function PopulaBaseCancelamentoFiscalizacao(fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rs As PRRecordSet
        Dim cancelamentoFiscalizacaoEDWS As New FiscalizacaoWS.cancelamentoFiscalizacaoED
        ' Cancellation is a single object, not a collection. When the fiscalization has none,
        ' nothing is written and the method still returns True.
        cancelamentoFiscalizacaoEDWS = fiscalizacaoEDWS.cancelamentoFiscalizacao
        Try
            If Not IsNothing(cancelamentoFiscalizacaoEDWS) Then

                ' The lookup uses nroIntFiscalizacao, not the cancellation's own id, so each
                ' fiscalization keeps at most the one row this method edits. A later cancellation
                ' for the same fiscalization overwrites nroIntCancFiscaliz on that row.
                rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFCANCELFISC WHERE nroIntFiscalizacao = " & cancelamentoFiscalizacaoEDWS.nroIntFiscalizacao.ToString, prTipoPRRecordset.prSqlForward)
                If rs.RecordCount > 0 Then
                    rs.Edit()
                Else
                    rs.AddNew()
                End If

                rs.Fields("nroIntCancFiscaliz").Value = cancelamentoFiscalizacaoEDWS.nroIntCancFiscaliz
                rs.Fields("descricao").Value = cancelamentoFiscalizacaoEDWS.descricao
                ' Column nroIntMotCancFiscal receives the object's nroIntMotCancFiscaliz, because
                ' the column and property names differ.
                rs.Fields("nroIntMotCancFiscal").Value = cancelamentoFiscalizacaoEDWS.nroIntMotCancFiscaliz
                rs.Fields("nroIntFiscalizacao").Value = cancelamentoFiscalizacaoEDWS.nroIntFiscalizacao
                ' This table stores the timestamp in a column named dthCargaOffline, where the
                ' other tables use dthDownload.
                rs.Fields("dthCargaOffline").Value = fiscalizacaoEDWS.dthCargaOffline

                rs.Update()
                rs.CloseRSet()
                rs = Nothing

            End If

        Catch ex As Exception
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Metodo responsavel por atualizar a base de dados CafRegiao a partir de um objeto ED.
    ''' </summary>
    Public Function PopulaBaseRegiao(fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rs As PRRecordSet
        Dim objEDWS As New RegiaoWS.propriedadesLista
        Dim regiaoEDWS As New RegiaoWS.regiaoED
        ' The client is built before the Try, so a failure here is not caught below, and the
        ' Finally does not run for it.
        Dim servico As New RegiaoWS.RegiaoRNImplClient(GetBind, GetEndpointAddress("Regiao"))
        Dim listaRegiaoEDWS As RegiaoWS.regiaoED()

        ' Session data is applied to the client before its first call, so the listing request
        ' below goes out with it.
        gSubSetaDadosSessao(servico)

        Try

            ' Empty regiaoED and propriedadesLista objects are sent as arguments. Which regions
            ' come back depends entirely on the service.
            listaRegiaoEDWS = servico.listarRegiaoAnoAtualeAnoAnterior(regiaoEDWS, objEDWS)

            ' A Nothing result writes nothing and still returns True, so existing CAFREGIAO rows
            ' are left as they were.
            If Not IsNothing(listaRegiaoEDWS) Then

                For Each item As RegiaoWS.regiaoED In listaRegiaoEDWS

                    ' Rows are keyed only on nroIntRegiao. The year goes into anoRegiao, so two
                    ' regions that differ only in year must arrive with different ids to be kept
                    ' apart.
                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFREGIAO WHERE NROINTREGIAO = " & item.nroIntRegiao, prTipoPRRecordset.prSqlForward)

                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntRegiao").Value = item.nroIntRegiao
                    rs.Fields("anoRegiao").Value = item.anoRegiao
                    rs.Fields("descricao").Value = item.descricao
                    rs.Fields("codRegiao").Value = item.codRegiao
                    ' Two columns take properties with different names: nroDistanciaPoa receives
                    ' nroDistanciaKmPoa, and codMunSede receives codMunicSede.
                    rs.Fields("nroDistanciaPoa").Value = item.nroDistanciaKmPoa
                    rs.Fields("codMunSede").Value = item.codMunicSede
                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                    rs.Fields("hsDeslocRegiao").Value = item.hsDeslocDentroRegiao

                    rs.Update()
                    rs.CloseRSet()
                    rs = Nothing

                Next

            End If

        Catch ex As Exception
            ' Any error from the service call or a row write closes the pending recordset. It is
            ' then rethrown after the Finally has closed the client.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        Finally
            ' The client is closed whether the load succeeded or failed.
            FechaCliente(servico)
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Método responsável por popular a base qCafSubCriterioFisc com os subcriterios de fiscalização
    ''' </summary>
    Private Function PopulaBaseSubcriterio(ByVal listaSubCritFisc As List(Of FiscalizacaoWS.subCriterioFiscED)) As Boolean

        ' Unlike the public loads, this method takes a prepared list instead of a fiscalizacaoED,
        ' and it writes no download timestamp.
        Dim rs As PRRecordSet

        Dim subCriterioFiscWS As New FiscalizacaoWS.subCriterioFiscED

        Try

            ' A Nothing list writes nothing and still returns True. An empty list does the same
            ' through a loop that runs zero times.
            If Not IsNothing(listaSubCritFisc) Then

                For Each item As FiscalizacaoWS.subCriterioFiscED In listaSubCritFisc

                    subCriterioFiscWS = item

                    ' The property nroIntSubCriterioFisc is matched against column
                    ' nroIntSubCriterioFis, whose name is one letter shorter. The same pairing is
                    ' used when assigning the field.
                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFSUBCRITERIOFISC WHERE nroIntSubCriterioFis = " & subCriterioFiscWS.nroIntSubCriterioFisc, prTipoPRRecordset.prSqlForward)
                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntSubCriterioFis").Value = subCriterioFiscWS.nroIntSubCriterioFisc
                    rs.Fields("descricao").Value = subCriterioFiscWS.descricao
                    ' The tpSituacao value from the service object is converted with CInt before
                    ' storage.
                    rs.Fields("tpSituacao").Value = CInt(subCriterioFiscWS.tpSituacao)

                    rs.Update()
                    rs.CloseRSet()
                    rs = Nothing

                Next

            End If

        Catch ex As Exception
            ' A failure leaves earlier subcriteria committed and closes only the recordset of the
            ' row being written.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Método responsável por popular a base CafSubCritAssocCrit
    ''' </summary>
    Private Function PopulaBaseAssocSubcrit(ByVal listaSubCritAssoc As List(Of FiscalizacaoWS.subCritAssocCritED)) As Boolean

        Dim rs As PRRecordSet
        Dim objEDWS As New SubCriterioFiscWS.propriedadesLista
        Dim subCritAssocCritWS As New FiscalizacaoWS.subCritAssocCritED

        Try

            ' A Nothing list is skipped, so nothing is written and True is returned.
            If Not IsNothing(listaSubCritAssoc) Then

                For Each item As FiscalizacaoWS.subCritAssocCritED In listaSubCritAssoc

                    subCritAssocCritWS = item

                    ' The lookup uses nroIntSubCritAssocCrit. The column name in the SQL is
                    ' upper-case, while the field assignments below use mixed case for the same
                    ' column.
                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFSUBCRITASSOCCRIT WHERE NROINTSUBCRITASSOCCR = " & subCritAssocCritWS.nroIntSubCritAssocCrit, prTipoPRRecordset.prSqlForward)

                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntSubCritAssocCr").Value = subCritAssocCritWS.nroIntSubCritAssocCrit
                    ' This links the association to a row of CAFSUBCRITERIOFISC. Nothing here
                    ' checks that such a row exists.
                    rs.Fields("nroIntSubCriterioFis").Value = subCritAssocCritWS.nroIntSubCriterioFisc
                    rs.Fields("tpSituacao").Value = CInt(subCritAssocCritWS.tpSituacao)
                    ' The following ids are copied as received from the service, with no
                    ' conversion. They include process types, release and retention reasons, the
                    ' credential criterion and the Hab service criterion.
                    rs.Fields("nroIntTpProcCritVei").Value = subCritAssocCritWS.nroIntTpProcCritVei
                    rs.Fields("nroIntMotRetCritCrd").Value = subCritAssocCritWS.nroIntMotRetCritCrd
                    rs.Fields("nroIntMotLibCritCrd").Value = subCritAssocCritWS.nroIntMotLibCritCrd
                    rs.Fields("nroIntCritFiscCreden").Value = subCritAssocCritWS.nroIntCritFiscCreden
                    rs.Fields("nroIntServicoCritHab").Value = subCritAssocCritWS.nroIntServicoCriterioHab
                    rs.Fields("nroIntTpProcCritFpt").Value = subCritAssocCritWS.nroIntTpProcCritFpt
                    rs.Fields("nroIntTpProcCritCdv").Value = subCritAssocCritWS.nroIntTpProcCritCdv

                    rs.Update()
                    rs.CloseRSet()
                    rs = Nothing

                Next

            End If

        Catch ex As Exception
            ' This uses the same cleanup as the other loads: only the open recordset is closed,
            ' and associations committed earlier remain in the table.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        ' Reached only after every association in the list has been written.
        Return True

    End Function

End Class
