' Copies a fiscalizacaoED received from the web service into local tables, with one table per
' method: groups, items, and the credential, vehicle, FPT and CDV evaluation criteria. Each method
' walks the same groups, items and evaluations tree that the envelope carries, and does an upsert
' for each record it finds. It opens a dynaset filtered on the record's integer key, edits the row
' if one comes back or adds one if not, copies the fields, stamps dthDownload and updates. All
' methods share the pMDB connection and keep one recordset at a time, closing it after each row.
' On any exception they close the open recordset and pass the exception on.
Imports PRD1LibC
Imports PRCAFLIB

Partial Public Class CargaOffLineBD

#Region "Base de Grupo Fiscalizado (CAFGRUPOFISCALIZADO)"

    ''' <summary>
    ''' Writes one CAFGRUPOFISCALIZADO row per group in the envelope, keyed by nroIntGrupoFiscaliz,
    ''' and returns True once every group has been stored.
    ''' </summary>
    Public Function PopulaBaseGrupoFiscalizado(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        ' Declared outside the Try so the Catch can still reach and close a recordset left open by
        ' a failed step.
        Dim rsGrupoFiscalizado As PRD1LibC.PRRecordSet = Nothing
        Try

            ' If the same group key appears twice, the second pass finds the row the first pass
            ' added and edits it, so one row remains holding the later values.
            For Each grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoEDWS.gruposFiscalizados

                ' The filter is the numeric key turned into text. For key 42 the query ends in
                ' "nroIntGrupoFiscaliz = 42", which returns either the stored row or none.
                rsGrupoFiscalizado = pMDB.OpenPRRecordSet("SELECT * FROM CAFGRUPOFISCALIZADO WHERE " & _
                "nroIntGrupoFiscaliz = " & grupoFiscalizado.nroIntGrupoFiscalizado.ToString, prTipoPRRecordset.pr_RSet_Dynaset)

                ' RecordCount above zero means this key is already stored locally, so the row is
                ' overwritten rather than duplicated. This keeps a repeated offline load from
                ' adding copies.
                If rsGrupoFiscalizado.RecordCount > 0 Then
                    rsGrupoFiscalizado.Edit()
                Else
                    rsGrupoFiscalizado.AddNew()
                End If

                ' The key is written in both branches. On Edit it is the same value, and on AddNew
                ' it is what makes the next lookup find this row.
                rsGrupoFiscalizado.Fields("nroIntGrupoFiscaliz").Value = grupoFiscalizado.nroIntGrupoFiscalizado
                rsGrupoFiscalizado.Fields("codServico").Value = grupoFiscalizado.codServico
                rsGrupoFiscalizado.Fields("nomeGrupoFiscalizado").Value = grupoFiscalizado.nomeGrupoFiscalizado
                rsGrupoFiscalizado.Fields("nroIntFiscalizacao").Value = grupoFiscalizado.nroIntFiscalizacao
                ' Every row written in one call gets the envelope's dthCargaOffline, so all rows
                ' from a single load carry the same download time.
                rsGrupoFiscalizado.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                rsGrupoFiscalizado.Update()

                ' The recordset is closed after each row and set to Nothing. If the next
                ' OpenPRRecordSet throws, the Catch then sees Nothing and does not close an
                ' already closed recordset.
                rsGrupoFiscalizado.CloseRSet()
                rsGrupoFiscalizado = Nothing

            Next

            ' Failure never yields False. Any error leaves through the Catch as an exception, so
            ' True is the only value returned.
            Return True

        Catch ex As Exception
            ' Only a recordset still open at the moment of the error is closed before the
            ' exception reaches the caller.
            If Not rsGrupoFiscalizado Is Nothing Then rsGrupoFiscalizado.CloseRSet()
            Throw ex
        End Try

    End Function

#End Region

#Region "Base de Item Fiscalizado (CAFITEMFISCALIZADO)"

    ''' <summary>
    ''' Writes one CAFITEMFISCALIZADO row per item across all groups, keyed by nroIntItemFiscaliz,
    ''' with columns for the CRVA, CRD, CFC and FPT data of the item.
    ''' </summary>
    Public Function PopulaBaseItemFiscalizado(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rsItemFiscalizado As PRD1LibC.PRRecordSet = Nothing

        Try

            'Carrega GRUPOS FISCALIZADOS
            For Each grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoEDWS.gruposFiscalizados

                'Se houver itens então carrega ITENS FISCALIZADOS
                If Not grupoFiscalizado.itensFiscalizados Is Nothing Then

                    ' A group whose itensFiscalizados is Nothing adds no rows here. Without the
                    ' surrounding check, For Each over Nothing would raise an exception and abort
                    ' the whole load.
                    For Each itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizado.itensFiscalizados

                        ' Items are looked up by their own key alone. The group key is stored as a
                        ' column but is not part of the filter.
                        rsItemFiscalizado = pMDB.OpenPRRecordSet("SELECT * FROM CAFITEMFISCALIZADO WHERE " & _
                        "nroIntItemFiscaliz = " & itemFiscalizado.nroIntItemFiscalizado.ToString, prTipoPRRecordset.pr_RSet_Dynaset)

                        If rsItemFiscalizado.RecordCount > 0 Then
                            rsItemFiscalizado.Edit()
                        Else
                            rsItemFiscalizado.AddNew()
                        End If

                        rsItemFiscalizado.Fields("nroIntItemFiscaliz").Value = itemFiscalizado.nroIntItemFiscalizado
                        rsItemFiscalizado.Fields("nroIntGrupoFiscaliz").Value = itemFiscalizado.nroIntGrupoFiscalizado
                        rsItemFiscalizado.Fields("descricao").Value = itemFiscalizado.descricao
                        rsItemFiscalizado.Fields("docIdentRgIvd").Value = itemFiscalizado.docIdentRgIvd
                        rsItemFiscalizado.Fields("ufDocIdentIvd").Value = itemFiscalizado.ufDocIdentIvd
                        rsItemFiscalizado.Fields("nroProcKvin80Crva").Value = itemFiscalizado.nroProcessoKvin80Crva.ToString
                        rsItemFiscalizado.Fields("placaCrva").Value = itemFiscalizado.placaCrva
                        ' This date and the other dates below are written as received, without the
                        ' Year = 1 test that dtConclusaoCfc gets.
                        rsItemFiscalizado.Fields("dtProcCrva").Value = itemFiscalizado.dtProcessoCrva
                        rsItemFiscalizado.Fields("nomeIvdCrva").Value = itemFiscalizado.nomeIvdCrva
                        rsItemFiscalizado.Fields("nsuKcrd100Crd").Value = itemFiscalizado.nsuKcrd100Crd.ToString
                        rsItemFiscalizado.Fields("placaCrd").Value = itemFiscalizado.placaCrd
                        rsItemFiscalizado.Fields("dtProcCrd").Value = itemFiscalizado.dtProcessoCrd
                        rsItemFiscalizado.Fields("chassiCrd").Value = itemFiscalizado.chassiCrd
                        rsItemFiscalizado.Fields("nomeCandidatoCfc").Value = itemFiscalizado.nomeCandidatoCfc
                        rsItemFiscalizado.Fields("formRenachKgid161Cfc").Value = itemFiscalizado.formRenachKgid161Cfc
                        ' The default DateTime value, 1/1/0001, has Year 1. In that case the
                        ' column is not assigned, so a new row keeps the column's default and an
                        ' edited row keeps its previous date.
                        If Not itemFiscalizado.dtConclusaoCfc.Year = 1 Then rsItemFiscalizado.Fields("dtConclusaoCfc").Value = itemFiscalizado.dtConclusaoCfc
                        rsItemFiscalizado.Fields("codIndivCfc").Value = itemFiscalizado.codIndivCfc
                        rsItemFiscalizado.Fields("nroQuilometragemCfc").Value = itemFiscalizado.nroQuilometragemCfc
                        rsItemFiscalizado.Fields("docIdentCandCfc").Value = itemFiscalizado.docIdentCandCfc
                        rsItemFiscalizado.Fields("ufDocIdentCandCfc").Value = itemFiscalizado.ufDocIdentCandCfc
                        rsItemFiscalizado.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                        ' These two values are stored as integers through CInt, matching how the
                        ' other loaders store their coded fields.
                        rsItemFiscalizado.Fields("situacaoKgid161Cfc").Value = CInt(itemFiscalizado.situacaoKgid161Cfc)
                        rsItemFiscalizado.Fields("codCursoK510Cfc").Value = CInt(itemFiscalizado.codCursoK510Cfc)

                        ' Only the time part is kept, as short time text in the current culture,
                        ' for example "14:30". The date part of horaCfc is dropped.
                        rsItemFiscalizado.Fields("horaCfc").Value = itemFiscalizado.horaCfc.ToShortTimeString
                        rsItemFiscalizado.Fields("nomeExaminadorCfc").Value = itemFiscalizado.nomeExaminadorCfc
                        rsItemFiscalizado.Fields("docIdentExamCfc").Value = itemFiscalizado.docIdentExamCfc
                        rsItemFiscalizado.Fields("ufDocIdentExamCfc").Value = itemFiscalizado.ufDocIdentExamCfc
                        rsItemFiscalizado.Fields("docIdentInstrutorCfc").Value = itemFiscalizado.docIdentInstrutorCfc
                        rsItemFiscalizado.Fields("ufDocIdentInstrCfc").Value = itemFiscalizado.ufDocIdentInstrutorCfc
                        rsItemFiscalizado.Fields("nomeInstrutorCfc").Value = itemFiscalizado.nomeInstrutorCfc
                        rsItemFiscalizado.Fields("placaCFC").Value = itemFiscalizado.placaCfc

                        rsItemFiscalizado.Fields("dtFabrFPT").Value = itemFiscalizado.dtFabrFpt
                        rsItemFiscalizado.Fields("placaFPT").Value = itemFiscalizado.placaFpt
                        ' The process and authorization numbers are stored as text via ToString,
                        ' as are the CRVA and CRD numbers above.
                        rsItemFiscalizado.Fields("nroProcessoFPT").Value = itemFiscalizado.nroProcessoFpt.ToString
                        rsItemFiscalizado.Fields("nroAutorizKvin245FPT").Value = itemFiscalizado.nroAutorizaKvin245Fpt.ToString

                        rsItemFiscalizado.Fields("dtAbertProcesso").Value = itemFiscalizado.dtAberturaProcesso

                        ' A single Update commits all the fields assigned above, for both the Edit
                        ' and the AddNew case.
                        rsItemFiscalizado.Update()
                        rsItemFiscalizado.CloseRSet()
                        rsItemFiscalizado = Nothing

                    Next 'ITENS FISCALIZADOS

                End If

            Next 'GRUPOS FISCALIZADOS

            Return True


        Catch ex As Exception
            If Not rsItemFiscalizado Is Nothing Then rsItemFiscalizado.CloseRSet()
            Throw ex
        End Try

    End Function
#End Region

#Region "Base de Critérios de Fiscalização de Credenciados (CAFCRITFISCCREDEN)"
    ''' <summary>
    ''' Writes the credential criteria attached to evaluations into CAFCRITFISCCREDEN, keyed by
    ''' nroIntCritFiscCreden. A criterion used by several evaluations ends up as a single row.
    ''' </summary>
    Public Function PopulaBaseCritFiscCreden(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rsCritFiscCreden As PRD1LibC.PRRecordSet = Nothing
        Try

            'Carrega GRUPOS FISCALIZADOS
            For Each grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoEDWS.gruposFiscalizados

                'Se houver itens então carrega ITENS FISCALIZADOS
                If Not grupoFiscalizado.itensFiscalizados Is Nothing Then

                    ' Groups without items are skipped as in the item loader, but each item's
                    ' avaliacoes list is iterated with no Nothing check.
                    For Each itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizado.itensFiscalizados

                        'Critérios de avaliação
                        For Each avaliacao As FiscalizacaoWS.avaliacaoED In itemFiscalizado.avaliacoes

                            ' The instance from New is replaced at once by the evaluation's own
                            ' reference. Nothing therefore means this evaluation has no credential
                            ' criterion, and no row is written for it.
                            Dim critFiscCredenED As New FiscalizacaoWS.criterioFiscalizacaoCredenciadoED
                            critFiscCredenED = avaliacao.criterioFiscalizacaoCredenciadoED

                            If Not IsNothing(critFiscCredenED) Then

                                ' If criterion 5 appears in three evaluations, the first pass adds
                                ' it and the next two edit it, so the last occurrence decides the
                                ' stored values.
                                rsCritFiscCreden = pMDB.OpenPRRecordSet("SELECT * FROM CAFCRITFISCCREDEN WHERE " & _
                                     "nroIntCritFiscCreden = " & critFiscCredenED.nroIntCritFiscCreden.ToString, prTipoPRRecordset.pr_RSet_Dynaset)

                                If rsCritFiscCreden.RecordCount > 0 Then
                                    rsCritFiscCreden.Edit()
                                Else
                                    rsCritFiscCreden.AddNew()
                                End If

                                ' Coded fields go through CInt, while indHomologacaoCaf,
                                ' codGddNaturezaInfr and the key are assigned as received.
                                rsCritFiscCreden.Fields("nroIntCritFiscCreden").Value = critFiscCredenED.nroIntCritFiscCreden
                                rsCritFiscCreden.Fields("descricao").Value = critFiscCredenED.descricao
                                rsCritFiscCreden.Fields("codGddTipoAvaliacao").Value = CInt(critFiscCredenED.codGddTipoAvaliacao)
                                rsCritFiscCreden.Fields("tpSituacao").Value = CInt(critFiscCredenED.tpSituacao)
                                rsCritFiscCreden.Fields("nroIntItemCreden").Value = critFiscCredenED.nroIntItemCreden
                                rsCritFiscCreden.Fields("tpProfisKgid206").Value = CInt(critFiscCredenED.tpProfisKgid206)
                                rsCritFiscCreden.Fields("tpCredenKgid213").Value = CInt(critFiscCredenED.tpCredenKgid213)
                                rsCritFiscCreden.Fields("indHomologacaoCaf").Value = critFiscCredenED.indHomologacaoCaf
                                rsCritFiscCreden.Fields("codGDDNaturezaInfr").Value = critFiscCredenED.codGddNaturezaInfr
                                ' Stamped with the same load time as the groups and items written
                                ' from this envelope.
                                rsCritFiscCreden.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                                rsCritFiscCreden.Update()
                                rsCritFiscCreden.CloseRSet()
                                rsCritFiscCreden = Nothing

                            End If

                        Next 'AVALIACOES

                    Next 'ITENS FISCALIZADOS

                End If

            Next 'GRUPOS FISCALIZADOS

            Return True

        Catch ex As Exception
            If Not rsCritFiscCreden Is Nothing Then rsCritFiscCreden.CloseRSet()
            Throw ex
        End Try

    End Function
#End Region

#Region "Base de Critérios de Fiscalização de Veículos (VEICRITERIOFISCALIZ)"
    ''' <summary>
    ''' Writes vehicle criteria into VEICRITERIOFISCALIZ, keyed by nroIntCritFiscVei. Neither
    ''' itensFiscalizados nor avaliacoes is checked for Nothing here, so a Nothing list raises an
    ''' exception that the Catch passes on.
    ''' </summary>
    Public Function PopulaBaseVeiCriterioFiscaliz(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rsVeiCritFiscaliz As PRD1LibC.PRRecordSet = Nothing
        Try

            'Carrega GRUPOS FISCALIZADOS
            For Each grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoEDWS.gruposFiscalizados

                'Carrega ITENS FISCALIZADOS
                For Each itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizado.itensFiscalizados

                    'Critérios de avaliação
                    For Each avaliacao As FiscalizacaoWS.avaliacaoED In itemFiscalizado.avaliacoes

                        ' Evaluations without a vehicle criterion leave this reference Nothing and
                        ' are skipped by the test below.
                        Dim veiCritFiscalizED As New FiscalizacaoWS.criterioFiscalizacaoVeiED
                        veiCritFiscalizED = avaliacao.veiCriterioFiscalizacaoED

                        If Not IsNothing(veiCritFiscalizED) Then

                            rsVeiCritFiscaliz = pMDB.OpenPRRecordSet("SELECT * FROM VEICRITERIOFISCALIZ WHERE " & _
                                 "nroIntCritFiscVei = " & veiCritFiscalizED.nroIntCritFiscVei.ToString, prTipoPRRecordset.pr_RSet_Dynaset)

                            If rsVeiCritFiscaliz.RecordCount > 0 Then
                                rsVeiCritFiscaliz.Edit()
                            Else
                                rsVeiCritFiscaliz.AddNew()
                            End If

                            ' Compared with the credential table, this row has no item, profession
                            ' or credential type columns. codGddNaturezaInfr is converted with
                            ' CInt here.
                            rsVeiCritFiscaliz.Fields("nroIntCritFiscVei").Value = veiCritFiscalizED.nroIntCritFiscVei
                            rsVeiCritFiscaliz.Fields("descricao").Value = veiCritFiscalizED.descricao
                            rsVeiCritFiscaliz.Fields("indHomologacaoCaf").Value = veiCritFiscalizED.indHomologacaoCaf
                            rsVeiCritFiscaliz.Fields("codGddTipoAvaliacao").Value = CInt(veiCritFiscalizED.codGddTipoAvaliacao)
                            rsVeiCritFiscaliz.Fields("tpSituacao").Value = CInt(veiCritFiscalizED.tpSituacao)
                            rsVeiCritFiscaliz.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                            rsVeiCritFiscaliz.Fields("codGddNaturezaInfr").Value = CInt(veiCritFiscalizED.codGddNaturezaInfr)
                            rsVeiCritFiscaliz.Update()
                            rsVeiCritFiscaliz.CloseRSet()
                            rsVeiCritFiscaliz = Nothing

                        End If

                    Next 'AVALIACOES

                Next 'ITENS FISCALIZADOS

            Next 'GRUPOS FISCALIZADOS

            Return True

        Catch ex As Exception
            If Not rsVeiCritFiscaliz Is Nothing Then rsVeiCritFiscaliz.CloseRSet()
            Throw ex
        End Try

    End Function
#End Region

#Region "Base de Critérios de Fiscalização de Item FPT (CAFCRITERIOFISCFPT)"
    ''' <summary>
    ''' Writes FPT criteria into CAFCRITERIOFISCFPT, keyed by nroIntCritFiscFPT, using the same walk
    ''' and the same handling of Nothing lists as the vehicle loader.
    ''' </summary>
    Public Function PopulaBaseCriterioFiscFpt(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rsCafCritFiscFpt As PRD1LibC.PRRecordSet = Nothing
        Try

            'Carrega GRUPOS FISCALIZADOS
            For Each grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoEDWS.gruposFiscalizados

                'Carrega ITENS FISCALIZADOS
                For Each itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizado.itensFiscalizados

                    'Critérios de avaliação
                    For Each avaliacao As FiscalizacaoWS.avaliacaoED In itemFiscalizado.avaliacoes

                        ' An evaluation may carry a criterion of a different kind only. Then this
                        ' reference is Nothing and no FPT row is touched.
                        Dim criterioFiscFptED As New FiscalizacaoWS.criterioFiscFptED
                        criterioFiscFptED = avaliacao.criterioFiscFptED

                        If Not IsNothing(criterioFiscFptED) Then

                            rsCafCritFiscFpt = pMDB.OpenPRRecordSet("SELECT * FROM CAFCRITERIOFISCFPT WHERE " & _
                                 "nroIntCritFiscFPT = " & criterioFiscFptED.nroIntCritFiscFpt.ToString, prTipoPRRecordset.pr_RSet_Dynaset)

                            If rsCafCritFiscFpt.RecordCount > 0 Then
                                rsCafCritFiscFpt.Edit()
                            Else
                                rsCafCritFiscFpt.AddNew()
                            End If

                            rsCafCritFiscFpt.Fields("nroIntCritFiscFPT").Value = criterioFiscFptED.nroIntCritFiscFpt
                            rsCafCritFiscFpt.Fields("descricao").Value = criterioFiscFptED.descricao
                            rsCafCritFiscFpt.Fields("indHomologacaoCaf").Value = criterioFiscFptED.indHomologacaoCaf
                            ' In this table the evaluation type column is named codGddTpAvaliacao,
                            ' while the source property is still codGddTipoAvaliacao.
                            rsCafCritFiscFpt.Fields("codGddTpAvaliacao").Value = CInt(criterioFiscFptED.codGddTipoAvaliacao)
                            rsCafCritFiscFpt.Fields("tpSituacao").Value = CInt(criterioFiscFptED.tpSituacao)
                            rsCafCritFiscFpt.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                            rsCafCritFiscFpt.Fields("codGddNaturezaInfr").Value = CInt(criterioFiscFptED.codGddNaturezaInfr)
                            rsCafCritFiscFpt.Update()
                            rsCafCritFiscFpt.CloseRSet()
                            rsCafCritFiscFpt = Nothing

                        End If

                    Next 'AVALIACOES

                Next 'ITENS FISCALIZADOS

            Next 'GRUPOS FISCALIZADOS

            Return True

        Catch ex As Exception
            If Not rsCafCritFiscFpt Is Nothing Then rsCafCritFiscFpt.CloseRSet()
            Throw ex
        End Try

    End Function
#End Region

#Region "Base de Critérios de Fiscalização de Item CDV (CAFCRITERIOFISCCDV)"
    ''' <summary>
    ''' Writes CDV criteria into CAFCRITERIOFISCCDV, keyed by nroIntCritFiscCDV. Its structure
    ''' matches the FPT loader line for line, apart from the table, the key and the source property.
    ''' </summary>
    Public Function PopulaBaseCriterioFiscCdv(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim rsCafCritFiscCdv As PRD1LibC.PRRecordSet = Nothing
        Try

            'Carrega GRUPOS FISCALIZADOS
            For Each grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED In fiscalizacaoEDWS.gruposFiscalizados

                'Carrega ITENS FISCALIZADOS
                For Each itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizado.itensFiscalizados

                    'Critérios de avaliação
                    For Each avaliacao As FiscalizacaoWS.avaliacaoED In itemFiscalizado.avaliacoes

                        Dim criterioFiscCdvED As New FiscalizacaoWS.criterioFiscCdvED
                        criterioFiscCdvED = avaliacao.criterioFiscCdvED

                        If Not IsNothing(criterioFiscCdvED) Then

                            ' The upsert lookup works as in the other loaders. A key already
                            ' present from an earlier load is edited in place, which keeps the
                            ' table free of duplicate keys from repeated loads.
                            rsCafCritFiscCdv = pMDB.OpenPRRecordSet("SELECT * FROM CAFCRITERIOFISCCDV WHERE " & _
                                 "nroIntCritFiscCDV = " & criterioFiscCdvED.nroIntCritFiscCdv.ToString, prTipoPRRecordset.pr_RSet_Dynaset)

                            If rsCafCritFiscCdv.RecordCount > 0 Then
                                rsCafCritFiscCdv.Edit()
                            Else
                                rsCafCritFiscCdv.AddNew()
                            End If

                            rsCafCritFiscCdv.Fields("nroIntCritFiscCDV").Value = criterioFiscCdvED.nroIntCritFiscCdv
                            rsCafCritFiscCdv.Fields("descricao").Value = criterioFiscCdvED.descricao
                            rsCafCritFiscCdv.Fields("indHomologacaoCaf").Value = criterioFiscCdvED.indHomologacaoCaf
                            rsCafCritFiscCdv.Fields("codGddTpAvaliacao").Value = CInt(criterioFiscCdvED.codGddTipoAvaliacao)
                            rsCafCritFiscCdv.Fields("tpSituacao").Value = CInt(criterioFiscCdvED.tpSituacao)
                            rsCafCritFiscCdv.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                            rsCafCritFiscCdv.Fields("codGddNaturezaInfr").Value = CInt(criterioFiscCdvED.codGddNaturezaInfr)
                            rsCafCritFiscCdv.Update()
                            rsCafCritFiscCdv.CloseRSet()
                            rsCafCritFiscCdv = Nothing

                        End If

                    Next 'AVALIACOES

                Next 'ITENS FISCALIZADOS

            Next 'GRUPOS FISCALIZADOS

            ' Reached only after every group, item and evaluation has been visited without an
            ' exception.
            Return True

        Catch ex As Exception
            If Not rsCafCritFiscCdv Is Nothing Then rsCafCritFiscCdv.CloseRSet()
            Throw ex
        End Try

    End Function
#End Region

End Class
