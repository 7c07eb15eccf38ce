Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace ItemCredenciadoWS
    
    ''' <summary>
    ''' Reply to altera with an empty body. The 1 suffix keeps it apart from the alteraResponse XML
    ''' type in this namespace, and getting it back only means the call ended without a fault.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to exclui, also empty, so the exclui wrapper below gets back nothing but the fact that
    ''' the call completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the lista operation, sent inside a lista element in the service namespace. It
    ''' carries the filter item and the paging settings as two body parts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        ''' <summary>
        ''' Order 0 writes the item first, before the settings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As itemCredenciadoED
        
        ''' <summary>
        ''' Order 1 places this after arg0. When it is Nothing, no arg1 element goes out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        ''' <summary>
        ''' The client's lista wrapper calls this constructor and then fills both fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both references as given, and Nothing is accepted for either.
        ''' </summary>
        Public Sub New(ByVal arg0 As itemCredenciadoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of an endpoint in the application
    ''' config, since ClientBase looks up the endpoint by this name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ItemCredenciadoWS.ItemCredenciadoRNImpl", Namespace:="http://itemcredenciado.caf.teltalix.com/")>  _
    Public Interface ItemCredenciadoRNImpl
        
        ''' <summary>
        ''' Action "" sends an empty SOAP action, and ReplyAction "*" accepts a reply with any
        ''' action. XmlSerializerFormat makes WCF use XmlSerializer, so the XmlElement attributes on
        ''' the message types shape the XML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function altera(ByVal request As alteraRequest) As alteraResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        ''' <summary>
        ''' The replies of altera, exclui and excluiLista carry no data. A failure on the service
        ''' side comes back as an exception from the call, not as a value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
    End Interface
    
    ''' <summary>
    ''' Each public method wraps its arguments in a request message and calls the matching interface
    ''' member, which sends it through the ClientBase channel. It then unwraps the reply's return
    ''' field. Each instance holds its own channel and should be closed when done.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class ItemCredenciadoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl)
        Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl
        
        ''' <summary>
        ''' Takes the endpoint for this contract from the application config. ClientBase throws if
        ''' the config has none, or more than one, such endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding but sends to remoteAddress instead of the configured
        ''' address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no config, because the binding and address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' An explicit implementation hidden from IntelliSense by EditorBrowsable Advanced. It
        ''' passes the message unchanged to MyBase.Channel, the proxy that WCF builds for the
        ''' contract.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ItemCredenciadoWS_ItemCredenciadoRNImpl_altera(ByVal request As TELLEREN.ItemCredenciadoWS.alteraRequest) As TELLEREN.ItemCredenciadoWS.alteraResponse1 Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Builds an alteraRequest around arg0, sends it and drops the empty reply. A SOAP fault or
        ''' a transport error surfaces as an exception, so returning normally means the call
        ''' completed without a fault.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.ItemCredenciadoWS.itemCredenciadoED)
            Dim inValue As TELLEREN.ItemCredenciadoWS.alteraRequest = New TELLEREN.ItemCredenciadoWS.alteraRequest()
            inValue.arg0 = arg0
            ' The cast to the interface is how this Sub reaches the member above, whose own name
            ' carries the interface prefix.
            Dim retVal As TELLEREN.ItemCredenciadoWS.alteraResponse1 = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ItemCredenciadoWS_ItemCredenciadoRNImpl_consulta(ByVal request As TELLEREN.ItemCredenciadoWS.consultaRequest) As TELLEREN.ItemCredenciadoWS.consultaResponse1 Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Same round trip as altera, but it returns the item in the reply's return field, and
        ''' Nothing means the reply had no return element. The result is a new object read from the
        ''' reply, not arg0.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.ItemCredenciadoWS.itemCredenciadoED) As TELLEREN.ItemCredenciadoWS.itemCredenciadoED
            Dim inValue As TELLEREN.ItemCredenciadoWS.consultaRequest = New TELLEREN.ItemCredenciadoWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ItemCredenciadoWS.consultaResponse1 = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ItemCredenciadoWS_ItemCredenciadoRNImpl_consultaSimples(ByVal request As TELLEREN.ItemCredenciadoWS.consultaSimplesRequest) As TELLEREN.ItemCredenciadoWS.consultaSimplesResponse1 Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Same steps as consulta but through the consultaSimples operation. The returned item is
        ''' likewise a new object, or Nothing when the reply had none.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.ItemCredenciadoWS.itemCredenciadoED) As TELLEREN.ItemCredenciadoWS.itemCredenciadoED
            Dim inValue As TELLEREN.ItemCredenciadoWS.consultaSimplesRequest = New TELLEREN.ItemCredenciadoWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ItemCredenciadoWS.consultaSimplesResponse1 = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ItemCredenciadoWS_ItemCredenciadoRNImpl_exclui(ByVal request As TELLEREN.ItemCredenciadoWS.excluiRequest) As TELLEREN.ItemCredenciadoWS.excluiResponse1 Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Deletes one item. As with altera, the reply is discarded and errors come back only as
        ''' exceptions.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.ItemCredenciadoWS.itemCredenciadoED)
            Dim inValue As TELLEREN.ItemCredenciadoWS.excluiRequest = New TELLEREN.ItemCredenciadoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ItemCredenciadoWS.excluiResponse1 = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ItemCredenciadoWS_ItemCredenciadoRNImpl_excluiLista(ByVal request As TELLEREN.ItemCredenciadoWS.excluiListaRequest) As TELLEREN.ItemCredenciadoWS.excluiListaResponse1 Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Sends every item of arg0 in one request, in array order. For example, an array of three
        ''' items goes out as three sibling arg0 elements inside one excluiLista element.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.ItemCredenciadoWS.itemCredenciadoED)
            Dim inValue As TELLEREN.ItemCredenciadoWS.excluiListaRequest = New TELLEREN.ItemCredenciadoWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ItemCredenciadoWS.excluiListaResponse1 = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ItemCredenciadoWS_ItemCredenciadoRNImpl_inclui(ByVal request As TELLEREN.ItemCredenciadoWS.incluiRequest) As TELLEREN.ItemCredenciadoWS.incluiResponse1 Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Returns the item read from the service's reply. The arg0 passed in is not updated, so
        ''' the service's version is seen only through the return value.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.ItemCredenciadoWS.itemCredenciadoED) As TELLEREN.ItemCredenciadoWS.itemCredenciadoED
            Dim inValue As TELLEREN.ItemCredenciadoWS.incluiRequest = New TELLEREN.ItemCredenciadoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.ItemCredenciadoWS.incluiResponse1 = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this explicit implementation keeps the plain name lista. It
        ''' overloads the public lista below by its single listaRequest parameter, so a call with a
        ''' listaRequest binds here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.ItemCredenciadoWS.listaRequest) As TELLEREN.ItemCredenciadoWS.listaResponse Implements TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Puts both arguments into a listaRequest and returns the reply's return array in reply
        ''' order. For example, lista(filtro, Nothing) sends a lista element with only arg0 inside.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.ItemCredenciadoWS.itemCredenciadoED, ByVal arg1 As TELLEREN.ItemCredenciadoWS.propriedadesLista) As TELLEREN.ItemCredenciadoWS.itemCredenciadoED()
            Dim inValue As TELLEREN.ItemCredenciadoWS.listaRequest = New TELLEREN.ItemCredenciadoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.ItemCredenciadoWS.listaResponse = CType(Me,TELLEREN.ItemCredenciadoWS.ItemCredenciadoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class

End Namespace
