''' <summary>
''' Builds one of seven inspection summary reports for a chosen year, selected by the integer passed
''' to the constructor. The constructor uses that number to set the window title and which optional
''' controls appear, and for type 3 it fills the regional list from the region web service. When
''' Print is clicked, ValidaCampos checks the inputs first. The print handler then fills a
''' relatorioED request, calls the report service method for that type and binds the returned rows
''' to a Crystal report file. PreencheCabecalhoRodape adds the shared header and footer formulas
''' before the report opens in a viewer window.
''' </summary>
Public Class frmRelResumoFiscalizacoes

#Region "Atributos"

    'Tipo do Relatório
    Private miTPRel As Integer

#End Region

#Region "Construtores"
    ''' <summary>
    ''' Configures the form for the report type. The regional controls start hidden and are shown
    ''' only for type 3, and the trimester group is made visible only for types 5 and 7.
    ''' </summary>
    Public Sub New(ByVal iTPRelatorio As Integer)

        ' Chamada necessária ao designer.
        InitializeComponent()

        ' Declared outside the Try so the Finally block can reach it; it stays Nothing unless type
        ' 3 creates the client.
        Dim oRegiaoCli As RegiaoWS.RegiaoRNImplClient = Nothing

        Try
            miTPRel = iTPRelatorio

            'seta relatorio geral
            lblRegional.Visible = False
            cmbRegional.Visible = False
            prTpFisc.cmbTipoFiscalizacao.Enabled = True
            prTpCreden.cmbTipoCredenciado.Items.Add(New TipoCredenciadoED(Geral.TPCreden.eTodos, "Todos"))

            ' Defaults the year to the current year, which passes the year check in ValidaCampos.
            txtAno.Text = Year(Now)

            Select Case miTPRel
                Case 1 'Relatório Geral 
                    Me.Text = "Relatório Geral das Fiscalizações"

                Case 2 'Relatório por Regional 
                    Me.Text = "Relatório das Fiscalizações por Regional"

                Case 3 ' Relatório Detalhado por Credenciado
                    Me.Text = "Relatório Detalhado das Fiscalizações por Credenciado"

                    lblRegional.Visible = True
                    cmbRegional.Visible = True

                    'Recupera região
                    oRegiaoCli = New RegiaoWS.RegiaoRNImplClient(GetBind(), GetEndpointAddress("Regiao"))
                    ' Session data is set on the client before the lista call.
                    gSubSetaDadosSessao(oRegiaoCli)

                    Dim oED As New RegiaoWS.regiaoED
                    Dim oPED As New RegiaoWS.propriedadesLista

                    ' Empty filter and list-property objects are passed, so the request carries no
                    ' criteria.
                    Dim arrCol() As RegiaoWS.regiaoED = oRegiaoCli.lista(oED, oPED)

                    cmbRegional.DataSource = arrCol
                    cmbRegional.DisplayMember = "codEDesc"
                    ' Clearing the selection leaves no regional chosen, so ValidaCampos makes the
                    ' user pick one for type 3.
                    cmbRegional.SelectedIndex = -1

                Case 4 ' Relatório Total de Fiscalizaçãoes
                    Me.Text = "Total das Fiscalizações por Trimestre"

                Case 5 ' Relatório Fiscalizações por Trimestre
                    Me.Text = "Relatorio Detalhado das Fiscalizações Por Credenciado e Por Trimestre"
                    grpTrimestre.Visible = True

                Case 6 ' Relatório Total de Fiscalizações por Trimestre
                    Me.Text = "Total das Fiscalizações por Trimestre"

                Case 7 ' Relatório Detalhado de Fiscalizações por Trimestre por Regional
                    Me.Text = "Relatório Detalhado das Fiscalizações por Credenciado por Trimestre - por Região"
                    grpTrimestre.Visible = True

            End Select

            ' Starts with no inspection type selected, so the user must choose one before
            ' ValidaCampos lets printing go ahead.
            prTpFisc.cmbTipoFiscalizacao.SelectedIndex = -1

        Catch ex As Exception
            ' Wraps the error with the constructor's name so the caller can see where form setup
            ' failed.
            Throw New Exception("frmRelResumoFiscalizacoes.New", ex)
        Finally
            ' Runs on success and on failure, and for every report type, including those where no
            ' client was created.
            FechaCliente(oRegiaoCli)
        End Try

    End Sub

#End Region

#Region "Eventos"

    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
        ' Close is followed by an explicit Dispose, so this form instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim oRelCli As PRCAFLIB.RelatorioWS.RelatorioRNImplClient = Nothing

        Try

            ' Nothing is requested or shown unless every input check passes. ValidaCampos shows
            ' its own warning when a check fails.
            If ValidaCampos() Then

                Dim objRel As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                oRelCli = New PRCAFLIB.RelatorioWS.RelatorioRNImplClient(GetBind(), GetEndpointAddress("Relatorio"))
                gSubSetaDadosSessao(oRelCli)

                Dim oED As New PRCAFLIB.RelatorioWS.relatorioED

                oED.ano = txtAno.Text
                ' Generated service proxies send a value field only when its matching Specified
                ' flag is True, so each filter that should reach the service sets both.
                oED.anoSpecified = True

                oED.tipoFiscalizacao = prTpFisc.cmbTipoFiscalizacao.SelectedItem.CodGddTipoFiscalizacao
                oED.tipoFiscalizacaoSpecified = True

                If prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado <> Geral.TPCreden.eTodos Then
                    oED.tipoCredenciado = prTpCreden.cmbTipoCredenciado.SelectedItem.CodigoTpCredenciado
                    oED.tipoCredenciadoSpecified = True
                End If

                Select Case miTPRel

                    Case 1 ' Relatório Geral

                        ' The service returns the same ED type with its result arrays filled in,
                        ' so oED is replaced by the response.
                        oED = oRelCli.getRelatorioResumoGeralED(oED)

                        If oED.relatorioResumoGeral IsNot Nothing Then
                            SetaCaminhoRel(objRel, "CAFRelResumoGeralFisc.rpt")
                            SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioResumoGeralED", oED.relatorioResumoGeral)
                            ' The Total_Geral subreport is bound to the same rows as the main
                            ' report.
                            SetaDataSourceSubRel(objRel, "Total_Geral", "TELLEREN_RelatorioWS_relatorioResumoGeralED", oED.relatorioResumoGeral)
                            If oED.relatorioEquipePorRegionalED IsNot Nothing Then
                                SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioEquipePorRegionalED", oED.relatorioEquipePorRegionalED)
                            Else
                                ' If the service sends no team-per-regional rows, a one-element
                                ' array holding a blank entry is bound so that table still gets a
                                ' data source.
                                Dim arpRegional(0) As PRCAFLIB.RelatorioWS.relatorioEquipePorRegionalED
                                arpRegional(0) = New PRCAFLIB.RelatorioWS.relatorioEquipePorRegionalED

                                SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioEquipePorRegionalED", arpRegional)
                            End If

                        Else
                            ' Each branch that finds no data warns the user and leaves with Exit
                            ' Sub, so no empty report is shown. The Finally block still closes the
                            ' client.
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If

                    Case 2 ' Relatório por Regional

                        oED = oRelCli.getRelatorioFiscalizacaoPorRegionalED(oED)

                        If oED.relatorioFiscalizacaoPorRegionalED IsNot Nothing Then
                            SetaCaminhoRel(objRel, "CAFRelResFiscRegional.rpt")
                            SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioFiscalizacaoPorRegionalED", oED.relatorioFiscalizacaoPorRegionalED)
                        Else
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If

                    Case 3 ' Relatório Resumo de Fiscalizaçãoes por Credenciado

                        ' SelectedItem is a regiaoED from the DataSource set in the constructor.
                        ' ValidaCampos has already made sure it is not Nothing for this type.
                        oED.nroIntRegional = cmbRegional.SelectedItem.nroIntRegional
                        oED.nroIntRegionalSpecified = True

                        oED = oRelCli.getRelatorioFiscalizacaoPorCredenciadoED(oED)

                        If oED.relatorioFiscalizacaoPorCredenciadoED IsNot Nothing Then
                            SetaCaminhoRel(objRel, "CAFRelDetFiscCreden.rpt")
                            ' Passes the combo's displayed text (its codEDesc member) to the
                            ' report as the regional caption.
                            SetaFormulaRel(objRel, "REGIONAL", Me.cmbRegional.Text)
                            SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioFiscalizacaoPorCredenciadoED", oED.relatorioFiscalizacaoPorCredenciadoED)
                        Else
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If

                    Case 4 ' Relatório Total de Fiscalizaçãoes

                        oED = oRelCli.getRelatorioFiscalizacaoTotalPorTrimestreED(oED)

                        If oED.relatorioFiscalizacaoTotalPorTrimestreED IsNot Nothing Then

                            Dim oListT As New List(Of PRCAFLIB.RelatorioWS.relatorioFiscalizacaoTotalPorTrimestreED)

                            ' Keeps only rows with a positive total. For example, totals 0, 3 and
                            ' 0 leave one row. If every total is 0, the list stays empty and the
                            ' warning below is shown instead of a report.
                            For Each oEDTT As PRCAFLIB.RelatorioWS.relatorioFiscalizacaoTotalPorTrimestreED In oED.relatorioFiscalizacaoTotalPorTrimestreED

                                If oEDTT.total > 0 Then
                                    oListT.Add(oEDTT)
                                End If

                            Next

                            If oListT.Count > 0 Then
                                SetaCaminhoRel(objRel, "CAFRelTotalFiscTri.rpt")
                                SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioFiscalizacaoTotalPorTrimestreED", oListT)
                            Else
                                goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                                Exit Sub
                            End If

                        Else
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If


                    Case 5 ' Relatório Resumo de Fiscalizaçãoes por Credenciado por Trimestre

                        ' Each trimester is sent as 1 only when it is checked. Its Specified flag
                        ' follows the checkbox, so unchecked trimesters are left out of the
                        ' request entirely.
                        oED.credenciadoTrimestre1 = IIf(Trimestre1.Checked, 1, 0)
                        oED.credenciadoTrimestre1Specified = Trimestre1.Checked

                        oED.credenciadoTrimestre2 = IIf(Trimestre2.Checked, 1, 0)
                        oED.credenciadoTrimestre2Specified = Trimestre2.Checked

                        oED.credenciadoTrimestre3 = IIf(Trimestre3.Checked, 1, 0)
                        oED.credenciadoTrimestre3Specified = Trimestre3.Checked

                        oED.credenciadoTrimestre4 = IIf(Trimestre4.Checked, 1, 0)
                        oED.credenciadoTrimestre4Specified = Trimestre4.Checked

                        oED = oRelCli.getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED(oED)

                        If oED.relatorioFiscalizacaoPorCredenciadoPorTrimestreED IsNot Nothing Then
                            SetaCaminhoRel(objRel, "CAFRelDetFiscCredenTri.rpt")

                            ' Builds the trimester caption from the checked boxes in order. For
                            ' example, with the 1st and 3rd checked it gives " 1º 3º", with a
                            ' leading space.
                            Dim ssAux As String = _
                                IIf(Trimestre1.Checked, " 1º", "") + _
                                IIf(Trimestre2.Checked, " 2º", "") + _
                                IIf(Trimestre3.Checked, " 3º", "") + _
                                IIf(Trimestre4.Checked, " 4º", "")

                            SetaFormulaRel(objRel, "TRIMESTRE", ssAux)

                            ' Each trimester is also passed to the report on its own as 1 or 0.
                            SetaFormulaRel(objRel, "TRIMESTRE1", IIf(Trimestre1.Checked, 1, 0))
                            SetaFormulaRel(objRel, "TRIMESTRE2", IIf(Trimestre2.Checked, 1, 0))
                            SetaFormulaRel(objRel, "TRIMESTRE3", IIf(Trimestre3.Checked, 1, 0))
                            SetaFormulaRel(objRel, "TRIMESTRE4", IIf(Trimestre4.Checked, 1, 0))

                            SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioFiscalizacaoPorCredenciadoPorTrimestreED", oED.relatorioFiscalizacaoPorCredenciadoPorTrimestreED)
                        Else
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If

                    Case 6 ' Relatório Total de Fiscalizaçãoes por Trimestre por Regional

                        oED = oRelCli.getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED(oED)

                        If oED.relatorioFiscalizacaoTotalPorTrimestreRegiaoED IsNot Nothing Then

                            Dim oListT As New List(Of PRCAFLIB.RelatorioWS.relatorioFiscalizacaoTotalPorTrimestreRegiaoED)

                            ' Applies the same positive-total filter as type 4, this time to the
                            ' per-region rows.
                            For Each oEDTT As PRCAFLIB.RelatorioWS.relatorioFiscalizacaoTotalPorTrimestreRegiaoED In oED.relatorioFiscalizacaoTotalPorTrimestreRegiaoED

                                If oEDTT.total > 0 Then
                                    oListT.Add(oEDTT)
                                End If

                            Next

                            If oListT.Count > 0 Then
                                SetaCaminhoRel(objRel, "CAFTotFiscTrimRegiao.rpt")
                                SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioFiscalizacaoTotalPorTrimestreRegiaoED", oListT)
                            Else
                                goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                                Exit Sub
                            End If

                        Else
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If


                    Case 7


                        ' Sends the trimester flags in the same way as type 5, but the report gets
                        ' only the combined TRIMESTRE caption, not the four separate formulas.
                        oED.credenciadoTrimestre1 = IIf(Trimestre1.Checked, 1, 0)
                        oED.credenciadoTrimestre1Specified = Trimestre1.Checked

                        oED.credenciadoTrimestre2 = IIf(Trimestre2.Checked, 1, 0)
                        oED.credenciadoTrimestre2Specified = Trimestre2.Checked

                        oED.credenciadoTrimestre3 = IIf(Trimestre3.Checked, 1, 0)
                        oED.credenciadoTrimestre3Specified = Trimestre3.Checked

                        oED.credenciadoTrimestre4 = IIf(Trimestre4.Checked, 1, 0)
                        oED.credenciadoTrimestre4Specified = Trimestre4.Checked

                        oED = oRelCli.getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED(oED)

                        If oED.relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED IsNot Nothing Then
                            SetaCaminhoRel(objRel, "CAFRelDetFiscCredenTriReg.rpt")

                            Dim ssAux As String = _
                                IIf(Trimestre1.Checked, " 1º", "") + _
                                IIf(Trimestre2.Checked, " 2º", "") + _
                                IIf(Trimestre3.Checked, " 3º", "") + _
                                IIf(Trimestre4.Checked, " 4º", "")

                            SetaFormulaRel(objRel, "TRIMESTRE", ssAux)

                            SetaDataSourceRel(objRel, "TELLEREN_RelatorioWS_relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED", oED.relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED)
                        Else
                            goGeral.FunGen.Aviso("Não há registros para a criação do relatório.")
                            Exit Sub
                        End If

                End Select

                ' Runs only after a branch has chosen the report file and bound its data. Branches
                ' without data have already exited.
                PreencheCabecalhoRodape(objRel)

                Dim oVer As New PRD1LibRpt.frmShowRelatorio(objRel)
                ' The viewer is shown modelessly, so this form stays open for further reports.
                oVer.Show()

            End If

        Catch ex As Exception
            ' Any failure from the service or the report is reported to the user here rather than
            ' rethrown.
            goGeral.FunGen.TrataErro("Ocorreu um erro durante a geração do relatório.", ex)
        Finally
            ' Closes the report client on every path, including the early Exit Sub returns.
            FechaCliente(oRelCli)
        End Try

    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Sets the header formulas from the current screen values (year and the two type combos'
    ''' display text) and the footer formulas from the logged-in session data in goGeral.MTM.pMTM.
    ''' </summary>
    Private Sub PreencheCabecalhoRodape(ByVal objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Try

            'Cabeçalho

            SetaFormulaRel(objRel, "ANO", txtAno.Text)

            ' Traz os dados na Tela
            SetaFormulaRel(objRel, "TP_CREDEN", prTpCreden.cmbTipoCredenciado.Text)
            ' Uses the combo text rather than the code, so the report shows the name as the user
            ' saw it.
            SetaFormulaRel(objRel, "TP_FISC", prTpFisc.cmbTipoFiscalizacao.Text)

            'Rodape
            SetaFormulaRel(objRel, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
            SetaFormulaRel(objRel, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
            SetaFormulaRel(objRel, "MUNICIPIO_LOGADO", goGeral.MTM.pMTM.NomeMunic)

        Catch ex As Exception
            Throw New Exception("PreencheCabecalhoRodape", ex)
        End Try
    End Sub

#End Region

#Region "Validacao"
    ''' <summary>
    ''' Returns False at the first failed check, after warning the user and, where a control is
    ''' passed, pointing them to it. Returns True when all checks apply and pass.
    ''' </summary>
    Private Function ValidaCampos() As Boolean

        Try

            ' IsNumeric rejects blank or non-numeric text such as "abc" before Val reads the
            ' value.
            If Not IsNumeric(txtAno.Text) Then
                goGeral.FunGen.Aviso("Ano deve ser informado.", txtAno)
                Return False
            ElseIf Val(txtAno.Text) < 2009 Then
                goGeral.FunGen.Aviso("Ano inválido.", txtAno)
                Return False
            ElseIf prTpFisc.cmbTipoFiscalizacao.SelectedItem Is Nothing Or prTpFisc.cmbTipoFiscalizacao.Text.Equals("") Then
                goGeral.FunGen.Aviso("Tipo de Fiscalização deve ser informada.", prTpFisc)
                Return False
            ElseIf prTpCreden.cmbTipoCredenciado.SelectedItem Is Nothing Then
                goGeral.FunGen.Aviso("Tipo de Credenciado deve ser informado.", prTpCreden)
                Return False

            ElseIf miTPRel = 3 Then
                If cmbRegional.SelectedItem Is Nothing Then
                    goGeral.FunGen.Aviso("Regional deve ser informada.")
                    Return False
                End If

            ElseIf miTPRel = 5 Then
                ' For type 5, at least one trimester must be checked. This rule is checked only
                ' when miTPRel is 5.
                If Trimestre1.Checked = False And _
                   Trimestre2.Checked = False And _
                   Trimestre3.Checked = False And _
                   Trimestre4.Checked = False Then
                    goGeral.FunGen.Aviso("Trimestre deve estar selecionado!")
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            ' Rethrows with the function name, and btnImprimir_Click reports the error to the user
            ' through TrataErro.
            Throw New Exception("ValidaCampos.", ex)
        End Try

    End Function

#End Region

End Class
