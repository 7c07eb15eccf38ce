' Wraps a remote service operating on parametroED records in a WCF client built on ClientBase.
' Each operation has two entry points. One is an interface method that passes a request message
' object straight to the base class Channel. The other is a public method that takes plain
' arguments, packs them into the matching request object, calls the interface method through a
' cast of Me, and returns the response's return field where there is one. The constructors only
' choose how ClientBase finds the endpoint and binding; every call then shares the channel that
' ClientBase holds.
Imports System.ServiceModel
Imports System.CodeDom.Compiler

Namespace ParametroWS
''' <summary>
''' Inheriting ClientBase provides the Channel property typed as the contract. Implementing the same
''' contract lets the convenience methods reach each operation through an interface cast.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ParametroRNImplClient
    Inherits System.ServiceModel.ClientBase(Of TELLEREN.ParametroWS.ParametroRNImpl)
    Implements TELLEREN.ParametroWS.ParametroRNImpl
    
    ''' <summary>
    ''' Uses the endpoint for this contract from the application configuration. ClientBase throws if
    ''' no matching endpoint is configured, or if more than one matches without a name being given.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' The string address replaces the address in the named configuration entry, while the binding
    ''' still comes from configuration.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Binding and address are both supplied in code, so no configuration entry is read.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Advanced browsability hides these message-level members from IntelliSense. The explicitly
    ''' named interface implementations leave the short names free for the convenience methods.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ParametroWS_ParametroRNImpl_altera(ByVal request As TELLEREN.ParametroWS.alteraRequest) As TELLEREN.ParametroWS.alteraResponse1 Implements TELLEREN.ParametroWS.ParametroRNImpl.altera
        ' Faults and communication exceptions from the channel reach the caller unchanged.
        Return MyBase.Channel.altera(request)
    End Function
    
    Public Sub altera(ByVal arg0 As TELLEREN.ParametroWS.parametroED)
        Dim inValue As TELLEREN.ParametroWS.alteraRequest = New TELLEREN.ParametroWS.alteraRequest()
        inValue.arg0 = arg0
        ' The cast routes the call to the interface implementation above. The method returns only
        ' once the reply arrives and passes no value back to its caller.
        Dim retVal As TELLEREN.ParametroWS.alteraResponse1 = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).altera(inValue)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ParametroWS_ParametroRNImpl_consultaSimples(ByVal request As TELLEREN.ParametroWS.consultaSimplesRequest) As TELLEREN.ParametroWS.consultaSimplesResponse1 Implements TELLEREN.ParametroWS.ParametroRNImpl.consultaSimples
        Return MyBase.Channel.consultaSimples(request)
    End Function
    
    Public Function consultaSimples(ByVal arg0 As TELLEREN.ParametroWS.parametroED) As TELLEREN.ParametroWS.parametroED
        Dim inValue As TELLEREN.ParametroWS.consultaSimplesRequest = New TELLEREN.ParametroWS.consultaSimplesRequest()
        inValue.arg0 = arg0
        Dim retVal As TELLEREN.ParametroWS.consultaSimplesResponse1 = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).consultaSimples(inValue)
        ' Square brackets escape the reserved word Return so that it can be used as the field
        ' name.
        Return retVal.[return]
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ParametroWS_ParametroRNImpl_consulta(ByVal request As TELLEREN.ParametroWS.consultaRequest) As TELLEREN.ParametroWS.consultaResponse1 Implements TELLEREN.ParametroWS.ParametroRNImpl.consulta
        Return MyBase.Channel.consulta(request)
    End Function
    
    Public Function consulta(ByVal arg0 As TELLEREN.ParametroWS.parametroED) As TELLEREN.ParametroWS.parametroED
        Dim inValue As TELLEREN.ParametroWS.consultaRequest = New TELLEREN.ParametroWS.consultaRequest()
        inValue.arg0 = arg0
        Dim retVal As TELLEREN.ParametroWS.consultaResponse1 = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).consulta(inValue)
        Return retVal.[return]
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ParametroWS_ParametroRNImpl_excluiLista(ByVal request As TELLEREN.ParametroWS.excluiListaRequest) As TELLEREN.ParametroWS.excluiListaResponse1 Implements TELLEREN.ParametroWS.ParametroRNImpl.excluiLista
        Return MyBase.Channel.excluiLista(request)
    End Function
    
    ''' <summary>
    ''' The whole array travels in a single request, not as one call per element.
    ''' </summary>
    Public Sub excluiLista(ByVal arg0() As TELLEREN.ParametroWS.parametroED)
        Dim inValue As TELLEREN.ParametroWS.excluiListaRequest = New TELLEREN.ParametroWS.excluiListaRequest()
        inValue.arg0 = arg0
        Dim retVal As TELLEREN.ParametroWS.excluiListaResponse1 = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).excluiLista(inValue)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ParametroWS_ParametroRNImpl_exclui(ByVal request As TELLEREN.ParametroWS.excluiRequest) As TELLEREN.ParametroWS.excluiResponse1 Implements TELLEREN.ParametroWS.ParametroRNImpl.exclui
        Return MyBase.Channel.exclui(request)
    End Function
    
    Public Sub exclui(ByVal arg0 As TELLEREN.ParametroWS.parametroED)
        Dim inValue As TELLEREN.ParametroWS.excluiRequest = New TELLEREN.ParametroWS.excluiRequest()
        inValue.arg0 = arg0
        ' Like altera, this returns nothing; a failure surfaces only as an exception from the
        ' channel.
        Dim retVal As TELLEREN.ParametroWS.excluiResponse1 = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).exclui(inValue)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function ParametroWS_ParametroRNImpl_inclui(ByVal request As TELLEREN.ParametroWS.incluiRequest) As TELLEREN.ParametroWS.incluiResponse1 Implements TELLEREN.ParametroWS.ParametroRNImpl.inclui
        Return MyBase.Channel.inclui(request)
    End Function
    
    Public Function inclui(ByVal arg0 As TELLEREN.ParametroWS.parametroED) As TELLEREN.ParametroWS.parametroED
        Dim inValue As TELLEREN.ParametroWS.incluiRequest = New TELLEREN.ParametroWS.incluiRequest()
        inValue.arg0 = arg0
        Dim retVal As TELLEREN.ParametroWS.incluiResponse1 = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).inclui(inValue)
        ' Returns the parametroED sent back by the service, which is a separate object from arg0.
        Return retVal.[return]
    End Function
    
    ''' <summary>
    ''' Unlike the other operations, this interface member keeps its plain name. The convenience
    ''' overload below therefore shares the name and is told apart only by its parameter types.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function lista(ByVal request As TELLEREN.ParametroWS.listaRequest) As TELLEREN.ParametroWS.listaResponse Implements TELLEREN.ParametroWS.ParametroRNImpl.lista
        Return MyBase.Channel.lista(request)
    End Function
    
    Public Function lista(ByVal arg0 As TELLEREN.ParametroWS.parametroED, ByVal arg1 As TELLEREN.ParametroWS.propriedadesLista) As TELLEREN.ParametroWS.parametroED()
        Dim inValue As TELLEREN.ParametroWS.listaRequest = New TELLEREN.ParametroWS.listaRequest()
        inValue.arg0 = arg0
        inValue.arg1 = arg1
        ' The interface cast forces the listaRequest overload, so the call goes through the
        ' channel rather than back into this two-argument method.
        Dim retVal As TELLEREN.ParametroWS.listaResponse = CType(Me,TELLEREN.ParametroWS.ParametroRNImpl).lista(inValue)
        Return retVal.[return]
    End Function
End Class
End Namespace
