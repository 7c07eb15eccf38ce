' Defines the request and response message contracts and a Windows Communication Foundation client
' for a SOAP service whose operations all exchange motivoAfastamentoFiscalED values. Each
' operation is exposed twice on the client: an explicit interface implementation sends a whole
' wrapper message through ClientBase.Channel, and a public method builds that wrapper from plain
' arguments, calls the first one and unwraps the reply. Every call from a public method therefore
' goes Me, cast to the service interface, then the explicit implementation, then the channel, then
' back. A client must be created with an endpoint configuration, or with a binding and address,
' before any operation can reach the service.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace MotivoAfastamentoFiscalWS
    
    ''' <summary>
    ''' With IsWrapped true, WCF expects a body element named excluiResponse in the given namespace,
    ''' but this class has no body members, so the reply carries no data; exclui below receives it
    ''' and discards it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://motivoafastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element is named inclui in the service namespace, and its one child is the arg0
    ''' field below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://motivoafastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        ''' <summary>
        ''' Order fixes each child's position inside the wrapper, and the Unqualified form writes
        ''' the element name arg0 without the namespace, while the wrapper itself stays qualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivoafastamentofiscal.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As motivoAfastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the argument as given, without a check or a copy, so a caller who changes the
        ''' object later also changes what a not-yet-sent request holds.
        ''' </summary>
        Public Sub New(ByVal arg0 As motivoAfastamentoFiscalED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://motivoafastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        ''' <summary>
        ''' The brackets escape the VB keyword Return, and the element name return is taken from the
        ''' field name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivoafastamentofiscal.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As motivoAfastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As motivoAfastamentoFiscalED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' The two body members go out in Order 0 then 1, so arg0 always precedes arg1 inside the lista
    ''' wrapper, whatever order the fields are declared or assigned in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://motivoafastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivoafastamentofiscal.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As motivoAfastamentoFiscalED
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivoafastamentofiscal.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As motivoAfastamentoFiscalED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://motivoafastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Naming the element on an array field flattens it: each item becomes a repeated sibling
        ''' return element directly under listaResponse, with no extra element wrapping the items,
        ''' so a reply with three return elements yields an array of length 3.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://motivoafastamentofiscal.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As motivoAfastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As motivoAfastamentoFiscalED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits channel creation and lifetime from ClientBase and implements the service interface
    ''' itself, which lets each public method call its own explicit implementation through a cast of
    ''' Me.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class MotivoAfastamentoFiscalRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl)
        Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl
        
        ''' <summary>
        ''' With no arguments, ClientBase looks up the endpoint for this contract in the application
        ''' configuration and fails if it cannot pick exactly one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address replaces the address in the named configuration entry, while the
        ''' binding still comes from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes both binding and address from code, so this constructor needs no configuration
        ''' file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Marked Advanced so editors hide it by default; it forwards the ready-built wrapper to
        ''' the channel, which serializes it, sends it and throws if the service returns a fault.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function MotivoAfastamentoFiscalWS_MotivoAfastamentoFiscalRNImpl_altera(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.alteraRequest) As TELLEREN.MotivoAfastamentoFiscalWS.alteraResponse1 Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in an alteraRequest and calls the interface through the cast, which reaches
        ''' the explicit implementation above; retVal is never read, so a successful call returns
        ''' nothing and failure appears only as an exception.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED)
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.alteraRequest = New TELLEREN.MotivoAfastamentoFiscalWS.alteraRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.alteraResponse1 = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function MotivoAfastamentoFiscalWS_MotivoAfastamentoFiscalRNImpl_consultaSimples(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.consultaSimplesRequest) As TELLEREN.MotivoAfastamentoFiscalWS.consultaSimplesResponse1 Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Same wrap and call as altera, but the reply's return member is handed back, so whatever
        ''' the service puts there, including no value, reaches the caller unchanged.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED) As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.consultaSimplesRequest = New TELLEREN.MotivoAfastamentoFiscalWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.consultaSimplesResponse1 = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function MotivoAfastamentoFiscalWS_MotivoAfastamentoFiscalRNImpl_consulta(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.consultaRequest) As TELLEREN.MotivoAfastamentoFiscalWS.consultaResponse1 Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Follows the consultaSimples steps, with a consultaRequest in and a consultaResponse1
        ''' out.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED) As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.consultaRequest = New TELLEREN.MotivoAfastamentoFiscalWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.consultaResponse1 = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function MotivoAfastamentoFiscalWS_MotivoAfastamentoFiscalRNImpl_excluiLista(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.excluiListaRequest) As TELLEREN.MotivoAfastamentoFiscalWS.excluiListaResponse1 Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Takes an array rather than a single value; the array reference is placed in the request
        ''' as is, so its elements are read when the message is serialized.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED)
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.excluiListaRequest = New TELLEREN.MotivoAfastamentoFiscalWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.excluiListaResponse1 = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function MotivoAfastamentoFiscalWS_MotivoAfastamentoFiscalRNImpl_exclui(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.excluiRequest) As TELLEREN.MotivoAfastamentoFiscalWS.excluiResponse1 Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Like altera: the excluiResponse1 reply has no body members, so success shows only as the
        ''' call returning without an exception.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED)
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.excluiRequest = New TELLEREN.MotivoAfastamentoFiscalWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.excluiResponse1 = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function MotivoAfastamentoFiscalWS_MotivoAfastamentoFiscalRNImpl_inclui(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.incluiRequest) As TELLEREN.MotivoAfastamentoFiscalWS.incluiResponse1 Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 in an incluiRequest and returns the return field of the incluiResponse1
        ''' reply, so the caller gets the service's object, not the one it passed in.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED) As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.incluiRequest = New TELLEREN.MotivoAfastamentoFiscalWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.incluiResponse1 = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other explicit implementations, this one is named lista and has no access
        ''' modifier, so it is public and overloads the two-argument lista below by signature; a
        ''' call with one listaRequest reaches this one directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.MotivoAfastamentoFiscalWS.listaRequest) As TELLEREN.MotivoAfastamentoFiscalWS.listaResponse Implements TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Fills both body members before the call, since the wrapper has two; the cast picks the
        ''' one-argument lista above, and the flattened return array is passed straight back.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED, ByVal arg1 As TELLEREN.MotivoAfastamentoFiscalWS.propriedadesLista) As TELLEREN.MotivoAfastamentoFiscalWS.motivoAfastamentoFiscalED()
            Dim inValue As TELLEREN.MotivoAfastamentoFiscalWS.listaRequest = New TELLEREN.MotivoAfastamentoFiscalWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.MotivoAfastamentoFiscalWS.listaResponse = CType(Me,TELLEREN.MotivoAfastamentoFiscalWS.MotivoAfastamentoFiscalRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
