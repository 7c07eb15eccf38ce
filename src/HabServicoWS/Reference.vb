' Defines the client side of a SOAP service for a WCF client: message-contract classes that wrap
' each operation's arguments and result in XML elements under one namespace, a property-notifying
' data class for the associaTipoServico payload, and the HabServicoRNImplClient proxy. Each
' plain-argument method on the client copies its arguments into the matching request object and
' calls itself through the HabServicoRNImpl interface. That call lands on the
' interface-implementing method, which hands the request to the ClientBase channel for
' serialization and transport. The method then returns the response's return field, or nothing for
' operations whose response has no members. A client instance must be built from an endpoint
' configuration or from a binding and address before any operation is called.
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace HabServicoWS

    ''' <summary>
    ''' XmlSerializer data type with the same two members as associaTipoServicoRequest, so it can
    ''' carry that payload. Every property setter raises PropertyChanged, which makes instances
    ''' usable in change-notifying bindings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class associaTipoServico
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for arg0. It is only read or written through the arg0 property, which
        ''' keeps change notification consistent.
        ''' </summary>
        Private arg0Field As criterioFiscalizacaoHabED

        ''' <summary>
        ''' Backing store for arg1. Nothing is allocated here, so it stays Nothing until a caller
        ''' assigns an array.
        ''' </summary>
        Private arg1Field() As habServicoED

        ''' <summary>
        ''' Order fixes arg0 as the first child element and arg1 as the second. Unqualified writes
        ''' the child element names without a namespace prefix, even though the type itself carries
        ''' the service namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As criterioFiscalizacaoHabED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The field is assigned before the event is raised, so handlers that read arg0
                ' already see the new value.
                Me.arg0Field = value
                ' The event is raised on every assignment, even when the same reference is set
                ' again. Listeners must therefore tolerate repeated notifications.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        ''' <summary>
        ''' The XmlElement attribute on an array property makes the array serialize flat, as
        ''' repeated sibling elements named arg1 with no enclosing list element. For example, an
        ''' array of three items becomes three consecutive arg1 elements after arg0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg1", Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg1() As habServicoED()
            Get
                Return Me.arg1Field
            End Get
            Set
                ' Holds the array reference as given. Changing elements of that array later does
                ' not raise PropertyChanged, because only this setter raises it.
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property

        ''' <summary>
        ''' Declared Implements so that code bound through INotifyPropertyChanged receives the same
        ''' notifications as direct subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that derived classes can signal changes to properties they add, using the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In VB, RaiseEvent does nothing when no handler is attached, so setters are harmless
            ' before anyone subscribes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped means the SOAP body is a single alteraQtdItem element in the service namespace.
    ''' Each body member becomes a child of that element, and the service uses the wrapper name to
    ''' pick the operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItem", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraQtdItemRequest

        ''' <summary>
        ''' The only body part. It is written as an unqualified arg0 element inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As habServicoED

        ''' <summary>
        ''' A parameterless constructor lets the serializer create the object and lets callers fill
        ''' arg0 afterwards. The alteraQtdItem method on the client uses it that way.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Convenience constructor that sets arg0 in one step. It is equivalent to the
        ''' parameterless constructor followed by assigning the field.
        ''' </summary>
        Public Sub New(ByVal arg0 As habServicoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' This response has no body members, so the reply is an empty alteraQtdItemResponse wrapper.
    ''' The client method receives it and returns nothing to its caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItemResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraQtdItemResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Same wrapper shape as alteraQtdItemRequest. Only the wrapper name differs, and that name is
    ''' what routes the call to listaServicoQtdItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaServicoQtdItem", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaServicoQtdItemRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' The result is a list of habServicoED items carried in the listaServicoQtdItemResponse
    ''' wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaServicoQtdItemResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaServicoQtdItemResponse

        ''' <summary>
        ''' Brackets escape the VB keyword return. The XmlElement name "return" makes each array
        ''' item a repeated return element, so a reply with two items carries two return siblings.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Used when building a response from an existing array. The reference is stored as given.
        ''' </summary>
        Public Sub New(ByVal [return]() As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Request for consultaSimples. It has the same single-argument shape as the other habServicoED
    ''' requests, and the wrapper name selects the operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Single-object reply, unlike the list operations. The return field holds one habServicoED
    ''' rather than an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1

        ''' <summary>
        ''' A single return element, not a repeated one, because the field is not an array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return] As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as consultaSimplesRequest. The two operations are distinguished on the wire only
    ''' by the wrapper element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Mirrors consultaSimplesResponse1: one habServicoED in the return field, inside a
    ''' consultaResponse wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return] As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Two-part request. Order 0 and Order 1 fix arg0 before arg1 inside the lista wrapper, and the
    ''' receiving side reads them in that sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoED

        ''' <summary>
        ''' Second body part, typed propriedadesLista. If it is left unset, it stays Nothing when
        ''' the request is built through the parameterless constructor.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As propriedadesLista

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    ''' <summary>
    ''' Reply for lista. Items arrive as repeated return elements and are exposed as a habServicoED
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse

        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Same two-part layout as listaRequest: arg0 first, then arg1. The wrapper name
    ''' listaCritAberturaFiscalizacao selects the operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCritAberturaFiscalizacao", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCritAberturaFiscalizacaoRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As propriedadesLista

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    ''' <summary>
    ''' Array reply with the same repeated return elements as listaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCritAberturaFiscalizacaoResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCritAberturaFiscalizacaoResponse

        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Unlike most requests here, arg0 is a habServicoCriterioED rather than a habServicoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoServicoDisponiveis", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoServicoDisponiveisRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoCriterioED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoCriterioED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reply items are habServicoED, even though the request argument is habServicoCriterioED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoServicoDisponiveisResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoServicoDisponiveisResponse

        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Takes the same habServicoCriterioED argument type as listaTipoServicoDisponiveisRequest.
    ''' Only the wrapper name differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociados", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAssociadosRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As habServicoCriterioED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As habServicoCriterioED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Array reply for listaAssociados, carried as repeated return elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociadosResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAssociadosResponse

        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As habServicoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Carries the same arg0 and arg1 pair as the associaTipoServico data class, but as
    ''' message-contract body members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoServico", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaTipoServicoRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As criterioFiscalizacaoHabED

        ''' <summary>
        ''' The array is flattened into repeated arg1 elements, placed after arg0 because of Order
        ''' 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://habservico.caf.teltalix.com/", Order:=1)>  _
        Public arg1() As habServicoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED, ByVal arg1() As habServicoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    ''' <summary>
    ''' Empty reply wrapper. The operation yields no value, so the client's associaTipoServico
    ''' method is a Sub.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoServicoResponse", WrapperNamespace:="http://habservico.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaTipoServicoResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' ClientBase supplies the channel typed as HabServicoRNImpl. This class adds one explicit
    ''' interface method and one plain-argument method for each operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class HabServicoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.HabServicoWS.HabServicoRNImpl)
        Implements TELLEREN.HabServicoWS.HabServicoRNImpl

        ''' <summary>
        ''' Uses the endpoint configured for the HabServicoRNImpl contract in the application
        ''' configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Chooses a named endpoint element from configuration, for when more than one endpoint
        ''' exists for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Takes binding and behaviour settings from the named endpoint, but sends to remoteAddress
        ''' instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Bypasses configuration entirely. The caller supplies both the binding and the address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Interface implementation that only forwards to the channel. Advanced browsability hides
        ''' it from IntelliSense, so callers normally use the plain-argument overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HabServicoWS_HabServicoRNImpl_alteraQtdItem(ByVal request As alteraQtdItemRequest) As alteraQtdItemResponse1 Implements HabServicoRNImpl.alteraQtdItem
            Return MyBase.Channel.alteraQtdItem(request)
        End Function

        ''' <summary>
        ''' Fire-and-return wrapper. It builds the request with the parameterless constructor, fills
        ''' arg0, and sends it.
        ''' </summary>
        Public Sub alteraQtdItem(ByVal arg0 As habServicoED)
            Dim inValue As alteraQtdItemRequest = New alteraQtdItemRequest()
            inValue.arg0 = arg0
            ' The cast routes the call through the interface member, which is implemented under a
            ' different method name. The empty response is kept in retVal but carries nothing to
            ' return, and any channel exception propagates to the caller.
            Dim retVal As alteraQtdItemResponse1 = CType(Me,HabServicoRNImpl).alteraQtdItem(inValue)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HabServicoWS_HabServicoRNImpl_listaServicoQtdItem(ByVal request As listaServicoQtdItemRequest) As listaServicoQtdItemResponse Implements HabServicoRNImpl.listaServicoQtdItem
            Return MyBase.Channel.listaServicoQtdItem(request)
        End Function

        ''' <summary>
        ''' Sends arg0 and returns the reply's array directly, with no copying or filtering. Any
        ''' empty-result handling is left to the caller.
        ''' </summary>
        Public Function listaServicoQtdItem(ByVal arg0 As habServicoED) As habServicoED()
            Dim inValue As listaServicoQtdItemRequest = New listaServicoQtdItemRequest()
            inValue.arg0 = arg0
            Dim retVal As listaServicoQtdItemResponse = CType(Me,HabServicoRNImpl).listaServicoQtdItem(inValue)
            Return retVal.[return]
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HabServicoWS_HabServicoRNImpl_consultaSimples(ByVal request As consultaSimplesRequest) As consultaSimplesResponse1 Implements HabServicoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function

        ''' <summary>
        ''' Trace: consultaSimples(x) builds consultaSimplesRequest with arg0 = x, calls the
        ''' interface member, and returns the single habServicoED from the reply's return field.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As habServicoED) As habServicoED
            Dim inValue As consultaSimplesRequest = New consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As consultaSimplesResponse1 = CType(Me,HabServicoRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HabServicoWS_HabServicoRNImpl_consulta(ByVal request As consultaRequest) As consultaResponse1 Implements HabServicoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function

        ''' <summary>
        ''' Same path as consultaSimples, except that the request and response wrappers name the
        ''' consulta operation.
        ''' </summary>
        Public Function consulta(ByVal arg0 As habServicoED) As habServicoED
            Dim inValue As consultaRequest = New consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As consultaResponse1 = CType(Me,HabServicoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function

        ''' <summary>
        ''' The interface member here keeps the name lista and is overloaded with the plain-argument
        ''' lista below. The compiler tells them apart by parameter types: one listaRequest versus
        ''' habServicoED plus propriedadesLista.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As listaRequest) As listaResponse Implements HabServicoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function

        ''' <summary>
        ''' Example: lista(x, p) builds listaRequest with arg0 = x and arg1 = p. The interface cast
        ''' then reaches the listaRequest overload above, which calls Channel.lista. The reply's
        ''' return array is handed back.
        ''' </summary>
        Public Function lista(ByVal arg0 As habServicoED, ByVal arg1 As propriedadesLista) As habServicoED()
            Dim inValue As listaRequest = New listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Without the cast, overload resolution would still pick the listaRequest overload.
            ' The cast keeps the same interface dispatch pattern that the differently named
            ' members need.
            Dim retVal As listaResponse = CType(Me,HabServicoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function

        ''' <summary>
        ''' Shares its name with the two-argument overload below, so it is distinguished only by its
        ''' single listaCritAberturaFiscalizacaoRequest parameter.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function listaCritAberturaFiscalizacao(ByVal request As listaCritAberturaFiscalizacaoRequest) As listaCritAberturaFiscalizacaoResponse Implements HabServicoRNImpl.listaCritAberturaFiscalizacao
            Return MyBase.Channel.listaCritAberturaFiscalizacao(request)
        End Function

        ''' <summary>
        ''' Packs arg0 and arg1 in the same order as lista and returns the reply's array unchanged.
        ''' </summary>
        Public Function listaCritAberturaFiscalizacao(ByVal arg0 As habServicoED, ByVal arg1 As propriedadesLista) As habServicoED()
            Dim inValue As listaCritAberturaFiscalizacaoRequest = New listaCritAberturaFiscalizacaoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As listaCritAberturaFiscalizacaoResponse = CType(Me,HabServicoRNImpl).listaCritAberturaFiscalizacao(inValue)
            Return retVal.[return]
        End Function

        ''' <summary>
        ''' Forwards the typed request to the channel under the interface's
        ''' listaTipoServicoDisponiveis member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HabServicoWS_HabServicoRNImpl_listaTipoServicoDisponiveis(ByVal request As listaTipoServicoDisponiveisRequest) As listaTipoServicoDisponiveisResponse Implements HabServicoRNImpl.listaTipoServicoDisponiveis
            Return MyBase.Channel.listaTipoServicoDisponiveis(request)
        End Function

        ''' <summary>
        ''' Takes a habServicoCriterioED and returns habServicoED items, following the same pack,
        ''' call and unwrap steps as the other list methods.
        ''' </summary>
        Public Function listaTipoServicoDisponiveis(ByVal arg0 As habServicoCriterioED) As habServicoED()
            Dim inValue As listaTipoServicoDisponiveisRequest = New listaTipoServicoDisponiveisRequest()
            inValue.arg0 = arg0
            Dim retVal As listaTipoServicoDisponiveisResponse = CType(Me,HabServicoRNImpl).listaTipoServicoDisponiveis(inValue)
            Return retVal.[return]
        End Function

        ''' <summary>
        ''' Forwards to Channel.listaAssociados. It is hidden from IntelliSense like the other
        ''' request-level members.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function HabServicoWS_HabServicoRNImpl_listaAssociados(ByVal request As listaAssociadosRequest) As listaAssociadosResponse Implements HabServicoRNImpl.listaAssociados
            Return MyBase.Channel.listaAssociados(request)
        End Function

        ''' <summary>
        ''' Wraps the criteria argument in listaAssociadosRequest and returns the reply's return
        ''' array.
        ''' </summary>
        Public Function listaAssociados(ByVal arg0 As habServicoCriterioED) As habServicoED()
            Dim inValue As listaAssociadosRequest = New listaAssociadosRequest()
            inValue.arg0 = arg0
            Dim retVal As listaAssociadosResponse = CType(Me,HabServicoRNImpl).listaAssociados(inValue)
            Return retVal.[return]
        End Function

        ''' <summary>
        ''' Overloaded with the Sub below. The request-object form is the one that satisfies the
        ''' interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function associaTipoServico(ByVal request As associaTipoServicoRequest) As associaTipoServicoResponse1 Implements HabServicoRNImpl.associaTipoServico
            Return MyBase.Channel.associaTipoServico(request)
        End Function

        ''' <summary>
        ''' Sends arg0 and the arg1 array in one request. The arg1 items go out as repeated arg1
        ''' elements, and nothing is returned.
        ''' </summary>
        Public Sub associaTipoServico(ByVal arg0 As criterioFiscalizacaoHabED, ByVal arg1() As habServicoED)
            Dim inValue As associaTipoServicoRequest = New associaTipoServicoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The call is made for its effect only. The empty response in retVal is not read, and
            ' a fault from the service surfaces here as an exception.
            Dim retVal As associaTipoServicoResponse1 = CType(Me,HabServicoRNImpl).associaTipoServico(inValue)
        End Sub
    End Class
End Namespace
