''' <summary>
''' Lists, adds, edits and deletes the destination entries (destinos) of one evaluation in a grid,
''' with a combo of destination types, a description box and a deadline field that only type 1 uses.
''' Every operation takes one of two paths: when Logado returns True it goes through web service
''' clients, and otherwise through the local DestinoRN and ExpedienteRN objects and the in-memory
''' DestinoLista of the evaluation item. The constructor fills the combo, then AtualizarLista fills
''' the grid, then SetaDestinoNaLista(4) opens the first type-4 row for editing. The fields editando
''' and mbNaoSetaLista are shared by the handlers and decide whether a save inserts or updates, and
''' whether a combo change reloads the fields. The grid stores the type as display text, so
''' ConvertTipoDestino and ReConvertTipoDestino must stay exact inverses.
''' </summary>
Public Class frmDestinoSeleciona

    ''' <summary>
    ''' Evaluation item received by the constructor. In the non-Logado path its DestinoLista is kept
    ''' in step with the local store on insert, update and delete, and IndiceDestino searches it by
    ''' NroIntDestino.
    ''' </summary>
    Private moItemAvaliacaoCritED As ItemAvaliacaoCriteriosED
    ''' <summary>
    ''' Evaluation number. It is the filter for listing destinos and is written into every destino
    ''' that is saved or deleted, so it must be set before AtualizarLista first runs.
    ''' </summary>
    Private moNroIntAvaliacao As Integer
    ''' <summary>
    ''' True from the moment subEditar loads a grid row into the fields until a save, a combo
    ''' change, a grid selection change or LimparCampos ends the edit. PrSalvar updates the selected
    ''' destino when it is True and inserts a new one when it is False. SetaDestinoNaLista does
    ''' nothing while it is True.
    ''' </summary>
    Private editando As Boolean
    ''' <summary>
    ''' While True, cmbTipoDestino_SelectedIndexChanged keeps the fields and does not call
    ''' SetaDestinoNaLista. subEditar and LimparCampos raise it around their own combo changes so
    ''' that those changes do not clear the text they are setting or start a nested edit.
    ''' </summary>
    Private mbNaoSetaLista As Boolean = False
    ''' <summary>
    ''' Copy of the constructor's podeEditar. When it is False the editing controls are disabled,
    ''' and a grid selection only shows the selected row in the fields.
    ''' </summary>
    Private mbPodeEditar As Boolean = False
    ''' <summary>
    ''' Passed unchanged to frmIrregularidade.CarregaForm when the irregularity button is clicked.
    ''' </summary>
    Private tpCreden As Integer
    ''' <summary>
    ''' Inspection number. It is used to look up expedientes, for the online form check before an
    ''' insert, and to query history and syntheses.
    ''' </summary>
    Private m_nroIntFiscaliz As Integer
    ''' <summary>
    ''' Evaluation taken from the constructor's avaliacaoCriterioED. Each of its NroIntCrit* numbers
    ''' that is above zero makes the constructor query the matching criterion service. It is also
    ''' passed to CopiaDestinoRelatorio.
    ''' </summary>
    Private m_avaliacaoED As AvaliacaoED
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the type combo, loads the grid and sets the controls for edit or read-only mode.
    ''' posDestinoLista keeps the combo index of the last item with code 4. Because each later match
    ''' overwrites it, the last such item wins when there are several.
    ''' </summary>
    Public Sub New(ByVal itemAvaliacaoCritED As ItemAvaliacaoCriteriosED, ByVal sCriterio As String, ByVal nroIntAvaliacao As Integer, _
                   ByVal podeEditar As Boolean, ByVal tpCreden As Integer, ByVal nroIntFisc As Integer, ByVal avaliacaoCriterioED As AvaliacaoCriterioED, _
                   ByVal TipoExpediente As Short)
        MyBase.New()

        InitializeComponent()
        ' The value -1 means no code-4 item was added, and in that case the combo is left without
        ' a selection.
        Dim posDestinoLista As Integer = -1
        ' The criterion text is set before the Try, so it is still shown if loading the lists
        ' fails below.
        txtCriterio.Text = sCriterio

        Try

            Me.tpCreden = tpCreden
            Me.m_nroIntFiscaliz = nroIntFisc
            ' If avaliacaoCriterioED is Nothing, this property access throws and the outer Catch
            ' reports it, leaving the combo empty.
            Me.m_avaliacaoED = avaliacaoCriterioED.Avaliacao

            ' Online with editing allowed, the types come fresh from the criterion services.
            ' Otherwise they are taken from the lists already in avaliacaoCriterioED. The combo
            ' may hold objects of several ED classes. Later code reads CodGddTipoDestino from them
            ' late-bound, which also resolves the classes spelled CodGddTipodestino because VB
            ' names are case-insensitive.
            If Logado() And podeEditar Then

                'Carrega lista de tipos de destino conforme o que está pré-configurado 
                'na habilitação/credenciamento.
                'Obtém a lista de tipos de destino através do serviço e não da tabela de 
                'comprometimento disponível na ED
                If m_avaliacaoED.NroIntCritFiscCreden > 0 Then

                    ' Every service block below follows the same pattern: build a client from
                    ' getBind and the named endpoint, attach the session data, send a request that
                    ' carries only the criterion key, and copy each returned type into the local
                    ' ED class that is added to the combo.
                    Dim oCrit As New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(getBind, _
                        GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
                    gSubSetaDadosSessao(oCrit)

                    Dim oCritED As New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
                    oCritED.nroIntCritFiscCreden = m_avaliacaoED.NroIntCritFiscCreden
                    ' The generated proxy sends an optional value-type member only when its
                    ' Specified flag is True. Without this line the key would not reach the
                    ' service.
                    oCritED.nroIntCritFiscCredenSpecified = True

                    ' The reply replaces the request object. A Nothing reply, or one without a
                    ' type array, adds no items.
                    oCritED = oCrit.consulta(oCritED)

                    If Not oCritED Is Nothing AndAlso Not oCritED.tipoDestinoCriterioCredenciado Is Nothing Then

                        For Each tipoDestinoCriterioCredEnv As CriterioFiscalizacaoCredenciadoWS.tipoDestinoCriterioCredenciadoED In oCritED.tipoDestinoCriterioCredenciado
                            Dim tipoDestinoCriterioCredenciadoED As New TipoDestinoCritCredenED
                            tipoDestinoCriterioCredenciadoED.CodGddTipoDestino = tipoDestinoCriterioCredEnv.codGddTipoDestino
                            tipoDestinoCriterioCredenciadoED.NroIntCritFiscCreden = tipoDestinoCriterioCredEnv.nroIntCritFiscCreden
                            tipoDestinoCriterioCredenciadoED.NroIntTpDesCritCreden = tipoDestinoCriterioCredEnv.nroIntTpDesCritCred
                            ' Items are appended in block order (credential, Crd, Hab, Vei, Fpt,
                            ' complaint), and the combo shows them in that order.
                            cmbTipoDestino.Items.Add(tipoDestinoCriterioCredenciadoED)

                            ' Example: if the returned types have codes 2, 4 and 1,
                            ' posDestinoLista becomes 1 when the second item is added and stays 1.
                            If tipoDestinoCriterioCredenciadoED.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If

                End If

                If m_avaliacaoED.NroIntCritFiscCrd > 0 Then

                    Dim oCrit As New CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImplClient(getBind, _
                        GetEndpointAddress("CafCriterioFiscalizacaoCrd"))
                    gSubSetaDadosSessao(oCrit)

                    Dim oCritED As New CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
                    oCritED.nroIntCritFiscCrd = m_avaliacaoED.NroIntCritFiscCrd
                    oCritED.nroIntCritFiscCrdSpecified = True

                    oCritED = oCrit.consulta(oCritED)

                    If Not oCritED Is Nothing AndAlso Not oCritED.crdTipoDestinoCriterioED Is Nothing Then
                        For Each objCrdTipoDestinoWS As CafCriterioFiscalizacaoCrdWS.crdTipoDestinoCriterioED In oCritED.crdTipoDestinoCriterioED
                            Dim ocrdTipoDestino As New CrdTipoDestinoCriterioED
                            ocrdTipoDestino.CodGddTipoDestino = objCrdTipoDestinoWS.codGddTipoDestino
                            ocrdTipoDestino.NroIntCritFiscCrd = objCrdTipoDestinoWS.nroIntCritFiscCrd
                            ' The service member nroIntTipoDestinoCritCrd goes into the local
                            ' NroIntTpDesCritCrd, so the names differ between the two ED classes.
                            ocrdTipoDestino.NroIntTpDesCritCrd = objCrdTipoDestinoWS.nroIntTipoDestinoCritCrd
                            cmbTipoDestino.Items.Add(ocrdTipoDestino)

                            If ocrdTipoDestino.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If

                End If

                If m_avaliacaoED.NroIntCritFiscHab > 0 Then

                    Dim oCrit As New CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImplClient(getBind, _
                        GetEndpointAddress("CafCriterioFiscalizacaoHab"))
                    gSubSetaDadosSessao(oCrit)

                    Dim oCritED As New CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
                    oCritED.nroIntCritFiscHab = m_avaliacaoED.NroIntCritFiscHab
                    oCritED.nroIntCritFiscHabSpecified = True

                    oCritED = oCrit.consulta(oCritED)

                    If Not oCritED Is Nothing AndAlso Not oCritED.habTipoDestinoCriterioED Is Nothing Then
                        For Each objHabTipoDestinoWS As CafCriterioFiscalizacaoHabWS.habTipoDestinoCriterioED In oCritED.habTipoDestinoCriterioED
                            Dim ohabTipoDestino As New HabTipoDestinoCriterioED
                            ohabTipoDestino.CodGddTipoDestino = objHabTipoDestinoWS.codGddTipoDestino
                            ohabTipoDestino.NroIntCritFiscHab = objHabTipoDestinoWS.nroIntCritFiscHab
                            ohabTipoDestino.NroIntTipoDestinoHab = objHabTipoDestinoWS.nroIntTipoDestinoCritHab
                            cmbTipoDestino.Items.Add(ohabTipoDestino)

                            If ohabTipoDestino.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If

                End If

                If m_avaliacaoED.NroIntCritVei > 0 Then

                    Dim oCrit As New CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImplClient(getBind, _
                        GetEndpointAddress("CafCriterioFiscalizacaoVei"))
                    gSubSetaDadosSessao(oCrit)

                    Dim oCritED As New CafCriterioFiscalizacaoVeiWS.criterioFiscalizacaoVeiED
                    ' The avaliação field NroIntCritVei feeds the service key nroIntCritFiscVei.
                    oCritED.nroIntCritFiscVei = m_avaliacaoED.NroIntCritVei
                    oCritED.nroIntCritFiscVeiSpecified = True

                    oCritED = oCrit.consulta(oCritED)

                    If Not oCritED Is Nothing AndAlso Not oCritED.veiTipoDestinoCriterioED Is Nothing Then
                        For Each objVeiTipoDestinoWS As CafCriterioFiscalizacaoVeiWS.veiTipoDestinoCriterioED In oCritED.veiTipoDestinoCriterioED
                            Dim oVeiTipoDestino As New VeiTipoDestinoCriterioED
                            oVeiTipoDestino.CodGddTipodestino = objVeiTipoDestinoWS.codGddTipoDestino
                            oVeiTipoDestino.NroIntCritFiscVei = objVeiTipoDestinoWS.nroIntCritFiscVei
                            oVeiTipoDestino.NroIntTipoDestinoCritVei = objVeiTipoDestinoWS.nroIntTipoDestinoCritVei
                            cmbTipoDestino.Items.Add(oVeiTipoDestino)

                            If oVeiTipoDestino.CodGddTipodestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If

                End If

                ' ****** fpt *******
                If m_avaliacaoED.NroIntCritFiscFpt > 0 Then
                    ' The Fpt criterion is handled the same way as the blocks above, with its own
                    ' service and ED classes.
                    Dim oCrit As New CriterioFiscFptWS.CriterioFiscFptRNImplClient(getBind, _
                                            GetEndpointAddress("CriterioFiscFpt"))
                    gSubSetaDadosSessao(oCrit)
                    Dim oCritED As New CriterioFiscFptWS.criterioFiscFptED
                    oCritED.nroIntCritFiscFpt = m_avaliacaoED.NroIntCritFiscFpt
                    oCritED.nroIntCritFiscFptSpecified = True
                    oCritED = oCrit.consulta(oCritED)
                    If Not oCritED Is Nothing AndAlso Not oCritED.tipoDestinoCritFptED Is Nothing Then
                        For Each objFptTipoDestinoWS As CriterioFiscFptWS.tipoDestinoCritFptED In oCritED.tipoDestinoCritFptED
                            Dim oFptTipoDestino As New TipoDestinoCritFptED
                            oFptTipoDestino.CodGddTipodestino = objFptTipoDestinoWS.codGddTipoDestino
                            oFptTipoDestino.NroIntCritFiscFpt = objFptTipoDestinoWS.nroIntCritFiscFpt
                            oFptTipoDestino.NroIntTipoDestinoCritFpt = objFptTipoDestinoWS.nroIntTpDestCritFpt
                            cmbTipoDestino.Items.Add(oFptTipoDestino)
                            If oFptTipoDestino.CodGddTipodestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If
                        Next

                    End If
                End If
                ' ****** fim fpt *******

                If m_avaliacaoED.NroIntCritFiscDenun > 0 Then
                    ' The complaint criterion block. Its service key member is
                    ' nroIntCritFiscDenuncia, while the avaliação field is NroIntCritFiscDenun.
                    Dim oCrit As New PRCAFLIB.CriterioFiscDenunciaWS.CriterioFiscDenunciaRNImplClient(getBind, _
                                            GetEndpointAddress("CriterioFiscDenuncia"))
                    gSubSetaDadosSessao(oCrit)
                    Dim oCritED As New PRCAFLIB.CriterioFiscDenunciaWS.criterioFiscDenunciaED
                    oCritED.nroIntCritFiscDenuncia = m_avaliacaoED.NroIntCritFiscDenun
                    oCritED.nroIntCritFiscDenunciaSpecified = True
                    oCritED = oCrit.consulta(oCritED)
                    If Not oCritED Is Nothing AndAlso Not oCritED.tipoDestinoCritDenunciaED Is Nothing Then
                        For Each objDenunTipoDestinoWS As PRCAFLIB.CriterioFiscDenunciaWS.tipoDestinoCritDenunciaED In oCritED.tipoDestinoCritDenunciaED
                            Dim oDenunTipoDestino As New TipoDestinoCritDenunciaED
                            oDenunTipoDestino.CodGddTipoDestino = objDenunTipoDestinoWS.codGddTipoDestino
                            oDenunTipoDestino.NroIntCritFiscDenun = objDenunTipoDestinoWS.nroIntCritFiscDenuncia
                            oDenunTipoDestino.NroIntTpDesCritDenu = objDenunTipoDestinoWS.nroIntTpDesCritDenu
                            cmbTipoDestino.Items.Add(oDenunTipoDestino)
                            If oDenunTipoDestino.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If
                        Next


                    End If
                End If

            Else

                'Caso não tenha logado ou não possa editar, percorre os itens da tabela de comprometimento e 
                'preenche o combo conforme os tipos de destino detectados lá.

                If Not avaliacaoCriterioED.HabTipoDestinoCriterioLista Is Nothing Then

                    If avaliacaoCriterioED.HabTipoDestinoCriterioLista.Count > 0 Then

                        For Each habcrit As HabTipoDestinoCriterioED In avaliacaoCriterioED.HabTipoDestinoCriterioLista
                            cmbTipoDestino.Items.Add(habcrit)

                            If habcrit.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If

                End If

                If Not avaliacaoCriterioED.TipoDestinoCritCredenLista Is Nothing Then

                    If avaliacaoCriterioED.TipoDestinoCritCredenLista.Count > 0 Then

                        For Each critcreden As TipoDestinoCritCredenED In avaliacaoCriterioED.TipoDestinoCritCredenLista
                            cmbTipoDestino.Items.Add(critcreden)

                            If critcreden.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If

                End If

                If Not avaliacaoCriterioED.VeiTipoDestinoCriterioLista Is Nothing Then

                    If avaliacaoCriterioED.VeiTipoDestinoCriterioLista.Count > 0 Then

                        For Each veitpdestino As VeiTipoDestinoCriterioED In avaliacaoCriterioED.VeiTipoDestinoCriterioLista
                            cmbTipoDestino.Items.Add(veitpdestino)

                            If veitpdestino.CodGddTipodestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If
                End If

                If Not avaliacaoCriterioED.CrdTipoDestinoCriterioLista Is Nothing Then

                    If avaliacaoCriterioED.CrdTipoDestinoCriterioLista.Count > 0 Then

                        For Each crdTpdestino As CrdTipoDestinoCriterioED In avaliacaoCriterioED.CrdTipoDestinoCriterioLista
                            cmbTipoDestino.Items.Add(crdTpdestino)

                            If crdTpdestino.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If
                End If

                If Not avaliacaoCriterioED.TipoDestinoCriterioDenunciaLista Is Nothing Then

                    If avaliacaoCriterioED.TipoDestinoCriterioDenunciaLista.Count > 0 Then

                        For Each tipodestinodenuncia As TipoDestinoCritDenunciaED In avaliacaoCriterioED.TipoDestinoCriterioDenunciaLista
                            cmbTipoDestino.Items.Add(tipodestinodenuncia)

                            If tipodestinodenuncia.CodGddTipoDestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If
                End If

                If Not avaliacaoCriterioED.FptTipoDestinoCriterioLista Is Nothing Then

                    If avaliacaoCriterioED.FptTipoDestinoCriterioLista.Count > 0 Then

                        For Each fptTpdestino As TipoDestinoCritFptED In avaliacaoCriterioED.FptTipoDestinoCriterioLista
                            cmbTipoDestino.Items.Add(fptTpdestino)

                            If fptTpdestino.CodGddTipodestino = 4 Then
                                posDestinoLista = cmbTipoDestino.Items.Count - 1
                            End If

                        Next

                    End If
                End If

            End If

            ' The deadline starts out editable and is locked again below when editing is not
            ' allowed.
            txtDataLimite.ReadOnly = False
            moNroIntAvaliacao = nroIntAvaliacao
            editando = False

            ' Not Logado: the item's DestinoLista is reloaded from the local store before it is
            ' kept in moItemAvaliacaoCritED, so the in-memory list starts out matching what the
            ' grid shows.
            If Not Logado() Then
                Dim destinoRN As New DestinoRN
                itemAvaliacaoCritED.DestinoLista = destinoRN.Lista(moNroIntAvaliacao)

                Dim expedienteRN As New ExpedienteRN

                Dim objListaExpediente As New List(Of ExpedienteED)
                objListaExpediente = expedienteRN.BuscaExpedientesDaFiscalizacao(nroIntFisc)
                If objListaExpediente.Count > 0 Then
                    ' Only the first expediente returned decides here: copying is enabled when its
                    ' type is 3 or 4. Example: types [3, 1] enable it, and [1, 3] disable it.
                    If objListaExpediente(0).CodGddTpExpediente = 3 Or objListaExpediente(0).CodGddTpExpediente = 4 Then
                        btnCopiar.Enabled = True
                    Else
                        btnCopiar.Enabled = False
                    End If
                Else
                    btnCopiar.Enabled = False
                End If
            Else
                ' Online, copying follows the edit permission alone.
                btnCopiar.Enabled = podeEditar
            End If


            moItemAvaliacaoCritED = itemAvaliacaoCritED
            ' AtualizarLista reads moNroIntAvaliacao, which is why the evaluation number is
            ' assigned above before this call.
            AtualizarLista()
            ' mbPodeEditar is still False until this assignment, so a grid SelectionChanged raised
            ' while AtualizarLista filled the grid takes the read-only branch of its handler.
            mbPodeEditar = podeEditar
            ' The synthesis button is shown only when TipoExpediente is 1.
            btnSintese.Visible = TipoExpediente = 1

            If Not mbPodeEditar Then
                btnEditar.Enabled = False
                btnExcluir.Enabled = False
                PrOkCancelarAjuda1.OKEnabled = False
                txtTexto.ReadOnly = True
                txtDataLimite.ReadOnly = True
                cmbTipoDestino.Enabled = False
                btnIrregularidade.Enabled = False
                btnCopiar.Enabled = False
                btnSintese.Enabled = False
            Else

                ' Selecting the item raises SelectedIndexChanged with mbNaoSetaLista False. That
                ' clears the fields and calls SetaDestinoNaLista with code 4, and if a type-4 row
                ' exists the following call then finds editando True and does nothing.
                If posDestinoLista > -1 Then
                    cmbTipoDestino.SelectedIndex = posDestinoLista
                End If

                ' This call opens a row shown as "Relatório" even when the combo got no code-4
                ' item. It then only focuses the text box if no such row exists.
                SetaDestinoNaLista(4)
                txtTexto.Focus()

            End If

        Catch ex As Exception
            ' The form still opens after an error, holding whatever was filled before the failure.
            goGeral.FunGen.TrataErro("Ocorreu um erro ao popular a lista.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Searches the grid from the top for the first row whose type text converts to the given code,
    ''' selects it and opens it through subEditar. Example: for code 1 with rows [Relatório,
    ''' Pendência], row 1 is opened. With no match, or while an edit is already open, it only places
    ''' the caret at the end of the description.
    ''' </summary>
    Private Sub SetaDestinoNaLista(ByVal iCodGddTipoDestino As Integer)
        Dim i As Integer

        Try

            If Not editando Then

                If dgvDestinos.Rows.Count > 0 Then

                    For i = 0 To dgvDestinos.Rows.Count - 1
                        If ReConvertTipoDestino(dgvDestinos("tipoDestino", i).Value) = iCodGddTipoDestino Then
                            ' The row is selected before subEditar sets editando. A
                            ' SelectionChanged raised here therefore still sees editando False and
                            ' does not cancel the edit that is about to start.
                            dgvDestinos.Rows(i).Selected = True
                            dgvDestinos.CurrentCell = dgvDestinos.Rows(i).Cells(0)
                            ' subEditar reads the row through SelectedRows(0), so the selection
                            ' must already point at it.
                            subEditar()
                            Exit Sub
                        End If
                    Next

                End If

                txtTexto.Focus()
                txtTexto.SelectionStart = txtTexto.Text.Length

            End If

        Catch ex As Exception
            ' The error is wrapped and rethrown, and the calling handler's Catch reports it.
            Throw New Exception("Ocorreu um erro ao posicionar destino na lista.", ex)
        End Try


    End Sub

    Private Sub PrOkCancelarAjuda1_CancelarClick(ByRef CancelarFechamento As Boolean) Handles PrOkCancelarAjuda1.CancelarClick

    End Sub

    ''' <summary>
    ''' Validates the input, then inserts or updates a destino depending on editando. The checks run
    ''' in order: non-blank description, a chosen type, and for type 1 a deadline that is filled,
    ''' parseable, later than now and confirmed if it is more than 30 days away. Each failed check
    ''' keeps the fields as they are.
    ''' </summary>
    Private Sub PrSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim dataLimit As DateTime
        Try

            If Trim(txtTexto.Text).Equals("") Then
                goGeral.FunGen.Aviso("Informe Descrição")
                Exit Sub
            End If

            If cmbTipoDestino.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Informe Destino")
                Exit Sub
            End If

            If cmbTipoDestino.SelectedItem.CodGddTipoDestino = 1 Then
                ' Only the exact text "  /  /" counts as empty here. An empty string goes on to
                ' the conversion below, which fails and shows the validity warning.
                If txtDataLimite.Text.Equals("  /  /") Then
                    goGeral.FunGen.Aviso("Informe Data Limite")
                    Exit Sub
                Else
                    Try
                        ' Convert.ToDateTime parses with the current culture and, for a date
                        ' without a time, gives midnight. So today's date is already earlier than
                        ' Now and is rejected by the next check.
                        dataLimit = Convert.ToDateTime(txtDataLimite.Text)
                    Catch
                        goGeral.FunGen.Aviso("Data Limite deve ser válida.")
                        Exit Sub
                    End Try

                    If Now() > dataLimit Then
                        goGeral.FunGen.Aviso("Data Limite deve ser maior que a data atual.")
                        Exit Sub
                    End If

                    Dim resultdias As TimeSpan = dataLimit.Subtract(DateTime.Now)

                    ' Convert.ToInt32 rounds TotalDays to the nearest integer. Example: 30.4 days
                    ' gives 30 and passes without a question, while 30.6 days gives 31 and asks.
                    ' No is the default button, and answering No returns focus to the deadline.
                    If Convert.ToInt32(resultdias.TotalDays) > 30 Then
                        If Windows.Forms.MessageBox.Show("A Data Limite de Pendência possui prazo maior que 30 dias. Deseja incluir a Pendência?", "Data Limite", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            txtDataLimite.Focus()
                            Exit Sub
                        End If
                    End If

                End If
            End If

            ' Online save through FiscalizacaoOnlineWS. Wherever both permissions are checked, PFC
            ' is tested first and so takes precedence over PFF.
            If Logado() Then

                Dim oFiscOnlineClient As New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(getBind, _
                    GetEndpointAddress("FiscalizacaoOnline"))
                Dim destinoEDWS As New FiscalizacaoOnlineWS.destinoED
                gSubSetaDadosSessao(oFiscOnlineClient)

                destinoEDWS.codGddTipoDestino = cmbTipoDestino.SelectedItem.CodGddTipoDestino
                destinoEDWS.codGddTipoDestinoSpecified = True
                destinoEDWS.descricao = txtTexto.Text
                destinoEDWS.nroIntAvaliacao = moNroIntAvaliacao
                destinoEDWS.nroIntAvaliacaoSpecified = True

                If cmbTipoDestino.SelectedItem.CodGddTipoDestino = 1 Then
                    ' The deadline text is assigned to the service's date member by implicit
                    ' conversion. It is sent only for type 1.
                    destinoEDWS.dthLimitePendencia = txtDataLimite.Text
                    destinoEDWS.dthLimitePendenciaSpecified = True
                End If

                If Not editando Then


                    ' An insert is sent only when VerificaPreencherFormularioOnLine returns True
                    ' for the inspection. When it returns False nothing is sent.
                    If VerificaPreencherFormularioOnLine(m_nroIntFiscaliz) Then
                        If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                            destinoEDWS = oFiscOnlineClient.incluiDestinoCoordenador(destinoEDWS)
                        ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                            destinoEDWS = oFiscOnlineClient.incluiDestinoFiscal(destinoEDWS)
                        End If
                        ' The grid row is built from the service reply, which is where the new row
                        ' gets the nroIntDestino and ctrDthAtu that later edits and deletes read
                        ' back.
                        AtualizaLinha(destinoEDWS)
                    End If

                Else

                    ' For an update, the key and ctrDthAtu come from the hidden columns of the
                    ' selected grid row, as the last service response left them.
                    destinoEDWS.nroIntDestino = dgvDestinos.SelectedRows(0).Cells("nroIntDestino").Value
                    destinoEDWS.nroIntDestinoSpecified = True
                    destinoEDWS.controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades
                    destinoEDWS.controlePropriedades.ctrDthAtu = dgvDestinos.SelectedRows(0).Cells("ctrDthAtu").Value
                    destinoEDWS.controlePropriedades.ctrDthAtuSpecified = True

                    If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                        destinoEDWS = oFiscOnlineClient.alteraDestinoCoordenador(destinoEDWS)
                    ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                        destinoEDWS = oFiscOnlineClient.alteraDestinoFiscal(destinoEDWS)
                    End If

                    ' The updated reply overwrites the selected row in place, so the grid is not
                    ' reloaded.
                    AtualizaLinha(destinoEDWS, dgvDestinos.SelectedRows(0).Index)

                End If

            Else

                ' Local save through DestinoRN, after which the in-memory DestinoLista is updated
                ' to match.
                Dim destinoRN As New DestinoRN
                Dim destinoED As New DestinoED

                With destinoED
                    .CodGddTipoDestino = cmbTipoDestino.SelectedItem.CodGddTipoDestino
                    .Descricao = txtTexto.Text
                    .NroIntAvaliacao = moNroIntAvaliacao

                    If cmbTipoDestino.SelectedItem.CodGddTipoDestino = 1 Then
                        .DthLimitePendencia = txtDataLimite.Text
                    End If

                End With


                If Not editando Then

                    With destinoED
                        ' The key is obtained from DestinoRN before the insert, since the local
                        ' DestinoED carries it.
                        .NroIntDestino = destinoRN.ObtemProxNroInt
                    End With

                    Try
                        ' DestinoLista is created on first use and is appended only when the
                        ' insert returns True. If the insert throws, its message is shown and Exit
                        ' Sub leaves the fields filled so the user can retry.
                        If destinoRN.IncluirDestinoFechaConexao(destinoED) Then
                            If moItemAvaliacaoCritED.DestinoLista Is Nothing Then
                                moItemAvaliacaoCritED.DestinoLista = New List(Of DestinoED)
                            End If
                            moItemAvaliacaoCritED.DestinoLista.Add(destinoED)
                        End If
                    Catch ex As Exception
                        goGeral.FunGen.Aviso(ex.Message)
                        Exit Sub
                    End Try

                Else

                    ' The key comes from lblNroIntDestino, which subEditar filled when the row was
                    ' opened.
                    destinoED.NroIntDestino = lblNroIntDestino.Text

                    Try

                        If destinoRN.AtualizarDestino(destinoED) Then
                            ' IndiceDestino gives -1 when the key is not in DestinoLista. Indexing
                            ' with -1 throws, and the Catch below reports it.
                            moItemAvaliacaoCritED.DestinoLista.Item(IndiceDestino(destinoED)) = destinoED
                        End If

                        editando = False
                        btnEditar.Enabled = True
                        btnExcluir.Enabled = True
                    Catch ex As Exception
                        goGeral.FunGen.TrataErro(ex.Message)
                        Exit Sub
                    End Try


                End If

                ' The local path reloads the whole grid, while the online path above patched
                ' single rows.
                AtualizarLista()

            End If

            ' Both paths end the edit and clear the fields. LimparCampos suppresses the combo
            ' handler while it clears the selection.
            editando = False
            LimparCampos()

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao salvar destinos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unless mbNaoSetaLista is set, picking a type abandons any edit, clears the text and
    ''' deadline, and opens the first grid row of that type if one exists. Type 1 shows the deadline
    ''' and moves the three buttons right by 190 pixels (218 to 408, 248 to 438, 278 to 468). Every
    ''' other type hides the deadline and moves them back.
    ''' </summary>
    Private Sub cmbTipoDestino_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoDestino.SelectedIndexChanged

        Try
            ' When the selection is cleared, as LimparCampos does, nothing runs, and LimparCampos
            ' hides the deadline itself.
            If cmbTipoDestino.SelectedItem IsNot Nothing Then
                If Not mbNaoSetaLista Then
                    editando = False
                    txtDataLimite.Text = String.Empty
                    txtTexto.Text = String.Empty
                    SetaDestinoNaLista(cmbTipoDestino.SelectedItem.CodGddTipoDestino)
                End If
                If cmbTipoDestino.SelectedItem.CodGddTipoDestino = 1 Then
                    txtDataLimite.Visible = True
                    Label3.Visible = True
                    btnIrregularidade.Location = New Point(408, btnIrregularidade.Location.Y)
                    btnCopiar.Location = New Point(438, btnCopiar.Location.Y)
                    btnSintese.Location = New Point(468, btnSintese.Location.Y)

                Else
                    txtDataLimite.Visible = False
                    Label3.Visible = False
                    btnIrregularidade.Location = New Point(218, btnIrregularidade.Location.Y)
                    btnCopiar.Location = New Point(248, btnCopiar.Location.Y)
                    btnSintese.Location = New Point(278, btnSintese.Location.Y)

                End If

            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro durante a seleção de tipo de destino.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the evaluation. Online, each service row goes through AtualizaLinha,
    ''' which turns Editar and Excluir back on, so those buttons end up enabled only if at least one
    ''' row arrived. Locally, rows are filled directly, ctrDthAtu is left empty, and the buttons
    ''' follow whether the list is non-empty, even when no entry matches the evaluation.
    ''' </summary>
    Private Sub AtualizarLista()
        Try

            Dim i As Integer = 0

            dgvDestinos.Rows.Clear()

            If Logado() Then

                btnEditar.Enabled = False
                btnExcluir.Enabled = False

                'Obtém a lista pelo serviço
                Dim oDestinoClient As New DestinoWS.DestinoRNImplClient(getBind, _
                    GetEndpointAddress("Destino"))
                gSubSetaDadosSessao(oDestinoClient)

                Dim oDestinoED As New DestinoWS.destinoED
                Dim oPropriedadesLista As New DestinoWS.propriedadesLista

                oDestinoED.nroIntAvaliacao = moNroIntAvaliacao
                oDestinoED.nroIntAvaliacaoSpecified = True

                ' The list properties object is sent empty, and only the evaluation number filters
                ' the result.
                Dim lstDestinos As DestinoWS.destinoED() = oDestinoClient.lista(oDestinoED, oPropriedadesLista)


                If Not lstDestinos Is Nothing Then


                    For Each nd As DestinoWS.destinoED In lstDestinos

                        AtualizaLinha(nd)

                    Next

                End If


            Else


                Dim destinoRN As New DestinoRN

                Dim destinoLista As New List(Of DestinoED)
                Dim destinoED As DestinoED

                destinoLista = destinoRN.Lista(moNroIntAvaliacao)

                If Not destinoLista Is Nothing Then

                    If destinoLista.Count > 0 Then

                        For Each destinoED In destinoLista

                            ' Entries of other evaluations are skipped. i counts only the rows
                            ' actually added, so it always indexes the row just added.
                            If destinoED.NroIntAvaliacao.Equals(moNroIntAvaliacao) Then
                                Dim drwRow As New Windows.Forms.DataGridViewRow
                                dgvDestinos.Rows.Add(drwRow)
                                dgvDestinos("tipoDestino", i).Value = ConvertTipoDestino(destinoED.CodGddTipoDestino)
                                dgvDestinos("descricao", i).Value = destinoED.Descricao
                                dgvDestinos("nroIntDestino", i).Value = destinoED.NroIntDestino
                                ' The deadline is written as dd/MM/yyyy, which is the form
                                ' subEditar later copies into the deadline field.
                                If destinoED.DthLimitePendencia.HasValue Then
                                    Dim data As DateTime = destinoED.DthLimitePendencia
                                    dgvDestinos("dataLimite", i).Value = data.ToString("dd/MM/yyyy")
                                End If
                                i += 1
                            End If
                        Next

                        btnEditar.Enabled = True
                        btnExcluir.Enabled = True
                    Else
                        btnEditar.Enabled = False
                        btnExcluir.Enabled = False
                    End If

                    dgvDestinos.Refresh()
                End If

            End If

        Catch ex As Exception
            ' Wrapped and rethrown, so the constructor, PrSalvar or btnExcluir reports it.
            Throw New Exception("Ocorreu um erro ao atualizar lista.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the type, deadline and description. mbNaoSetaLista is raised for the duration so that
    ''' clearing the combo does not open a row, and the Finally lowers it again even when an error
    ''' is thrown.
    ''' </summary>
    Private Sub LimparCampos()

        Try
            mbNaoSetaLista = True
            cmbTipoDestino.Text = String.Empty
            cmbTipoDestino.SelectedItem = Nothing
            txtDataLimite.Text = String.Empty
            txtDataLimite.Visible = False
            Label3.Visible = False
            txtTexto.Text = String.Empty
        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao limpar campos.", ex)
        Finally
            mbNaoSetaLista = False
        End Try

    End Sub

    ''' <summary>
    ''' Maps a type code to the text stored in the grid's tipoDestino column. Codes outside 1 to 5
    ''' fall through and return Nothing.
    ''' </summary>
    Public Function ConvertTipoDestino(ByVal iCodGddTipoDestino As Integer) As String
        Try
            Select Case iCodGddTipoDestino
                Case 1
                    Return "Pendência"
                Case 2
                    Return "Apontamento"
                Case 3
                    Return "Infração"
                Case 4
                    Return "Relatório"
                Case 5
                    Return "Relatório Auxiliar"

            End Select

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na conversão do tipo de destino.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Inverse of ConvertTipoDestino, used to find grid rows and combo items by code. The strings
    ''' must match exactly, accents included. Any other text, or an empty cell, returns 0.
    ''' </summary>
    Public Function ReConvertTipoDestino(ByVal sDescricaoTipoDestino As String) As Integer

        Try
            Select Case sDescricaoTipoDestino

                Case "Pendência"
                    Return 1
                Case "Apontamento"
                    Return 2
                Case "Infração"
                    Return 3
                Case "Relatório"
                    Return 4
                Case "Relatório Auxiliar"
                    Return 5
            End Select

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na reconversão do tipo de destino.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Maps a pending-item situation code 1 to 3 to its text. Other codes return Nothing.
    ''' </summary>
    Public Function ConvertSituacaoPendencia(ByVal iCodSituacaoPendencia As Integer) As String
        Try
            Select Case iCodSituacaoPendencia
                Case 1
                    Return "Incluída"
                Case 2
                    Return "Remarcada"
                Case 3
                    Return "Concluída"

            End Select

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na conversão da situação de pendência.", ex)
        End Try

    End Function

    Public Function ReConvertSituacaoPendencia(ByVal sSituacaoPendencia As Integer) As String

        Try
            Select Case sSituacaoPendencia

                Case "Incluída"
                    Return 1
                Case "Remarcada"
                    Return 2
                Case "Concluída"
                    Return 3

            End Select

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro na reconversão da situação de pendência.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Deletes every selected row after a Yes/No confirmation. Online, it collects the rows into
    ''' one array and sends a single list call, then removes the rows from the grid. Locally, it
    ''' deletes each row through DestinoRN and removes it from DestinoLista, then reloads the grid.
    ''' The success message is shown on both paths.
    ''' </summary>
    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click

        Try

            Dim destinoRN As New DestinoRN
            Dim destinoED As DestinoED
            Dim res As Windows.Forms.DialogResult

            If dgvDestinos.SelectedRows.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione ao menos um registro.")
                Exit Sub
            End If

            res = MsgBox("Deseja excluir os registros selecionados?", MsgBoxStyle.YesNo)

            If res = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim oFiscOnlineClient As FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient = Nothing

            If Logado() Then
                oFiscOnlineClient = New FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(getBind, _
                    GetEndpointAddress("FiscalizacaoOnline"))
                gSubSetaDadosSessao(oFiscOnlineClient)
            End If

            ' The array starts with one element and ReDim Preserve grows it to i + 1 each pass.
            ' Example: with 3 selected rows it ends with 3 elements.
            Dim lstDestinos(0) As FiscalizacaoOnlineWS.destinoED

            For i As Integer = 0 To dgvDestinos.SelectedRows.Count - 1

                If Logado() Then

                    ReDim Preserve lstDestinos(i)

                    lstDestinos(i) = New FiscalizacaoOnlineWS.destinoED
                    lstDestinos(i).nroIntDestino = dgvDestinos("nroIntDestino", dgvDestinos.SelectedRows(i).Index).Value
                    lstDestinos(i).nroIntDestinoSpecified = True
                    lstDestinos(i).nroIntAvaliacao = moNroIntAvaliacao
                    lstDestinos(i).nroIntAvaliacaoSpecified = True

                    lstDestinos(i).controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades()
                    ' ctrDthAtu is read from the hidden column that AtualizaLinha filled from the
                    ' last service response.
                    lstDestinos(i).controlePropriedades.ctrDthAtu = dgvDestinos("ctrDthAtu", dgvDestinos.SelectedRows(i).Index).Value
                    lstDestinos(i).controlePropriedades.ctrDthAtuSpecified = True

                Else

                    destinoED = New DestinoED
                    destinoED.NroIntDestino = dgvDestinos("nroIntDestino", dgvDestinos.SelectedRows(i).Index).Value
                    destinoRN.ExcluirDestino(destinoED)
                    moItemAvaliacaoCritED.DestinoLista.RemoveAt(IndiceDestino(destinoED))
                End If

            Next

            If Logado() Then

                If PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                    oFiscOnlineClient.excluiListaDestinoCoordenador(lstDestinos)
                ElseIf PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                    oFiscOnlineClient.excluiListaDestinoFiscal(lstDestinos)
                End If

                ' The For bound is read once, before any removal. Each pass removes the row at
                ' SelectedRows(0), which also leaves the selection, so 3 selected rows take 3
                ' passes.
                For i As Integer = 0 To dgvDestinos.SelectedRows.Count - 1
                    dgvDestinos.Rows.RemoveAt(dgvDestinos.SelectedRows(0).Index)
                Next

            Else
                AtualizarLista()
            End If

            goGeral.FunGen.Aviso("Destinos excluídos com sucesso")

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao excluir um registro.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens an edit for the type of the first selected row. SetaDestinoNaLista searches from the
    ''' top for a row of that type and opens it, and does nothing if an edit is already open.
    ''' </summary>
    Private Sub btnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click

        Try

            If dgvDestinos.SelectedRows.Count = 0 Then
                goGeral.FunGen.Aviso("Selecione um destino para edição.")
                Exit Sub
            End If

            SetaDestinoNaLista(ReConvertTipoDestino(dgvDestinos.SelectedRows(0).Cells("tipoDestino").Value))

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro durante a edição do destino.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the selected grid row into the fields and enters edit mode. Both flags are set before
    ''' the Try. mbNaoSetaLista stops the combo change below from clearing the fields or recursing
    ''' into SetaDestinoNaLista, and the Finally lowers it again while editando stays True.
    ''' </summary>
    Private Sub subEditar()

        mbNaoSetaLista = True
        editando = True

        Try

            Dim itm As Object

            txtDataLimite.Text = String.Empty
            txtTexto.Text = String.Empty
            ' The deadline field is usable during an edit only when editing is allowed.
            txtDataLimite.Enabled = mbPodeEditar

            For Each itm In cmbTipoDestino.Items

                ' The combo item is matched by its code, read late-bound, against the code
                ' converted from the row's type text. Exit For keeps the first match.
                If itm.CodGddTipoDestino = ReConvertTipoDestino(dgvDestinos.SelectedRows(0).Cells("tipoDestino").Value) Then
                    cmbTipoDestino.SelectedItem = itm
                    Exit For
                End If

            Next

            ' Appending "" turns an empty (Nothing) cell into an empty string, so rows without a
            ' deadline clear the field.
            txtDataLimite.Text = dgvDestinos.Item("dataLimite", dgvDestinos.SelectedRows(0).Index).Value & ""
            txtTexto.Text = dgvDestinos.Item("descricao", dgvDestinos.SelectedRows(0).Index).Value
            lblNroIntDestino.Text = dgvDestinos.Item("nroIntDestino", dgvDestinos.SelectedRows(0).Index).Value
            ' Editar stays disabled until the edit ends through a save or a selection change.
            btnEditar.Enabled = False
            txtTexto.Focus()
            txtTexto.SelectionStart = txtTexto.Text.Length


        Catch ex As Exception
            Throw New Exception("Ocorreu um erro durante a edição do destino", ex)
        Finally
            mbNaoSetaLista = False
        End Try

    End Sub

    ''' <summary>
    ''' In read-only mode, a single selected row is copied into the fields for viewing. In edit
    ''' mode, any selection change while an edit is open cancels it and clears the fields.
    ''' </summary>
    Private Sub dgvDestinos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDestinos.SelectionChanged
        Try

            If Not mbPodeEditar Then
                If dgvDestinos.SelectedRows.Count = 1 Then
                    cmbTipoDestino.Text = dgvDestinos.SelectedRows(0).Cells("tipoDestino").Value
                    txtTexto.Text = dgvDestinos.SelectedRows(0).Cells("descricao").Value
                    ' In VB a Nothing cell value compares equal to "", so rows without a deadline
                    ' skip this assignment.
                    If dgvDestinos.SelectedRows(0).Cells("dataLimite").Value <> "" Then
                        txtDataLimite.Text = dgvDestinos.SelectedRows(0).Cells("dataLimite").Value
                    End If
                End If
            Else
                If editando Then
                    editando = False
                    btnEditar.Enabled = True
                    btnExcluir.Enabled = True
                    LimparCampos()
                End If
            End If

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro na seleção do destino.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Linear search of DestinoLista by NroIntDestino, returning the position or -1. The flag is
    ''' needed because after a full loop i equals Count. Example: keys [10, 20] searched for 30
    ''' leave i at 2, which becomes -1.
    ''' </summary>
    Private Function IndiceDestino(ByVal destinoED As DestinoED) As Integer

        Dim achou As Boolean
        Dim i As Integer

        Try

            achou = False

            For i = 0 To moItemAvaliacaoCritED.DestinoLista.Count - 1

                If moItemAvaliacaoCritED.DestinoLista.Item(i).NroIntDestino = destinoED.NroIntDestino Then
                    achou = True
                    Exit For
                End If

            Next

            If Not achou Then
                i = -1
            End If

            Return i

        Catch ex As Exception
            Throw New Exception("Ocorreu um erro ao posicionar no registro selecionado. O índice do destino não foi encontrado.", ex)
        End Try

    End Function

    Private Sub btnIrregularidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIrregularidade.Click
        Try

            Dim frmIrreg As New frmIrregularidade
            Dim sIrregularidade As String = Nothing

            frmIrreg.CarregaForm(tpCreden, sIrregularidade)

            ' sIrregularidade is checked after CarregaForm returns and stays Nothing unless that
            ' call sets it.
            If Not sIrregularidade Is Nothing Then
                If Not sIrregularidade.Equals("") Then
                    ' The limit counts the separating space. Example: 3990 characters of text plus
                    ' a 9-character irregularity gives 4000 and is appended. With 10 characters
                    ' the total is 4001, and nothing is appended.
                    If (sIrregularidade.Length + txtTexto.Text.Length + 1) <= 4000 Then
                        txtTexto.Text = txtTexto.Text + " " + sIrregularidade
                    Else
                        goGeral.FunGen.Aviso("Não foi possível copiar a irregularidade. A cópia excedeu o tamanho máximo permitido.")
                    End If
                End If
            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends earlier texts to the description. Locally, it takes the relatório text of each
    ''' expediente of type 3 or 4 from CopiaDestinoRelatorio. Online, it lists the history for the
    ''' evaluation and inspection and appends each non-empty description. Each append goes through
    ''' subConcatenaTextoHistorico and its length cap.
    ''' </summary>
    Private Sub btnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiar.Click

        Dim histFiscRN As New HistoricoFiscalizacaoRN
        Dim expedienteRN As New ExpedienteRN
        Dim expedienteED As New ExpedienteED

        Dim textoDest As String

        Dim lstExpedienteED As List(Of ExpedienteED)

        Try

            If Not Logado() Then

                lstExpedienteED = expedienteRN.BuscaExpedientesDaFiscalizacao(m_nroIntFiscaliz)
                If Not lstExpedienteED Is Nothing Then
                    For Each expedienteED In lstExpedienteED
                        If expedienteED.CodGddTpExpediente = 3 Or expedienteED.CodGddTpExpediente = 4 Then
                            textoDest = histFiscRN.CopiaDestinoRelatorio(expedienteED, Me.m_avaliacaoED)
                            If Not textoDest.Equals("") Then
                                subConcatenaTextoHistorico(textoDest)
                            Else
                                ' This message is shown once for each type 3 or 4 expediente that
                                ' yields no text, so several can appear in one click.
                                MsgBox("Não havia destino para copiar")
                            End If
                        End If
                    Next
                End If
            Else

                Dim oHistFiscClient As New PRCAFLIB.HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImplClient(getBind, _
                    GetEndpointAddress("HistoricoFiscalizacao"))
                gSubSetaDadosSessao(oHistFiscClient)

                Dim oHistFiscEDWS As New PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED
                oHistFiscEDWS.nroIntAvaliacao = moNroIntAvaliacao
                oHistFiscEDWS.nroIntAvaliacaoSpecified = True
                oHistFiscEDWS.nroIntFiscalizacao = m_nroIntFiscaliz
                oHistFiscEDWS.nroIntFiscalizacaoSpecified = True

                Dim lstHistFisc As PRCAFLIB.HistoricoFiscalizacaoWS.historicoFiscalizacaoED() = oHistFiscClient.listaHistFiscalizacao(oHistFiscEDWS, New PRCAFLIB.HistoricoFiscalizacaoWS.propriedadesLista)

                If Not lstHistFisc Is Nothing Then

                    For Each oHistFiscEDWS In lstHistFisc
                        If Not String.IsNullOrEmpty(oHistFiscEDWS.descricao) Then
                            subConcatenaTextoHistorico(oHistFiscEDWS.descricao)
                        End If
                    Next

                Else
                    ' Only a Nothing reply shows this. An empty array appends nothing and shows no
                    ' message.
                    MsgBox("Não havia destino para copiar")
                End If

            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Appends with no separator and caps the description at 4000 characters. Example: 3900 + 300
    ''' gives 4200, so the first 4000 are kept, the last 200 are dropped and a warning is shown. In
    ''' loops, every call after the box is full truncates again and warns again.
    ''' </summary>
    Private Sub subConcatenaTextoHistorico(ByVal sTexto As String)
        Dim sConcat As String = ""
        Try
            sConcat = txtTexto.Text + sTexto
            If sConcat.Length > 4000 Then
                txtTexto.Text = sConcat.Substring(0, 4000)
                goGeral.FunGen.Aviso("O texto foi copiado PARCIALMENTE")
            Else
                txtTexto.Text = sConcat
            End If
            txtTexto.SelectionStart = txtTexto.Text.Length
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Writes one service destino into a grid row, late-bound through Object so that it accepts
    ''' both the FiscalizacaoOnlineWS and the DestinoWS destino types. The object must expose
    ''' codGddTipoDestino, descricao, nroIntDestino, controlePropriedades.ctrDthAtu and
    ''' dthLimitePendencia. The default iLinha of -1 appends a new row, and any other value
    ''' overwrites that row.
    ''' </summary>
    Private Sub AtualizaLinha(ByVal destinoEDWS As Object, Optional ByVal iLinha As Integer = -1)

        Try

            If iLinha = -1 Then
                ' RowCount is read before the add, so it is the index of the new row. Example:
                ' with 3 rows the new one is row 3.
                iLinha = dgvDestinos.RowCount
                Dim drwRow As New Windows.Forms.DataGridViewRow
                dgvDestinos.Rows.Add(drwRow)
            End If

            dgvDestinos("tipoDestino", iLinha).Value = ConvertTipoDestino(destinoEDWS.codGddTipoDestino)
            dgvDestinos("descricao", iLinha).Value = destinoEDWS.descricao
            dgvDestinos("nroIntDestino", iLinha).Value = destinoEDWS.nroIntDestino
            ' ctrDthAtu is kept in a hidden column so that later updates and deletes can send it
            ' back.
            dgvDestinos("ctrDthAtu", iLinha).Value = destinoEDWS.controlePropriedades.ctrDthAtu

            ' An unset service date arrives as year 1 (DateTime's default value), so such rows get
            ' no deadline text.
            If Not destinoEDWS.dthLimitePendencia.Year.Equals(1) Then
                Dim dslimite As Date = destinoEDWS.dthLimitePendencia
                dgvDestinos("dataLimite", iLinha).Value = dslimite.ToString("dd/MM/yyyy")
            End If

            btnEditar.Enabled = True
            btnExcluir.Enabled = True

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Appends the synthesis of every expediente of the inspection to the description, from
    ''' ExpedienteRN locally or from the Fiscalizacao service online. Each append is capped at 4000
    ''' characters by subConcatenaTextoHistorico.
    ''' </summary>
    Private Sub btnSintese_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSintese.Click
        Try

            If Not Logado() Then

                Dim expedienteRN As New ExpedienteRN
                Dim lstExp As List(Of ExpedienteED) = expedienteRN.BuscaExpedientesDaFiscalizacao(m_nroIntFiscaliz)

                If Not lstExp Is Nothing Then

                    For i As Integer = 0 To lstExp.Count - 1
                        ' Expedientes whose synthesis is an empty string are skipped.
                        If Not lstExp(i).SinteseExpediente.Equals("") Then
                            subConcatenaTextoHistorico(lstExp(i).SinteseExpediente)
                        End If
                    Next

                Else
                    MsgBox("Não havia síntese para copiar")
                End If

            Else

                Dim oFiscClient As New PRCAFLIB.FiscalizacaoWS.FiscalizacaoRNImplClient(getBind, _
                    GetEndpointAddress("Fiscalizacao"))
                gSubSetaDadosSessao(oFiscClient)

                Dim oFiscED As New PRCAFLIB.FiscalizacaoWS.fiscalizacaoED
                oFiscED.nroIntFiscalizacao = m_nroIntFiscaliz
                oFiscED.nroIntFiscalizacaoSpecified = True

                oFiscED = oFiscClient.consulta(oFiscED)

                If Not oFiscED Is Nothing Then
                    ' GetUpperBound(0) of an empty array is -1, so the loop does not run and no
                    ' message is shown.
                    For i As Integer = 0 To oFiscED.fiscalizacaoExpedienteED.GetUpperBound(0)
                        subConcatenaTextoHistorico(oFiscED.fiscalizacaoExpedienteED(i).expedienteED.sinteseExpediente)
                    Next
                Else
                    MsgBox("Não havia síntese para copiar")
                End If

            End If

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub
End Class
