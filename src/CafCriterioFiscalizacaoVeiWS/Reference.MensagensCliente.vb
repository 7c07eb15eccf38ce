' Gives callers typed methods for a remote service contract whose messages are wrapped in small
' request and reply classes. A convenience method of CafCriterioFiscalizacaoVeiRNImplClient packs
' its arguments into the matching request class and passes it through the contract interface to
' the channel that ClientBase manages. consulta, inclui and lista then hand back the [return]
' member of the reply, while altera, exclui and excluiLista drop the reply. Each message class is
' a wrapped message contract, so its fields become ordered child elements of a single wrapper
' element named after the operation. One client instance holds its channel across calls, so reuse
' it and close it when the work is done.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace CafCriterioFiscalizacaoVeiWS
    
    ''' <summary>
    ''' Reply of the consulta operation: the consultaResponse wrapper holds one return element with
    ''' a criterioFiscalizacaoVeiED, which the client's consulta method reads back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscalizacaoVeiED
        
        ''' <summary>
        ''' The parameterless constructor lets the message formatter create an empty instance and
        ''' then fill its field from the incoming reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The brackets around return are there only because return is a keyword; with no name
        ''' given in XmlElement, the element keeps the member name return.
        ''' </summary>
        Public Sub New(ByVal [return] As criterioFiscalizacaoVeiED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As criterioFiscalizacaoVeiED
        
        ''' <summary>
        ''' Until arg0 is set it stays Nothing, and under the XmlElement mapping a Nothing array
        ''' writes no arg0 elements at all.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The array reference is stored without copying, and each item later becomes its own
        ''' sibling arg0 element, so three records give three arg0 elements inside excluiLista.
        ''' </summary>
        Public Sub New(ByVal arg0() As criterioFiscalizacaoVeiED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoVeiED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Single-record counterpart of excluiListaRequest: arg0 is one object rather than an
        ''' array, so the body holds at most one arg0 element.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoVeiED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        ''' <summary>
        ''' This reply declares no body members, so only the excluiResponse wrapper comes back, and
        ''' this constructor is all the formatter needs to build it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoVeiED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same shape as excluiRequest; in the body, only the wrapper name inclui sets this message
        ''' apart.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoVeiED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoVeiED
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Order 0 and 1 place arg0 before arg1 inside the lista wrapper, matching the parameter
        ''' order of the convenience lista method, and both values are stored as passed, Nothing
        ''' included.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoVeiED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://cafcriteriofiscalizacaovei.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoVeiED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Here XmlElement names the element return explicitly, and because the field is an array,
        ''' each record in the reply arrives as its own return element.
        ''' </summary>
        Public Sub New(ByVal [return]() As criterioFiscalizacaoVeiED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class CafCriterioFiscalizacaoVeiRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImpl)
        Implements TELLEREN.CafCriterioFiscalizacaoVeiWS.CafCriterioFiscalizacaoVeiRNImpl
        
        ''' <summary>
        ''' Uses the one endpoint configured for this contract in the application configuration;
        ''' ClientBase throws if it finds none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from the configuration file.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviour settings from the named endpoint but sends to
        ''' remoteAddress instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client from code alone, with no endpoint configuration read.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Contract method for altera that hands the wrapped request straight to the channel;
        ''' faults and transport errors come out of this call as exceptions.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoVeiWS_CafCriterioFiscalizacaoVeiRNImpl_altera(ByVal request As alteraRequest) As alteraResponse1 Implements CafCriterioFiscalizacaoVeiRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' The reply carries nothing used here, so retVal is discarded, yet the call still waits
        ''' for it before returning.
        ''' </summary>
        Public Sub altera(ByVal arg0 As criterioFiscalizacaoVeiED)
            Dim inValue As alteraRequest = New alteraRequest()
            inValue.arg0 = arg0
            Dim retVal As alteraResponse1 = CType(Me,CafCriterioFiscalizacaoVeiRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoVeiWS_CafCriterioFiscalizacaoVeiRNImpl_consulta(ByVal request As consultaRequest) As consultaResponse1 Implements CafCriterioFiscalizacaoVeiRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' For example, passing one record sends a single consulta message with it as arg0 and
        ''' returns the record from the reply's return element, or Nothing if that element is
        ''' missing.
        ''' </summary>
        Public Function consulta(ByVal arg0 As criterioFiscalizacaoVeiED) As criterioFiscalizacaoVeiED
            Dim inValue As consultaRequest = New consultaRequest()
            inValue.arg0 = arg0
            ' Casting Me to the contract interface routes the call through the interface method
            ' above; each of the six convenience methods reaches the channel the same way.
            Dim retVal As consultaResponse1 = CType(Me,CafCriterioFiscalizacaoVeiRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoVeiWS_CafCriterioFiscalizacaoVeiRNImpl_excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1 Implements CafCriterioFiscalizacaoVeiRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' All records travel in one excluiLista message, and an empty or Nothing array still makes
        ''' the call, just with no arg0 elements.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As criterioFiscalizacaoVeiED)
            Dim inValue As excluiListaRequest = New excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As excluiListaResponse1 = CType(Me,CafCriterioFiscalizacaoVeiRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoVeiWS_CafCriterioFiscalizacaoVeiRNImpl_exclui(ByVal request As excluiRequest) As excluiResponse1 Implements CafCriterioFiscalizacaoVeiRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Removes one record through the same request–channel path as excluiLista, discarding the
        ''' empty reply.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As criterioFiscalizacaoVeiED)
            Dim inValue As excluiRequest = New excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As excluiResponse1 = CType(Me,CafCriterioFiscalizacaoVeiRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoVeiWS_CafCriterioFiscalizacaoVeiRNImpl_inclui(ByVal request As incluiRequest) As incluiResponse1 Implements CafCriterioFiscalizacaoVeiRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Follows the same path as consulta, but the returned record is deserialized from the
        ''' reply, so it is a separate object from the arg0 passed in.
        ''' </summary>
        Public Function inclui(ByVal arg0 As criterioFiscalizacaoVeiED) As criterioFiscalizacaoVeiED
            Dim inValue As incluiRequest = New incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As incluiResponse1 = CType(Me,CafCriterioFiscalizacaoVeiRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, this contract method keeps the plain name lista, so it and
        ''' the convenience lista below are overloads told apart only by their parameter types.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As listaRequest) As listaResponse Implements CafCriterioFiscalizacaoVeiRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Sends the filter record together with the propriedadesLista options and returns the
        ''' array exactly as it came out of the reply, without copying it.
        ''' </summary>
        Public Function lista(ByVal arg0 As criterioFiscalizacaoVeiED, ByVal arg1 As propriedadesLista) As criterioFiscalizacaoVeiED()
            Dim inValue As listaRequest = New listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As listaResponse = CType(Me,CafCriterioFiscalizacaoVeiRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
