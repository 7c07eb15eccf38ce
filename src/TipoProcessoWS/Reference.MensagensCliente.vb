' Defines the SOAP message shapes and the client proxy used to call a remote service through WCF
' under the TipoProcessoRNImpl contract. Each request class carries the call's arguments as arg0
' or arg1, and each response class carries the result as [return]; their MessageContract
' attributes fix the wrapper element name and namespace written on the wire.
' TipoProcessoRNImplClient derives from ClientBase over that contract. For each operation it has a
' hidden method that passes a whole request object to MyBase.Channel. A public method builds that
' request from plain arguments, calls the hidden method through the interface and unwraps the
' response.
Namespace TipoProcessoWS
  
  ''' <summary>
  ''' IsWrapped with WrapperName puts the body members inside one element named
  ''' listaTipoProcessoQtdItemResponse in the given namespace; the message is matched on that name
  ''' and namespace, not on the class name. DebuggerStepThrough makes the debugger step over these
  ''' members.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoQtdItemResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class listaTipoProcessoQtdItemResponse
      
      ''' <summary>
      ''' Under XmlSerializer, XmlElementAttribute on an array writes each item as its own sibling
      ''' element named return, with no enclosing list element. Unqualified writes those child
      ''' elements without a namespace while the wrapper keeps one.
      ''' </summary>
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public [return]() As tipoProcessoED
      
      ''' <summary>
      ''' The parameterless constructor lets the serializer create an empty instance before it fills
      ''' the field.
      ''' </summary>
      Public Sub New()
          MyBase.New
      End Sub
      
      ''' <summary>
      ''' Assigns the caller's array reference, so later changes to that array show through this
      ''' field.
      ''' </summary>
      Public Sub New(ByVal [return]() As tipoProcessoED)
          MyBase.New
          Me.[return] = [return]
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class consultaSimplesRequest
      
      ''' <summary>
      ''' Order:=0 places arg0 first in the wrapper; with one body member it matters only once
      ''' members are added, as associaTipoCriterioRequest does with arg0 and arg1.
      ''' </summary>
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public arg0 As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal arg0 As tipoProcessoED)
          MyBase.New
          Me.arg0 = arg0
      End Sub
  End Class
  
  ''' <summary>
  ''' The class is named consultaSimplesResponse1 but the wire wrapper is consultaSimplesResponse;
  ''' WrapperName, not the class name, decides what is read, so renaming the class does not change
  ''' the message.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class consultaSimplesResponse1
      
      ''' <summary>
      ''' A single object result rather than an array, so the body holds at most one return element.
      ''' </summary>
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public [return] As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal [return] As tipoProcessoED)
          MyBase.New
          Me.[return] = [return]
      End Sub
  End Class
  
  ''' <summary>
  ''' consulta and consultaSimples both send a tipoProcessoED and get one back; their messages
  ''' differ in the wrapper names consulta and consultaResponse.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class consultaRequest
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public arg0 As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal arg0 As tipoProcessoED)
          MyBase.New
          Me.arg0 = arg0
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class consultaResponse1
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public [return] As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal [return] As tipoProcessoED)
          MyBase.New
          Me.[return] = [return]
      End Sub
  End Class
  
  ''' <summary>
  ''' Unlike the consulta requests, this one and listaAssociadosRequest send a
  ''' tipoProcessoCriterioED as arg0 and get back an array of tipoProcessoED.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoDisponiveis", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class listaTipoProcessoDisponiveisRequest
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public arg0 As tipoProcessoCriterioED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal arg0 As tipoProcessoCriterioED)
          MyBase.New
          Me.arg0 = arg0
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoDisponiveisResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class listaTipoProcessoDisponiveisResponse
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public [return]() As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal [return]() As tipoProcessoED)
          MyBase.New
          Me.[return] = [return]
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociados", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class listaAssociadosRequest
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public arg0 As tipoProcessoCriterioED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal arg0 As tipoProcessoCriterioED)
          MyBase.New
          Me.arg0 = arg0
      End Sub
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="listaAssociadosResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class listaAssociadosResponse
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public [return]() As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal [return]() As tipoProcessoED)
          MyBase.New
          Me.[return] = [return]
      End Sub
  End Class
  
  ''' <summary>
  ''' Two body members: Order 0 writes the criterioFiscalizacaoVeiED first, then Order 1 writes each
  ''' tipoProcessoED of arg1 as a repeated arg1 element.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoCriterio", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class associaTipoCriterioRequest
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public arg0 As criterioFiscalizacaoVeiED
      
      <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", Order:=1), System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
      Public arg1() As tipoProcessoED
      
      Public Sub New()
          MyBase.New
      End Sub
      
      Public Sub New(ByVal arg0 As criterioFiscalizacaoVeiED, ByVal arg1() As tipoProcessoED)
          MyBase.New
          Me.arg0 = arg0
          Me.arg1 = arg1
      End Sub
  End Class
  
  ''' <summary>
  ''' Has no body members, so the response wrapper is empty and its arrival only tells the caller
  ''' that the operation completed without a fault.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute(),  _
   System.ServiceModel.MessageContractAttribute(WrapperName:="associaTipoCriterioResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
  Public Class associaTipoCriterioResponse1
      
      Public Sub New()
          MyBase.New
      End Sub
  End Class
  
  ''' <summary>
  ''' Inherits channel creation, opening and closing from ClientBase and also implements
  ''' TipoProcessoRNImpl itself, so an instance can be handed to code that expects the contract
  ''' interface.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
   System.Diagnostics.DebuggerStepThroughAttribute()>  _
  Public Class TipoProcessoRNImplClient
      Inherits System.ServiceModel.ClientBase(Of TELLEREN.TipoProcessoWS.TipoProcessoRNImpl)
      Implements TELLEREN.TipoProcessoWS.TipoProcessoRNImpl
      
      ''' <summary>
      ''' Uses the endpoint configured for the TipoProcessoRNImpl contract in the application
      ''' configuration file; ClientBase throws when it cannot pick one.
      ''' </summary>
      Public Sub New()
          MyBase.New
      End Sub
      
      ''' <summary>
      ''' Selects a named endpoint element from configuration; the next two overloads keep that
      ''' element's binding and behaviors but replace its address with remoteAddress.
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
      ''' Needs no configuration at all, because the binding and the address are both supplied in
      ''' code.
      ''' </summary>
      Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
          MyBase.New(binding, remoteAddress)
      End Sub
      
      ''' <summary>
      ''' Hidden from IntelliSense by EditorBrowsable Advanced, this is the explicit implementation
      ''' of the contract's alteraQtdItem. It sends the request object unchanged through
      ''' MyBase.Channel, so any fault or communication exception from the channel propagates from
      ''' here uncaught.
      ''' </summary>
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function TipoProcessoWS_TipoProcessoRNImpl_alteraQtdItem(ByVal request As alteraQtdItemRequest) As alteraQtdItemResponse1 Implements TipoProcessoRNImpl.alteraQtdItem
          Return MyBase.Channel.alteraQtdItem(request)
      End Function
      
      ''' <summary>
      ''' Wraps arg0 in a new request and calls through CType(Me, TipoProcessoRNImpl) to reach the
      ''' request-taking implementation; the response is assigned to retVal and not used, so the Sub
      ''' returns nothing.
      ''' </summary>
      Public Sub alteraQtdItem(ByVal arg0 As tipoProcessoED)
          Dim inValue As alteraQtdItemRequest = New alteraQtdItemRequest()
          inValue.arg0 = arg0
          Dim retVal As alteraQtdItemResponse1 = CType(Me,TipoProcessoRNImpl).alteraQtdItem(inValue)
      End Sub
      
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function TipoProcessoWS_TipoProcessoRNImpl_listaTipoProcessoQtdItem(ByVal request As listaTipoProcessoQtdItemRequest) As listaTipoProcessoQtdItemResponse Implements TipoProcessoRNImpl.listaTipoProcessoQtdItem
          Return MyBase.Channel.listaTipoProcessoQtdItem(request)
      End Function
      
      ''' <summary>
      ''' Every public Function below follows the same sequence: build the request, call the
      ''' interface method, return retVal.[return]. A failed call throws before retVal is read.
      ''' </summary>
      Public Function listaTipoProcessoQtdItem(ByVal arg0 As tipoProcessoED) As tipoProcessoED()
          Dim inValue As listaTipoProcessoQtdItemRequest = New listaTipoProcessoQtdItemRequest()
          inValue.arg0 = arg0
          Dim retVal As listaTipoProcessoQtdItemResponse = CType(Me,TipoProcessoRNImpl).listaTipoProcessoQtdItem(inValue)
          Return retVal.[return]
      End Function
      
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function TipoProcessoWS_TipoProcessoRNImpl_consultaSimples(ByVal request As consultaSimplesRequest) As consultaSimplesResponse1 Implements TELLEREN.TipoProcessoWS.TipoProcessoRNImpl.consultaSimples
          Return MyBase.Channel.consultaSimples(request)
      End Function
      
      Public Function consultaSimples(ByVal arg0 As TELLEREN.TipoProcessoWS.tipoProcessoED) As TELLEREN.TipoProcessoWS.tipoProcessoED
          Dim inValue As TELLEREN.TipoProcessoWS.consultaSimplesRequest = New TELLEREN.TipoProcessoWS.consultaSimplesRequest()
          inValue.arg0 = arg0
          Dim retVal As TELLEREN.TipoProcessoWS.consultaSimplesResponse1 = CType(Me,TELLEREN.TipoProcessoWS.TipoProcessoRNImpl).consultaSimples(inValue)
          Return retVal.[return]
      End Function
      
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function TipoProcessoWS_TipoProcessoRNImpl_consulta(ByVal request As consultaRequest) As consultaResponse1 Implements TELLEREN.TipoProcessoWS.TipoProcessoRNImpl.consulta
          Return MyBase.Channel.consulta(request)
      End Function
      
      Public Function consulta(ByVal arg0 As TELLEREN.TipoProcessoWS.tipoProcessoED) As TELLEREN.TipoProcessoWS.tipoProcessoED
          Dim inValue As TELLEREN.TipoProcessoWS.consultaRequest = New TELLEREN.TipoProcessoWS.consultaRequest()
          inValue.arg0 = arg0
          Dim retVal As TELLEREN.TipoProcessoWS.consultaResponse1 = CType(Me,TELLEREN.TipoProcessoWS.TipoProcessoRNImpl).consulta(inValue)
          Return retVal.[return]
      End Function
      
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function TipoProcessoWS_TipoProcessoRNImpl_listaTipoProcessoDisponiveis(ByVal request As listaTipoProcessoDisponiveisRequest) As listaTipoProcessoDisponiveisResponse Implements TELLEREN.TipoProcessoWS.TipoProcessoRNImpl.listaTipoProcessoDisponiveis
          Return MyBase.Channel.listaTipoProcessoDisponiveis(request)
      End Function
      
      ''' <summary>
      ''' A criteria object goes in and an array comes out; no filtering or sorting is applied on
      ''' this side, so the array is returned in the order it was deserialized.
      ''' </summary>
      Public Function listaTipoProcessoDisponiveis(ByVal arg0 As TELLEREN.TipoProcessoWS.tipoProcessoCriterioED) As TELLEREN.TipoProcessoWS.tipoProcessoED()
          Dim inValue As TELLEREN.TipoProcessoWS.listaTipoProcessoDisponiveisRequest = New TELLEREN.TipoProcessoWS.listaTipoProcessoDisponiveisRequest()
          inValue.arg0 = arg0
          Dim retVal As TELLEREN.TipoProcessoWS.listaTipoProcessoDisponiveisResponse = CType(Me,TELLEREN.TipoProcessoWS.TipoProcessoRNImpl).listaTipoProcessoDisponiveis(inValue)
          Return retVal.[return]
      End Function
      
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function TipoProcessoWS_TipoProcessoRNImpl_listaAssociados(ByVal request As listaAssociadosRequest) As listaAssociadosResponse Implements TELLEREN.TipoProcessoWS.TipoProcessoRNImpl.listaAssociados
          Return MyBase.Channel.listaAssociados(request)
      End Function
      
      Public Function listaAssociados(ByVal arg0 As TELLEREN.TipoProcessoWS.tipoProcessoCriterioED) As TELLEREN.TipoProcessoWS.tipoProcessoED()
          Dim inValue As TELLEREN.TipoProcessoWS.listaAssociadosRequest = New TELLEREN.TipoProcessoWS.listaAssociadosRequest()
          inValue.arg0 = arg0
          Dim retVal As TELLEREN.TipoProcessoWS.listaAssociadosResponse = CType(Me,TELLEREN.TipoProcessoWS.TipoProcessoRNImpl).listaAssociados(inValue)
          Return retVal.[return]
      End Function
      
      ''' <summary>
      ''' This overload keeps the operation name associaTipoCriterio, unlike the others, which are
      ''' prefixed TipoProcessoWS_TipoProcessoRNImpl_. It coexists with the Sub below because the
      ''' parameter lists differ: one request object against arg0 plus arg1.
      ''' </summary>
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
      Public Function associaTipoCriterio(ByVal request As associaTipoCriterioRequest) As associaTipoCriterioResponse1 Implements TELLEREN.TipoProcessoWS.TipoProcessoRNImpl.associaTipoCriterio
          Return MyBase.Channel.associaTipoCriterio(request)
      End Function
      
      ''' <summary>
      ''' Fills both body members before the call, placing the caller's arg1 array reference into
      ''' the request; the empty response is discarded.
      ''' </summary>
      Public Sub associaTipoCriterio(ByVal arg0 As TELLEREN.TipoProcessoWS.criterioFiscalizacaoVeiED, ByVal arg1() As TELLEREN.TipoProcessoWS.tipoProcessoED)
          Dim inValue As TELLEREN.TipoProcessoWS.associaTipoCriterioRequest = New TELLEREN.TipoProcessoWS.associaTipoCriterioRequest()
          inValue.arg0 = arg0
          inValue.arg1 = arg1
          ' Calling through the interface reaches the Function above that implements
          ' associaTipoCriterio, which forwards the request to the channel.
          Dim retVal As TELLEREN.TipoProcessoWS.associaTipoCriterioResponse1 = CType(Me,TELLEREN.TipoProcessoWS.TipoProcessoRNImpl).associaTipoCriterio(inValue)
      End Sub
  End Class
End Namespace
