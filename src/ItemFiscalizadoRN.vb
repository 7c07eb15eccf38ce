' Business-rule layer for inspected items. Most methods forward to ItemFiscalizadoBD and hand back
' its result, rethrowing any exception. The two Busca methods build view objects instead.
' BuscaProcessoAvaliacaoCriterios walks every item of a group, copies its process data into an
' ItemAvaliacaoCriteriosED, and attaches each evaluation with its criterion, destination types and
' subcriteria. BuscaAvaliacaoCriterios does the same for one item and also gathers its
' destinations. Methods taking an OleDbConnection and OleDbTransaction run inside the caller's
' transaction, so committing or rolling back stays with the caller.
Imports System.Data.OleDb

Public Class ItemFiscalizadoRN

    ''' <summary>
    ''' Fetches the items of one group from ItemFiscalizadoBD; a failure is rethrown, so callers
    ''' never get the empty list built below as a failure result.
    ''' </summary>
    Public Function Lista(ByVal nroIntGrupoFiscalizado As Int64) As List(Of ItemFiscalizadoED)
        Dim itemFiscalizaBD As New ItemFiscalizadoBD
        Dim lstItemFiscalizadoED As New List(Of ItemFiscalizadoED)
        Try
            lstItemFiscalizadoED = itemFiscalizaBD.Lista(nroIntGrupoFiscalizado)
        Catch ex As Exception
            Throw ex
        End Try
        Return lstItemFiscalizadoED
    End Function

    ''' <summary>
    ''' Clears the item table through ItemFiscalizadoBD on the caller's connection and transaction;
    ''' the data layer's Boolean is assigned to the function name and returned unchanged.
    ''' </summary>
    Public Function LimpaBaseItemFiscalizado(ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim itemFiscalizadoBD As New ItemFiscalizadoBD
        Try
            LimpaBaseItemFiscalizado = itemFiscalizadoBD.LimpaBaseItemFiscalizado(conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Removes the item records tied to one inspection id inside the caller's transaction and
    ''' returns the data layer's Boolean.
    ''' </summary>
    Public Function LimpaRegistroItemFiscalizado(ByVal nroIntFiscaliz As Integer, ByVal conn As OleDbConnection, ByVal transaction As OleDbTransaction) As Boolean
        Dim itemFiscalizadoBD As New ItemFiscalizadoBD
        Try
            LimpaRegistroItemFiscalizado = itemFiscalizadoBD.LimpaRegistroItemFiscalizado(nroIntFiscaliz, conn, transaction)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads one item by its internal number; the result is whatever ItemFiscalizadoBD.Consulta
    ''' returns.
    ''' </summary>
    Public Function Consulta(ByVal nroIntItemFiscaliz As Int64) As ItemFiscalizadoED
        Dim itemFiscalBD As New ItemFiscalizadoBD
        Dim itemfiscalED As New ItemFiscalizadoED
        Try
            itemfiscalED = itemFiscalBD.Consulta(nroIntItemFiscaliz)
        Catch ex As Exception
            Throw ex
        End Try
        Return itemfiscalED
    End Function

    ''' <summary>
    ''' Builds one ItemAvaliacaoCriteriosED for each item of the group that has at least one
    ''' evaluation tied to a vehicle, Hab, Crd or Fpt criterion; items with none are left out. Every
    ''' element carries the nroIntFiscalizacao passed in. Example: a group of three items whose
    ''' evaluations carry only other criterion ids returns an empty list.
    ''' </summary>
    Public Function BuscaProcessoAvaliacaoCriterios(ByVal nroIntGrupoFiscaliz As Int64, ByVal nroIntFiscalizacao As Int64) As List(Of ItemAvaliacaoCriteriosED)
        Dim itemFiscalizadoRN As New ItemFiscalizadoRN
        Dim criterioFiscalVeiRN As New CafCriterioFiscalizacaoVeiRN
        Dim criterioFiscalCrd As New CafCriterioFiscalizacaoCrdRN
        Dim criterioFiscalHab As New CafCriterioFiscalizacaoHabRN
        Dim criterioFiscalFpt As New CriterioFiscFptRN
        Dim criterioFiscalCdv As New CriterioFiscCdvRN
        Dim criterioFiscalCreden As New TipoDestinoCritCredenRN
        Dim veiTipoDestinoCriterio As New VeiTipoDestinoCriterioRN
        Dim habTipoDestinoCriterio As New HabTipoDestinoCriterioRN
        Dim crdTipoDestinoCriterio As New CrdTipoDestinoCriterioRN
        Dim fptTipoDestinoCriterio As New TipoDestinoCritFptRN
        Dim cdvTipoDestinoCriterio As New TipoDestinoCritCdvRN
        Dim itemAvaliacaoCriteriosED As New ItemAvaliacaoCriteriosED
        Dim lstItemAvaliacaoCriteriosED As New List(Of ItemAvaliacaoCriteriosED)
        Dim itemFiscaliz As New ItemFiscalizadoED
        Dim lstItemFiscaliz As New List(Of ItemFiscalizadoED)
        Dim avaliacaoRN As New AvaliacaoRN
        Dim lstAvaliacaoED As New List(Of AvaliacaoED)
        Dim criterioAddAvaliacao As Boolean = False

        Try

            ' Reads the group's items through a fresh ItemFiscalizadoRN, so the order of the
            ' result follows the order Lista returns.
            lstItemFiscaliz = itemFiscalizadoRN.Lista(nroIntGrupoFiscaliz)

            For Each itemFiscaliz In lstItemFiscaliz

                'INICIANDO ITEMAVALIACAOCRITERIOSED.
                itemAvaliacaoCriteriosED = New ItemAvaliacaoCriteriosED
                itemAvaliacaoCriteriosED.NroIntFiscalizacao = nroIntFiscalizacao
                ' Copies field by field into a new ItemFiscalizadoED rather than reusing
                ' itemFiscaliz, so each result holds its own item object.
                itemAvaliacaoCriteriosED.ItemFiscalizado = New ItemFiscalizadoED
                itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado = itemFiscaliz.NroItemFiscalizado
                itemAvaliacaoCriteriosED.ItemFiscalizado.NroIntGrupoFiscalizado = itemFiscaliz.NroIntGrupoFiscalizado
                itemAvaliacaoCriteriosED.ItemFiscalizado.Descricao = itemFiscaliz.Descricao
                itemAvaliacaoCriteriosED.ItemFiscalizado.NroProcessoKvin80Crva = itemFiscaliz.NroProcessoKvin80Crva
                itemAvaliacaoCriteriosED.ItemFiscalizado.PlacaCrva = itemFiscaliz.PlacaCrva
                itemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso = itemFiscaliz.DtAberturaProcesso
                itemAvaliacaoCriteriosED.ItemFiscalizado.DtProcessoCrva = itemFiscaliz.DtProcessoCrva
                itemAvaliacaoCriteriosED.ItemFiscalizado.NomeIvdCrva = itemFiscaliz.NomeIvdCrva

                itemAvaliacaoCriteriosED.ItemFiscalizado.NsuKcrd100Crd = itemFiscaliz.NsuKcrd100Crd
                itemAvaliacaoCriteriosED.ItemFiscalizado.PlacaCrd = itemFiscaliz.PlacaCrd
                itemAvaliacaoCriteriosED.ItemFiscalizado.DtProcessoCrd = itemFiscaliz.DtProcessoCrd
                itemAvaliacaoCriteriosED.ItemFiscalizado.ChassiCrd = itemFiscaliz.ChassiCrd

                itemAvaliacaoCriteriosED.ItemFiscalizado.NomeCandidatoCfc = itemFiscaliz.NomeCandidatoCfc
                itemAvaliacaoCriteriosED.ItemFiscalizado.CodCursoK510Cfc = itemFiscaliz.CodCursoK510Cfc
                itemAvaliacaoCriteriosED.ItemFiscalizado.CodIndivCfc = itemFiscaliz.CodIndivCfc
                itemAvaliacaoCriteriosED.ItemFiscalizado.FormRenachKgid161Cfc = itemFiscaliz.FormRenachKgid161Cfc

                ' Treats a completion date whose year is 1, the default value of a Date that was
                ' never set, as absent and stores Nothing; any other date is copied as is.
                If Not IsNothing(itemFiscaliz.DtConclusaoCfc) Then
                    If itemFiscaliz.DtConclusaoCfc.Year <> 1 Then
                        itemAvaliacaoCriteriosED.ItemFiscalizado.DtConclusaoCfc = itemFiscaliz.DtConclusaoCfc
                    Else
                        itemAvaliacaoCriteriosED.ItemFiscalizado.DtConclusaoCfc = Nothing
                    End If
                Else
                    itemAvaliacaoCriteriosED.ItemFiscalizado.DtConclusaoCfc = Nothing
                End If


                itemAvaliacaoCriteriosED.ItemFiscalizado.NroAutorizKvin245FPT = itemFiscaliz.NroAutorizKvin245FPT
                itemAvaliacaoCriteriosED.ItemFiscalizado.NroProcessoFPT = itemFiscaliz.NroProcessoFPT
                itemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso = itemFiscaliz.DtAberturaProcesso
                itemAvaliacaoCriteriosED.ItemFiscalizado.PlacaFPT = itemFiscaliz.PlacaFPT
                itemAvaliacaoCriteriosED.ItemFiscalizado.DtFabrFPT = itemFiscaliz.DtFabrFPT
                itemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso = itemFiscaliz.DtAberturaProcesso


                ' A fresh ArrayList per item keeps the evaluations of one item from carrying over
                ' into the next.
                itemAvaliacaoCriteriosED.AvaliacaoCriterio = New ArrayList

                ' Evaluations are looked up by the copied item number, which equals
                ' itemFiscaliz.NroItemFiscalizado.
                lstAvaliacaoED = avaliacaoRN.ListaAvaliacao(itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado)

                For Each avaliacao In lstAvaliacaoED

                    ' Reset for each evaluation; it records whether any of the four criterion
                    ' blocks below matched.
                    criterioAddAvaliacao = False


                    Dim avaliacaoCriterioED As New AvaliacaoCriterioED


                    ' TRAZ SUBCRITERIOS ASSOC COM CRITERIO.
                    Dim lstSubAssocCrit As New List(Of SubCritAssocCritED)

                    avaliacaoCriterioED.Avaliacao = avaliacao


                    ' The four blocks are separate Ifs, not ElseIf, so an evaluation carrying
                    ' several criterion ids gets each matching criterion loaded; each check skips
                    ' ids that are Nothing or zero.
                    If Not IsNothing(avaliacao.NroIntCritVei) And Not avaliacao.NroIntCritVei.Equals(0) Then
                        avaliacaoCriterioED.CriterioFiscVei = criterioFiscalVeiRN.Consulta(avaliacao.NroIntCritVei)
                        avaliacaoCriterioED.VeiTipoDestinoCriterioLista = veiTipoDestinoCriterio.Lista(avaliacao.NroIntCritVei)


                        ' The column name passed as text chooses which criterion column the
                        ' subcriteria are matched on, together with the item number and the
                        ' criterion id.
                        lstSubAssocCrit = avaliacaoRN.ListaAvaliacaoSubCriterio(itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado, "nroIntCritFiscVei", avaliacao.NroIntCritVei)
                        If lstSubAssocCrit.Count > 0 Then
                            For Each subAssocCrit In lstSubAssocCrit
                                ' ListaSubCrit is called once for each associated subcriterion
                                ' returned above.
                                subAssocCrit = avaliacaoRN.ListaSubCrit(subAssocCrit)
                            Next
                        End If
                        ' SubCritAssocCritLista is assigned in every matching block, so when
                        ' several ids are set, the list from the last matching block (in the order
                        ' vehicle, Hab, Crd, Fpt) is the one kept.
                        avaliacaoCriterioED.SubCritAssocCritLista = lstSubAssocCrit

                        criterioAddAvaliacao = True

                    End If

                    If Not IsNothing(avaliacao.NroIntCritFiscHab) And Not avaliacao.NroIntCritFiscHab.Equals(0) Then
                        avaliacaoCriterioED.CriterioFiscHab = criterioFiscalHab.Consulta(avaliacao.NroIntCritFiscHab)
                        avaliacaoCriterioED.HabTipoDestinoCriterioLista = habTipoDestinoCriterio.Lista(avaliacao.NroIntCritFiscHab)


                        lstSubAssocCrit = avaliacaoRN.ListaAvaliacaoSubCriterio(itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado, "nroIntCritFiscHab", avaliacao.NroIntCritFiscHab)
                        If lstSubAssocCrit.Count > 0 Then
                            For Each subAssocCrit In lstSubAssocCrit
                                subAssocCrit = avaliacaoRN.ListaSubCrit(subAssocCrit)
                            Next
                        End If
                        avaliacaoCriterioED.SubCritAssocCritLista = lstSubAssocCrit

                        criterioAddAvaliacao = True
                    End If

                    If Not IsNothing(avaliacao.NroIntCritFiscCrd) And Not avaliacao.NroIntCritFiscCrd.Equals(0) Then
                        avaliacaoCriterioED.CriterioFiscCrd = criterioFiscalCrd.Consulta(avaliacao.NroIntCritFiscCrd)
                        avaliacaoCriterioED.CrdTipoDestinoCriterioLista = crdTipoDestinoCriterio.Lista(avaliacao.NroIntCritFiscCrd)

                        lstSubAssocCrit = avaliacaoRN.ListaAvaliacaoSubCriterio(itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado, "nroIntCritFiscCrd", avaliacao.NroIntCritFiscCrd)
                        If lstSubAssocCrit.Count > 0 Then
                            For Each subAssocCrit In lstSubAssocCrit
                                subAssocCrit = avaliacaoRN.ListaSubCrit(subAssocCrit)
                            Next
                        End If
                        avaliacaoCriterioED.SubCritAssocCritLista = lstSubAssocCrit

                        criterioAddAvaliacao = True
                    End If


                    If Not IsNothing(avaliacao.NroIntCritFiscFpt) And Not avaliacao.NroIntCritFiscFpt.Equals(0) Then
                        avaliacaoCriterioED.CriterioFiscFpt = criterioFiscalFpt.Consulta(avaliacao.NroIntCritFiscFpt)
                        avaliacaoCriterioED.FptTipoDestinoCriterioLista = fptTipoDestinoCriterio.Lista(avaliacao.NroIntCritFiscFpt)


                        lstSubAssocCrit = avaliacaoRN.ListaAvaliacaoSubCriterio(itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado, "nroIntCritFiscFpt", avaliacao.NroIntCritFiscFpt)
                        If lstSubAssocCrit.Count > 0 Then
                            For Each subAssocCrit In lstSubAssocCrit
                                subAssocCrit = avaliacaoRN.ListaSubCrit(subAssocCrit)
                            Next
                        End If
                        avaliacaoCriterioED.SubCritAssocCritLista = lstSubAssocCrit

                        criterioAddAvaliacao = True
                    End If

                    ' Evaluations that matched none of the four criteria are dropped here.
                    If criterioAddAvaliacao = True Then
                        itemAvaliacaoCriteriosED.AvaliacaoCriterio.Add(avaliacaoCriterioED)
                    End If
                Next

                ' Only items with at least one kept evaluation are added, and their evaluations
                ' are first ordered with SimpleComparer.
                If itemAvaliacaoCriteriosED.AvaliacaoCriterio.Count > 0 Then
                    itemAvaliacaoCriteriosED.AvaliacaoCriterio.Sort(New SimpleComparer)

                    lstItemAvaliacaoCriteriosED.Add(itemAvaliacaoCriteriosED)
                End If

            Next

        Catch ex As Exception
            Throw ex
        End Try

        Return lstItemAvaliacaoCriteriosED

    End Function

    ''' <summary>
    ''' Builds the criteria view for a single item. Unlike BuscaProcessoAvaliacaoCriterios, it keeps
    ''' every evaluation, loads at most one criterion per evaluation and also collects destinations.
    ''' Unless an exception is thrown, the returned list holds exactly one ItemAvaliacaoCriteriosED.
    ''' </summary>
    Public Function BuscaAvaliacaoCriterios(ByVal nroIntItemFiscaliz As Int64, ByVal nroIntFiscalizacao As Int64) As List(Of ItemAvaliacaoCriteriosED)
        Dim itemFiscalizadoRN As New ItemFiscalizadoRN
        Dim criterioFiscalCreden As New CriterioFiscCredenRN
        Dim criterioFiscalVei As New CafCriterioFiscalizacaoVeiRN
        Dim criterioFiscalHab As New CafCriterioFiscalizacaoHabRN
        Dim criterioFiscalCrd As New CafCriterioFiscalizacaoCrdRN
        Dim criterioFiscalDenun As New CriterioFiscDenunRN
        Dim destinoED As New DestinoED
        Dim destinosRN As New DestinoRN
        Dim criterioFiscalFpt As New CriterioFiscFptRN
        Dim criterioFiscalCdv As New CriterioFiscCdvRN
        Dim itemFiscaliz As New ItemFiscalizadoED
        Dim lstItemFiscaliz As New List(Of ItemFiscalizadoED)
        Dim avaliacaoRN As New AvaliacaoRN
        Dim lstAvaliacaoED As New List(Of AvaliacaoED)
        Dim tipoDestinoCritCreden As New TipoDestinoCritCredenRN
        Dim veiTipoDestinoCriterio As New VeiTipoDestinoCriterioRN
        Dim hab As New HabTipoDestinoCriterioRN
        Dim crd As New CrdTipoDestinoCriterioRN
        Dim fpt As New TipoDestinoCritFptRN
        Dim cdv As New TipoDestinoCritCdvRN
        Dim denun As New TipoDestinoCritDenunciaRN
        Dim itemAvaliacaoCriteriosED As New ItemAvaliacaoCriteriosED
        Dim lstItemAvaliacaoCriteriosED As New List(Of ItemAvaliacaoCriteriosED)
        Dim criteriosDestinos As New ArrayList()


        Try
            itemAvaliacaoCriteriosED = New ItemAvaliacaoCriteriosED
            itemAvaliacaoCriteriosED.NroIntFiscalizacao = nroIntFiscalizacao
            itemAvaliacaoCriteriosED.ItemFiscalizado = New ItemFiscalizadoED


            ' Replaces the ItemFiscalizadoED created just above with the one loaded from the data
            ' layer; the evaluations below are then looked up by that loaded item's number.
            itemAvaliacaoCriteriosED.ItemFiscalizado = itemFiscalizadoRN.Consulta(nroIntItemFiscaliz)

            itemAvaliacaoCriteriosED.AvaliacaoCriterio = New ArrayList
            itemAvaliacaoCriteriosED.DestinoLista = New List(Of DestinoED)
            lstAvaliacaoED = avaliacaoRN.ListaAvaliacao(itemAvaliacaoCriteriosED.ItemFiscalizado.NroItemFiscalizado)
            For Each avaliacao As AvaliacaoED In lstAvaliacaoED

                Dim avaliacaoCriterioED As New AvaliacaoCriterioED
                avaliacaoCriterioED.Avaliacao = avaliacao


                ' The ElseIf chain sets a fixed priority: Creden, vehicle, Hab, Crd, Denun, Fpt,
                ' Cdv. Only the first id that is set and non-zero is loaded. Example: an
                ' evaluation with both a Hab and an Fpt id gets only the Hab criterion and its
                ' destination types.
                If Not IsNothing(avaliacao.NroIntCritFiscCreden) And Not avaliacao.NroIntCritFiscCreden.Equals(0) Then

                    Dim criterioFiscalCredenED As New CriterioFiscCredenED
                    avaliacaoCriterioED.CriterioFiscCreden = criterioFiscalCreden.Consulta(avaliacao.NroIntCritFiscCreden)
                    avaliacaoCriterioED.TipoDestinoCritCredenLista = tipoDestinoCritCreden.Lista(avaliacao.NroIntCritFiscCreden)


                ElseIf Not IsNothing(avaliacao.NroIntCritVei) And Not avaliacao.NroIntCritVei.Equals(0) Then

                    Dim criterioFiscalizacaoVeiED As New criterioFiscalizacaoVeiED
                    avaliacaoCriterioED.CriterioFiscVei = criterioFiscalVei.Consulta(avaliacao.NroIntCritVei)
                    avaliacaoCriterioED.VeiTipoDestinoCriterioLista = veiTipoDestinoCriterio.Lista(avaliacao.NroIntCritVei)


                ElseIf Not IsNothing(avaliacao.NroIntCritFiscHab) And Not avaliacao.NroIntCritFiscHab.Equals(0) Then

                    Dim CriterioFiscHabED As New criterioFiscalizacaoHabED
                    avaliacaoCriterioED.CriterioFiscHab = criterioFiscalHab.Consulta(avaliacao.NroIntCritFiscHab)
                    avaliacaoCriterioED.HabTipoDestinoCriterioLista = hab.Lista(avaliacao.NroIntCritFiscHab)

                ElseIf Not IsNothing(avaliacao.NroIntCritFiscCrd) And Not avaliacao.NroIntCritFiscCrd.Equals(0) Then


                    Dim criterioFiscalizacaoCrdED As New CriterioFiscalizacaoCrdED
                    avaliacaoCriterioED.CriterioFiscCrd = criterioFiscalCrd.Consulta(avaliacao.NroIntCritFiscCrd)
                    avaliacaoCriterioED.CrdTipoDestinoCriterioLista = crd.Lista(avaliacao.NroIntCritFiscCrd)

                ElseIf Not IsNothing(avaliacao.NroIntCritFiscDenun) And Not avaliacao.NroIntCritFiscDenun.Equals(0) Then


                    Dim criterioFiscalizacaoDenunED As New CriterioFiscDenunED


                    avaliacaoCriterioED.CriterioFiscDenun = criterioFiscalDenun.Consulta(avaliacao.NroIntCritFiscDenun)
                    avaliacaoCriterioED.TipoDestinoCriterioDenunciaLista = denun.Lista(avaliacao.NroIntCritFiscDenun)

                ElseIf Not IsNothing(avaliacao.NroIntCritFiscFpt) And Not avaliacao.NroIntCritFiscFpt.Equals(0) Then

                    Dim criterioFiscalizacaoFptED As New CriterioFiscFptED
                    avaliacaoCriterioED.CriterioFiscFpt = criterioFiscalFpt.Consulta(avaliacao.NroIntCritFiscFpt)
                    avaliacaoCriterioED.FptTipoDestinoCriterioLista = fpt.Lista(avaliacao.NroIntCritFiscFpt)


                ElseIf Not IsNothing(avaliacao.NroIntCritFiscCdv) And Not avaliacao.NroIntCritFiscCdv.Equals(0) Then

                    Dim criterioFiscalizacaoCdvED As New CriterioFiscCdvED

                    avaliacaoCriterioED.CriterioFiscCdv = criterioFiscalCdv.Consulta(avaliacao.NroIntCritFiscCdv)
                    avaliacaoCriterioED.CdvTipoDestinoCriterioLista = cdv.Lista(avaliacao.NroIntCritFiscCdv)

                End If

                ' The destinations of every evaluation are appended to the item's single
                ' DestinoLista, so the list joins all evaluations in iteration order and keeps any
                ' repeats.
                For Each destino As DestinoED In destinosRN.Lista(avaliacaoCriterioED.Avaliacao.NroIntAvaliacao)
                    destinoED = destino
                    itemAvaliacaoCriteriosED.DestinoLista.Add(destinoED)
                Next

                ' Added even when no criterion branch matched, in which case only Avaliacao is
                ' set.
                itemAvaliacaoCriteriosED.AvaliacaoCriterio.Add(avaliacaoCriterioED)

            Next

            ' Sorted once after all evaluations are added; this does not reorder DestinoLista.
            itemAvaliacaoCriteriosED.AvaliacaoCriterio.Sort(New SimpleComparer)
            lstItemAvaliacaoCriteriosED.Add(itemAvaliacaoCriteriosED)

        Catch ex As Exception
            Throw ex
        End Try

        Return lstItemAvaliacaoCriteriosED
    End Function

    ''' <summary>
    ''' Forwards to ItemFiscalizadoBD.ListaApresentacaoGuiaOFF for the group and returns its list;
    ''' errors are rethrown.
    ''' </summary>
    Public Function ListaApresentacaoGuiaOFF(ByVal nroIntGrupoFiscalizado As Int64) As List(Of ItemFiscalizadoED)
        Dim itemFiscalizaBD As New ItemFiscalizadoBD
        Dim lstItemFiscalizadoED As New List(Of ItemFiscalizadoED)
        Try
            lstItemFiscalizadoED = itemFiscalizaBD.ListaApresentacaoGuiaOFF(nroIntGrupoFiscalizado)
        Catch ex As Exception
            Throw ex
        End Try
        Return lstItemFiscalizadoED
    End Function


End Class
