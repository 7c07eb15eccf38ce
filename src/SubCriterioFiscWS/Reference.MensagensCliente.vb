' Defines the wrapped SOAP message bodies for several operations, and a client that calls the
' remote service through a WCF channel. Each typed method on the client builds a request wrapper
' and stores its arguments in the wrapper's fields. It then calls the matching interface member on
' itself through CType(Me, SubCriterioFiscRNImpl). That member hands the wrapper to MyBase.Channel
' and returns the response wrapper, and the typed method takes the [return] field out of it.
' Operations with no result return nothing to the caller, and no state is kept between calls apart
' from what ClientBase holds for the channel.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SubCriterioFiscWS
    
    ''' <summary>
    ''' Response body for incluiAssociacao. With IsWrapped true, the single member is serialized
    ''' inside an incluiAssociacaoResponse element in the service namespace. DebuggerStepThrough
    ''' makes the debugger step over this class's code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiAssociacaoResponse", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiAssociacaoResponse1
        
        ''' <summary>
        ''' Brackets let the VB keyword Return serve as the field name, so the XML child element is
        ''' named return. Unqualified Form writes that child without a namespace, even though the
        ''' wrapper element has one.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://subcriteriofisc.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As subCritAssocCritED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given value as it is. The parameterless constructor above leaves [return] as
        ''' Nothing until something assigns it.
        ''' </summary>
        Public Sub New(ByVal [return] As subCritAssocCritED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for the list form of the association insert, wrapped in an
    ''' incluiAssociacaoLista element in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiAssociacaoLista", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiAssociacaoListaRequest
        
        ''' <summary>
        ''' Because XmlElement names an array member, each item is written as a repeated arg0
        ''' element directly inside the wrapper, with no enclosing array element. A Nothing array
        ''' and an empty array both produce no arg0 elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://subcriteriofisc.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As subCritAssocCritED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As subCritAssocCritED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for the list insert. The order in which its attributes are listed differs from the
    ''' other classes, but that order has no effect on the contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiAssociacaoListaResponse", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiAssociacaoListaResponse
        
        ''' <summary>
        ''' Returned items are read from repeated return elements and collected into this array, in
        ''' the same flattened form as the request's arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://subcriteriofisc.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As subCritAssocCritED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As subCritAssocCritED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for associa. Its body carries an array of subCriterioFiscED rather than association
    ''' objects, written as repeated arg0 elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associa", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class associaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://subcriteriofisc.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As subCriterioFiscED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As subCriterioFiscED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase supplies and manages the channel. Each operation appears twice: once as the
    ''' explicit interface member taking the message object, and once as a typed method that callers
    ''' use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SubCriterioFiscRNImplClient
        Inherits System.ServiceModel.ClientBase(Of SubCriterioFiscRNImpl)
        Implements SubCriterioFiscRNImpl
        
        ''' <summary>
        ''' The constructors only pass their arguments to ClientBase. It resolves binding and
        ''' address from configuration, by the default endpoint or by the given endpoint name, or
        ''' takes them directly from the binding and address objects in the last overload.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this message-level form from normal member lists. It
        ''' forwards the wrapper unchanged, so any communication or fault exception from the channel
        ''' reaches the caller directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_altera(ByVal request As alteraRequest) As alteraResponse1 Implements SubCriterioFiscRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        Public Function altera(ByVal arg0 As subCriterioFiscED) As subCriterioFiscED
            Dim inValue As alteraRequest = New alteraRequest()
            inValue.arg0 = arg0
            ' The call goes through the interface cast rather than naming the long method
            ' directly. This routes to whichever member implements SubCriterioFiscRNImpl.altera,
            ' which here is the method just above.
            Dim retVal As alteraResponse1 = CType(Me,SubCriterioFiscRNImpl).altera(inValue)
            ' A reply without a return element leaves this field Nothing, and that Nothing is what
            ' the caller receives.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_consulta(ByVal request As consultaRequest) As consultaResponse1 Implements SubCriterioFiscRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        Public Function consulta(ByVal arg0 As subCriterioFiscED) As subCriterioFiscED
            Dim inValue As consultaRequest = New consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As consultaResponse1 = CType(Me,SubCriterioFiscRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1 Implements SubCriterioFiscRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' This operation has no result to pass back. The call completes when the reply message
        ''' arrives, and any failure surfaces as an exception from the channel.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As subCriterioFiscED)
            Dim inValue As excluiListaRequest = New excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As excluiListaResponse1 = CType(Me,SubCriterioFiscRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_exclui(ByVal request As excluiRequest) As excluiResponse1 Implements SubCriterioFiscRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        Public Sub exclui(ByVal arg0 As subCriterioFiscED)
            Dim inValue As excluiRequest = New excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As excluiResponse1 = CType(Me,SubCriterioFiscRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_inclui(ByVal request As incluiRequest) As incluiResponse1 Implements SubCriterioFiscRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        Public Function inclui(ByVal arg0 As subCriterioFiscED) As subCriterioFiscED
            Dim inValue As incluiRequest = New incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As incluiResponse1 = CType(Me,SubCriterioFiscRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, the message-level member here has the same name, lista, as
        ''' the typed overload below. VB chooses between them by the number and types of the
        ''' arguments.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As listaRequest) As listaResponse Implements SubCriterioFiscRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Sends the filter object as arg0 and the list properties as arg1 in a single request,
        ''' then returns the array from the reply as it is.
        ''' </summary>
        Public Function lista(ByVal arg0 As subCriterioFiscED, ByVal arg1 As propriedadesLista) As subCriterioFiscED()
            Dim inValue As listaRequest = New listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As listaResponse = CType(Me,SubCriterioFiscRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function listaAtivos(ByVal request As listaAtivosRequest) As listaAtivosResponse Implements SubCriterioFiscRNImpl.listaAtivos
            Return MyBase.Channel.listaAtivos(request)
        End Function
        
        ''' <summary>
        ''' Follows the same two-argument pattern as lista, but calls the listaAtivos operation.
        ''' </summary>
        Public Function listaAtivos(ByVal arg0 As subCriterioFiscED, ByVal arg1 As propriedadesLista) As subCriterioFiscED()
            Dim inValue As listaAtivosRequest = New listaAtivosRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As listaAtivosResponse = CType(Me,SubCriterioFiscRNImpl).listaAtivos(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_incluiAssociacao(ByVal request As incluiAssociacaoRequest) As incluiAssociacaoResponse1 Implements SubCriterioFiscRNImpl.incluiAssociacao
            Return MyBase.Channel.incluiAssociacao(request)
        End Function
        
        Public Function incluiAssociacao(ByVal arg0 As subCritAssocCritED) As subCritAssocCritED
            Dim inValue As incluiAssociacaoRequest = New incluiAssociacaoRequest()
            inValue.arg0 = arg0
            Dim retVal As incluiAssociacaoResponse1 = CType(Me,SubCriterioFiscRNImpl).incluiAssociacao(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_incluiAssociacaoLista(ByVal request As incluiAssociacaoListaRequest) As incluiAssociacaoListaResponse Implements SubCriterioFiscRNImpl.incluiAssociacaoLista
            Return MyBase.Channel.incluiAssociacaoLista(request)
        End Function
        
        ''' <summary>
        ''' Sends the whole array in one round trip instead of one incluiAssociacao call per item.
        ''' The array returned is the one from the reply, not the argument array.
        ''' </summary>
        Public Function incluiAssociacaoLista(ByVal arg0() As subCritAssocCritED) As subCritAssocCritED()
            Dim inValue As incluiAssociacaoListaRequest = New incluiAssociacaoListaRequest()
            inValue.arg0 = arg0
            Dim retVal As incluiAssociacaoListaResponse = CType(Me,SubCriterioFiscRNImpl).incluiAssociacaoLista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubCriterioFiscWS_SubCriterioFiscRNImpl_associa(ByVal request As associaRequest) As associaResponse1 Implements SubCriterioFiscRNImpl.associa
            Return MyBase.Channel.associa(request)
        End Function
        
        ''' <summary>
        ''' Like excluiLista, this takes an array and gives the caller no result. Failures arrive
        ''' only as exceptions.
        ''' </summary>
        Public Sub associa(ByVal arg0() As subCriterioFiscED)
            Dim inValue As associaRequest = New associaRequest()
            inValue.arg0 = arg0
            Dim retVal As associaResponse1 = CType(Me,SubCriterioFiscRNImpl).associa(inValue)
        End Sub
    End Class
End Namespace
