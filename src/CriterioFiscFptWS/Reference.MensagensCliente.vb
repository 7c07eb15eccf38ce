' Defines the message shapes and the client proxy for a remote service that adds, changes,
' removes, looks up and lists criterioFiscFptED records. Each public proxy method wraps its
' arguments in a request class, sends it through the matching explicit contract implementation,
' which passes it to the ClientBase channel, and then unwraps the matching response class. Request
' and response classes carry their payload in body members named arg0, arg1 or return. The wrapper
' element names and the namespace on each class must match what the service expects, or the
' messages will not line up with its operations. The inclui class is a separate XML-serializable
' type that holds one arg0 value and raises change notifications.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CriterioFiscFptWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/")>  _
    Partial Public Class inclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for arg0, read and written only through the property so that every change
        ''' raises PropertyChanged.
        ''' </summary>
        Private arg0Field As criterioFiscFptED
        
        ''' <summary>
        ''' Order 0 makes this the first child element, and Unqualified form writes it without a
        ''' namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscFptED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The value is stored before the event is raised, so handlers that read arg0 see
                ' the new value. The event fires even when the same value is assigned again.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Data-binding code and other listeners subscribe here; the arg0 setter raises it on each
        ''' assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Callers must pass the exact property name as a string, so renaming a property without
        ''' updating the literal leaves listeners watching a name that no longer changes. RaiseEvent
        ''' does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class alteraRequest
        
        ''' <summary>
        ''' Because IsWrapped is true on the class, this member becomes the only child of an altera
        ''' element in the service namespace. Order 0 places it first.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        ''' <summary>
        ''' Leaves arg0 as Nothing until the caller assigns it, which is how the altera proxy method
        ''' builds its request.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills arg0 in one step, as an alternative to setting the field after the parameterless
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class alteraResponse1
        
        ''' <summary>
        ''' alteraResponse1 has no body members, so a successful reply is an empty alteraResponse
        ''' wrapper and carries no data. Problems can only reach the caller as exceptions raised by
        ''' the channel.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class consultaSimplesRequest
        
        ''' <summary>
        ''' Sole body member, sent as the arg0 child inside a consultaSimples wrapper element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class consultaSimplesResponse1
        
        ''' <summary>
        ''' The member is escaped as [return] because return is a keyword, while the XML element it
        ''' maps to is still named return.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscFptED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class consultaRequest
        
        ''' <summary>
        ''' Sole body member, sent as the arg0 child inside a consulta wrapper element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class consultaResponse1
        
        ''' <summary>
        ''' Receives the single return element found inside the consultaResponse wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscFptED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class excluiRequest
        
        ''' <summary>
        ''' Sole body member, sent as the arg0 child inside an exclui wrapper element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class excluiResponse1
        
        ''' <summary>
        ''' Like alteraResponse1, this class has no body members, so a successful exclui call
        ''' returns no data.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class incluiRequest
        
        ''' <summary>
        ''' Sole body member, sent as the arg0 child inside an inclui wrapper element. This wrapper
        ''' differs from the inclui data class declared at the top.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class incluiResponse1
        
        ''' <summary>
        ''' Receives the return element of the incluiResponse wrapper, which the inclui proxy method
        ''' hands back to its caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscFptED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaRequest
        
        ''' <summary>
        ''' arg0 and arg1 are sent in that order inside a lista wrapper element; their Order values
        ''' 0 and 1 fix the sequence.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        ''' <summary>
        ''' Second body member, written after arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscFptED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://criteriofiscfpt.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaResponse
        
        ''' <summary>
        ''' Each item is named return and written as a repeated return element directly inside
        ''' listaResponse, with no container element around them. A reply with three return elements
        ''' becomes an array of length 3.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscfpt.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscFptED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class CriterioFiscFptRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl)
        Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl
        
        ''' <summary>
        ''' Takes the binding and the address from the application configuration for this contract.
        ''' It expects exactly one configured endpoint that matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint entry from configuration, which is needed when several entries
        ''' serve the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration entry for binding settings but replaces its address with
        ''' the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit contract implementation, hidden from normal IntelliSense by EditorBrowsable
        ''' Advanced. It passes the wrapped request straight to the channel that ClientBase creates
        ''' and returns the wrapped reply unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscFptWS_CriterioFiscFptRNImpl_altera(ByVal request As TELLEREN.CriterioFiscFptWS.alteraRequest) As TELLEREN.CriterioFiscFptWS.alteraResponse1 Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in an alteraRequest and casts Me to the contract interface. The cast is what
        ''' sends the call to the explicit implementation above. The empty reply is discarded, so a
        ''' service fault surfaces only as an exception.
        ''' </summary>
        Public Sub altera(ByVal arg0 As criterioFiscFptED)
            Dim inValue As TELLEREN.CriterioFiscFptWS.alteraRequest = New TELLEREN.CriterioFiscFptWS.alteraRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscFptWS.alteraResponse1 = CType(Me, TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscFptWS_CriterioFiscFptRNImpl_consultaSimples(ByVal request As TELLEREN.CriterioFiscFptWS.consultaSimplesRequest) As TELLEREN.CriterioFiscFptWS.consultaSimplesResponse1 Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Uses the same wrap, send and unwrap pattern as altera, but returns the return member of
        ''' the reply.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As criterioFiscFptED) As criterioFiscFptED
            Dim inValue As TELLEREN.CriterioFiscFptWS.consultaSimplesRequest = New TELLEREN.CriterioFiscFptWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            ' Trace: consultaSimples(x) sends a consultaSimples element that holds arg0 = x. The
            ' reply's consultaSimplesResponse element is read into consultaSimplesResponse1, and
            ' its return member is what the method returns.
            Dim retVal As TELLEREN.CriterioFiscFptWS.consultaSimplesResponse1 = CType(Me, TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscFptWS_CriterioFiscFptRNImpl_consulta(ByVal request As TELLEREN.CriterioFiscFptWS.consultaRequest) As TELLEREN.CriterioFiscFptWS.consultaResponse1 Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Same pattern for the consulta operation: the single record in the reply's return member
        ''' is returned.
        ''' </summary>
        Public Function consulta(ByVal arg0 As criterioFiscFptED) As criterioFiscFptED
            Dim inValue As TELLEREN.CriterioFiscFptWS.consultaRequest = New TELLEREN.CriterioFiscFptWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscFptWS.consultaResponse1 = CType(Me, TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscFptWS_CriterioFiscFptRNImpl_exclui(ByVal request As TELLEREN.CriterioFiscFptWS.excluiRequest) As TELLEREN.CriterioFiscFptWS.excluiResponse1 Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 for exclui. Like altera, the reply carries nothing, so the method returns
        ''' nothing.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As criterioFiscFptED)
            Dim inValue As TELLEREN.CriterioFiscFptWS.excluiRequest = New TELLEREN.CriterioFiscFptWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscFptWS.excluiResponse1 = CType(Me, TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscFptWS_CriterioFiscFptRNImpl_inclui(ByVal request As TELLEREN.CriterioFiscFptWS.incluiRequest) As TELLEREN.CriterioFiscFptWS.incluiResponse1 Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Returns the record from the incluiResponse wrapper's return member, so the caller gets
        ''' the service's version of the record it sent.
        ''' </summary>
        Public Function inclui(ByVal arg0 As criterioFiscFptED) As criterioFiscFptED
            Dim inValue As TELLEREN.CriterioFiscFptWS.incluiRequest = New TELLEREN.CriterioFiscFptWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscFptWS.incluiResponse1 = CType(Me, TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this contract implementation keeps the plain name lista.
        ''' The public lista below differs from it only in its parameter list: one request object
        ''' here, two arguments there.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.CriterioFiscFptWS.listaRequest) As TELLEREN.CriterioFiscFptWS.listaResponse Implements TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 and arg1 together in one listaRequest and returns the array that was built
        ''' from the repeated return elements of the reply.
        ''' </summary>
        Public Function lista(ByVal arg0 As criterioFiscFptED, ByVal arg1 As propriedadesLista) As criterioFiscFptED()
            Dim inValue As TELLEREN.CriterioFiscFptWS.listaRequest = New TELLEREN.CriterioFiscFptWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.CriterioFiscFptWS.listaResponse = CType(Me, TELLEREN.CriterioFiscFptWS.CriterioFiscFptRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
