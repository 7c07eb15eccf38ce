' Client-side SOAP messaging for a remote service with six operations (alteraQuantidade,
' excluiLista, exclui, inclui, lista and listaGddMotivosLiberacao), all of which exchange
' crdMotivoLiberacaoED values. Each operation has a request message class and a response message
' class. Their wrapper names, namespace, unqualified element form and Order values fix the exact
' XML shape on the wire. CrdMotivoLiberacaoRNImplClient offers two entry points per operation. A
' hidden interface method sends a ready-built request through the WCF channel. A public method
' takes plain arguments, builds the request, calls the interface method and unwraps the reply's
' [return] member.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CrdMotivoLiberacaoWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class alteraQuantidade
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for arg0; the property setter is the path that also raises
        ''' PropertyChanged, so writing this field directly would skip notification.
        ''' </summary>
        Private arg0Field As crdMotivoLiberacaoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As crdMotivoLiberacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads arg0
                ' already sees the new value.
                Me.arg0Field = value
                ' Fires on every assignment, including Nothing and a value equal to the old one,
                ' so listeners cannot assume that a notification means the value actually changed.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name is passed through unchecked; a misspelled name reaches listeners as a property
        ''' that does not exist. In VB, RaiseEvent with no subscribed handlers does nothing, so no
        ''' null check is needed before raising.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the caller's thread before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQuantidade", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class alteraQuantidadeRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Leaves arg0 as Nothing; the client's public alteraQuantidade uses this form and
            ' assigns the field afterwards.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoED)
            MyBase.New
            ' Stores the reference as given; later changes to that object before sending show up
            ' in the serialized message.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQuantidadeResponse", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class alteraQuantidadeResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' The reply body is the element return inside an alteraQuantidadeResponse wrapper;
            ' [return] is bracketed only because Return is a VB keyword.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As crdMotivoLiberacaoED)
            MyBase.New
            ' Used when building a reply by hand, for example in tests; the client reads [return]
            ' straight after deserialization.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class excluiListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' With XmlElement on an array, each item becomes a sibling arg0 element with no
            ' enclosing array element; Nothing or an empty array sends an excluiLista wrapper with
            ' no arg0 children.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As crdMotivoLiberacaoED)
            MyBase.New
            ' For example, passing three items yields three consecutive arg0 elements inside the
            ' excluiLista wrapper.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class excluiListaResponse1
        
        '''<remarks/>
        Public Sub New()
            ' No body members: the reply is only an empty excluiListaResponse wrapper, so there is
            ' nothing to unwrap.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class excluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Same single-argument shape as alteraQuantidadeRequest, wrapped as exclui.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class excluiResponse1
        
        '''<remarks/>
        Public Sub New()
            ' Empty reply like excluiListaResponse1; a normal return only means that the call
            ' completed without a fault.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class incluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Request for inclui; arg0 becomes the one unqualified child of the inclui wrapper.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class incluiResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Reply for inclui; the client hands [return] back to the caller.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As crdMotivoLiberacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoED
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        '''<remarks/>
        Public Sub New()
            ' Both members default to Nothing; Order 0 and Order 1 put arg0 before arg1 inside the
            ' lista wrapper.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            ' Either argument may be Nothing; the serializer then omits that element instead of
            ' failing.
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Array reply read from repeated return elements inside listaResponse, one element per
            ' item.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As crdMotivoLiberacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaGddMotivosLiberacao", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaGddMotivosLiberacaoRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Request for listaGddMotivosLiberacao with a single arg0 element.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaGddMotivosLiberacaoResponse", WrapperNamespace:="http://crdmotivoliberacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaGddMotivosLiberacaoResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As crdMotivoLiberacaoED
        
        '''<remarks/>
        Public Sub New()
            ' Array reply for listaGddMotivosLiberacao, read the same way as listaResponse.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As crdMotivoLiberacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Partial Public Class CrdMotivoLiberacaoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl)
        Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl
        
        '''<remarks/>
        Public Sub New()
            ' Takes the endpoint from configuration; ClientBase requires exactly one endpoint
            ' configured for the CrdMotivoLiberacaoRNImpl contract, otherwise construction throws.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Selects a named endpoint element from configuration when several exist for the
            ' contract.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Uses the binding and behaviors of the named endpoint but sends to remoteAddress
            ' instead of the configured address.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Builds the client entirely in code, with no configuration lookup.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CrdMotivoLiberacaoWS_CrdMotivoLiberacaoRNImpl_alteraQuantidade(ByVal request As CrdMotivoLiberacaoWS.alteraQuantidadeRequest) As CrdMotivoLiberacaoWS.alteraQuantidadeResponse1 Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl.alteraQuantidade
            ' EditorBrowsable Advanced hides this from IntelliSense. Channel serializes the
            ' request, sends it, blocks for the reply and surfaces SOAP faults or transport errors
            ' as exceptions. ClientBase opens the channel on first use.
            Return MyBase.Channel.alteraQuantidade(request)
        End Function
        
        '''<remarks/>
        Public Function alteraQuantidade(ByVal arg0 As crdMotivoLiberacaoED) As crdMotivoLiberacaoED
            ' Flow: alteraQuantidade(x) creates the request, sets arg0 = x, sends it through the
            ' interface and returns the reply's [return].
            Dim inValue As CrdMotivoLiberacaoWS.alteraQuantidadeRequest = New CrdMotivoLiberacaoWS.alteraQuantidadeRequest
            inValue.arg0 = arg0
            ' The cast dispatches through CrdMotivoLiberacaoRNImpl, so the call reaches the
            ' implementing method even though that method has a different name.
            Dim retVal As CrdMotivoLiberacaoWS.alteraQuantidadeResponse1 = CType(Me,CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl).alteraQuantidade(inValue)
            ' Returns whatever the reply carried, which is Nothing if the response had no return
            ' element.
            Return retVal.[return]
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CrdMotivoLiberacaoWS_CrdMotivoLiberacaoRNImpl_excluiLista(ByVal request As CrdMotivoLiberacaoWS.excluiListaRequest) As CrdMotivoLiberacaoWS.excluiListaResponse1 Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl.excluiLista
            ' Forwards the list request unchanged to the channel.
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        '''<remarks/>
        Public Sub excluiLista(ByVal arg0() As crdMotivoLiberacaoED)
            Dim inValue As CrdMotivoLiberacaoWS.excluiListaRequest = New CrdMotivoLiberacaoWS.excluiListaRequest
            inValue.arg0 = arg0
            ' retVal is assigned but never read, because the reply is empty; the Sub returns only
            ' after the service answers, and faults propagate as exceptions.
            Dim retVal As CrdMotivoLiberacaoWS.excluiListaResponse1 = CType(Me,CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl).excluiLista(inValue)
        End Sub
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CrdMotivoLiberacaoWS_CrdMotivoLiberacaoRNImpl_exclui(ByVal request As CrdMotivoLiberacaoWS.excluiRequest) As CrdMotivoLiberacaoWS.excluiResponse1 Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl.exclui
            ' Forwards the single-item delete request to the channel.
            Return MyBase.Channel.exclui(request)
        End Function
        
        '''<remarks/>
        Public Sub exclui(ByVal arg0 As crdMotivoLiberacaoED)
            Dim inValue As CrdMotivoLiberacaoWS.excluiRequest = New CrdMotivoLiberacaoWS.excluiRequest
            inValue.arg0 = arg0
            ' As in excluiLista, the empty reply serves only as confirmation that the call
            ' completed.
            Dim retVal As CrdMotivoLiberacaoWS.excluiResponse1 = CType(Me,CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl).exclui(inValue)
        End Sub
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CrdMotivoLiberacaoWS_CrdMotivoLiberacaoRNImpl_inclui(ByVal request As CrdMotivoLiberacaoWS.incluiRequest) As CrdMotivoLiberacaoWS.incluiResponse1 Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl.inclui
            ' Forwards the inclui request to the channel.
            Return MyBase.Channel.inclui(request)
        End Function
        
        '''<remarks/>
        Public Function inclui(ByVal arg0 As crdMotivoLiberacaoED) As crdMotivoLiberacaoED
            Dim inValue As CrdMotivoLiberacaoWS.incluiRequest = New CrdMotivoLiberacaoWS.incluiRequest
            inValue.arg0 = arg0
            ' The reply's [return] is a separate deserialized object, not the arg0 instance that
            ' was passed in.
            Dim retVal As CrdMotivoLiberacaoWS.incluiResponse1 = CType(Me,CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As CrdMotivoLiberacaoWS.listaRequest) As CrdMotivoLiberacaoWS.listaResponse Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl.lista
            ' Unlike the other operations, the interface member here is public and named lista, so
            ' it overloads the convenience lista. One listaRequest argument selects this overload,
            ' and two arguments select the other.
            Return MyBase.Channel.lista(request)
        End Function
        
        '''<remarks/>
        Public Function lista(ByVal arg0 As crdMotivoLiberacaoED, ByVal arg1 As propriedadesLista) As crdMotivoLiberacaoED()
            ' Builds a two-part request: arg0 goes out first (Order 0), followed by arg1 (Order
            ' 1).
            Dim inValue As CrdMotivoLiberacaoWS.listaRequest = New CrdMotivoLiberacaoWS.listaRequest
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As CrdMotivoLiberacaoWS.listaResponse = CType(Me,CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl).lista(inValue)
            ' Returns the array read from the repeated return elements of the reply.
            Return retVal.[return]
        End Function
        
        '''<remarks/>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CrdMotivoLiberacaoWS_CrdMotivoLiberacaoRNImpl_listaGddMotivosLiberacao(ByVal request As CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoRequest) As CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoResponse Implements CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl.listaGddMotivosLiberacao
            ' Forwards the listaGddMotivosLiberacao request to the channel.
            Return MyBase.Channel.listaGddMotivosLiberacao(request)
        End Function
        
        '''<remarks/>
        Public Function listaGddMotivosLiberacao(ByVal arg0 As crdMotivoLiberacaoED) As crdMotivoLiberacaoED()
            ' Wraps the single argument, sends it through the interface and returns the unwrapped
            ' array.
            Dim inValue As CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoRequest = New CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoRequest
            inValue.arg0 = arg0
            Dim retVal As CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoResponse = CType(Me,CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl).listaGddMotivosLiberacao(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
