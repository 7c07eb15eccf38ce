' Copies data received from web services into local offline tables: a credentialed party's record,
' its inspection history and its penalties. Each method uses the same upsert pattern. It opens a
' recordset on pMDB filtered by a numeric key, edits the row if one comes back, otherwise adds
' one, fills the columns, then calls Update and closes the recordset. Every write is stamped with
' the inspection's number or download time, so the rows tie back to the offline load they came
' from. Each method returns True when it finishes, and any exception is rethrown after the open
' recordset is closed.
Imports PRCAFLIB
Imports PRD1LibRpt
Imports PRD1LibC


Partial Public Class CargaOffLineBD


    ''' <summary>
    ''' Writes one CAFDADOSCREDENCIADO row keyed by nroIntDadosCredenciado. The source is CredenEDWS
    ''' when it is not Nothing, and CredenProfisEDWS otherwise, so a caller passing Nothing for
    ''' CredenEDWS must supply the professional object. Both branches fill the same core columns
    ''' (name, address, municipality, region, inspection and validity), so readers of the table see
    ''' one shape regardless of source.
    ''' </summary>
    Function PopulaBaseDadosCredenciado(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED, ByVal nroIntDadosCredenciado As Integer, ByVal CredenEDWS As FiscalizacaoWS.credenciadoED, Optional ByVal CredenProfisEDWS As CredenciadoProfissionalWS.credenciadoProfissionalED = Nothing) As Boolean

        Dim RSet As PRRecordSet
        Dim strEndereco As String
        Dim strEndereco_compl As String
        Dim strEnd_Profis_compl As String
        Dim strEnd_Profis As String

        Try

            ' The key is an Integer concatenated into the SQL text. RecordCount > 0 means the row
            ' exists and is edited, so loading the same key twice overwrites the row instead of
            ' duplicating it.
            RSet = pMDB.OpenPRRecordSet("SELECT * FROM CAFDADOSCREDENCIADO WHERE nroIntDadosCreden = " & nroIntDadosCredenciado.ToString)
            If RSet.RecordCount > 0 Then
                RSet.Edit()
            Else
                RSet.AddNew()
            End If

            If Not IsNothing(CredenEDWS) Then

                RSet.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado
                RSet.Fields("nome").Value = CredenEDWS.k200RzSocial
                RSet.Fields("nomeFantasia").Value = CredenEDWS.k200NomeAbrev

                ' Builds the address from municipality, street code, number, complement and CEP
                ' into the last two arguments. Only the main address string is stored. The
                ' complement string is computed but not written to any column.
                CEndereco.MontaEndereco2(CredenEDWS.k200CodMunic, CredenEDWS.k200CodLogr, CredenEDWS.k200Nro, CredenEDWS.k200Compl, CredenEDWS.k200Cep, , , , , strEndereco, strEndereco_compl)
                RSet.Fields("endereco").Value = strEndereco
                RSet.Fields("cod_municipio").Value = CredenEDWS.k200CodMunic
                RSet.Fields("txtMunicipio").Value = CredenEDWS.municipioED.k32NomeMunic
                RSet.Fields("cep").Value = CredenEDWS.k200Cep

                ' Only the first phone entry is kept, as area code followed by number, for example
                ' "51" and "33334444" become "5133334444". When telefoneED is Nothing, an edited
                ' row keeps its old phone and a new row keeps the column default.
                If Not CredenEDWS.telefoneED Is Nothing Then
                    RSet.Fields("telefone").Value = CredenEDWS.telefoneED(0).k193Ddd & CredenEDWS.telefoneED(0).k193NroFone
                End If

                RSet.Fields("codMunicipioSede").Value = CredenEDWS.municipioED.k32CodMunSede
                RSet.Fields("nomeMunicipioSede").Value = CredenEDWS.municipioED.nomeMunicipioSede
                ' The stored regional code is the CInt of k200Regional. The regional name is
                ' looked up in the "RegionalAdm" domain using the unconverted value.
                RSet.Fields("codRegional").Value = CInt(CredenEDWS.k200Regional)
                RSet.Fields("nroIntRegiao").Value = CredenEDWS.municipioED.nroIntRegiao
                RSet.Fields("nomeRegional").Value = goTrataBD.DescrDominio("RegionalAdm", CredenEDWS.k200Regional)

                ' These two columns link the row to the inspection being loaded and to the moment
                ' of the offline download.
                RSet.Fields("nroIntFiscalizacao").Value = fiscalizacaoEDWS.nroIntFiscalizacao
                RSet.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                ' In this branch the validity date comes from the credenciado itself. The
                ' professional branch takes it from its professional type instead.
                RSet.Fields("dthValidadeCreden").Value = CredenEDWS.k200SamVencto

            Else

                ' The professional branch writes no nomeFantasia, so an edited row keeps whatever
                ' value it already had.
                RSet.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado
                RSet.Fields("nome").Value = CredenProfisEDWS.k205Nome

                CEndereco.MontaEndereco2(CredenProfisEDWS.k205CodMunic, CredenProfisEDWS.k205CodLogr, CredenProfisEDWS.k205Nro, CredenProfisEDWS.k205Compl, CredenProfisEDWS.k205Cep, , , , , strEnd_Profis, strEnd_Profis_compl)
                RSet.Fields("endereco").Value = strEnd_Profis
                RSet.Fields("cod_municipio").Value = CredenProfisEDWS.k205CodMunic
                RSet.Fields("txtMunicipio").Value = CredenProfisEDWS.municipioED.k32NomeMunic
                RSet.Fields("cep").Value = CredenProfisEDWS.k205Cep
                ' Unlike the other branch, the phone is always written here, as area code
                ' concatenated with number, with no Nothing check.
                RSet.Fields("telefone").Value = CredenProfisEDWS.k205Ddd & CredenProfisEDWS.k205NroFone

                RSet.Fields("codMunicipioSede").Value = CredenProfisEDWS.municipioED.k32CodMunSede
                RSet.Fields("nomeMunicipioSede").Value = CredenProfisEDWS.municipioED.nomeMunicipioSede
                RSet.Fields("codRegional").Value = CInt(CredenProfisEDWS.k205Regional)
                RSet.Fields("nroIntRegiao").Value = CredenProfisEDWS.municipioED.nroIntRegiao
                RSet.Fields("nomeRegional").Value = goTrataBD.DescrDominio("RegionalAdm", CredenProfisEDWS.k205Regional)

                RSet.Fields("nroIntFiscalizacao").Value = fiscalizacaoEDWS.nroIntFiscalizacao
                RSet.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline
                RSet.Fields("dthValidadeCreden").Value = CredenProfisEDWS.tipoProfissionalED.k206SamdVen
            End If

            ' Update commits either the AddNew or the Edit. The Finally block then closes the
            ' recordset whether or not a step failed.
            RSet.Update()

        Catch ex As Exception
            Throw ex
        Finally
            If Not RSet Is Nothing Then RSet.CloseRSet()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Upserts one CAFHISTORICOFISCALIZ row per history item, keyed by the item's own
    ''' nroIntHistoricoFisc. If historicoFiscalizacao is Nothing, nothing is written and True is
    ''' still returned.
    ''' </summary>
    Function PopulaBaseHistoricoFiscaliz(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED) As Boolean

        Dim RSet As PRRecordSet
        Dim objHistoricoFiscaliz As FiscalizacaoWS.historicoFiscalizacaoED

        Try
            If Not IsNothing(fiscalizacaoEDWS.historicoFiscalizacao) Then

                For Each objHistoricoFiscaliz In fiscalizacaoEDWS.historicoFiscalizacao
                    ' A fresh recordset is opened for each item and closed at the end of the
                    ' iteration. The Catch therefore only has to close the one open at the moment
                    ' of failure.
                    RSet = pMDB.OpenPRRecordSet("SELECT * FROM CAFHISTORICOFISCALIZ WHERE nroIntHistoricoFisc = " & objHistoricoFiscaliz.nroIntHistoricoFisc.ToString)

                    If RSet.RecordCount > 0 Then
                        RSet.Edit()
                    Else
                        RSet.AddNew()
                    End If

                    RSet.Fields("nroIntHistoricoFisc").Value = objHistoricoFiscaliz.nroIntHistoricoFisc
                    RSet.Fields("codClienteKgid200").Value = objHistoricoFiscaliz.codClienteKgid200
                    RSet.Fields("docIdentKgid205").Value = objHistoricoFiscaliz.docIdentKgid205
                    RSet.Fields("ufDocIdentKgid205").Value = objHistoricoFiscaliz.ufDocIdentKgid205
                    RSet.Fields("nroIntFiscalizacao").Value = objHistoricoFiscaliz.nroIntFiscalizacao
                    RSet.Fields("dthDownload").Value = fiscalizacaoEDWS.dthCargaOffline

                    RSet.Fields("anoCodFisc").Value = objHistoricoFiscaliz.anoCodFisc
                    RSet.Fields("seqCodFisc").Value = objHistoricoFiscaliz.seqCodFisc
                    RSet.Fields("dthAbertura").Value = objHistoricoFiscaliz.dthAbertura
                    RSet.Fields("codGddTpFiscalizacao").Value = CInt(objHistoricoFiscaliz.codGddTipoFiscalizacao)

                    ' The display code prefers the codAnoSeq sent by the service. When it is
                    ' Nothing, the code is formatted by FormataCod from the year and sequence
                    ' instead.
                    If Not objHistoricoFiscaliz.codAnoSeq Is Nothing Then
                        RSet.Fields("seqCodApresentacao").Value = objHistoricoFiscaliz.codAnoSeq
                    Else
                        RSet.Fields("seqCodApresentacao").Value = CCafGen.FormataCod(objHistoricoFiscaliz.anoCodFisc, objHistoricoFiscaliz.seqCodFisc)
                    End If

                    RSet.Fields("codGddTpExpediente").Value = objHistoricoFiscaliz.codGddTipoExpediente

                    ' When indNaoExibirHistorico is True, only the identifying and type columns
                    ' above are written. The descriptive, criterion and detail columns keep their
                    ' existing values on edit, or their defaults on a new row.
                    If Not objHistoricoFiscaliz.indNaoExibirHistorico Then
                        RSet.Fields("descricao").Value = objHistoricoFiscaliz.descricao
                        RSet.Fields("codGddTipoDestino").Value = CInt(objHistoricoFiscaliz.codGddTipoDestino)
                        RSet.Fields("nroIntGrupoFiscaliz").Value = objHistoricoFiscaliz.nroIntGrupoFiscalizado
                        RSet.Fields("nroIntItemFiscaliz").Value = objHistoricoFiscaliz.nroIntItemFiscalizado
                        RSet.Fields("nroIntAvaliacao").Value = objHistoricoFiscaliz.nroIntAvaliacao
                        RSet.Fields("dthLimitePendencia").Value = objHistoricoFiscaliz.dthLimitePendencia
                        RSet.Fields("descricaoItemFisc").Value = objHistoricoFiscaliz.descricaoItemFiscalizado
                        RSet.Fields("descricaoNomeGrupo").Value = objHistoricoFiscaliz.descricaoNomeGrupo
                        RSet.Fields("descricaoAvaliacao").Value = objHistoricoFiscaliz.descricaoAvaliacao
                        RSet.Fields("descricaoCriterio").Value = objHistoricoFiscaliz.descricaoCriterio
                        RSet.Fields("nroIntCritFiscCreden").Value = objHistoricoFiscaliz.nroIntCritFiscCreden
                        RSet.Fields("nroIntCritFiscHab").Value = objHistoricoFiscaliz.nroIntCritFiscHab
                        RSet.Fields("nroIntCritFiscVei").Value = objHistoricoFiscaliz.nroIntCritFiscVei
                        RSet.Fields("nroIntCritFiscDenun").Value = objHistoricoFiscaliz.nroIntCritFiscDenuncia
                        RSet.Fields("nroIntCritFiscCrd").Value = objHistoricoFiscaliz.nroIntCritFiscCrd

                        RSet.Fields("dthEncerramento").Value = objHistoricoFiscaliz.dthEncerramento
                        ' The process, authorization and NSU numbers are converted with CDbl
                        ' before storage, so each source value must be convertible to a number.
                        RSet.Fields("nroProcKvin80Crva").Value = CDbl(objHistoricoFiscaliz.nroProcessoKvin80Crva)
                        RSet.Fields("nroAutorizKvin245Fpt").Value = CDbl(objHistoricoFiscaliz.nroAutorizaKvin245Fpt)
                        RSet.Fields("formRenachKgid161Cfc").Value = objHistoricoFiscaliz.formRenachKgid161Cfc
                        RSet.Fields("nroProcessoFpt").Value = CDbl(objHistoricoFiscaliz.nroProcessoFpt)
                        RSet.Fields("nsuKcrd100Crd").Value = CDbl(objHistoricoFiscaliz.nsuKCrd100Crd)
                    End If

                    RSet.Update()
                    RSet.CloseRSet()
                    ' Setting RSet to Nothing after closing stops the Catch from closing an
                    ' already-closed recordset if a later iteration fails before reopening it.
                    RSet = Nothing
                Next

            End If

        Catch ex As Exception
            If Not RSet Is Nothing Then RSet.CloseRSet()
            Throw ex
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Writes CAFPENALIDADE rows with consecutive keys starting at nroIntPenalidade. For example, a
    ''' start of 10 with three penalties writes keys 10, 11 and 12. The parameter is ByVal, so the
    ''' caller's variable does not advance. When tpCredenKgid213 &gt; 0, the penalties come from
    ''' CredenEDWS.cafPenalidades. Otherwise they are fetched from the Profissional service, using
    ''' the document and UF of the inspection.
    ''' </summary>
    Function PopulaBasePenalidade(ByVal fiscalizacaoEDWS As FiscalizacaoWS.fiscalizacaoED, ByVal nroIntDadosCredenciado As Integer, ByVal nroIntPenalidade As Integer, ByVal CredenEDWS As FiscalizacaoWS.credenciadoED) As Boolean

        Dim RSet As PRRecordSet
        Dim objPenalidadeEDWS As FiscalizacaoWS.profissionalED

        Dim objPenalProfissionalWS As ProfissionalWS.profissionalED
        Dim objProfissionalRN As ProfissionalWS.ProfissionalRNImplClient
        Dim objPenalProfis As ProfissionalWS.credenciadoProfissionalED
        Dim arrPenalProfissionalWS As ProfissionalWS.profissionalED()

        If fiscalizacaoEDWS.tpCredenKgid213 > 0 Then
            Try
                If Not IsNothing(CredenEDWS.cafPenalidades) Then

                    For Each objPenalidadeEDWS In CredenEDWS.cafPenalidades

                        ' The key is the running counter, not an identifier from the penalty. Any
                        ' existing row with that number is overwritten with this penalty's data.
                        RSet = pMDB.OpenPRRecordSet("SELECT * FROM CAFPENALIDADE WHERE nroIntPenalidade = " & nroIntPenalidade.ToString)
                        If RSet.RecordCount > 0 Then
                            RSet.Edit()
                        Else
                            RSet.AddNew()
                        End If

                        RSet.Fields("nroIntPenalidade").Value = nroIntPenalidade
                        RSet.Fields("descricao").Value = objPenalidadeEDWS.cafPenalidadeDescricao
                        RSet.Fields("tpHistK528").Value = objPenalidadeEDWS.k228TpHist
                        RSet.Fields("seqTextoKgid228").Value = objPenalidadeEDWS.k228SeqTexto
                        ' The same k228SeqTexto value fills both sequence columns.
                        RSet.Fields("seqTextoKgid260").Value = objPenalidadeEDWS.k228SeqTexto
                        RSet.Fields("textoKgid260").Value = objPenalidadeEDWS.cafPenalidadeTextoKgid260
                        ' The fine value is stored as the text produced by ToString, not as a
                        ' number.
                        RSet.Fields("valorMultaKgid228d").Value = objPenalidadeEDWS.k228ValorMulta.ToString
                        RSet.Fields("samdTransKgid228").Value = objPenalidadeEDWS.k228SamdTrans
                        RSet.Fields("samdEncvincKgid228").Value = objPenalidadeEDWS.k228SamdEncvinc
                        RSet.Fields("samdValidKgid228d").Value = objPenalidadeEDWS.k228SamdValid
                        RSet.Fields("samdImposicKgid228").Value = objPenalidadeEDWS.k228SamdImposic
                        RSet.Fields("hmsTransKgid228").Value = objPenalidadeEDWS.k228HmsTrans
                        RSet.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado

                        RSet.Update()
                        RSet.CloseRSet()
                        RSet = Nothing
                        ' Advances the key so the next penalty in the loop lands in the following
                        ' row.
                        nroIntPenalidade = nroIntPenalidade + 1

                    Next
                End If

            Catch ex As Exception
                If Not RSet Is Nothing Then RSet.CloseRSet()
                Throw ex
            End Try

            Return True
        Else

            'agregação de metodo de consulta de penalidades para profissional
            objProfissionalRN = New ProfissionalWS.ProfissionalRNImplClient(GetBind(), GetEndpointAddress("Profissional"))

            ' The session data is applied to the client before the service call below uses it.
            gSubSetaDadosSessao(objProfissionalRN)

            ' The query object carries only the professional's document and its UF, both copied
            ' from the inspection.
            objPenalProfis = New ProfissionalWS.credenciadoProfissionalED

            objPenalProfis.k205UfDocIdent = fiscalizacaoEDWS.ufDocIdentKgid205
            objPenalProfis.k205DocIdent = fiscalizacaoEDWS.docIdentKgid205

            Try

                ' A Nothing result writes nothing, and the method still returns True.
                arrPenalProfissionalWS = objProfissionalRN.listaPenalidadesCredenciadoProfissional(objPenalProfis)

                If Not IsNothing(arrPenalProfissionalWS) Then

                    For Each objPenalProfissionalWS In arrPenalProfissionalWS

                        ' Uses the same counter-keyed upsert as the credenciado branch, with the
                        ' same column mapping taken from the service's professional objects.
                        RSet = pMDB.OpenPRRecordSet("SELECT * FROM CAFPENALIDADE WHERE nroIntPenalidade = " & nroIntPenalidade.ToString)
                        If RSet.RecordCount > 0 Then
                            RSet.Edit()
                        Else
                            RSet.AddNew()
                        End If

                        RSet.Fields("nroIntPenalidade").Value = nroIntPenalidade
                        RSet.Fields("descricao").Value = objPenalProfissionalWS.cafPenalidadeDescricao
                        RSet.Fields("tpHistK528").Value = objPenalProfissionalWS.k228TpHist
                        RSet.Fields("seqTextoKgid228").Value = objPenalProfissionalWS.k228SeqTexto
                        RSet.Fields("seqTextoKgid260").Value = objPenalProfissionalWS.k228SeqTexto
                        RSet.Fields("textoKgid260").Value = objPenalProfissionalWS.cafPenalidadeTextoKgid260
                        RSet.Fields("valorMultaKgid228d").Value = objPenalProfissionalWS.k228ValorMulta.ToString
                        RSet.Fields("samdTransKgid228").Value = objPenalProfissionalWS.k228SamdTrans
                        RSet.Fields("samdEncvincKgid228").Value = objPenalProfissionalWS.k228SamdEncvinc
                        RSet.Fields("samdValidKgid228d").Value = objPenalProfissionalWS.k228SamdValid
                        RSet.Fields("samdImposicKgid228").Value = objPenalProfissionalWS.k228SamdImposic
                        RSet.Fields("hmsTransKgid228").Value = objPenalProfissionalWS.k228HmsTrans
                        RSet.Fields("nroIntDadosCreden").Value = nroIntDadosCredenciado

                        RSet.Update()
                        RSet.CloseRSet()
                        RSet = Nothing
                        nroIntPenalidade = nroIntPenalidade + 1

                    Next
                End If

            Catch ex As Exception
                If Not RSet Is Nothing Then RSet.CloseRSet()
                Throw ex
            Finally
                ' The client is closed in Finally, so it is released whether the call and the
                ' writes succeed or throw.
                FechaCliente(objProfissionalRN)
            End Try

            ' Reached only when every fetched penalty was written. Any failure was rethrown above.
            Return True

        End If

    End Function


End Class
