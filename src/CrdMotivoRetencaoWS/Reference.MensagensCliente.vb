' Defines the wrapped request and reply message classes for six service operations, plus a client
' proxy that sends them over a WCF channel. Each plain-argument method on the client packs its
' arguments into a request object and calls the matching interface member through a cast of Me.
' That member forwards the request to ClientBase's Channel, which serializes it and waits for the
' reply. The reply's single body member, [return], is unpacked and handed back; the excluiLista
' and exclui replies carry no body, so those methods return nothing. No state is kept between
' calls beyond what ClientBase holds for its channel.
Namespace CrdMotivoRetencaoWS
    
    ''' <summary>
    ''' In a wrapped message contract the body parts are written inside one element named by
    ''' WrapperName, so this call's SOAP body is an alteraQuantidade element holding an arg0 child.
    ''' Changing WrapperName or WrapperNamespace changes the XML the service receives.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQuantidade", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraQuantidadeRequest
        
        ''' <summary>
        ''' Order 0 places this part first inside the wrapper. The Unqualified form writes the arg0
        ''' element without a namespace of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        ''' <summary>
        ''' Here arg0 stays Nothing until assigned; the client's alteraQuantidade always assigns it
        ''' from its argument before sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element name comes from WrapperName, not from the class name, so the trailing 1
    ''' in the type name has no effect on the XML that is read.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQuantidadeResponse", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class alteraQuantidadeResponse1
        
        ''' <summary>
        ''' The brackets are needed because Return is a Visual Basic keyword; the element read from
        ''' the reply is still named return.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiListaRequest
        
        ''' <summary>
        ''' With XmlElementAttribute on an array, each item is written as a repeated arg0 sibling
        ''' directly inside the excluiLista wrapper, with no enclosing array element. An empty array
        ''' or Nothing puts no arg0 element in the body at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public arg0() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' This reply contract has no body members, so the excluiListaResponse wrapper carries no data
    ''' and only the arrival of the reply matters to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Same layout as alteraQuantidadeRequest, a single arg0 object, under the exclui wrapper
    ''' element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' An empty reply like excluiListaResponse1, so exclui gives its caller nothing back beyond
    ''' normal completion.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Read the same way as alteraQuantidadeResponse1: one return element holding a single object.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiResponse1
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' The only request here with two body parts; the lista wrapper holds arg0 followed by arg1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        ''' <summary>
        ''' Order 1 places arg1 after arg0 inside the wrapper. Passing the two values in the wrong
        ''' order to the constructor cannot compile, because their types differ.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As TELLEREN.CrdMotivoRetencaoWS.propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED, ByVal arg1 As TELLEREN.CrdMotivoRetencaoWS.propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' The explicit name keeps the element called return. Because XmlElementAttribute sits on
        ''' an array, the reply holds one return element per item directly inside listaResponse,
        ''' with no enclosing list element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' A single-object request whose reply, unlike alteraQuantidade's, is an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaGddMotivosRetencao", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaGddMotivosRetencaoRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="listaGddMotivosRetencaoResponse", WrapperNamespace:="http://crdmotivoretencao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class listaGddMotivosRetencaoResponse
        
        ''' <summary>
        ''' Read the same way as listaResponse: repeated return elements become the items of
        ''' [return] in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' The proxy is both a ClientBase over the contract interface and an implementation of that
    ''' interface. Each operation therefore has one message-level member that forwards to the
    ''' channel and one plain-argument member built on top of it. As with any ClientBase, an
    ''' instance owns one channel, which the holder closes or aborts when done.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class CrdMotivoRetencaoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl)
        Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract in the application configuration.
        ''' ClientBase throws if there is no matching endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the named endpoint from configuration and replaces only its address with
        ''' remoteAddress, keeping that endpoint's binding and behaviors.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the channel entirely from code, without reading any endpoint configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from normal IntelliSense listings. It implements the interface's alteraQuantidade
        ''' under another name so that the public alteraQuantidade can take plain arguments. Error
        ''' replies from the service and transport failures surface from Channel as exceptions.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CrdMotivoRetencaoWS_CrdMotivoRetencaoRNImpl_alteraQuantidade(ByVal request As TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeRequest) As TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeResponse1 Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl.alteraQuantidade
            Return MyBase.Channel.alteraQuantidade(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in a request, calls the message-level member, and returns the reply's
        ''' [return]. Example: alteraQuantidade(x) sends an alteraQuantidade wrapper holding x as
        ''' arg0 and returns the object read from the reply's return element.
        ''' </summary>
        Public Function alteraQuantidade(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED) As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
            Dim inValue As TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeRequest = New TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeRequest()
            inValue.arg0 = arg0
            ' Calling through the interface reaches the member implemented under the prefixed
            ' name. On the class itself, the name alteraQuantidade refers only to this
            ' plain-argument method, which does not accept a request object.
            Dim retVal As TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeResponse1 = CType(Me,TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl).alteraQuantidade(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CrdMotivoRetencaoWS_CrdMotivoRetencaoRNImpl_excluiLista(ByVal request As TELLEREN.CrdMotivoRetencaoWS.excluiListaRequest) As TELLEREN.CrdMotivoRetencaoWS.excluiListaResponse1 Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole array in a single excluiLista message. The reply has no body, so the
        ''' call either completes with nothing returned or throws.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            Dim inValue As TELLEREN.CrdMotivoRetencaoWS.excluiListaRequest = New TELLEREN.CrdMotivoRetencaoWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CrdMotivoRetencaoWS.excluiListaResponse1 = CType(Me,TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CrdMotivoRetencaoWS_CrdMotivoRetencaoRNImpl_exclui(ByVal request As TELLEREN.CrdMotivoRetencaoWS.excluiRequest) As TELLEREN.CrdMotivoRetencaoWS.excluiResponse1 Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Builds an excluiRequest around the one object; like excluiLista, it yields no value.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED)
            Dim inValue As TELLEREN.CrdMotivoRetencaoWS.excluiRequest = New TELLEREN.CrdMotivoRetencaoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CrdMotivoRetencaoWS.excluiResponse1 = CType(Me,TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CrdMotivoRetencaoWS_CrdMotivoRetencaoRNImpl_inclui(ByVal request As TELLEREN.CrdMotivoRetencaoWS.incluiRequest) As TELLEREN.CrdMotivoRetencaoWS.incluiResponse1 Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Same path as alteraQuantidade, for the inclui operation: the reply's single [return]
        ''' object is the result.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED) As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED
            Dim inValue As TELLEREN.CrdMotivoRetencaoWS.incluiRequest = New TELLEREN.CrdMotivoRetencaoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CrdMotivoRetencaoWS.incluiResponse1 = CType(Me,TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this message-level member keeps the public name lista. It
        ''' and the plain-argument lista below are overloads told apart by their parameter types,
        ''' and marking it Advanced only hides it from IntelliSense.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As TELLEREN.CrdMotivoRetencaoWS.listaRequest) As TELLEREN.CrdMotivoRetencaoWS.listaResponse Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Packs both arguments into one listaRequest, arg0 then arg1 in the contract's order, and
        ''' returns the array read from the listaResponse wrapper.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED, ByVal arg1 As TELLEREN.CrdMotivoRetencaoWS.propriedadesLista) As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED()
            Dim inValue As TELLEREN.CrdMotivoRetencaoWS.listaRequest = New TELLEREN.CrdMotivoRetencaoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.CrdMotivoRetencaoWS.listaResponse = CType(Me,TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CrdMotivoRetencaoWS_CrdMotivoRetencaoRNImpl_listaGddMotivosRetencao(ByVal request As TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoRequest) As TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoResponse Implements TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl.listaGddMotivosRetencao
            Return MyBase.Channel.listaGddMotivosRetencao(request)
        End Function
        
        ''' <summary>
        ''' Takes one object and returns an array. The object is sent in a listaGddMotivosRetencao
        ''' wrapper, and the result is read from the repeated return elements of the reply.
        ''' </summary>
        Public Function listaGddMotivosRetencao(ByVal arg0 As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED) As TELLEREN.CrdMotivoRetencaoWS.crdMotivoRetencaoED()
            Dim inValue As TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoRequest = New TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoResponse = CType(Me,TELLEREN.CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl).listaGddMotivosRetencao(inValue)
            Return retVal.[return]
        End Function
    End Class
    
End Namespace
