' Copies one fiscalization from the online web services into the offline database, either as a
' first load or as a reload of a record that already exists offline. PopulaOFF is the entry point:
' it opens a transaction on goTrataBD, checks whether the fiscalization already exists, and calls
' ProcessaCargaOffLine for a new record or ProcessaReCargaOffLine for an existing one whose
' situation code allows it. Both workers fetch the fiscalization and the accredited party's data
' from the services, then write table after table through CargaOffLineBD. A False result from any
' write becomes an exception, so PopulaOFF rolls the whole transaction back. After a successful
' commit, subAtualizaTabelasGDD refreshes a fixed set of auxiliary tables and the caller's counter
' of transmitted fiscalizations goes up by one.
Imports PRD1LibC

''' <summary>
''' Holds no fields. Each method creates its own business, database and service objects, and the
''' methods share state only through the global goTrataBD transaction and the goGeral helper.
''' </summary>
Public Class CargaOffLineRN

    '*************************************************************************************************
    '* FUNÇÃO: PopulaOFF ("Fiscalização") | Data: 05/04/2010
    '*-----------------------------------------------------------------------------------------------
    '* Objetivo: Carga dinâmica de uma fiscalização da ON-LINE para a OFF-LINE
    '*
    '* Parâmetros de entrada: Número interno da Fiscalização
    '* Parâmetros de saída: -----
    '*
    '* Observações: -----
    '*
    '*-----------------------------------------------------------------------------------------------
    '* VERSÃO ORIGINAL: AAAAMMDD - XXXX (Migração de Clipper)
    '* ALTERAÇÕES:      AAAAMMDD - AAAAA
    Public Function PopulaOFF(ByVal nroIntFiscalizacao As Integer, ByRef fiscTransmitidas As Integer) As Boolean
        ' Returns True whenever no exception escapes. That includes the case where an existing
        ' record is refused and rolled back, so only a change in fiscTransmitidas shows that a
        ' load was committed. Each commit adds exactly one to fiscTransmitidas, so a caller that
        ' passes the same variable for several fiscalizations gets a running total.
        Dim fiscalizacaoRN As New FiscalizacaoRN
        Dim existeFiscalizacao As Boolean = False
        ' Set once the commit has run, so the Catch does not roll back a closed transaction.
        Dim transacaoFechada As Boolean = False

        ' The whole sequence, from the existence check through the last table write, runs inside
        ' this Try so that any failure reaches the Catch and the rollback there.
        Try
            ' Local view of the stored fiscalization. It is replaced by ConsultaFiscalizacao below
            ' and is used only for the situation check and the text of the warning.
            Dim fiscalizacaoED As New FiscalizacaoED

            'Abre transação
            goTrataBD.ExecTrans(enDAOTransaction.BeginTrans)

            ' The answer picks the path: a reload through ProcessaReCargaOffLine when the record
            ' exists, a first load through ProcessaCargaOffLine when it does not.
            existeFiscalizacao = fiscalizacaoRN.VerificaExistencia(nroIntFiscalizacao)
            If existeFiscalizacao Then 'Se já existe	
                ' Reads the stored record so its situation code can decide whether a reload is
                ' allowed.
                fiscalizacaoED = fiscalizacaoRN.ConsultaFiscalizacao(nroIntFiscalizacao)

                'Se foi alterada para Efetivada verifica se foi colocado para Efetivar para Transmitir Novamente				        
                If fiscalizacaoED.CodGddSituacaoFiscaliz = 1 Then
                    ' Only situation code 1 leads to a reload. The reload keeps the credenciado
                    ' number already stored for this fiscalization instead of drawing a new one.
                    ProcessaReCargaOffLine(nroIntFiscalizacao)

                    'Fecha transação ON
                    goTrataBD.ExecTrans(enDAOTransaction.CommitTrans)

                    ' Set right after CommitTrans and before the counter and the table refresh. If
                    ' subAtualizaTabelasGDD then throws, the Catch skips the rollback of a
                    ' transaction that is already closed.
                    transacaoFechada = True
                    fiscTransmitidas += 1

                    ' Runs after the commit, so a failure here still reaches the caller, but the
                    ' load and the counter increment have already taken effect.
                    Call subAtualizaTabelasGDD()

                Else 'Se a situação não for efetivado, não fará a atualização, assim ele não as carrega novamente
                    ' Any other situation code keeps the offline data as it is. The user is warned
                    ' with the sequential code, plus " - " and the client code when that code is
                    ' not blank after trimming. The transaction is then rolled back with nothing
                    ' written, and the function still returns True.
                    goGeral.FunGen.Aviso("Fiscalização " & fiscalizacaoED.SeqCodFisc & " já foi alterada na base OFF-LINE e não pode ser atualizada." & _
                        IIf(Trim(fiscalizacaoED.CodClienteKgid200).Equals(""), "", " - " & fiscalizacaoED.CodClienteKgid200))
                    'Desfaz a transação
                    goTrataBD.ExecTrans(enDAOTransaction.RollbackTrans)
                End If
                'Se não existe	
            Else
                ' First load: every table is inserted from the service data, and fresh internal
                ' numbers are drawn for the credenciado, penalty and link rows.
                ProcessaCargaOffLine(nroIntFiscalizacao)

                'Fecha transação ON
                goTrataBD.ExecTrans(enDAOTransaction.CommitTrans)
                
                transacaoFechada = True
                fiscTransmitidas += 1
                ' The same ordering as in the reload branch: commit, mark closed, count, then
                ' refresh the auxiliary tables.
                Call subAtualizaTabelasGDD()

            End If
        Catch ex As Exception
            'Desfaz a transação
            If Not transacaoFechada Then
                goTrataBD.ExecTrans(enDAOTransaction.RollbackTrans)
            End If
            ' Rolls back every table written so far unless the commit already ran, then passes the
            ' error up. fiscTransmitidas is incremented only when the commit already ran.
            Throw ex
        End Try

        ' Reached both after a commit and after the refused-reload rollback in the other branch.
        Return True

    End Function

    '*************************************************************************************************
    '* FUNÇÃO: ProcessaCargaOffLine("Transmite Carga OFF-LINE para a tabela CaFFiscalizacao ") | Data: 05/04/2010
    '*-----------------------------------------------------------------------------------------------
    '* Objetivo:Popula as tabelas Transmite Carga OFF-LINE
    '*
    '* Parâmetros de entrada: Número Interno de Fiscalizacao
    '* Parâmetros de saída: -----
    '*
    '* Observações: -----
    '*
    '*-----------------------------------------------------------------------------------------------
    '* VERSÃO ORIGINAL: AAAAMMDD - XXXX (Migração de Clipper)
    '* ALTERAÇÕES:      AAAAMMDD - AAAAA
    Public Sub ProcessaCargaOffLine(ByVal nroIntFiscalizacao As Integer)
        ' Fetches the fiscalization and the accredited party's data, then writes the offline
        ' tables in a fixed order. Each CargaOffLineBD writer returns a Boolean, and False is
        ' turned into an exception that names the table. When called from PopulaOFF, all of this
        ' runs between BeginTrans and CommitTrans, so any failure undoes every table written
        ' before it.
        Dim cargaOffLineBD As New CargaOffLineBD
        ' Only one of these two carries data after the branch below. credenciadoWS is filled for
        ' parties that are not Geral.TPCreden.eDespachante, and credenciadoEDProf is filled for
        ' those that are. The other is set to Nothing before both are passed to the writers.
        Dim credenciadoWS As New PRCAFLIB.FiscalizacaoWS.credenciadoED
        Dim credenciadoEDProf As New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED

        Dim dadosCredenciadoRN As New DadosCredenciadoRN
        Dim fiscalizacaoED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

        ' Internal numbers drawn from the business classes below. nroIntDadosCredenciado is the
        ' one that links the credenciado row to its penalties and link rows.
        Dim nroIntDadosCredenciado As Integer
        Dim nroIntPenalidade As Integer
        Dim nroIntProfisVinculadoDesvinc As Integer
        Dim nroIntVeicVincDesvinc As Integer

        Dim penalidadeRN As New PenalidadeRN
        Dim profisVincDesvincRN As New ProfisVincDesvincRN
        Dim veicVincDesvincRN As New VeicVincDesvincRN
        ' A single client serves the permission-specific load and the credenciado query. The outer
        ' Finally closes it on every path, including the permission failure.
        Dim wsF As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))

        Try


            ' Session data is attached to the client before any service call is made on it.
            gSubSetaDadosSessao(wsF)

            ' In serializer-generated service types, the companion Specified flag must be True or
            ' the number is left out of the request.
            fiscalizacaoED.nroIntFiscalizacao = nroIntFiscalizacao
            fiscalizacaoED.nroIntFiscalizacaoSpecified = True

            ' COC is checked before COF, so a user holding both permissions gets the
            ' cargaOfflineCoordenador result. The returned object replaces the request and feeds
            ' every later step.
            If PossuiPerm("CAF", "FISCALIZACAO", "COC") Then
                fiscalizacaoED = wsF.cargaOfflineCoordenador(fiscalizacaoED)
            ElseIf PossuiPerm("CAF", "FISCALIZACAO", "COF") Then
                fiscalizacaoED = wsF.cargaOfflineFiscal(fiscalizacaoED)
            Else
                ' With neither permission the user is warned and an exception aborts the load.
                ' Nothing has been written by then, and PopulaOFF's Catch rolls back the open
                ' transaction.
                goGeral.FunGen.Aviso("Usuário não tem permissão para carga offline", Nothing)
                Throw New Exception("Usuário não tem permissão para carga offline")
            End If


            ' The party type decides which service supplies the accredited party's data.
            ' Geral.TPCreden.eDespachante goes to the CredenciadoProfissional service, and every
            ' other type goes to consultaDadosCredenciado on wsF.
            If fiscalizacaoED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                ' A second client with its own endpoint. The inner Finally closes it as soon as
                ' the lookup is done, independently of wsF.
                Dim proxy As New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind, GetEndpointAddress("CredenciadoProfissional"))
                Try
                    ' The proxy passes through an Object variable and is cast back, so the call
                    ' below uses whatever instance that variable holds after gSubSetaDadosSessao
                    ' returns.
                    Dim iProxy As Object = proxy
                    gSubSetaDadosSessao(iProxy)
                    proxy = CType(iProxy, PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient)

                    ' The lookup key is the document and its state, both taken from the
                    ' fiscalization the service just returned.
                    credenciadoEDProf.k205DocIdent = fiscalizacaoED.docIdentKgid205
                    credenciadoEDProf.k205UfDocIdent = fiscalizacaoED.ufDocIdentKgid205
                    credenciadoEDProf = proxy.consulta(credenciadoEDProf)
                Finally
                    FechaCliente(proxy)
                End Try

                ' Cleared so the writers receive exactly one source of party data.
                credenciadoWS = Nothing
            Else
                ' Queried with the full fiscalization object. credenciadoEDProf is cleared for the
                ' same reason credenciadoWS is cleared in the other branch.
                credenciadoWS = wsF.consultaDadosCredenciado(fiscalizacaoED)
                credenciadoEDProf = Nothing
            End If

            ' The region row is written first. The first writer that returns False stops the whole
            ' load, and no later table is touched.
            If Not cargaOffLineBD.PopulaBaseRegiao(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFREGIAO")
            End If

            'Tabela CafFiscalizacao
            If Not cargaOffLineBD.PopulaBaseFiscalizacao(fiscalizacaoED, credenciadoWS) Then
                ' The message carries the client code and the internal number so the failing
                ' fiscalization can be told apart in the exception passed up.
                Throw New Exception("Erro carga CAFFISCALIZACAO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafGrupoFiscalizado
            If Not cargaOffLineBD.PopulaBaseGrupoFiscalizado(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFGRUPOFISCALIZADO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafItemFiscalizado
            If Not cargaOffLineBD.PopulaBaseItemFiscalizado(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFITEMFISCALIZADO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafAvaliacao
            If Not cargaOffLineBD.PopulaBaseAvaliacao(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFAVALIACAO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafHistAvaliacao
            If Not cargaOffLineBD.PopulaBaseHistoricoAvaliacao(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFHISTAVALIACAO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafCritFiscCreden
            If Not cargaOffLineBD.PopulaBaseCritFiscCreden(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFCRITFISCCREDEN - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafTpDestinoCritCred
            If Not cargaOffLineBD.PopulaBaseTpDestinoCritCred(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFTPDESTINOCRITCRED - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela VeiCriterioFiscaliz
            If Not cargaOffLineBD.PopulaBaseVeiCriterioFiscaliz(fiscalizacaoED) Then
                ' The vehicle criterion writer runs before its destination writer, the same
                ' criterion-then-destination pairing used for the credenciado, FPT and CDV tables.
                Throw New Exception("Erro carga VEICRITERIOFISCALIZ - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela VeiTpDestinoCriterio
            If Not cargaOffLineBD.PopulaBaseVeiTpDestinoCriterio(fiscalizacaoED) Then
                Throw New Exception("Erro carga VEITPDESTINOCRITERIO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' Carga do fpt
            If Not cargaOffLineBD.PopulaBaseCriterioFiscFpt(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFCRITERIOFISCFPT - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' Carga do fpt
            If Not cargaOffLineBD.PopulaBaseTpDestinoFpt(fiscalizacaoED) Then
                ' The FPT and CDV criterion and destination tables are written as two pairs, each
                ' criterion followed by its destination.
                Throw New Exception("Erro carga CAFTPDESTINOFPT - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' Carga do cafcriterio CDV
            If Not cargaOffLineBD.PopulaBaseCriterioFiscCdv(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFCRITERIOFISCCDV - " &
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' Carga do CAFTPDESTINOCDV
            If Not cargaOffLineBD.PopulaBaseTpDestinoCdv(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFTPDESTINOCDV - " &
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafDadosCredenciado
            nroIntDadosCredenciado = dadosCredenciadoRN.ObtemProxNroInt
            ' The credenciado number is drawn just before this insert and is then passed to the
            ' four link writers and to PopulaBasePenalidade. This step must therefore stay ahead
            ' of them.
            If Not cargaOffLineBD.PopulaBaseDadosCredenciado(fiscalizacaoED, nroIntDadosCredenciado, _
                credenciadoWS, credenciadoEDProf) Then

                ' Unlike the other messages, this one also carries the credenciado number that was
                ' drawn, which helps when the insert fails on that number.
                Throw New Exception("Erro carga CAFDADOSCREDENCIADO - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao & " " & _
                    nroIntDadosCredenciado)
            End If


            'Tabela CafProfisVincDesvinc
            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Profissionais Vinculados
                nroIntProfisVinculadoDesvinc = profisVincDesvincRN.ObtemProxNroInt

                ' All four link blocks run only when tpCredenKgid213 is positive. With zero or a
                ' negative value, no professional or vehicle rows are written. Each block calls
                ' ObtemProxNroInt on its own, so linked and unlinked rows are written with
                ' separately drawn numbers.
                If Not cargaOffLineBD.PopulaBaseProfisVinculados(fiscalizacaoED, nroIntProfisVinculadoDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro carga CAFPROFISVINCDESVINC - " & _
                        "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If


            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Profissionais Desvinculados
                nroIntProfisVinculadoDesvinc = profisVincDesvincRN.ObtemProxNroInt

                ' Unlinked professionals are written with a number from a second ObtemProxNroInt
                ' call, not the one used for the linked ones just above.
                If Not cargaOffLineBD.PopulaBaseProfisDesvinculados(fiscalizacaoED, nroIntProfisVinculadoDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro carga CAFPROFISVINCDESVINC - " & _
                        "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If

            'Tabela CafVeicVincDesvinc
            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Veículos Desvinculados
                nroIntVeicVincDesvinc = veicVincDesvincRN.ObtemProxNroInt

                ' For vehicles, the unlinked ones are written before the linked ones, the reverse
                ' of the order used for professionals.
                If Not cargaOffLineBD.PopulaBaseVeicDesvinculado(fiscalizacaoED, nroIntVeicVincDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro carga CAFVEICVINCDESVINC - " & _
                        "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If

            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Veículos Vinculados
                nroIntVeicVincDesvinc = veicVincDesvincRN.ObtemProxNroInt

                ' Same positive-tpCredenKgid213 guard and separately drawn number as the unlinked
                ' vehicle block above.
                If Not cargaOffLineBD.PopulaBaseVeicVinculado(fiscalizacaoED, nroIntVeicVincDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro carga CAFVEICVINCDESVINC - " & _
                        "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If

            'Tabela CAFHISTORICOFISCALIZ
            If Not cargaOffLineBD.PopulaBaseHistoricoFiscaliz(fiscalizacaoED) Then
                ' The fiscalization history is written only after the credenciado and link rows.
                Throw New Exception("Erro carga CAFHISTORICOFISCALIZ - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If


            'Tabela CafPenalidade
            nroIntPenalidade = penalidadeRN.ObtemProxNroInt
            ' Penalty rows receive the credenciado number drawn earlier and a penalty number drawn
            ' just before this call.
            If Not cargaOffLineBD.PopulaBasePenalidade(fiscalizacaoED, nroIntDadosCredenciado, nroIntPenalidade, credenciadoWS) Then

                Throw New Exception("Erro carga CAFPENALIDADE - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If


            'Tabela CrdCriterioFiscaliz
            If Not cargaOffLineBD.PopulaBaseCrdCriterioFiscaliz(fiscalizacaoED) Then
                ' The Crd and Hab criterion tables each follow the criterion-then-destination
                ' order used above. Their messages include no label before the codes.
                Throw New Exception("Erro carga CRDCRITERIOFISCALIZ - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CrdTpDestinoCriterio
            If Not cargaOffLineBD.PopulaBaseCrdTpDestinoCriterio(fiscalizacaoED) Then
                Throw New Exception("Erro carga CRDTPDESTINOCRITERIO - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela HabCriterioFiscaliz
            If Not cargaOffLineBD.PopulaBaseHabCriterioFiscaliz(fiscalizacaoED) Then
                Throw New Exception("Erro carga HABCRITERIOFISCALIZ - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela HabTpDestinoCriterio
            If Not cargaOffLineBD.PopulaBaseHabTpDestinoCriterio(fiscalizacaoED) Then
                Throw New Exception("Erro carga HABTPDESTINOCRITERIO - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFCANCELFISC
            If Not cargaOffLineBD.PopulaBaseCancelamentoFiscalizacao(fiscalizacaoED) Then
                ' Cancellation, distribution, expedient, denunciation and routing data come last,
                ' so a failure here still rolls back everything written earlier.
                Throw New Exception("Erro carga CAFCANCELFISC - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFDISTRIBUICAOEXPED
            If Not cargaOffLineBD.PopulaBaseDistribuicaoExpediente(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFDISTRIBUICAOEXPED - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFEXPEDIENTE
            If Not cargaOffLineBD.PopulaBaseExpediente(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFEXPEDIENTE - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFFISCALIZEXPEDIEN
            If Not cargaOffLineBD.PopulaBaseFiscalizExpediente(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFFISCALIZEXPEDIEN - " & _
                    "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                    fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFTPDESTINODENUNCIA
            If Not cargaOffLineBD.PopulaBaseTpDestinoDenuncia(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFTPDESTINODENUNCIA - " & _
                    "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                    fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFCRITERIOFISCDENUN
            If Not cargaOffLineBD.PopulaBaseCriterioFiscDenuncia(fiscalizacaoED) Then
                ' Each of these writers receives only the fiscalization object, so all the data it
                ' writes must come from the service result fetched at the start.
                Throw New Exception("Erro carga CAFTCRITERIOFISCDENUN - " & _
                        "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                        fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFENCAMINHAMENTO
            If Not cargaOffLineBD.PopulaBaseEncaminhamento(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFENCAMINHAMENTO - " & _
                        "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                        fiscalizacaoED.nroIntFiscalizacao)
            End If


        Catch ex As Exception
            
            ' Rethrown so that PopulaOFF's Catch rolls back the transaction. The Finally still
            ' closes wsF first.
            Throw ex
        Finally
            ' Runs on success and on failure, so the service client never outlives this call.
            FechaCliente(wsF)
        End Try

    End Sub

    '*************************************************************************************************
    '* FUNÇÃO: ProcessaReCargaOffLine("Retransmite Carga OFF-LINE para a tabela CaFFiscalizacao ") | Data: 05/04/2010
    '*-----------------------------------------------------------------------------------------------
    '* Objetivo:Atualiza as tabelas da Carga OFF-LINE
    '*
    '* Parâmetros de entrada: Número Interno de Fiscalizacao
    '* Parâmetros de saída: -----
    '*
    '* Observações: -----
    '*
    '*-----------------------------------------------------------------------------------------------
    '* VERSÃO ORIGINAL: AAAAMMDD - XXXX (Migração de Clipper)
    '* ALTERAÇÕES:      AAAAMMDD - AAAAA
    Public Sub ProcessaReCargaOffLine(ByVal nroIntFiscalizacao As Integer)
        ' Rebuilds a fiscalization that already exists offline. The service fetch, the permission
        ' order and the party branch are the same as in ProcessaCargaOffLine. The credenciado
        ' number is looked up instead of drawn, the penalty, professional-link, vehicle-link and
        ' region rows are deleted first, and the tables are then written again in this method's
        ' own order.
        Dim cargaOffLineBD As New CargaOffLineBD
        Dim credenciadoWS As New PRCAFLIB.FiscalizacaoWS.credenciadoED
        Dim credenciadoEDProf As New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED

        Dim dadosCredenciadoRN As New DadosCredenciadoRN
        Dim fiscalizacaoED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
        Dim nroIntDadosCredenciado As Integer
        Dim nroIntPenalidade As Integer
        Dim nroIntProfisVinculadoDesvinc As Integer
        Dim nroIntVeicVincDesvinc As Integer

        Dim penalidadeRN As New PenalidadeRN
        Dim profisVincDesvincRN As New ProfisVincDesvincRN
        Dim veicVincDesvincRN As New VeicVincDesvincRN
        ' As in the first load, one client is used for all fiscalization calls and is closed in
        ' the Finally at the end.
        Dim wsF As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))

        Try

            ' Session data is attached to the client before the first service call.
            gSubSetaDadosSessao(wsF)

            ' The Specified flag must accompany the number or the serialized request omits it.
            fiscalizacaoED.nroIntFiscalizacao = nroIntFiscalizacao
            fiscalizacaoED.nroIntFiscalizacaoSpecified = True

            ' Coordinator permission wins over fiscal permission. With neither, the reload aborts
            ' before any deletion, and PopulaOFF rolls back.
            If PossuiPerm("CAF", "FISCALIZACAO", "COC") Then
                fiscalizacaoED = wsF.cargaOfflineCoordenador(fiscalizacaoED)
            ElseIf PossuiPerm("CAF", "FISCALIZACAO", "COF") Then
                fiscalizacaoED = wsF.cargaOfflineFiscal(fiscalizacaoED)
            Else
                goGeral.FunGen.Aviso("Usuário não tem permissão para carga offline", Nothing)
                Throw New Exception("Usuário não tem permissão para carga offline")
            End If

            ' Chooses the service that supplies the party data. Exactly one of credenciadoWS and
            ' credenciadoEDProf carries data afterwards.
            If fiscalizacaoED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                Dim proxy As New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind, GetEndpointAddress("CredenciadoProfissional"))
                Try
                    ' The proxy passes through an Object variable and is cast back, so the lookup
                    ' uses whatever instance gSubSetaDadosSessao leaves in that variable.
                    Dim iProxy As Object = proxy
                    gSubSetaDadosSessao(iProxy)
                    proxy = CType(iProxy, PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient)

                    credenciadoEDProf.k205DocIdent = fiscalizacaoED.docIdentKgid205
                    credenciadoEDProf.k205UfDocIdent = fiscalizacaoED.ufDocIdentKgid205
                    credenciadoEDProf = proxy.consulta(credenciadoEDProf)
                Finally
                    ' The professional-service client is closed here even if the lookup throws.
                    FechaCliente(proxy)
                End Try

                ' Cleared so PopulaBaseDadosCredenciado sees a single source of party data.
                credenciadoWS = Nothing
            Else
                ' Queried on the still-open wsF, and credenciadoEDProf is cleared in its place.
                credenciadoWS = wsF.consultaDadosCredenciado(fiscalizacaoED)
                credenciadoEDProf = Nothing
            End If


            'Busco o número interno do credenciado da base OFF-LINE para atualizar o mesmo registro
            nroIntDadosCredenciado = dadosCredenciadoRN.ConsultaCredenciadoExistente(fiscalizacaoED.nroIntFiscalizacao)

            'Tabela CAFPENALIDADE
            If Not cargaOffLineBD.ExcluiBasePenalidade(nroIntDadosCredenciado) Then
                ' The credenciado number comes from ConsultaCredenciadoExistente for this
                ' fiscalization, so that lookup must run before these deletions. The penalty,
                ' professional-link and vehicle-link deletions all use that number and clear the
                ' old rows before they are written again below.
                Throw New Exception("Erro atualizacao CAFPENALIDADE - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFPROFISVINCDESVINCULADO
            If Not cargaOffLineBD.ExcluiBaseProfisVincDesvinc(nroIntDadosCredenciado) Then
                Throw New Exception("Erro atualizacao CAFFISCALIZACAO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFVEICVINCDESVINCULAD
            If Not cargaOffLineBD.ExcluiBaseVeiculos(nroIntDadosCredenciado) Then
                Throw New Exception("Erro atualizacao CAFFISCALIZACAO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFREGIAO
            If Not cargaOffLineBD.ExcluiBaseRegiao(fiscalizacaoED.nroIntRegiao) Then
                ' The region row is deleted by its region number and written again right away from
                ' the freshly fetched data.
                Throw New Exception("Erro atualizacao CAFREGIAO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.nroIntRegiao & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFREGIAO
            If Not cargaOffLineBD.PopulaBaseRegiao(fiscalizacaoED) Then
                ' The message identifies the region, the fiscalization and the credenciado number.
                Throw New Exception("Erro carga CAFREGIAO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.nroIntRegiao & " " & _
                    fiscalizacaoED.nroIntFiscalizacao & " " & nroIntDadosCredenciado)
            End If

            'Tabela CAFDADOSCREDENCIADO
            If Not cargaOffLineBD.PopulaBaseDadosCredenciado(fiscalizacaoED, nroIntDadosCredenciado, credenciadoWS, credenciadoEDProf) Then
                ' Written with the existing number rather than a new one, so the credenciado keeps
                ' the number that the deletions above targeted. Here this step comes before
                ' CAFFISCALIZACAO, the reverse of the first load's order.
                Throw New Exception("Erro atualizacao CAFDADOSCREDENCIADO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & _
                    fiscalizacaoED.nroIntFiscalizacao & " " & nroIntDadosCredenciado)
            End If

            'Tabela CAFFISCALIZACAO
            If Not cargaOffLineBD.PopulaBaseFiscalizacao(fiscalizacaoED, credenciadoWS) Then
                ' Updates the main fiscalization table after the credenciado row. Any False result
                ' rolls back the deletions already made in this transaction.
                Throw New Exception("Erro atualizacao CAFFISCALIZACAO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFGRUPOFISCALIZADO()
            If Not cargaOffLineBD.PopulaBaseGrupoFiscalizado(fiscalizacaoED) Then
                Throw New Exception("Erro atualizacao CAFGRUPOFISCALIZADO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFITEMFISCALIZADO()
            If Not cargaOffLineBD.PopulaBaseItemFiscalizado(fiscalizacaoED) Then
                Throw New Exception("Erro atualizacao CAFITEMFISCALIZADO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFAVALIACAO()
            If Not cargaOffLineBD.PopulaBaseAvaliacao(fiscalizacaoED) Then
                ' The reload writes no CAFHISTAVALIACAO rows. After the evaluation table it goes
                ' straight to the credenciado criteria.
                Throw New Exception("Erro atualizacao CAFAVALIACAO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If


            'Tabela CafCritFiscCreden
            If Not cargaOffLineBD.PopulaBaseCritFiscCreden(fiscalizacaoED) Then
                Throw New Exception("Erro atualizacao CAFCRITFISCCREDEN - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafTpDestinoCritCred
            If Not cargaOffLineBD.PopulaBaseTpDestinoCritCred(fiscalizacaoED) Then
                Throw New Exception("Erro atualizacao CAFTPDESTINOCRITCRED - " & _
                     "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If


            'Tabela VeiCriterioFiscaliz
            If Not cargaOffLineBD.PopulaBaseVeiCriterioFiscaliz(fiscalizacaoED) Then
                Throw New Exception("Erro atualizacao VEICRITERIOFISCALIZ - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela VeiTpDestinoCriterio
            If Not cargaOffLineBD.PopulaBaseVeiTpDestinoCriterio(fiscalizacaoED) Then
                Throw New Exception("Erro atualizacao VEITPDESTINOCRITERIO - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' PopulaBaseCriterioFiscFpt
            If Not cargaOffLineBD.PopulaBaseCriterioFiscFpt(fiscalizacaoED) Then
                ' Both criterion tables (FPT, then CDV) are written before both destination
                ' tables, which differs from the first load's paired order.
                Throw New Exception("Erro carga CAFCRITERIOFISCFPT - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' Carga do cafcriterio CDV
            If Not cargaOffLineBD.PopulaBaseCriterioFiscCdv(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFCRITERIOFISCCDV - " &
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFTPDESTINOFPT
            If Not cargaOffLineBD.PopulaBaseTpDestinoFpt(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFTPDESTINOFPT - " & _
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            ' Carga do CAFTPDESTINOCDV
            If Not cargaOffLineBD.PopulaBaseTpDestinoCdv(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFTPDESTINOCDV - " &
                    "Fiscalizacao: " & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Reenviando para nova carga(conserta penalidades)
            nroIntPenalidade = penalidadeRN.ObtemProxNroInt
            ' A fresh penalty number is drawn, while the credenciado number stays the stored one.
            ' The penalties deleted above are therefore replaced by rows with new penalty numbers
            ' under the same credenciado.
            If Not cargaOffLineBD.PopulaBasePenalidade(fiscalizacaoED, nroIntDadosCredenciado, nroIntPenalidade, credenciadoWS) Then
                Throw New Exception("Erro atualizacao CAFPENALIDADE - " & _
                    "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafProfisVincDesvinc
            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Profissionais Vinculados
                nroIntProfisVinculadoDesvinc = profisVincDesvincRN.ObtemProxNroInt

                ' The link blocks are guarded as in the first load: they are skipped entirely
                ' unless tpCredenKgid213 is positive. In that case, the links deleted above are
                ' not written again.
                If Not cargaOffLineBD.PopulaBaseProfisVinculados(fiscalizacaoED, nroIntProfisVinculadoDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro atualizacao CAFPROFISVINCDESVINC - " & _
                     "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & _
                     fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If

            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Profissionais Desvinculados
                nroIntProfisVinculadoDesvinc = profisVincDesvincRN.ObtemProxNroInt

                ' The unlinked professionals get their own ObtemProxNroInt call, separate from the
                ' linked ones.
                If Not cargaOffLineBD.PopulaBaseProfisDesvinculados(fiscalizacaoED, nroIntProfisVinculadoDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro atualizacao CAFPROFISVINCDESVINC - " & _
                     "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & _
                     fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If

            'Tabela CafVeicVincDesvinc
            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Veículos Desvinculados
                nroIntVeicVincDesvinc = veicVincDesvincRN.ObtemProxNroInt

                ' Vehicles again go unlinked first, then linked, each with its own drawn number
                ' and the stored credenciado number.
                If Not cargaOffLineBD.PopulaBaseVeicDesvinculado(fiscalizacaoED, nroIntVeicVincDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro atualizacao CAFVEICVINCDESVINC - " & _
                     "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & _
                     fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If


            If fiscalizacaoED.tpCredenKgid213 > 0 Then
                'Veículos Vinculados
                nroIntVeicVincDesvinc = veicVincDesvincRN.ObtemProxNroInt

                ' Last of the four link writers. All four reuse the same stored credenciado
                ' number.
                If Not cargaOffLineBD.PopulaBaseVeicVinculado(fiscalizacaoED, nroIntVeicVincDesvinc, credenciadoWS, nroIntDadosCredenciado) Then
                    Throw New Exception("Erro atualizacao CAFVEICVINCDESVINC - " & _
                     "Fiscalizacao:" & fiscalizacaoED.codClienteKgid200 & " " & _
                     fiscalizacaoED.nroIntFiscalizacao)
                End If
            End If

            'CafHistoricoFiscaliz
            If Not cargaOffLineBD.PopulaBaseHistoricoFiscaliz(fiscalizacaoED) Then
                ' The fiscalization history is written again after the link rows.
                Throw New Exception("Erro atualizacao CAFHISTORICOFISCALIZ - " & _
                   "Credenciado:" & fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.codClienteKgid200)
            End If

            'Tabela CrdCriterioFiscaliz
            If Not cargaOffLineBD.PopulaBaseCrdCriterioFiscaliz(fiscalizacaoED) Then
                ' From here on, the order and the writers match the tail of the first load.
                Throw New Exception("Erro carga CRDCRITERIOFISCALIZ - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CrdTpDestinoCriterio
            If Not cargaOffLineBD.PopulaBaseCrdTpDestinoCriterio(fiscalizacaoED) Then
                Throw New Exception("Erro carga CRDTPDESTINOCRITERIO - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela HabCriterioFiscaliz
            If Not cargaOffLineBD.PopulaBaseHabCriterioFiscaliz(fiscalizacaoED) Then
                Throw New Exception("Erro carga HABCRITERIOFISCALIZ - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela HabTpDestinoCriterio
            If Not cargaOffLineBD.PopulaBaseHabTpDestinoCriterio(fiscalizacaoED) Then
                Throw New Exception("Erro carga HABTPDESTINOCRITERIO - " & _
                    fiscalizacaoED.codClienteKgid200 & " " & fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafCancelFisc
            If Not cargaOffLineBD.PopulaBaseCancelamentoFiscalizacao(fiscalizacaoED) Then
                ' Cancellation, distribution and expedient data follow the criteria tables, as in
                ' the first load.
                Throw New Exception("Erro carga CAFCANCELFISC - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CafDistribuicaoExped
            If Not cargaOffLineBD.PopulaBaseDistribuicaoExpediente(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFDISTRIBUICAOEXPED - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFEXPEDIENTE
            If Not cargaOffLineBD.PopulaBaseExpediente(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFEXPEDIENTE - " & _
                   "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                   fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFFISCALIZEXPEDIEN
            If Not cargaOffLineBD.PopulaBaseFiscalizExpediente(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFFISCALIZEXPEDIEN - " & _
                    "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                    fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFTPDESTINODENUNCIA
            If Not cargaOffLineBD.PopulaBaseTpDestinoDenuncia(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFTPDESTINODENUNCIA - " & _
                    "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                    fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFCRITERIOFISCDENUN
            If Not cargaOffLineBD.PopulaBaseCriterioFiscDenuncia(fiscalizacaoED) Then
                ' A False result here still undoes the earlier deletions, because the whole reload
                ' shares PopulaOFF's transaction.
                Throw New Exception("Erro carga CAFTCRITERIOFISCDENUN - " & _
                        "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                        fiscalizacaoED.nroIntFiscalizacao)
            End If

            'Tabela CAFENCAMINHAMENTO
            If Not cargaOffLineBD.PopulaBaseEncaminhamento(fiscalizacaoED) Then
                Throw New Exception("Erro carga CAFENCAMINHAMENTO - " & _
                        "Credenciado: " & fiscalizacaoED.codClienteKgid200 & " " & _
                        fiscalizacaoED.nroIntFiscalizacao)
            End If

        Catch ex As Exception
            ' Passed up so PopulaOFF rolls back both the deletions and the partial rewrites.
            Throw ex
        Finally
            ' Closes the fiscalization client on every path.
            FechaCliente(wsF)
        End Try

    End Sub

    ''' <summary>
    ''' Called only from PopulaOFF, after CommitTrans, once per committed load. It refreshes fifteen
    ''' fixed tables in the listed order, each with the same -1 and True arguments. The first
    ''' refresh that throws stops the remaining ones.
    ''' </summary>
    Private Sub subAtualizaTabelasGDD()

        Try
            ' These refreshes run outside the committed transaction, so a failure here cannot undo
            ' the load.
            goTrataBD.AtualizaUmaTabela("CAFFISCAL", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFEQUIPE", -1, True)

            goTrataBD.AtualizaUmaTabela("CAFEQUIPEFISCAL", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFMOTCANCELFISC", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFMUNICIPIOCOMPART", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFMUNICIPIOREGEQUIP", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFREGIONAL", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFREGIONALEQUIPE", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFTIPODENUNCIA", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFFISCALIZACAOPDF", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFDESTINO", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFMIDIA", -1, True)
            ' CAFHISTORICOFISCALIZ, which the load itself writes through
            ' PopulaBaseHistoricoFiscaliz, is also refreshed here.
            goTrataBD.AtualizaUmaTabela("CAFHISTORICOFISCALIZ", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFPARAMETRO", -1, True)
            goTrataBD.AtualizaUmaTabela("CAFOBSENCAMINHAMENTO", -1, True)

        Catch ex As Exception
            ' Propagates to PopulaOFF, where transacaoFechada is already True, so no rollback is
            ' attempted and the error reaches the caller.
            Throw ex
        End Try

    End Sub

End Class
