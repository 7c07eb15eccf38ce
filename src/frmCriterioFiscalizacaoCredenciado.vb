' Modal form for creating or editing inspection criteria for accredited entities, backed by a web
' service client. CarregaIncluir or CarregaEditar opens the client, sets the mode in msFuncao,
' fills the controls through inicializaCampos and shows the dialog. PrOk_Click validates the
' input, builds the records (PopulaDestinos copies the checked destinations) and sends them
' through the same client. The client is closed in the loader's Finally only after the dialog
' returns. The loader then reads m_OperacaoOk and returns the saved data, or Nothing if the user
' did not save.
Imports PRD1LibNET.MsgErro
Imports PRD1LibC.MsgErro
Imports PRCAFLIB
Imports TELLEREN.CriterioFiscalizacaoCredenciadoWS


Public Class frmCriterioFiscalizacaoCredenciado

    ''' <summary>
    ''' Created by the loader before ShowDialog and closed after it, so PrOk_Click can only use it
    ''' while the dialog is open.
    ''' </summary>
    Private ws As CriterioFiscalizacaoCredenciadoRNImplClient
    ''' <summary>
    ''' The record being edited, or in insert mode the last record built; PopulaDestinos writes into
    ''' whichever object this currently references.
    ''' </summary>
    Private m_critFiscCredenED As New criterioFiscalizacaoCredenciadoED
    ''' <summary>
    ''' Records returned by incluiLista, which CarregaIncluir hands back to its caller.
    ''' </summary>
    Private m_listaCritFiscCredenED() As criterioFiscalizacaoCredenciadoED
    ''' <summary>
    ''' Set only after a successful service call; both the loaders and FormClosed use it to choose
    ''' between a saved result and Cancel.
    ''' </summary>
    Private m_OperacaoOk As Boolean = False
    ''' <summary>
    ''' "I" for insert or "A" for edit; it picks the branch in PrOk_Click and the rule in
    ''' chkDestino_ItemCheck.
    ''' </summary>
    Private msFuncao As String = ""
    ''' <summary>
    ''' True while inicializaCampos fills the lists, so chkDestino_ItemCheck ignores check changes
    ''' that are not made by the user.
    ''' </summary>
    Private mbInicializando As Boolean = False
    ''' <summary>
    ''' Destination codes already stored on the edited record; in edit mode these cannot be
    ''' unchecked.
    ''' </summary>
    Private m_listaDestino As New List(Of Integer)
    ''' <summary>
    ''' Credential type of the edited record, reused on save because chkCreden is disabled in edit
    ''' mode.
    ''' </summary>
    Private miTpCreden As Integer = 0

    Public Function CarregaIncluir() As criterioFiscalizacaoCredenciadoED()
        Try
            ' The client must be ready before ShowDialog, because the OK handler calls incluiLista
            ' on it.
            Me.ws = New CriterioFiscalizacaoCredenciadoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
            Modulo.gSubSetaDadosSessao(Me.ws)
            Me.msFuncao = "I"

            ' Passing 0 leaves every credential type unchecked, since no item has code 0.
            inicializaCampos(0)
            Me.Text = "Novo Critério Fiscalização Credenciado"
            Me.prSituacao.Visible = False

            Me.ShowDialog()

            ' Returns the server's records, one per checked credential type, or Nothing if the
            ' dialog was closed without saving.
            If m_OperacaoOk Then
                Return Me.m_listaCritFiscCredenED
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na inicialização do formulário de inclusão.", ex)
        Finally
            FechaCliente(Me.ws)
        End Try
    End Function

    Public Function CarregaEditar(ByVal iNroIntCritFiscCreden As Integer) As criterioFiscalizacaoCredenciadoED

        Try
            Me.ws = New CriterioFiscalizacaoCredenciadoRNImplClient(Modulo.GetBind, Modulo.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
            Modulo.gSubSetaDadosSessao(Me.ws)
            Me.msFuncao = "A"
            Me.m_critFiscCredenED.nroIntCritFiscCredenSpecified = True
            ' Only the key is filled in; consulta returns the complete record, which replaces this
            ' object.
            Me.m_critFiscCredenED.nroIntCritFiscCreden = iNroIntCritFiscCreden

            Me.m_critFiscCredenED = Me.ws.consulta(Me.m_critFiscCredenED)

            If Me.m_critFiscCredenED Is Nothing Then
                Throw New Exception("Ocorreu um erro ao consultar os dados do critério de fiscalização")
            End If

            ' The returned object is the one later sent to altera, so the key is set on it again.
            Me.m_critFiscCredenED.nroIntCritFiscCredenSpecified = True
            Me.m_critFiscCredenED.nroIntCritFiscCreden = iNroIntCritFiscCreden

            miTpCreden = Me.m_critFiscCredenED.codTipoCredenciado

            ' The record must be loaded first, because inicializaCampos reads its destination list
            ' to pre-check items and fill m_listaDestino.
            inicializaCampos(miTpCreden)
            Me.chkCreden.Enabled = False

            ' A logged-in user can edit, and the description locks once the criterion has
            ' evaluations. Otherwise every input is disabled and the form is view-only.
            If Modulo.Logado Then
                Me.Text = "Editar Critério Fiscalização Credenciado."
                Me.txtDescricao.ReadOnly = Me.m_critFiscCredenED.temAvaliacao
                Me.cmbTipoAvaliacao.Enabled = False
            Else
                Me.Text = "Consulta Critério Fiscalização Credenciado."
                Me.txtDescricao.ReadOnly = True
                Me.cmbTipoAvaliacao.Enabled = False
                Me.prSituacao.Enabled = False
                Me.cmbHomologado.Enabled = False
                Me.chkDestino.Enabled = False
            End If

            With Me.m_critFiscCredenED
                Me.txtDescricao.Text = .descricao
                Me.prSituacao.Text = descrSituacao(.tpSituacao)

                ' "S" and "N" map to indexes 0 and 1, the order in which inicializaCampos adds the
                ' items. Any other value leaves nothing selected, and validaCampos then rejects
                ' the save.
                Select Case .indHomologacaoCaf
                    Case "S"
                        Me.cmbHomologado.SelectedIndex = 0
                    Case "N"
                        Me.cmbHomologado.SelectedIndex = 1
                End Select
                Me.cmbTipoAvaliacao.Text = goTrataBD.DescrDominio("TIPO_AVALIACAO", .codGddTipoAvaliacao)
                Me.lblNroIntCriFiscCreden.Text = .nroIntCritFiscCreden
                Me.prIncAutomatica.Value = .indIncNaoProgramada
                ' With a code of 0 or less the combo stays empty, and validaCampos blocks saving
                ' until a value is chosen.
                If .codGddNaturezaInfr > 0 Then
                    Me.prNaturezaInfr.Value = .codGddNaturezaInfr
                End If
            End With

            Me.ShowDialog()

            If Me.m_OperacaoOk Then
                Return Me.m_critFiscCredenED
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' The message names edit or view to match the mode chosen from Modulo.Logado.
            Throw New Exception("Ocorreu um erro na inicialização do formulário de " & IIf(Modulo.Logado, "edição", "consulta"), ex)
        Finally
            FechaCliente(Me.ws)
        End Try


    End Function

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, so the user sees one
    ''' warning per OK click.
    ''' </summary>
    Private Function validaCampos() As Boolean
        Try
            If Me.chkCreden.CheckedItems.Count = 0 Then
                goGeral.FunGen.Aviso("Tipo Credenciado deve ser informado")
                Return False
            End If

            If txtDescricao.Text.Equals("") Then
                goGeral.FunGen.Aviso("Descrição deve ser informada")
                Return False
            End If

            If Not CCafGen.ValidaTexto(Me.txtDescricao.Text) Then
                goGeral.FunGen.Aviso("O campo Descrição possui caracter inválido")
                Return False
            End If

            If cmbHomologado.Text.Equals("") Then
                goGeral.FunGen.Aviso("Homologado deve ser informado")
                Return False
            End If

            If Me.cmbTipoAvaliacao.Text.Equals("") Then
                goGeral.FunGen.Aviso("Tipo Avaliação deve ser informado")
                Return False
            End If

            ' This check also ensures PopulaDestinos never sends its placeholder one-element array
            ' with no item in it.
            If Me.chkDestino.CheckedItems.Count = 0 Then
                goGeral.FunGen.Aviso("Destino deve ser informado")
                Return False
            End If

            If Me.prIncAutomatica.Value = Nothing Then
                goGeral.FunGen.Aviso("Inclusão Automática deve ser informado")
                Return False
            End If

            If Me.prNaturezaInfr.Value = Nothing Then
                goGeral.FunGen.Aviso("Natureza da Infração deve ser informada")
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw New Exception("validaCampos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Controls are appended, not cleared, so each loader calls this once. The parameter is the
    ''' credential type to pre-check.
    ''' </summary>
    Private Sub inicializaCampos(ByVal iNroIntTpCreden)
        Try
            ' Reset in Finally, so an exception here cannot leave the destination check handler
            ' turned off.
            Me.mbInicializando = True

            cmbHomologado.Items.Add(New TipoHomologacaoED("S", "Sim"))
            cmbHomologado.Items.Add(New TipoHomologacaoED("N", "Não"))
            Me.prSituacao.AddItem(New TipoHomologacaoED("1", "Ativo"))
            Me.prSituacao.AddItem(New TipoHomologacaoED("2", "Inativo"))
            Me.prIncAutomatica.AddItem(New TipoHomologacaoED("S", "Sim"))
            Me.prIncAutomatica.AddItem(New TipoHomologacaoED("N", "Não"))

            ' The second argument is the check state; in edit mode only the record's own type ends
            ' up checked. Code 14 is the Despachante de Trânsito type that PrOk_Click handles
            ' separately.
            Me.chkCreden.Items.Add(New TipoCredenciadoED(1, "CFC Centro de Formação de Condutores"), iNroIntTpCreden = 1)
            Me.chkCreden.Items.Add(New TipoCredenciadoED(5, "CRVA Centro de Reg de Veic Automotores"), iNroIntTpCreden = 5)
            Me.chkCreden.Items.Add(New TipoCredenciadoED(10, "CRD Centro de Remoção e Depósito"), iNroIntTpCreden = 10)
            Me.chkCreden.Items.Add(New TipoCredenciadoED(20, "FPT Fábrica de Placas e Tarjetas"), iNroIntTpCreden = 20)
            Me.chkCreden.Items.Add(New TipoCredenciadoED(14, "Despachante de Trânsito"), iNroIntTpCreden = 14)
            Me.chkCreden.Items.Add(New TipoCredenciadoED(24, "CDV Centro de Desmanche Veicular"), iNroIntTpCreden = 24)

            goTrataBD.MontaComboDominio(Me.cmbTipoAvaliacao, "TIPO_AVALIACAO", False, False)

            Dim oTipoDestinoRN As New GddTipoDestinoRN
            Dim oTipoDestinoED As New List(Of GddTipoDestinoED)

            oTipoDestinoED = oTipoDestinoRN.Lista()

            ' An edited record has a destination list. Each catalog entry is checked when the
            ' record holds its code, and that code is also added to m_listaDestino. Example:
            ' record codes {2, 4} against catalog {1, 2, 4} check items 2 and 4 and give
            ' m_listaDestino = {2, 4}.
            If Not Me.m_critFiscCredenED.tipoDestinoCriterioCredenciado Is Nothing Then
                Dim bExiste As Boolean = False
                For Each mTDGIE As GddTipoDestinoED In oTipoDestinoED
                    bExiste = False
                    For Each obj As Object In Me.m_critFiscCredenED.tipoDestinoCriterioCredenciado
                        If obj.codGddTipoDestino = mTDGIE.CodGddTipoDestino Then
                            bExiste = True
                            m_listaDestino.Add(mTDGIE.CodGddTipoDestino)
                        End If
                    Next

                    Me.chkDestino.Items.Add(mTDGIE, bExiste)
                Next
            Else
                ' A new record has no destinations, so only code 4 is pre-checked;
                ' chkDestino_ItemCheck then keeps it checked in insert mode.
                For Each mTDGIE As GddTipoDestinoED In oTipoDestinoED
                    Me.chkDestino.Items.Add(mTDGIE, mTDGIE.CodGddTipoDestino = 4)
                Next
            End If
            goTrataBD.MontaComboDominio(Me.prNaturezaInfr, "NATUREZA_INFR", False, False)

        Catch ex As Exception
            Throw New Exception("inicializaCampos.", ex)
        Finally
            mbInicializando = False
        End Try
    End Sub

    ''' <summary>
    ''' A code other than Ativo or Inativo falls through and returns Nothing, so the situation text
    ''' stays empty.
    ''' </summary>
    Private Function descrSituacao(ByVal codSituacao As Integer) As String
        Try
            If codSituacao = Geral.Situacao.Ativo Then
                Return "Ativo"
            ElseIf codSituacao = Geral.Situacao.Inativo Then
                Return "Inativo"
            End If
        Catch ex As Exception
            Throw New Exception("descrSituacao", ex)
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the destination array from the checked items, dropping whatever the record held
    ''' before. With three checked items the array grows to indexes 0, 1 and 2, so its length is 3.
    ''' </summary>
    Private Sub PopulaDestinos()
        Try
            Dim iArray As Integer = 0

            ' This starts a fresh array; each loop step then grows it with ReDim Preserve to hold
            ' the current index.
            ReDim m_critFiscCredenED.tipoDestinoCriterioCredenciado(0)

            For Each obj As GddTipoDestinoED In Me.chkDestino.CheckedItems
                With Me.m_critFiscCredenED
                    ReDim Preserve .tipoDestinoCriterioCredenciado(iArray)
                End With

                Me.m_critFiscCredenED.tipoDestinoCriterioCredenciado(iArray) = New tipoDestinoCriterioCredenciadoED
                Me.m_critFiscCredenED.tipoDestinoCriterioCredenciado(iArray).codGddTipoDestinoSpecified = True
                Me.m_critFiscCredenED.tipoDestinoCriterioCredenciado(iArray).codGddTipoDestino = obj.CodGddTipoDestino

                iArray += 1
            Next
        Catch ex As Exception
            Throw New Exception("Erro ao popular os destinos selecionados.", ex)
        End Try
    End Sub

    Private Sub PrOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Try
            If Me.validaCampos() Then
                Select Case Me.msFuncao
                    ' Builds one record per checked credential type. Each record shares the
                    ' description, approval, evaluation type, nature and destinations, and its
                    ' situation is forced to Ativo.
                    Case "I"
                        Dim listaInclusao() As criterioFiscalizacaoCredenciadoED = Nothing

                        For index As Integer = 0 To Me.chkCreden.CheckedItems.Count - 1
                            Me.m_critFiscCredenED = New criterioFiscalizacaoCredenciadoED()

                            ' Type 14 goes in tpProfisKgid206 and every other type goes in
                            ' tpCredenKgid213; only the field that is filled is flagged as
                            ' Specified.
                            If Me.chkCreden.CheckedItems.Item(index).CodigoTpCredenciado = 14 Then
                                Me.m_critFiscCredenED.tpProfisKgid206Specified = True
                                Me.m_critFiscCredenED.tpProfisKgid206 = Me.chkCreden.CheckedItems.Item(index).CodigoTpCredenciado
                            Else
                                Me.m_critFiscCredenED.tpCredenKgid213Specified = True
                                Me.m_critFiscCredenED.tpCredenKgid213 = Me.chkCreden.CheckedItems.Item(index).CodigoTpCredenciado
                            End If

                            Me.m_critFiscCredenED.codTipoCredenciado = Me.chkCreden.CheckedItems.Item(index).CodigoTpCredenciado
                            Me.m_critFiscCredenED.codTipoCredenciadoSpecified = True

                            Me.m_critFiscCredenED.descricao = txtDescricao.Text
                            Me.m_critFiscCredenED.indHomologacaoCaf = Me.cmbHomologado.SelectedItem.CodHomologacao
                            Me.m_critFiscCredenED.codGddTipoAvaliacao = Me.cmbTipoAvaliacao.Value
                            Me.m_critFiscCredenED.codGddTipoAvaliacaoSpecified = True

                            Me.m_critFiscCredenED.tpSituacaoSpecified = True
                            Me.m_critFiscCredenED.tpSituacao = Geral.Situacao.Ativo
                            Me.m_critFiscCredenED.indIncNaoProgramada = Me.prIncAutomatica.Value
                            Me.m_critFiscCredenED.codGddNaturezaInfr = Me.prNaturezaInfr.Value
                            Me.m_critFiscCredenED.codGddNaturezaInfrSpecified = True

                            ' Runs after m_critFiscCredenED is replaced, so each new record gets
                            ' its own destination array.
                            PopulaDestinos()

                            ' Grows the array by one element per type. Nothing becomes length 1,
                            ' and ReDim Preserve to the current Length adds one more, so two
                            ' checked types give length 2.
                            If listaInclusao Is Nothing Then
                                ReDim listaInclusao(0)
                            Else
                                ReDim Preserve listaInclusao(listaInclusao.Length)
                            End If

                            listaInclusao(listaInclusao.Length - 1) = Me.m_critFiscCredenED
                        Next

                        ' A single service call saves every record.
                        Me.m_listaCritFiscCredenED = Me.ws.incluiLista(listaInclusao)

                        Me.m_OperacaoOk = True
                        goGeral.FunGen.Aviso("Critério Fiscalização Credenciado incluído com sucesso")
                    Case "A"
                        ' Seta o criterio de Fiscalização a ser alterado.
                        If (miTpCreden = 14) Then
                            ' Despachante de Trânsito: the type goes in tpProfisKgid206.
                            Me.m_critFiscCredenED.tpProfisKgid206Specified = True
                            Me.m_critFiscCredenED.tpProfisKgid206 = miTpCreden
                            Me.m_critFiscCredenED.tpCredenKgid213Specified = False
                        Else
                            Me.m_critFiscCredenED.tpCredenKgid213Specified = True
                            Me.m_critFiscCredenED.tpCredenKgid213 = miTpCreden
                            Me.m_critFiscCredenED.tpProfisKgid206Specified = False
                        End If


                        ' Setar a descrição do critério de fiscalização.
                        If txtDescricao.Enabled Then
                            Me.m_critFiscCredenED.descricao = txtDescricao.Text
                        End If

                        ' In edit mode the situation comes from prSituacao. The evaluation type is
                        ' not resent because its combo is disabled.
                        Me.m_critFiscCredenED.tpSituacaoSpecified = True
                        Me.m_critFiscCredenED.tpSituacao = Me.prSituacao.Value
                        Me.m_critFiscCredenED.indHomologacaoCaf = Me.cmbHomologado.SelectedItem.CodHomologacao
                        Me.m_critFiscCredenED.indIncNaoProgramada = Me.prIncAutomatica.Value
                        Me.m_critFiscCredenED.codGddNaturezaInfr = Me.prNaturezaInfr.Value
                        Me.m_critFiscCredenED.codGddNaturezaInfrSpecified = True

                        ' Replaces the record's destinations with the checked items, which always
                        ' include those in m_listaDestino.
                        PopulaDestinos()

                        Me.ws.altera(Me.m_critFiscCredenED)

                        Me.m_OperacaoOk = True
                        goGeral.FunGen.Aviso("Critério Fiscalização Credenciado alterado com sucesso")
                End Select

                ' Reached only after validation passes. If the service call fails, the error is
                ' reported below, the form stays open and m_OperacaoOk stays False.
                Me.Close()
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar o critério.", ex)
        End Try
    End Sub

    Private Sub cmbHomologado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHomologado.TextChanged
        Try
            ' If the typed text is exactly "S" or "N", the matching Sim or Não item is selected.
            If cmbHomologado.Text.Equals("S") Then
                cmbHomologado.SelectedIndex = 0
            ElseIf cmbHomologado.Text.Equals("N") Then
                cmbHomologado.SelectedIndex = 1
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro durante a seleção da homologação.", ex)
        End Try
    End Sub

    Private Sub frmCriterioFiscalizacaoCredenciado_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' ShowDialog returns this result, matching what the loaders read from m_OperacaoOk.
            If Me.m_OperacaoOk Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub chkDestino_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkDestino.ItemCheck
        Try
            ' Setting e.NewValue back to e.CurrentValue cancels the uncheck. In insert mode this
            ' protects destination 4; in edit mode it protects every destination already saved,
            ' while new ones can still be checked or unchecked.
            If Not mbInicializando Then
                If msFuncao = "I" Then
                    If chkDestino.SelectedItem.CodGddTipoDestino = 4 And e.NewValue = CheckState.Unchecked Then
                        goGeral.FunGen.Aviso("Destino Relatório é obrigatório.")
                        e.NewValue = e.CurrentValue
                    End If
                ElseIf msFuncao = "A" Then
                    If m_listaDestino.Contains(chkDestino.SelectedItem.CodGddTipoDestino) And e.NewValue = CheckState.Unchecked Then
                        goGeral.FunGen.Aviso("O destino selecionado não pode ser removido.")
                        e.NewValue = e.CurrentValue
                    End If
                End If

            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Erro ao modificar o valor do item selecionado", ex)
        End Try
    End Sub

End Class
