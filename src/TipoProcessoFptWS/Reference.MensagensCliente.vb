' Defines the SOAP message wrappers for the process-type service's list and associate operations,
' plus a client that sends them over a WCF channel. Each request class holds the operation's
' arguments and each response class holds its result array. The client's plain methods build a
' request, pass it through the interface method that forwards to the channel, and unwrap the
' result. Option Strict Off allows implicit narrowing and late binding in this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace TipoProcessoFptWS
    
    ''' <summary>
    ''' IsWrapped puts the body inside an element named by WrapperName in the given namespace; the
    ''' service must use the same names and namespace for the reply to deserialize.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoQtdItemFptResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoQtdItemFptResponse
        
        ''' <summary>
        ''' An XmlElement attribute on an array makes each item a repeated "return" element with no
        ''' enclosing container; Unqualified leaves these child elements without a namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As tipoProcessoED()
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's array reference in the field; the items are not copied.
        ''' </summary>
        Public Sub New(ByVal [return] As tipoProcessoED())
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' For requests, the wrapper name is the bare operation name, while each response wrapper adds
    ''' the "Response" suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoDisponiveisFpt", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoDisponiveisFptRequest
        
        ''' <summary>
        ''' Without an explicit element name, the element takes the field name "arg0", which is the
        ''' argument name the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoCriterioFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A Nothing argument is still accepted here; the constructor does not validate it.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoCriterioFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Shape matches the other list responses: a wrapper holding a flat sequence of "return" items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoDisponiveisFptResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoDisponiveisFptResponse
        
        ''' <summary>
        ''' Order 0 makes this the first and only element inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As tipoProcessoED()
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As tipoProcessoED())
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Shares the criterion argument type with the available-types request but is sent under a
    ''' different wrapper, so the service tells them apart by element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociadosFpt", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAssociadosFptRequest
        
        ''' <summary>
        ''' Same single criterion argument as the available-types request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoCriterioFptED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As tipoProcessoCriterioFptED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Result type is the same process-type array as the other list responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociadosFptResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAssociadosFptResponse
        
        ''' <summary>
        ''' Array items are written as repeated "return" elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As tipoProcessoED()
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As tipoProcessoED())
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' The only request here with two body parts: a criterion and the process types to link to it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoCriterioFpt", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaTipoCriterioFptRequest
        
        ''' <summary>
        ''' Order 0 places the criterion element before the list of types.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscFptED
        
        ''' <summary>
        ''' Order 1 puts the repeated "arg1" elements after arg0; changing the order changes the XML
        ''' the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1() As tipoProcessoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Both references are stored as given; an empty or Nothing array is passed on without
        ''' checks.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscFptED, ByVal arg1() As tipoProcessoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no body members, so the reply carries only the wrapper element and serves only as
    ''' confirmation that the call finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoCriterioFptResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaTipoCriterioFptResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase opens and caches a channel for the contract interface; this class implements the
    ''' interface so the plain methods can reach the channel through it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class TipoProcessoFptRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl)
        Implements TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl
        
        ''' <summary>
        ''' Uses the single endpoint for this contract in the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Chooses a named endpoint entry from configuration, for when several entries exist for
        ''' the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding settings but sends to the given address instead of
        ''' the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes a prepared EndpointAddress object.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: binding and address come entirely from code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Advanced browsability hides this member from default IntelliSense, leaving the plain
        ''' alteraQtdItemFpt as the visible entry point.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoFptWS_TipoProcessoFptRNImpl_alteraQtdItemFpt(ByVal request As TELLEREN.TipoProcessoFptWS.alteraQtdItemFptRequest) As TELLEREN.TipoProcessoFptWS.alteraQtdItemFptResponse1 Implements TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl.alteraQtdItemFpt
            ' Any communication or fault exception from the channel reaches the caller, since
            ' nothing here catches it.
            Return MyBase.Channel.alteraQtdItemFpt(request)
        End Function
        
        ''' <summary>
        ''' One-way in effect for the caller: the response object is received but nothing from it is
        ''' returned.
        ''' </summary>
        Public Sub alteraQtdItemFpt(ByVal arg0 As TELLEREN.TipoProcessoFptWS.tipoProcessoED)
            Dim inValue As TELLEREN.TipoProcessoFptWS.alteraQtdItemFptRequest = New TELLEREN.TipoProcessoFptWS.alteraQtdItemFptRequest()
            inValue.arg0 = arg0
            ' Casting Me to the interface sends the call through the explicit implementation,
            ' which forwards to the channel.
            Dim retVal As TELLEREN.TipoProcessoFptWS.alteraQtdItemFptResponse1 = CType(Me,TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl).alteraQtdItemFpt(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoFptWS_TipoProcessoFptRNImpl_listaTipoProcessoQtdItemFpt(ByVal request As TELLEREN.TipoProcessoFptWS.listaTipoProcessoQtdItemFptRequest) As TELLEREN.TipoProcessoFptWS.listaTipoProcessoQtdItemFptResponse Implements TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl.listaTipoProcessoQtdItemFpt
            Return MyBase.Channel.listaTipoProcessoQtdItemFpt(request)
        End Function
        
        ''' <summary>
        ''' Wraps a single process type as the query argument and returns the array from the
        ''' response's "return" field.
        ''' </summary>
        Public Function listaTipoProcessoQtdItemFpt(ByVal arg0 As TELLEREN.TipoProcessoFptWS.tipoProcessoED) As TELLEREN.TipoProcessoFptWS.tipoProcessoED()
            Dim inValue As TELLEREN.TipoProcessoFptWS.listaTipoProcessoQtdItemFptRequest = New TELLEREN.TipoProcessoFptWS.listaTipoProcessoQtdItemFptRequest()
            inValue.arg0 = arg0
            ' Goes through the interface method, so every call passes through the same forwarding
            ' path to the channel.
            Dim retVal As TELLEREN.TipoProcessoFptWS.listaTipoProcessoQtdItemFptResponse = CType(Me,TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl).listaTipoProcessoQtdItemFpt(inValue)
            ' Returns the deserialized array exactly as the response holds it, without copying or
            ' filtering.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoFptWS_TipoProcessoFptRNImpl_listaTipoProcessoDisponiveisFpt(ByVal request As TELLEREN.TipoProcessoFptWS.listaTipoProcessoDisponiveisFptRequest) As TELLEREN.TipoProcessoFptWS.listaTipoProcessoDisponiveisFptResponse Implements TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl.listaTipoProcessoDisponiveisFpt
            Return MyBase.Channel.listaTipoProcessoDisponiveisFpt(request)
        End Function
        
        ''' <summary>
        ''' Takes a criterion and returns the matching process types; the response wrapper is
        ''' unwrapped before returning.
        ''' </summary>
        Public Function listaTipoProcessoDisponiveisFpt(ByVal arg0 As TELLEREN.TipoProcessoFptWS.tipoProcessoCriterioFptED) As TELLEREN.TipoProcessoFptWS.tipoProcessoED()
            Dim inValue As TELLEREN.TipoProcessoFptWS.listaTipoProcessoDisponiveisFptRequest = New TELLEREN.TipoProcessoFptWS.listaTipoProcessoDisponiveisFptRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.TipoProcessoFptWS.listaTipoProcessoDisponiveisFptResponse = CType(Me,TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl).listaTipoProcessoDisponiveisFpt(inValue)
            ' The caller receives only the array, not the response wrapper.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoFptWS_TipoProcessoFptRNImpl_listaAssociadosFpt(ByVal request As TELLEREN.TipoProcessoFptWS.listaAssociadosFptRequest) As TELLEREN.TipoProcessoFptWS.listaAssociadosFptResponse Implements TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl.listaAssociadosFpt
            Return MyBase.Channel.listaAssociadosFpt(request)
        End Function
        
        ''' <summary>
        ''' Same flow as the available-types method, but uses the associated-types operation and its
        ''' wrapper names.
        ''' </summary>
        Public Function listaAssociadosFpt(ByVal arg0 As TELLEREN.TipoProcessoFptWS.tipoProcessoCriterioFptED) As TELLEREN.TipoProcessoFptWS.tipoProcessoED()
            Dim inValue As TELLEREN.TipoProcessoFptWS.listaAssociadosFptRequest = New TELLEREN.TipoProcessoFptWS.listaAssociadosFptRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.TipoProcessoFptWS.listaAssociadosFptResponse = CType(Me,TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl).listaAssociadosFpt(inValue)
            ' Returns the response's array directly.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Shares its name with the two-argument Sub below; the compiler picks the overload from
        ''' the parameter types, so passing a request object lands here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function associaTipoCriterioFpt(ByVal request As TELLEREN.TipoProcessoFptWS.associaTipoCriterioFptRequest) As TELLEREN.TipoProcessoFptWS.associaTipoCriterioFptResponse1 Implements TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl.associaTipoCriterioFpt
            Return MyBase.Channel.associaTipoCriterioFpt(request)
        End Function
        
        ''' <summary>
        ''' Wraps both arguments in one request and makes the call; nothing is returned, because the
        ''' response has no body.
        ''' </summary>
        Public Sub associaTipoCriterioFpt(ByVal arg0 As TELLEREN.TipoProcessoFptWS.criterioFiscFptED, ByVal arg1() As TELLEREN.TipoProcessoFptWS.tipoProcessoED)
            Dim inValue As TELLEREN.TipoProcessoFptWS.associaTipoCriterioFptRequest = New TELLEREN.TipoProcessoFptWS.associaTipoCriterioFptRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The cast forces the call to the interface method; without it, the name alone would
            ' resolve by overload to the request-taking function above, which also forwards to the
            ' channel.
            Dim retVal As TELLEREN.TipoProcessoFptWS.associaTipoCriterioFptResponse1 = CType(Me,TELLEREN.TipoProcessoFptWS.TipoProcessoFptRNImpl).associaTipoCriterioFpt(inValue)
        End Sub
    End Class
End Namespace
