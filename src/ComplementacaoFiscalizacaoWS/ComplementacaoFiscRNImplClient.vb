Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace ComplementacaoFiscalizacaoWS
    
    ''' <summary>
    ''' WCF client proxy for the ComplementacaoFiscRNImpl contract. Each operation appears in two
    ''' forms. One is an interface member that passes a request wrapper to the base class channel
    ''' and returns the response wrapper. The other is a public method that builds that wrapper from
    ''' plain arguments, calls the interface member and unwraps the reply. ClientBase creates and
    ''' opens the channel the first time Channel is used. As with any ClientBase, an instance that
    ''' faults after a communication error cannot be reused and should be aborted rather than
    ''' closed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ComplementacaoFiscRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl)
        Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl
        
        ''' <summary>
        ''' Uses the default endpoint for this contract from the application configuration.
        ''' Construction fails if there is no such endpoint, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint element for this contract in configuration, and the
        ''' binding, address and behaviors all come from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address in the named configuration entry. The binding and
        ''' behaviors still come from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Works like the string overload, but an EndpointAddress can carry identity and address
        ''' headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Binding and address are both given in code, so no endpoint entry is read from
        ''' configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This is an explicit interface implementation. The long name and the Advanced browsable
        ''' state keep it out of normal IntelliSense, so callers use the plain consultaSimples
        ''' below. Every public wrapper method reaches the service only through members like this
        ''' one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ComplementacaoFiscalizacaoWS_ComplementacaoFiscRNImpl_consultaSimples(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesResponse1 Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in a consultaSimplesRequest so callers need not build message types. The
        ''' object is serialized for sending, so the service does not change arg0 itself, and any
        ''' results must be read from the returned object.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED) As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED
            Dim inValue As TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesRequest = New TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            ' The cast sends the call through the interface member above, which is the one that
            ' uses the channel.
            Dim retVal As TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesResponse1 = CType(Me,TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl).consultaSimples(inValue)
            ' The return element of the reply is passed back as received, including Nothing.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface member for excluiLista, which forwards the request wrapper to the channel
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ComplementacaoFiscalizacaoWS_ComplementacaoFiscRNImpl_excluiLista(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaResponse1 Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' No value comes back to the caller. A fault raised by the service still surfaces as an
        ''' exception from this call.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED)
            Dim inValue As TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaRequest = New TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaRequest()
            inValue.arg0 = arg0
            ' The call blocks until the reply message arrives, because the contract defines a
            ' response type for this operation. The reply body is not handed back to the caller.
            Dim retVal As TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaResponse1 = CType(Me,TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl).excluiLista(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface member for exclui, which, like the others, only forwards to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ComplementacaoFiscalizacaoWS_ComplementacaoFiscRNImpl_exclui(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.excluiRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.excluiResponse1 Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' As with excluiLista, nothing is returned and a service fault arrives as an exception.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED)
            Dim inValue As TELLEREN.ComplementacaoFiscalizacaoWS.excluiRequest = New TELLEREN.ComplementacaoFiscalizacaoWS.excluiRequest()
            inValue.arg0 = arg0
            ' As in excluiLista, only the completion of the exchange matters here, and the
            ' response wrapper is not read.
            Dim retVal As TELLEREN.ComplementacaoFiscalizacaoWS.excluiResponse1 = CType(Me,TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl).exclui(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface member that the public inclui below goes through.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ComplementacaoFiscalizacaoWS_ComplementacaoFiscRNImpl_inclui(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.incluiRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.incluiResponse1 Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Sends one record in an incluiRequest and returns the return element of incluiResponse1.
        ''' That value may differ from arg0 and may be Nothing. arg0 is not updated in place because
        ''' it travels serialized.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED) As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED
            Dim inValue As TELLEREN.ComplementacaoFiscalizacaoWS.incluiRequest = New TELLEREN.ComplementacaoFiscalizacaoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ComplementacaoFiscalizacaoWS.incluiResponse1 = CType(Me,TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface member for incluiCoordenador, using the same forwarding pattern as inclui.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ComplementacaoFiscalizacaoWS_ComplementacaoFiscRNImpl_incluiCoordenador(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorResponse1 Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl.incluiCoordenador
            Return MyBase.Channel.incluiCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Same request and response shape as inclui, but it issues the incluiCoordenador
        ''' operation, so any difference in outcome is decided by the service. The result is the
        ''' reply's return element as received.
        ''' </summary>
        Public Function incluiCoordenador(ByVal arg0 As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED) As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED
            Dim inValue As TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorRequest = New TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorResponse1 = CType(Me,TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl).incluiCoordenador(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' This interface member is named plain lista rather than taking the long prefixed form, so
        ''' it overloads the two-argument lista below. Passing a single listaRequest selects this
        ''' one, and passing arg0 and arg1 selects the wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.listaRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.listaResponse Implements TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' arg0 and arg1 go into the request unchanged, and the array in the reply is returned as
        ''' received.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED, ByVal arg1 As TELLEREN.ComplementacaoFiscalizacaoWS.propriedadesLista) As TELLEREN.ComplementacaoFiscalizacaoWS.complementacaoFiscED()
            Dim inValue As TELLEREN.ComplementacaoFiscalizacaoWS.listaRequest = New TELLEREN.ComplementacaoFiscalizacaoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Going through the interface reaches the channel-forwarding lista overload. Its reply
            ' type is listaResponse, not a Response1 type like the other operations, and it
            ' carries the array that is returned.
            Dim retVal As TELLEREN.ComplementacaoFiscalizacaoWS.listaResponse = CType(Me,TELLEREN.ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class
    
End Namespace
