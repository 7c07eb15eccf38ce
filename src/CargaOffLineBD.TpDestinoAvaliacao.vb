' Copies the evaluation data of a downloaded fiscalization (a fiscalizacaoED from the web service)
' into the local offline tables, walking gruposFiscalizados, then itensFiscalizados, then
' avaliacoes. Each row is written the same way: open a dynamic PRRecordSet filtered by the row's
' internal number, Edit if a row came back or AddNew if not, set the fields, Update, then close.
' Every written row gets dthDownload from dthCargaOffline, so all rows of one load share the same
' stamp. PopulaBaseAvaliacao also gathers the sub-criterion objects it meets and hands them to the
' other PopulaBase methods once its loop ends. Any failure closes the open recordset and is
' rethrown, so True is the only value ever returned.
Imports PRCAFLIB
Imports PRD1LibC

Partial Public Class CargaOffLineBD

    ' *** MÈtodos de Avalia√ß√£o em Fiscaliza√ß√£o ***

#Region "M√©todos de Habilita√ß√£o de Grupos de Produto"

#Region "M√©todos de TipoDestino"

    ' MÈtodo que incluie tabelas de descriÁ„o dos itens verificados habilitados
    Public Function PopulaBaseTpDestinoFpt(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        ' Declared outside the Try so the Catch can close the recordset that was open when a write
        ' failed.
        Dim objRs As PRD1LibC.PRRecordSet
        Dim grupos As FiscalizacaoWS.grupoFiscalizadoED()
        Dim itens As FiscalizacaoWS.itemFiscalizadoED()
        Dim grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED
        Dim avaliacoes As FiscalizacaoWS.avaliacaoED()
        Dim itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED
        Dim crticFptED As FiscalizacaoWS.criterioFiscFptED
        Dim avaliacao As FiscalizacaoWS.avaliacaoED
        Dim destCritFptED As FiscalizacaoWS.tipoDestinoCritFptED()
        Dim destCritFiscFpt As FiscalizacaoWS.tipoDestinoCritFptED
        Try
            ' Destination-type rows are reached through group, item, evaluation and FPT criterion,
            ' and one row is written per tipoDestinoCritFptED entry.
            grupos = fiscalizacaoEDWS.gruposFiscalizados
            For Each grupoFiscalizado In grupos
                itens = grupoFiscalizado.itensFiscalizados
                ' itensFiscalizados and avaliacoes are not checked for Nothing here, so a group or
                ' item without them ends the method in the Catch with the exception rethrown.
                For Each itemFiscalizado In itens
                    avaliacoes = itemFiscalizado.avaliacoes
                    For Each avaliacao In avaliacoes
                        crticFptED = New FiscalizacaoWS.criterioFiscFptED
                        crticFptED = avaliacao.criterioFiscFptED
                        ' Evaluations with no FPT criterion are skipped, as are criteria with no
                        ' destination-type array.
                        If Not IsNothing(crticFptED) Then
                            destCritFptED = avaliacao.criterioFiscFptED.tipoDestinoCritFptED
                            If Not IsNothing(destCritFptED) Then
                                For Each destCritFiscFpt In destCritFptED
                                    ' The lookup by the destination's internal number turns the
                                    ' write into an upsert. Loading the same fiscalization twice
                                    ' rewrites row 15, for example, instead of adding a second row
                                    ' 15. The number is concatenated without quotes, so it must be
                                    ' numeric.
                                    objRs = pMDB.OpenPRRecordSet("SELECT * FROM CAFTPDESTINOFPT WHERE nroIntTpDestCritFPT = " & _
                                    destCritFiscFpt.nroIntTpDestCritFpt, prTipoPRRecordset.prConjuntoDeRegistrosDinamico)
                                    ' A count above zero means the row exists and the current
                                    ' record is edited in place. Otherwise a new record is
                                    ' started.
                                    If objRs.RecordCount > 0 Then
                                        objRs.Edit()
                                    Else
                                        objRs.AddNew()
                                    End If
                                    ' The key is written on Edit as well. It is unchanged there,
                                    ' but the AddNew path needs it.
                                    objRs.Fields("nroIntTpDestCritFPT").Value = destCritFiscFpt.nroIntTpDestCritFpt
                                    objRs.Fields("nroIntCritFiscFPT").Value = destCritFiscFpt.nroIntCritFiscFpt
                                    objRs.Fields("codGddTpDestino").Value = destCritFiscFpt.codGddTipoDestino
                                    ' The row is re-stamped with the current load's date even when
                                    ' it already existed, so dthDownload always reflects the
                                    ' latest load that touched it.
                                    objRs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                                    objRs.Update()
                                    ' Each recordset is closed before the next one is opened.
                                    ' Setting it to Nothing keeps the Catch from closing an
                                    ' already closed recordset if the next open fails.
                                    objRs.CloseRSet()
                                    objRs = Nothing
                                Next
                            End If
                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            ' This only runs when a recordset was still open at the moment of failure.
            If Not objRs Is Nothing Then objRs.CloseRSet()
            Throw ex
        End Try
        ' Failures surface as exceptions, never as False.
        Return True
    End Function

    ' MÈtodo que incluie tabelas de descriÁ„o dos itens verificados habilitados
    Public Function PopulaBaseTpDestinoCdv(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        Dim objRs As PRD1LibC.PRRecordSet
        Dim grupos As FiscalizacaoWS.grupoFiscalizadoED()
        Dim itens As FiscalizacaoWS.itemFiscalizadoED()
        Dim grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED
        Dim avaliacoes As FiscalizacaoWS.avaliacaoED()
        Dim itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED
        Dim crticCdvED As FiscalizacaoWS.criterioFiscCdvED
        Dim avaliacao As FiscalizacaoWS.avaliacaoED
        Dim destCritCdvED As FiscalizacaoWS.tipoDestinoCritCdvED()
        Dim destCritFiscCdv As FiscalizacaoWS.tipoDestinoCritCdvED
        Try
            ' Uses the same walk and upsert as PopulaBaseTpDestinoFpt, but reads criterioFiscCdvED
            ' and writes CAFTPDESTINOCDV. An evaluation carrying both criteria feeds both tables.
            grupos = fiscalizacaoEDWS.gruposFiscalizados
            For Each grupoFiscalizado In grupos
                itens = grupoFiscalizado.itensFiscalizados
                For Each itemFiscalizado In itens
                    avaliacoes = itemFiscalizado.avaliacoes
                    For Each avaliacao In avaliacoes
                        crticCdvED = New FiscalizacaoWS.criterioFiscCdvED
                        crticCdvED = avaliacao.criterioFiscCdvED
                        ' Evaluations without a CDV criterion, or whose criterion has no
                        ' destination array, produce no rows.
                        If Not IsNothing(crticCdvED) Then
                            destCritCdvED = avaliacao.criterioFiscCdvED.tipoDestinoCritCdvED
                            If Not IsNothing(destCritCdvED) Then
                                For Each destCritFiscCdv In destCritCdvED
                                    ' Keyed by nroIntTpDestCritCDV, so repeated loads update the
                                    ' existing row instead of duplicating it.
                                    objRs = pMDB.OpenPRRecordSet("SELECT * FROM CAFTPDESTINOCDV WHERE nroIntTpDestCritCDV = " & _
                                    destCritFiscCdv.nroIntTpDestCritCdv, prTipoPRRecordset.prConjuntoDeRegistrosDinamico)
                                    If objRs.RecordCount > 0 Then
                                        objRs.Edit()
                                    Else
                                        objRs.AddNew()
                                    End If
                                    objRs.Fields("nroIntTpDestCritCDV").Value = destCritFiscCdv.nroIntTpDestCritCdv
                                    objRs.Fields("nroIntCritFiscCDV").Value = destCritFiscCdv.nroIntCritFiscCdv
                                    ' The destination type code is copied as received; the code
                                    ' does not validate it.
                                    objRs.Fields("codGddTpDestino").Value = destCritFiscCdv.codGddTipoDestino
                                    objRs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                                    objRs.Update()
                                    objRs.CloseRSet()
                                    ' Cleared after closing so the Catch only acts on a recordset
                                    ' that is actually open.
                                    objRs = Nothing
                                Next
                            End If
                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            ' This closes the recordset of the row that failed. Rows already updated stay written,
            ' because nothing here rolls them back.
            If Not objRs Is Nothing Then objRs.CloseRSet()
            Throw ex
        End Try
        Return True
    End Function

#End Region

#End Region

#Region "M√©todos de Avalia√ß√£o"


    ' MÈtodo que incluie tabelas de relacionamento das Fiscalizacoes com Avaliacao
    Public Function PopulaBaseAvaliacao(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        Dim objRs As PRD1LibC.PRRecordSet

        Dim grupos As FiscalizacaoWS.grupoFiscalizadoED()
        Dim itens As FiscalizacaoWS.itemFiscalizadoED()
        Dim avaliacoes As FiscalizacaoWS.avaliacaoED()
        Dim itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED
        Dim avaliacao As FiscalizacaoWS.avaliacaoED
        Dim grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED
        Dim critFisc As FiscalizacaoWS.criterioFiscalizacaoCredenciadoED

        ' These lists collect related objects across every evaluation of every group, so each
        ' child table is written in one call after the loop. An object shared by several
        ' evaluations is added once per evaluation and passed on as is.
        Dim subCritAssocList As New List(Of FiscalizacaoWS.subCritAssocCritED)
        Dim subCriteriosList As New List(Of FiscalizacaoWS.subCriterioFiscED)
        Dim processos As New List(Of FiscalizacaoWS.tipoProcessoCriterioED)
        Dim processosFpt As New List(Of FiscalizacaoWS.tipoProcessoCriterioFptED)
        Dim habServicoCriterioList As New List(Of FiscalizacaoWS.habServicoCriterioED)
        Dim crdMotivoRetencaoCriterioList As New List(Of FiscalizacaoWS.crdMotivoRetencaoCriterioED)
        Dim crdMotivoLiberacaoCriterioList As New List(Of FiscalizacaoWS.crdMotivoLiberacaoCriterioED)
        Try
            grupos = fiscalizacaoEDWS.gruposFiscalizados
            For Each grupoFiscalizado In grupos
                'Avaliações dos Ítens Fiscalizados
                itens = grupoFiscalizado.itensFiscalizados
                ' Groups without items are skipped, but an item whose avaliacoes is Nothing still
                ' raises inside the For Each and ends in the Catch.
                If Not itens Is Nothing Then
                    For Each itemFiscalizado In itens
                        avaliacoes = itemFiscalizado.avaliacoes
                        For Each avaliacao In avaliacoes
                            ' One CAFAVALIACAO row per evaluation, keyed by nroIntAvaliacao. An
                            ' existing row is overwritten field by field, so reloading keeps one
                            ' row per evaluation.
                            objRs = pMDB.OpenPRRecordSet("SELECT * FROM CAFAVALIACAO WHERE nroIntAvaliacao = " & avaliacao.nroIntAvaliacao.ToString, prTipoPRRecordset.prConjuntoDeRegistrosDinamico)
                            If objRs.RecordCount > 0 Then
                                objRs.Edit()
                            Else
                                objRs.AddNew()
                            End If

                            'consiste ajuda. AplicaÁ„o pode vir da avaliaÁ„o ou do crit√©rio
                            critFisc = New FiscalizacaoWS.criterioFiscalizacaoCredenciadoED
                            critFisc = avaliacao.criterioFiscalizacaoCredenciadoED
                            ' The help text comes from the credenciado criterion when the
                            ' evaluation has one; otherwise it comes from the evaluation itself.
                            ' Either way the column is written on every pass.
                            If Not IsNothing(critFisc) Then 'se for veiculo ou credenciado, verifica ajuda
                                objRs.Fields("ajuda").Value = critFisc.ajuda
                            Else 'se for habilita√ß√£o
                                objRs.Fields("ajuda").Value = avaliacao.ajuda
                            End If

                            'Atribuição de campos obrigatórios
                            objRs.Fields("nroIntAvaliacao").Value = avaliacao.nroIntAvaliacao
                            objRs.Fields("nroIntItemFiscaliz").Value = avaliacao.nroIntItemFiscalizado
                            ' All criterion foreign keys are copied straight from the evaluation
                            ' whatever its type. Which ones are filled depends only on what the
                            ' service sent.
                            objRs.Fields("nroIntTipoResultado").Value = avaliacao.nroIntTipoResultado
                            objRs.Fields("nroIntTipoGrau").Value = avaliacao.nroIntTipoGrau
                            objRs.Fields("nroIntCritFiscVei").Value = avaliacao.nroIntCritFiscVei
                            objRs.Fields("nroIntCritFiscHab").Value = avaliacao.nroIntCritFiscHab
                            objRs.Fields("nroIntCritFiscCreden").Value = avaliacao.nroIntCritFiscCreden
                            objRs.Fields("nroIntCritFiscCrd").Value = avaliacao.nroIntCritFiscCrd
                            objRs.Fields("nroIntCritFiscFPT").Value = avaliacao.nroIntCritFiscFpt
                            objRs.Fields("nroIntCritFiscCDV").Value = avaliacao.nroIntCritFiscCdv
                            objRs.Fields("codGddTipoAvaliacao").Value = avaliacao.codGddTipoAvaliacao
                            ' All rows of this load share the stamp from dthCargaOffline.
                            objRs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                            objRs.Fields("nroIntCritFiscDenun").Value = avaliacao.nroIntCritFiscDenuncia

                            ' When there is no sub-criterion association, nroIntSubCritAssocCr is
                            ' not touched. On Edit it keeps its stored value, and on AddNew it
                            ' stays at the table's default.
                            If Not avaliacao.subCritAssocCritED Is Nothing Then
                                objRs.Fields("nroIntSubCritAssocCr").Value = avaliacao.subCritAssocCritED.nroIntSubCritAssocCrit
                                ' The association is queued even when all its children are
                                ' Nothing. Each child is queued only when present.
                                subCritAssocList.Add(avaliacao.subCritAssocCritED)

                                If Not avaliacao.subCritAssocCritED.subCriterioFiscED Is Nothing Then _
                                     subCriteriosList.Add(avaliacao.subCritAssocCritED.subCriterioFiscED)

                                If Not avaliacao.subCritAssocCritED.crdMotivoLiberacaoCriterioED Is Nothing Then _
                                     crdMotivoLiberacaoCriterioList.Add(avaliacao.subCritAssocCritED.crdMotivoLiberacaoCriterioED)

                                If Not avaliacao.subCritAssocCritED.crdMotivoRetencaoCriterioED Is Nothing Then _
                                     crdMotivoRetencaoCriterioList.Add(avaliacao.subCritAssocCritED.crdMotivoRetencaoCriterioED)

                                If Not avaliacao.subCritAssocCritED.habServicoCriterioED Is Nothing Then _
                                     habServicoCriterioList.Add(avaliacao.subCritAssocCritED.habServicoCriterioED)

                                If Not avaliacao.subCritAssocCritED.tipoProcessoCriterioED Is Nothing Then _
                                processos.Add(avaliacao.subCritAssocCritED.tipoProcessoCriterioED)

                                If Not avaliacao.subCritAssocCritED.tipoProcessoCriterioFptED Is Nothing Then _
                                processosFpt.Add(avaliacao.subCritAssocCritED.tipoProcessoCriterioFptED)
                            End If

                            ' Update comes after every field, including the association key above,
                            ' so the row is saved complete in one write.
                            objRs.Update()
                            objRs.CloseRSet()
                            objRs = Nothing
                        Next
                    Next
                End If
            Next

            ' These two calls run only after all evaluation rows exist, and they run even when
            ' their lists are empty. The calls below are skipped when their list has no entries.
            PopulaBaseAssocSubcrit(subCritAssocList)
            PopulaBaseSubcriterio(subCriteriosList)

            ' The child tables are written in a fixed order: liberation, retention, habilitation
            ' service, process, then FPT process.
            If crdMotivoLiberacaoCriterioList.Count > 0 Then PopulaBaseCrdMotLibCriterio(crdMotivoLiberacaoCriterioList)

            If crdMotivoRetencaoCriterioList.Count > 0 Then PopulaBaseCrdMotRetCriterio(crdMotivoRetencaoCriterioList)

            If habServicoCriterioList.Count > 0 Then PopulaBaseHabServicoCriterio(habServicoCriterioList)

            If processos.Count > 0 Then PopulaBaseVeiTpProcessoCrit(processos)

            If processosFpt.Count > 0 Then PopulaBaseTpProcessoCritFpt(processosFpt)

        Catch ex As Exception
            ' Errors from the dependent PopulaBase calls also pass through here. By then objRs is
            ' Nothing, so only the rethrow happens.
            If Not objRs Is Nothing Then objRs.CloseRSet()
            Throw ex
        End Try
        ' Reached only when every evaluation and every dependent call succeeded.
        Return True
    End Function

    ' Método que grava as Avaliações de Reteste
    ' Este método também é utilizado para incluir alteração de Avaliação
    ' no caso de Fiscalização de Habilitação
    Public Function PopulaBaseHistoricoAvaliacao(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean
        Dim objRs As PRD1LibC.PRRecordSet
        Dim grupoFiscalizado As FiscalizacaoWS.grupoFiscalizadoED
        Dim itemFiscalizado As FiscalizacaoWS.itemFiscalizadoED
        Dim avaliacao As FiscalizacaoWS.avaliacaoED
        Dim historicoAvaliacao As FiscalizacaoWS.historicoAvaliacaoED
        Dim historicoFiscalizacao As FiscalizacaoWS.historicoFiscalizacaoED
        Dim historicoAvaliacaoFisc As FiscalizacaoWS.historicoAvaliacaoED
        Try
            ' The first loop upserts the history entries attached to each evaluation. The second
            ' loop only inserts histories attached to the fiscalization itself.
            For Each grupoFiscalizado In fiscalizacaoEDWS.gruposFiscalizados
                If Not grupoFiscalizado.itensFiscalizados Is Nothing Then
                    For Each itemFiscalizado In grupoFiscalizado.itensFiscalizados
                        For Each avaliacao In itemFiscalizado.avaliacoes
                            ' Evaluations without history are skipped, but items are not checked
                            ' for a Nothing avaliacoes array.
                            If Not avaliacao.historicoAvaliacaoED Is Nothing Then
                                For Each historicoAvaliacao In avaliacao.historicoAvaliacaoED
                                    ' Keyed by nroIntHistAval, so repeated loads update the same
                                    ' history row.
                                    objRs = pMDB.OpenPRRecordSet("SELECT * FROM CAFHISTAVALIACAO WHERE nroIntHistAval = " & _
                                                            historicoAvaliacao.nroIntHistoricoAvaliacao.ToString, prTipoPRRecordset.prConjuntoDeRegistrosDinamico)

                                    If objRs.RecordCount > 0 Then
                                        objRs.Edit()
                                    Else
                                        objRs.AddNew()
                                    End If
                                    ' The current evaluation and its origin evaluation are stored
                                    ' together, linking a reteste result to the evaluation it came
                                    ' from.
                                    objRs.Fields("nroIntHistAval").Value = historicoAvaliacao.nroIntHistoricoAvaliacao
                                    objRs.Fields("nroIntAvaliacao").Value = historicoAvaliacao.nroIntAvaliacao
                                    objRs.Fields("nroIntAvalOrigem").Value = historicoAvaliacao.nroIntAvaliacaoOrigem
                                    objRs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                                    'grava o nro interno da ficaliza√ß√£o do hist√≥rico e nro, ano e seq da fiscaliza√ß√£o do hist√≥rico
                                    If fiscalizacaoEDWS.codGddTipoFiscalizacao = FiscalizacaoWS.enumCodGddTipoFiscalizacao.Retorno Then
                                        ' Runs only for Retorno fiscalizations. For other types,
                                        ' an edited row keeps its previous origin columns and a
                                        ' new row leaves them unset.
                                        objRs.Fields("nroIntFiscalizOrigem").Value = historicoAvaliacao.nroIntFiscalizacaoOrigem
                                        objRs.Fields("anoCodFiscOrigem").Value = historicoAvaliacao.anoCodFiscOrigem
                                        objRs.Fields("seqCodFiscOrigem").Value = historicoAvaliacao.seqCodFiscOrigem
                                    End If

                                    objRs.Update()
                                    objRs.CloseRSet()
                                    objRs = Nothing
                                Next
                            End If
                        Next
                    Next
                End If
            Next

            'INICIO BLOCO ALTERAÇÃO DE HABILITAÇÃO (Somente Fiscalização de Habilitação)
            'Precisa atualizar a sequ√™ncia de altera√ß√£o (hist√≥rico), pois o retorno da fiscaliza√ß√£o de Habilitação vem ap√≥s a nova altera√ß√£o
            'sen√£o, o hist√≥rico √© apresentado com a data de sequ√™ncia modificada.
            If Not fiscalizacaoEDWS.historicoFiscalizacao Is Nothing Then
                ' Runs after the first loop, so a history key present in both sources keeps the
                ' values written from the evaluation's history.
                For Each historicoFiscalizacao In fiscalizacaoEDWS.historicoFiscalizacao
                    If Not historicoFiscalizacao.historicoAvaliacaoED Is Nothing Then
                        For Each historicoAvaliacaoFisc In historicoFiscalizacao.historicoAvaliacaoED
                            objRs = pMDB.OpenPRRecordSet("SELECT * FROM CAFHISTAVALIACAO WHERE nroIntHistAval = " & _
                                        historicoAvaliacaoFisc.nroIntHistoricoAvaliacao.ToString, prTipoPRRecordset.prConjuntoDeRegistrosDinamico)
                            If objRs.RecordCount = 0 Then ' s√≥ grava se n√£o existir. 
                                ' A row already stored under this key is left exactly as it is,
                                ' including its dthDownload and origin fields.
                                objRs.AddNew()
                                objRs.Fields("nroIntHistAval").Value = historicoAvaliacaoFisc.nroIntHistoricoAvaliacao
                                objRs.Fields("nroIntAvaliacao").Value = historicoAvaliacaoFisc.nroIntAvaliacao
                                objRs.Fields("nroIntAvalOrigem").Value = historicoAvaliacaoFisc.nroIntAvaliacaoOrigem
                                objRs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                                'grava o nro interno da fiscaliza√ß√£o do hist√≥rico e nro, ano e seq da fiscaliza√ß√£o do hist√≥rico
                                If fiscalizacaoEDWS.codGddTipoFiscalizacao = FiscalizacaoWS.enumCodGddTipoFiscalizacao.Retorno Then
                                    ' This uses the same Retorno-only rule as the first loop,
                                    ' applied to fiscalization-level histories.
                                    objRs.Fields("nroIntFiscalizOrigem").Value = historicoAvaliacaoFisc.nroIntFiscalizacaoOrigem
                                    objRs.Fields("anoCodFiscOrigem").Value = historicoAvaliacaoFisc.anoCodFiscOrigem
                                    objRs.Fields("seqCodFiscOrigem").Value = historicoAvaliacaoFisc.seqCodFiscOrigem
                                End If
                                objRs.Update()
                            End If
                            ' The close runs whether or not a row was added, because the recordset
                            ' was opened for the lookup either way.
                            objRs.CloseRSet()
                            objRs = Nothing
                        Next
                    End If
                Next
            End If
            'FIM BLOCO ALTERAÇÃO DE HABILITAÇÃO
        Catch ex As Exception
            ' History rows written before the failure remain in the table, and the exception is
            ' rethrown to the caller.
            If Not objRs Is Nothing Then objRs.CloseRSet()
            Throw ex
        End Try
        ' Only True is returned; any problem ends the method through the rethrow instead.
        Return True
    End Function


#End Region

End Class
