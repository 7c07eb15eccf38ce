' Shows one fiscalização record, found by its internal number, either read-only or with its team
' or auxiliary inspector open for editing. When Logado() returns True, the constructor fills the
' controls from web service clients, each given session data first. Otherwise it fills them from
' local RN classes, and editing stays off. In both cases it hides the cancellation or forwarding
' panel according to the situation code and shrinks GroupBox1 and the form by the hidden panels'
' heights. The record and the final function code are kept in fields, which the OK handler reads
' to choose between saving a team change and saving an auxiliary inspector change.
Imports PRD1LibC
Imports PRD1LibNET.CFunGen
Imports PRD1LibNET.clConstantes
Imports PRD1LibNET.clGeral
Imports System.Windows.Forms.Form

Public Class frmAlteracaoFiscalizacao


#Region "Declaração das Variáveis"

    ''' <summary>
    ''' Key sent by the OK handler; it is set only in the web service path and stays 0 otherwise.
    ''' </summary>
    Dim moNroIntFiscalizacao As Integer

    ''' <summary>
    ''' Record returned by the service consulta; PrOk_Click reads its codGddTipoFiscalizacao to
    ''' decide which combo to save. In the local path it stays as this new, empty instance.
    ''' </summary>
    Dim moFiscalizacaoEDWS As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

    ''' <summary>
    ''' Function code as it stands after the constructor, which can force it to "D" when an
    ''' expedient record has no auxiliary inspector; "D" makes the OK button only close the form.
    ''' </summary>
    Dim moFuncao As String
#End Region

#Region "Comportamento do Formulário"

    ''' <summary>
    ''' sFuncao "D" opens the form for viewing; any other value allows editing where the record's
    ''' type permits. Any exception is passed to TrataErro, so the form can end up only partly
    ''' filled.
    ''' </summary>
    Public Sub New(ByVal sFuncao As String, ByVal nroIntFiscalizacao As Integer)

        MyBase.New()
        InitializeComponent()

        Try
            ' Only the button bar is made read-only here; each combo is disabled separately
            ' further down, per path.
            If sFuncao.Equals("D") Then 'Se foi para visualizar, nao referencia variaveis e nem abre tabelas. So exibe.
                Me.PrOkCancelarAjuda1.ReadOnly = True
            End If

            ' Logado() chooses the data source: service clients when True, local RN classes in the
            ' Else branch.
            If Logado() Then

                Dim wsFiscalizacao As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
                gSubSetaDadosSessao(wsFiscalizacao)

                Dim fiscalizacaoEDWS As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                Dim wsCredenciado As New PRCAFLIB.CredenciadoWS.CredenciadoRNImplClient(GetBind, GetEndpointAddress("Credenciado"))
                gSubSetaDadosSessao(wsCredenciado)
                Dim credenciadoED As New PRCAFLIB.FiscalizacaoWS.credenciadoED
                Dim wsCredProfissional As New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind, GetEndpointAddress("CredenciadoProfissional"))
                gSubSetaDadosSessao(wsCredProfissional)
                Dim credProfissionalED As New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED

                Dim wsEquipe As New EquipeWS.EquipeRNImplClient(GetBind, GetEndpointAddress("Equipe"))
                gSubSetaDadosSessao(wsEquipe)
                Dim regiaoED As New EquipeWS.regiaoED
                Dim municipioRegiaoEquipeED As New EquipeWS.municipioRegiaoEquipeED
                Dim equipeED As New EquipeWS.equipeED
                ' Blank team that is appended to the team list later, giving the combo an empty
                ' choice; the OK handler rejects it because its text is empty.
                equipeED.descricao = ""
                Dim wsMotivoCancelamento As New TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImplClient(GetBind, GetEndpointAddress("MotivoCancelamentoFiscalizacao"))
                Dim wsFiscal As New PRCAFLIB.FiscalWS.FiscalRNImplClient(GetBind, GetEndpointAddress("Fiscal"))
                Dim fiscalED As New PRCAFLIB.FiscalWS.fiscalED
                gSubSetaDadosSessao(wsFiscal)

                gSubSetaDadosSessao(wsMotivoCancelamento)

                ' Only the key and its Specified flag are filled in; consulta returns the full
                ' record, which replaces this request object.
                fiscalizacaoEDWS.nroIntFiscalizacao = nroIntFiscalizacao
                fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True

                moNroIntFiscalizacao = nroIntFiscalizacao

                fiscalizacaoEDWS = wsFiscalizacao.consulta(fiscalizacaoEDWS)

                Dim wsRegiaoRN As New RegiaoRN

                ' Kept so PrOk_Click can later see the record's type without querying again.
                moFiscalizacaoEDWS = fiscalizacaoEDWS

                ' Both branches fill the municipality, seat and region boxes and build regiaoED
                ' and municipioRegiaoEquipeED, which later filter listaPorRegiaoMunicipio; they
                ' differ only in where the credential data comes from.
                If fiscalizacaoEDWS.tpProfisKgid206 = Geral.TPCreden.eDespachante Then 'Se as fiscalizacoes forem de credenciados profissionais, insere em edtCredenciado.Text o nome (Codigo e Razao Social) do credenciado Profissional

                    credProfissionalED.k205DocIdent = fiscalizacaoEDWS.docIdentKgid205 '  Guarda o numero do CPF para a consulta que ira retornar o nome do credenciado

                    credProfissionalED.k205UfDocIdent = fiscalizacaoEDWS.ufDocIdentKgid205  'E a unidade de federacao que identifica de que estado(UF), e aquele CPF

                    ' The professional is found by document number plus UF; the returned record
                    ' supplies the name, the municipality code and the UF shown below.
                    credProfissionalED = wsCredProfissional.consulta(credProfissionalED)

                    txtCredenciado.Text = credProfissionalED.k205Nome

                    If Not fiscalizacaoEDWS.credenciadoProfissionalED.municipioED Is Nothing Then txtMunicipio.Text = fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.k32NomeMunic

                    ' A codMunSedeRegiao of 0 or less means no seat municipality, so the box stays
                    ' empty instead of calling goEndereco.DescrMunicCEP.
                    If Not fiscalizacaoEDWS.credenciadoProfissionalED.municipioED Is Nothing AndAlso fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.codMunSedeRegiao > 0 Then
                        txtMunicipioSede.Text = goEndereco.DescrMunicCEP(fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.codMunSedeRegiao).NomeMunicipio
                    End If

                    If Not fiscalizacaoEDWS.credenciadoProfissionalED.municipioED Is Nothing AndAlso fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.nroIntRegiao > 0 Then
                        ' Region text is "code - description"; for example, code 7 with
                        ' description Sul shows "7 - Sul".
                        txtRegiao.Text = fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.codigoRegiao & " - " & fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.descricaoRegiao
                    Else
                        txtRegiao.Text = "Município do credenciado não esta associado a nenhuma região"
                    End If

                    ' The region is marked as specified even when municipioED is Nothing, so the
                    ' filter then carries nroIntRegiao at its default value.
                    regiaoED.nroIntRegiaoSpecified = True
                    If Not fiscalizacaoEDWS.credenciadoProfissionalED.municipioED Is Nothing Then regiaoED.nroIntRegiao = fiscalizacaoEDWS.credenciadoProfissionalED.municipioED.nroIntRegiao

                    municipioRegiaoEquipeED.codMunicKgid32Specified = True
                    ' The municipality filter uses the code from the professional lookup, not from
                    ' the fiscalização record.
                    municipioRegiaoEquipeED.codMunicKgid32 = credProfissionalED.k205CodMunic

                    prUF.Text = credProfissionalED.k205UfDocIdent
                Else
                    ' consultaDadosCredenciado supplies the code, the short name and the
                    ' municipality name, while the seat and the region below still come from
                    ' fiscalizacaoEDWS.credenciadoED.
                    credenciadoED = wsFiscalizacao.consultaDadosCredenciado(fiscalizacaoEDWS)

                    txtCredenciado.Text = credenciadoED.k200CodCliente & " - " & credenciadoED.k200NomeAbrev

                    If Not credenciadoED.municipioED Is Nothing Then txtMunicipio.Text = credenciadoED.municipioED.k32NomeMunic

                    If Not fiscalizacaoEDWS.credenciadoED.municipioED Is Nothing AndAlso fiscalizacaoEDWS.credenciadoED.municipioED.codMunSedeRegiao > 0 Then
                        txtMunicipioSede.Text = goEndereco.DescrMunicCEP(fiscalizacaoEDWS.credenciadoED.municipioED.codMunSedeRegiao).NomeMunicipio
                    End If

                    If Not fiscalizacaoEDWS.credenciadoED.municipioED Is Nothing AndAlso fiscalizacaoEDWS.credenciadoED.municipioED.nroIntRegiao > 0 Then
                        txtRegiao.Text = fiscalizacaoEDWS.credenciadoED.municipioED.codigoRegiao & " - " & fiscalizacaoEDWS.credenciadoED.municipioED.descricaoRegiao
                    Else
                        txtRegiao.Text = "Município do credenciado não esta associado a nenhuma região"
                    End If

                    regiaoED.nroIntRegiaoSpecified = True
                    If Not fiscalizacaoEDWS.credenciadoED.municipioED Is Nothing Then regiaoED.nroIntRegiao = fiscalizacaoEDWS.credenciadoED.municipioED.nroIntRegiao

                    municipioRegiaoEquipeED.codMunicKgid32Specified = True
                    ' The municipality filter for a non-professional credential comes from
                    ' k200CodMunic.
                    municipioRegiaoEquipeED.codMunicKgid32 = credenciadoED.k200CodMunic

                End If

                ' Year 1 is the default DateTime value, taken here as "no date", so that box is
                ' left empty; other dates are shown as day/month/four-digit year.
                If fiscalizacaoEDWS.dthAbertura.Year <> 1 Then txtDataAbertura.Text = fiscalizacaoEDWS.dthAbertura.ToString("dd/MM/yyyy")
                If fiscalizacaoEDWS.dthCancelamento.Year <> 1 Then txtDataCancelamento.Text = fiscalizacaoEDWS.dthCancelamento.ToString("dd/MM/yyyy")
                If fiscalizacaoEDWS.dthCargaOffline.Year <> 1 Then txtDataCargaOffline.Text = fiscalizacaoEDWS.dthCargaOffline.ToString("dd/MM/yyyy")
                If fiscalizacaoEDWS.dthEncerramento.Year <> 1 Then txtDataEncerramento.Text = fiscalizacaoEDWS.dthEncerramento.ToString("dd/MM/yyyy")
                If fiscalizacaoEDWS.dthInicio.Year <> 1 Then txtDataInicio.Text = fiscalizacaoEDWS.dthInicio.ToString("dd/MM/yyyy")

                txtIdentidade.Text = fiscalizacaoEDWS.docIdentKgid205

                ' DescrDominio turns each stored code into its description within the named
                ' domain, for both situation and type.
                txtSituacao.Text = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacaoEDWS.codGddSituacaoFiscaliz)
                txtTipoFiscalizacao.Text = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", fiscalizacaoEDWS.codGddTipoFiscalizacao)

                If fiscalizacaoEDWS.codGddTipoFiscalizacao = 2 Then 'Carrega o tipo de expediente caso e-tipo
                    If Not IsNothing(fiscalizacaoEDWS.fiscalizacaoExpedienteED) Then
                        ' Only the first expedient entry is read for the expedient type, which is
                        ' appended to the type text as " - " plus its description.
                        If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED Is Nothing Then
                            txtTipoFiscalizacao.Text &= " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente)
                        End If
                    End If
                End If

                'VIA DISTRIBUICAO DE EXPEDIENTE
                If fiscalizacaoEDWS.codGddTipoFiscalizacao = 1 Then

                    ' In view mode the saved team is added as the combo's only item and the combo
                    ' is locked; in edit mode the combo is bound to the teams for the credential's
                    ' region and municipality.
                    If sFuncao.Equals("D") Then

                        'Carrega os dados se for E-PACTO/Equipe Manual
                        cmbEquipeFiscais.Items.Add(fiscalizacaoEDWS.equipeED.descricao)
                        cmbEquipeFiscais.Text = fiscalizacaoEDWS.equipeED.descricao
                        cmbEquipeFiscais.Enabled = False
                    Else
                        ' The list is filtered by the regiaoED and municipioRegiaoEquipeED built
                        ' in the credential branch above.
                        Dim listaEquipes() As EquipeWS.equipeED = wsEquipe.listaPorRegiaoMunicipio(regiaoED, municipioRegiaoEquipeED)

                        If Not listaEquipes Is Nothing Then
                            'Adiciona equipes ao combo relacionando equipes ao muncipio e regiao de do credenciado.
                            ReDim Preserve listaEquipes(listaEquipes.Length)
                            ' The ReDim Preserve above grows the array by one slot, and the blank
                            ' team fills it; for example, 3 teams become an array of length 4 with
                            ' the blank at index 3.
                            listaEquipes(listaEquipes.Length - 1) = equipeED

                            ' Binding shows each team's Descricao; setting Text to the saved
                            ' description afterwards preselects the matching team when one is
                            ' found.
                            cmbEquipeFiscais.DataSource = listaEquipes
                            cmbEquipeFiscais.DisplayMember = "Descricao"
                            cmbEquipeFiscais.Text = fiscalizacaoEDWS.equipeED.descricao
                        End If
                    End If

                    ' Both labels are cleared before filling, so a team without members leaves
                    ' both as they were, and a team with members always overwrites them.
                    If Not fiscalizacaoEDWS.equipeED.equipeFiscal Is Nothing Then

                        lblFiscal1.Text = String.Empty
                        lblFiscal2.Text = String.Empty

                        lblFiscal1.Text = fiscalizacaoEDWS.equipeED.equipeFiscal(0).fiscalED.nomeFiscal
                        ' A one-member team leaves the second label empty.
                        If fiscalizacaoEDWS.equipeED.equipeFiscal.Length > 1 Then lblFiscal2.Text = fiscalizacaoEDWS.equipeED.equipeFiscal(1).fiscalED.nomeFiscal

                    End If

                    ' For team-type records the auxiliary inspector combo stays disabled in every
                    ' mode; only the team can be changed.
                    cmbFiscalAuxiliar.cmbFiscal1.Enabled = False

                Else 'Via Expediente
                    ' This branch covers every type other than 1. A nonzero nroIntEquipe on the
                    ' first expedient's distribution means a team was assigned, and only then is
                    ' the team combo filled.
                    If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe = 0 Then

                        If (sFuncao.Equals("D")) Then

                            'Carrega os dados se for E-PACTO
                            If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED Is Nothing Then
                                cmbEquipeFiscais.Items.Add(fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.descricao)
                                cmbEquipeFiscais.Text = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.descricao
                                cmbEquipeFiscais.Enabled = False

                                If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal Is Nothing Then

                                    lblFiscal1.Text = String.Empty
                                    lblFiscal2.Text = String.Empty

                                    lblFiscal1.Text = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal(0).fiscalED.nomeFiscal
                                    ' Same rule as the team path: a one-member team leaves the
                                    ' second label empty.
                                    If fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal.Length > 1 Then lblFiscal2.Text = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal(1).fiscalED.nomeFiscal
                                End If

                            End If
                        Else

                            ' Same team list and blank entry as the team path, but the preselected
                            ' description comes from distribuicaoExpedienteEDOrigemFiscalizacao.
                            Dim listaEquipes() As EquipeWS.equipeED = wsEquipe.listaPorRegiaoMunicipio(regiaoED, municipioRegiaoEquipeED)

                            If Not listaEquipes Is Nothing Then

                                ReDim Preserve listaEquipes(listaEquipes.Length)
                                listaEquipes(listaEquipes.Length - 1) = equipeED

                                cmbEquipeFiscais.DataSource = listaEquipes
                                cmbEquipeFiscais.DisplayMember = "Descricao"
                                cmbEquipeFiscais.Text = fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao.equipeED.descricao

                            End If
                        End If

                    End If

                    ' The inspector named on the distribution is looked up by number; a Nothing
                    ' reply leaves cmbFiscal empty.
                    If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal = 0 Then
                        fiscalED = New PRCAFLIB.FiscalWS.fiscalED
                        fiscalED.nroIntFiscal = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal
                        fiscalED.nroIntFiscalSpecified = True
                        fiscalED = wsFiscal.consulta(fiscalED)

                        If Not fiscalED Is Nothing Then cmbFiscal.Text = fiscalED.nomeFiscal
                    End If

                    ' An existing auxiliary inspector is shown by name. Without one, the combo is
                    ' locked and sFuncao is switched to "D", so moFuncao later makes OK just close
                    ' the form.
                    If Not fiscalizacaoEDWS.nroIntFiscalAuxiliar = 0 Then
                        fiscalED = New PRCAFLIB.FiscalWS.fiscalED
                        fiscalED.nroIntFiscal = fiscalizacaoEDWS.nroIntFiscalAuxiliar
                        fiscalED.nroIntFiscalSpecified = True
                        fiscalED = wsFiscal.consulta(fiscalED)

                        If Not fiscalED Is Nothing Then cmbFiscalAuxiliar.cmbFiscal1.Text = fiscalED.nomeFiscal
                    Else
                        cmbFiscalAuxiliar.cmbFiscal1.Enabled = False
                        sFuncao = "D"
                    End If

                    ' The team combo ends disabled in this branch whatever was loaded, so only the
                    ' auxiliary inspector can be edited here.
                    cmbEquipeFiscais.Enabled = False

                    ' The auxiliary combo stays enabled only when the form is in edit mode and the
                    ' record already has an auxiliary inspector.
                    If sFuncao.Equals("D") Then cmbFiscalAuxiliar.cmbFiscal1.Enabled = False
                    If fiscalizacaoEDWS.nroIntFiscalAuxiliar = 0 Then cmbFiscalAuxiliar.cmbFiscal1.Enabled = False

                End If

                ' The credential code is shown on its own label in addition to the combined
                ' credential text.
                lblCodCreden.Text = fiscalizacaoEDWS.codClienteKgid200

                ' The cancellation panel is moved into the forwarding panel's slot, so whichever
                ' one is shown sits in the same place and the height trimming below removes only
                ' the hidden space.
                pnlCancelamento.Top = pnlEncaminhamento.Top

                ' Situation 4 shows the cancellation panel, situation 3 shows the forwarding panel
                ' and checks for complements, and any other situation hides both and removes their
                ' height.
                If fiscalizacaoEDWS.codGddSituacaoFiscaliz = 4 Then

                    pnlCancelamento.Visible = True

                    ' Cancellation details arrive inside the fiscalização record, so no extra call
                    ' is needed; without them the panel is shown empty.
                    If Not fiscalizacaoEDWS.cancelamentoFiscalizacao Is Nothing Then 'Caso a situacao da fiscalizacao for a cancelada, busca o cancelamento referente a ela
                        txtMotivoCancelamento.Text = fiscalizacaoEDWS.cancelamentoFiscalizacao.motivoCancelamentoFiscalizacaoED.descricao 'Insere na caixa de texto, o motivo referente aquela no qual foi cancelada
                        txtDescricaoCancelamento.Text = fiscalizacaoEDWS.cancelamentoFiscalizacao.descricao 'Insere na caixa de texto, a descricao referente aquela no qual foi cancelada
                        txtNomeUsuarioCancelamento.Text = fiscalizacaoEDWS.cancelamentoFiscalizacao.nomeUsuarioCancelamento 'Insere na caixa de texto, o nome referente ao usuario que cancelou aquela fiscalizacao
                        txtCodUsuarioCancelamento.Text = fiscalizacaoEDWS.cancelamentoFiscalizacao.codUsuarioCancelamento
                    End If

                    ' Only the forwarding panel's height is removed, because the cancellation
                    ' panel is the one shown.
                    Me.GroupBox1.Height -= pnlEncaminhamento.Height
                    Me.Height -= pnlEncaminhamento.Height

                ElseIf fiscalizacaoEDWS.codGddSituacaoFiscaliz = 3 Then

                    If Not fiscalizacaoEDWS.encaminhamentos Is Nothing Then

                        If fiscalizacaoEDWS.encaminhamentos.Length > 0 Then

                            pnlEncaminhamento.Visible = True

                            ' Only the first forwarding entry is displayed, together with its
                            ' observation, which is fetched through the local ObsEncaminhamentoRN
                            ' by its number.
                            prTextEncaminhamento.Text = goTrataBD.DescrDominio("TIPO_ENCAMINHAMENTO", fiscalizacaoEDWS.encaminhamentos(0).codGddTipoEncaminhamento)

                            Dim wsObservacao As New ObsEncaminhamentoRN
                            Dim observacaoED As New ObsEncaminhamentoED

                            observacaoED = wsObservacao.Consulta(fiscalizacaoEDWS.encaminhamentos(0).nroIntObsEncaminhamento)

                            prTextObservacao.Text = observacaoED.descricao

                            ' Forwarding types 1 and 3 show the Ativo or Inativo situation; any
                            ' other type hides that field and shrinks the panel by its height.
                            If fiscalizacaoEDWS.encaminhamentos(0).codGddTipoEncaminhamento = 1 Or _
                                fiscalizacaoEDWS.encaminhamentos(0).codGddTipoEncaminhamento = 3 Then

                                prTextSituacao.Text = IIf(fiscalizacaoEDWS.encaminhamentos(0).tpSituacao = Geral.Situacao.Ativo, "Ativo", "Inativo")
                            Else
                                prTextSituacao.Visible = False
                                pnlEncaminhamento.Height -= prTextSituacao.Height

                            End If

                        End If

                    Else
                        ' Only the forwarding panel here: the cancellation panel is taken off below.
                        Me.GroupBox1.Height -= pnlEncaminhamento.Height
                        Me.Height -= pnlEncaminhamento.Height
                    End If

                    'Verifica se a fiscalizacao possui complementacao ou nao.
                    Dim wsComplementacaoFisc As New TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImplClient(GetBind, GetEndpointAddress("ComplementacaoFisc"))
                    ' The complement check sends only the fiscalização number with empty list
                    ' properties; any non-Nothing reply is treated as "Sim", and only Nothing
                    ' gives "Não".
                    Dim complementacaoEDWS As New TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED
                    Dim propListaEDWS As New TELLEREN.ComplementacaoFiscalizacaoWS.propriedadesLista
                    Dim listaComplementacaoEDWS() As ComplementacaoFiscalizacaoWS.complementacaoFiscED
                    gSubSetaDadosSessao(wsComplementacaoFisc)

                    complementacaoEDWS.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    complementacaoEDWS.nroIntFiscalizacaoSpecified = True

                    listaComplementacaoEDWS = wsComplementacaoFisc.lista(complementacaoEDWS, propListaEDWS)

                    If Not listaComplementacaoEDWS Is Nothing Then
                        txtPossuiComplementacao.Text = "Sim"
                    Else
                        txtPossuiComplementacao.Text = "Não"
                    End If

                    ' GroupBox1 also loses the situation field's height when its Visible reports
                    ' True, while the form loses only the cancellation panel's height.
                    Me.GroupBox1.Height -= (pnlCancelamento.Height + IIf(prTextSituacao.Visible, prTextSituacao.Height, 0))
                    Me.Height -= (pnlCancelamento.Height)

                Else
                    ' Neither panel applies, so both heights come off the group box and the form.
                    Me.GroupBox1.Height -= (pnlCancelamento.Height + pnlEncaminhamento.Height)
                    Me.Height -= (pnlCancelamento.Height + pnlEncaminhamento.Height)
                End If

                ' Every situation except 3 shows "Não", since only situation 3 runs the complement
                ' lookup.
                If fiscalizacaoEDWS.codGddSituacaoFiscaliz <> 3 Then
                    txtPossuiComplementacao.Text = "Não"
                End If

            Else
                ' Local path: the record, the credential, the cancellation and the expedients are
                ' all read by the fiscalização number. Neither field used by the OK handler is set
                ' here.
                Dim wsFiscalizacao As New FiscalizacaoRN
                Dim fiscalizacao As New FiscalizacaoED
                Dim wsCredenciado As New DadosCredenciadoRN
                Dim credenciadoED As New DadosCredenciadoED
                Dim wsCancelamento As New CancelamentoFiscalizacaoRN
                Dim cancelamentoED As New CancelamentoFiscalizacaoED
                Dim wsMotivoCanc As New MotivoCancFiscalizacaoRN
                Dim motivoCancED As New MotivoCancFiscalizacaoED
                Dim wsExpediente As New ExpedienteRN
                Dim listaExpedienteED As New List(Of ExpedienteED)
                Dim wsEquipe As New PRCAFLIB.EquipeRN
                Dim wsFiscal As New PRCAFLIB.FiscalRN
                Dim wsRegiao As New RegiaoRN

                fiscalizacao = wsFiscalizacao.ConsultaFiscalizacao(nroIntFiscalizacao)

                credenciadoED = wsCredenciado.BuscaCredenciado(nroIntFiscalizacao)

                txtTipoFiscalizacao.Text = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", fiscalizacao.CodGddTipoFiscaliz)

                ' Type 1 shows the team name only when NroIntEquipe is positive; type 2 reads the
                ' auxiliary inspector, plus the team and inspector from the first expedient's
                ' distribution.
                If fiscalizacao.CodGddTipoFiscaliz = 1 Then
                    If fiscalizacao.NroIntEquipe > 0 Then
                        Dim nome As String = wsEquipe.BuscaNomeEquipe(fiscalizacao.NroIntEquipe)
                        cmbEquipeFiscais.Items.Add(nome)
                        cmbEquipeFiscais.Text = nome
                    End If
                ElseIf fiscalizacao.CodGddTipoFiscaliz = 2 Then
                    If fiscalizacao.NroIntFiscalAuxiliar > 0 Then
                        Me.cmbFiscalAuxiliar.Text = wsFiscal.ConsultaNomeFiscal(fiscalizacao.NroIntFiscalAuxiliar)
                    End If
                    Dim listaExp As New List(Of ExpedienteED)
                    Dim wsDistribExp As New DistribuicaoExpedienteRN
                    ' Only the first expedient supplies the team, the inspector and the expedient
                    ' type appended to the type text.
                    listaExp = wsExpediente.BuscaExpedientesDaFiscalizacao(fiscalizacao.NroIntFiscalizacao)
                    If Not listaExp Is Nothing Then
                        If listaExp.Count > 0 Then
                            Dim nroIntFiscal As Integer = wsDistribExp.BuscaNroIntFiscal(listaExp(0).NroIntExpediente)
                            Dim nroIntEquipe As Integer = wsDistribExp.BuscaNroIntEquipe(listaExp(0).NroIntExpediente)
                            If nroIntEquipe > 0 Then
                                Dim nome As String = wsEquipe.BuscaNomeEquipe(nroIntEquipe)
                                cmbEquipeFiscais.Items.Add(nome)
                                cmbEquipeFiscais.Text = nome
                            End If
                            If nroIntFiscal > 0 Then
                                cmbFiscal.Text = wsFiscal.ConsultaNomeFiscal(nroIntFiscal)
                            End If

                            If fiscalizacao.NroIntFiscalAuxiliar > 0 Then
                                cmbFiscalAuxiliar.cmbFiscal1.Text = wsFiscal.ConsultaNomeFiscal(fiscalizacao.NroIntFiscalAuxiliar)
                            End If

                            txtTipoFiscalizacao.Text &= " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", listaExp(0).CodGddTpExpediente)
                        End If
                    End If
                End If

                ' Here the "no date" marker differs by field: year 1 for opening and offline load,
                ' year 1899 for cancellation, closing and start.
                If fiscalizacao.DthAbertura.Year <> 1 Then Me.txtDataAbertura.Text = fiscalizacao.DthAbertura.ToString("dd/MM/yyyy")
                If fiscalizacao.DthCancelamento.Value.Year <> 1899 Then Me.txtDataCancelamento.Text = fiscalizacao.DthCancelamento.Value.ToString("dd/MM/yyyy")
                If fiscalizacao.DthCargaOffline.Year <> 1 Then Me.txtDataCargaOffline.Text = fiscalizacao.DthCargaOffline.ToString("dd/MM/yyyy")
                If fiscalizacao.DthEncerramento.Year <> 1899 Then Me.txtDataEncerramento.Text = fiscalizacao.DthEncerramento.ToString("dd/MM/yyyy")
                If fiscalizacao.DthInicio.Year <> 1899 Then Me.txtDataInicio.Text = fiscalizacao.DthInicio.ToString("dd/MM/yyyy")

                txtIdentidade.Text = fiscalizacao.DocIdentKgid205

                txtMunicipio.Text = credenciadoED.TxtMunicipio

                txtMunicipioSede.Text = goEndereco.DescrMunicCEP(credenciadoED.CodMunicipioSede).NomeMunicipio

                If credenciadoED.NroIntRegiao > 0 Then
                    ' The region text comes from RegiaoRN by number; when NroIntRegiao is 0 or
                    ' less, the fixed message is shown instead.
                    txtRegiao.Text = wsRegiao.CodigoEDescricaoRegiao(CType(credenciadoED.NroIntRegiao, Integer))
                Else
                    txtRegiao.Text = "Município do credenciado não esta associado a nenhuma região."
                End If

                txtSituacao.Text = goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacao.CodGddSituacaoFiscaliz)

                lblCodCreden.Text = fiscalizacao.CodClienteKgid200

                ' Professionals show the name and the document UF; other credentials show "code -
                ' NomeFantasia", with the code taken from the fiscalização record.
                If fiscalizacao.TpProfisKgid206 = Geral.TPCreden.eDespachante Then
                    txtCredenciado.Text = credenciadoED.Nome
                    prUF.Text = fiscalizacao.UfDocIdentKgid205
                Else
                    txtCredenciado.Text = fiscalizacao.CodClienteKgid200 & " - " & credenciadoED.NomeFantasia
                End If

                ' The local path never enables the auxiliary inspector combo.
                cmbFiscalAuxiliar.cmbFiscal1.Enabled = False

                If fiscalizacao.CodGddSituacaoFiscaliz = 4 Then

                    pnlCancelamento.Visible = True

                    ' The cancellation is looked up by fiscalização number, and its motive by the
                    ' cancellation's own motive number; either lookup returning Nothing leaves its
                    ' box empty.
                    cancelamentoED = wsCancelamento.Consulta(fiscalizacao.NroIntFiscalizacao)

                    If Not cancelamentoED Is Nothing Then
                        txtDescricaoCancelamento.Text = cancelamentoED.Descricao

                        motivoCancED = wsMotivoCanc.Consulta(cancelamentoED.NroIntMotCancFiscal)

                        If Not motivoCancED Is Nothing Then
                            txtMotivoCancelamento.Text = motivoCancED.Descricao
                        End If

                    End If

                    Me.GroupBox1.Height -= pnlEncaminhamento.Height
                    Me.Height -= pnlEncaminhamento.Height

                ElseIf fiscalizacao.CodGddSituacaoFiscaliz = 3 Then
                    Dim listaEncaminhamentoED As New List(Of EncaminhamentoED)
                    Dim wsEncaminhamento As New EncaminhamentoRN
                    listaEncaminhamentoED = wsEncaminhamento.BuscaEncaminhamentos(fiscalizacao.NroIntFiscalizacao)
                    If Not listaEncaminhamentoED Is Nothing Then

                        Dim wsObservacao As New ObsEncaminhamentoRN
                        Dim observacaoED As New ObsEncaminhamentoED

                        Dim encaminhamento As New EncaminhamentoED

                        pnlEncaminhamento.Visible = True

                        ' Only the first forwarding entry is displayed, as in the service path.
                        encaminhamento = listaEncaminhamentoED.Item(0)

                        prTextEncaminhamento.Text = goTrataBD.DescrDominio("TIPO_ENCAMINHAMENTO", encaminhamento.codGddTipoEncamin)
                        prTextEncaminhamento.Visible = True

                        observacaoED = wsObservacao.Consulta(encaminhamento.nroIntObsEncamin)
                        prTextObservacao.Text = observacaoED.descricao

                        ' Types 1 and 3 show the situation, and other types hide it and shrink the
                        ' panel, which matches the service path's rule.
                        If encaminhamento.codGddTipoEncamin = 1 Or encaminhamento.codGddTipoEncamin = 3 Then 'Verifica o tipo de encaminhamento

                            prTextSituacao.Text = IIf(listaEncaminhamentoED(0).tpSituacao = Geral.Situacao.Ativo, "Ativo", "Inativo")
                            prTextSituacao.Visible = True

                        Else
                            prTextSituacao.Visible = False
                            pnlEncaminhamento.Height -= prTextSituacao.Height
                        End If

                    Else
                        ' With no forwarding list, both panel heights come off here, before the
                        ' common trimming below.
                        Me.GroupBox1.Height -= (pnlCancelamento.Height + pnlEncaminhamento.Height)
                        Me.Height -= (pnlCancelamento.Height + pnlEncaminhamento.Height)
                    End If

                    ' Unlike the service path, the form here also loses the situation field's
                    ' height together with the cancellation panel.
                    Me.GroupBox1.Height -= (pnlCancelamento.Height + IIf(prTextSituacao.Visible, prTextSituacao.Height, 0))
                    Me.Height -= (pnlCancelamento.Height + IIf(prTextSituacao.Visible, prTextSituacao.Height, 0))

                Else
                    Me.GroupBox1.Height -= (pnlEncaminhamento.Height + pnlCancelamento.Height)
                    Me.Height -= (pnlEncaminhamento.Height + pnlCancelamento.Height)
                End If


                ' The local path always ends view-only for the team combo and never checks
                ' complements.
                cmbEquipeFiscais.Enabled = False
                txtPossuiComplementacao.Text = "Não"
            End If

            ' The shared inspector user control is relabelled here for its auxiliary role.
            Me.cmbFiscalAuxiliar.Label2.Text = "Fiscal Auxiliar:"

            ' Stored after any switch to "D" made above, so the title and the OK handler see the
            ' final mode.
            moFuncao = sFuncao

            If moFuncao.Equals("D") Then
                Me.Text = "Consultar Fiscalização."
            Else
                Me.Text = "Editar Fiscalização."
            End If
        Catch ex As Exception
            ' Errors from any service or lookup end construction at that step and are passed to
            ' TrataErro.
            TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves only when Logado() is True and the form is not in view mode; otherwise it just closes.
    ''' The request carries only the key, the type and the changed field, each with its Specified
    ''' flag.
    ''' </summary>
    Private Sub PrOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim wsFiscalizacao As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
        Dim fiscalizacaoEDWS As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

        Try
            If Logado() And Not moFuncao.Equals("D") Then

                gSubSetaDadosSessao(wsFiscalizacao)

                fiscalizacaoEDWS.nroIntFiscalizacao = moNroIntFiscalizacao
                fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True

                ' The stored record's type chooses what to save: type 1 saves the team, and any
                ' other type saves the auxiliary inspector.
                If moFiscalizacaoEDWS.codGddTipoFiscalizacao = 1 Then
                    If Not cmbEquipeFiscais.SelectedItem Is Nothing Then
                        fiscalizacaoEDWS.codGddTipoFiscalizacao = 1
                        fiscalizacaoEDWS.codGddTipoFiscalizacaoSpecified = True
                        ' The blank team appended to the list has an empty description, so
                        ' choosing it leaves Text empty and brings this warning.
                        If Not cmbEquipeFiscais.Text.Equals("") Then
                            ' SelectedItem is typed as Object, so NroIntEquipe is resolved at run
                            ' time through late binding on the bound team object.
                            fiscalizacaoEDWS.nroIntEquipe = cmbEquipeFiscais.SelectedItem.NroIntEquipe
                            fiscalizacaoEDWS.nroIntEquipeSpecified = True
                            ' The same service call saves both kinds of change, told apart by
                            ' codGddTipoFiscalizacao.
                            wsFiscalizacao.alteraEquipeFiscalAux(fiscalizacaoEDWS)
                            MsgBox("Fiscalização alterada com sucesso.")
                            Me.Close()
                        Else
                            goGeral.FunGen.Aviso("Selecione uma equipe.", Nothing)
                        End If
                    Else
                        goGeral.FunGen.Aviso("Selecione uma equipe.", Nothing)
                    End If
                Else
                    ' With no auxiliary inspector chosen, nothing is saved and no warning is
                    ' shown, so the form stays open.
                    If Not Me.cmbFiscalAuxiliar.cmbFiscal1.SelectedItem Is Nothing Then
                        If Not Me.cmbFiscalAuxiliar.cmbFiscal1.Text.Equals("") Then
                            fiscalizacaoEDWS.nroIntFiscalAuxiliar = Me.cmbFiscalAuxiliar.cmbFiscal1.SelectedItem.nroIntFiscal
                            fiscalizacaoEDWS.nroIntFiscalAuxiliarSpecified = True
                            ' Type 2 is sent for every record that is not type 1.
                            fiscalizacaoEDWS.codGddTipoFiscalizacao = 2
                            fiscalizacaoEDWS.codGddTipoFiscalizacaoSpecified = True
                            wsFiscalizacao.alteraEquipeFiscalAux(fiscalizacaoEDWS)
                            MsgBox("Fiscalização alterada com sucesso.")
                            Me.Close()
                        End If
                    End If
                End If

            Else
                ' Reached in view mode or when Logado() is False; the form closes without saving.
                Me.Close()
            End If
        Catch ex As Exception
            TrataErro(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each time the form is activated, focus returns to the button bar.
    ''' </summary>
    Private Sub frmAlteracaoFiscalizacao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.PrOkCancelarAjuda1.Focus()
    End Sub

#End Region

End Class
