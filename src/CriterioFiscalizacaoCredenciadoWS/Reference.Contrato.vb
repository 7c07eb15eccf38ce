' Declares the client-side WCF contract for a remote SOAP service, plus an enum used in its XML
' messages. Each operation takes one request wrapper type and returns one response wrapper type,
' and WCF builds a channel from the interface that turns each call into a SOAP message serialized
' with XmlSerializer. The contract's XML namespace, configuration name and known-type lists must
' stay in step with the service description and the endpoint configuration, because the runtime
' matches messages and configuration entries by these strings, not by .NET names. Option Strict
' Off lets this file use implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace CriterioFiscalizacaoCredenciadoWS

    ''' <summary>
    ''' Namespace is the XML namespace of the service contract and its messages; if it differs from
    ''' the one the service uses, requests are built in a namespace the service does not recognize.
    ''' ConfigurationName is the string an endpoint element in configuration must give as its
    ''' contract, so renaming the interface leaves configuration lookup intact, but editing this
    ''' value means editing the configuration too. Each method name below is used as the SOAP
    ''' operation name by default, so renaming a method changes what goes on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", ConfigurationName:="CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl")>  _
    Public Interface CriterioFiscalizacaoCredenciadoRNImpl

        ''' <summary>
        ''' Sends an alteraRequest and returns alteraResponse1. The suffix keeps the operation's
        ''' return wrapper apart from alteraResponse, a separate class in the known-type list; the
        ''' two are not interchangeable. Action is empty, so the request carries no SOAP action
        ''' value and the service has to pick the operation from the message body, while ReplyAction
        ''' "*" makes the client accept a reply with any action. XmlSerializerFormat means the
        ''' request and reply types are shaped by System.Xml.Serialization attributes, not
        ''' data-contract attributes. Unlike most operations here, no MessageParameter name is set
        ''' on the return.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function altera(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse1

        ''' <summary>
        ''' Same message pattern as altera: associaCriterioItemRequest goes out and
        ''' associaCriterioItemResponse1 comes back, the suffix separating it from the known type
        ''' associaCriterioItemResponse. The same sixteen ServiceKnownType entries are repeated on
        ''' every operation of this contract, so each operation's serializer is told about the same
        ''' set of types. When a type is added to or removed from the service, the list must be
        ''' edited on each operation, not just one, or only some operations will know about it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function associaCriterioItem(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse1

        ''' <summary>
        ''' Sends consultaRequest and returns consultaResponse1. MessageParameter with Name "return"
        ''' sets the name WCF gives the returned value in the operation description, matching the
        ''' name the service uses for its result; removing or renaming it changes the expected name.
        ''' The suffix again avoids a clash with the consultaResponse known type, which is a
        ''' different class.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function consulta(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse1

        ''' <summary>
        ''' Sends excluiListaRequest and returns excluiListaResponse1, with no return name set, as
        ''' with altera and exclui. No FaultContract is declared, so a failure on the service side
        ''' reaches the caller as a FaultException thrown from this call, not as a value inside
        ''' excluiListaResponse1; transport problems surface as a CommunicationException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function excluiLista(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse1

        ''' <summary>
        ''' Sends excluiRequest and returns excluiResponse1; excluiResponse, without the suffix, is
        ''' the separate known type. The call is synchronous: it blocks until the reply arrives or
        ''' the binding's send timeout passes, in which case a TimeoutException is raised instead of
        ''' a response being returned. Because Action is empty on every operation here, exclui and
        ''' excluiLista are told apart on the service side only by their request body, not by a SOAP
        ''' action header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function exclui(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse1

        ''' <summary>
        ''' Sends incluiListaRequest and returns incluiListaResponse, with no suffix, since no other
        ''' type of that name appears in the known-type list. Its result is named "return" by
        ''' MessageParameter. Neither of these wrapper types is among the sixteen known types; WCF
        ''' takes them from the method signature itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function incluiLista(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaResponse

        ''' <summary>
        ''' Sends listaRequest and returns listaResponse, whose result is named "return". lista is
        ''' also the name of this method and of a known type; the attributes refer to the type by
        ''' its full TELLEREN path, so the overlap does not cause a conflict, but the known type
        ''' lista and the wrapper listaRequest are different classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function lista(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaResponse

        ''' <summary>
        ''' Sends listaCriteriosItemCredenciadoRequest and returns
        ''' listaCriteriosItemCredenciadoResponse, named "return". A known type named
        ''' listaCriteriosItemCredenciado exists beside the request wrapper, the same pairing of a
        ''' plain name and a Request wrapper seen for altera and consulta. Changing the return type
        ''' to another class requires the service reply to still match the XML shape that class
        ''' describes; XmlSerializer skips elements it does not recognize, so a mismatch can leave
        ''' members unset instead of raising an error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function listaCriteriosItemCredenciado(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoResponse

        ''' <summary>
        ''' Sends listaCriteriosSemItemRequest and returns listaCriteriosSemItemResponse, named
        ''' "return". IsOneWay is left at its default of False, so this is request-reply: the caller
        ''' waits for the reply even when it only reads a list.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function listaCriteriosSemItem(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemResponse

        ''' <summary>
        ''' Sends listaCriteriosDefaultFiscNaoProgRequest and returns
        ''' listaCriteriosDefaultFiscNaoProgResponse, named "return". The method name is used as is
        ''' for the SOAP operation, so it must stay spelled exactly as the service declares it;
        ''' since Action is empty, the service can only find the operation from the body, and a
        ''' one-letter change means no operation matches.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function listaCriteriosDefaultFiscNaoProg(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgResponse

        ''' <summary>
        ''' Sends listaCriteriosFixosPorCredenciadoRequest and returns
        ''' listaCriteriosFixosPorCredenciadoResponse, named "return". No FaultContract is declared
        ''' on this or any other operation in the contract, so a SOAP fault arrives as a plain
        ''' FaultException with no typed detail; callers that need to tell error kinds apart must
        ''' read the fault code or reason text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function listaCriteriosFixosPorCredenciado(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoResponse

        ''' <summary>
        ''' Sends consultaDestinoPorTipoRequest and returns consultaDestinoPorTipoResponse1, named
        ''' "return"; the suffix separates it from the known type consultaDestinoPorTipoResponse.
        ''' Both consultaDestinoPorTipo and consultaDestinoPorTipoResponse sit in the known-type
        ''' list, which is the same on all twelve operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipo)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProg)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse))>  _
        Function consultaDestinoPorTipo(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse1
    End Interface

    ''' <summary>
    ''' Maps to an XML simple type in the contract's namespace; Serializable also allows runtime
    ''' serialization outside XmlSerializer. With no XmlEnum attributes, XmlSerializer writes each
    ''' member's name as its text, so renaming a member changes the wire value and breaks exchange
    ''' with the service. A received text that matches no member makes deserialization throw. The
    ''' integer values come from declaration order, starting at 0, and matter only inside .NET, such
    ''' as when a value is cast to Integer or stored.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Enum codGddTipoDestinoEnum

        ''' <summary>
        ''' Value 0, and the default for a field of this type that was never assigned, so such a
        ''' field holds PENDENCIA.
        ''' </summary>
        PENDENCIA

        ''' <summary>
        ''' Value 1, sent as the text APONTAMENTO; inserting a member above it would shift this
        ''' number but not its XML text.
        ''' </summary>
        APONTAMENTO

        ''' <summary>
        ''' Value 2, so CInt(codGddTipoDestinoEnum.INFRACAO) gives 2, while the XML carries the text
        ''' INFRACAO.
        ''' </summary>
        INFRACAO

        ''' <summary>
        ''' Value 3, the highest; CType(4, codGddTipoDestinoEnum) still compiles and runs, but the
        ''' serializer cannot write that value because it has no member name.
        ''' </summary>
        RELATORIO
    End Enum
End Namespace
