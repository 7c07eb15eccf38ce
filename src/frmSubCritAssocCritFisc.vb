Imports PRCAFLIB
Imports PRD1LibNET

Public Class frmSubCritAssocCritFisc

    ''' <summary>
    ''' Copied from CarregaForm's arguments and used only when saving.
    ''' </summary>
    Private mNroIntCritFisc As Integer
    Private mTpProcesso As Integer
    Private mTpAssociacao As Integer

    Public Sub CarregaForm(ByVal tpCredenKgid213 As Integer, ByVal tpProcessoNroInt As Integer, ByVal tpProcessoDesc As String, ByVal criterioED As CriterioED, ByVal tpAssociacao As Integer)
        Try
            'Popula a lista de subcriterios retornando o criterio associado caso exista
            Dim nroIntCritFixo As Integer = Me.PopulaListaSubCriterios(tpProcessoNroInt, criterioED.nroIntCritFisc, tpAssociacao)

            'Popula o combo de critérios fixos e marca o critério que já está associado no prListaSubCriterio caso exista
            Me.PopulaComboCriterioFixo(tpCredenKgid213, nroIntCritFixo)

            'Armazena critério, tipo processo e tipo associação para salvamento

            Me.txtCriterioSelec.Text = criterioED.descricao
            Me.txtTpProcesso.Text = tpProcessoDesc

            'Armazena estes valores para uso no momento de salvar (tela é bloqueada para editar)
            Me.mNroIntCritFisc = criterioED.nroIntCritFisc
            Me.mTpProcesso = tpProcessoNroInt
            Me.mTpAssociacao = tpAssociacao
            Me.txtCriterioSelec.ReadOnly = True
            Me.txtTpProcesso.ReadOnly = True

            ' Blocks until the dialog closes. The fields above must already be set, because the OK
            ' handler reads them.
            Me.ShowDialog()
        Catch ex As Exception
            Call CFunGen.TrataErro(ex)
        End Try
    End Sub

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim ws As SubCriterioFiscWS.SubCriterioFiscRNImplClient = Nothing
        Try
            ws = New SubCriterioFiscWS.SubCriterioFiscRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("SubCriterioFisc"))
            CCafGen.gSubSetaDadosSessao(ws)

            Dim ed As New SubCriterioFiscWS.subCriterioFiscED
            ' Stays Nothing until a checked row is found. Nothing after the loop selects the
            ' remove-all request below.
            Dim lista() As SubCriterioFiscWS.subCriterioFiscED = Nothing

            Dim i As Integer = 0
            Dim j As Integer

            ' Checked before building anything, because both the loop and the remove-all branch
            ' read cboCritFisc.SelectedItem.
            If Me.cboCritFisc.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Selecione um Critério Fiscalização")
                Exit Sub
            End If

            For j = 0 To prListaSubCriterio.DgvListaNroRegistros - 1

                ' The "associados" column is the checkbox bound to possuiAssociacao. Row j is also
                ' used to read ItemED(j).
                If CBool(prListaSubCriterio.Item("associados", j)) Then
                    ed = New SubCriterioFiscWS.subCriterioFiscED

                    ed.nroIntCriterio = Me.mNroIntCritFisc
                    ed.nroIntCriterioSpecified = True

                    'criterio fixo é o ed que o usuario selecionado no combo
                    ed.nroIntCriterioFixo = cboCritFisc.SelectedItem.NroIntCritFiscCreden
                    ed.nroIntCriterioFixoSpecified = True

                    'tp processo vem do tp processo do critérion selecionado na tela principal
                    ed.tipoProcesso = mTpProcesso
                    ed.tipoProcessoSpecified = True

                    'tp associação vem do tp que selecionou na tela principal
                    ed.tipoAssociacao = Me.mTpAssociacao
                    ed.tipoAssociacaoSpecified = True

                    'subcricterio vem da tp processo do critérion selecionado na tela principal
                    ed.nroIntSubCriterioFisc = prListaSubCriterio.ItemED(j).nroIntSubCriterioFisc
                    ed.nroIntSubCriterioFiscSpecified = True
                    ' Grows the array by one slot per checked row, and i counts the filled slots.
                    ' With 3 checked rows, lista ends as lista(0) to lista(2).
                    ReDim Preserve lista(i)
                    lista(i) = ed
                    i += 1
                End If
            Next

            'Passar lista vazia para salvar desassociar todos
            If lista Is Nothing Then
                ' With nothing checked, the service gets a one-item array, not an empty one. That
                ' item has the criterion, fixed criterion, process type and association type, but
                ' no sub-criterion (nroIntSubCriterioFiscSpecified stays False). This is the
                ' request that removes all links.
                ed = New SubCriterioFiscWS.subCriterioFiscED

                ed.nroIntCriterio = Me.mNroIntCritFisc
                ed.nroIntCriterioSpecified = True

                'criterio fixo é o ed que o usuario selecionado no combo
                ed.nroIntCriterioFixo = cboCritFisc.SelectedItem.NroIntCritFiscCreden
                ed.nroIntCriterioFixoSpecified = True

                'tp processo vem do tp processo do critérion selecionado na tela principal
                ed.tipoProcesso = mTpProcesso
                ed.tipoProcessoSpecified = True

                'tp associação vem do tp que selecionou na tela principal
                ed.tipoAssociacao = Me.mTpAssociacao
                ed.tipoAssociacaoSpecified = True

                ReDim Preserve lista(i)
                lista(i) = ed

            End If
            'Chama RN para sync associações

            ws.associa(lista)

            goGeral.FunGen.Aviso("Subcritérios associados com sucesso!")
            ' Closed only after associa succeeds. On an error the dialog stays open with the
            ' user's choices.
            Me.Close()
        Catch ex As Exception
            Call CFunGen.TrataErro(ex)
        Finally
            FechaCliente(ws)
        End Try
    End Sub

    Private Function PopulaListaSubCriterios(ByVal tpProcesso As Integer, ByVal nroIntCriterio As Integer, ByVal tpAssociacao As Integer) As Integer
        Dim ws As SubCriterioFiscWS.SubCriterioFiscRNImplClient = Nothing
        Try

            ws = New SubCriterioFiscWS.SubCriterioFiscRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("SubCriterioFisc"))
            CCafGen.gSubSetaDadosSessao(ws)

            Dim ed As New SubCriterioFiscWS.subCriterioFiscED
            Dim propLista As New SubCriterioFiscWS.propriedadesLista
            Dim lista() As SubCriterioFiscWS.subCriterioFiscED
            Dim nroIntCriterioFixo As Integer

            ed.nroIntCriterio = nroIntCriterio
            ed.nroIntCriterioSpecified = True

            ed.tipoProcesso = tpProcesso
            ed.tipoProcessoSpecified = True

            ed.tipoAssociacao = tpAssociacao
            ed.tipoAssociacaoSpecified = True

            lista = ws.listaAtivos(ed, propLista)

            If Not lista Is Nothing Then
                'Preeche o prlista com todos os subcriterios
                Me.prListaSubCriterio.AddElemento(lista, True)

                ' If several sub-criteria have an active association, the last one in the list
                ' decides the fixed criterion. If none do, 0 is returned.
                For Each ed In lista
                    If ed.possuiAssociacaoAtiva Then
                        nroIntCriterioFixo = ed.nroIntCriterioFixo
                    End If
                Next
            Else
                goGeral.FunGen.Aviso("Não existem subcritérios ativos cadastrados")
                ' Leaves the function returning 0, so the combo gets no preselection.
                Exit Function
            End If
            Return nroIntCriterioFixo
        Catch ex As Exception
            ' Errors go up to CarregaForm, which reports them and does not show the dialog.
            Throw ex
        Finally
            FechaCliente(ws)
        End Try
    End Function

    Private Sub PopulaComboCriterioFixo(ByVal tpCredenKgid213 As Integer, ByVal nroIntCritFixo As Integer)
        Dim ws As CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient = Nothing
        Try
            ws = New CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImplClient(CCafGen.GetBind, CCafGen.GetEndpointAddress("CriterioFiscalizacaoCredenciado"))
            CCafGen.gSubSetaDadosSessao(ws)

            Dim propLista As New CriterioFiscalizacaoCredenciadoWS.propriedadesLista
            Dim ed As New CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
            Dim lista() As CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED

            ed.tpCredenKgid213 = tpCredenKgid213
            ed.tpCredenKgid213Specified = True
            lista = ws.listaCriteriosFixosPorCredenciado(ed, propLista)

            If Not lista Is Nothing Then
                Me.cboCritFisc.AddItem(lista)
            End If

            ' Must be set before Value is assigned below, since Value is matched on
            ' nroIntCritFiscCreden.
            Me.cboCritFisc.ValueMember = "nroIntCritFiscCreden"

            ' Seleciona Critério Fixo que já está associado no prLista caso exista
            If nroIntCritFixo > 0 Then
                Me.cboCritFisc.Value = nroIntCritFixo
            End If

        Catch ex As Exception
            Throw ex
        Finally
            FechaCliente(ws)
        End Try
    End Sub

End Class
