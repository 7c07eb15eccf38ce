' Defines SOAP message contracts and a client for a remote service's operations, plus an
' XML-serializable data class in a second namespace. Each plain client method such as consulta or
' inclui builds a request wrapper and fills its body members. It then calls itself through the
' service interface, which forwards the request to the ClientBase channel, and finally unwraps the
' reply's return member. The wrapper names, namespaces and member orders on the message classes
' fix the shape of the SOAP body, so changing them changes what goes over the wire.
' municipioCompartilhadoED pairs its optional value fields with Specified flags and raises
' PropertyChanged from every setter.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MotivoCancelamentoFiscalizacaoWS
    
    ''' <summary>
    ''' Reply for the consultaSimples operation. Because IsWrapped is true, the body is one element
    ''' named consultaSimplesResponse in the service namespace, and the members below are its
    ''' children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1
        
        ''' <summary>
        ''' Brackets let the VB keyword return serve as the field name. Unqualified form writes the
        ''' child element without a namespace prefix, and Order 0 puts it first inside the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        ''' <summary>
        ''' Leaves the result Nothing, so the message can be created empty and its member filled in
        ''' afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me.[return] tells the field apart from the constructor parameter of the same name; the
        ''' value is stored as given.
        ''' </summary>
        Public Sub New(ByVal [return] As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the consulta operation, sent inside a wrapper element named consulta. The
    ''' client's consulta method builds it and fills arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest
        
        ''' <summary>
        ''' The single input argument, written as an unqualified arg0 child element at position 0 of
        ''' the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for consulta, whose one member is read back by the client's consulta method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for excluiLista. Unlike excluiRequest, it carries a whole array of records in a
    ''' single call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        ''' <summary>
        ''' An array with an element name and no array wrapper attribute is written as repeated arg0
        ''' elements directly inside the excluiLista wrapper. An empty array or Nothing therefore
        ''' writes no arg0 elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0() As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no body members, so the excluiListaResponse wrapper is expected empty and the operation
    ''' gives the caller no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for exclui, carrying one record in arg0 inside a wrapper named exclui.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' An empty reply wrapper: exclui returns no data, only completion or a fault.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for inclui. The record to send goes in arg0 inside a wrapper named inclui.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for inclui. Its return member is the record the service sends back, which the client's
    ''' inclui method hands to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for lista, which has two body members, arg0 and arg1, kept in the order set by their
    ''' Order values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        ''' <summary>
        ''' Order 1 writes arg1 after arg0 inside the lista wrapper; swapping the Order values would
        ''' swap the elements on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED, ByVal arg1 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for lista, carrying a list of records rather than a single one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Each array item is read from a repeated return element directly under listaResponse. The
        ''' explicit name "return" keeps the XML name the same as the bracketed field name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Client proxy. ClientBase supplies the channel, and the class also implements the service
    ''' interface itself. Each interface member forwards the message object to Channel, and each
    ''' convenience method wraps and unwraps arguments around that member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class MotivoCancelamentoFiscalizacaoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl)
        Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl
        
        ''' <summary>
        ''' Takes the endpoint for the contract from the application configuration, so it only works
        ''' if a matching endpoint is configured there.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named endpoint element from configuration, which is needed when more than one
        ''' endpoint exists for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the binding and settings of the named endpoint but sends to the given address
        ''' string instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file, because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Interface member for altera. EditorBrowsable Advanced hides this long name from
        ''' IntelliSense, leaving the plain altera as the visible entry point.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MotivoCancelamentoFiscalizacaoWS_MotivoCancelamentoFiscalizacaoRNImpl_altera(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.alteraRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.alteraResponse1 Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.altera
            ' Channel opens on first use if needed; faults and communication errors come back to
            ' the caller as exceptions.
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in an alteraRequest and sends it. As a Sub it gives the caller no result, but
        ''' it still blocks until the reply or a fault arrives.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.alteraRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.alteraRequest()
            inValue.arg0 = arg0
            ' The cast is needed because the interface member is implemented under a different
            ' name; calling through the interface reaches the function above, which forwards to
            ' the channel.
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.alteraResponse1 = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).altera(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface member for consultaSimples, hidden from IntelliSense in the same way as the
        ''' others.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MotivoCancelamentoFiscalizacaoWS_MotivoCancelamentoFiscalizacaoRNImpl_consultaSimples(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaSimplesRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaSimplesResponse1 Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Sends one record in arg0 and returns the single record from the reply's return member.
        ''' That result is Nothing if the reply carries no return element.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaSimplesRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaSimplesResponse1 = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface member for consulta; it passes the request message through to the channel
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MotivoCancelamentoFiscalizacaoWS_MotivoCancelamentoFiscalizacaoRNImpl_consulta(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaResponse1 Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Same pattern as consultaSimples, but with its own request and reply types, so the body
        ''' wrappers are named consulta and consultaResponse.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.consultaResponse1 = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface member for excluiLista; the reply it returns has no members.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MotivoCancelamentoFiscalizacaoWS_MotivoCancelamentoFiscalizacaoRNImpl_excluiLista(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiListaRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiListaResponse1 Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole array in one request, and each element becomes one arg0 element in the
        ''' body. The call blocks until the service replies, even though no data comes back.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiListaRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiListaResponse1 = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).excluiLista(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface member for exclui, forwarding the request message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MotivoCancelamentoFiscalizacaoWS_MotivoCancelamentoFiscalizacaoRNImpl_exclui(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiResponse1 Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Wraps a single record for exclui. Compare excluiLista, which takes an array.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED)
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.excluiResponse1 = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).exclui(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface member for inclui, forwarding the request message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MotivoCancelamentoFiscalizacaoWS_MotivoCancelamentoFiscalizacaoRNImpl_inclui(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.incluiRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.incluiResponse1 Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Sends the record and returns the record from the reply, not the argument passed in, so
        ''' callers should use the returned object.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.incluiRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.incluiResponse1 = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this interface member keeps the plain name lista. It
        ''' overloads the convenience lista below, and VB chooses between them by parameter types: a
        ''' listaRequest argument selects this one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As TELLEREN.MotivoCancelamentoFiscalizacaoWS.listaRequest) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.listaResponse Implements TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Fills arg0 and arg1 in that order to match their Order values, and returns the array
        ''' read from the reply's repeated return elements.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED, ByVal arg1 As TELLEREN.MotivoCancelamentoFiscalizacaoWS.propriedadesLista) As TELLEREN.MotivoCancelamentoFiscalizacaoWS.motivoCancelamentoFiscalizacaoED()
            Dim inValue As TELLEREN.MotivoCancelamentoFiscalizacaoWS.listaRequest = New TELLEREN.MotivoCancelamentoFiscalizacaoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Casting to the interface selects the single-parameter lista above, which goes to the
            ' channel; without the cast, overload resolution still chooses by argument types.
            Dim retVal As TELLEREN.MotivoCancelamentoFiscalizacaoWS.listaResponse = CType(Me,TELLEREN.MotivoCancelamentoFiscalizacaoWS.MotivoCancelamentoFiscalizacaoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class
    
End Namespace

Namespace MunicipioCompartilhadoWS
    
    ''' <summary>
    ''' Data class for the shared municipality service. It is serializable, its XmlType namespace
    ''' places its elements in that service's schema, and it implements INotifyPropertyChanged so
    ''' bound views see changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/")>  _
    Public Class municipioCompartilhadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type fields such as this Short cannot be Nothing, so each one is paired with a
        ''' Specified flag that decides whether it is written at all.
        ''' </summary>
        Private anoMunicCompartilhadoField As Short
        
        ''' <summary>
        ''' XmlSerializer writes anoMunicCompartilhado only when this flag is True, and sets it to
        ''' True when the element is read. Setting the value does not set the flag, so callers must
        ''' set both.
        ''' </summary>
        Private anoMunicCompartilhadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' If codMunicKgid32 is set to 5 but codMunicKgid32FieldSpecified stays False, no
        ''' codMunicKgid32 element is written and the service receives no value for it.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        Private codMunicKgid32FieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-type members have no Specified flag; leaving them Nothing omits their
        ''' elements.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private municipioEDField As municipioED
        
        Private nroIntMunicipioCompartField As Integer
        
        Private nroIntMunicipioCompartFieldSpecified As Boolean
        
        ''' <summary>
        ''' Another optional Integer, serialized only when seqAtuFieldSpecified is True.
        ''' </summary>
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 to 5 fixes the element sequence in the XML. A new property needs an Order value
        ''' that fits this sequence, or the output will no longer match the expected schema order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property anoMunicCompartilhado() As Short
            Get
                Return Me.anoMunicCompartilhadoField
            End Get
            Set
                Me.anoMunicCompartilhadoField = value
                Me.RaisePropertyChanged("anoMunicCompartilhado")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; it only controls whether
        ''' anoMunicCompartilhado is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property anoMunicCompartilhadoSpecified() As Boolean
            Get
                Return Me.anoMunicCompartilhadoFieldSpecified
            End Get
            Set
                Me.anoMunicCompartilhadoFieldSpecified = value
                Me.RaisePropertyChanged("anoMunicCompartilhadoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1, written after anoMunicCompartilhado and only when codMunicKgid32Specified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                Me.codMunicKgid32Field = value
                Me.RaisePropertyChanged("codMunicKgid32")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunicKgid32Specified() As Boolean
            Get
                Return Me.codMunicKgid32FieldSpecified
            End Get
            Set
                Me.codMunicKgid32FieldSpecified = value
                Me.RaisePropertyChanged("codMunicKgid32Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the nested session record; being a reference type, it is written whenever it is
        ''' not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Nested municipality record at position 3. It has no Specified flag, so it is written
        ''' whenever it is not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property municipioED() As municipioED
            Get
                Return Me.municipioEDField
            End Get
            Set
                Me.municipioEDField = value
                Me.RaisePropertyChanged("municipioED")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4, written only when nroIntMunicipioCompartSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntMunicipioCompart() As Integer
            Get
                Return Me.nroIntMunicipioCompartField
            End Get
            Set
                Me.nroIntMunicipioCompartField = value
                Me.RaisePropertyChanged("nroIntMunicipioCompart")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other flags, raising PropertyChanged here lets bound views follow whether the
        ''' value will be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMunicipioCompartSpecified() As Boolean
            Get
                Return Me.nroIntMunicipioCompartFieldSpecified
            End Get
            Set
                Me.nroIntMunicipioCompartFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMunicipioCompartSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element, at Order 5, written only when seqAtuSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqAtuSpecified() As Boolean
            Get
                Return Me.seqAtuFieldSpecified
            End Get
            Set
                Me.seqAtuFieldSpecified = value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every setter in this class, including the Specified flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event even when the new value equals the old one. If no handler is attached,
        ''' RaiseEvent does nothing. Being Protected, it can also be called from subclasses.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Creates a new event args object on each call, carrying the property name exactly as
            ' the setter passed it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
