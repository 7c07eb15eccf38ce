' Sends each operation to a remote WCF service through the channel that ClientBase provides. Each
' public method packs its arguments into a request message object and calls the matching contract
' member through a cast of Me to the contract interface. That member passes the message to
' MyBase.Channel, which sends it and returns a response message. The public method then unpacks
' the response's return value. The constructors only decide where the binding and address come
' from, and ClientBase creates and opens the channel on the first operation call. A communication
' failure can leave the channel Faulted, after which the instance has to be aborted and replaced
' rather than reused.
Namespace ConclusaoFiscalizacaoWS
    
    ''' <summary>
    ''' Implements the contract interface through members with prefixed names that IntelliSense
    ''' hides, so callers normally use the public overloads that take and return entity objects
    ''' directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ConclusaoFiscalizacaoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl)
        Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl
        
        ''' <summary>
        ''' Uses the single endpoint configured for this contract in the application configuration.
        ''' ClientBase throws InvalidOperationException when the configuration has none or more than
        ''' one such endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint whose name attribute equals endpointConfigurationName,
        ''' and takes both binding and address from it.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding of the named configured endpoint but replaces its address with
        ''' remoteAddress, which has to parse as an absolute URI, for example the same service at
        ''' another host.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes an EndpointAddress that is already built, so its
        ''' identity or headers come along with it.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no endpoint configuration: binding and address are both supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Contract member: hands the prepared request message to the channel unchanged. The public
        ''' altera overload reaches it only through the interface cast, because this member's own
        ''' name differs from altera.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_altera(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.alteraRequest) As TELLEREN.ConclusaoFiscalizacaoWS.alteraResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Packs arg0 into a new request message, sends it, and returns the entity carried in the
        ''' response. A Nothing arg0 is still sent as is, and the service decides how to answer it.
        ''' </summary>
        Public Function altera(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.alteraRequest = New TELLEREN.ConclusaoFiscalizacaoWS.alteraRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.alteraResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).altera(inValue)
            ' Return is a VB keyword, so the response member has to be bracketed to be read.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_consultaSimples(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesRequest) As TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Same pack, send and unpack sequence as altera, against the consultaSimples operation.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesRequest = New TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_consulta(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.consultaRequest) As TELLEREN.ConclusaoFiscalizacaoWS.consultaResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Calls the consulta operation with the same one-entity request and response shape as
        ''' altera and consultaSimples.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.consultaRequest = New TELLEREN.ConclusaoFiscalizacaoWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.consultaResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_excluiLista(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.excluiListaRequest) As TELLEREN.ConclusaoFiscalizacaoWS.excluiListaResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole array in one request message. The response is received but nothing is
        ''' passed back, so the caller learns of success only from the absence of an exception.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED)
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.excluiListaRequest = New TELLEREN.ConclusaoFiscalizacaoWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.excluiListaResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_exclui(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.excluiRequest) As TELLEREN.ConclusaoFiscalizacaoWS.excluiResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Single-entity form of the same no-result call. An error returned by the service still
        ''' surfaces here, because the call waits for the response message.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED)
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.excluiRequest = New TELLEREN.ConclusaoFiscalizacaoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.excluiResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_inclui(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.incluiRequest) As TELLEREN.ConclusaoFiscalizacaoWS.incluiResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Returns the entity from the response, which is the service's copy and not the arg0
        ''' instance passed in.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.incluiRequest = New TELLEREN.ConclusaoFiscalizacaoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.incluiResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other contract members, this one keeps the plain name lista and is told apart
        ''' from the public lista only by parameter types. Its response type also has no 1 suffix.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.listaRequest) As TELLEREN.ConclusaoFiscalizacaoWS.listaResponse Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' The only operation with two arguments. Both go into the same request message, and an
        ''' array of entities is returned from the response.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED, ByVal arg1 As TELLEREN.ConclusaoFiscalizacaoWS.propriedadesLista) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED()
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.listaRequest = New TELLEREN.ConclusaoFiscalizacaoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.listaResponse = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_conta(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.contaRequest) As TELLEREN.ConclusaoFiscalizacaoWS.contaResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.conta
            Return MyBase.Channel.conta(request)
        End Function
        
        ''' <summary>
        ''' Returns the service's Long result directly instead of an entity. Because Long is 64-bit,
        ''' counts above the Integer range arrive unchanged.
        ''' </summary>
        Public Function conta(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As Long
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.contaRequest = New TELLEREN.ConclusaoFiscalizacaoWS.contaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.contaResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).conta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_salva(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.salvaRequest) As TELLEREN.ConclusaoFiscalizacaoWS.salvaResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.salva
            Return MyBase.Channel.salva(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 and returns the entity from the response, following the same steps as inclui
        ''' and altera.
        ''' </summary>
        Public Function salva(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.salvaRequest = New TELLEREN.ConclusaoFiscalizacaoWS.salvaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.salvaResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).salva(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ConclusaoFiscalizacaoWS_ConclusaoFiscalizacaoRNImpl_consultaPorNroIntFiscalizacao(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoRequest) As TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoResponse1 Implements TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl.consultaPorNroIntFiscalizacao
            Return MyBase.Channel.consultaPorNroIntFiscalizacao(request)
        End Function
        
        ''' <summary>
        ''' Same pack, send and unpack steps as the other single-entity methods; only the request
        ''' type and the operation called differ.
        ''' </summary>
        Public Function consultaPorNroIntFiscalizacao(ByVal arg0 As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED) As TELLEREN.ConclusaoFiscalizacaoWS.conclusaoFiscalizacaoED
            Dim inValue As TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoRequest = New TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoResponse1 = CType(Me,TELLEREN.ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl).consultaPorNroIntFiscalizacao(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
