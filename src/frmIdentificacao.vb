' Shows the identification header of one inspection record: its code, type, accredited party,
' address, validity, team and inspectors. It also lets the start date be edited and saved, closes
' the inspection, and prints process reports. A screen is built by one of two constructors: one
' takes a web-service fiscalizacaoED and queries the PRCAFLIB service clients, the other takes a
' local FiscalizacaoED and reads through the RN classes. Later handlers choose their branch with
' Logado(), so that result must match the constructor used, because only the matching field is
' ever set. The start date is saved on leaving the box (local path), on disposal, and before
' closing; vemDoEncerrar keeps the disposal save out of the close flow.
Imports PRCAFLIB
Imports System.ServiceModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmIdentificacao

    ''' <summary>
    ''' Local record, set only by the FiscalizacaoED constructor. It stays Nothing on a screen built
    ''' from a web-service record, so every branch that reads it must first have seen Logado()
    ''' return False.
    ''' </summary>
    Dim fiscalizacaoED As FiscalizacaoED
    ''' <summary>
    ''' Web-service record, set by the first constructor. AlteraDataInicioFiscalizacao replaces it
    ''' with a fresh consulta result after a start-date change, so later closes and prints read the
    ''' reloaded values.
    ''' </summary>
    Dim fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
    ''' <summary>
    ''' miTpCreden picks the button caption, the fields filled for each item and the report
    ''' template. The cases eCFC, eCRVA, eCRD and eFPT (1, 5, 10 and 20) in both constructors and in
    ''' btnImprimirProcessos_Click must stay the same set.
    ''' </summary>
    Dim miTpCreden As Integer = 0
    ''' <summary>
    ''' Situation code copied from whichever record built the screen. btnImprimirProcInt_Click uses
    ''' it to choose between the stored PDF (3 or 6) and a report built on the spot (any other
    ''' value).
    ''' </summary>
    Dim m_tpSituacao As Integer = 0
    ''' <summary>
    ''' Raised while frmListarResponsavel runs during closing. If ParentForm.Close disposes this
    ''' screen while the flag is True, the Disposed handler skips its start-date save.
    ''' </summary>
    Dim vemDoEncerrar As Boolean = False

    ''' <summary>
    ''' For situations 3 and 6 the report comes from FiscalizacaoPdfRN.ExibirPDF with the record
    ''' number and kind 2. Other situations build it with MontaRelatorioProcIntOnLine or
    ''' MontaRelatorioProcInt, chosen by Logado(). Any error goes to TrataErro, and Finally hides
    ''' and clears the status label on both outcomes.
    ''' </summary>
    Private Sub btnImprimirProcInt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirProcInt.Click

        Try

            lblStatus.Text = "Montando Relatório..."
            lblStatus.Visible = True
            ' Refresh paints the status text at once, because the report work below runs on the UI
            ' thread before the label would otherwise be redrawn.
            lblStatus.Refresh()

            If m_tpSituacao = 3 Or m_tpSituacao = 6 Then
                Dim rpFiscal As New TELLEREN.FiscalizacaoPdfRN

                If Logado() Then
                    rpFiscal.ExibirPDF(fiscalizacaoEDWS.nroIntFiscalizacao, 2)
                Else
                    rpFiscal.ExibirPDF(fiscalizacaoED.NroIntFiscalizacao, 2)
                End If
            Else
                If Logado() Then
                    MontaRelatorioProcIntOnLine(fiscalizacaoEDWS.nroIntFiscalizacao, "", "", 0)
                Else
                    MontaRelatorioProcInt(fiscalizacaoED.NroIntFiscalizacao, "", Nothing, Nothing)
                End If

            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao carregar o formulário geral", ex)
        Finally
            lblStatus.Visible = False
            lblStatus.Text = String.Empty
        End Try

    End Sub

    ''' <summary>
    ''' Builds the screen from a web-service record. The parameter is never reassigned, so ByRef
    ''' writes nothing back; the record is only stored in the field. Finally hands all four clients
    ''' to FechaCliente whether or not this run created them, so credProfissionalRNImplClient can be
    ''' Nothing there.
    ''' </summary>
    Public Sub New(ByRef fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim endereco As String = Nothing
        Dim enderecoAux As String = Nothing
        Dim oFiscalWS As PRCAFLIB.FiscalWS.fiscalED
        Dim dadosCredenciadoRNImplClient As PRCAFLIB.DadosCredenciadoWS.DadosCredenciadoRNImplClient
        Dim fiscalRNImplClient As PRCAFLIB.FiscalWS.FiscalRNImplClient
        Dim fiscalizacaoRNImplClient As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient
        Dim oDadosCredenciadoWS As PRCAFLIB.DadosCredenciadoWS.dadosCredenciadoED
        Dim listaDadosCredenciadoWS() As PRCAFLIB.DadosCredenciadoWS.dadosCredenciadoED
        Dim oPropriedadesLista As PRCAFLIB.DadosCredenciadoWS.propriedadesLista
        Dim oCredProfissionalWS As PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED
        Dim credProfissionalRNImplClient As PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient
        Dim oCredenciadoWS As PRCAFLIB.FiscalizacaoWS.credenciadoED

        Try
            fiscalizacaoRNImplClient = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
            dadosCredenciadoRNImplClient = New PRCAFLIB.DadosCredenciadoWS.DadosCredenciadoRNImplClient(GetBind, GetEndpointAddress("DadosCredenciado"))
            fiscalRNImplClient = New PRCAFLIB.FiscalWS.FiscalRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("Fiscal"))
            oFiscalWS = New PRCAFLIB.FiscalWS.fiscalED

            ' Session data is set up front on the fiscal and fiscalizacao clients because either
            ' may be called below. The other two clients get theirs only inside the branch that
            ' uses them.
            CCafGen.gSubSetaDadosSessao(fiscalRNImplClient)
            gSubSetaDadosSessao(fiscalizacaoRNImplClient)

            ' Disabled by default. Only the branch for situations other than 3 and 6 can turn it
            ' back on, and only when the start date is editable.
            btnEncerrarFiscalizacao.Enabled = False

            Me.fiscalizacaoEDWS = fiscalizacaoEDWS

            m_tpSituacao = fiscalizacaoEDWS.codGddSituacaoFiscaliz

            lblCodFiscaliz.Text = fiscalizacaoEDWS.codAnoSeq

            lblTipoFiscaliz.Text = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", fiscalizacaoEDWS.codGddTipoFiscalizacao)

            ' For situations 3 and 6 the party data comes from DadosCredenciado in two calls:
            ' lista by inspection number, then consulta on the first entry's id. The start date
            ' ends read-only.
            If m_tpSituacao = 3 Or m_tpSituacao = 6 Then
                oDadosCredenciadoWS = New PRCAFLIB.DadosCredenciadoWS.dadosCredenciadoED
                oPropriedadesLista = New PRCAFLIB.DadosCredenciadoWS.propriedadesLista

                gSubSetaDadosSessao(dadosCredenciadoRNImplClient)

                oDadosCredenciadoWS.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                oDadosCredenciadoWS.nroIntFiscalizacaoSpecified = True

                listaDadosCredenciadoWS = dadosCredenciadoRNImplClient.lista(oDadosCredenciadoWS, oPropriedadesLista)

                If Not listaDadosCredenciadoWS Is Nothing Then
                    ' Only the first listed entry is used; further entries for the same inspection
                    ' are ignored.
                    oDadosCredenciadoWS.nroIntDadosCredenciado = listaDadosCredenciadoWS(0).nroIntDadosCredenciado
                    oDadosCredenciadoWS.nroIntDadosCredenciadoSpecified = True

                    oDadosCredenciadoWS = dadosCredenciadoRNImplClient.consulta(oDadosCredenciadoWS)

                    If Not oDadosCredenciadoWS Is Nothing Then
                        ' For eDespachante the three caption labels become Nome, RG and UF, and
                        ' their value labels move to just right of the new captions (+35 and +25
                        ' pixels). The same layout is repeated in the other branch and in the
                        ' second constructor.
                        If fiscalizacaoEDWS.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                            Label1.Text = "Nome: "
                            lblCodCredenciado.Text = oDadosCredenciadoWS.nome
                            lblCodCredenciado.Location = New System.Drawing.Point(Label1.Location.X + 35, Label1.Location.Y)
                            Label2.Text = "RG: "
                            lblNome.Text = fiscalizacaoEDWS.docIdentKgid205
                            lblNome.Location = New System.Drawing.Point(Label2.Location.X + 25, Label2.Location.Y)
                            Label7.Text = "UF: "
                            lblNomeFantasia.Text = fiscalizacaoEDWS.ufDocIdentKgid205
                            lblNomeFantasia.Location = New System.Drawing.Point(Label7.Location.X + 25, Label7.Location.Y)
                        Else
                            lblCodCredenciado.Text = fiscalizacaoEDWS.codClienteKgid200
                            lblNome.Text = oDadosCredenciadoWS.nome
                            lblNomeFantasia.Text = oDadosCredenciadoWS.nomeFantasia
                        End If

                        lblEndereco.Text = oDadosCredenciadoWS.endereco
                        lblCidade.Text = oDadosCredenciadoWS.nomeMunicipio
                        lblCep.Text = CStr(oDadosCredenciadoWS.cep)
                        lblTelefones.Text = CStr(oDadosCredenciadoWS.telefone)

                        ' Year 1 is DateTime's default value. A default validity date therefore
                        ' leaves the label blank instead of printing 01/01/0001; the start date
                        ' below is handled the same way.
                        If Not oDadosCredenciadoWS.dthValidadeCreden.Year.Equals(1) Then
                            lblDataValidadeCreden.Text = oDadosCredenciadoWS.dthValidadeCreden.ToString("dd/MM/yyyy")
                        End If

                        If Not fiscalizacaoEDWS.dthInicio.Year.Equals(1) Then
                            txtInicioFiscalizacao.Text = fiscalizacaoEDWS.dthInicio.ToString("dd/MM/yyyy")
                        End If

                        txtInicioFiscalizacao.ReadOnly = True
                    End If
                End If
            Else
                ' For other situations a dispatcher is read from CredenciadoProfissional by
                ' document and state, and any other party comes from consultaDadosCredenciado.
                ' Edit rights are then decided by permission, not fixed.
                If fiscalizacaoEDWS.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                    credProfissionalRNImplClient = New PRCAFLIB.CredenciadoProfissionalWS.CredenciadoProfissionalRNImplClient(GetBind, GetEndpointAddress("CredenciadoProfissional"))

                    gSubSetaDadosSessao(credProfissionalRNImplClient)

                    oCredProfissionalWS = New PRCAFLIB.CredenciadoProfissionalWS.credenciadoProfissionalED
                    oCredProfissionalWS.k205DocIdent = fiscalizacaoEDWS.docIdentKgid205
                    oCredProfissionalWS.k205UfDocIdent = fiscalizacaoEDWS.ufDocIdentKgid205

                    ' The lookup key is the document number and its state copied from the record.
                    ' The result replaces the request object, and its nested municipioED and
                    ' tipoProfissionalED supply the city, postcode and validity below.
                    oCredProfissionalWS = credProfissionalRNImplClient.consulta(oCredProfissionalWS)

                    Label1.Text = "Nome: "
                    lblCodCredenciado.Text = oCredProfissionalWS.k205Nome
                    lblCodCredenciado.Location = New System.Drawing.Point(Label1.Location.X + 35, Label1.Location.Y)
                    Label2.Text = "RG: "
                    lblNome.Text = oCredProfissionalWS.k205DocIdent
                    lblNome.Location = New System.Drawing.Point(Label2.Location.X + 25, Label2.Location.Y)
                    Label7.Text = "UF: "
                    lblNomeFantasia.Text = oCredProfissionalWS.k205UfDocIdent
                    lblNomeFantasia.Location = New System.Drawing.Point(Label7.Location.X + 25, Label7.Location.Y)

                    ' endereco starts as Nothing and is passed as the second-to-last argument;
                    ' whatever it holds after the call is what lblEndereco shows. enderecoAux is
                    ' passed but never displayed.
                    CEndereco().MontaEndereco2(oCredProfissionalWS.k205CodMunic, oCredProfissionalWS.k205CodLogr, oCredProfissionalWS.k205Nro, oCredProfissionalWS.k205Compl, oCredProfissionalWS.k205Cep, , , , , endereco, enderecoAux)

                    lblEndereco.Text = endereco
                    lblCidade.Text = oCredProfissionalWS.municipioED.k32NomeMunic
                    lblCep.Text = CStr(oCredProfissionalWS.municipioED.k32Cep)
                    lblTelefones.Text = oCredProfissionalWS.k205Ddd & " - " & oCredProfissionalWS.k205NroFone
                    ' The professional's k206SamdVen value goes through FormataDataYYYYMMDD and is
                    ' then rendered with the dd/MM/yyyy pattern, matching the other date labels.
                    lblDataValidadeCreden.Text = FormataDataYYYYMMDD(oCredProfissionalWS.tipoProfissionalED.k206SamdVen).ToString("dd/MM/yyyy")
                Else
                    oCredenciadoWS = New PRCAFLIB.FiscalizacaoWS.credenciadoED
                    oCredenciadoWS = fiscalizacaoRNImplClient.consultaDadosCredenciado(fiscalizacaoEDWS)

                    ' If the service returns Nothing, every party label keeps its designer text
                    ' and only the start-date and team logic below runs.
                    If Not oCredenciadoWS Is Nothing Then
                        lblCodCredenciado.Text = oCredenciadoWS.k200CodCliente
                        lblNome.Text = oCredenciadoWS.k200RzSocial
                        lblNomeFantasia.Text = oCredenciadoWS.k200NomeAbrev

                        CEndereco().MontaEndereco2(oCredenciadoWS.k200CodMunic, oCredenciadoWS.k200CodLogr, oCredenciadoWS.k200Nro, oCredenciadoWS.k200Compl, oCredenciadoWS.k200Cep, , , , , endereco, enderecoAux)

                        lblEndereco.Text = endereco
                        lblCidade.Text = oCredenciadoWS.municipioED.k32NomeMunic
                        lblCep.Text = CStr(oCredenciadoWS.municipioED.k32Cep)

                        ' Only the first telephone entry is shown. When telefoneED is Nothing the
                        ' phone label is left unchanged.
                        If Not oCredenciadoWS.telefoneED Is Nothing Then lblTelefones.Text = oCredenciadoWS.telefoneED(0).k193Ddd & " - " & oCredenciadoWS.telefoneED(0).k193NroFone

                        lblDataValidadeCreden.Text = FormataDataYYYYMMDD(oCredenciadoWS.k200SamVencto).ToString("dd/MM/yyyy")
                    End If
                End If

                If Not fiscalizacaoEDWS.dthInicio.Year.Equals(1) Then
                    txtInicioFiscalizacao.Text = fiscalizacaoEDWS.dthInicio.ToString("dd/MM/yyyy")
                End If

                ' Editability comes from VerificaPermissaoPreencherFormularioOnLine, and the close
                ' button copies it. A user who may not fill the form can therefore neither change
                ' the date nor close the inspection.
                txtInicioFiscalizacao.ReadOnly = Not VerificaPermissaoPreencherFormularioOnLine(fiscalizacaoEDWS)
                btnEncerrarFiscalizacao.Enabled = Not txtInicioFiscalizacao.ReadOnly
            End If

            ' Type 1 reads its team from the record's own equipeED. Type 2 reads it from the
            ' distribution of the first linked expedient, plus an optional auxiliary fiscal.
            If fiscalizacaoEDWS.codGddTipoFiscalizacao = 1 Then
                lblEquipe.Text = fiscalizacaoEDWS.equipeED.descricao
                ' The team names come from the first two entries of equipeFiscal; a one-member team
                ' leaves the second name empty.
                lblNomeFiscal1.Text = fiscalizacaoEDWS.equipeED.equipeFiscal(0).fiscalED.nomeFiscal
                If fiscalizacaoEDWS.equipeED.equipeFiscal.Length > 1 Then lblNomeFiscal2.Text = fiscalizacaoEDWS.equipeED.equipeFiscal(1).fiscalED.nomeFiscal

            ElseIf fiscalizacaoEDWS.codGddTipoFiscalizacao = 2 Then

                ' Type 2 appends the first expedient's type description to the type label. If the
                ' distribution has a team number other than 0, the embedded team supplies the
                ' names. Otherwise a fiscal number other than 0 is looked up through
                ' fiscalRNImplClient for the first name slot.
                If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED Is Nothing Then
                    If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED Is Nothing Then
                        lblTipoFiscaliz.Text &= " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.codGddTipoExpediente)

                        If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull Is Nothing Then
                            If fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntEquipe <> 0 Then
                                If Not fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED Is Nothing Then
                                    lblEquipe.Text = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.descricao
                                    lblNomeFiscal1.Text = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal(0).fiscalED.nomeFiscal
                                    If fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal.Length > 1 Then lblNomeFiscal2.Text = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.equipeED.equipeFiscal(1).fiscalED.nomeFiscal
                                End If
                            ElseIf fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal <> 0 Then
                                ' Reuses the fiscalED created at the start of the constructor.
                                ' Only the number and its Specified flag are set before the
                                ' lookup.
                                oFiscalWS.nroIntFiscal = fiscalizacaoEDWS.fiscalizacaoExpedienteED(0).expedienteED.distribuicaoExpedienteDevolNull.nroIntFiscal
                                oFiscalWS.nroIntFiscalSpecified = True

                                oFiscalWS = fiscalRNImplClient.consulta(oFiscalWS)

                                If Not oFiscalWS Is Nothing Then lblNomeFiscal1.Text = oFiscalWS.nomeFiscal
                            End If
                        End If
                    End If
                End If

                ' The auxiliary fiscal goes into the second name slot after the distribution
                ' logic, so it replaces any second team member written just above.
                If fiscalizacaoEDWS.nroIntFiscalAuxiliar <> 0 Then
                    oFiscalWS = New PRCAFLIB.FiscalWS.fiscalED
                    oFiscalWS.nroIntFiscal = fiscalizacaoEDWS.nroIntFiscalAuxiliar
                    oFiscalWS.nroIntFiscalSpecified = True

                    oFiscalWS = fiscalRNImplClient.consulta(oFiscalWS)

                    If Not oFiscalWS Is Nothing Then lblNomeFiscal2.Text = oFiscalWS.nomeFiscal
                End If

            End If

            miTpCreden = fiscalizacaoEDWS.tpCredenKgid213

            ' Any credential kind outside the four cases leaves the print button disabled, so
            ' btnImprimirProcessos_Click only ever runs for eCFC, eCRVA, eCRD or eFPT.
            Select Case miTpCreden

                Case Geral.TPCreden.eCFC
                    btnImprimirProcessos.Text = "Imprimir RENACHs"

                Case Geral.TPCreden.eCRVA, Geral.TPCreden.eCRD
                    btnImprimirProcessos.Text = "Imprimir Processos"

                Case Geral.TPCreden.eFPT
                    btnImprimirProcessos.Text = "Imprimir Autorizações"

                Case Else
                    btnImprimirProcessos.Enabled = False

            End Select

        Catch ex As Exception
            ' The failure is wrapped, with the original as inner exception, and rethrown to the
            ' code creating the screen, after Finally has closed the clients.
            Throw New Exception("Ocorreu um erro ao abrir a identificação", ex)
        Finally
            FechaCliente(fiscalizacaoRNImplClient)
            FechaCliente(dadosCredenciadoRNImplClient)
            FechaCliente(fiscalRNImplClient)
            FechaCliente(credProfissionalRNImplClient)
        End Try

    End Sub

#Region "Fiscalização offline"
    ''' <summary>
    ''' Builds the screen from a local record through the RN classes. No service clients are opened,
    ''' so there is nothing to close. Unlike the web-service constructor, it tests TpProfisKgid206 =
    ''' 0 rather than eDespachante, and edit rights depend only on the situation code.
    ''' </summary>
    Public Sub New(ByRef fiscalizacaoED As FiscalizacaoED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim oCredenciadoED As New DadosCredenciadoED
        Dim oDadosCredenciadoRN As New DadosCredenciadoRN
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oFiscalED As New FiscalED
        Dim oFiscalRN As New FiscalRN
        Dim oEquipeRN As New EquipeRN

        Try
            Me.fiscalizacaoED = fiscalizacaoED

            ' Party data is looked up by inspection number and feeds every address and contact
            ' label below.
            oCredenciadoED = oDadosCredenciadoRN.BuscaCredenciado(fiscalizacaoED.NroIntFiscalizacao)

            lblCodFiscaliz.Text = fiscalizacaoED.SeqCodFisc

            lblTipoFiscaliz.Text = goTrataBD.DescrDominio("TIPO_FISCALIZACAO", fiscalizacaoED.CodGddTipoFiscaliz)

            m_tpSituacao = fiscalizacaoED.CodGddSituacaoFiscaliz

            ' TpProfisKgid206 = 0 shows the client code, name and trade name. Any other value
            ' switches to the Nome/RG/UF layout, filled from the party name and the record's
            ' document fields.
            If fiscalizacaoED.TpProfisKgid206 = 0 Then
                lblCodCredenciado.Text = fiscalizacaoED.CodClienteKgid200
                lblNomeFantasia.Text = oCredenciadoED.NomeFantasia
                lblNome.Text = oCredenciadoED.Nome
            Else
                Label1.Text = "Nome: "
                lblCodCredenciado.Text = oCredenciadoED.Nome
                lblCodCredenciado.Location = New System.Drawing.Point(Label1.Location.X + 35, Label1.Location.Y)
                Label2.Text = "RG: "
                lblNome.Text = fiscalizacaoED.DocIdentKgid205
                lblNome.Location = New System.Drawing.Point(Label2.Location.X + 25, Label2.Location.Y)
                Label7.Text = "UF: "
                lblNomeFantasia.Text = fiscalizacaoED.UfDocIdentKgid205
                lblNomeFantasia.Location = New System.Drawing.Point(Label7.Location.X + 25, Label7.Location.Y)
            End If

            lblEndereco.Text = oCredenciadoED.Endereco
            lblCidade.Text = oCredenciadoED.TxtMunicipio
            lblCep.Text = oCredenciadoED.Cep

            ' The phone label is only overwritten when Telefone is not Nothing; otherwise it keeps
            ' its designer text.
            If Not oCredenciadoED.Telefone Is Nothing Then
                lblTelefones.Text = oCredenciadoED.Telefone
            End If
            ' A start date in year 1899 is neither shown nor made editable here. Otherwise
            ' situations 1, 2, 3 and 6 show it and unlock the box, but 3 and 6 are locked again
            ' further down.
            If Not fiscalizacaoED.DthInicio.Year.Equals(1899) Then
                If fiscalizacaoED.CodGddSituacaoFiscaliz = 1 Or
                fiscalizacaoED.CodGddSituacaoFiscaliz = 2 Or
                fiscalizacaoED.CodGddSituacaoFiscaliz = 3 Or
                    fiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then

                    txtInicioFiscalizacao.Text = fiscalizacaoED.DthInicio.ToString("dd/MM/yyyy")

                    txtInicioFiscalizacao.ReadOnly = False

                End If
            End If
            ' DthValidadeCreden is numeric here. A value of 0 or less leaves the label empty; a
            ' positive value is formatted by FormataDataYYYYMMDD.
            If oCredenciadoED.DthValidadeCreden > 0 Then
                lblDataValidadeCreden.Text = FormataDataYYYYMMDD(oCredenciadoED.DthValidadeCreden)
            End If


            ' Type 1 takes the team name from NroIntEquipe and the first two fiscals returned for
            ' the inspection. An empty list leaves both name labels unchanged.
            If fiscalizacaoED.CodGddTipoFiscaliz = 1 Then
                lblEquipe.Text = oEquipeRN.BuscaNomeEquipe(fiscalizacaoED.NroIntEquipe)

                Dim listaFiscais As New List(Of FiscalED)

                listaFiscais = oFiscalRN.BuscaFiscaisDaFiscalizacao(fiscalizacaoED.NroIntFiscalizacao)

                If listaFiscais.Count > 0 Then
                    lblNomeFiscal1.Text = listaFiscais(0).NomeFiscal
                    If listaFiscais.Count > 1 Then lblNomeFiscal2.Text = listaFiscais(1).NomeFiscal
                End If

            ElseIf fiscalizacaoED.CodGddTipoFiscaliz = 2 Then

                ' The auxiliary fiscal is written first. A linked team with exactly two members
                ' can replace it further down, because that block writes the second slot later.
                If fiscalizacaoED.NroIntFiscalAuxiliar > 0 Then
                    lblNomeFiscal2.Text = oFiscalRN.ConsultaNomeFiscal(fiscalizacaoED.NroIntFiscalAuxiliar)
                End If

                Dim listaExpediente As New List(Of ExpedienteED)
                Dim oExpedienteRN As New ExpedienteRN
                Dim oDistribuicaoExpedienteRN As New DistribuicaoExpedienteRN
                Dim nroIntFiscal, nroIntEquipe As Integer

                listaExpediente = oExpedienteRN.BuscaExpedientesDaFiscalizacao(fiscalizacaoED.NroIntFiscalizacao)

                If Not listaExpediente Is Nothing Then
                    If listaExpediente.Count > 0 Then
                        lblTipoFiscaliz.Text &= " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", listaExpediente(0).CodGddTpExpediente)
                        ' Fiscal and team numbers both come from the distribution of the first
                        ' expedient; either may be 0, which skips its block.
                        nroIntFiscal = oDistribuicaoExpedienteRN.BuscaNroIntFiscal(listaExpediente(0).NroIntExpediente)
                        nroIntEquipe = oDistribuicaoExpedienteRN.BuscaNroIntEquipe(listaExpediente(0).NroIntExpediente)

                        If nroIntEquipe > 0 Then
                            Dim equipes As New List(Of FiscalED)

                            lblEquipe.Text = oEquipeRN.BuscaNomeEquipe(nroIntEquipe)
                            equipes = oEquipeRN.BuscaNomeFiscaisPorEquipe(nroIntEquipe)
                            If Not equipes Is Nothing Then
                                ' Team names are shown only when the team has exactly two members.
                                ' One member, or three or more, leaves both slots as they were.
                                If equipes.Count = 2 Then
                                    lblNomeFiscal1.Text = equipes(0).NomeFiscal
                                    lblNomeFiscal2.Text = equipes(1).NomeFiscal
                                End If
                            End If
                        End If


                        ' The distributed fiscal is written last, so it wins the first slot.
                        ' Example: a team of two plus fiscal number 7 shows fiscal 7 first and the
                        ' team's second member second.
                        If nroIntFiscal > 0 Then
                            lblNomeFiscal1.Text = oFiscalRN.ConsultaNomeFiscal(nroIntFiscal)
                        End If

                    End If
                End If

            End If


            ' Final editability: situations 1 and 2 with an empty box are unlocked, 3 and 6 are
            ' locked, and any other situation keeps whatever the date block above set.
            If (fiscalizacaoED.CodGddSituacaoFiscaliz = 1 Or fiscalizacaoED.CodGddSituacaoFiscaliz = 2) _
                    And txtInicioFiscalizacao.Text.Equals("") Then
                txtInicioFiscalizacao.ReadOnly = False
            ElseIf fiscalizacaoED.CodGddSituacaoFiscaliz = 3 Or fiscalizacaoED.CodGddSituacaoFiscaliz = 6 Then
                txtInicioFiscalizacao.ReadOnly = True
            End If

            ' Closing is possible only in situation 2, the situation the Disposed handler sets
            ' after a successful local date save.
            If fiscalizacaoED.CodGddSituacaoFiscaliz <> 2 Then
                btnEncerrarFiscalizacao.Enabled = False
            End If

            miTpCreden = fiscalizacaoED.TpCredenKgid213

            Select Case miTpCreden

                Case Geral.TPCreden.eCFC
                    btnImprimirProcessos.Text = "Imprimir RENACHs"

                Case Geral.TPCreden.eCRVA, Geral.TPCreden.eCRD
                    btnImprimirProcessos.Text = "Imprimir Processos"

                Case Geral.TPCreden.eFPT
                    btnImprimirProcessos.Text = "Imprimir Autorizações"

                Case Else
                    btnImprimirProcessos.Enabled = False

            End Select

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao abrir a identificação", ex)
        End Try
       
    End Sub

    ''' <summary>
    ''' Local path: VerificaPreenchimentoCampos must return a blank message, then OK in
    ''' frmListarResponsavel closes the parent form. Web-service path: the start date is validated
    ''' and saved, the form is validated by coordinator or fiscal rights, and destinations are
    ''' reconciled. The new situation and closing date are copied into fiscalizacaoEDWS before the
    ''' same dialog opens.
    ''' </summary>
    Private Sub btnEncerrarFiscalizacao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEncerrarFiscalizacao.Click
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim msgErro As String

        Try

            If Not Logado() Then

                msgErro = oFiscalizacaoRN.VerificaPreenchimentoCampos(fiscalizacaoED.NroIntFiscalizacao)

                If msgErro.Trim = "" Then
                    Dim oListarResponsavelForm As New frmListarResponsavel(fiscalizacaoED.NroIntFiscalizacao)

                    ' Set before ShowDialog so that closing the parent on OK does not trigger the
                    ' Disposed handler's date save on top of the close.
                    vemDoEncerrar = True
                    If oListarResponsavelForm.ShowDialog = DialogResult.OK Then

                        Dim docPendente As Boolean = False
                        If Not docPendente Then
                            ParentForm.Close()
                        End If

                    End If

                Else
                    goGeral.FunGen.Aviso(msgErro, Nothing)
                End If
            Else
                ' An empty box makes funValidaDataInicio return False without a message of its
                ' own, so only this warning appears. A range failure shows its own warning first,
                ' then this one.
                If funValidaDataInicio() Then
                    AlteraDataInicioFiscalizacao()

                    Dim fiscalizacaoOnlineRNImplClient As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoOnline"))

                    gSubSetaDadosSessao(fiscalizacaoOnlineRNImplClient)

                    Dim fiscalizacao As New TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED

                    fiscalizacao.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    fiscalizacao.nroIntFiscalizacaoSpecified = True

                    ' PFC is checked before PFF, so a user with both validates as coordinator.
                    ' With neither, the request carrying only the number goes straight to
                    ' funValidaDestino.
                    If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then

                        fiscalizacao = fiscalizacaoOnlineRNImplClient.validaPreenchimentoFormularioCoordenador(fiscalizacao)

                    ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then

                        fiscalizacao = fiscalizacaoOnlineRNImplClient.validaPreenchimentoFormularioFiscal(fiscalizacao)

                    End If

                    ' The number is set again because fiscalizacao now holds the object returned
                    ' by the validation call.
                    fiscalizacao.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    fiscalizacao.nroIntFiscalizacaoSpecified = True
                    ' Declining the conversion leaves the Try block before anything is copied.
                    ' fiscalizacaoEDWS keeps its old situation, no dialog opens, and vemDoEncerrar
                    ' has not been raised on this path.
                    If Not funValidaDestino(fiscalizacao) Then Exit Try
                    ' Copying the situation and closing date, with their Specified flags, lets
                    ' frmListarResponsavel receive the record as the service left it.
                    fiscalizacaoEDWS.codGddSituacaoFiscaliz = fiscalizacao.codGddSituacaoFiscaliz
                    fiscalizacaoEDWS.codGddSituacaoFiscalizSpecified = fiscalizacao.codGddSituacaoFiscalizSpecified
                    fiscalizacaoEDWS.dthEncerramento = fiscalizacao.dthEncerramento
                    fiscalizacaoEDWS.dthEncerramentoSpecified = fiscalizacao.dthEncerramentoSpecified

                    Dim oListarResponsavelForm As New frmListarResponsavel(fiscalizacaoEDWS)

                    vemDoEncerrar = True
                    If oListarResponsavelForm.ShowDialog = DialogResult.OK Then
                        ParentForm.Close()

                    End If
                Else
                    goGeral.FunGen.Aviso("Data de início da fiscalização inválida!", Nothing)
                End If
            End If

            ' Cleared once the dialog returns, so a later disposal, for example after Cancel,
            ' saves the date again. The Catch clears it too, so a failure cannot leave the save
            ' switched off.
            vemDoEncerrar = False

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao encerrar a fiscalização", ex)
            vemDoEncerrar = False
        End Try

    End Sub

    ''' <summary>
    ''' Saves the start date when the screen is disposed, unless this happens inside the close flow.
    ''' Local path: for situations other than 3 and 6, a valid date is written through
    ''' AtualizaDataFiscalizacao. Web-service path: the date is saved only when the box is editable,
    ''' through AlteraDataInicioFiscalizacao. Any error is reported, not rethrown.
    ''' </summary>
    Private Sub frmIdentificacao_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oItemAvaliacaoCriteriosED As New ItemAvaliacaoCriteriosED

        Try
            If Not Logado() Then

                If Not fiscalizacaoED Is Nothing And Not vemDoEncerrar Then

                    If fiscalizacaoED.CodGddSituacaoFiscaliz <> 3 And fiscalizacaoED.CodGddSituacaoFiscaliz <> 6 Then
                        If funValidaDataInicio() Then
                            oFiscalizacaoRN.AtualizaDataFiscalizacao(fiscalizacaoED.NroIntFiscalizacao, txtInicioFiscalizacao.TextMask)

                            fiscalizacaoED.DthInicio = txtInicioFiscalizacao.TextMask
                            ' After a successful save, the in-memory record gets the new date and
                            ' situation 2, the situation in which the local constructor keeps the
                            ' close button enabled.
                            fiscalizacaoED.CodGddSituacaoFiscaliz = 2
                        End If
                    End If
                End If

            Else
                If Not txtInicioFiscalizacao.ReadOnly And Not vemDoEncerrar Then
                    If funValidaDataInicio() Then AlteraDataInicioFiscalizacao()
                End If
            End If

           
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar os dados da identificação", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a changed start date for the web-service record, then reloads the record. Nothing is
    ''' sent when the masked text matches dthInicio rendered as dd/MM/yyyy, or when
    ''' VerificaPreencherFormularioOnLine returns False.
    ''' </summary>
    Private Sub AlteraDataInicioFiscalizacao()
        Dim fiscalizacaoOnlineRNImplClient As FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient
        Dim fiscalizacaoRNImplClient As PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient
        Try
            If txtInicioFiscalizacao.TextMask <> fiscalizacaoEDWS.dthInicio.ToString("dd/MM/yyyy") Then
                If VerificaPreencherFormularioOnLine(fiscalizacaoEDWS) Then
                    fiscalizacaoOnlineRNImplClient = New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoOnline"))

                    gSubSetaDadosSessao(fiscalizacaoOnlineRNImplClient)

                    ' This local variable has the same name as the field, so the field is reached
                    ' through Me. for the rest of the block.
                    Dim fiscalizacaoEDWS As New TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED

                    fiscalizacaoEDWS.nroIntFiscalizacao = Me.fiscalizacaoEDWS.nroIntFiscalizacao
                    fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True
                    fiscalizacaoEDWS.nroIntEquipe = Me.fiscalizacaoEDWS.nroIntEquipe
                    fiscalizacaoEDWS.nroIntEquipeSpecified = True
                    fiscalizacaoEDWS.nroIntFiscalAuxiliar = Me.fiscalizacaoEDWS.nroIntFiscalAuxiliar
                    fiscalizacaoEDWS.nroIntFiscalAuxiliarSpecified = True
                    fiscalizacaoEDWS.codGddTipoFiscalizacao = Me.fiscalizacaoEDWS.codGddTipoFiscalizacao
                    fiscalizacaoEDWS.codGddTipoFiscalizacaoSpecified = True
                    fiscalizacaoEDWS.dthInicio = txtInicioFiscalizacao.TextMask
                    fiscalizacaoEDWS.dthInicioSpecified = True
                    fiscalizacaoEDWS.controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades
                    ' ctrDthAtu from the loaded record is sent unchanged. The reload below fetches
                    ' the current value, so a second change in the same session sends the value
                    ' written by the first.
                    fiscalizacaoEDWS.controlePropriedades.ctrDthAtu = Me.fiscalizacaoEDWS.controlePropriedades.ctrDthAtu
                    fiscalizacaoEDWS.controlePropriedades.ctrDthAtuSpecified = True

                    ' PFC is checked before PFF. With neither permission no update is sent, but
                    ' the record is still reloaded.
                    If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                        fiscalizacaoOnlineRNImplClient.alteraDataInicioDaFiscalizacaoCoordenador(fiscalizacaoEDWS)
                    ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                        fiscalizacaoOnlineRNImplClient.alteraDataInicioDaFiscalizacaoFiscal(fiscalizacaoEDWS)
                    End If

                    fiscalizacaoRNImplClient = New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))

                    gSubSetaDadosSessao(fiscalizacaoRNImplClient)

                    ' The field is replaced by a fresh consulta result, keyed only by number. The
                    ' next comparison at the top then sees the saved date and skips an unchanged
                    ' box.
                    Me.fiscalizacaoEDWS = New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                    Me.fiscalizacaoEDWS.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
                    Me.fiscalizacaoEDWS.nroIntFiscalizacaoSpecified = True

                    Me.fiscalizacaoEDWS = fiscalizacaoRNImplClient.consulta(Me.fiscalizacaoEDWS)
                End If
            End If
        Catch ex As Exception
            ' Errors go back to the callers, btnEncerrarFiscalizacao_Click and the Disposed
            ' handler, which report them through TrataErro.
            Throw ex
        Finally
            ' Either client can still be Nothing here when no change was sent.
            FechaCliente(fiscalizacaoOnlineRNImplClient)
            FechaCliente(fiscalizacaoRNImplClient)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only for a non-empty box whose masked text parses as a date no earlier than the
    ''' opening date and no later than now. An empty box returns False silently, an unparsable date
    ''' warns and clears the box, and a range failure warns.
    ''' </summary>
    Private Function funValidaDataInicio() As Boolean
        Dim dataIniFiscal As Date
        Try
            If Not txtInicioFiscalizacao.Text.Equals("") Then
                If Date.TryParse(txtInicioFiscalizacao.TextMask, dataIniFiscal) Then

                    If Not Logado() Then
                        ' The opening date is rendered as dd/MM/yyyy text, which drops its time,
                        ' and converted back to a Date for Compare. Example: opening at 14:30 and
                        ' a start on that same day (midnight) compare as 0, so the check passes.
                        If Date.Compare(fiscalizacaoED.DthAbertura.ToString("dd/MM/yyyy"), dataIniFiscal) > 0 Then
                            goGeral.FunGen.Aviso("Data de início deve ser maior ou igual à data de abertura da fiscalização.", Nothing)
                            Return False
                        End If
                    Else
                        If Date.Compare(fiscalizacaoEDWS.dthAbertura.ToString("dd/MM/yyyy"), dataIniFiscal) > 0 Then
                            goGeral.FunGen.Aviso("Data de início deve ser maior ou igual à data de abertura da fiscalização.", Nothing)
                            Return False
                        End If
                    End If


                    ' The parsed date carries no time while Date.Now does, so today's date always
                    ' passes and tomorrow's fails.
                    If Date.Compare(dataIniFiscal, Date.Now) > 0 Then
                        goGeral.FunGen.Aviso("Data de início deve ser menor ou igual à data atual.", Nothing)
                        Return False
                    End If

                Else
                    goGeral.FunGen.Aviso("Data de início da fiscalização inválida!", Nothing)
                    txtInicioFiscalizacao.Text = String.Empty
                    Return False
                End If

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the record is not flagged with mixed destinations. When it is flagged, Yes
    ''' converts every destination through alteraDestinosParaInfracao and returns True; No returns
    ''' False and stops the close.
    ''' </summary>
    Private Function funValidaDestino(ByVal fiscalEDWS As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED) As Boolean
        Try
            If Not fiscalEDWS.possuiDestinoInfrPendApontSimult Then
                Return True
            Else
                Dim result As MsgBoxResult = MsgBox("A fiscalização não pode possuir destinos do tipo Infração e do tipo Pendência ou Apontamento simultaneamente. Deseja transformar todos os destinos para Infração?", MsgBoxStyle.YesNo)

                If result = MsgBoxResult.Yes Then
                    Dim fiscalizacaoOnlineRNImplClient As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoOnline"))

                    gSubSetaDadosSessao(fiscalizacaoOnlineRNImplClient)

                    fiscalizacaoOnlineRNImplClient.alteraDestinosParaInfracao(fiscalEDWS)
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only closes the hosting form. If that disposes this screen, the Disposed handler performs
    ''' the pending start-date save.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        ParentForm.Close()
    End Sub

    ''' <summary>
    ''' Offline only, this saves the start date every time the box loses focus, after the
    ''' opening-date and current-date checks. A date that does not parse is cleared instead of saved.
    ''' </summary>
    Private Sub txtInicioFiscalizacao_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInicioFiscalizacao.Leave
        Dim oFiscalizacaoRN As New FiscalizacaoRN
        Dim oItemAvaliacaoCriteriosED As New ItemAvaliacaoCriteriosED
        Dim dataIniFiscal As Date

        Try
            If Not Logado() Then
                ' Same checks as the local branch of funValidaDataInicio, written inline. An empty
                ' box is left alone, and a locked situation (3 or 6) skips saving entirely.
                If fiscalizacaoED.CodGddSituacaoFiscaliz <> 6 And fiscalizacaoED.CodGddSituacaoFiscaliz <> 3 Then
                    If Not txtInicioFiscalizacao.Text.Equals("") Then
                        If Date.TryParse(txtInicioFiscalizacao.TextMask, dataIniFiscal) Then
                            If Date.Compare(fiscalizacaoED.DthAbertura.ToString("dd/MM/yyyy"), dataIniFiscal) > 0 Then
                                goGeral.FunGen.Aviso("Data de inicio deve ser maior ou igual à data de abertura da fiscalização", Nothing)
                                Exit Sub
                            End If
                            If Date.Compare(dataIniFiscal, Date.Now) > 0 Then
                                goGeral.FunGen.Aviso("Data de início deve ser menor ou igual à data atual.", Nothing)
                                Exit Sub
                            End If
                            ' Only the stored date changes here. The in-memory record's DthInicio
                            ' and situation are updated later, by the Disposed handler.
                            oFiscalizacaoRN.AtualizaDataFiscalizacao(fiscalizacaoED.NroIntFiscalizacao, txtInicioFiscalizacao.TextMask)
                        Else
                            goGeral.FunGen.Aviso("Data de início da fiscalização inválida!", Nothing)
                            txtInicioFiscalizacao.Text = String.Empty
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar os dados da identificação", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns each fiscalized item into a RelProcessosED row whose Campo1 to Campo5 depend on
    ''' miTpCreden. It also collects distinct criterion descriptions, in first-seen order, for the
    ''' CRITERIO formulas. Then it picks the template, sets the data source and header formulas, and
    ''' shows the report modally. For eCFC on the web-service path it can also print each RENACH
    ''' extract.
    ''' </summary>
    Private Sub btnImprimirProcessos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirProcessos.Click
        Dim oCrystalReportRenach As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim tpFiscal As Integer = 0
        Dim tpExpediente As Integer = 0
        Dim oRelProcessosED As List(Of RelProcessosED) = New List(Of RelProcessosED)
        Dim oListaGrupoFiscalizadoED As New List(Of GrupoFiscalizadoED)
        Dim oItemFiscalizadoRN As New ItemFiscalizadoRN
        Dim oGrupoFiscalizadoRN As New GrupoFiscalizadoRN
        Dim oCredenciadoED As New DadosCredenciadoED
        Dim oDadosCredenciadoRN As New DadosCredenciadoRN
        Dim olistaCriterios As New List(Of String)
        Dim iQtdeCriterio As Integer = 0
        Dim oListaItemAvaliacaoCriteriosED As List(Of ItemAvaliacaoCriteriosED)

        Try

            lblStatus.Text = "Montando Relatório..."
            lblStatus.Visible = True

            If Logado() Then

                Dim gruposFiscalizados As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED() = Me.fiscalizacaoEDWS.gruposFiscalizados

                ' listaRenach is renewed for each group, so eCFC sorting and de-duplication work
                ' within one group only.
                Dim listaRenach As SortedList = New SortedList

                Dim relProcessoED As RelProcessosED

                For Each grupoFiscalizadoED As PRCAFLIB.FiscalizacaoWS.grupoFiscalizadoED In gruposFiscalizados

                    listaRenach = New SortedList

                    ' Groups with these four names contribute no rows, though the later append
                    ' still runs for them with an empty list.
                    If (grupoFiscalizadoED.nomeGrupoFiscalizado <> "Verificações" And grupoFiscalizadoED.nomeGrupoFiscalizado <> "Fiscalização Geral") And grupoFiscalizadoED.nomeGrupoFiscalizado <> "Pesquisa de Satisfação" And grupoFiscalizadoED.nomeGrupoFiscalizado <> "Denúncia" Then

                        If Not grupoFiscalizadoED.itensFiscalizados Is Nothing Then
                            For Each itemFiscalizadoED As PRCAFLIB.FiscalizacaoWS.itemFiscalizadoED In grupoFiscalizadoED.itensFiscalizados

                                relProcessoED = New RelProcessosED

                                Select Case miTpCreden

                                    Case Geral.TPCreden.eCFC

                                        relProcessoED.Campo1 = itemFiscalizadoED.nomeCandidatoCfc
                                        relProcessoED.Campo2 = itemFiscalizadoED.formRenachKgid161Cfc
                                        If Not itemFiscalizadoED.dtConclusaoCfc.Year = 1 Then
                                            relProcessoED.Campo3 = itemFiscalizadoED.dtConclusaoCfc.ToString("dd/MM/yyyy")
                                        End If
                                        relProcessoED.Campo4 = itemFiscalizadoED.codIndivCfc.ToString
                                        ' eCFC rows are keyed by candidate name. A name repeated
                                        ' in the same group keeps only its first item, and rows
                                        ' come out sorted by name. Example: items B, A, B produce
                                        ' rows A, B. The other kinds add rows straight to
                                        ' oRelProcessosED in item order.
                                        If Not listaRenach.ContainsKey(itemFiscalizadoED.nomeCandidatoCfc) Then
                                            listaRenach.Add(itemFiscalizadoED.nomeCandidatoCfc, relProcessoED)
                                        End If

                                        For Each avaliacaoED As PRCAFLIB.FiscalizacaoWS.avaliacaoED In itemFiscalizadoED.avaliacoes
                                            If Not olistaCriterios.Contains(avaliacaoED.habCriterioFiscalizacaoED.descricao) Then
                                                olistaCriterios.Add(avaliacaoED.habCriterioFiscalizacaoED.descricao)
                                            End If
                                        Next

                                    Case Geral.TPCreden.eCRVA

                                        relProcessoED.Campo1 = itemFiscalizadoED.placaCrva
                                        relProcessoED.Campo2 = itemFiscalizadoED.nroProcessoKvin80Crva
                                        If Not itemFiscalizadoED.dtProcessoCrva.Year = 1 Then
                                            relProcessoED.Campo3 = itemFiscalizadoED.dtProcessoCrva.ToString("dd/MM/yyyy")
                                        End If
                                        If Not itemFiscalizadoED.dtAberturaProcesso.Year = 1 Then
                                            relProcessoED.Campo5 = itemFiscalizadoED.dtAberturaProcesso.ToString("dd/MM/yyyy")
                                        End If

                                        For Each avaliacaoED As PRCAFLIB.FiscalizacaoWS.avaliacaoED In itemFiscalizadoED.avaliacoes
                                            If Not olistaCriterios.Contains(avaliacaoED.veiCriterioFiscalizacaoED.descricao) Then
                                                olistaCriterios.Add(avaliacaoED.veiCriterioFiscalizacaoED.descricao)
                                            End If
                                        Next
                                        oRelProcessosED.Add(relProcessoED)

                                    Case Geral.TPCreden.eCRD

                                        relProcessoED.Campo1 = itemFiscalizadoED.placaCrd
                                        relProcessoED.Campo2 = itemFiscalizadoED.nsuKcrd100Crd
                                        relProcessoED.Campo3 = itemFiscalizadoED.dtProcessoCrd.ToString("dd/MM/yyyy")

                                        For Each avaliacaoED As PRCAFLIB.FiscalizacaoWS.avaliacaoED In itemFiscalizadoED.avaliacoes
                                            If Not olistaCriterios.Contains(avaliacaoED.crdCriterioFiscalizacaoED.descricao) Then
                                                olistaCriterios.Add(avaliacaoED.crdCriterioFiscalizacaoED.descricao)
                                            End If
                                        Next
                                        oRelProcessosED.Add(relProcessoED)
                                    Case Geral.TPCreden.eFPT
                                        relProcessoED.Campo1 = itemFiscalizadoED.placaFpt
                                        relProcessoED.Campo2 = itemFiscalizadoED.nroProcessoFpt
                                        relProcessoED.Campo3 = itemFiscalizadoED.dtFabrFpt.ToString("dd/MM/yyyy")
                                        relProcessoED.Campo4 = itemFiscalizadoED.nroAutorizaKvin245Fpt
                                        If itemFiscalizadoED.dtAberturaProcesso.Year > 1 Then
                                            relProcessoED.Campo5 = itemFiscalizadoED.dtAberturaProcesso.ToString("dd/MM/yyyy")
                                        End If
                                        If Not itemFiscalizadoED.avaliacoes Is Nothing Then
                                            For Each avaliacaoED As PRCAFLIB.FiscalizacaoWS.avaliacaoED In itemFiscalizadoED.avaliacoes
                                                If Not olistaCriterios.Contains(avaliacaoED.criterioFiscFptED.descricao) Then
                                                    olistaCriterios.Add(avaliacaoED.criterioFiscFptED.descricao)
                                                End If
                                            Next
                                        End If
                                        oRelProcessosED.Add(relProcessoED)

                                End Select
                            Next
                        End If

                    End If

                    ' Each group's sorted eCFC rows are appended after that group, so groups keep
                    ' the service order and names are sorted only within a group.
                    If listaRenach.Count > 0 Then
                        For iPos As Integer = 0 To listaRenach.Count - 1
                            oRelProcessosED.Add(listaRenach.GetByIndex(iPos))
                        Next
                    End If
                Next

                If Not oRelProcessosED Is Nothing Then
                    If oRelProcessosED.Count > 0 Then
                        ' One template per credential kind. No other kind reaches this point,
                        ' because the button is disabled for them.
                        Select Case miTpCreden

                            Case Geral.TPCreden.eCFC
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcCFC.rpt")

                            Case Geral.TPCreden.eCRVA
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcCRVA.rpt")

                            Case Geral.TPCreden.eCRD
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcCRD.rpt")

                            Case Geral.TPCreden.eFPT
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcFPT.rpt")

                        End Select

                        If oRelProcessosED.Count = 0 Then
                            relProcessoED = New RelProcessosED
                            oRelProcessosED.Add(relProcessoED)
                        End If

                        ' The row list is bound under the name TELLEREN_RelProcessosED, which the
                        ' templates must use for their data source.
                        SetaDataSourceRel(oCrystalReportRenach, "TELLEREN_RelProcessosED", oRelProcessosED)

                        tpFiscal = fiscalizacaoEDWS.codGddTipoFiscalizacao

                        ' For type 2 the expedient type comes from
                        ' distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux, not from
                        ' fiscalizacaoExpedienteED as in the constructor. A missing link leaves
                        ' tpExpediente at 0.
                        If fiscalizacaoEDWS.codGddTipoFiscalizacao = 2 Then
                            If Not fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing Then
                                If Not fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux Is Nothing Then
                                    tpExpediente = fiscalizacaoEDWS.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux.codGddTipoExpediente
                                End If
                            End If
                        End If

                        SetaFormulaRel(oCrystalReportRenach, "cod_fiscalizacao", fiscalizacaoEDWS.codAnoSeq)
                        If Not fiscalizacaoEDWS.dthAbertura.Year.Equals(1) Then
                            SetaFormulaRel(oCrystalReportRenach, "data_abertura", fiscalizacaoEDWS.dthAbertura.ToString("dd/MM/yyyy"))
                        End If

                        ' The party formula reuses the screen's labels. With TpProfisKgid206 = 0
                        ' the code and trade name are joined, as in "code - trade name"; otherwise
                        ' only the first value label, which holds the name in that layout.
                        If fiscalizacaoEDWS.tpProfisKgid206 = 0 Then
                            SetaFormulaRel(oCrystalReportRenach, "cod_creden", lblCodCredenciado.Text & " - " & lblNomeFantasia.Text)
                        Else
                            SetaFormulaRel(oCrystalReportRenach, "cod_creden", lblCodCredenciado.Text)
                        End If
                        SetaFormulaRel(oCrystalReportRenach, "tp_situacao", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacaoEDWS.codGddSituacaoFiscaliz))
                        ' Logged-in client, operator and municipality come from the global session
                        ' object. The local path sets only a fixed client text instead.
                        SetaFormulaRel(oCrystalReportRenach, "cliente_logado", goGeral.MTM.pMTM.Cliente)
                        SetaFormulaRel(oCrystalReportRenach, "operador_logado", goGeral.MTM.pMTM.Operador)
                        SetaFormulaRel(oCrystalReportRenach, "municipio", goGeral.MTM.pMTM.NomeMunic)
                    Else
                        goGeral.FunGen.Aviso("Não existem RENACHs ou processos para esta fiscalização", Nothing)
                        Exit Sub
                    End If
                Else
                    goGeral.FunGen.Aviso("Não existem RENACHs ou processos para esta fiscalização", Nothing)
                    Exit Sub
                End If

            Else

                ' Local path: each group's items come from BuscaProcessoAvaliacaoCriterios. There
                ' is no group-name filter and no de-duplication, so every item becomes one row in
                ' the order returned, whatever the credential kind.
                oListaGrupoFiscalizadoED = oGrupoFiscalizadoRN.BuscaGruposFiscalizacao(fiscalizacaoED.NroIntFiscalizacao)

                Dim relProcessoED As RelProcessosED

                For Each oGrupoFiscalizadoED As GrupoFiscalizadoED In oListaGrupoFiscalizadoED
                    oListaItemAvaliacaoCriteriosED = oItemFiscalizadoRN.BuscaProcessoAvaliacaoCriterios(oGrupoFiscalizadoED.NroIntGrupoFiscalizado, oGrupoFiscalizadoED.NroIntFiscalizacao)
                    For Each oItemAvaliacaoCriteriosED As ItemAvaliacaoCriteriosED In oListaItemAvaliacaoCriteriosED
                        relProcessoED = New RelProcessosED
                        Select Case miTpCreden

                            Case Geral.TPCreden.eCFC

                                relProcessoED.Campo1 = oItemAvaliacaoCriteriosED.ItemFiscalizado.NomeCandidatoCfc
                                relProcessoED.Campo2 = oItemAvaliacaoCriteriosED.ItemFiscalizado.FormRenachKgid161Cfc
                                If Not oItemAvaliacaoCriteriosED.ItemFiscalizado.DtConclusaoCfc.Year = 1 Then
                                    relProcessoED.Campo3 = oItemAvaliacaoCriteriosED.ItemFiscalizado.DtConclusaoCfc.ToString("dd/MM/yyyy")
                                End If
                                relProcessoED.Campo4 = oItemAvaliacaoCriteriosED.ItemFiscalizado.CodIndivCfc.ToString
                                For Each oAvaliacaoCriterioED As AvaliacaoCriterioED In oItemAvaliacaoCriteriosED.AvaliacaoCriterio
                                    If Not olistaCriterios.Contains(oAvaliacaoCriterioED.CriterioFiscHab.Descricao) Then
                                        olistaCriterios.Add(oAvaliacaoCriterioED.CriterioFiscHab.Descricao)
                                    End If
                                Next

                            Case Geral.TPCreden.eCRVA
                                relProcessoED.Campo1 = oItemAvaliacaoCriteriosED.ItemFiscalizado.PlacaCrva
                                relProcessoED.Campo2 = oItemAvaliacaoCriteriosED.ItemFiscalizado.NroProcessoKvin80Crva
                                If Not oItemAvaliacaoCriteriosED.ItemFiscalizado.DtProcessoCrva.Year = 1 Then
                                    relProcessoED.Campo3 = oItemAvaliacaoCriteriosED.ItemFiscalizado.DtProcessoCrva.ToString("dd/MM/yyyy")
                                End If
                                If Not oItemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso.Year = 1 Then
                                    relProcessoED.Campo5 = oItemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso.ToString("dd/MM/yyyy")
                                End If
                                For Each oAvaliacaoCriterioED As AvaliacaoCriterioED In oItemAvaliacaoCriteriosED.AvaliacaoCriterio
                                    If Not olistaCriterios.Contains(oAvaliacaoCriterioED.CriterioFiscVei.Descricao) Then
                                        olistaCriterios.Add(oAvaliacaoCriterioED.CriterioFiscVei.Descricao)
                                    End If
                                Next

                            Case Geral.TPCreden.eCRD

                                relProcessoED.Campo1 = oItemAvaliacaoCriteriosED.ItemFiscalizado.PlacaCrd
                                relProcessoED.Campo2 = oItemAvaliacaoCriteriosED.ItemFiscalizado.NsuKcrd100Crd
                                relProcessoED.Campo3 = oItemAvaliacaoCriteriosED.ItemFiscalizado.DtProcessoCrd.ToString("dd/MM/yyyy")
                                For Each oAvaliacaoCriterioED As AvaliacaoCriterioED In oItemAvaliacaoCriteriosED.AvaliacaoCriterio
                                    If Not olistaCriterios.Contains(oAvaliacaoCriterioED.CriterioFiscCrd.Descricao) Then
                                        olistaCriterios.Add(oAvaliacaoCriterioED.CriterioFiscCrd.Descricao)
                                    End If
                                Next
                            Case Geral.TPCreden.eFPT
                                relProcessoED.Campo1 = oItemAvaliacaoCriteriosED.ItemFiscalizado.PlacaFPT
                                relProcessoED.Campo2 = oItemAvaliacaoCriteriosED.ItemFiscalizado.NroProcessoFPT
                                relProcessoED.Campo3 = oItemAvaliacaoCriteriosED.ItemFiscalizado.DtFabrFPT.ToString("dd/MM/yyyy")
                                relProcessoED.Campo4 = oItemAvaliacaoCriteriosED.ItemFiscalizado.NroAutorizKvin245FPT
                                If oItemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso.Year > 1 Then
                                    relProcessoED.Campo5 = oItemAvaliacaoCriteriosED.ItemFiscalizado.DtAberturaProcesso.ToString("dd/MM/yyyy")
                                End If
                                For Each oAvaliacaoCriterioED As AvaliacaoCriterioED In oItemAvaliacaoCriteriosED.AvaliacaoCriterio
                                    If Not olistaCriterios.Contains(oAvaliacaoCriterioED.CriterioFiscFpt.Descricao) Then
                                        olistaCriterios.Add(oAvaliacaoCriterioED.CriterioFiscFpt.Descricao)
                                    End If
                                Next
                        End Select

                        oRelProcessosED.Add(relProcessoED)
                    Next
                Next

                If Not oRelProcessosED Is Nothing Then
                    If oRelProcessosED.Count > 0 Then
                        oCredenciadoED = oDadosCredenciadoRN.BuscaCredenciado(fiscalizacaoED.NroIntFiscalizacao)

                        'Carrega os dados do formulário
                        Select Case miTpCreden

                            Case Geral.TPCreden.eCFC
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcCFC.rpt")

                            Case Geral.TPCreden.eCRVA
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcCRVA.rpt")

                            Case Geral.TPCreden.eCRD
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcCRD.rpt")

                            Case Geral.TPCreden.eFPT
                                SetaCaminhoRel(oCrystalReportRenach, "CAFRelProcFPT.rpt")

                        End Select

                        If oRelProcessosED.Count = 0 Then
                            relProcessoED = New RelProcessosED
                            oRelProcessosED.Add(relProcessoED)
                        End If

                        SetaDataSourceRel(oCrystalReportRenach, "TELLEREN_RelProcessosED", oRelProcessosED)

                        tpFiscal = Me.fiscalizacaoED.CodGddTipoFiscaliz

                        If fiscalizacaoED.CodGddTipoFiscaliz = 2 Then

                            Dim oExpedienteRN As New ExpedienteRN
                            Dim oExpedienteED As New List(Of ExpedienteED)

                            oExpedienteED = oExpedienteRN.BuscaExpedientesDaFiscalizacao(fiscalizacaoED.NroIntFiscalizacao)
                            If Not oExpedienteED Is Nothing Then
                                If oExpedienteED.Count > 0 Then
                                    tpExpediente = oExpedienteED(0).CodGddTpExpediente
                                End If
                            End If
                        End If

                        SetaFormulaRel(oCrystalReportRenach, "cod_fiscalizacao", fiscalizacaoED.SeqCodFisc)
                        ' Unlike the web-service path, the opening date is printed even when it
                        ' holds a default value.
                        SetaFormulaRel(oCrystalReportRenach, "data_abertura", fiscalizacaoED.DthAbertura.ToString("dd/MM/yyyy"))
                        SetaFormulaRel(oCrystalReportRenach, "tp_fiscaliz", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacaoED.CodGddTipoFiscaliz))
                        If fiscalizacaoED.TpProfisKgid206 = 0 Then
                            SetaFormulaRel(oCrystalReportRenach, "cod_creden", lblCodCredenciado.Text & " - " & lblNomeFantasia.Text)
                        Else
                            SetaFormulaRel(oCrystalReportRenach, "cod_creden", lblCodCredenciado.Text)
                        End If
                        SetaFormulaRel(oCrystalReportRenach, "tp_situacao", goTrataBD.DescrDominio("SITUACAO_FISCALIZ", fiscalizacaoED.CodGddSituacaoFiscaliz))
                        ' On this path the client formula is the fixed text OFFLINE, and the
                        ' operator and municipality formulas are not set.
                        SetaFormulaRel(oCrystalReportRenach, "cliente_logado", "OFFLINE")
                    Else
                        goGeral.FunGen.Aviso("Não existem RENACHs ou processos para esta fiscalização", Nothing)
                        Exit Sub
                    End If
                Else
                    goGeral.FunGen.Aviso("Não existem RENACHs ou processos para esta fiscalização", Nothing)
                    Exit Sub
                End If
            End If
            ' tp_fiscaliz is set again here from GetTipoFiscalizacao. When tpExpediente is nonzero
            ' it is followed by " - " and the expedient type description.
            If tpExpediente = 0 Then
                SetaFormulaRel(oCrystalReportRenach, "tp_fiscaliz", GetTipoFiscalizacao(tpFiscal))
            Else
                SetaFormulaRel(oCrystalReportRenach, "tp_fiscaliz", GetTipoFiscalizacao(tpFiscal) & " - " & goTrataBD.DescrDominio("TIPO_EXPEDIENTE", tpExpediente))
            End If
            ' All four criterion formulas start as a single space, so unused slots print blank.
            ' The loop then fills at most four: six collected descriptions fill CRITERIO1 to
            ' CRITERIO4 with the first four, and two fill only CRITERIO1 and CRITERIO2.
            SetaFormulaRel(oCrystalReportRenach, "CRITERIO1", " ")
            SetaFormulaRel(oCrystalReportRenach, "CRITERIO2", " ")
            SetaFormulaRel(oCrystalReportRenach, "CRITERIO3", " ")
            SetaFormulaRel(oCrystalReportRenach, "CRITERIO4", " ")

            If olistaCriterios.Count > 4 Then
                iQtdeCriterio = 4
            Else
                iQtdeCriterio = olistaCriterios.Count
            End If

            For i As Integer = 1 To iQtdeCriterio
                SetaFormulaRel(oCrystalReportRenach, "CRITERIO" & i.ToString, olistaCriterios(i - 1))
            Next

            ' The viewer is shown modally and disposed right after, so the extract prompt below
            ' appears only once the user closes the report.
            Dim vfrmShowRelatorio As New PRD1LibRpt.frmShowRelatorio(oCrystalReportRenach)
            vfrmShowRelatorio.ShowDialog()
            vfrmShowRelatorio.Dispose()

            ' -----------------------------------------------------------------
            ' Imprime o extrato dos RENACHs no SCO
            ' -----------------------------------------------------------------
            If Logado() And miTpCreden = Geral.TPCreden.eCFC Then
                ' The extract library is created by ProgID and late-bound, so subExtratoRenach is
                ' resolved only at run time.
                Dim oGIDLib As Object = CreateObject("PRGIDLIB.CGIDFUNCOES")

                If Not oGIDLib Is Nothing Then
                    If MsgBox("Deseja imprimir extrato dos RENACHs?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        For Each relProc As RelProcessosED In oRelProcessosED
                            ' Campo2 holds the RENACH form number and Campo4 the individual code
                            ' as text, both set in the eCFC case. Campo4 is parsed back to Int64
                            ' for the call.
                            oGIDLib.subExtratoRenach(relProc.Campo2, Int64.Parse(relProc.Campo4), 1, "RENACH: " & relProc.Campo2, False)
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            ' Errors here go to PRD1LibNET's TrataErro instead of goGeral.FunGen, and the Finally
            ' below still runs.
            PRD1LibNET.CFunGen.TrataErro(ex)
        Finally
            ' Finally closes and disposes the report document on every exit, including the early
            ' Exit Sub taken when there are no rows, and hides the status label.
            oCrystalReportRenach.Close()
            oCrystalReportRenach.Dispose()
            lblStatus.Visible = False
            lblStatus.Text = String.Empty
        End Try
    End Sub

#End Region
End Class
