' Lets an operator pick open inspections (fiscalizações) for a team or an inspector and load them
' into the offline base. The constructor fills the team and inspector combos from the Equipe and
' Fiscal web services, adding a blank entry to each, and with only the "COF" permission it locks
' both combos to the operator's own inspector record. btnLocalizar_Click queries the Fiscalizacao
' service and fills dgvFiscalizacoesAbertas, four buttons move rows between that grid and
' dgvCarregarFiscalizacoes, and btnOK_Click sends each queued row through
' CargaOffLineRN.PopulaOFF. btnOK starts disabled and is enabled only after a search shows at
' least one row.
Imports PRCAFLIB

Public Class frmCarga

    Sub New()


        MyBase.New()

        'A chamada a InitializeComponent é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Each service client gets the session data before use and is closed in the Finally block,
        ' whether loading succeeds or fails.
        Dim loEquipeRN As EquipeWS.EquipeRNImplClient = New EquipeWS.EquipeRNImplClient(GetBind, GetEndpointAddress("Equipe"))
        gSubSetaDadosSessao(loEquipeRN)
        Dim loEquipeED As EquipeWS.equipeED
        Dim loPropLista As EquipeWS.propriedadesLista
        Dim loEquipeEDListado() As EquipeWS.equipeED

        loEquipeED = New EquipeWS.equipeED()
        loPropLista = New EquipeWS.propriedadesLista

        Dim loFiscalRN As FiscalWS.FiscalRNImplClient = New FiscalWS.FiscalRNImplClient(GetBind, GetEndpointAddress("Fiscal"))
        gSubSetaDadosSessao(loFiscalRN)
        Dim loFiscalED As FiscalWS.fiscalED
        Dim loEquipeFiscalED As FiscalWS.equipeED
        Dim loFiscalEDListado() As FiscalWS.fiscalED
        Dim loFiscalPropLista As FiscalWS.propriedadesLista

        loFiscalED = New FiscalWS.fiscalED()
        loEquipeFiscalED = New FiscalWS.equipeED()
        loFiscalPropLista = New FiscalWS.propriedadesLista

        Try

            btnOK.Enabled = False
            btnLocalizar.Enabled = False

            ' Only active teams are requested; the Specified flag must be True or the proxy does
            ' not send tpSituacao and the filter is lost.
            loEquipeED.tpSituacao = Geral.Situacao.Ativo
            loEquipeED.tpSituacaoSpecified = True
            loEquipeEDListado = loEquipeRN.lista(loEquipeED, loPropLista)
            ' The filter object is reused after the call as the blank combo entry, so its
            ' description is emptied.
            loEquipeED.descricao = ""

            ' ReDim Preserve grows the array by one slot and keeps its contents: 3 teams become 4
            ' elements, with the blank entry at index 3.
            ReDim Preserve loEquipeEDListado(loEquipeEDListado.Length)
            loEquipeEDListado(loEquipeEDListado.Length - 1) = loEquipeED

            cmbEquipeFiscais.Sorted = True
            cmbEquipeFiscais.DataSource = loEquipeEDListado
            cmbEquipeFiscais.DisplayMember = "Descricao"
            ' No item is selected at start, so no search criterion is set until the user picks one
            ' or the COF branch fills it.
            cmbEquipeFiscais.SelectedIndex = -1

            ' The inspector list is requested with an empty filter, so no situation restriction is
            ' sent here.
            loFiscalEDListado = loFiscalRN.lista(loFiscalED, loFiscalPropLista)
            loFiscalED.nomeFiscal = ""

            ReDim Preserve loFiscalEDListado(loFiscalEDListado.Length)
            loFiscalEDListado(loFiscalEDListado.Length - 1) = loFiscalED

            cmbFiscais.Sorted = True
            cmbFiscais.DataSource = loFiscalEDListado
            cmbFiscais.DisplayMember = "NomeFiscal"
            cmbFiscais.SelectedIndex = -1

            ' With "COC" both combos stay free. With only "COF" the form locks to the operator.
            ' With neither, the exception below goes to the Catch, and btnLocalizar stays
            ' disabled.
            If PossuiPerm("CAF", "FISCALIZACAO", "COC") Then

            ElseIf PossuiPerm("CAF", "FISCALIZACAO", "COF") Then

                cmbFiscais.Enabled = False
                cmbEquipeFiscais.Enabled = False

                ' The same object already added as the blank inspector entry now becomes the
                ' filter for the operator's own inspector record.
                loFiscalED.codOperSCA = goGeral.MTM.pMTM.Operador
                loFiscalED.codOperSCASpecified = True
                loFiscalED.siglaClienteSCA = goGeral.MTM.pMTM.Cliente

                'verifica se é fiscal e coloca nome da equipe no combo

                loEquipeFiscalED = loFiscalRN.getEquipeED(loFiscalED)
                If Not loEquipeFiscalED Is Nothing Then
                    ' Showing the team's description here makes it the search criterion, and
                    ' btnLocalizar_Click checks the team before the inspector.
                    cmbEquipeFiscais.Text = loEquipeFiscalED.descricao
                End If

                loFiscalEDListado = loFiscalRN.lista(loFiscalED, loFiscalPropLista)
                If Not loFiscalEDListado Is Nothing Then

                    ' Only the first inspector returned for the operator is shown.
                    cmbFiscais.Text = loFiscalEDListado(0).nomeFiscal

                Else
                    goGeral.FunGen.Aviso("Operador não é fiscal e não pode fazer a carga para a base off-line")
                    ' Leaving here keeps btnLocalizar disabled; the Finally block still closes
                    ' both clients.
                    Exit Sub
                End If

            Else
                Throw New Exception("Usuário não tem permissão para fazer a carga offline")
            End If
            ' Reached only when a permission branch finishes without leaving, so search becomes
            ' available only then.
            btnLocalizar.Enabled = True
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao carregar a tela de carga", ex)

        Finally
            FechaCliente(loEquipeRN)
            FechaCliente(loFiscalRN)
        End Try

    End Sub


    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Sends every queued fiscalização to the offline base, one by one.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim liContador As Integer
        Dim loCargaOff As CargaOffLineRN
        Dim lILista As List(Of Integer)
        Dim liRetorno As Integer


        loCargaOff = New CargaOffLineRN

        lILista = New List(Of Integer)

        'valida se possuí fiscalização a carregar na base offline
        If dgvCarregarFiscalizacoes.Rows.Count = 0 Then
            goGeral.FunGen.Aviso("É obrigatório selecionar no mínimo uma fiscalização")
            Exit Sub
        End If

        Me.lblCarregando.Text = "Carregando..."
        Me.lblCarregando.Visible = True
        ' Refresh paints the label now, because the loop below runs on the UI thread and blocks
        ' repainting.
        Me.lblCarregando.Refresh()

        'Envio das notificacoes para o servidor de dados

        Try
            ' Each pass reads row 0. A successful PopulaOFF removes that row, so the next pass
            ' reaches the next one. A failed row stays at index 0 and is tried again: with 3 rows
            ' where the first fails, all three passes retry it and all three rows remain.
            For liContador = 0 To (dgvCarregarFiscalizacoes.Rows.Count - 1)
                If loCargaOff.PopulaOFF(CType(dgvCarregarFiscalizacoes("nroIntFiscalizacao", 0).Value, Integer), liRetorno) = True Then
                    dgvCarregarFiscalizacoes.Rows.RemoveAt(0)
                    dgvCarregarFiscalizacoes.Refresh()
                End If
            Next

            ' liRetorno is passed to each PopulaOFF call, and the value it holds after the loop is
            ' reported as the number transmitted.
            goGeral.FunGen.Aviso("Carga Off-Line." + Chr(13) + Chr(10) + _
                                 "Fiscalizações transmitidas com sucesso: " + liRetorno.ToString)

            Me.lblCarregando.Text = String.Empty

        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
            Me.lblCarregando.Text = String.Empty
        End Try

    End Sub

    ''' <summary>
    ''' Searches open inspections by team or by inspector and lists them in the open grid.
    ''' </summary>
    Private Sub btnLocalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalizar.Click
        Dim loFiscalizacaoRN As FiscalizacaoWS.FiscalizacaoRNImplClient = New FiscalizacaoWS.FiscalizacaoRNImplClient(GetBind, GetEndpointAddress("Fiscalizacao"))
        gSubSetaDadosSessao(loFiscalizacaoRN)
        Dim loFiscalizacaoED As FiscalizacaoWS.fiscalizacaoED
        Dim loFiscalizacaoEDListado() As FiscalizacaoWS.fiscalizacaoED
        Dim loPropLista As FiscalizacaoWS.propriedadesLista
        Dim llbPesquisar As Boolean
        Dim Row As DataGridViewRow
        Dim liLinha As Integer


        loFiscalizacaoED = New FiscalizacaoWS.fiscalizacaoED()
        loPropLista = New FiscalizacaoWS.propriedadesLista()

        llbPesquisar = False

        Try
            ' Both grids are cleared, so anything already queued for loading is discarded on every
            ' new search.
            Me.dgvCarregarFiscalizacoes.Rows.Clear()
            Me.dgvFiscalizacoesAbertas.Rows.Clear()

            ' The team criterion wins when both combos have a value; the blank entry counts as no
            ' value because its text is empty.
            If (Not cmbEquipeFiscais.SelectedItem Is Nothing) And Not cmbEquipeFiscais.Text.Equals("") Then
                loFiscalizacaoED.nroIntEquipe = cmbEquipeFiscais.SelectedItem.NroIntEquipe
                loFiscalizacaoED.nroIntEquipeSpecified = True
                llbPesquisar = True
            ElseIf (Not cmbFiscais.SelectedItem Is Nothing) And Not cmbFiscais.Text.Equals("") Then
                ' An inspector search matches the auxiliary inspector and also restricts the
                ' inspection type to code 2.
                loFiscalizacaoED.nroIntFiscalAuxiliar = cmbFiscais.SelectedItem.NroIntFiscal
                loFiscalizacaoED.nroIntFiscalAuxiliarSpecified = True
                loFiscalizacaoED.codGddTipoFiscalizacao = 2
                loFiscalizacaoED.codGddTipoFiscalizacaoSpecified = True
                llbPesquisar = True
            End If
            If Not llbPesquisar Then
                goGeral.FunGen.Aviso("É obrigatório informar no mínimo um critério de pesquisa")
                btnOK.Enabled = False
                Exit Sub
            End If
            ' Situation code 1 is sent to the server and checked again for each returned item
            ' below.
            loFiscalizacaoED.codGddSituacaoFiscaliz = 1
            loFiscalizacaoED.codGddSituacaoFiscalizSpecified = True

            loFiscalizacaoEDListado = loFiscalizacaoRN.pesquisaFiscalizacao(loFiscalizacaoED, loPropLista)
            If Not loFiscalizacaoEDListado Is Nothing Then

                For Each loFiscalizacaoED In loFiscalizacaoEDListado
                    If loFiscalizacaoED.codGddSituacaoFiscaliz = 1 Then
                        ' Inspections with neither credential object are skipped, since the
                        ' credential and municipality columns come from them.
                        If Not IsNothing(loFiscalizacaoED.credenciadoED) Or Not IsNothing(loFiscalizacaoED.credenciadoProfissionalED) Then
                            Row = New DataGridViewRow
                            dgvFiscalizacoesAbertas.Rows.Add(Row)
                            ' liLinha starts at 0 and counts added rows, so it indexes the row
                            ' just added; this holds because the grid was cleared above.
                            dgvFiscalizacoesAbertas("codAnoSeqAberta", liLinha).Value = loFiscalizacaoED.codAnoSeq
                            ' For a despachante, the name and municipality come from the
                            ' professional credential. For others, the client code is joined to
                            ' the abbreviated name, and the municipality name is looked up by its
                            ' code.
                            If loFiscalizacaoED.tpProfisKgid206 = Geral.TPCreden.eDespachante Then
                                dgvFiscalizacoesAbertas("credenciadoAberta", liLinha).Value = loFiscalizacaoED.credenciadoProfissionalED.k205Nome
                                dgvFiscalizacoesAbertas("municipioAberta", liLinha).Value = loFiscalizacaoED.credenciadoProfissionalED.municipioED.nomeMunicipioSede
                            Else
                                dgvFiscalizacoesAbertas("credenciadoAberta", liLinha).Value = _
                                loFiscalizacaoED.codClienteKgid200 + " - " + loFiscalizacaoED.credenciadoED.k200NomeAbrev
                                dgvFiscalizacoesAbertas("municipioAberta", liLinha).Value = CCafGen.goEndereco.DescrMunicCEP _
                                    (loFiscalizacaoED.credenciadoED.municipioED.k32CodMunic).NomeMunicipio
                            End If
                            dgvFiscalizacoesAbertas("tipoFiscalizacaoAberta", liLinha).Value = _
                                GetTipoFiscalizacao(loFiscalizacaoED.codGddTipoFiscalizacao)
                            ' For type 2, the description of the source expediente's type is
                            ' appended when that expediente exists.
                            If loFiscalizacaoED.codGddTipoFiscalizacao = 2 Then
                                If Not (loFiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao Is Nothing) Then
                                    If Not loFiscalizacaoED.distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux Is Nothing Then
                                        dgvFiscalizacoesAbertas("tipoFiscalizacaoAberta", liLinha).Value += " - " + _
                                        CType(goTrataBD, PRD1LibC._GDDtrataBD).DescrDominio("TIPO_EXPEDIENTE", loFiscalizacaoED. _
                                         distribuicaoExpedienteEDOrigemFiscalizacao.expedienteAux.codGddTipoExpediente)
                                    End If
                                End If
                            End If
                            dgvFiscalizacoesAbertas("nroIntFiscalizacaoAberta", liLinha).Value = loFiscalizacaoED.nroIntFiscalizacao
                            ' A Year of 1 is the DateTime default, meaning no offline load date,
                            ' so the cell is left empty.
                            If Not loFiscalizacaoED.dthCargaOffline.Year.Equals(1) Then _
                            dgvFiscalizacoesAbertas("atualizadoBaseOffAberta", liLinha).Value = loFiscalizacaoED.dthCargaOffline
                            liLinha = liLinha + 1
                        End If

                    End If

                Next
                ' Enabled whenever the service returns a list; the check below disables it again
                ' when no row was shown.
                btnOK.Enabled = True
            End If

            ' Also covers a Nothing result, since liLinha stays 0.
            If liLinha = 0 Then
                goGeral.FunGen.Aviso("Nenhum registro encontrado.")
                btnOK.Enabled = False
            End If
        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro ao localizar as fiscalizações.", ex)
        Finally
            FechaCliente(loFiscalizacaoRN)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected open rows into the load grid.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim liContador As Integer

        liContador = 0
        Try
            ' The loop runs once per selected row. Each pass copies SelectedRows(0) and then
            ' removes it, which drops it from the selection, so the next pass takes the next
            ' selected row.
            For liContador = 0 To (dgvFiscalizacoesAbertas.SelectedRows.Count - 1)
                ' The values are passed in the load grid's column order: code, credential, type,
                ' offline date, internal number, municipality.
                dgvCarregarFiscalizacoes.Rows.Add(dgvFiscalizacoesAbertas("codAnoSeqAberta", dgvFiscalizacoesAbertas.SelectedRows(0).Index).Value, _
                    dgvFiscalizacoesAbertas("credenciadoAberta", dgvFiscalizacoesAbertas.SelectedRows(0).Index).Value, _
                    dgvFiscalizacoesAbertas("tipoFiscalizacaoAberta", dgvFiscalizacoesAbertas.SelectedRows(0).Index).Value, _
                    dgvFiscalizacoesAbertas("atualizadoBaseOffAberta", dgvFiscalizacoesAbertas.SelectedRows(0).Index).Value, _
                    dgvFiscalizacoesAbertas("nroIntFiscalizacaoAberta", dgvFiscalizacoesAbertas.SelectedRows(0).Index).Value, _
                    dgvFiscalizacoesAbertas("municipioAberta", dgvFiscalizacoesAbertas.SelectedRows(0).Index).Value)
                dgvFiscalizacoesAbertas.Rows.RemoveAt(dgvFiscalizacoesAbertas.SelectedRows(0).Index)

            Next
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves every open row into the load grid.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim liContador As Integer
        liContador = 0

        Try


            ' Row 0 is always copied and removed, so the loop ends when the open grid is empty.
            Do While (Not (dgvFiscalizacoesAbertas.Rows.Count.Equals(0)))
                dgvCarregarFiscalizacoes.Rows.Add(dgvFiscalizacoesAbertas("codAnoSeqAberta", 0).Value, _
                    dgvFiscalizacoesAbertas("credenciadoAberta", 0).Value, _
                    dgvFiscalizacoesAbertas("tipoFiscalizacaoAberta", 0).Value, _
                    dgvFiscalizacoesAbertas("atualizadoBaseOffAberta", 0).Value, _
                    dgvFiscalizacoesAbertas("nroIntFiscalizacaoAberta", 0).Value, _
                    dgvFiscalizacoesAbertas("municipioAberta", 0).Value)
                dgvFiscalizacoesAbertas.Rows.RemoveAt(0)


            Loop
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected rows of the load grid back to the open grid, using the same selection
    ''' pattern as Button3_Click.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim liContador As Integer
        liContador = 0

        Try
            For liContador = 0 To (dgvCarregarFiscalizacoes.SelectedRows.Count - 1)
                ' The order of values must match the open grid's columns, the same order used when
                ' moving rows the other way.
                dgvFiscalizacoesAbertas.Rows.Add(dgvCarregarFiscalizacoes("codAnoSeq", dgvCarregarFiscalizacoes.SelectedRows(0).Index).Value, _
                    dgvCarregarFiscalizacoes("credenciado", dgvCarregarFiscalizacoes.SelectedRows(0).Index).Value, _
                    dgvCarregarFiscalizacoes("tipoFiscalizacao", dgvCarregarFiscalizacoes.SelectedRows(0).Index).Value, _
                    dgvCarregarFiscalizacoes("atualizadoBaseOff", dgvCarregarFiscalizacoes.SelectedRows(0).Index).Value, _
                    dgvCarregarFiscalizacoes("nroIntFiscalizacao", dgvCarregarFiscalizacoes.SelectedRows(0).Index).Value, _
                    dgvCarregarFiscalizacoes("municipio", dgvCarregarFiscalizacoes.SelectedRows(0).Index).Value)
                dgvCarregarFiscalizacoes.Rows.RemoveAt(dgvCarregarFiscalizacoes.SelectedRows(0).Index)

            Next
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves every queued row back to the open grid, taking row 0 until the load grid is empty.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim liContador As Integer

        liContador = 0
        Try
            Do While (Not (dgvCarregarFiscalizacoes.Rows.Count.Equals(0)))
                dgvFiscalizacoesAbertas.Rows.Add(dgvCarregarFiscalizacoes("codAnoSeq", 0).Value, _
                    dgvCarregarFiscalizacoes("credenciado", 0).Value, _
                    dgvCarregarFiscalizacoes("tipoFiscalizacao", 0).Value, _
                    dgvCarregarFiscalizacoes("atualizadoBaseOff", 0).Value, _
                    dgvCarregarFiscalizacoes("nroIntFiscalizacao", 0).Value, _
                    dgvCarregarFiscalizacoes("municipio", 0).Value)
                dgvCarregarFiscalizacoes.Rows.RemoveAt(0)

            Loop
        Catch ex As Exception
            PRD1LibNET.CFunGen.TrataErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With "COC", picking a team clears the inspector combo, so only one search criterion stays
    ''' set.
    ''' </summary>
    Private Sub cmbEquipeFiscais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEquipeFiscais.SelectedIndexChanged
        If PossuiPerm("CAF", "FISCALIZACAO", "COC") Then
            ' Clearing the other combo fires its handler, but with nothing selected the check
            ' there fails, so the two handlers do not clear each other in a loop.
            If (Not cmbEquipeFiscais.SelectedItem Is Nothing) And Not cmbEquipeFiscais.Text.Equals("") Then
                cmbFiscais.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' With "COC", picking an inspector clears the team combo, mirroring the team handler.
    ''' </summary>
    Private Sub cmbFiscais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFiscais.SelectedIndexChanged
        If PossuiPerm("CAF", "FISCALIZACAO", "COC") Then
            If (Not cmbFiscais.SelectedItem Is Nothing) And Not cmbFiscais.Text.Equals("") Then
                cmbEquipeFiscais.SelectedIndex = -1
            End If
        End If
    End Sub

End Class
