' Turns menu item names into forms to open, and decides which menu items are enabled, as overrides
' of the base class CGeralPRA. MenuClicado either returns a new form or runs an action on the
' spot. HabilitarItemMenu chooses between a fixed list used when Logado() is false and PossuiPerm
' checks used when it is true. The constructor builds the App object and stores this instance in
' goGeral. The error handlers here and AbrirFormBase call through goGeral, so a Geral must be
' constructed before they run. The enums give the numeric codes that many of these screens
' receive.
Option Strict Off
Option Explicit On
Imports PRD1LibNET.modUtilitarios

Public Class Geral

    Inherits PRD1LibNET.CGeralPRA

    ''' <summary>
    ''' Returns a new form for a known menu name, or Nothing. Three entries (mnuDominios,
    ''' mnuLimparBaseOff, mnuAtualizarTiposDestino) run their action directly and then fall through
    ''' to the final Return Nothing. Names with no case also get Nothing, so callers must accept
    ''' Nothing as well as a form. If building a form throws, the error is reported and the method
    ''' still returns Nothing.
    ''' </summary>
    Public Overrides Function MenuClicado(ByVal sNomeMenu As String) As Object

        Try

            Select Case sNomeMenu
                Case "mnuFiscais"
                    Return New frmFiscais
                Case "mnuFiscalizacao"
                    Return New frmFiscalizacao
                Case "mnuListaEquipes"
                    Return New frmEquipeListas
                Case "mnuNovaEquipe"
                    Return New frmEquipeNova
                Case "mnuItemCredenciado"
                    Return New frmItemCredenciadoLista
                Case "mnuCriterioFiscalizacaoCred"
                    Return New frmCriterioFiscalizacaoCredenciadoLista
                Case "mnuAtualizacaoBaseOffline"
                    Return New frmCarga
                Case "mnuDominios"
                    ' This case has no Return, so control leaves the Select after the call and
                    ' reaches the Return Nothing at the end of the method.
                    ObjInterface.CarregaConsultaTabelaDominios(True, cGlobal)
                Case "mnuProcedimentoInternoFiscalizacao"
                    ' Several menu entries share frmSelecionaFiscalizacao, and only this number
                    ' tells them apart. The values 2 to 8 appear across this Select, with 8
                    ' further down for mnuRelConclusaoFiscalizacao.
                    Return New frmSelecionaFiscalizacao(2)
                Case "mnuRelatorioFiscalizacao"
                    Return New frmSelecionaFiscalizacao(3)
                Case "mnuPossiveisInfracoes"
                    Return New frmSelecionaFiscalizacao(4)
                Case "mnuRelatorioNotificacao"
                    Return New frmSelecionaFiscalizacao(5)
                Case "mnuRelEncaminhamentoCorrege"
                    Return New frmSelecionaFiscalizacao(6)
                Case "mnuRelatorioComplementacao"
                    Return New frmSelecionaFiscalizacao(7)
                Case "mnuMotivoCancelFisc"
                    Return New frmMotivoCancelamentoLista
                Case "mnuAtualizacaoOnline"
                    Return New frmCargaOnline
                Case "mnuMotivoAfastFiscal"
                    Return New frmMotivoAfastamentoFiscalLista
                Case "mnuMunicipioCompartilhado"
                    Return New frmMunicipioCompartilhadoLista
                Case "mnuCriterioFiscalizacaoVeiculo"
                    ' The same list form is opened with a different TPCreden code for each entry.
                    ' For example, the vehicle criteria get eCRVA, which is 5, and the deposit
                    ' criteria get eCRD, which is 10.
                    Return New frmCriterioFiscalizacaoLista(Geral.TPCreden.eCRVA)
                Case "mnuCriterioFiscalizacaoDeposito"
                    Return New frmCriterioFiscalizacaoLista(Geral.TPCreden.eCRD)
                Case "mnuCriterioFiscalizacaoHab"
                    Return New frmCriterioFiscalizacaoLista(Geral.TPCreden.eCFC)
                Case "mnuSubcriterio"
                    Return New frmSubCriterioLista
                Case "mnuRelResumoGeralFisc"
                    ' frmRelResumoFiscalizacoes is shared in the same way, with numbers 1 to 7
                    ' that are not in menu order: 4 and 6 belong to the totals entries below.
                    Return New frmRelResumoFiscalizacoes(1)
                Case "mnuRelResumoFiscRegional"
                    Return New frmRelResumoFiscalizacoes(2)
                Case "mnuRelDetFiscCreden"
                    Return New frmRelResumoFiscalizacoes(3)
                Case "mnuRelDetFiscCredenTri"
                    Return New frmRelResumoFiscalizacoes(5)
                Case "mnuRelDetFiscCredenTriRegiao"
                    Return New frmRelResumoFiscalizacoes(7)
                Case "mnuRelPorItemCriterio"
                    Return New frmRelPorItemCriterio
                Case "mnuRelTotalFiscTri"
                    Return New frmRelResumoFiscalizacoes(4)
                Case "mnuRelTotalFiscTriRegiao"
                    Return New frmRelResumoFiscalizacoes(6)
                Case "mnuMotivoLiberacao"
                    ' The single letter picks which list the shared form shows: "L" for
                    ' mnuMotivoLiberacao and "R" for mnuMotivoRetencao.
                    Return New frmMotivosLibRetLista("L")
                Case "mnuMotivoRetencao"
                    Return New frmMotivosLibRetLista("R")
                Case "mnuLimparBaseOff"
                    ' This runs in place and no form is returned; the same applies to
                    ' subAtualizaTiposDestino further down.
                    ExecutaLimpezaOffLine()
                Case "mnuTiposProcessos"
                    ' frmTipoProcessoLista also takes a TPCreden code. Here it gets eCRVA, and it
                    ' gets eCFC, eFPT and eCDV for the other process and service entries.
                    Return New frmTipoProcessoLista(Geral.TPCreden.eCRVA)
                Case "mnuTiposServicos"
                    Return New frmTipoProcessoLista(Geral.TPCreden.eCFC)
                Case "mnuConGrupoItemCriterio"
                    Return New frmConGrupoItemCrit
                Case "mnuTipoProcessoFPT"
                    Return New frmTipoProcessoLista(Geral.TPCreden.eFPT)
                Case "mnuCriterioFiscalizacaoFPT"
                    Return New frmCriterioFiscalizacaoLista(Geral.TPCreden.eFPT)
                Case "mnuTipoProcessoCDV"
                    Return New frmTipoProcessoLista(Geral.TPCreden.eCDV)
                Case "mnuCriterioFiscalizacaoCDV"
                    Return New frmCriterioFiscalizacaoLista(Geral.TPCreden.eCDV)
                Case "mnuRegiao"
                    Return New frmRegiaoLista
                Case "mnuAtualizarTiposDestino"
                    subAtualizaTiposDestino()
                Case "mnuProcessosExaminados"
                    Return New frmRelatorioProcesso(1)
                Case "mnuProcNaoLocalizados"
                    Return New frmRelatorioProcesso(2)
                Case "mnuProcessosExaminados"
                    Return New frmRelatorioProcesso(1)
                Case "mnuProcessosNaoLocalizados"
                    Return New frmRelatorioProcesso(2)
                Case "mnuParametros"
                    Return New frmListaParametro
                Case "mnuObsEncaminhamento"
                    Return New frmListaObservacaoEncaminhamento
                Case "mnuRelConclusaoFiscalizacao"
                    Return New frmSelecionaFiscalizacao(8)
                ' A name with no case here returns Nothing, just as the action-only cases do.
                Case Else
                    Return Nothing
            End Select

        Catch ex As Exception

            ' The message includes the menu name, for example "Erro ao clicar o menu
            ' 'mnuFiscais'.", followed by the exception details.
            goGeral.FunGen.TrataErro("Erro ao clicar o menu '" & sNomeMenu & "'.", ex)

        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Decides whether a menu item is enabled. When Logado() is false, a fixed set of names is
    ''' enabled without any permission check. When it is true, most names are checked with
    ''' PossuiPerm(module, resource, action). The module argument is always "CAF", the same value
    ''' GDDModuloID returns.
    ''' </summary>
    Public Overrides Function HabilitarItemMenu(ByVal sNomeMenu As String) As Boolean

        ' Each branch of both Select blocks below assigns the result, including their Case Else,
        ' so this starting True is always replaced.
        HabilitarItemMenu = True

        ' When not logged in, only mnuFiscais, mnuListaEquipes, mnuMotivoCancelFisc and the three
        ' PDF or report entries matched below are enabled. Every other name is disabled.
        If Not Logado() Then

            Select Case sNomeMenu
                Case "mnuCarga"
                    HabilitarItemMenu = False
                Case "mnuFiscais"
                    HabilitarItemMenu = True
                Case "mnuListaEquipes"
                    HabilitarItemMenu = True
                Case "mnuMotivoCancelFisc"
                    HabilitarItemMenu = True
                Case "mnuConGrupoItemCriterio"
                    HabilitarItemMenu = False
                Case "mnuProcedimentoInternoFiscalizacao"
                    HabilitarItemMenu = True
                Case "mnuRelatorioFiscalizacao"
                    HabilitarItemMenu = True
                Case "mnuPossiveisInfracoes"
                    HabilitarItemMenu = True
                Case "mnuRelConclusaoFiscalizacao"
                    HabilitarItemMenu = True
                Case Else
                    HabilitarItemMenu = False
            End Select

        Else

            Select Case sNomeMenu
                Case "mnuFiscalizacao"
                    ' Most list screens need the "L" action on their own resource. Other entries
                    ' use specific action codes on "FISCALIZACAO" or "RELATORIO", written as they
                    ' appear here.
                    HabilitarItemMenu = PossuiPerm("CAF", "FISCALIZACAO", "L")
                Case "mnuAtualizacaoBaseOffline"
                    ' Either permission code is enough to enable this item. Or evaluates both
                    ' PossuiPerm calls, so both are always made.
                    HabilitarItemMenu = PossuiPerm("CAF", "FISCALIZACAO", "COF") Or PossuiPerm("CAF", "FISCALIZACAO", "COC")
                Case "mnuAtualizacaoOnline"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISCALIZACAO", "CON")
                Case "mnuCriterioFiscalizacaoCred"
                    HabilitarItemMenu = PossuiPerm("CAF", "CRIT-FISC-CRE", "L")
                Case "mnuItemCredenciado"
                    HabilitarItemMenu = PossuiPerm("CAF", "ITEM-CREDEN", "L")
                Case "mnuDominios"
                    ' Enabled for any logged-in user, with no permission check; the same holds for
                    ' mnuRelPorItemCriterio and mnuAtualizarTiposDestino below.
                    HabilitarItemMenu = True
                Case "mnuMotivoAfastFiscal"
                    HabilitarItemMenu = PossuiPerm("CAF", "MOT-AFA-FISCAL", "L")
                Case "mnuMunicipioCompartilhado"
                    HabilitarItemMenu = PossuiPerm("CAF", "MUN-COMPART", "L")
                Case "mnuCriterioFiscalizacaoVeiculo"
                    HabilitarItemMenu = PossuiPerm("CAF", "CRIT-FISC-VEI", "L")
                Case "mnuCriterioFiscalizacaoDeposito"
                    HabilitarItemMenu = PossuiPerm("CAF", "CRIT-FISC-CRD", "L")
                Case "mnuCriterioFiscalizacaoHab"
                    HabilitarItemMenu = PossuiPerm("CAF", "CRIT-FISC-HAB", "L")
                Case "mnuFiscais"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISCAL", "L")
                ' Two menu names share one Case, so a single EQUIPE permission controls both.
                Case "mnuListaEquipes", "mnuNovaEquipe"
                    HabilitarItemMenu = PossuiPerm("CAF", "EQUIPE", "L")
                Case "mnuMotivoCancelFisc"
                    HabilitarItemMenu = PossuiPerm("CAF", "MOT-CAN-FISC", "L")
                Case "mnuMotivoLiberacao"
                    HabilitarItemMenu = PossuiPerm("CAF", "MOT-LIB-CRD", "L")
                Case "mnuMotivoRetencao"
                    HabilitarItemMenu = PossuiPerm("CAF", "MOT-RET-CRD", "L")
                Case "mnuTiposProcessos"
                    HabilitarItemMenu = PossuiPerm("CAF", "TIPO-PROC", "L")
                Case "mnuTiposServicos"
                    HabilitarItemMenu = PossuiPerm("CAF", "HAB-SERV", "L")
                Case "mnuTipoProcessoFPT"
                    HabilitarItemMenu = PossuiPerm("CAF", "TIPO-PROC-FPT", "L")
                Case "mnuCriterioFiscalizacaoFPT"
                    HabilitarItemMenu = PossuiPerm("CAF", "CRIT-FISC-FPT", "L")
                Case "mnuTipoProcessoCDV"
                    HabilitarItemMenu = PossuiPerm("CAF", "TIPO-PROC-FPT", "L")
                Case "mnuCriterioFiscalizacaoCDV"
                    HabilitarItemMenu = PossuiPerm("CAF", "CRIT-FISC-FPT", "L")
                Case "mnuRegiao"
                    HabilitarItemMenu = PossuiPerm("CAF", "REGIAO", "L")
                Case "mnuParametros"
                    HabilitarItemMenu = PossuiPerm("CAF", "PARAMETROS", "L")
                Case "mnuObsEncaminhamento"
                    HabilitarItemMenu = PossuiPerm("CAF", "OBS-ENC", "L")
                Case "mnuSubcriterio"
                    HabilitarItemMenu = PossuiPerm("CAF", "SUB-CRIT-FISC", "L")
                Case "mnuConGrupoItemCriterio"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISCALIZACAO", "CEF")
                Case "mnuProcedimentoInternoFiscalizacao"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISC-PDF", "L")
                Case "mnuRelatorioFiscalizacao"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISC-PDF", "L")
                Case "mnuRelatorioNotificacao"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISC-PDF", "L")
                Case "mnuRelResumoGeralFisc"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RRG")
                Case "mnuRelResumoFiscRegional"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RRE")
                Case "mnuRelDetFiscCreden"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RCR")
                ' The three detailed credential reports all depend on the same "RCR" action, so
                ' granting it enables all three at once.
                Case "mnuRelDetFiscCredenTri"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RCR")
                Case "mnuRelDetFiscCredenTriRegiao"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RCR")
                Case "mnuRelTotalFiscTri"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RTT")
                Case "mnuRelTotalFiscTriRegiao"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RTT")
                Case "mnuProcessosExaminados"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RPF")
                Case "mnuProcNaoLocalizados"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RNL")
                Case "mnuPossiveisInfracoes"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RPI")
                Case "mnuRelEncaminhamentoCorrege"
                    HabilitarItemMenu = PossuiPerm("CAF", "FISC-PDF", "L")
                Case "mnuRelatorioComplementacao"
                    HabilitarItemMenu = PossuiPerm("CAF", "COMPL-FISC", "L")
                Case "mnuRelPorItemCriterio"
                    HabilitarItemMenu = True
                Case "mnuLimparBaseOff"
                    ' Clearing the offline base needs its own "LBO" action on FISCALIZACAO,
                    ' separate from the "L" that enables mnuFiscalizacao.
                    HabilitarItemMenu = PossuiPerm("CAF", "FISCALIZACAO", "LBO")
                Case "mnuAtualizarTiposDestino"
                    HabilitarItemMenu = True
                Case "mnuProcessosExaminados"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RNL")
                Case "mnuProcessosNaoLocalizados"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RNL")
                Case "mnuRelConclusaoFiscalizacao"
                    HabilitarItemMenu = PossuiPerm("CAF", "RELATORIO", "RCF")
                Case Else
                    HabilitarItemMenu = False
            End Select

        End If

    End Function

    ''' <summary>
    ''' Builds the App object from the executing assembly before storing Me in goGeral. If that
    ''' construction throws, goGeral is never assigned and the exception is thrown again to the
    ''' caller.
    ''' </summary>
    Sub New()

        Try

            Me.App = New PRD1LibNET.CAppVB6(System.Reflection.Assembly.GetExecutingAssembly)

            goGeral = Me

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Module identifier; the same "CAF" string is passed as the first argument of each PossuiPerm
    ''' call in HabilitarItemMenu.
    ''' </summary>
    Public Overrides ReadOnly Property GDDModuloID() As String
        Get
            Return "CAF"
        End Get
    End Property

    Public Overrides ReadOnly Property GDDVersaoModulo() As Integer
        Get
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' Passes all three arguments to the base Logon unchanged and adds no steps of its own.
    ''' </summary>
    Public Overloads Overrides Sub Logon(ByVal objMTM As Object, ByVal objSCA As Object, ByVal sMunicCreden As String)

        MyBase.Logon(objMTM, objSCA, sMunicCreden)

    End Sub

    Public Overrides ReadOnly Property UsandoModuloGDDauxiliar() As Boolean
        Get
            Return False
        End Get
    End Property


    Public Overrides Sub FecharJanelasAtivas()

    End Sub

    ''' <summary>
    ''' Opens TELLEREN.frmBase, maximized, for the given internal inspection number through
    ''' goGeral.ShowForm, passing False as the second argument. Any failure while building or
    ''' showing the form is reported with the exception's own message and is not thrown on.
    ''' </summary>
    Public Sub AbrirFormBase(ByVal iNroIntFiscalizacao As Long)

        Dim frmBase As TELLEREN.frmBase

        Try
            frmBase = New TELLEREN.frmBase(iNroIntFiscalizacao)
            frmBase.WindowState = System.Windows.Forms.FormWindowState.Maximized
            goGeral.ShowForm(frmBase, False)
        Catch ex As Exception
            goGeral.FunGen.TrataErro(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Status codes, 1 for active and 2 for inactive.
    ''' </summary>
    Enum Situacao
        Ativo = 1
        Inativo = 2
    End Enum

    ''' <summary>
    ''' Numeric codes for the credential types that the criterion and process-type screens receive.
    ''' The alias names below reuse these values, so VEICULO, eVEI and eCRVA are all 5. An enum
    ''' value therefore cannot tell which name was used, and calling ToString on a shared value may
    ''' return any of its names.
    ''' </summary>
    Enum TPCreden
        eCFC = 1
        eCRVA = 5
        eCRD = 10
        eFPT = 20
        eDespachante = 14
        eCDV = 24
        eTodos = 99 'Nesse caso os tipos de processos de todos os credenciamentos serao listados
        ' Names the criterion screens (frmCriterioFiscalizacaoLista, TrataCriterios) read for the same values.
        eLDA = eCFC
        ''' <summary>
        ''' eVEI, VEICULO and eCRVA are equal, so code that tests against any one of them also
        ''' matches the other two.
        ''' </summary>
        eVEI = eCRVA
        eDSM = eCDV
        HABITUALIDADE = eCFC
        VEICULO = eCRVA
        CREDENCIADO = eCRD
        FPT = eFPT
        CDV = eCDV
    End Enum

End Class
