' Holds module-wide shared state for the application and the routines that reset or refresh its
' local off-line database. The general object goGeral must be assigned before most members run,
' because the permission, database, address and folder-cleanup helpers all read it.
' ExecutaLimpezaOffLine asks the user for confirmation and then calls
' ExecutaLimpezaOffLineSemConfirmacao. That function empties the local tables named in its body
' inside one OleDb transaction and deletes the local PDF and media folders only after the commit.
' subAtualizaTiposDestino reloads the destination types for each criterion kind from the web
' services into the local tables, also inside one transaction. The remaining members forward
' session, endpoint, login and permission calls to the shared libraries, or resize an image into a
' stream.
Imports PRD1LibC
Imports PRD1LibNET
Imports PRCAFLIB
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Module Modulo
#Region "Propriedades"
    ''' <summary>
    ''' Stays Nothing until goEndereco is first read, which creates it.
    ''' </summary>
    Private moEndereco As PRD1LibNET.CEndereco
    ''' <summary>
    ''' Backing field for goGeral and Nothing until a caller assigns it. CEndereco and PossuiPerm
    ''' read it directly, so it must be set before either is called.
    ''' </summary>
    Private moGeral As PRD1LibNET.CGeralPRA
    ''' <summary>
    ''' Created once when the module is initialised and never replaced, so every read of goPaths
    ''' returns this same instance.
    ''' </summary>
    Private moPaths As New PRD1LibNET.CFunGen.CPaths

    ''' <summary>
    ''' Shared general object used by the cleanup, permission, database and warning helpers below.
    ''' It has to be set before any of them run, or they fail with a null reference.
    ''' </summary>
    Public Property goGeral As PRD1LibNET.CGeralPRA
        Get
            Return moGeral
        End Get
        Set(ByVal value As PRD1LibNET.CGeralPRA)
            moGeral = value
        End Set
    End Property

    Public ReadOnly Property goPaths() As PRD1LibNET.CFunGen.CPaths
        Get
            Return moPaths
        End Get
    End Property

    ''' <summary>
    ''' Lazy creation: the first read builds the instance, and every later read returns that same
    ''' object.
    ''' </summary>
    Public ReadOnly Property goEndereco As PRD1LibNET.CEndereco
        Get
            If moEndereco Is Nothing Then
                moEndereco = New PRD1LibNET.CEndereco
            End If

            Return moEndereco
        End Get
    End Property
#End Region

#Region "Métodos"

    ''' <summary>
    ''' Returns True when the user confirms, whether or not the cleanup itself succeeded; the
    ''' success message appears only when the inner call returns True. On Cancel the function
    ''' reaches its end without a Return and yields the default False. An exception caught here is
    ''' reported and also yields False. The prompt sits outside the Try, so an error while showing
    ''' it is not caught here.
    ''' </summary>
    Public Function ExecutaLimpezaOffLine() As Boolean
        Dim dRet As DialogResult = MsgBox("Você deseja excluir os registros da base off-line?", MsgBoxStyle.OkCancel)

        Try

            ' MsgBox returns a MsgBoxResult, and the comparison with DialogResult.OK holds because
            ' both enums give OK the same underlying value.
            If dRet = DialogResult.OK Then
                ' The inner function reports its own errors and returns False, so on failure the
                ' user sees that error and no success message.
                If ExecutaLimpezaOffLineSemConfirmacao() = True Then
                    MsgBox("Base local limpa com sucesso!")
                End If

                Return True
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Function

    ''' <summary>
    ''' Empties each local table through its business object, all on one connection and one
    ''' transaction, so the cleanup either completes as a whole or is rolled back. Every LimpaBase
    ''' call receives the same connection and transaction and returns False on failure. That False
    ''' is turned into an exception naming the table, which jumps to the Catch, rolls back and
    ''' returns False. The folder deletions run only after the commit, so a rolled-back cleanup
    ''' leaves the PDF and media files in place.
    ''' </summary>
    Public Function ExecutaLimpezaOffLineSemConfirmacao() As Boolean
        ' Created outside the Try so the Catch can close it; closing a connection that never
        ' opened does nothing.
        Dim oConexao As New OleDbConnection
        Dim oComando As New OleDbCommand
        ' Starts as Nothing so the Catch can tell whether a transaction was begun before the
        ' failure.
        Dim oTransacao As OleDbTransaction = Nothing

        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oGrupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim oItemFiscalizadoRN As New ItemFiscalizadoRN
        Dim oAvaliacaoRN As New AvaliacaoRN
        Dim oCriterioFiscCredenRN As New CriterioFiscCredenRN
        Dim oTipoDestinoCritCredenRN As New TipoDestinoCritCredenRN
        Dim oCriterioFiscalizacaoRN As New CafCriterioFiscalizacaoVeiRN
        Dim oTipoDestinoVeiCriterioRN As New VeiTipoDestinoCriterioRN
        Dim oDadosCredenciadoRN As New DadosCredenciadoRN
        Dim oRegiaoRN As New RegiaoRN
        Dim oProfisVincDesvincRN As New ProfisVincDesvincRN
        Dim oVeiVincDesvincRN As New VeicVincDesvincRN
        Dim oHistoricoFiscRN As New HistoricoFiscalizacaoRN
        Dim oHistoricoAvalRN As New HistoricoAvaliacaoRN
        Dim oPenalidadeRN As New PenalidadeRN
        Dim oCancelamentoRN As New CancelamentoFiscalizacaoRN
        Dim oFiscPdfRN As New FiscalizacaoPdfRN
        Dim oMidiaRN As New MidiaRN
        Dim oDestinoRN As New DestinoRN
        Dim oCafCriterioFiscalizacaoHabRN As New CafCriterioFiscalizacaoHabRN
        Dim oHabTipoDestinoCriterioRN As New HabTipoDestinoCriterioRN
        Dim oCrdTipoDestinoCriterioRN As New CrdTipoDestinoCriterioRN
        Dim oCafCriterioFiscalizacaoCrdRN As New CafCriterioFiscalizacaoCrdRN

        Dim oDistribuicaoExpedienteRN As New DistribuicaoExpedienteRN
        Dim oFisExpRN As New FiscalizacaoExpedienteRN
        Dim oExpedienteRN As New ExpedienteRN

        Dim oTipoDestinoCritDenunciaRN As New TipoDestinoCritDenunciaRN
        Dim oCafCriterioFiscDenunRN As New CriterioFiscDenunRN

        Dim oCafCriterioFiscFptRN As New CriterioFiscFptRN
        Dim oTipoDestinoCritFptRN As New TipoDestinoCritFptRN
        Dim oCriterioFiscCdvRN As New CriterioFiscCdvRN
        Dim oTipoDestinoCritCdvRN As New TipoDestinoCritCdvRN

        Dim oEncaminhamentoRN As New EncaminhamentoRN

        Try
            Dim bRetorno As Boolean

            ' If the connection string or Open fails, no transaction exists yet and the Catch
            ' skips the rollback.
            oConexao.ConnectionString = GetStringConexao()
            oConexao.Open()
            oComando.Connection = oConexao
            oTransacao = oConexao.BeginTransaction

            oComando.Transaction = oTransacao


            ' The deletions run in the order written. The first one that reports False stops the
            ' sequence, and the tables already emptied are restored by the rollback.
            bRetorno = oFiscalizacaoRN.LimpaBaseFiscalizacao(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFFISCALIZAÇÃO")
            End If

            bRetorno = oGrupoFiscalizadoRN.LimpaBaseGrupoFiscalizado(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFGRUPOFISCALIZADO")
            End If


            bRetorno = oItemFiscalizadoRN.LimpaBaseItemFiscalizado(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFITEMFISCALIZADO")
            End If


            bRetorno = oAvaliacaoRN.LimpaBaseAvaliacao(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFAVALIACAO")
            End If


            bRetorno = oCriterioFiscCredenRN.LimpaBaseCriterioFiscCreden(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFCRITFISCCREDEN")
            End If


            bRetorno = oTipoDestinoCritCredenRN.LimpaBaseTipoDestinoCritCreden(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFTPDESTINOCRITCRED")
            End If


            bRetorno = oCriterioFiscalizacaoRN.LimpaBaseVeiCriterioFiscaliz(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de VEICRITERIOFISCALIZ")
            End If

            bRetorno = oTipoDestinoVeiCriterioRN.LimpaBaseVeiTipoDestinoCriterio(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de VEITPDESTINOCRITERIO")
            End If


            bRetorno = oCafCriterioFiscFptRN.LimpaBaseCriterioFiscFpt(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFCRITERIOFISCFPT")
            End If


            bRetorno = oTipoDestinoCritFptRN.LimpaBaseTipoDestinoCritFpt(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFTPDESTINOFPT")
            End If

            bRetorno = oCriterioFiscCdvRN.LimpaBaseCriterioFiscCdv(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFCRITERIOFISCCDV")
            End If

            bRetorno = oTipoDestinoCritCdvRN.LimpaBaseTipoDestinoCritCdv(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFTPDESTINOCDV")
            End If


            bRetorno = oDadosCredenciadoRN.LimpaBaseDadosCredenciado(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFDADOSCREDENCIADO")
            End If


            bRetorno = oRegiaoRN.LimpaBaseRegiao(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFREGIAO")
            End If


            bRetorno = oProfisVincDesvincRN.LimpaBaseProfisVincDesvinc(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFPROFISVINCDESVINC")
            End If

            bRetorno = oVeiVincDesvincRN.LimpaBaseVeiVincDesvinc(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFVEICVINCDESVINC")
            End If


            bRetorno = oHistoricoFiscRN.LimpaBaseHistoricoFiscalizacao(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFHISTORICOFISCALIZ")
            End If


            bRetorno = oHistoricoAvalRN.LimpaBaseHistoricoAvaliacao(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFHISTAVALIACAO")
            End If


            bRetorno = oPenalidadeRN.LimpaBasePenalidade(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFPENALIDADE")
            End If


            bRetorno = oCancelamentoRN.LimpaBaseCancelamentoFiscalizacao(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFCANCELFISCALIZ")
            End If


            bRetorno = oFiscPdfRN.LimpaBaseFiscalizacaoPdf(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFFISCALIZACAOPDF")
            End If

            bRetorno = oMidiaRN.LimpaBaseMidia(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFMIDIA")
            End If


            bRetorno = oDestinoRN.LimpaBaseDestino(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFDESTINO")
            End If

            ' ******************************************************************************************************************* 
            ' Habilitação
            bRetorno = oCafCriterioFiscalizacaoHabRN.LimpaBaseHabCriterioFiscaliz(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de HABCRITERIOFISCALIZ")
            End If

            bRetorno = oHabTipoDestinoCriterioRN.LimpaBaseHabTpDestinoCriterio(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de HABTPDESTINOCRITERIO")
            End If

            ' Crédito
            bRetorno = oCafCriterioFiscalizacaoCrdRN.LimpaBaseCrdCriterioFiscaliz(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CRDCRITERIOFISCALIZ")
            End If

            bRetorno = oCrdTipoDestinoCriterioRN.LimpaBaseCrdTipoDestinoCriterio(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CRDTPDESTINOCRITERIO")
            End If
            ' ******************************************************************************************************************* 

            bRetorno = oDistribuicaoExpedienteRN.LimpaBaseDistribuicaoExpediente(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFDISTRIBUICAOEXPED")
            End If

            bRetorno = oFisExpRN.LimpaBaseFiscalizacaoExpediente(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFFISCALIZEXPEDIEN")
            End If

            bRetorno = oExpedienteRN.LimpaBaseExpediente(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFEXPEDIENTE")
            End If

            ' ******************************************************************************************************************* 
            ' Denúncia
            bRetorno = oTipoDestinoCritDenunciaRN.LimpaBaseTipoDestinoCritDenuncia(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFTPDESTINODENUNCIA")
            End If

            bRetorno = oCafCriterioFiscDenunRN.LimpaBaseCriterioFiscDenuncia(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFCRITERIOFISCDENUN")
            End If
            ' ******************************************************************************************************************* 

            bRetorno = oEncaminhamentoRN.LimpaBaseEncaminhamento(oConexao, oTransacao)
            If bRetorno = False Then
                Throw New Exception("Erro ao excluir dados de CAFENCAMINHAMENTO")
            End If

            ' Reached only after every deletion returned True; from here on the table changes are
            ' permanent, even if a folder cleanup below fails.
            oTransacao.Commit()

            ' Closed before the file work, which does not use the database.
            oConexao.Close()

            ' Both helpers catch and report their own errors, so a failure while deleting a folder
            ' does not change the True result returned below.
            LimpaPDFs()
            LimpaMidias()

            Return True
        Catch ex As Exception
            ' Rollback runs only if BeginTransaction was reached.
            If Not oTransacao Is Nothing Then
                oTransacao.Rollback()
            End If

            oConexao.Close()

            ' The error is reported here and not rethrown, so callers see only the False result.
            PRD1LibNET.CFunGen.TrataErro(ex)

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the module's local PDF folder with everything under it, and a missing folder counts
    ''' as success. The folder name is appended to CaminhoModulo's result with no separator added
    ''' here. On an error the message is reported and the function ends without a Return, giving
    ''' False.
    ''' </summary>
    Private Function LimpaPDFs() As Boolean
        Dim sCaminho As String
        Dim ofolder As DirectoryInfo

        Try
            sCaminho = goPaths.CaminhoModulo(goGeral.GDDModuloID) + "PDF"
            ofolder = New DirectoryInfo(sCaminho)

            If ofolder.Exists Then
                ' Delete(True) removes files and subfolders recursively; without True the call
                ' fails on a non-empty folder.
                ofolder.Delete(True)
            End If

            Return True
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao limpar a pasta local de PDFs", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same steps as LimpaPDFs, applied to the local media folder, with its own error message.
    ''' </summary>
    Private Function LimpaMidias() As Boolean
        Dim sCaminho As String
        Dim ofolder As DirectoryInfo

        Try
            sCaminho = goPaths.CaminhoModulo(goGeral.GDDModuloID) + "Midia"
            ofolder = New DirectoryInfo(sCaminho)

            If ofolder.Exists Then
                ofolder.Delete(True)
            End If

            Return True
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao limpar a pasta local de mídias", ex)
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the local destination-type tables for six criterion kinds from the web services.
    ''' Each block reads the locally stored criteria. Only when there is at least one does it empty
    ''' the matching destination-type table, query the service once per criterion and write back
    ''' what the service returns. All writes share one transaction committed at the end, and any
    ''' exception rolls back every block, including tables already emptied.
    ''' </summary>
    Public Sub subAtualizaTiposDestino()
        Dim oConexao As New OleDbConnection
        Dim oTransacao As OleDbTransaction = Nothing

        Try
            oConexao.ConnectionString = GetStringConexao()
            oConexao.Open()
            ' One transaction covers all six blocks below; the Lista calls receive neither the
            ' connection nor this transaction.
            oTransacao = oConexao.BeginTransaction

            ' ******************************************************************************************************************* 
            ' Credenciado
            Dim oCriterioFiscCredenRN As New CriterioFiscCredenRN
            Dim listaCred As New List(Of CriterioFiscCredenED)

            listaCred = oCriterioFiscCredenRN.Lista

            ' When there are no local criteria of this kind, the destination-type table is left
            ' untouched rather than emptied.
            If (listaCred.Count > 0) Then
                Dim oTipoDestinoCritCredenRN As New TipoDestinoCritCredenRN
                ' The table is emptied before the service loop, so the loop rebuilds it from what
                ' the service returns; the result of this clear is not checked.
                oTipoDestinoCritCredenRN.LimpaBaseTipoDestinoCritCreden(oConexao, oTransacao)

                ' The client is built from the shared binding and the endpoint looked up by
                ' service name; an endpoint failure throws and rolls back the whole refresh.
                Dim oCriterioFiscalizacaoCredenciadoRN As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(GetBind(), GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
                ' Session data goes on the client before the first consulta. gSubSetaDadosSessao
                ' reports its own errors and does not stop this method.
                gSubSetaDadosSessao(oCriterioFiscalizacaoCredenciadoRN)

                For Each oCriterioFiscCreden As CriterioFiscCredenED In listaCred
                    Dim oCriterioFiscalizacaoCredenciadoED As New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED

                    ' The request carries only the criterion's internal number, copied from the
                    ' local record.
                    oCriterioFiscalizacaoCredenciadoED.nroIntCritFiscCreden = oCriterioFiscCreden.NroIntCritFiscCreden
                    ' The Specified flag must be True or the generated proxy leaves the number out
                    ' of the request.
                    oCriterioFiscalizacaoCredenciadoED.nroIntCritFiscCredenSpecified = True

                    ' The response replaces the request object, and its destination-type array may
                    ' be Nothing or empty; both cases are skipped below.
                    oCriterioFiscalizacaoCredenciadoED = oCriterioFiscalizacaoCredenciadoRN.consulta(oCriterioFiscalizacaoCredenciadoED)

                    If (Not oCriterioFiscalizacaoCredenciadoED.tipoDestinoCriterioCredenciado Is Nothing) Then
                        If oCriterioFiscalizacaoCredenciadoED.tipoDestinoCriterioCredenciado.Length > 0 Then
                            ' A failed write only shows a warning and the loop goes on. The commit
                            ' at the end still keeps the emptied table and whatever was written.
                            If Not oTipoDestinoCritCredenRN.AtualizaBaseTipoDestino(oCriterioFiscalizacaoCredenciadoED.tipoDestinoCriterioCredenciado, oConexao, oTransacao) Then
                                goGeral.FunGen.Aviso("Não foi possível atualizar os tipos de de destino de credenciado.", Nothing)
                            End If
                        End If
                    End If

                Next
                ' Closed on the normal path only; an exception inside the loop goes straight to
                ' the Catch.
                FechaCliente(oCriterioFiscalizacaoCredenciadoRN)

            End If

            ' ******************************************************************************************************************* 
            ' Veículo
            Dim oCafCriterioFiscalizacaoVeiRN As New CafCriterioFiscalizacaoVeiRN
            Dim listaVei As New List(Of criterioFiscalizacaoVeiED)

            listaVei = oCafCriterioFiscalizacaoVeiRN.Lista

            ' The Vei, Hab, Crd, Fpt and Denúncia blocks repeat the credenciado steps with their
            ' own local tables, service clients and warning text.
            If (listaVei.Count > 0) Then

                Dim oTipoDestinoCriterioRN As New VeiTipoDestinoCriterioRN
                oTipoDestinoCriterioRN.LimpaBaseVeiTipoDestinoCriterio(oConexao, oTransacao)

                Dim oCriterioFiscalizacaoVeiRN As New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(GetBind(), GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                gSubSetaDadosSessao(oCriterioFiscalizacaoVeiRN)

                For Each oCriterioFiscalizacaoVei As criterioFiscalizacaoVeiED In listaVei
                    Dim oCriterioFiscalizacaoVeiED As New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED

                    oCriterioFiscalizacaoVeiED.nroIntCritFiscVei = oCriterioFiscalizacaoVei.NroIntCritFiscVei
                    oCriterioFiscalizacaoVeiED.nroIntCritFiscVeiSpecified = True

                    oCriterioFiscalizacaoVeiED = oCriterioFiscalizacaoVeiRN.consulta(oCriterioFiscalizacaoVeiED)

                    If (Not oCriterioFiscalizacaoVeiED.veiTipoDestinoCriterioED Is Nothing) Then
                        If oCriterioFiscalizacaoVeiED.veiTipoDestinoCriterioED.Length > 0 Then
                            If Not oTipoDestinoCriterioRN.AtualizaBaseTipoDestino(oCriterioFiscalizacaoVeiED.veiTipoDestinoCriterioED, oConexao, oTransacao) Then
                                goGeral.FunGen.Aviso("Não foi possível atualizar os tipos de de destino de veículos.", Nothing)
                            End If
                        End If
                    End If
                Next
                FechaCliente(oCriterioFiscalizacaoVeiRN)

            End If

            ' ******************************************************************************************************************* 
            ' Habilitação
            Dim oCafCriterioFiscalizacaoHabRN As New CafCriterioFiscalizacaoHabRN
            Dim listaHab As New List(Of criterioFiscalizacaoHabED)

            listaHab = oCafCriterioFiscalizacaoHabRN.Lista

            If (listaHab.Count > 0) Then

                Dim oHabTipoDestinoCriterioRN As New HabTipoDestinoCriterioRN
                oHabTipoDestinoCriterioRN.LimpaBaseHabTpDestinoCriterio(oConexao, oTransacao)

                Dim oCriterioFiscalizacaoHabRN As New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(GetBind(), GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                gSubSetaDadosSessao(oCriterioFiscalizacaoHabRN)

                For Each oCriterioFiscalizacaoHab As criterioFiscalizacaoHabED In listaHab
                    Dim oCriterioFiscalizacaoHabED As New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED

                    oCriterioFiscalizacaoHabED.nroIntCritFiscHab = oCriterioFiscalizacaoHab.NroIntCritFiscHab
                    oCriterioFiscalizacaoHabED.nroIntCritFiscHabSpecified = True

                    oCriterioFiscalizacaoHabED = oCriterioFiscalizacaoHabRN.consulta(oCriterioFiscalizacaoHabED)

                    If (Not oCriterioFiscalizacaoHabED.habTipoDestinoCriterioED Is Nothing) Then
                        If oCriterioFiscalizacaoHabED.habTipoDestinoCriterioED.Length > 0 Then
                            If Not oHabTipoDestinoCriterioRN.AtualizaBaseTipoDestino(oCriterioFiscalizacaoHabED.habTipoDestinoCriterioED, oConexao, oTransacao) Then
                                goGeral.FunGen.Aviso("Não foi possível atualizar os tipos de de destino de habilitação.", Nothing)
                            End If
                        End If
                    End If
                Next
                FechaCliente(oCriterioFiscalizacaoHabRN)

            End If

            ' ******************************************************************************************************************* 
            ' Crédito
            Dim oCafCriterioFiscalizacaoCrdRN As New CafCriterioFiscalizacaoCrdRN
            Dim listaCrd As New List(Of CriterioFiscalizacaoCrdED)

            listaCrd = oCafCriterioFiscalizacaoCrdRN.Lista

            If (listaCrd.Count > 0) Then

                Dim oCrdTipoDestinoCriterioRN As New CrdTipoDestinoCriterioRN
                oCrdTipoDestinoCriterioRN.LimpaBaseCrdTipoDestinoCriterio(oConexao, oTransacao)

                Dim oCriterioFiscalizacaoCrdRN As New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(GetBind(), GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                gSubSetaDadosSessao(oCriterioFiscalizacaoCrdRN)

                For Each oCriterioFiscalizacaoCrd As CriterioFiscalizacaoCrdED In listaCrd
                    Dim oCriterioFiscalizacaoCrdED As New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED

                    oCriterioFiscalizacaoCrdED.nroIntCritFiscCrd = oCriterioFiscalizacaoCrd.NroIntCritFiscCrd
                    oCriterioFiscalizacaoCrdED.nroIntCritFiscCrdSpecified = True

                    oCriterioFiscalizacaoCrdED = oCriterioFiscalizacaoCrdRN.consulta(oCriterioFiscalizacaoCrdED)

                    If (Not oCriterioFiscalizacaoCrdED.crdTipoDestinoCriterioED Is Nothing) Then
                        If oCriterioFiscalizacaoCrdED.crdTipoDestinoCriterioED.Length > 0 Then
                            If Not oCrdTipoDestinoCriterioRN.AtualizaBaseTipoDestino(oCriterioFiscalizacaoCrdED.crdTipoDestinoCriterioED, oConexao, oTransacao) Then
                                goGeral.FunGen.Aviso("Não foi possível atualizar os tipos de de destino de depósito.", Nothing)
                            End If
                        End If
                    End If
                Next
                FechaCliente(oCriterioFiscalizacaoCrdRN)

            End If

            ' ******************************************************************************************************************* 
            ' FPT
            Dim oCriterioFiscFptRN As New CriterioFiscFptRN
            Dim listaFpt As New List(Of CriterioFiscFptED)

            listaFpt = oCriterioFiscFptRN.Lista

            If (listaFpt.Count > 0) Then
                Dim oTipoDestinoCritFptRN As New TipoDestinoCritFptRN
                oTipoDestinoCritFptRN.LimpaBaseTipoDestinoCritFpt(oConexao, oTransacao)

                Dim oCriterioFiscFptWSRN As New CriterioFiscFptWS.CriterioFiscFptRNImplClient(GetBind(), GetEndpointAddress("CriterioFiscFpt"))
                gSubSetaDadosSessao(oCriterioFiscFptWSRN)

                For Each oCriterioFiscFpt As CriterioFiscFptED In listaFpt
                    Dim oCriterioFiscFptED As New CriterioFiscFptWS.criterioFiscFptED

                    oCriterioFiscFptED.nroIntCritFiscFpt = oCriterioFiscFpt.NroIntCritFiscFpt
                    oCriterioFiscFptED.nroIntCritFiscFptSpecified = True

                    oCriterioFiscFptED = oCriterioFiscFptWSRN.consulta(oCriterioFiscFptED)

                    If (Not oCriterioFiscFptED.tipoDestinoCritFptED Is Nothing) Then
                        If oCriterioFiscFptED.tipoDestinoCritFptED.Length > 0 Then
                            If Not oTipoDestinoCritFptRN.AtualizaBaseTipoDestino(oCriterioFiscFptED.tipoDestinoCritFptED, oConexao, oTransacao) Then
                                goGeral.FunGen.Aviso("Não foi possível atualizar os tipos de de destino de FPT.", Nothing)
                            End If
                        End If
                    End If
                Next
                FechaCliente(oCriterioFiscFptWSRN)

            End If

            ' ******************************************************************************************************************* 
            ' Denúncia
            Dim oCriterioFiscDenunRN As New CriterioFiscDenunRN
            Dim listaDen As New List(Of CriterioFiscDenunED)

            listaDen = oCriterioFiscDenunRN.Lista

            If (listaDen.Count > 0) Then
                Dim oTipoDestinoCritDenunciaRN As New TipoDestinoCritDenunciaRN
                oTipoDestinoCritDenunciaRN.LimpaBaseTipoDestinoCritDenuncia(oConexao, oTransacao)

                Dim oCriterioFiscDenunciaRN As New PRCAFLIB.CriterioFiscDenunciaWS.CriterioFiscDenunciaRNImplClient(GetBind(), GetEndpointAddress("CriterioFiscDenuncia"))
                gSubSetaDadosSessao(oCriterioFiscDenunciaRN)

                For Each oCriterioFiscDenun As CriterioFiscDenunED In listaDen
                    Dim oCriterioFiscDenunciaED As New PRCAFLIB.CriterioFiscDenunciaWS.criterioFiscDenunciaED

                    ' The local field NroIntCritFiscDenun maps to the service field
                    ' nroIntCritFiscDenuncia; the names differ between the two types.
                    oCriterioFiscDenunciaED.nroIntCritFiscDenuncia = oCriterioFiscDenun.NroIntCritFiscDenun
                    oCriterioFiscDenunciaED.nroIntCritFiscDenunciaSpecified = True

                    oCriterioFiscDenunciaED = oCriterioFiscDenunciaRN.consulta(oCriterioFiscDenunciaED)

                    If (Not oCriterioFiscDenunciaED.tipoDestinoCritDenunciaED Is Nothing) Then
                        If oCriterioFiscDenunciaED.tipoDestinoCritDenunciaED.Length > 0 Then
                            If Not oTipoDestinoCritDenunciaRN.AtualizaBaseTipoDestino(oCriterioFiscDenunciaED.tipoDestinoCritDenunciaED, oConexao, oTransacao) Then
                                goGeral.FunGen.Aviso("Não foi possível atualizar os tipos de de destino de Denúncia.", Nothing)
                            End If
                        End If
                    End If
                Next
                FechaCliente(oCriterioFiscDenunciaRN)

            End If


            ' Reached only when no block threw; write failures reported through warnings do not
            ' prevent the commit.
            oTransacao.Commit()

            goGeral.FunGen.Aviso("Tipos de destino atualizados com sucesso.", Nothing)

        Catch ex As Exception
            ' The error is shown first and the rollback follows; if the failure came before
            ' BeginTransaction, there is nothing to roll back.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao atualizar os tipos de destino.", ex)
            If Not oTransacao Is Nothing Then
                oTransacao.Rollback()
            End If

        Finally
            ' Runs on both paths, after the commit or the rollback.
            oConexao.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to the shared library's login state without caching it.
    ''' </summary>
    Public Function Logado() As Boolean
        Logado = PRCAFLIB.CCafGen.Logado
    End Function

    ''' <summary>
    ''' Reads through goGeral on every access, so it throws if goGeral has not been assigned.
    ''' </summary>
    Public ReadOnly Property goTrataBD As PRD1LibC.GDDtrataBD
        Get
            Return goGeral.TrataBD
        End Get
    End Property

    ''' <summary>
    ''' Each call asks goTrataBD to open the database again; this module keeps no reference to the
    ''' returned object.
    ''' </summary>
    Public Function pMDB() As PRD1LibC.PRDataBase
        Return goTrataBD.AbrePRBanco(PRD1LibC.enTipoMDB.pPRD_MDB)
    End Function

    ''' <summary>
    ''' Reads moGeral directly, unlike goEndereco, which builds its own PRD1LibNET instance; the two
    ''' return different types.
    ''' </summary>
    Public Function CEndereco() As PRD1LibC.CEndereco
        Return moGeral.CEndereco
    End Function

    ''' <summary>
    ''' Passes Nothing as the fourth argument of moGeral.PossuiPerm; moGeral must already be set.
    ''' </summary>
    Public Function PossuiPerm(ByVal sWindow As String, ByVal sTransacao As String, ByVal sFuncao As String) As Boolean
        PossuiPerm = moGeral.PossuiPerm(sWindow, sTransacao, sFuncao, Nothing)
    End Function

    'Envio de login e senha ao servidor
    Public Sub gSubSetaDadosSessao(ByRef oWebService As Object)
        ' ByRef lets the library replace the client reference. Errors are reported rather than
        ' thrown, so callers go on to use the client either way.
        Try
            PRCAFLIB.CCafGen.gSubSetaDadosSessao(oWebService)
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Public Function GetEndpointAddress(ByVal tipoWS As String) As System.ServiceModel.EndpointAddress
        Try
            ' Any failure is rethrown as a new exception with the original kept as InnerException,
            ' so a caller such as subAtualizaTiposDestino still reaches its own Catch and rolls
            ' back.
            Return PRCAFLIB.CCafGen.GetEndpointAddress(tipoWS)
        Catch ex As Exception
            Throw New Exception("Erro na tentativa de setar a localização do servidor!", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the image file, resizes it through FuncaoDeResize and returns it re-encoded in a
    ''' MemoryStream positioned at 0 and ready to read. On any error it reports the error and
    ''' returns Nothing.
    ''' </summary>
    Public Function ResizeImage(ByVal fileName As String) As Stream
        Dim newMemoryStream As MemoryStream = New MemoryStream()
        Dim newBitMap As Bitmap = Nothing

        Try
            ' Using releases the source image as soon as the resize is done, and with it the lock
            ' that Image.FromFile keeps on the file.
            Using oImagemOrigem As Image = Image.FromFile(fileName)
                ' newBitMap starts as Nothing, so the Save below needs FuncaoDeResize to have
                ' assigned it; otherwise Save throws and the Catch path returns Nothing.
                FuncaoDeResize(newBitMap, oImagemOrigem, True)
            End Using

            Dim newEncoderParameters As EncoderParameters = New EncoderParameters(1)
            ' Quality 100 is the top of the 0 to 100 range for the encoder quality parameter.
            Dim newEncoderParameter As EncoderParameter = New EncoderParameter(Encoder.Quality, 100L)
            Dim newImageCodecInfo() As ImageCodecInfo = ImageCodecInfo.GetImageEncoders
            ' Save the image to a stream
            newEncoderParameters.Param(0) = newEncoderParameter

            ' The encoder is chosen by its position in the array GetImageEncoders returns, not by
            ' format name.
            newBitMap.Save(newMemoryStream, newImageCodecInfo(1), newEncoderParameters)
            ' Rewinds so the caller reads from the start; without it, reading would begin at the
            ' end and return no bytes.
            newMemoryStream.Position = 0

            Return newMemoryStream
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            ' Disposes the bitmap on both paths; the encoded bytes are already in the stream, so
            ' the returned data is not affected.
            If newBitMap IsNot Nothing Then
                newBitMap.Dispose()
            End If
        End Try
    End Function
#End Region

#Region "Impressão"
    Private fiscalizacaoED As FiscalizacaoED
    Private m_pathRelatorio As String

#End Region
End Module
