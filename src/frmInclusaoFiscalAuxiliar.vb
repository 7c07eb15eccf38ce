' Collects an auxiliary inspector and four S/N indicator flags from checkboxes, then opens one or
' many inspections through the Fiscalizacao web service. Each constructor stores its input,
' configures the inspector selector and shows the form modally, so the whole dialog runs before
' construction returns. The OK handler picks its mode by whether m_fiscalizacaoEDWS is set. Single
' mode runs a complementation check and handles a follow-up confirmation from the service. Batch
' mode checks each item for pending expedientes before including it, and in both modes the IC
' permission is tried before IF.
Imports PRCAFLIB
Imports PRCAFLIB.FiscalizacaoWS
Imports System.ServiceModel
Imports System.Collections.Generic

Public Class frmInclusaoFiscalAuxiliar

    ''' <summary>
    ''' Set only by the single-inspection constructor. The batch loop declares its own local of the
    ''' same name, so this field stays Nothing in batch mode.
    ''' </summary>
    Private m_fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

    ''' <summary>
    ''' Every Exit Sub here leaves the dialog open so the user can change input and press OK again.
    ''' An exception goes to TrataErro, and the dialog also stays open because DialogResult is never
    ''' set.
    ''' </summary>
    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Try

            Dim oCafWSValor As FiscalizacaoWS.FiscalizacaoRNImplClient
            ' Both clients take their binding and endpoint from CCafGen and get session data
            ' through gSubSetaDadosSessao before any call is made.
            oCafWSValor = New FiscalizacaoWS.FiscalizacaoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Fiscalizacao"))
            gSubSetaDadosSessao(oCafWSValor)
            Dim oCafWSProcAdm As CafProcessoAdministrativoWS.CafProcessoAdministrativoRNImplClient
            oCafWSProcAdm = New CafProcessoAdministrativoWS.CafProcessoAdministrativoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("CafProcessoAdministrativo"))
            gSubSetaDadosSessao(oCafWSProcAdm)

            Dim oListaPropriedadesWS As New CafProcessoAdministrativoWS.propriedadesLista
            Dim oCredenciadoEB As New CafProcessoAdministrativoWS.credenciadoCafED

            ' A non-Nothing field means the single-inspection constructor was used. If that
            ' constructor was given Nothing, this goes to batch mode with an empty list and only
            ' reports success.
            If Not m_fiscalizacaoEDWS Is Nothing Then ' caso seja fiscalização única . tratamento original
                If PrSelecionaFiscal1.Visible Then
                    ' Both a selected item and non-empty text are required. And does not
                    ' short-circuit, but neither test throws when nothing is selected.
                    ' nroIntFiscal is then read late-bound from the selected item.
                    If Not (PrSelecionaFiscal1.cmbFiscal1.SelectedItem Is Nothing) And Not PrSelecionaFiscal1.cmbFiscal1.Text.Equals("") Then
                        m_fiscalizacaoEDWS.nroIntFiscalAuxiliar = PrSelecionaFiscal1.cmbFiscal1.SelectedItem.nroIntFiscal
                        m_fiscalizacaoEDWS.nroIntFiscalAuxiliarSpecified = True
                    Else
                        goGeral.FunGen.Aviso("Fiscal auxiliar deve ser informado")
                        Exit Sub
                    End If
                End If
                ' IIf maps each checkbox to "S" when checked and "N" otherwise. Batch mode repeats
                ' the same four mappings for every item.
                m_fiscalizacaoEDWS.indProfisDesvinc = IIf(chkProfisDesvinc.Checked = True, "S", "N")
                m_fiscalizacaoEDWS.indProfisVinc = IIf(chkProfisVinc.Checked = True, "S", "N")
                m_fiscalizacaoEDWS.indVeicDesvinc = IIf(chkVeicDesvinc.Checked = True, "S", "N")
                m_fiscalizacaoEDWS.indVeicVinc = IIf(chkVeicVinc.Checked = True, "S", "N")

                ' A positive tpCredenKgid213 identifies the party by type and client code.
                ' Otherwise it is identified by professional type, docIdentKgid205 and
                ' ufDocIdentKgid205.
                If m_fiscalizacaoEDWS.tpCredenKgid213 > 0 Then
                    oCredenciadoEB.tpCredenKgid213 = m_fiscalizacaoEDWS.tpCredenKgid213
                    oCredenciadoEB.tpCredenKgid213Specified = True
                    oCredenciadoEB.codClienteKgid200 = m_fiscalizacaoEDWS.codClienteKgid200
                Else
                    oCredenciadoEB.tpProfisKgid206 = m_fiscalizacaoEDWS.tpProfisKgid206
                    oCredenciadoEB.tpProfisKgid206Specified = True
                    oCredenciadoEB.docIdentKgid205 = m_fiscalizacaoEDWS.docIdentKgid205
                    oCredenciadoEB.ufDocIdentKgid205 = m_fiscalizacaoEDWS.ufDocIdentKgid205
                End If

                ' A Nothing, empty or whitespace-only message means there is nothing to confirm.
                ' Otherwise the user must answer Yes to continue, since No is the default button.
                Dim msg As String = oCafWSValor.verificaComplementacao(m_fiscalizacaoEDWS)
                If Not msg Is Nothing Then
                    If Not msg.Trim.Equals("") Then
                        If MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                End If

                ' IC is tested first, so a user holding both permissions always goes through the
                ' coordinator method.
                If PossuiPerm("CAF", "FISCALIZACAO", "IC") Then
                    ' The returned record replaces the field. A non-Nothing msgConfirmaAberturaNP
                    ' asks for confirmation, and Yes resubmits with indNaoValidaCredenAtivo set.
                    ' On No nothing is resubmitted, and control falls through to the final
                    ' DialogResult assignment.
                    m_fiscalizacaoEDWS = oCafWSValor.incluiFiscalizacaoCoordenador(m_fiscalizacaoEDWS)
                    If Not m_fiscalizacaoEDWS.msgConfirmaAberturaNP Is Nothing Then
                        If MsgBox(m_fiscalizacaoEDWS.msgConfirmaAberturaNP, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            m_fiscalizacaoEDWS.indNaoValidaCredenAtivo = True
                            m_fiscalizacaoEDWS.indNaoValidaCredenAtivoSpecified = True
                            ' The second call's return value is discarded, and the success message
                            ' follows without inspecting it.
                            oCafWSValor.incluiFiscalizacaoCoordenador(m_fiscalizacaoEDWS)
                            MsgBox("Fiscalização aberta com sucesso!")
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        MsgBox("Fiscalização aberta com sucesso!")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                ElseIf PossuiPerm("CAF", "FISCALIZACAO", "IF") Then

                    ' Mirrors the coordinator branch but uses incluiFiscalizacaoFiscal, including
                    ' the resubmission on Yes.
                    m_fiscalizacaoEDWS = oCafWSValor.incluiFiscalizacaoFiscal(m_fiscalizacaoEDWS)
                    If Not m_fiscalizacaoEDWS.msgConfirmaAberturaNP Is Nothing Then
                        If MsgBox(m_fiscalizacaoEDWS.msgConfirmaAberturaNP, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            m_fiscalizacaoEDWS.indNaoValidaCredenAtivo = True
                            m_fiscalizacaoEDWS.indNaoValidaCredenAtivoSpecified = True
                            oCafWSValor.incluiFiscalizacaoFiscal(m_fiscalizacaoEDWS)
                            MsgBox("Fiscalização aberta com sucesso!")
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        MsgBox("Fiscalização aberta com sucesso!")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                Else
                    ' Only a warning is shown here. Execution then continues to the DialogResult
                    ' assignment after the If.
                    goGeral.FunGen.Aviso("Usuário não possui permissão para abrir fiscalização")
                End If
            Else
                Dim oCafWSExpediente As ExpedienteWS.ExpedienteRNImplClient
                oCafWSExpediente = New ExpedienteWS.ExpedienteRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Expediente"))
                CCafGen.gSubSetaDadosSessao(oCafWSExpediente)

                ' Items are handled in list order and each inclusion is sent at once. An Exit Sub
                ' or exception partway through leaves the earlier items already included.
                For Each m_fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED In m_listaFiscalizacoes
                    m_fiscalizacaoEDWS.indProfisDesvinc = IIf(chkProfisDesvinc.Checked = True, "S", "N")
                    m_fiscalizacaoEDWS.indProfisVinc = IIf(chkProfisVinc.Checked = True, "S", "N")
                    m_fiscalizacaoEDWS.indVeicDesvinc = IIf(chkVeicDesvinc.Checked = True, "S", "N")
                    m_fiscalizacaoEDWS.indVeicVinc = IIf(chkVeicVinc.Checked = True, "S", "N")

                    ' A fresh object for each item stops fields set by one branch for an earlier
                    ' item from carrying over to a later item built by the other branch.
                    oCredenciadoEB = New CafProcessoAdministrativoWS.credenciadoCafED

                    If m_fiscalizacaoEDWS.tpCredenKgid213 > 0 Then
                        oCredenciadoEB.tpCredenKgid213 = m_fiscalizacaoEDWS.tpCredenKgid213
                        oCredenciadoEB.tpCredenKgid213Specified = True
                        oCredenciadoEB.codClienteKgid200 = m_fiscalizacaoEDWS.codClienteKgid200
                    Else
                        oCredenciadoEB.tpProfisKgid206 = m_fiscalizacaoEDWS.tpProfisKgid206
                        oCredenciadoEB.tpProfisKgid206Specified = True
                        oCredenciadoEB.docIdentKgid205 = m_fiscalizacaoEDWS.docIdentKgid205
                        oCredenciadoEB.ufDocIdentKgid205 = m_fiscalizacaoEDWS.ufDocIdentKgid205
                    End If

                    'Evitar o duplo expediente no CAF, quando o credenciado possuir um expediente pendente de fiscalização 
                    'complementar distribuído ou a distribuir
                    Dim oExpedienteEB As New ExpedienteWS.expedienteED
                    Dim msgExpFiscComplCredFilter As String = ""
                    ' The upper bound of 1 gives exactly two slots, and
                    ' listaExpedientesCredenciadoPorTipo filters on both statuses.
                    Dim StatusExpedienteEnum(1) As ExpedienteWS.codGddSituacaoExpedienteEnum
                    StatusExpedienteEnum(0) = ExpedienteWS.codGddSituacaoExpedienteEnum.EMP
                    StatusExpedienteEnum(1) = ExpedienteWS.codGddSituacaoExpedienteEnum.NDA
                    oExpedienteEB.codClienteKgid200 = m_fiscalizacaoEDWS.codClienteKgid200
                    oExpedienteEB.tpCredenKgid213 = m_fiscalizacaoEDWS.tpCredenKgid213
                    oExpedienteEB.tpCredenKgid213Specified = m_fiscalizacaoEDWS.tpCredenKgid213Specified
                    oExpedienteEB.tpProfisKgid206 = m_fiscalizacaoEDWS.tpProfisKgid206
                    oExpedienteEB.tpProfisKgid206Specified = m_fiscalizacaoEDWS.tpProfisKgid206Specified
                    oExpedienteEB.docIdentKgid205 = m_fiscalizacaoEDWS.docIdentKgid205
                    oExpedienteEB.ufDocIdentKgid205 = m_fiscalizacaoEDWS.ufDocIdentKgid205
                    Dim lsExpedientes As ExpedienteWS.expedienteED() = oCafWSExpediente.listaExpedientesCredenciadoPorTipo(oExpedienteEB, StatusExpedienteEnum)
                    ' Any non-Nothing result, even an empty array, triggers the prompt. Only
                    ' Nothing skips it.
                    If Not lsExpedientes Is Nothing Then
                        msgExpFiscComplCredFilter = "Existe expediente de fiscalização complementar distribuído ou a distribuir para o credenciado. " & _
                                          "Deseja prosseguir com a inclusão?"
                    End If
                    If Not msgExpFiscComplCredFilter.Equals("") Then
                        ' Answering No ends the whole batch, not just this item.
                        If MsgBox(msgExpFiscComplCredFilter, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If

                    ' In batch mode the service's return value and any msgConfirmaAberturaNP are
                    ' ignored.
                    If PossuiPerm("CAF", "FISCALIZACAO", "IC") Then
                        oCafWSValor.incluiFiscalizacaoCoordenador(m_fiscalizacaoEDWS)
                    ElseIf PossuiPerm("CAF", "FISCALIZACAO", "IF") Then
                        oCafWSValor.incluiFiscalizacaoFiscal(m_fiscalizacaoEDWS)
                    Else
                        ' Without either permission this warning repeats for every item, and the
                        ' loop goes on.
                        goGeral.FunGen.Aviso("Usuário não possui permissão para abrir fiscalização")
                    End If
                Next m_fiscalizacaoEDWS

                ' Shown once after the loop whenever it finishes without Exit Sub or an exception,
                ' regardless of each item's outcome.
                goGeral.FunGen.Aviso("Fiscalizações abertas com sucesso!")
            End If

            ' Setting DialogResult on a modal form closes it. Both modes reach this unless an Exit
            ' Sub or exception came first.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the record, relabels the selector and shows it only when mostrarFiscAux is True, then
    ''' blocks in ShowDialog. Load and any OK clicks run before New returns.
    ''' </summary>
    Public Sub New(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED, ByVal mostrarFiscAux As Boolean)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada a InitializeComponent().
        Try
            m_fiscalizacaoEDWS = fiscalizacaoEDWS
            PrSelecionaFiscal1.Label2.Text = "Fiscal Auxiliar: "
            PrSelecionaFiscal1.Visible = mostrarFiscAux
            Me.ShowDialog()

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Starts as an empty list. The batch constructor replaces it with the caller's list object
    ''' itself, so changes to items are seen by the caller.
    ''' </summary>
    Private m_listaFiscalizacoes As List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED) = New List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)
    Public Sub New(ByVal listaFiscalizacoes As List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED), ByVal listaFiscalizacoesPersonalizada As List(Of PRCAFLIB.FiscalizacaoWS.fiscalizacaoED))
        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada a InitializeComponent().
        Try
            ' When the personalized list has items, only its first item's gruposFiscalizados is
            ' copied onto the first item of listaFiscalizacoes, and all other items are left as
            ' they are. If listaFiscalizacoes is empty in that case, index 0 throws, the error
            ' goes to TrataErro and the dialog is never shown.
            If listaFiscalizacoesPersonalizada.Count = 0 Then
                ' Definido que não toca em nada.
                m_listaFiscalizacoes = listaFiscalizacoes
            Else
                listaFiscalizacoes(0).gruposFiscalizados = listaFiscalizacoesPersonalizada(0).gruposFiscalizados
                m_listaFiscalizacoes = listaFiscalizacoes
            End If

            ' The selector stays hidden in batch mode, so no auxiliary inspector is set on the
            ' items.
            PrSelecionaFiscal1.Visible = False
            Me.ShowDialog()

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)

        End Try
    End Sub

    Private Sub frmInclusaoFiscalAuxiliar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Runs from ShowDialog inside either constructor, so chkVeicVinc starts checked each
            ' time the form opens.
            chkVeicVinc.Checked = True
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

End Class
