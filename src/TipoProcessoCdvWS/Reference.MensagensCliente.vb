' Defines the request and response message shapes for a remote SOAP service reached through WCF,
' plus a client proxy that sends them. Each convenience method on TipoProcessoCdvRNImplClient
' packs its plain arguments into a request object. It then calls its own explicit interface member
' through a cast, and that member forwards the object to the ClientBase channel, which serializes
' it into a wrapped SOAP body. On return, the functions hand back only the response's return
' array, while the Sub variants discard the response. No state is kept between calls beyond what
' ClientBase itself holds.
Imports System.ComponentModel
Imports System.ServiceModel

Namespace TipoProcessoCdvWS
    
    ''' <summary>
    ''' With IsWrapped set, the body is a single element named by WrapperName in the wrapper
    ''' namespace, and the members below become its children; changing either value stops messages
    ''' from matching what the service sends and expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoQtdItemCdvResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoQtdItemCdvResponse
        
        ''' <summary>
        ''' XmlElementAttribute on an array makes XmlSerializer write each tipoProcessoED as a
        ''' separate sibling element named return, with no enclosing array element; Unqualified
        ''' means those children carry no namespace, so the service's reply must use the same shape
        ''' for items to bind.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As tipoProcessoED()
        
        ''' <summary>
        ''' The parameterless constructor lets the serializer create an empty instance before
        ''' filling fields from the incoming message.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's array reference as is; no copy is made, so later changes to that
        ''' array are visible through this field.
        ''' </summary>
        Public Sub New(ByVal [return] As tipoProcessoED())
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoDisponiveisCdv", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoDisponiveisCdvRequest
        
        ''' <summary>
        ''' Order:=0 fixes arg0 as the first child of the wrapper element; with no explicit element
        ''' name, the field name arg0 is used on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoCriterioCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As tipoProcessoCriterioCdvED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Same wrapped-array shape as listaTipoProcessoQtdItemCdvResponse; only the wrapper element
    ''' name differs, and that name is what ties each response to its operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoDisponiveisCdvResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoDisponiveisCdvResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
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
    ''' Takes the same tipoProcessoCriterioCdvED argument as listaTipoProcessoDisponiveisCdvRequest,
    ''' so only the wrapper name tells the service which operation to run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociadosCdv", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAssociadosCdvRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoCriterioCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As tipoProcessoCriterioCdvED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociadosCdvResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAssociadosCdvResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoCriterioCdv", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaTipoCriterioCdvRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscCdvED
        
        ''' <summary>
        ''' Order:=1 places the repeated arg1 elements after arg0; arg1 is flattened like the return
        ''' arrays, so an empty array or Nothing sends no arg1 elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As tipoProcessoED()
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscCdvED, ByVal arg1() As tipoProcessoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no body members, so it matches a reply that is only the empty
    ''' associaTipoCriterioCdvResponse wrapper element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoCriterioCdvResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaTipoCriterioCdvResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase supplies the channel, configuration and lifetime handling, and this class adds
    ''' the typed calls; because ClientBase is IDisposable, owners should Close the client after
    ''' use, or Abort it once the channel has faulted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TipoProcessoCdvRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl)
        Implements TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl
        
        ''' <summary>
        ''' Reads the endpoint for this contract from the application configuration file.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration; the next two overloads keep that
        ''' element's binding but replace its address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code from a binding and an address, so no configuration
        ''' entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Passes the request straight to the channel; marked Advanced so editors may hide it,
        ''' steering callers to the parameter-based overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoCdvWS_TipoProcessoCdvRNImpl_alteraQtdItemCdv(ByVal request As TELLEREN.TipoProcessoCdvWS.alteraQtdItemCdvRequest) As TELLEREN.TipoProcessoCdvWS.alteraQtdItemCdvResponse1 Implements TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl.alteraQtdItemCdv
            Return MyBase.Channel.alteraQtdItemCdv(request)
        End Function
        
        ''' <summary>
        ''' Wraps the single argument in a request and calls through the interface cast, because the
        ''' explicit member is reached by its interface name; exceptions from the channel, such as
        ''' faults or communication errors, propagate uncaught.
        ''' </summary>
        Public Sub alteraQtdItemCdv(ByVal arg0 As TELLEREN.TipoProcessoCdvWS.tipoProcessoED)
            Dim inValue As TELLEREN.TipoProcessoCdvWS.alteraQtdItemCdvRequest = New TELLEREN.TipoProcessoCdvWS.alteraQtdItemCdvRequest()
            inValue.arg0 = arg0
            ' The response is stored but never read, so the caller gets no result; the call still
            ' waits for the service's reply before returning.
            Dim retVal As TELLEREN.TipoProcessoCdvWS.alteraQtdItemCdvResponse1 = CType(Me,TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl).alteraQtdItemCdv(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoCdvWS_TipoProcessoCdvRNImpl_listaTipoProcessoQtdItemCdv(ByVal request As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoQtdItemCdvRequest) As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoQtdItemCdvResponse Implements TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl.listaTipoProcessoQtdItemCdv
            Return MyBase.Channel.listaTipoProcessoQtdItemCdv(request)
        End Function
        
        ''' <summary>
        ''' For example, a reply holding three return elements comes back here as a tipoProcessoED
        ''' array of length three, in the order they appeared.
        ''' </summary>
        Public Function listaTipoProcessoQtdItemCdv(ByVal arg0 As TELLEREN.TipoProcessoCdvWS.tipoProcessoED) As TELLEREN.TipoProcessoCdvWS.tipoProcessoED()
            Dim inValue As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoQtdItemCdvRequest = New TELLEREN.TipoProcessoCdvWS.listaTipoProcessoQtdItemCdvRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoQtdItemCdvResponse = CType(Me,TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl).listaTipoProcessoQtdItemCdv(inValue)
            ' The array is passed back as received, with no check for Nothing or emptiness.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoCdvWS_TipoProcessoCdvRNImpl_listaTipoProcessoDisponiveisCdv(ByVal request As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoDisponiveisCdvRequest) As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoDisponiveisCdvResponse Implements TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl.listaTipoProcessoDisponiveisCdv
            Return MyBase.Channel.listaTipoProcessoDisponiveisCdv(request)
        End Function
        
        ''' <summary>
        ''' Follows the same pack, call and unpack path as listaTipoProcessoQtdItemCdv; only the
        ''' request type and wrapper name differ.
        ''' </summary>
        Public Function listaTipoProcessoDisponiveisCdv(ByVal arg0 As TELLEREN.TipoProcessoCdvWS.tipoProcessoCriterioCdvED) As TELLEREN.TipoProcessoCdvWS.tipoProcessoED()
            Dim inValue As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoDisponiveisCdvRequest = New TELLEREN.TipoProcessoCdvWS.listaTipoProcessoDisponiveisCdvRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.TipoProcessoCdvWS.listaTipoProcessoDisponiveisCdvResponse = CType(Me,TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl).listaTipoProcessoDisponiveisCdv(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function TipoProcessoCdvWS_TipoProcessoCdvRNImpl_listaAssociadosCdv(ByVal request As TELLEREN.TipoProcessoCdvWS.listaAssociadosCdvRequest) As TELLEREN.TipoProcessoCdvWS.listaAssociadosCdvResponse Implements TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl.listaAssociadosCdv
            Return MyBase.Channel.listaAssociadosCdv(request)
        End Function
        
        ''' <summary>
        ''' Shares its argument type with listaTipoProcessoDisponiveisCdv, so only the method chosen
        ''' decides which operation the service runs.
        ''' </summary>
        Public Function listaAssociadosCdv(ByVal arg0 As TELLEREN.TipoProcessoCdvWS.tipoProcessoCriterioCdvED) As TELLEREN.TipoProcessoCdvWS.tipoProcessoED()
            Dim inValue As TELLEREN.TipoProcessoCdvWS.listaAssociadosCdvRequest = New TELLEREN.TipoProcessoCdvWS.listaAssociadosCdvRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.TipoProcessoCdvWS.listaAssociadosCdvResponse = CType(Me,TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl).listaAssociadosCdv(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other explicit members, this one is public under the plain operation name, so
        ''' it overloads the Sub below; VB picks between them by argument types, a request object
        ''' versus a criterion plus an array.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function associaTipoCriterioCdv(ByVal request As TELLEREN.TipoProcessoCdvWS.associaTipoCriterioCdvRequest) As TELLEREN.TipoProcessoCdvWS.associaTipoCriterioCdvResponse1 Implements TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl.associaTipoCriterioCdv
            Return MyBase.Channel.associaTipoCriterioCdv(request)
        End Function
        
        ''' <summary>
        ''' The order of the two assignments has no effect on the message, since wire order comes
        ''' from the Order values on the request fields: arg0, then arg1.
        ''' </summary>
        Public Sub associaTipoCriterioCdv(ByVal arg0 As TELLEREN.TipoProcessoCdvWS.criterioFiscCdvED, ByVal arg1() As TELLEREN.TipoProcessoCdvWS.tipoProcessoED)
            Dim inValue As TELLEREN.TipoProcessoCdvWS.associaTipoCriterioCdvRequest = New TELLEREN.TipoProcessoCdvWS.associaTipoCriterioCdvRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The interface cast selects the request-object member unambiguously; the empty
            ' response is then discarded.
            Dim retVal As TELLEREN.TipoProcessoCdvWS.associaTipoCriterioCdvResponse1 = CType(Me,TELLEREN.TipoProcessoCdvWS.TipoProcessoCdvRNImpl).associaTipoCriterioCdv(inValue)
        End Sub
    End Class
End Namespace
