' Calls the shared-municipality web service operations over WCF and defines the wrapped request
' and response messages for its list operation. Each public convenience method on the client packs
' its arguments into a request object, sends it through the service contract interface, and
' unwraps the response's return member. The interface members forward to the channel that
' ClientBase builds from the chosen constructor's endpoint settings. The same client instance and
' its channel serve every call, so callers do not need to call the methods in any particular
' order.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MunicipioCompartilhadoWS
    
    ''' <summary>
    ''' Request message for the list operation. Because IsWrapped is True, arg0 and arg1 are written
    ''' as children of a single wrapper element named lista rather than as separate body parts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaRequest
        
        ''' <summary>
        ''' Order 0 puts this element first inside the wrapper. Unqualified form writes the element
        ''' name without a namespace prefix.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioCompartilhadoED
        
        ''' <summary>
        ''' Order 1 places this element after arg0. Changing either Order value changes the element
        ''' sequence the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipiocompartilhado.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills both body members in one step, so a caller does not have to set the fields one by
        ''' one.
        ''' </summary>
        Public Sub New(ByVal arg0 As municipioCompartilhadoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Response message for the list operation. Its single body member is read from inside a
    ''' wrapper element named listaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Because the XmlElement attribute is applied to an array, each item appears as its own
        ''' sibling element named return, with no enclosing array element. For example, three
        ''' municipalities arrive as three consecutive return elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As municipioCompartilhadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As municipioCompartilhadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Each explicit interface member forwards to MyBase.Channel. Each convenience method calls
    ''' that member through a cast to the interface, because the implementing methods carry
    ''' different public names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class MunicipioCompartilhadoRNImplClient
        
        Inherits System.ServiceModel.ClientBase(Of MunicipioCompartilhadoRNImpl)
        
        Implements MunicipioCompartilhadoRNImpl
        
        ''' <summary>
        ''' Uses the client endpoint for this contract from the application configuration. WCF
        ''' raises an error if no such endpoint exists, or if more than one exists and none is
        ''' named.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviours from the named endpoint configuration, but sends calls
        ''' to remoteAddress instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code from the binding and address, without reading any
        ''' configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this message-level member from ordinary IntelliSense,
        ''' which steers callers to the argument-based overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MunicipioCompartilhadoWS_MunicipioCompartilhadoRNImpl_consultaSimples(ByVal request As consultaSimplesRequest) As consultaSimplesResponse1 Implements MunicipioCompartilhadoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in a request, sends it, and returns only the return member of the response.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As municipioCompartilhadoED) As municipioCompartilhadoED
            Dim inValue As consultaSimplesRequest = New consultaSimplesRequest()
            inValue.arg0 = arg0
            ' The cast routes the call to the member that implements the interface, because that
            ' member's name differs from the one being called here.
            Dim retVal As consultaSimplesResponse1 = CType(Me,MunicipioCompartilhadoRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MunicipioCompartilhadoWS_MunicipioCompartilhadoRNImpl_consulta(ByVal request As consultaRequest) As consultaResponse1 Implements MunicipioCompartilhadoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        Public Function consulta(ByVal arg0 As municipioCompartilhadoED) As municipioCompartilhadoED
            Dim inValue As consultaRequest = New consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As consultaResponse1 = CType(Me,MunicipioCompartilhadoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MunicipioCompartilhadoWS_MunicipioCompartilhadoRNImpl_excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1 Implements MunicipioCompartilhadoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole array in one request. There is no return value, so service faults reach
        ''' the caller only as exceptions thrown by the channel.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As municipioCompartilhadoED)
            Dim inValue As excluiListaRequest = New excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As excluiListaResponse1 = CType(Me,MunicipioCompartilhadoRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MunicipioCompartilhadoWS_MunicipioCompartilhadoRNImpl_exclui(ByVal request As excluiRequest) As excluiResponse1 Implements MunicipioCompartilhadoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        Public Sub exclui(ByVal arg0 As municipioCompartilhadoED)
            Dim inValue As excluiRequest = New excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As excluiResponse1 = CType(Me,MunicipioCompartilhadoRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MunicipioCompartilhadoWS_MunicipioCompartilhadoRNImpl_inclui(ByVal request As incluiRequest) As incluiResponse1 Implements MunicipioCompartilhadoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        Public Function inclui(ByVal arg0 As municipioCompartilhadoED) As municipioCompartilhadoED
            Dim inValue As incluiRequest = New incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As incluiResponse1 = CType(Me,MunicipioCompartilhadoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' This member implements the interface under the plain name lista, so it and the next
        ''' method are overloads that differ only in their parameters.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As listaRequest) As listaResponse Implements MunicipioCompartilhadoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Packs both arguments into one wrapped request and returns the array read from the
        ''' response's return elements.
        ''' </summary>
        Public Function lista(ByVal arg0 As municipioCompartilhadoED, ByVal arg1 As propriedadesLista) As municipioCompartilhadoED()
            Dim inValue As listaRequest = New listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As listaResponse = CType(Me,MunicipioCompartilhadoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
