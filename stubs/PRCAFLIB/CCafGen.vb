' Stand-in for the CAF library's general helper class CCafGen: service binding and address,
' session data for the service clients, logon state, temporary folder, files, validations,
' formatting and the report helpers (on the Crystal Reports stand-in).
Option Strict Off
Option Explicit On
Imports System.Configuration
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Description
Imports System.ServiceModel.Dispatcher

''' <summary>
''' Gathers the shared helpers the service clients, forms and reports call. GetBind builds a binding
''' with unlimited message and string sizes and a 2-minute timeout, or 30 minutes when
''' AumentaTimeout is set, so that flag must be set before the binding is created. The binding puts
''' a channel layer in front of the HTTP one, and that layer clears the thread's
''' SynchronizationContext around each synchronous Request and restores it afterwards.
''' GetEndpointAddress adds the service name to the CafBaseAddress setting and throws when that
''' setting is empty. gSubSetaDadosSessao adds one inspector per endpoint, which writes the Usuario
''' setting into the CafUsuario HTTP header of every request. The report helpers load report files,
''' set quoted formula values and read XML data sets into reports.
''' </summary>
Public Class CCafGen

    ''' <summary>The framework object of the running module (the host's module base).</summary>
    Public Shared ReadOnly Property goGeral As PRD1LibNET.CGeralPRA
        Get
            Return PRD1LibNET.CGeralPRA.Atual
        End Get
    End Property

    ''' <summary>The framework's address helper (municipalities).</summary>
    Public Shared ReadOnly Property goEndereco As Object
        Get
            Return goGeral.CEndereco
        End Get
    End Property

    ''' <summary>True after the user signed in (online mode); False in the offline mode.</summary>
    Public Shared Function Logado() As Boolean
        Return goGeral IsNot Nothing AndAlso goGeral.Logado
    End Function

    ''' <summary>True while a long transfer runs: the binding then gets longer timeouts.</summary>
    Public Shared Property AumentaTimeout As Boolean

    Public Shared Function GetBind() As BasicHttpBinding
        Dim oBind As New CafBinding()
        oBind.MaxReceivedMessageSize = Integer.MaxValue
        oBind.MaxBufferSize = Integer.MaxValue
        oBind.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        oBind.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        oBind.ReaderQuotas.MaxDepth = 128
        Dim tempo As TimeSpan = If(AumentaTimeout, TimeSpan.FromMinutes(30), TimeSpan.FromMinutes(2))
        oBind.SendTimeout = tempo
        oBind.ReceiveTimeout = tempo
        Return oBind
    End Function

    Public Shared Function GetEndpointAddress(ByVal tipoWS As String) As EndpointAddress
        Dim sBase As String = ConfigurationManager.AppSettings("CafBaseAddress")
        If String.IsNullOrEmpty(sBase) Then
            Throw New Exception("Endereço dos serviços (CafBaseAddress) não configurado.")
        End If
        Return New EndpointAddress(sBase.TrimEnd("/"c) & "/" & tipoWS)
    End Function

    ''' <summary>
    ''' The binding GetBind gives. The forms call the services on the UI thread and block it until
    ''' the reply. When the request stream is ready at once, Mono's HTTP channel asks for the
    ''' response on the caller's thread, and HttpWebRequest (an await without ConfigureAwait(false))
    ''' then posts a step of it to the caller's SynchronizationContext: the blocked UI thread gets
    ''' it only after the binding's timeout. So each request runs without that context.
    ''' </summary>
    Private Class CafBinding
        Inherits BasicHttpBinding

        Public Overrides Function CreateBindingElements() As BindingElementCollection
            Dim oElementos As BindingElementCollection = MyBase.CreateBindingElements()
            oElementos.Insert(0, New SemContextoElemento())
            Return oElementos
        End Function
    End Class

    Private Class SemContextoElemento
        Inherits BindingElement

        Public Overrides Function Clone() As BindingElement
            Return New SemContextoElemento()
        End Function

        Public Overrides Function GetProperty(Of T As Class)(ByVal context As BindingContext) As T
            Return context.GetInnerProperty(Of T)()
        End Function

        Public Overrides Function BuildChannelFactory(Of TChannel)(ByVal context As BindingContext) As IChannelFactory(Of TChannel)
            Return New SemContextoFabrica(context.BuildInnerChannelFactory(Of IRequestChannel)())
        End Function
    End Class

    Private Class SemContextoFabrica
        Inherits ChannelFactoryBase(Of IRequestChannel)

        Private ReadOnly moInterna As IChannelFactory(Of IRequestChannel)

        Public Sub New(ByVal oInterna As IChannelFactory(Of IRequestChannel))
            moInterna = oInterna
        End Sub

        Protected Overrides Function OnCreateChannel(ByVal address As EndpointAddress, ByVal via As Uri) As IRequestChannel
            Return New SemContextoCanal(Me, moInterna.CreateChannel(address, via))
        End Function

        Protected Overrides Sub OnOpen(ByVal timeout As TimeSpan)
            moInterna.Open(timeout)
        End Sub

        Protected Overrides Function OnBeginOpen(ByVal timeout As TimeSpan, ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
            Return moInterna.BeginOpen(timeout, callback, state)
        End Function

        Protected Overrides Sub OnEndOpen(ByVal result As IAsyncResult)
            moInterna.EndOpen(result)
        End Sub
    End Class

    Private Class SemContextoCanal
        Inherits ChannelBase
        Implements IRequestChannel

        Private ReadOnly moInterno As IRequestChannel

        Public Sub New(ByVal oFabrica As ChannelManagerBase, ByVal oInterno As IRequestChannel)
            MyBase.New(oFabrica)
            moInterno = oInterno
        End Sub

        Public ReadOnly Property RemoteAddress As EndpointAddress Implements IRequestChannel.RemoteAddress
            Get
                Return moInterno.RemoteAddress
            End Get
        End Property

        Public ReadOnly Property Via As Uri Implements IRequestChannel.Via
            Get
                Return moInterno.Via
            End Get
        End Property

        Public Function Request(ByVal message As Message) As Message Implements IRequestChannel.Request
            Return Request(message, DefaultSendTimeout)
        End Function

        Public Function Request(ByVal message As Message, ByVal timeout As TimeSpan) As Message Implements IRequestChannel.Request
            Dim oContexto As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current
            System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            Try
                Return moInterno.Request(message, timeout)
            Finally
                System.Threading.SynchronizationContext.SetSynchronizationContext(oContexto)
            End Try
        End Function

        Public Function BeginRequest(ByVal message As Message, ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult Implements IRequestChannel.BeginRequest
            Return moInterno.BeginRequest(message, callback, state)
        End Function

        Public Function BeginRequest(ByVal message As Message, ByVal timeout As TimeSpan, ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult Implements IRequestChannel.BeginRequest
            Return moInterno.BeginRequest(message, timeout, callback, state)
        End Function

        Public Function EndRequest(ByVal result As IAsyncResult) As Message Implements IRequestChannel.EndRequest
            Return moInterno.EndRequest(result)
        End Function

        Protected Overrides Sub OnAbort()
            moInterno.Abort()
        End Sub

        Protected Overrides Sub OnClose(ByVal timeout As TimeSpan)
            moInterno.Close(timeout)
        End Sub

        Protected Overrides Function OnBeginClose(ByVal timeout As TimeSpan, ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
            Return moInterno.BeginClose(timeout, callback, state)
        End Function

        Protected Overrides Sub OnEndClose(ByVal result As IAsyncResult)
            moInterno.EndClose(result)
        End Sub

        Protected Overrides Sub OnOpen(ByVal timeout As TimeSpan)
            moInterno.Open(timeout)
        End Sub

        Protected Overrides Function OnBeginOpen(ByVal timeout As TimeSpan, ByVal callback As AsyncCallback, ByVal state As Object) As IAsyncResult
            Return moInterno.BeginOpen(timeout, callback, state)
        End Function

        Protected Overrides Sub OnEndOpen(ByVal result As IAsyncResult)
            moInterno.EndOpen(result)
        End Sub
    End Class

    ''' <summary>Hands the signed-in user's session to a service client (HTTP header CafUsuario).</summary>
    Public Shared Sub gSubSetaDadosSessao(ByRef oWebService As Object)
        Dim oEndpoint As ServiceEndpoint = oWebService.Endpoint
        If oEndpoint.Behaviors.Find(Of DadosSessaoBehavior)() Is Nothing Then
            oEndpoint.Behaviors.Add(New DadosSessaoBehavior())
        End If
    End Sub

    Private Class DadosSessaoBehavior
        Implements IEndpointBehavior, IClientMessageInspector

        Public Sub AddBindingParameters(ByVal endpoint As ServiceEndpoint, ByVal bindingParameters As BindingParameterCollection) Implements IEndpointBehavior.AddBindingParameters
        End Sub

        Public Sub ApplyClientBehavior(ByVal endpoint As ServiceEndpoint, ByVal clientRuntime As ClientRuntime) Implements IEndpointBehavior.ApplyClientBehavior
            clientRuntime.MessageInspectors.Add(Me)
        End Sub

        Public Sub ApplyDispatchBehavior(ByVal endpoint As ServiceEndpoint, ByVal endpointDispatcher As EndpointDispatcher) Implements IEndpointBehavior.ApplyDispatchBehavior
        End Sub

        Public Sub Validate(ByVal endpoint As ServiceEndpoint) Implements IEndpointBehavior.Validate
        End Sub

        Public Function BeforeSendRequest(ByRef request As Message, ByVal channel As IClientChannel) As Object Implements IClientMessageInspector.BeforeSendRequest
            Dim oHttp As HttpRequestMessageProperty
            If request.Properties.ContainsKey(HttpRequestMessageProperty.Name) Then
                oHttp = request.Properties(HttpRequestMessageProperty.Name)
            Else
                oHttp = New HttpRequestMessageProperty()
                request.Properties.Add(HttpRequestMessageProperty.Name, oHttp)
            End If
            oHttp.Headers("CafUsuario") = Usuario()
            Return Nothing
        End Function

        Public Sub AfterReceiveReply(ByRef reply As Message, ByVal correlationState As Object) Implements IClientMessageInspector.AfterReceiveReply
        End Sub
    End Class

    ''' <summary>The signed-in user (setting Usuario).</summary>
    Public Shared Function Usuario() As String
        Return If(ConfigurationManager.AppSettings("Usuario"), "")
    End Function

    Public Shared Function GetStringConexao() As String
        Return ConfigurationManager.AppSettings("StringConexao")
    End Function

    ''' <summary>The temporary folder, ending with a separator.</summary>
    Public Shared Function PastaTemp() As String
        Dim sPasta As String = Path.Combine(Path.GetTempPath(), "TELLEREN") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(sPasta)
        Return sPasta
    End Function

    ''' <summary>Writes a Base64 file to sCaminho and opens it with the system's viewer.</summary>
    Public Shared Sub AbrirArquivo(ByVal sBase64 As String, ByVal sNome As String, ByVal sCaminho As String)
        File.WriteAllBytes(sCaminho, Convert.FromBase64String(sBase64))
        Console.WriteLine("Arquivo " & sNome & " gravado em " & sCaminho)
        Try
            Process.Start(sCaminho)
        Catch ex As Exception
            Throw New Exception("Não foi possível abrir o arquivo " & sCaminho, ex)
        End Try
    End Sub

    Public Shared Function ConvertFileToBase64(ByVal fileName As String) As String
        Return Convert.ToBase64String(File.ReadAllBytes(fileName))
    End Function

    Public Shared Function ConvertFileFromBase64(ByVal codigoBinario As String, ByVal nomeArquivo As String) As Boolean
        File.WriteAllBytes(nomeArquivo, Convert.FromBase64String(codigoBinario))
        Return True
    End Function

    ''' <summary>Presentation code of a numbered record: year/sequence (2026/000012).</summary>
    Public Shared Function FormataCod(ByVal ano As Object, ByVal seq As Object) As String
        Return Format(Val(ano), "0000") & "/" & Format(Val(seq), "000000")
    End Function

    ''' <summary>False when the text holds characters the services do not accept (control characters, quotes, angle brackets).</summary>
    Public Shared Function ValidaTexto(ByVal sTexto As String) As Boolean
        If sTexto Is Nothing Then Return True
        For Each c As Char In sTexto
            If Char.IsControl(c) OrElse "'""<>|\".IndexOf(c) >= 0 Then Return False
        Next
        Return True
    End Function

    Public Shared Function TiraMascaraCPF(ByVal CpfComMascara As String) As Long
        Dim sDigitos As String = New String(("" & CpfComMascara).Where(Function(c) Char.IsDigit(c)).ToArray())
        If sDigitos = "" Then Return 0
        Return CLng(sDigitos)
    End Function

    Public Shared Function ValidaCPF(ByVal CPF As Object) As Boolean
        Dim s As String = Format(TiraMascaraCPF("" & CPF), "00000000000")
        If s.Length <> 11 OrElse s.Distinct().Count() = 1 Then Return False
        For iDig As Integer = 9 To 10
            Dim soma As Integer = 0
            For i As Integer = 0 To iDig - 1
                soma += (AscW(s(i)) - 48) * (iDig + 1 - i)
            Next
            Dim resto As Integer = (soma * 10) Mod 11
            If resto = 10 Then resto = 0
            If resto <> AscW(s(iDig)) - 48 Then Return False
        Next
        Return True
    End Function

    Public Shared Function EmailAddressCheck(ByVal sEmail As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch("" & sEmail, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    ''' <summary>A time kept as HHMMSS shown as HH:MM:SS (HH:MM when bNoSeconds).</summary>
    Public Shared Function ForHora(ByVal sHora As Object, Optional ByVal bNoSeconds As Boolean = False) As String
        Dim s As String = Replace("" & sHora, ":", "")
        If bNoSeconds Then
            s = Format(Val(s), "0000")
            Return s.Substring(0, 2) & ":" & s.Substring(2, 2)
        End If
        s = Format(Val(s), "000000")
        Return s.Substring(0, 2) & ":" & s.Substring(2, 2) & ":" & s.Substring(4, 2)
    End Function

#Region "Relatórios"
    Public Shared Sub SetaCaminhoRel(ByRef objRel As ReportDocument, ByVal sArquivoRPT As String)
        objRel.Load(sArquivoRPT)
    End Sub

    Public Shared Sub SetaFormulaRel(ByRef objRel As ReportDocument, ByVal sFormula As String, ByVal sValor As String)
        objRel.DataDefinition.FormulaFields(sFormula).Text = "'" & Replace("" & sValor, "'", "''") & "'"
    End Sub

    Public Shared Sub SetaFormulaSubRel(ByRef objRel As ReportDocument, ByVal sSubReport As String, ByVal sFormula As String, ByVal sValor As String)
        Dim oSub As ReportDocument = objRel.OpenSubreport(sSubReport)
        SetaFormulaRel(oSub, sFormula, sValor)
    End Sub

    Public Shared Sub SetaDataSourceRel(ByRef objRel As ReportDocument, ByVal sTabela As String, ByVal objDataSource As Object)
        objRel.Database.Tables(sTabela).SetDataSource(objDataSource)
    End Sub

    Public Shared Sub SetaDataSourceSubRel(ByRef objRel As ReportDocument, ByVal sSubReport As String, ByVal sTabela As String, ByVal objDataSource As Object)
        Dim oSub As ReportDocument = objRel.OpenSubreport(sSubReport)
        SetaDataSourceRel(oSub, sTabela, objDataSource)
    End Sub

    ''' <summary>Reads the report's data from an XML file (with its schema when given) into the report.</summary>
    Public Shared Sub SetaDataSourceXMLRel(ByRef objRel As ReportDocument, ByVal sArquivoXML As String, Optional ByVal sXSD As StringReader = Nothing)
        Using oXml As New FileStream(sArquivoXML, FileMode.Open, FileAccess.Read)
            objRel.SetDataSource(LeDataSet(oXml, sXSD))
        End Using
    End Sub

    Public Shared Sub SetaDataSourceXMLRel(ByRef objRel As ReportDocument, ByVal objMemory As MemoryStream, Optional ByVal sXSD As StringReader = Nothing)
        objMemory.Position = 0
        objRel.SetDataSource(LeDataSet(objMemory, sXSD))
    End Sub

    Private Shared Function LeDataSet(ByVal oXml As Stream, ByVal sXSD As StringReader) As DataSet
        Dim ds As New DataSet()
        If sXSD IsNot Nothing Then
            ds.ReadXmlSchema(sXSD)
            ds.ReadXml(oXml, XmlReadMode.IgnoreSchema)
        Else
            ds.ReadXml(oXml)
        End If
        Return ds
    End Function
#End Region

End Class
