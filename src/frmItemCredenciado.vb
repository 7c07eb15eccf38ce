' A modal dialog for creating or editing one credentialed inspection item record, which is saved
' through the ItemCredenciado web service. CarregaForm fills the combo boxes, prefills the
' controls when the function code is "A", then blocks on ShowDialog. The OK handler validates with
' ValidaCampos and calls inclui when the record id is zero, or altera otherwise.
' m_itemCredenciadoED is the record shared between loading and saving, so CarregaForm must run
' before OK can be clicked.
Imports System.ServiceModel
Imports PRCAFLIB
Imports PRD1LibNET

Public Class frmItemCredenciado
    ''' <summary>
    ''' Set only after inclui or altera returns without error; CarregaForm returns it and uses it to
    ''' decide whether to hand the record back.
    ''' </summary>
    Private m_IncluiuRegistro As Boolean = False
    Private m_itemCredenciadoED As ItemCredenciadoWS.itemCredenciadoED
    Private msFuncao As String = ""
    ''' <summary>
    ''' msFuncao is expected to be "I" (insert) or "A" (edit); any other value skips both prefill
    ''' branches. If an exception is caught, the function returns its default False.
    ''' </summary>
    Public Function CarregaForm(ByRef itCredenciadoED As ItemCredenciadoWS.itemCredenciadoED, _
                                ByVal msFuncao As String) As Boolean
        Try
            m_itemCredenciadoED = itCredenciadoED

            goTrataBD.MontaComboDominio(cmbGrupo, "TIPO_GRUPO_GENERICO", False, True)
            ' The blank entry sits at index 0, so "S" is index 1 and "N" is index 2; the edit
            ' branch selects by these positions.
            cmbHomologado.AddItem(New TipoHomologacaoED("", ""), -1)
            cmbHomologado.AddItem(New TipoHomologacaoED("S", "Sim"), -1)
            cmbHomologado.AddItem(New TipoHomologacaoED("N", "Não"), -1)

            ' Items are ordered so each index equals its code, e.g. index 2 is code 2 "Inativo";
            ' the edit prefill and the altera path both convert between index and code directly.
            cmbSituacao.AddItem(New TipoSituacaoFiscalED(0, ""), -1)
            cmbSituacao.AddItem(New TipoSituacaoFiscalED(1, "Ativo"), -1)
            cmbSituacao.AddItem(New TipoSituacaoFiscalED(2, "Inativo"), -1)

            Select Case msFuncao
                Case "I"
                    cmbHomologado.SelectedIndex = -1

                    ' On insert, Situação is hidden and the form is shrunk; ValidaCampos checks
                    ' Situação only when the record id is nonzero.
                    cmbSituacao.Visible = False
                    Me.GroupBox1.Height = 120
                    Me.Height = 177

                Case "A"
                    ' eTodos selects index 5, the same index as eDespachante; a value not listed
                    ' leaves the selection unchanged.
                    Select Case m_itemCredenciadoED.tpCredenKgid213
                        Case Geral.TPCreden.eCFC
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 1
                        Case Geral.TPCreden.eCRVA
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 2
                        Case Geral.TPCreden.eCRD
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 3
                        Case Geral.TPCreden.eFPT
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 4
                        Case Geral.TPCreden.eDespachante
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 5
                        Case Geral.TPCreden.eCDV
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 6
                        Case Geral.TPCreden.eTodos
                            Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedIndex = 5
                    End Select

                    cmbGrupo.Value = m_itemCredenciadoED.codGddGrupoGenerico

                    txtDescricao.Text = m_itemCredenciadoED.descricao

                    ' Any value other than "S" selects "Não"; a Nothing value makes Equals throw,
                    ' which is handled by the Catch below.
                    If m_itemCredenciadoED.indHomologacaoCaf.Equals("S") Then
                        cmbHomologado.SelectedIndex = 1
                    Else
                        cmbHomologado.SelectedIndex = 2
                    End If

                    cmbSituacao.SelectedIndex = CInt(m_itemCredenciadoED.tpSituacao)

                    ' Type and group are locked in edit mode, because the altera path copies
                    ' neither of them back into the record.
                    Me.PrTipoCredenciado.cmbTipoCredenciado.Enabled = False
                    cmbGrupo.Enabled = False
            End Select

            Me.ShowDialog()

            ' On cancel or a failed save, the caller's reference is left untouched.
            If m_IncluiuRegistro Then
                itCredenciadoED = m_itemCredenciadoED
            End If

            CarregaForm = m_IncluiuRegistro

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Erro ao inicializar o formulário de Item.", ex)
        End Try

    End Function

    Private Sub PrOkCancelarAjuda1_OKClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrOkCancelarAjuda1.OKClick
        Dim ulWS As ItemCredenciadoWS.ItemCredenciadoRNImplClient = Nothing

        Try
            ' Reset first, so a failed attempt after an earlier click does not report success.
            m_IncluiuRegistro = False

            ' The client is created before validation; the Finally block closes it on every path.
            ulWS = New ItemCredenciadoWS.ItemCredenciadoRNImplClient(GetBind, GetEndpointAddress("ItemCredenciado"))
            gSubSetaDadosSessao(ulWS)

            If ValidaCampos() Then
                If m_itemCredenciadoED.nroIntItemCreden = 0 Then
                    m_itemCredenciadoED.codGddGrupoGenerico = CLng(cmbGrupo.Value)
                    m_itemCredenciadoED.codGddGrupoGenericoSpecified = True

                    ' Code 14 goes to tpProfisKgid206, code 99 sets neither field, and every other
                    ' code goes to tpCredenKgid213.
                    If Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado = 14 Then
                        m_itemCredenciadoED.tpProfisKgid206Specified = True
                        m_itemCredenciadoED.tpProfisKgid206 = Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                    Else
                        If Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado <> 14 And _
                           Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado <> 99 Then
                            m_itemCredenciadoED.tpCredenKgid213Specified = True
                            m_itemCredenciadoED.tpCredenKgid213 = Me.PrTipoCredenciado.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                        End If
                    End If

                    m_itemCredenciadoED.descricao = txtDescricao.Text
                    m_itemCredenciadoED.indHomologacaoCaf = cmbHomologado.SelectedItem.CodHomologacao
                    ' The record returned by inclui replaces the local one, and that returned
                    ' record is what CarregaForm hands back to the caller.
                    m_itemCredenciadoED = ulWS.inclui(m_itemCredenciadoED)
                    m_IncluiuRegistro = True

                    MsgBox("Item fiscalização credenciado incluído com sucesso!")

                    Me.Close()
                Else
                    m_itemCredenciadoED.descricao = txtDescricao.Text

                    m_itemCredenciadoED.indHomologacaoCaf = cmbHomologado.SelectedItem.CodHomologacao
                    ' The index is stored as the situation code, which relies on the item order
                    ' set in CarregaForm.
                    m_itemCredenciadoED.tpSituacao = cmbSituacao.SelectedIndex
                    m_itemCredenciadoED.tpSituacaoSpecified = True
                    ' The Specified flags mark these fields as present, so their values are sent
                    ' with the request.
                    m_itemCredenciadoED.nroIntItemCredenSpecified = True
                    ulWS.altera(m_itemCredenciadoED)
                    m_IncluiuRegistro = True

                    MsgBox("Item fiscalização credenciado alterado com sucesso!")

                    Me.Close()
                End If
            End If

        Catch ex As Exception
            CFunGen.TrataErro(ex)
        Finally
            FechaCliente(ulWS)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the fields in screen order and stops at the first empty one, showing a warning.
    ''' Whitespace-only text counts as empty. Returns False if an exception occurs.
    ''' </summary>
    Private Function ValidaCampos() As Boolean


        Try

            If Trim(Me.PrTipoCredenciado.cmbTipoCredenciado.Text).Equals("") Then
                goGeral.FunGen.Aviso("O campo Tipo Credenciado deve ser informado", Nothing)
                Return False
            End If

            If Trim(cmbGrupo.Text).Equals("") Then
                goGeral.FunGen.Aviso("O campo Grupo deve ser informado", Nothing)
                Return False
            End If


            If Trim(txtDescricao.Text).Equals("") Then
                goGeral.FunGen.Aviso("O campo Descrição deve ser informado", Nothing)
                Return False
            End If

            If Trim(cmbHomologado.Text).Equals("") Then
                goGeral.FunGen.Aviso("O campo Homologado deve ser informado", Nothing)
                Return False
            End If

            ' Situação is required only when editing, since it is hidden on insert.
            If m_itemCredenciadoED.nroIntItemCreden <> 0 Then
                If Trim(cmbSituacao.Text).Equals("") Then
                    goGeral.FunGen.Aviso("O campo Situação deve ser informado", Nothing)
                    Return False
                End If
            End If

            ValidaCampos = True

        Catch ex As Exception
            goGeral.FunGen.TrataErro("Ocorreu um erro na validação dos campos.", ex)
        End Try
    End Function

End Class
