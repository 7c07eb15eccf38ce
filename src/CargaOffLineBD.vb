' Copies the records carried by one fiscalizacaoED object from the web service into local tables,
' with one table per method. Every write follows the same upsert cycle: select by the record's
' internal number, call Edit when a row is found or AddNew when none is, assign the fields, call
' Update and close the recordset. Each method opens its recordsets through pMDB and stamps
' dthDownload with the parent's dthCargaOffline. Nested arrays are walked to reach child records:
' expediente links in three methods, and groups, items and evaluations in the two criterion
' methods. On failure, some methods rethrow the original exception and others throw a new one
' naming the table, the client code and the inspection number.
Partial Public Class CargaOffLineBD

    ''' <summary>
    ''' Upserts the single CAFFISCALIZACAO row for fiscalizacaoEDWS and returns True only when no
    ''' exception escapes, so callers never see False.
    ''' </summary>
    Public Function PopulaBaseFiscalizacao(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, _
                                            ByVal CredenEDWS As PRCAFLIB.FiscalizacaoWS.credenciadoED) As Boolean

        Dim oRst As PRD1LibC.PRRecordSet
        Dim sSql As String
        Dim bExiste As Boolean
        Try


            ' The key is concatenated into the SQL as text, so nroIntFiscalizacao 123 yields "...
            ' WHERE nroIntFiscalizacao = 123".
            sSql = "SELECT * FROM CAFFISCALIZACAO WHERE nroIntFiscalizacao = " & fiscalizacaoEDWS.nroIntFiscalizacao.ToString
            oRst = pMDB.OpenPRRecordSet(sSql, PRD1LibC.prTipoPRRecordset.prTipoPRRecordDynaset)
            ' A count of zero sends the method down the AddNew branch. Any positive count edits
            ' the current row of the recordset.
            bExiste = oRst.recordCount > 0

            If bExiste Then
                oRst.Edit()
            Else
                oRst.AddNew()
            End If

            ' The key is assigned on both branches; on Edit it receives the value it already has.
            oRst.Fields("nroIntFiscalizacao").value = fiscalizacaoEDWS.nroIntFiscalizacao
            ' The type and profession codes are converted with CInt before they are stored.
            oRst.Fields("tpProfisKgid206").value = CInt(fiscalizacaoEDWS.tpProfisKgid206)
            oRst.Fields("docIdentKgid205").value = fiscalizacaoEDWS.docIdentKgid205
            oRst.Fields("ufDocIdentKgid205").value = fiscalizacaoEDWS.ufDocIdentKgid205
            oRst.Fields("tpCredenKgid213").value = CInt(fiscalizacaoEDWS.tpCredenKgid213)

            ' With no credenciado passed, codClienteKgid200 is not assigned, so an edited row
            ' keeps its earlier client code and a new row gets whatever the table gives it.
            If Not IsNothing(CredenEDWS) Then
                oRst.Fields("codClienteKgid200").value = CredenEDWS.k200CodCliente
            End If

            oRst.Fields("dthAbertura").value = fiscalizacaoEDWS.dthAbertura
            oRst.Fields("dthInicio").value = fiscalizacaoEDWS.dthInicio
            oRst.Fields("dthEncerramento").value = fiscalizacaoEDWS.dthEncerramento
            oRst.Fields("codGddSituacFiscaliz").value = CInt(fiscalizacaoEDWS.codGddSituacaoFiscaliz)

            ' The team is optional in the same way: without equipeED, nroIntEquipe is left as it
            ' was.
            If Not fiscalizacaoEDWS.equipeED Is Nothing Then
                oRst.Fields("nroIntEquipe").value = fiscalizacaoEDWS.equipeED.nroIntEquipe
            End If

            oRst.Fields("codGddTipoFiscaliz").value = CInt(fiscalizacaoEDWS.codGddTipoFiscalizacao)
            ' dthDownload and dthCargaOffline are both filled from the same source value,
            ' dthCargaOffline.
            oRst.Fields("dthDownload").value = fiscalizacaoEDWS.dthCargaOffline
            oRst.Fields("dthCancelamento").value = fiscalizacaoEDWS.dthCancelamento
            oRst.Fields("dthCargaOffline").value = fiscalizacaoEDWS.dthCargaOffline
            ' codAnoSeq is stored through ToString, so seqCodFisc receives its text form.
            oRst.Fields("seqCodFisc").value = fiscalizacaoEDWS.codAnoSeq.ToString
            oRst.Fields("nroIntFiscalAuxiliar").value = fiscalizacaoEDWS.nroIntFiscalAuxiliar
            oRst.Fields("indProfisVinc").value = fiscalizacaoEDWS.indProfisVinc
            oRst.Fields("indProfisDesvinc").value = fiscalizacaoEDWS.indProfisDesvinc
            oRst.Fields("indVeicVinc").value = fiscalizacaoEDWS.indVeicVinc
            oRst.Fields("indVeicDesvinc").value = fiscalizacaoEDWS.indVeicDesvinc

            ' Update is called once, after every field is set, to complete whichever of Edit or
            ' AddNew was started above.
            oRst.Update()

        Catch ex As Exception
            Throw ex
        Finally
            ' The recordset is closed whether or not an exception occurred; if opening it failed,
            ' oRst is Nothing and the close is skipped.
            If Not oRst Is Nothing Then oRst.CloseRSet()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' For each expediente link of the inspection, upserts its distribuicaoExpedienteDevolNull into
    ''' CAFDISTRIBUICAOEXPED, keyed by nroIntDistribuicaoExp.
    ''' </summary>
    Public Function PopulaBaseDistribuicaoExpediente(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim oRst As PRD1LibC.PRRecordSet
        Dim sSql As String
        Dim bExiste As Boolean

        Try

            ' A Nothing link array writes no rows, and the method still returns True.
            If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then

                For Each fiscalExped As PRCAFLIB.FiscalizacaoWS.fiscalizacaoExpedienteED In fiscalizacaoEDWS.fiscalizacaoExpedienteED

                    ' Entries lacking either the expediente or its distribution are skipped
                    ' without error.
                    If Not fiscalExped.expedienteED Is Nothing AndAlso Not fiscalExped.expedienteED.distribuicaoExpedienteDevolNull Is Nothing Then

                        sSql = "SELECT * FROM CAFDISTRIBUICAOEXPED WHERE nroIntDistribExped = " & CStr(fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.nroIntDistribuicaoExp)
                        oRst = pMDB.OpenPRRecordSet(sSql, PRD1LibC.prTipoPRRecordset.prTipoPRRecordDynaset)
                        bExiste = oRst.recordCount > 0

                        If bExiste Then
                            oRst.Edit()
                        Else
                            oRst.AddNew()
                        End If

                        oRst.Fields("nroIntDistribExped").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.nroIntDistribuicaoExp
                        oRst.Fields("descricao").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.descricao
                        oRst.Fields("dthDevolucao").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.dthDevolucao
                        oRst.Fields("indCorrecao").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.indCorrecao
                        oRst.Fields("dthDistribuicao").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.dthDistribuicao
                        oRst.Fields("dthRecebDistribuicao").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.dthRecebimentoDistribuicao
                        oRst.Fields("nroIntEquipe").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe
                        oRst.Fields("nroIntFiscal").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal
                        oRst.Fields("nroIntMotDevolExp").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.nroIntMotDevolExpediente
                        oRst.Fields("nroIntExpediente").value = fiscalExped.expedienteED.distribuicaoExpedienteDevolNull.nroIntExpediente
                        ' The download stamp comes from the parent inspection, not from the
                        ' distribution record, so all rows from one call share it.
                        oRst.Fields("dthDownload").value = fiscalizacaoEDWS.dthCargaOffline

                        oRst.Update()
                        ' Closing the recordset and clearing oRst inside the loop gives each entry
                        ' a fresh recordset. It also means the Finally block only closes a
                        ' recordset left open by a failed iteration.
                        oRst.CloseRSet()
                        oRst = Nothing

                    End If

                Next

            End If

        Catch ex As Exception
            ' Any failure is replaced by a new exception whose message holds only the table name,
            ' codClienteKgid200 and nroIntFiscalizacao. For example, client 45 and inspection 123
            ' give "Erro carga CAFDISTRIBUICAOEXPED - Credenciado: 45 123".
            Throw New Exception("Erro carga CAFDISTRIBUICAOEXPED - " & "Credenciado: " & fiscalizacaoEDWS.codClienteKgid200 & " " & fiscalizacaoEDWS.nroIntFiscalizacao)
        Finally
            If Not oRst Is Nothing Then oRst.CloseRSet()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Upserts each linked expediente into CAFEXPEDIENTE keyed by nroIntExpediente; only
    ''' expedienteED has to be present here, not its distribution.
    ''' </summary>
    Public Function PopulaBaseExpediente(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim oRst As PRD1LibC.PRRecordSet
        Dim sSql As String
        Dim bExiste As Boolean

        Try

            If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then

                For Each fiscalExped As PRCAFLIB.FiscalizacaoWS.fiscalizacaoExpedienteED In fiscalizacaoEDWS.fiscalizacaoExpedienteED

                    If Not fiscalExped.expedienteED Is Nothing Then

                        sSql = "SELECT * FROM CAFEXPEDIENTE WHERE nroIntExpediente = " & CStr(fiscalExped.expedienteED.nroIntExpediente)
                        oRst = pMDB.OpenPRRecordSet(sSql, PRD1LibC.prTipoPRRecordset.prTipoPRRecordDynaset)
                        bExiste = oRst.recordCount > 0

                        If bExiste Then
                            oRst.Edit()
                        Else
                            oRst.AddNew()
                        End If

                        oRst.Fields("nroIntExpediente").value = fiscalExped.expedienteED.nroIntExpediente
                        oRst.Fields("anoNroExp").value = fiscalExped.expedienteED.anoNroExp
                        oRst.Fields("seqNroExp").value = fiscalExped.expedienteED.seqNroExp
                        oRst.Fields("codGddTpExpediente").value = fiscalExped.expedienteED.codGddTipoExpediente
                        oRst.Fields("dthInclusao").value = fiscalExped.expedienteED.dthInclusao
                        oRst.Fields("codGddSitExpediente").value = fiscalExped.expedienteED.codGddSituacaoExpediente
                        oRst.Fields("tpProfisKgid206").value = fiscalExped.expedienteED.tpProfisKgid206
                        oRst.Fields("tpCredenKgid213").value = fiscalExped.expedienteED.tpCredenKgid213
                        oRst.Fields("codClienteKgid200").value = fiscalExped.expedienteED.codClienteKgid200
                        oRst.Fields("docIdentKgid205").value = fiscalExped.expedienteED.docIdentKgid205
                        oRst.Fields("ufDocIdentKgid205").value = fiscalExped.expedienteED.ufDocIdentKgid205
                        oRst.Fields("dthCancelamento").value = fiscalExped.expedienteED.dthCancelamento
                        oRst.Fields("sinteseExpediente").value = fiscalExped.expedienteED.sinteseExpediente
                        oRst.Fields("codGddTpProtocolo").value = fiscalExped.expedienteED.codGddTipoProtocolo
                        ' nroProtocolo is written as text through ToString, while the other
                        ' expediente values are assigned as they come.
                        oRst.Fields("nroProtocolo").value = fiscalExped.expedienteED.nroProtocolo.ToString
                        oRst.Fields("nroFolhas").value = fiscalExped.expedienteED.nroFolhas
                        oRst.Fields("nomeDenunciante").value = fiscalExped.expedienteED.nomeDenunciante
                        oRst.Fields("contatoDenunciante").value = fiscalExped.expedienteED.contatoDenunciante
                        oRst.Fields("dthFato").value = fiscalExped.expedienteED.dthFato
                        oRst.Fields("dthDenuncia").value = fiscalExped.expedienteED.dthDenuncia
                        oRst.Fields("dthPrevFiscalizCompl").value = fiscalExped.expedienteED.dthPrevFiscalizCompl
                        oRst.Fields("nroIntTipoDenuncia").value = fiscalExped.expedienteED.nroIntTipoDenuncia
                        oRst.Fields("nroIntMeioRecDenun").value = fiscalExped.expedienteED.nroIntMeioRecDenuncia
                        oRst.Fields("nroIntFiscalizOrigem").value = fiscalExped.expedienteED.nroIntFiscalizacaoOrigem
                        oRst.Fields("dthDownload").value = fiscalizacaoEDWS.dthCargaOffline

                        ' Rows are updated one entry at a time, so if a later entry throws, the
                        ' rows from earlier entries remain written.
                        oRst.Update()
                        oRst.CloseRSet()
                        oRst = Nothing

                    End If

                Next

            End If

        Catch ex As Exception
            Throw New Exception("Erro carga CAFEXPEDIENTE - " & "Credenciado: " & fiscalizacaoEDWS.codClienteKgid200 & " " & fiscalizacaoEDWS.nroIntFiscalizacao)
        Finally
            If Not oRst Is Nothing Then oRst.CloseRSet()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Upserts one CAFFISCALIZEXPEDIEN row per link entry, keyed by nroIntFiscalizExpediente.
    ''' Unlike the two methods above, it does not depend on expedienteED being present.
    ''' </summary>
    Public Function PopulaBaseFiscalizExpediente(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim oRst As PRD1LibC.PRRecordSet
        Dim sSql As String
        Dim bExiste As Boolean

        Try

            If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then

                For Each fiscalExped As PRCAFLIB.FiscalizacaoWS.fiscalizacaoExpedienteED In fiscalizacaoEDWS.fiscalizacaoExpedienteED

                    sSql = "SELECT * FROM CAFFISCALIZEXPEDIEN WHERE nroIntFiscalizExped = " & CStr(fiscalExped.nroIntFiscalizExpediente)
                    oRst = pMDB.OpenPRRecordSet(sSql, PRD1LibC.prTipoPRRecordset.prTipoPRRecordDynaset)
                    bExiste = oRst.recordCount > 0

                    If bExiste Then
                        oRst.Edit()
                    Else
                        oRst.AddNew()
                    End If
                    ' The row stores both sides of the link, the expediente number and the
                    ' inspection number, as they appear on the link entry.
                    oRst.Fields("nroIntExpediente").value = fiscalExped.nroIntExpediente
                    oRst.Fields("nroIntFiscalizExped").value = fiscalExped.nroIntFiscalizExpediente
                    oRst.Fields("nroIntFiscalizacao").value = fiscalExped.nroIntFiscalizacao
                    oRst.Fields("dthDownload").value = fiscalizacaoEDWS.dthCargaOffline

                    oRst.Update()
                    oRst.CloseRSet()
                    oRst = Nothing


                Next


            End If


        Catch ex As Exception
            ' Failures are reported with the same wrapped message format, naming this table.
            Throw New Exception("Erro carga CAFFISCALIZEXPEDIEN - " & "Credenciado: " & fiscalizacaoEDWS.codClienteKgid200 & " " & fiscalizacaoEDWS.nroIntFiscalizacao)
        Finally
            If Not oRst Is Nothing Then oRst.CloseRSet()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Walks groups, then items, then evaluations, and upserts the criterion attached to each
    ''' evaluation into CAFCRITERIOFISCDENUN. When two evaluations share criterion 7, the first pass
    ''' adds the row and the second finds it and edits it with the same values.
    ''' </summary>
    Public Function PopulaBaseCriterioFiscDenuncia(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim listaGrupos As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() = fiscalizacaoEDWS.gruposFiscalizados
        Dim oRst As PRD1LibC.PRRecordSet
        Dim listaItem As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED()
        Dim listAvaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED()

        Try

            ' The group, item and evaluation arrays are iterated without a Nothing check. An empty
            ' array simply writes nothing at that level.
            For Each grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In listaGrupos
                listaItem = grupo.itensFiscalizados

                For Each item As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In listaItem
                    listAvaliacao = item.avaliacoes

                    For Each aval As PRCAFLIB.FiscalizacaoWS.avaliacaoED In listAvaliacao

                        Dim oCriterioFiscDenunciaED As New PRCAFLIB.FiscalizacaoWS.criterioFiscDenunciaED
                        ' The instance made by New is replaced here, so the test below checks
                        ' whether the evaluation carries a criterion at all.
                        oCriterioFiscDenunciaED = aval.criterioFiscDenunciaED

                        If Not IsNothing(oCriterioFiscDenunciaED) Then

                            Dim bExisteCriterioFiscDenuncia As Boolean

                            ' The criterion number is the lookup key, built into the SQL text the
                            ' same way as in the other methods.
                            oRst = pMDB.OpenPRRecordSet("SELECT * FROM CAFCRITERIOFISCDENUN WHERE nroIntCritFiscDenun = " & CStr(oCriterioFiscDenunciaED.nroIntCritFiscDenuncia), PRD1LibC.prTipoPRRecordset.prTipoPRRecordDynaset)
                            bExisteCriterioFiscDenuncia = oRst.recordCount > 0

                            If bExisteCriterioFiscDenuncia Then
                                oRst.Edit()
                            Else
                                oRst.AddNew()
                            End If

                            oRst.Fields("nroIntCritFiscDenun").value = oCriterioFiscDenunciaED.nroIntCritFiscDenuncia
                            oRst.Fields("descricao").value = oCriterioFiscDenunciaED.descricao
                            oRst.Fields("indHomologacaoCaf").value = oCriterioFiscDenunciaED.indHomologacaoCaf
                            ' The evaluation type and situation codes are converted with CInt
                            ' before storing.
                            oRst.Fields("codGddTpAvaliacao").value = CInt(oCriterioFiscDenunciaED.codGddTipoAvaliacao)
                            oRst.Fields("tpSituacao").value = CInt(oCriterioFiscDenunciaED.tpSituacao)
                            oRst.Fields("dthDownload").value = fiscalizacaoEDWS.dthCargaOffline
                            ' indRelFisc is filled from indRelatorioFiscalizacao.
                            oRst.Fields("indRelFisc").value = oCriterioFiscDenunciaED.indRelatorioFiscalizacao

                            oRst.Update()
                            oRst.CloseRSet()
                            oRst = Nothing

                        End If

                    Next

                Next
            Next

        Catch ex As Exception
            ' Unlike the wrapping methods, this one rethrows the caught exception itself, so its
            ' original message reaches the caller.
            Throw ex
        Finally
            If Not oRst Is Nothing Then oRst.CloseRSet()
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Walks the same group, item and evaluation tree and upserts every destination type of each
    ''' evaluation's criterion into CAFTPDESTINODENUNCIA, keyed by nroIntTpDesCritDenu.
    ''' </summary>
    Public Function PopulaBaseTpDestinoDenuncia(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim listaGrupos As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() = fiscalizacaoEDWS.gruposFiscalizados
        Dim oRst As PRD1LibC.PRRecordSet
        Dim listaItem As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED()
        Dim listAvaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED()

        Try
            For Each grupo As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In listaGrupos
                listaItem = grupo.itensFiscalizados

                For Each item As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In listaItem
                    listAvaliacao = item.avaliacoes

                    For Each aval As PRCAFLIB.FiscalizacaoWS.avaliacaoED In listAvaliacao
                        Dim oCriterioFiscDenunciaED As New PRCAFLIB.FiscalizacaoWS.criterioFiscDenunciaED
                        oCriterioFiscDenunciaED = aval.criterioFiscDenunciaED

                        If Not IsNothing(oCriterioFiscDenunciaED) Then

                            ' The destinations are read through aval again, which is the same
                            ' object that was just tested for Nothing.
                            Dim listaTipoDestinoED As PRCAFLIB.FiscalizacaoWS.tipoDestinoCritDenunciaED() = aval.criterioFiscDenunciaED.tipoDestinoCritDenunciaED

                            ' A criterion with no destination array is skipped. A destination
                            ' shared by several evaluations is written again on each visit.
                            If Not IsNothing(listaTipoDestinoED) Then
                                For Each tipoDestinoED As PRCAFLIB.FiscalizacaoWS.tipoDestinoCritDenunciaED In listaTipoDestinoED

                                    Dim bExisteTipoDestinoCritDenuncia As Boolean
                                    oRst = pMDB.OpenPRRecordSet("SELECT * FROM CAFTPDESTINODENUNCIA WHERE nroIntTpDesCritDenu = " & CStr(tipoDestinoED.nroIntTpDesCritDenu), PRD1LibC.prTipoPRRecordset.prTipoPRRecordDynaset)
                                    bExisteTipoDestinoCritDenuncia = oRst.recordCount > 0

                                    If bExisteTipoDestinoCritDenuncia Then
                                        oRst.Edit()
                                    Else
                                        oRst.AddNew()
                                    End If

                                    oRst.Fields("nroIntTpDesCritDenu").value = tipoDestinoED.nroIntTpDesCritDenu
                                    oRst.Fields("codGddTpDestino").value = CInt(tipoDestinoED.codGddTipoDestino)
                                    ' nroIntCritFiscDenun ties each destination row to the
                                    ' criterion number used as the key in CAFCRITERIOFISCDENUN.
                                    oRst.Fields("nroIntCritFiscDenun").value = tipoDestinoED.nroIntCritFiscDenuncia
                                    oRst.Fields("dthDownload").value = fiscalizacaoEDWS.dthCargaOffline

                                    oRst.Update()
                                    oRst.CloseRSet()
                                    oRst = Nothing

                                Next

                            End If

                        End If


                    Next

                Next
            Next

        Catch ex As Exception
            ' Errors are wrapped with this table's name, and the message carries the same client
            ' and inspection numbers as the other wrapping methods.
            Throw New Exception("Erro carga CAFTPDESTINODENUNCIA - " & "Credenciado: " & fiscalizacaoEDWS.codClienteKgid200 & " " & fiscalizacaoEDWS.nroIntFiscalizacao)
        Finally
            If Not oRst Is Nothing Then oRst.CloseRSet()
        End Try
        Return True

    End Function


End Class
