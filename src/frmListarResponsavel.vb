Imports PRCAFLIB

''' <summary>
''' Closing of an inspection: the user names the provider's person in charge (chosen from the
''' responsible professionals or typed), the function and whether the person was present. Offline,
''' FiscalizacaoRN.EncerrarFiscalizacao closes it and stores the reports; online, the internal
''' procedure, inspection and possible-infractions reports are stored through FiscalizacaoPdf and
''' the inspection is closed through FiscalizacaoOnline. DialogResult is OK once it is closed.
''' </summary>
Public Class frmListarResponsavel

    ''' <summary>
    ''' Both constructors set this. The offline closing and the report file names in EncerraOnLine
    ''' both use it.
    ''' </summary>
    Private miNroIntFiscalizacao As Integer
    ''' <summary>
    ''' Only the online constructor sets this. The online branch of the OK handler and
    ''' FiscalizacaoOnline both read it, so that branch needs a form built with the second
    ''' constructor.
    ''' </summary>
    Private fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED

#Region "Fiscalização offline"
    Public Sub New(ByVal nroIntFiscalizacao As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            miNroIntFiscalizacao = nroIntFiscalizacao

            ' The inspection is read here only for its TpCredenKgid213, which is passed to
            ' ListarResponsaveis along with the inspection number.
            Dim oFiscalizacaoED As FiscalizacaoED = New FiscalizacaoRN().ConsultaFiscalizacao(nroIntFiscalizacao)

            ' Items are ProfisVincDesvincED objects. The selection handler and the OK handler read
            ' their members late-bound.
            For Each oProfisED As ProfisVincDesvincED In New ProfisVincDesvincRN().ListarResponsaveis(nroIntFiscalizacao, oFiscalizacaoED.TpCredenKgid213)
                cmbResponsavel.Items.Add(oProfisED)
            Next
            cmbResponsavel.DisplayMember = "NomeProfis"

            ' Codes 1 to 3 of the forwarding domain, in that order.
            For i As Integer = 1 To 3
                ' Combo index i - 1 holds domain code i. The OK handler turns the index back into
                ' a code by adding one.
                cmbTipoEncaminhamento.Items.Add(goTrataBD.DescrDominio("TIPO_ENCAMINHAMENTO", i))
            Next

            For Each oObsED As ObsEncaminhamentoED In New ObsEncaminhamentoRN().Lista()
                cmbObsEncaminhamento.Items.Add(oObsED)
            Next
            cmbObsEncaminhamento.DisplayMember = "Descricao"

        Catch ex As Exception
            ' After an error the form still opens, with whatever lists were filled before it.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao listar os responsáveis.", ex)
        End Try

    End Sub
#End Region

    Public Sub New(ByVal fiscalizacaoEDWS As PRCAFLIB.FiscalizacaoWS.fiscalizacaoED)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            Me.fiscalizacaoEDWS = fiscalizacaoEDWS
            miNroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao

            ' The forwarding is recorded offline only; the online closing has no field for it.
            grpEncaminhamento.Visible = False

            Dim ws As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoOnline"))
            ' Session data is set on the client before listaProfissionalResponsavel, its first
            ' call.
            gSubSetaDadosSessao(ws)

            ' The service receives a new fiscalizacaoED built from the stored one, not the stored
            ' object itself.
            Dim lista() As FiscalizacaoOnlineWS.profissionalED = ws.listaProfissionalResponsavel(FiscalizacaoOnline())

            If Not lista Is Nothing Then
                For Each oProfissional As FiscalizacaoOnlineWS.profissionalED In lista
                    ' Entries without a credenciadoProfissionalED are skipped, so the combo holds
                    ' only that type. EncerraOnLine relies on this when it converts the selection.
                    If Not oProfissional.credenciadoProfissionalED Is Nothing Then
                        cmbResponsavel.Items.Add(oProfissional.credenciadoProfissionalED)
                    End If
                Next
            End If
            cmbResponsavel.DisplayMember = "k205Nome"

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao listar os responsáveis.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' The inspection as the FiscalizacaoOnline service takes it.
    ''' </summary>
    Private Function FiscalizacaoOnline() As FiscalizacaoOnlineWS.fiscalizacaoED
        Dim oFiscalizacao As New FiscalizacaoOnlineWS.fiscalizacaoED

        oFiscalizacao.nroIntFiscalizacao = fiscalizacaoEDWS.nroIntFiscalizacao
        ' The number and credential type are always marked Specified. The situation and closing
        ' date keep the source's flags, so an absent value stays absent in the request.
        oFiscalizacao.nroIntFiscalizacaoSpecified = True
        oFiscalizacao.codClienteKgid200 = fiscalizacaoEDWS.codClienteKgid200
        oFiscalizacao.tpCredenKgid213 = fiscalizacaoEDWS.tpCredenKgid213
        oFiscalizacao.tpCredenKgid213Specified = True
        oFiscalizacao.codGddSituacaoFiscaliz = fiscalizacaoEDWS.codGddSituacaoFiscaliz
        oFiscalizacao.codGddSituacaoFiscalizSpecified = fiscalizacaoEDWS.codGddSituacaoFiscalizSpecified
        oFiscalizacao.dthEncerramento = fiscalizacaoEDWS.dthEncerramento
        oFiscalizacao.dthEncerramentoSpecified = fiscalizacaoEDWS.dthEncerramentoSpecified

        Return oFiscalizacao
    End Function

    Private Sub cmbResponsavel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbResponsavel.SelectedIndexChanged
        If cmbResponsavel.SelectedItem Is Nothing Then Exit Sub

        ' Offline items fill both name and function. Online items carry only a name, so the
        ' function stays as typed.
        If TypeOf cmbResponsavel.SelectedItem Is ProfisVincDesvincED Then
            txtNome.Text = cmbResponsavel.SelectedItem.NomeProfis
            txtFuncao.Text = cmbResponsavel.SelectedItem.TxtFuncao
        Else
            txtNome.Text = cmbResponsavel.SelectedItem.k205Nome
        End If
    End Sub

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick

        ' This S/N presence flag goes to the offline closing and to the online reports alike.
        Dim sRespPresente As String = IIf(chkPresente.Checked, "S", "N")

        Try
            ' Name and function are both required, and whitespace-only input counts as empty. The
            ' wait cursor is set only after both checks pass.
            If Trim(txtNome.Text).Equals("") Then
                goGeral.FunGen.Aviso("Informe o nome do responsável.", Nothing)
                Exit Sub
            End If
            If Trim(txtFuncao.Text).Equals("") Then
                goGeral.FunGen.Aviso("Informe a função do responsável.", Nothing)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Logged in means online: the closing goes through the services and needs
            ' fiscalizacaoEDWS from the online constructor.
            If Not Logado() Then
                Dim iNroIntProfisVincDesv As Integer = 0
                Dim iNroIntObsEncamin As Integer = 0

                ' A typed name that differs from the chosen professional keeps no link to it.
                If Not cmbResponsavel.SelectedItem Is Nothing AndAlso cmbResponsavel.SelectedItem.NomeProfis = txtNome.Text Then
                    iNroIntProfisVincDesv = cmbResponsavel.SelectedItem.NroIntProfisVincDesvinc
                End If
                If Not cmbObsEncaminhamento.SelectedItem Is Nothing Then
                    ' With no observation chosen, 0 is sent.
                    iNroIntObsEncamin = cmbObsEncaminhamento.SelectedItem.NroIntObsEncamin
                End If

                ' With no forwarding chosen, SelectedIndex is -1 and the code sent is 0; the third
                ' item gives 2 + 1 = 3. A False result leaves the form open with no message from
                ' here.
                If New FiscalizacaoRN().EncerrarFiscalizacao(miNroIntFiscalizacao, Trim(txtNome.Text), Trim(txtFuncao.Text), iNroIntProfisVincDesv, sRespPresente, cmbTipoEncaminhamento.SelectedIndex + 1, iNroIntObsEncamin) Then
                    goGeral.FunGen.Aviso("Fiscalização encerrada com sucesso!", Nothing)
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            Else
                ' EncerraOnLine signals failure only by throwing, so reaching the next line means
                ' the inspection was closed.
                EncerraOnLine(sRespPresente)
                goGeral.FunGen.Aviso("Fiscalização encerrada com sucesso!", Nothing)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao encerrar a fiscalização.", ex)
        Finally
            ' This runs on every exit, including the validation exits above, which never changed
            ' the cursor.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub EncerraOnLine(ByVal sRespPresente As String)

        Dim iNro As Integer = miNroIntFiscalizacao
        Dim sDataEncerramento As String = ""
        Dim wsPdf As New FiscalizacaoPdfWS.FiscalizacaoPdfRNImplClient(GetBind(), GetEndpointAddress("FiscalizacaoPdf"))
        Dim wsDestino As New DestinoWS.DestinoRNImplClient(GetBind(), GetEndpointAddress("Destino"))
        Dim ws As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(GetBind, GetEndpointAddress("FiscalizacaoOnline"))
        Dim pdfED As New FiscalizacaoPdfWS.fiscalizacaoPdfED

        gSubSetaDadosSessao(wsPdf)
        gSubSetaDadosSessao(wsDestino)
        gSubSetaDadosSessao(ws)

        ' Without a closing date the reports receive an empty string. Otherwise they receive the
        ' date as day/month/year, with two-digit day and month.
        If fiscalizacaoEDWS.dthEncerramentoSpecified Then sDataEncerramento = fiscalizacaoEDWS.dthEncerramento.ToString("dd/MM/yyyy")

        ' As offline, the possible-infractions report is stored only when a destination of type 3
        ' exists.
        Dim oDestino As New DestinoWS.destinoED
        Dim oFiscalizacaoDestino As New DestinoWS.fiscalizacaoED
        oFiscalizacaoDestino.nroIntFiscalizacao = iNro
        oFiscalizacaoDestino.nroIntFiscalizacaoSpecified = True
        oDestino.codGddTipoDestino = 3
        oDestino.codGddTipoDestinoSpecified = True
        ' The query is limited to destinations of type 3 of this inspection.
        Dim lstDestino() As DestinoWS.destinoED = wsDestino.listaPorFiscalizacao(oDestino, oFiscalizacaoDestino)
        ' A Nothing reply and an empty array both count as no destination.
        Dim bTemPossivelInfracao As Boolean = Not lstDestino Is Nothing AndAlso lstDestino.Length > 0

        ' Report types: 2 internal procedure, 3 inspection report, 4 possible infractions. Each
        ' file is built in the temp folder and uploaded under its name without the "~".
        For iTpRelatorio As Integer = 2 To 4
            Dim sNome As String = ""
            Dim bOK As Boolean = True
            Select Case iTpRelatorio
                Case 2
                    sNome = "CAFRelProcIntFisc-" & iNro & ".pdf"
                    ' For inspection 57 the file is written to the temp folder as
                    ' ~CAFRelProcIntFisc-57.pdf.
                    bOK = MontaRelatorioProcIntOnLine(iNro, CCafGen.PastaTemp() & "~" & sNome, sDataEncerramento, fiscalizacaoEDWS.codGddSituacaoFiscaliz)
                Case 3
                    sNome = "CAFRelFiscalizacao-" & iNro & ".pdf"
                    bOK = MontaRelatorioFiscalizacaoOnLine(iNro, Trim(txtNome.Text), Trim(txtFuncao.Text), sRespPresente, CCafGen.PastaTemp() & "~" & sNome, sDataEncerramento, fiscalizacaoEDWS.codGddSituacaoFiscaliz)
                Case 4
                    ' Type 4 is the last pass, so leaving the loop here only skips that report.
                    If Not bTemPossivelInfracao Then Exit For
                    sNome = "CAFPossiveisInfracoesRel-" & iNro & ".pdf"
                    bOK = MontaRelatorioPossiveisInfracoesOn(iNro, Trim(txtNome.Text), Trim(txtFuncao.Text), sRespPresente, CCafGen.PastaTemp() & "~" & sNome, sDataEncerramento, fiscalizacaoEDWS.codGddSituacaoFiscaliz)
            End Select
            ' A report that fails to build stops the method before its own upload and before the
            ' closing call. The removal in the Try below runs only when the closing call fails.
            If Not bOK Then Throw New Exception("Erro ao gerar o relatório " & sNome)

            ' A new ED is created on each pass. After the loop the variable holds the last
            ' uploaded report, and that is what the removal below sends.
            pdfED = New FiscalizacaoPdfWS.fiscalizacaoPdfED
            pdfED.nroIntFiscalizacao = iNro
            pdfED.nroIntFiscalizacaoSpecified = True
            pdfED.tpRelatorio = iTpRelatorio
            pdfED.tpRelatorioSpecified = True
            pdfED.nomeArquivo = sNome
            pdfED.caminhoArquivo = sNome
            ' The file is read back from the temp folder and sent as Base64 text.
            pdfED.arquivoPdfW = ConvertFileToBase64(CCafGen.PastaTemp() & "~" & sNome)
            wsPdf.inclui(pdfED)
        Next

        ' The chosen professional, or one carrying only the typed name.
        Dim oResponsavel As FiscalizacaoOnlineWS.credenciadoProfissionalED = cmbResponsavel.SelectedItem
        ' The comparison is with the trimmed typed name, so any edit to the name replaces the
        ' chosen professional with an object that carries only that name.
        If oResponsavel Is Nothing OrElse oResponsavel.k205Nome <> Trim(txtNome.Text) Then
            oResponsavel = New FiscalizacaoOnlineWS.credenciadoProfissionalED
            oResponsavel.k205Nome = Trim(txtNome.Text)
        End If

        Try
            ' Holders of the PFC permission close through the coordinator operation, and everyone
            ' else through the inspector one. Both calls send the same inspection and person in
            ' charge.
            If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                ws.encerraFiscalizacaoCoordenador(New FiscalizacaoOnlineWS.encerraFiscalizacaoCoordenadorRequest(FiscalizacaoOnline(), oResponsavel))
            Else
                ws.encerraFiscalizacaoFiscal(New FiscalizacaoOnlineWS.encerraFiscalizacaoFiscalRequest(FiscalizacaoOnline(), oResponsavel))
            End If
        Catch ex As Exception
            ' The reports of an inspection left open are removed again.
            wsPdf.excluiPDFsFiscalizacao(pdfED)
            ' The exception is rethrown unchanged, so the OK handler reports the error and the
            ' form stays open with DialogResult unset.
            Throw
        End Try

    End Sub

End Class
