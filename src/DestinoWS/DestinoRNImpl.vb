' Declares the client-side WCF contract for a second SOAP service with two request-reply
' operations, each sending one request wrapper and returning one response wrapper serialized with
' XmlSerializer.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace DestinoWS

    ''' <summary>
    ''' Namespace must match the service's XML namespace, and ConfigurationName the contract named
    ''' in endpoint configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://destino.caf.teltalix.com/", ConfigurationName:="DestinoWS.DestinoRNImpl")>  _
    Public Interface DestinoRNImpl

        ''' <summary>
        ''' Sends listaRequest and returns listaResponse named "return"; the empty Action means the
        ''' service picks the operation from the body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.DestinoWS.listaPorFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.DestinoWS.lista))>  _
        Function lista(ByVal request As TELLEREN.DestinoWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.DestinoWS.listaResponse

        ''' <summary>
        ''' Same pattern as lista, with the same two known types; its result is also named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.DestinoWS.listaPorFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.DestinoWS.lista))>  _
        Function listaPorFiscalizacao(ByVal request As TELLEREN.DestinoWS.listaPorFiscalizacaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.DestinoWS.listaPorFiscalizacaoResponse
    End Interface

End Namespace
