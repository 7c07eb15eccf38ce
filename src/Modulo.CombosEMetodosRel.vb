' Fills combo boxes with reference years and regions, submits inspection form evaluations, and
' forwards Crystal Reports setup calls to PRCAFLIB.CCafGen. Methods without the "Off" suffix call
' WCF services. Each builds a binding and endpoint, creates the client, stamps session data on it,
' makes the call, and closes the client in Finally. The "Off" variants read the same data from the
' local RegiaoRN business class instead. Combo loaders clear any selection (SelectedIndex = -1)
' and return True only when their source returns a non-Nothing result.
Imports PRCAFLIB
Imports System.Data.SqlClient
Imports PRD1LibNET
Imports System.IO

Partial Module Modulo


#Region "Geral"

#End Region

#Region "Métodos"

#Region "Funções"

#Region "Públicas"

#Region "geral"

#Region "Fiscalização Online"

    ''' <summary>
    ''' Runs only when VerificaPreencherFormularioOnLine allows the form to be filled for this
    ''' inspection. Each SubCritAssocCritED becomes one avaliacaoED, so the service receives the
    ''' items in list order.
    ''' </summary>
    Public Sub SalvaFormularioOnLine(ByVal subCritAssocCritLista As List(Of SubCritAssocCritED), ByVal iNroIntFiscalizacao As Integer)
        Dim objFiscalizacaoOnlineRN As TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient = Nothing
        Try
            If Modulo.VerificaPreencherFormularioOnLine(iNroIntFiscalizacao) Then
                Dim objBind As System.ServiceModel.Channels.Binding = Modulo.GetBind
                Dim objEndPoint As System.ServiceModel.EndpointAddress = Modulo.GetEndpointAddress("FiscalizacaoOnline")

                objFiscalizacaoOnlineRN = New TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImplClient(objBind, objEndPoint)
                Modulo.gSubSetaDadosSessao(objFiscalizacaoOnlineRN)

                Dim objAvaliacaoEDArray() As FiscalizacaoOnlineWS.avaliacaoED
                Dim objAvaliacaoED As FiscalizacaoOnlineWS.avaliacaoED

                For Each objSubCritAssocCritED As SubCritAssocCritED In subCritAssocCritLista
                    objAvaliacaoED = New FiscalizacaoOnlineWS.avaliacaoED
                    objAvaliacaoED.nroIntAvaliacao = objSubCritAssocCritED.NroIntAvaliacao
                    ' The matching Specified flag must be True for the XmlSerializer-based proxy
                    ' to send each value-type field, so every field set here is paired with its
                    ' flag.
                    objAvaliacaoED.nroIntAvaliacaoSpecified = True
                    objAvaliacaoED.controlePropriedades = New FiscalizacaoOnlineWS.controlePropriedades
                    objAvaliacaoED.controlePropriedades.ctrDthAtu = objSubCritAssocCritED.CtrDthAtu
                    objAvaliacaoED.controlePropriedades.ctrDthAtuSpecified = True

                    ' A result type of zero or less leaves the result unset, so the service gets
                    ' the evaluation without a result type.
                    If objSubCritAssocCritED.NroIntTipoResultado > 0 Then
                        objAvaliacaoED.nroIntTipoResultado = objSubCritAssocCritED.NroIntTipoResultado
                        objAvaliacaoED.nroIntTipoResultadoSpecified = True
                    End If

                    If objAvaliacaoEDArray Is Nothing Then
                        ReDim objAvaliacaoEDArray(0)
                    Else
                        ReDim Preserve objAvaliacaoEDArray(objAvaliacaoEDArray.Length)
                    End If
                    objAvaliacaoEDArray(objAvaliacaoEDArray.Length - 1) = objAvaliacaoED
                Next

                ' The coordinator permission (PFC) is checked first, so a user holding both PFC
                ' and PFF takes the coordinator call. A user with neither permission sends
                ' nothing.
                If Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFC") Then
                    objFiscalizacaoOnlineRN.alteraListaTipoGrauTipoResultadoCoordenador(objAvaliacaoEDArray)
                ElseIf Modulo.PossuiPerm("CAF", "FISCALIZACAO", "PFF") Then
                    objFiscalizacaoOnlineRN.alteraListaTipoGrauTipoResultadoFiscal(objAvaliacaoEDArray)
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' When the form check fails, the client is never created, and FechaCliente receives
            ' Nothing.
            FechaCliente(objFiscalizacaoOnlineRN)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Gets the binding, endpoint and session setup from PRCAFLIB.CCafGen rather than from Modulo.
    ''' The empty regiaoED acts as an unfiltered request for the available years.
    ''' </summary>
    Public Function gCarregaComboAnoRegiao(ByRef prCmbAnoRegiao As prCombo) As Boolean
        Dim objRegiaoRN As TELLEREN.RegiaoWS.RegiaoRNImplClient = Nothing
        Try
            Dim objBind As System.ServiceModel.Channels.Binding = PRCAFLIB.CCafGen.GetBind
            Dim objEndPoint As System.ServiceModel.EndpointAddress = PRCAFLIB.CCafGen.GetEndpointAddress("Regiao")

            objRegiaoRN = New TELLEREN.RegiaoWS.RegiaoRNImplClient(objBind, objEndPoint)

            CCafGen.gSubSetaDadosSessao(objRegiaoRN)

            Dim objRegiaoED As New TELLEREN.RegiaoWS.regiaoED
            Dim objAnosArray() As Integer

            objAnosArray = objRegiaoRN.listaAnoReferencia(objRegiaoED)

            ' The combo is cleared before the Nothing check, so a Nothing result leaves it empty
            ' and returns False. An empty array leaves it empty but returns True.
            prCmbAnoRegiao.Clear()

            If Not objAnosArray Is Nothing Then
                For i As Integer = 0 To objAnosArray.Length - 1
                    prCmbAnoRegiao.AddItem(objAnosArray(i), -1)
                Next

                ' Sorting is switched on after the items are added, so the years appear ordered
                ' whatever order the service used.
                prCmbAnoRegiao.Sorted = True
                prCmbAnoRegiao.SelectedIndex = -1
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            FechaCliente(objRegiaoRN)
        End Try
    End Function

    ''' <summary>
    ''' Local counterpart of gCarregaComboAnoRegiao. It adds whole RegiaoED objects rather than
    ''' plain years, and it does not sort them.
    ''' </summary>
    Public Function gCarregaComboAnoRegiaoOff(ByRef prCmbAnoRegiao As prCombo) As Boolean
        Try
            Dim objRegiaoED As New TELLEREN.RegiaoED
            Dim objRegiaoRN As New TELLEREN.RegiaoRN
            Dim objAnosArray As New List(Of TELLEREN.RegiaoED)

            ' Replaces the list created on the declaration line, so that instance is discarded.
            objAnosArray = objRegiaoRN.ListaAnosRegiao

            prCmbAnoRegiao.Clear()

            If Not objAnosArray Is Nothing Then
                For i As Integer = 0 To objAnosArray.Count - 1
                    prCmbAnoRegiao.AddItem(objAnosArray.Item(i), -1)
                Next

                ' The combo shows each object's anoRegiao property, so the year is displayed while
                ' the full RegiaoED stays as the item.
                prCmbAnoRegiao.DisplayMember = "anoRegiao"
                prCmbAnoRegiao.SelectedIndex = -1
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A year of zero or less returns False without touching the combo. Otherwise the local region
    ''' list is bound through DataSource, replacing whatever the combo held.
    ''' </summary>
    Public Function gCarregaComboRegiaoAnoOff(ByVal iAnoRegiao As Short, ByRef prCmbRegiao As ComboBox) As Boolean
        Try
            If iAnoRegiao > 0 Then
                Dim objRegiaoED As New RegiaoED
                Dim objRegiaoRN As New RegiaoRN
                Dim lstRegiao As New List(Of RegiaoED)

                lstRegiao = objRegiaoRN.ListaRegiaoPorAno(iAnoRegiao)

                ' A Nothing list leaves the combo's current contents and binding as they were.
                If Not lstRegiao Is Nothing Then
                    prCmbRegiao.DataSource = lstRegiao
                    prCmbRegiao.DisplayMember = "MunSedeCodRegNomeReg"
                    prCmbRegiao.SelectedIndex = -1
                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The body matches gCarregaComboRegiaoAnoOff: the same ListaRegiaoPorAno query and the same
    ''' display member. The combo it fills therefore lists regions for the year.
    ''' </summary>
    Public Function gCarregaComboMunicipioOff(ByVal iAnoRegiao As Short, ByRef prCmbRegiao As ComboBox) As Boolean
        Try
            If iAnoRegiao > 0 Then
                Dim objRegiaoED As New RegiaoED
                Dim objRegiaoRN As New RegiaoRN
                Dim lstRegiao As New List(Of RegiaoED)

                lstRegiao = objRegiaoRN.ListaRegiaoPorAno(iAnoRegiao)

                If Not lstRegiao Is Nothing Then
                    prCmbRegiao.DataSource = lstRegiao
                    prCmbRegiao.DisplayMember = "MunSedeCodRegNomeReg"
                    prCmbRegiao.SelectedIndex = -1
                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Online counterpart of gCarregaComboRegiaoAnoOff. The client is created only for a positive
    ''' year, so for other years Finally closes Nothing.
    ''' </summary>
    Public Function gCarregaComboRegiaoAno(ByVal iAnoRegiao As Short, ByRef prCmbRegiao As ComboBox) As Boolean
        Dim objRegiaoRN As TELLEREN.RegiaoWS.RegiaoRNImplClient = Nothing
        Try
            If iAnoRegiao > 0 Then
                Dim objBind As System.ServiceModel.Channels.Binding = Modulo.GetBind
                Dim objEndPoint As System.ServiceModel.EndpointAddress = Modulo.GetEndpointAddress("Regiao")

                objRegiaoRN = New TELLEREN.RegiaoWS.RegiaoRNImplClient(objBind, objEndPoint)

                Modulo.gSubSetaDadosSessao(objRegiaoRN)

                Dim objRegiaoED As New TELLEREN.RegiaoWS.regiaoED
                Dim objProPriedadesLista As New TELLEREN.RegiaoWS.propriedadesLista
                Dim objPesRegiaoArray() As TELLEREN.RegiaoWS.regiaoED

                ' The year filter is sent only because anoRegiaoSpecified is set. The empty
                ' propriedadesLista adds no extra listing options.
                objRegiaoED.anoRegiao = iAnoRegiao
                objRegiaoED.anoRegiaoSpecified = True

                objPesRegiaoArray = objRegiaoRN.lista(objRegiaoED, objProPriedadesLista)

                If Not objPesRegiaoArray Is Nothing Then
                    prCmbRegiao.DataSource = objPesRegiaoArray
                    ' Service objects expose nomeMunicSedeECodRegiao, while local RegiaoED objects
                    ' use MunSedeCodRegNomeReg. Each loader must keep the display member that
                    ' matches its source type.
                    prCmbRegiao.DisplayMember = "nomeMunicSedeECodRegiao"
                    prCmbRegiao.SelectedIndex = -1
                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            FechaCliente(objRegiaoRN)
        End Try
    End Function

#End Region

#End Region

#Region "Privadas"

#End Region

#End Region

#End Region

#Region "Métodos Rel"

    ''' <summary>
    ''' Each report method passes its arguments unchanged to the CCafGen method of the same name, so
    ''' callers can reach them through Modulo.
    ''' </summary>
    Public Sub SetaFormulaRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal sFormula As String, ByVal sValor As String)
        Try
            PRCAFLIB.CCafGen.SetaFormulaRel(objRel, sFormula, sValor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same as SetaFormulaRel, but the formula is set inside the subreport named sSubReport.
    ''' </summary>
    Public Sub SetaFormulaSubRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal sSubReport As String, ByVal sFormula As String, ByVal sValor As String)
        Try
            PRCAFLIB.CCafGen.SetaFormulaSubRel(objRel, sSubReport, sFormula, sValor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub SetaCaminhoRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal sArquivoRPT As String)
        Try
            PRCAFLIB.CCafGen.SetaCaminhoRel(objRel, sArquivoRPT)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' sTabela names the report table that receives objDataSource.
    ''' </summary>
    Public Sub SetaDataSourceRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal sTabela As String, ByVal objDataSource As Object)
        Try
            PRCAFLIB.CCafGen.SetaDataSourceRel(objRel, sTabela, objDataSource)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub SetaDataSourceSubRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal sSubReport As String, ByVal sTabela As String, ByVal objDataSource As Object)
        Try
            PRCAFLIB.CCafGen.SetaDataSourceSubRel(objRel, sSubReport, sTabela, objDataSource)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Overload taking an XML file path. The optional XSD reader defaults to Nothing and is passed
    ''' through as-is.
    ''' </summary>
    Public Sub SetaDataSourceXMLRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal sArquivoXML As String, Optional ByVal sXSD As System.IO.StringReader = Nothing)
        Try
            PRCAFLIB.CCafGen.SetaDataSourceXMLRel(objRel, sArquivoXML, sXSD)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Overload taking XML already held in a MemoryStream instead of a file path.
    ''' </summary>
    Public Sub SetaDataSourceXMLRel(ByRef objRel As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal objMemory As System.IO.MemoryStream, Optional ByVal sXSD As System.IO.StringReader = Nothing)
        Try
            PRCAFLIB.CCafGen.SetaDataSourceXMLRel(objRel, objMemory, sXSD)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Module
