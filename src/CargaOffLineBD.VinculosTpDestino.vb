' Copies parts of a web-service inspection payload into local offline tables. It writes the linked
' and unlinked professionals and vehicles of a credentialed entity, and the destination-type rows
' of the credentialed and vehicle inspection criteria. Every method upserts the same way: open a
' snapshot recordset filtered by one key, Edit the row if found or AddNew otherwise, fill the
' fields, Update and close. Each row is stamped with the payload's dthCargaOffline. On any error
' the open recordset is closed and the exception rethrown; success always returns True.
Option Strict Off
Imports PRD1LibC
Imports PRCAFLIB

Partial Public Class CargaOffLineBD

    ''' <summary>
    ''' Writes one CAFPROFISVINCDESVINC row per element of profissionaisVinculados, with keys
    ''' starting at nroIntProfisVincDesvinc and rising by one per element. The key comes from the
    ''' caller, not from the payload. It is passed ByVal, so the caller never sees the advanced
    ''' value. A later call into the same table, such as PopulaBaseProfisDesvinculados, must start
    ''' past the keys used here, or it edits these rows instead of adding new ones.
    ''' </summary>
    Public Function PopulaBaseProfisVinculados(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, ByVal nroIntProfisVincDesvinc As Integer, ByVal CredenEDWS As PRCAFLIB.FiscalizacaoWS.credenciadoED, ByVal nroIntDadosCredenciado As Integer) As Boolean

        Dim rs As PRRecordSet = Nothing
        Try

            ' A Nothing list writes nothing and still returns True.
            If Not IsNothing(CredenEDWS.profissionaisVinculados) Then
                For Each profissionalEDWS As PRCAFLIB.FiscalizacaoWS.profissionalED In CredenEDWS.profissionaisVinculados

                    ' The integer key is concatenated into the SQL text, so the filter matches at
                    ' most the row with that exact key.
                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFPROFISVINCDESVINC WHERE nroIntProfisVincDesv = " & nroIntProfisVincDesvinc.ToString, prTipoPRRecordset.prTipoSnapshoot)

                    ' A hit means the key already exists, for example from an earlier offline
                    ' load, so the row is overwritten in place rather than duplicated.
                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntProfisVincDesv").Value = nroIntProfisVincDesvinc
                    rs.Fields("nomeProfis").Value = profissionalEDWS.credenciadoProfissionalED.k205Nome

                    ' A zero k205CodIndiv means the licence data sits on credenciadoProfissionalED
                    ' itself. Otherwise it is read from the nested individuoED, where only one
                    ' category is available. tpCateg4R is not assigned in that branch, so on Edit
                    ' it keeps its previous value.
                    If profissionalEDWS.credenciadoProfissionalED.k205CodIndiv = 0 Then

                        rs.Fields("nroCnh").Value = profissionalEDWS.credenciadoProfissionalED.k205Registro.ToString
                        rs.Fields("dthValidade").Value = profissionalEDWS.credenciadoProfissionalED.k205DtValCnh
                        rs.Fields("tpCateg2R").Value = profissionalEDWS.credenciadoProfissionalED.k205Categ2r
                        rs.Fields("tpCateg4R").Value = profissionalEDWS.credenciadoProfissionalED.k205Categ4r

                    Else

                        rs.Fields("nroCnh").Value = profissionalEDWS.credenciadoProfissionalED.individuoED.k251Registro.ToString
                        rs.Fields("dthValidade").Value = profissionalEDWS.credenciadoProfissionalED.individuoED.k251SamdValid
                        rs.Fields("tpCateg2R").Value = profissionalEDWS.credenciadoProfissionalED.individuoED.k251CategAtual

                    End If

                    rs.Fields("docIdentProfis").Value = profissionalEDWS.k228DocIdent
                    rs.Fields("ufDocIdentProfis").Value = profissionalEDWS.k228UfDocIdent
                    ' tipoProfissionalED is optional. When it is Nothing, txtFuncao and
                    ' dthVenctoGad are left untouched. atividadeProfissionalED is not checked and
                    ' must be present whenever tipoProfissionalED is.
                    If Not profissionalEDWS.tipoProfissionalED Is Nothing Then
                        rs.Fields("txtFuncao").Value = profissionalEDWS.tipoProfissionalED.atividadeProfissionalED.k208Nome
                        rs.Fields("dthVenctoGad").Value = profissionalEDWS.tipoProfissionalED.k206SamdVenGad
                    End If
                    rs.Fields("dthContrat").Value = profissionalEDWS.k228SamdTrans
                    rs.Fields("dthEncerram").Value = profissionalEDWS.k228SamdEncvinc
                    rs.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado
                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                    rs.Fields("tpProfisKgid206").Value = profissionalEDWS.k228TpProfis
                    ' Rows written by this method are never marked as the responsible
                    ' professional.
                    rs.Fields("indResponsavel").Value = "N"

                    rs.Update()
                    ' Each iteration opens and closes its own recordset. Clearing rs afterwards
                    ' keeps the Catch block from closing an already closed recordset.
                    rs.CloseRSet()
                    rs = Nothing
                    ' Advances the local key for the next professional. For example, a start of 10
                    ' with three professionals writes keys 10, 11 and 12.
                    nroIntProfisVincDesvinc += 1
                Next
            End If

        Catch ex As Exception
            ' Only a recordset still open at the moment of failure is closed before the exception
            ' propagates. Rows already updated in earlier iterations stay written.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Same upsert into CAFPROFISVINCDESVINC for profissionaisDesvinculados, with the same
    ''' caller-supplied, locally incremented key. It differs from the linked version in two ways:
    ''' dthVenctoGad is stored as text and tpProfisKgid206 is never written. The starting key must
    ''' not overlap the range used by PopulaBaseProfisVinculados for the same table.
    ''' </summary>
    Public Function PopulaBaseProfisDesvinculados(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, ByVal nroIntProfisVincDesvinc As Integer, ByVal CredenEDWS As PRCAFLIB.FiscalizacaoWS.credenciadoED, ByVal nroIntDadosCredenciado As Integer) As Boolean

        Dim rs As PRRecordSet = Nothing
        Try

            If Not IsNothing(CredenEDWS.profissionaisDesvinculados) Then
                For Each profissionalEDWS As PRCAFLIB.FiscalizacaoWS.profissionalED In CredenEDWS.profissionaisDesvinculados

                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFPROFISVINCDESVINC WHERE nroIntProfisVincDesv = " & nroIntProfisVincDesvinc.ToString, prTipoPRRecordset.prTipoSnapshoot)

                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntProfisVincDesv").Value = nroIntProfisVincDesvinc
                    rs.Fields("nomeProfis").Value = profissionalEDWS.credenciadoProfissionalED.k205Nome

                    ' Same source choice as for linked professionals: a zero k205CodIndiv reads
                    ' the credenciadoProfissionalED fields, otherwise the nested individuoED,
                    ' which leaves tpCateg4R unset.
                    If profissionalEDWS.credenciadoProfissionalED.k205CodIndiv = 0 Then

                        rs.Fields("nroCnh").Value = profissionalEDWS.credenciadoProfissionalED.k205Registro.ToString
                        rs.Fields("dthValidade").Value = profissionalEDWS.credenciadoProfissionalED.k205DtValCnh
                        rs.Fields("tpCateg2R").Value = profissionalEDWS.credenciadoProfissionalED.k205Categ2r
                        rs.Fields("tpCateg4R").Value = profissionalEDWS.credenciadoProfissionalED.k205Categ4r

                    Else

                        rs.Fields("nroCnh").Value = profissionalEDWS.credenciadoProfissionalED.individuoED.k251Registro.ToString
                        rs.Fields("dthValidade").Value = profissionalEDWS.credenciadoProfissionalED.individuoED.k251SamdValid
                        rs.Fields("tpCateg2R").Value = profissionalEDWS.credenciadoProfissionalED.individuoED.k251CategAtual

                    End If

                    rs.Fields("docIdentProfis").Value = profissionalEDWS.k228DocIdent
                    rs.Fields("ufDocIdentProfis").Value = profissionalEDWS.k228UfDocIdent
                    ' Without tipoProfissionalED, txtFuncao keeps its previous value on Edit.
                    If Not profissionalEDWS.tipoProfissionalED Is Nothing Then
                        rs.Fields("txtFuncao").Value = profissionalEDWS.tipoProfissionalED.atividadeProfissionalED.k208Nome
                    End If
                    rs.Fields("dthContrat").Value = profissionalEDWS.k228SamdTrans
                    rs.Fields("dthEncerram").Value = profissionalEDWS.k228SamdEncvinc
                    ' Checked again because dthVenctoGad is filled after the contract dates. The
                    ' same Nothing case skips this field too.
                    If Not profissionalEDWS.tipoProfissionalED Is Nothing Then
                        ' ToString stores the expiry as the text form of the payload value rather
                        ' than the raw value.
                        rs.Fields("dthVenctoGad").Value = profissionalEDWS.tipoProfissionalED.k206SamdVenGad.ToString
                    End If
                    rs.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado
                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                    rs.Fields("indResponsavel").Value = "N"

                    rs.Update()
                    rs.CloseRSet()
                    rs = Nothing
                    ' Key for the next unlinked professional. Only this call's local copy changes.
                    nroIntProfisVincDesvinc += 1
                Next
            End If

        Catch ex As Exception
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Walks groups, then items, then evaluations, then each evaluation's credentialed criterion
    ''' and its destination types, upserting one CAFTPDESTINOCRITCRED row per destination type. Keys
    ''' come from the payload's nroIntTpDesCritCred, so reloading the same payload overwrites the
    ''' same rows. gruposFiscalizados, itensFiscalizados and avaliacoes are iterated without Nothing
    ''' checks and must be non-Nothing arrays.
    ''' </summary>
    Public Function PopulaBaseTpDestinoCritCred(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim gruposFiscalizados As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() = fiscalizacaoEDWS.gruposFiscalizados

        Dim rs As PRRecordSet = Nothing
        Try

            For Each grupoFiscalizado As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In gruposFiscalizados

                Dim itensFiscalizados As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED() = grupoFiscalizado.itensFiscalizados
                For Each itemFiscalizado As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In itensFiscalizados
                    Dim avaliacoes As PRCAFLIB.FiscalizacaoWS.avaliacaoED() = itemFiscalizado.avaliacoes
                    For Each avaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED In avaliacoes
                        Dim criterio As New PRCAFLIB.FiscalizacaoWS.criterioFiscalizacaoCredenciadoED
                        criterio = avaliacao.criterioFiscalizacaoCredenciadoED
                        ' Evaluations with no credentialed criterion are skipped, and so are
                        ' criteria with no destination-type list. Neither case is an error.
                        If Not IsNothing(criterio) Then
                            Dim tiposDestinoCriterio() As PRCAFLIB.FiscalizacaoWS.tipoDestinoCriterioCredenciadoED = avaliacao.criterioFiscalizacaoCredenciadoED.tipoDestinoCriterioCredenciado
                            If Not IsNothing(tiposDestinoCriterio) Then
                                For Each tipoDestinoCriterio As PRCAFLIB.FiscalizacaoWS.tipoDestinoCriterioCredenciadoED In tiposDestinoCriterio

                                    ' The payload's own key selects the row, so two destination
                                    ' types with equal keys end up as one row holding the last
                                    ' values written.
                                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFTPDESTINOCRITCRED WHERE nroIntTpDesCritCrede = " & tipoDestinoCriterio.nroIntTpDesCritCred.ToString, prTipoPRRecordset.prTipoSnapshoot)

                                    If rs.RecordCount > 0 Then
                                        rs.Edit()
                                    Else
                                        rs.AddNew()
                                    End If

                                    rs.Fields("nroIntTpDesCritCrede").Value = tipoDestinoCriterio.nroIntTpDesCritCred
                                    ' CInt stores the destination code as an Integer. A value that
                                    ' cannot convert raises an exception, which is rethrown after
                                    ' the recordset is closed.
                                    rs.Fields("codGddTipoDestino").Value = CInt(tipoDestinoCriterio.codGddTipoDestino)
                                    ' Links the row to its parent credentialed criterion through
                                    ' the payload's criterion key.
                                    rs.Fields("nroIntCritFiscCreden").Value = tipoDestinoCriterio.nroIntCritFiscCreden
                                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                                    rs.Update()
                                    rs.CloseRSet()
                                    rs = Nothing
                                Next
                            End If
                        End If
                    Next
                Next
            Next

        Catch ex As Exception
            ' Destination types saved before the failure remain in the table.
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Vehicle counterpart of PopulaBaseTpDestinoCritCred. It walks the same group, item and
    ''' evaluation nesting, but follows veiCriterioFiscalizacaoED and upserts VEITPDESTINOCRITERIO
    ''' rows keyed by nroIntTipoDestinoCritVei. The same non-Nothing requirement holds for the three
    ''' outer arrays.
    ''' </summary>
    Public Function PopulaBaseVeiTpDestinoCriterio(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim gruposFiscalizados As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() = fiscalizacaoEDWS.gruposFiscalizados

        Dim rs As PRRecordSet = Nothing
        Try

            For Each grupoFiscalizado As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In gruposFiscalizados

                Dim itensFiscalizados As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED() = grupoFiscalizado.itensFiscalizados
                For Each itemFiscalizado As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In itensFiscalizados
                    Dim avaliacoes As PRCAFLIB.FiscalizacaoWS.avaliacaoED() = itemFiscalizado.avaliacoes
                    For Each avaliacao As PRCAFLIB.FiscalizacaoWS.avaliacaoED In avaliacoes
                        Dim criterio As New PRCAFLIB.FiscalizacaoWS.criterioFiscalizacaoVeiED
                        criterio = avaliacao.veiCriterioFiscalizacaoED
                        ' Evaluations without a vehicle criterion, or whose criterion has no
                        ' destination list, contribute no rows.
                        If Not IsNothing(criterio) Then
                            Dim tiposDestinoCriterio() As PRCAFLIB.FiscalizacaoWS.veiTipoDestinoCriterioED = avaliacao.veiCriterioFiscalizacaoED.veiTipoDestinoCriterioED
                            If Not IsNothing(tiposDestinoCriterio) Then
                                For Each tipoDestinoCriterio As PRCAFLIB.FiscalizacaoWS.veiTipoDestinoCriterioED In tiposDestinoCriterio

                                    ' The key is concatenated without ToString. The & operator
                                    ' converts it to text, giving the same filter form as the
                                    ' other queries.
                                    rs = pMDB.OpenPRRecordSet("SELECT * FROM VEITPDESTINOCRITERIO WHERE nroIntTpDestinoCrit = " & tipoDestinoCriterio.nroIntTipoDestinoCritVei, prTipoPRRecordset.prTipoSnapshoot)

                                    If rs.RecordCount > 0 Then
                                        rs.Edit()
                                    Else
                                        rs.AddNew()
                                    End If

                                    rs.Fields("nroIntTpDestinoCrit").Value = tipoDestinoCriterio.nroIntTipoDestinoCritVei
                                    rs.Fields("nroIntCritFiscVei").Value = tipoDestinoCriterio.nroIntCritFiscVei
                                    ' Same Integer conversion of the destination code as in the
                                    ' credentialed version, with the same exception path.
                                    rs.Fields("codGddTipoDestino").Value = CInt(tipoDestinoCriterio.codGddTipoDestino)
                                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                                    rs.Update()
                                    rs.CloseRSet()
                                    rs = Nothing
                                Next
                            End If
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
    ''' <summary>
    ''' Upserts one CAFVEICVINCDESVINC row per element of veiculosDesvinculados. Keys start at the
    ''' caller's nroIntVeicVincDesvinc and rise by one per vehicle. PopulaBaseVeicVinculado writes
    ''' to the same table and key column, so the two calls need non-overlapping starting keys.
    ''' </summary>
    Public Function PopulaBaseVeicDesvinculado(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, ByVal nroIntVeicVincDesvinc As Integer, ByVal CredenEDWS As PRCAFLIB.FiscalizacaoWS.credenciadoED, ByVal nroIntDadosCredenciado As Integer) As Boolean

        Dim rs As PRRecordSet = Nothing
        Try

            If Not IsNothing(CredenEDWS.veiculosDesvinculados) Then
                For Each veiculoEDWS As PRCAFLIB.FiscalizacaoWS.veiculoED In CredenEDWS.veiculosDesvinculados

                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFVEICVINCDESVINC WHERE nroIntVeicVincDesvin = " & nroIntVeicVincDesvinc.ToString, prTipoPRRecordset.prTipoSnapshoot)

                    ' An existing key is edited in place, so a repeated load with the same
                    ' starting key overwrites earlier vehicles.
                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntVeicVincDesvin").Value = nroIntVeicVincDesvinc
                    rs.Fields("nroPlaca").Value = veiculoEDWS.k230Placa
                    rs.Fields("txtK230TpVeiculo").Value = veiculoEDWS.k230TpVeiculo
                    rs.Fields("txtMarca").Value = veiculoEDWS.k230Marca
                    rs.Fields("ano").Value = veiculoEDWS.k230AnoFab
                    rs.Fields("txtCategoria").Value = veiculoEDWS.txtCategoria
                    rs.Fields("txtEnsinaCnh").Value = veiculoEDWS.ensinaCNH
                    rs.Fields("dthVenctoLicenc").Value = veiculoEDWS.vencimentoLicenciamento
                    rs.Fields("txtVinculacao").Value = veiculoEDWS.vinculacao
                    ' Both the unlinking and linking dates are stored as the text form of the
                    ' payload values.
                    rs.Fields("dthDesvinculacao").Value = veiculoEDWS.k230SamdDesvinc.ToString
                    rs.Fields("dthVinculacao").Value = veiculoEDWS.k230SamdVinc.ToString
                    rs.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado
                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                    rs.Update()
                    rs.CloseRSet()
                    rs = Nothing
                    ' For example, a start of 5 with two vehicles writes keys 5 and 6. The
                    ' caller's variable stays 5.
                    nroIntVeicVincDesvinc += 1
                Next
            End If

        Catch ex As Exception
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Linked-vehicle counterpart of PopulaBaseVeicDesvinculado, writing to the same table with a
    ''' caller-supplied, locally incremented key. It additionally stores kmAtual.
    ''' </summary>
    Public Function PopulaBaseVeicVinculado(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, ByVal nroIntVeicVincDesvinc As Integer, ByVal CredenEDWS As PRCAFLIB.FiscalizacaoWS.credenciadoED, ByVal nroIntDadosCredenciado As Integer) As Boolean

        Dim rs As PRRecordSet = Nothing
        Try

            If Not IsNothing(CredenEDWS.veiculosVinculados) Then
                For Each veiculoEDWS As PRCAFLIB.FiscalizacaoWS.veiculoED In CredenEDWS.veiculosVinculados

                    rs = pMDB.OpenPRRecordSet("SELECT * FROM CAFVEICVINCDESVINC WHERE nroIntVeicVincDesvin = " & nroIntVeicVincDesvinc.ToString, prTipoPRRecordset.prTipoSnapshoot)

                    If rs.RecordCount > 0 Then
                        rs.Edit()
                    Else
                        rs.AddNew()
                    End If

                    rs.Fields("nroIntVeicVincDesvin").Value = nroIntVeicVincDesvinc
                    rs.Fields("nroPlaca").Value = veiculoEDWS.k230Placa
                    rs.Fields("txtK230TpVeiculo").Value = veiculoEDWS.k230TpVeiculo
                    rs.Fields("txtMarca").Value = veiculoEDWS.k230Marca
                    rs.Fields("ano").Value = veiculoEDWS.k230AnoFab
                    rs.Fields("txtCategoria").Value = veiculoEDWS.txtCategoria
                    rs.Fields("txtEnsinaCnh").Value = veiculoEDWS.ensinaCNH
                    rs.Fields("dthVenctoLicenc").Value = veiculoEDWS.vencimentoLicenciamento
                    rs.Fields("txtVinculacao").Value = veiculoEDWS.vinculacao
                    ' Unlike the unlinked version, the unlinking date is assigned as the raw
                    ' value, while the linking date below is converted to text.
                    rs.Fields("dthDesvinculacao").Value = veiculoEDWS.k230SamdDesvinc
                    rs.Fields("dthVinculacao").Value = veiculoEDWS.k230SamdVinc.ToString
                    ' Current mileage is written only for linked vehicles. Unlinked rows keep
                    ' whatever this column held before.
                    rs.Fields("kmAtual").Value = veiculoEDWS.k230KmAtual
                    rs.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado
                    rs.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                    rs.Update()
                    rs.CloseRSet()
                    rs = Nothing
                    ' Only the local copy advances, so the caller must work out the next free key
                    ' itself.
                    nroIntVeicVincDesvinc += 1
                Next
            End If

        Catch ex As Exception
            If Not rs Is Nothing Then rs.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function

End Class
