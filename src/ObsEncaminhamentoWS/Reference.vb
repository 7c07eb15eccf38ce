' Defines the XML data classes and SOAP message classes for the obsEncaminhamento service, plus a
' WCF client that sends them. Callers use the plain methods of ObsEncaminhamentoRNImplClient. Each
' one copies its arguments into a request message class and passes it through the client's own
' ObsEncaminhamentoRNImpl interface implementation to ClientBase.Channel. Where the method returns
' a value, it then unwraps the reply's return field. The wrapper names, namespaces and body member
' order on the message classes fix the exact XML on the wire, so they must keep matching the
' service. The INotifyPropertyChanged classes near the top hold at most one field each and raise
' PropertyChanged whenever that field is assigned.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ObsEncaminhamentoWS
    
    ''' <summary>
    ''' XML type with no members, so it serializes as an empty element in the namespace given by
    ''' XmlType. DebuggerStepThrough makes the debugger step over its code, and Serializable also
    ''' allows runtime serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/"),  _
     System.Serializable()>  _
    Public Class excluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backed by the implicit PropertyChangedEvent delegate field that VB declares for this
        ''' event, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived classes can raise change notifications for their own
        ''' properties through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local before testing it means a handler removed on
            ' another thread between the test and the call cannot leave a Nothing delegate to
            ' invoke.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method does nothing.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' XML type wrapping a single obsEncaminhamentoED, written as the child element arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/"),  _
     System.Serializable()>  _
    Public Class exclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for arg0; it stays Nothing until the property is set.
        ''' </summary>
        Private arg0Field As obsEncaminhamentoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Order 0 makes arg0 the first child element. Unqualified writes the element name with no
        ''' namespace even though the enclosing type has one, so the service's schema must expect an
        ''' unqualified arg0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As obsEncaminhamentoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The field is stored before the event fires, so handlers that read arg0 already
                ' see the new value.
                Me.arg0Field = value
                ' Fires on every assignment, including one that stores the same object again. The
                ' string must stay equal to the property name for bindings to match it.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Member-less XML type like excluiResponse; it serializes as an empty element in the service
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/"),  _
     System.Serializable()>  _
    Public Class alteraResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as exclui: one obsEncaminhamentoED written as unqualified element arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/"),  _
     System.Serializable()>  _
    Public Class altera
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As obsEncaminhamentoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same element rules as exclui.arg0: first position, name without namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As obsEncaminhamentoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Stores first and then notifies, and notifies even when the value is unchanged.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' XML type holding one obsEncaminhamentoED in a child element named return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/"),  _
     System.Serializable()>  _
    Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for [return]; it stays Nothing when the element is absent from the XML.
        ''' </summary>
        Private returnField As obsEncaminhamentoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The brackets let the keyword Return serve as a property name; the XML element is still
        ''' written and read as return.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [return]() As obsEncaminhamentoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The notified name is "return" without brackets, matching the name that
                ' reflection and bindings see.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as exclui and altera: a single obsEncaminhamentoED under the unqualified element
    ''' arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/"),  _
     System.Serializable()>  _
    Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As obsEncaminhamentoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' First and only child element, written without a namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As obsEncaminhamentoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Assignment order and notification behave as in the other property classes above.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for altera. IsWrapped places the body members inside an element named altera
    ''' in the service namespace, and that element name and namespace must match the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRequest
        
        ''' <summary>
        ''' MessageBodyMember's Namespace and Order position arg0 in the wrapper. XmlElement with
        ''' Form Unqualified makes the XML serializer write arg0 without a namespace prefix.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As obsEncaminhamentoED
        
        ''' <summary>
        ''' Leaves arg0 as Nothing. The client's altera method builds the message this way and
        ''' assigns arg0 afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Gives the same message as the parameterless constructor followed by setting arg0.
        ''' </summary>
        Public Sub New(ByVal arg0 As obsEncaminhamentoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for consultaSimples, wrapped in a consultaSimples element with arg0 as its
    ''' only child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesRequest
        
        ''' <summary>
        ''' Element rules as in alteraRequest: first member, unqualified name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As obsEncaminhamentoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for consultaSimples whose wrapper element is consultaSimplesResponse. The
    ''' class name carries the suffix 1 because a class named consultaSimplesResponse already exists
    ''' in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1
        
        ''' <summary>
        ''' Filled from the return element inside the wrapper and left Nothing if the reply has
        ''' none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The bracketed parameter shadows the field, so Me. is what selects the field for the
        ''' assignment.
        ''' </summary>
        Public Sub New(ByVal [return] As obsEncaminhamentoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for consulta; the wrapper is consulta and holds one arg0 child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As obsEncaminhamentoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for consulta with wrapper consultaResponse and a single return member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        ''' <summary>
        ''' The value that the client's consulta method hands back to its caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As obsEncaminhamentoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for excluiLista carrying an array of obsEncaminhamentoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        ''' <summary>
        ''' Naming the element arg0 on an array member makes the XML serializer write one arg0
        ''' element per item directly inside the excluiLista wrapper, with no enclosing array
        ''' element. For example, three items become three sibling arg0 elements, and Nothing or an
        ''' empty array writes none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As obsEncaminhamentoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply with no body members: only an empty excluiListaResponse wrapper is read, so the
    ''' client's excluiLista has nothing to return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for exclui, holding a single arg0 inside the exclui wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As obsEncaminhamentoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for exclui with an empty excluiResponse wrapper and no data; the suffix 1 avoids a
    ''' clash with the excluiResponse class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for inclui whose single return member is what the client's inclui method
    ''' returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As obsEncaminhamentoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for lista with two body members, which are written in Order 0 then 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        ''' <summary>
        ''' Written first inside the lista wrapper as unqualified arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As obsEncaminhamentoED
        
        ''' <summary>
        ''' Written second, after arg0, as unqualified arg1; swapping the Order values would change
        ''' the element sequence the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both members in one step; either may be Nothing, in which case that element is left
        ''' out.
        ''' </summary>
        Public Sub New(ByVal arg0 As obsEncaminhamentoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for lista, whose return member is an array of obsEncaminhamentoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' As with excluiListaRequest, each array item is read from or written to its own sibling
        ''' return element inside listaResponse, with no wrapper around the array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As obsEncaminhamentoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF client for the ObsEncaminhamentoRNImpl contract. ClientBase creates and owns the channel
    ''' from the endpoint chosen by the constructor. Each operation appears twice: once as the
    ''' interface implementation that forwards a message object to Channel, and once as a simpler
    ''' public method that builds that message and unwraps the reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ObsEncaminhamentoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl)
        Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl
        
        ''' <summary>
        ''' Uses the endpoint for this contract taken from the application's configuration file.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and settings from the named configuration endpoint but sends to
        ''' remoteAddress instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: the binding and address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit implementation of the interface's altera under a different public name.
        ''' EditorBrowsable Advanced hides it from default code completion, so the plain altera
        ''' overload is what editors offer.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_altera(ByVal request As TELLEREN.ObsEncaminhamentoWS.alteraRequest) As TELLEREN.ObsEncaminhamentoWS.alteraResponse1 Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.altera
            ' Channel is the proxy ClientBase builds for the endpoint. The call is synchronous,
            ' and communication errors or service faults reach the caller as exceptions.
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Builds the request message around arg0 and sends it.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED)
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.alteraRequest = New TELLEREN.ObsEncaminhamentoWS.alteraRequest()
            inValue.arg0 = arg0
            ' The cast to the interface is what reaches
            ' ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_altera, because that method implements
            ' the interface member under another name. The reply is kept in retVal but never read,
            ' so the Sub only blocks until the call completes or throws.
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.alteraResponse1 = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).altera(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface implementation for consultaSimples, hidden from default code completion like
        ''' the other prefixed methods.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_consultaSimples(ByVal request As TELLEREN.ObsEncaminhamentoWS.consultaSimplesRequest) As TELLEREN.ObsEncaminhamentoWS.consultaSimplesResponse1 Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' For example, passing an object x sends a consultaSimples wrapper holding x as arg0 and
        ''' returns the object deserialized from the return element of the reply.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED) As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.consultaSimplesRequest = New TELLEREN.ObsEncaminhamentoWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.consultaSimplesResponse1 = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).consultaSimples(inValue)
            ' Nothing is returned when the reply holds no return element.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface implementation for consulta that forwards the wrapped request straight to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_consulta(ByVal request As TELLEREN.ObsEncaminhamentoWS.consultaRequest) As TELLEREN.ObsEncaminhamentoWS.consultaResponse1 Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Same request-and-unwrap sequence as consultaSimples, but it sends the consulta wrapper
        ''' and reads consultaResponse.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED) As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.consultaRequest = New TELLEREN.ObsEncaminhamentoWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.consultaResponse1 = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface implementation for excluiLista, forwarding the array-carrying request to the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_excluiLista(ByVal request As TELLEREN.ObsEncaminhamentoWS.excluiListaRequest) As TELLEREN.ObsEncaminhamentoWS.excluiListaResponse1 Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' The array reference is placed in the message as is, and its items are serialized as
        ''' repeated arg0 elements when the message is sent.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED)
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.excluiListaRequest = New TELLEREN.ObsEncaminhamentoWS.excluiListaRequest()
            inValue.arg0 = arg0
            ' The reply has no body, so retVal carries no data and the method returns nothing.
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.excluiListaResponse1 = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).excluiLista(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface implementation for exclui, forwarding to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_exclui(ByVal request As TELLEREN.ObsEncaminhamentoWS.excluiRequest) As TELLEREN.ObsEncaminhamentoWS.excluiResponse1 Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Sends one object in an exclui wrapper and returns once the empty reply arrives.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED)
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.excluiRequest = New TELLEREN.ObsEncaminhamentoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.excluiResponse1 = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).exclui(inValue)
        End Sub
        
        ''' <summary>
        ''' Interface implementation for inclui, forwarding to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ObsEncaminhamentoWS_ObsEncaminhamentoRNImpl_inclui(ByVal request As TELLEREN.ObsEncaminhamentoWS.incluiRequest) As TELLEREN.ObsEncaminhamentoWS.incluiResponse1 Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in an inclui request and returns the obsEncaminhamentoED carried in the
        ''' reply's return element, which is Nothing if that element is absent.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED) As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.incluiRequest = New TELLEREN.ObsEncaminhamentoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.incluiResponse1 = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this interface implementation is public under the plain
        ''' name lista. It therefore overloads the two-argument lista below, and VB chooses between
        ''' them by the argument list.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As TELLEREN.ObsEncaminhamentoWS.listaRequest) As TELLEREN.ObsEncaminhamentoWS.listaResponse Implements TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Copies both arguments into a listaRequest, keeping arg0 before arg1 on the wire.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED, ByVal arg1 As TELLEREN.ObsEncaminhamentoWS.propriedadesLista) As TELLEREN.ObsEncaminhamentoWS.obsEncaminhamentoED()
            Dim inValue As TELLEREN.ObsEncaminhamentoWS.listaRequest = New TELLEREN.ObsEncaminhamentoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The interface cast routes the call through the listaRequest overload, just as the
            ' other public methods route through their implementations.
            Dim retVal As TELLEREN.ObsEncaminhamentoWS.listaResponse = CType(Me, TELLEREN.ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl).lista(inValue)
            ' Returns the array built from the repeated return elements, with items in the order
            ' they appear in the reply.
            Return retVal.[return]
        End Function
    End Class
End Namespace
