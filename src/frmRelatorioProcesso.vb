''' <summary>
''' Prints one of two reports on physical processes for a date period, with the report type chosen
''' when the form is built. The constructor stores the type and sets the title, and any type other
''' than 1 or 2 raises an error that TrataErro handles there. On print, ValidaCampos checks the two
''' period fields first. A web service proxy then gets session data and fetches rows for the period.
''' The rows go into the matching Crystal report, which receives period and logged-in user formulas
''' and opens in a viewer, while a Finally block closes the proxy.
''' </summary>
Public Class frmRelatorioProcesso
  Private m_tpRelat As Integer
  Public Sub New(ByVal tpRelat As Integer)
    InitializeComponent()
    Try
      m_tpRelat = tpRelat
      Select Case tpRelat
        Case 1
          Me.Text = "Processos Físicos Examinados"
        Case 2
          Me.Text = "Processos Físicos Não Localizados"
        Case Else
          ' The exception is caught just below, so construction still completes, with the invalid
          ' type already stored in m_tpRelat.
          Throw New Exception("Tipo de relatório inválido")
      End Select
    Catch ex As System.Exception
      PRD1LibNET.CFunGen.TrataErro(ex)
    End Try
  End Sub

  Private Overloads Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
    'Imprime relatorio
    Try

      If Me.ValidaCampos Then
        Dim cRELAT As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' The proxy is created before the inner Try so that the Finally can close it on every
        ' path, including each early Exit Sub.
        Dim cProxy As New PRCAFLIB.RelatorioWS.RelatorioRNImplClient(PRCAFLIB.CCafGen.GetBind, PRCAFLIB.CCafGen.GetEndpointAddress("Relatorio"))
        Try
        ' Session data is applied before any service call is made.
        PRCAFLIB.CCafGen.gSubSetaDadosSessao(cProxy)
        Dim infor As PRCAFLIB.RelatorioWS.relatorioED = New PRCAFLIB.RelatorioWS.relatorioED
        infor.dtEncerramentoInicial = Me.txtPeriodoInicial.TextMask
        ' The Specified flags must be True for the XML serializer to send optional value-type
        ' fields, otherwise the dates are omitted from the request.
        infor.dtEncerramentoInicialSpecified = True
        infor.dtEncerramentoFinal = Me.txtPeriodoFinal.TextMask
        infor.dtEncerramentoFinalSpecified = True

        Select Case m_tpRelat
          Case 1
            ' The response replaces infor. A null response, a null array and an empty array each
            ' show the same warning and leave before any report file is loaded.
            infor = cProxy.getRelatorioProcFisicosExaminadosED(infor)
            If infor Is Nothing Then
              goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório.")
              Exit Sub
            End If
            If infor.relatorioProcFisicosExaminadosED Is Nothing Then
              goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório.")
              Exit Sub
            End If
            If infor.relatorioProcFisicosExaminadosED.Length = 0 Then
              goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório.")
              Exit Sub
            End If
            SetaCaminhoRel(cRELAT, "CAFRelProcessosFisicos.rpt")
            SetaDataSourceRel(cRELAT, "TELLEREN_RelatorioWS_relatorioProcFisicosExaminadosED", infor.relatorioProcFisicosExaminadosED)
          Case 2
            ' Same three checks as type 1, applied to the not-located array.
            infor = cProxy.getRelatorioProcFisicosNaoLocalizadosED(infor)
            If infor Is Nothing Then
              goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório.")
              Exit Sub
            End If
            If infor.relatorioProcFisicosNaoLocalizadosED Is Nothing Then
              goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório.")
              Exit Sub
            End If
            If infor.relatorioProcFisicosNaoLocalizadosED.Length = 0 Then
              goGeral.FunGen.Aviso("Não foram encontrados dados para a geração do relatório.")
              Exit Sub
            End If
            SetaCaminhoRel(cRELAT, "CAFProcNaoLocaliz.rpt")
            SetaDataSourceRel(cRELAT, "TELLEREN_RelatorioWS_relatorioProcFisicosNaoLocalizadosED", infor.relatorioProcFisicosNaoLocalizadosED)
        End Select

        ' Formulas are set after the data source for both types, passing the masked period text as
        ' typed rather than the parsed dates.
        SetaFormulaRel(cRELAT, "periodo_inicial", Me.txtPeriodoInicial.TextMask)
        SetaFormulaRel(cRELAT, "periodo_final", Me.txtPeriodoFinal.TextMask)
        SetaFormulaRel(cRELAT, "CLIENTE_LOGADO", goGeral.MTM.pMTM.Cliente)
        SetaFormulaRel(cRELAT, "OPERADOR_LOGADO", goGeral.MTM.pMTM.Operador)
        SetaFormulaRel(cRELAT, "MUNICIPIO", goGeral.MTM.pMTM.NomeMunic)


        ' The viewer is shown modelessly, so the Finally closes the proxy right away; the rows are
        ' already held by the report.
        Dim frmVisuRel = New PRD1LibRpt.frmShowRelatorio(cRELAT)
        frmVisuRel.Show()

        Finally
          FechaCliente(cProxy)
        End Try
      End If

    Catch ex As Exception
      PRD1LibNET.CFunGen.TrataErro(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Returns False at the first failing check, after a warning. The checks run in this order: both
  ''' fields filled, both parsable, start not after end, span at most 180 days.
  ''' </summary>
  Private Function ValidaCampos() As Boolean
    Try
      'Periodo inicial deve ser informado
      If Trim(Me.txtPeriodoInicial.Text).Equals("") Then
        goGeral.FunGen.Aviso("Período inicial deve ser informado")
        Return False
      End If
      'Periodo final deve ser informado
      If Trim(Me.txtPeriodoFinal.Text).Equals("") Then
        goGeral.FunGen.Aviso("Período final deve ser informado")
        Return False
      End If

      'data inválida
      Dim wDat As Date

      If Not Date.TryParse(Me.txtPeriodoInicial.TextMask, wDat) Then
        goGeral.FunGen.Aviso("Período inicial inválido")
        Return False
      End If

      If Not Date.TryParse(Me.txtPeriodoFinal.TextMask, wDat) Then
        goGeral.FunGen.Aviso("Período final inválido")
        Return False
      End If

      Dim dataI, dataF As Date

      ' Both values already passed TryParse above.
      dataI = CDate(Me.txtPeriodoInicial.TextMask)
      dataF = CDate(Me.txtPeriodoFinal.TextMask)

      'Período inicial deve ser menor que Período final.
      If Date.Compare(dataI, dataF) > 0 Then
        goGeral.FunGen.Aviso("Período inicial deve ser menor que Período final.")
        Return False
      End If
      
      Dim difDiasDatas As TimeSpan = dataF.Subtract(dataI)

      ' Example: 01/01 to 30/06 in a non-leap year is 180 days and passes, while 01/01 to 01/07 is
      ' 181 and fails.
      If difDiasDatas.Days > 180 Then
        goGeral.FunGen.Aviso("A diferença de dias entre as datas deve ser menor ou igual a 180 dias.")
        Return False
      End If

      Return True

    Catch ex As Exception
      ' Rethrown to btnImprimir_Click, whose outer Catch passes it to TrataErro.
      Throw ex
    End Try
  End Function

  Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
    Try
      Me.Close()
    Catch ex As System.Exception
      PRD1LibNET.CFunGen.TrataErro(ex)
    End Try
  End Sub
End Class
