' Declares the SOAP service contract that a WCF client uses to reach a remote service through
' seven request/response operations. Each operation takes one request message object and returns
' one response object, and WCF serializes both with XmlSerializer instead of the data contract
' serializer. The interface has no state and no call order of its own. A channel or client proxy
' built on it turns each call into one outgoing message and one reply. With Option Strict Off,
' code in this file may use late binding and implicit narrowing conversions, and Option Explicit
' On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TipoProcessoWS
    
    ''' <summary>
    ''' ConfigurationName is the key that an endpoint's contract setting in the application
    ''' configuration must match for WCF to bind this interface to an address and binding. If the
    ''' interface is renamed, this string can stay as it is and existing configuration still
    ''' resolves. The Namespace argument sets the XML namespace of the contract's messages, so it
    ''' must match what the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/", ConfigurationName:="TipoProcessoWS.TipoProcessoRNImpl")>  _
    Public Interface TipoProcessoRNImpl
        
        ''' <summary>
        ''' Every operation carries the same attribute block. Action="" makes WCF send the request
        ''' with an empty SOAP action, and ReplyAction="*" accepts a reply whatever action it
        ''' carries. ServiceKnownTypeAttribute registers the same eleven types on each operation so
        ''' the serializer can read and write them wherever they appear in the message. If one of
        ''' these types is removed from the list, messages that contain it can fail to serialize.
        ''' This operation returns a type whose name ends in 1, which is separate from the
        ''' alteraQtdItemResponse known type listed above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function alteraQtdItem(ByVal request As alteraQtdItemRequest) As alteraQtdItemResponse1
        
        ''' <summary>
        ''' This is one of five operations that mark the return value with MessageParameterAttribute
        ''' Name "return", which renames the returned value to "return" and keeps the .NET type name
        ''' for the response type. The request and response types used here are not among the listed
        ''' known types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function listaTipoProcessoQtdItem(ByVal request As listaTipoProcessoQtdItemRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoProcessoQtdItemResponse
        
        ''' <summary>
        ''' Returns consultaSimplesResponse1, a different type from the consultaSimplesResponse
        ''' known type, so a change to one of these types does not change the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        ''' <summary>
        ''' Follows the same pattern as consultaSimples: its own request type, a return type whose
        ''' name ends in 1, and consultaResponse listed separately as a known type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        ''' <summary>
        ''' The request and response types are the ...Request and ...Response pair. The
        ''' listaTipoProcessoDisponiveis type registered as a known type is a third, separate type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function listaTipoProcessoDisponiveis(ByVal request As listaTipoProcessoDisponiveisRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoProcessoDisponiveisResponse
        
        ''' <summary>
        ''' Also uses the "return" name for its result. Unlike most of the operations, it has no
        ''' response type of its own among the known types, and only listaAssociados is registered.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function listaAssociados(ByVal request As listaAssociadosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaAssociadosResponse
        
        ''' <summary>
        ''' Like alteraQtdItem, this operation has no MessageParameterAttribute on its return, so
        ''' its result keeps the default naming. If an operation is added or changed, keep its
        ''' attribute block the same as the others so the serializer settings and known types stay
        ''' consistent across the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterio)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaAssociados)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(associaTipoCriterioResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaTipoProcessoDisponiveis)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQtdItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse))>  _
        Function associaTipoCriterio(ByVal request As associaTipoCriterioRequest) As associaTipoCriterioResponse1
    End Interface
    
End Namespace
