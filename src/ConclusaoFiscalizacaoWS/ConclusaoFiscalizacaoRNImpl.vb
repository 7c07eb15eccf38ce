' Declares a WCF service contract with ten operations, written as an interface with no bodies.
' Each operation takes one request wrapper from TELLEREN.ConclusaoFiscalizacaoWS and returns one
' response wrapper from the same namespace. Every operation is written with XmlSerializer and
' lists the same 18 known types. A caller gets a working implementation from WCF, for instance a
' channel from ChannelFactory(Of ConclusaoFiscalizacaoRNImpl), so the interface holds no state and
' sets no order between calls. Option Strict Off lets implicit narrowing conversions and late
' binding compile anywhere in the file, while Option Explicit On still requires every variable to
' be declared.
Option Strict Off
Option Explicit On


Namespace ConclusaoFiscalizacaoWS
    
    ''' <summary>
    ''' GeneratedCodeAttribute tags the interface as produced by a System.ServiceModel tool. The
    ''' ServiceContractAttribute Namespace is the XML namespace WCF puts on this contract's
    ''' operations and message elements, so changing it changes what goes on the wire, and it must
    ''' match what the service expects. ConfigurationName is the string that an endpoint's contract
    ''' setting in the configuration file must match to bind to this interface. It leaves out the
    ''' TELLEREN prefix, so it is not the interface's full CLR name, and renaming the interface
    ''' alone does not change that match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://conclusaofiscalizacao.caf.teltalix.com/", ConfigurationName:="ConclusaoFiscalizacaoWS.ConclusaoFiscalizacaoRNImpl")>  _
    Public Interface ConclusaoFiscalizacaoRNImpl
        
        ''' <summary>
        ''' Action "" leaves the SOAP action without an operation name, so the receiving side has to
        ''' tell altera from the other nine operations by the request body's root element;
        ''' ReplyAction "*" lets any reply action through. XmlSerializerFormatAttribute makes
        ''' alteraRequest and alteraResponse1 follow System.Xml.Serialization rules rather than data
        ''' contract rules. The 18 ServiceKnownType entries let the serializer handle those types in
        ''' this operation's messages. Every operation in the interface lists the same 18, so a type
        ''' added here should be added to all ten. The 1 suffix keeps the response wrapper apart
        ''' from the known type alteraResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse))>  _
        Function altera(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.alteraRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.alteraResponse1
        
        ''' <summary>
        ''' consultaSimples has the same shape as altera: consultaSimplesRequest goes in,
        ''' consultaSimplesResponse1 comes out, and consultaSimplesResponse is a separate known
        ''' type. Its known types come in a different order from altera's but form the same set,
        ''' since the order of ServiceKnownType attributes carries no meaning.
        ''' MessageParameterAttribute names the return value "return", as on eight of the ten
        ''' operations; exclui and excluiLista lack it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse))>  _
        Function consultaSimples(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.consultaSimplesResponse1
        
        ''' <summary>
        ''' consulta is a separate operation from consultaSimples and consultaPorNroIntFiscalizacao,
        ''' each with its own request and response wrappers, so a change to one's message shape does
        ''' not carry over to the others. GetType(consulta) in this attribute list names the known
        ''' type consulta, not this function, because GetType only accepts a type. The call sends a
        ''' consultaRequest and returns consultaResponse1, which is distinct from the known type
        ''' consultaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse))>  _
        Function consulta(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.consultaResponse1
        
        ''' <summary>
        ''' excluiLista returns excluiListaResponse1. Like exclui, it carries no
        ''' MessageParameterAttribute on its return, so no "return" name is set for it as it is for
        ''' the other eight operations. The known types include excluiListaResponse but no type
        ''' named excluiLista. The request travels as excluiListaRequest, which, like every request
        ''' wrapper here, is absent from all the known-type lists. Keep its root element distinct
        ''' from exclui's request, because with an empty Action the body is what separates the two
        ''' operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui))>  _
        Function excluiLista(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.excluiListaRequest) As  _
            TELLEREN.ConclusaoFiscalizacaoWS.excluiListaResponse1
        
        ''' <summary>
        ''' exclui sends an excluiRequest and returns excluiResponse1; it is the second of the two
        ''' operations with no MessageParameterAttribute on the return. Its known-type list holds
        ''' exclui and excluiResponse, the payload types with the plain names, which are distinct
        ''' from the wrappers in its signature. Nothing in the contract links exclui to excluiLista;
        ''' each is a separate call with its own message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta))>  _
        Function exclui(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.excluiRequest) As  _
            TELLEREN.ConclusaoFiscalizacaoWS.excluiResponse1
        
        ''' <summary>
        ''' The conclusion, release and retention contracts each declare an inclui, exclui and
        ''' lista, each in its own namespace. The GetType(inclui) in this list therefore resolves
        ''' only to the type in TELLEREN.ConclusaoFiscalizacaoWS. Putting these files in one namespace
        ''' would make the names clash.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse))>  _
        Function inclui(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.incluiResponse1
        
        ''' <summary>
        ''' lista returns listaResponse with no 1 suffix. Across the ten operations the suffix
        ''' appears only where a known type already has the plain Response name, for example
        ''' consultaResponse beside consultaResponse1. None of the 18 known types is named
        ''' listaResponse, so lista's wrapper keeps the plain name. A new known type by that name
        ''' would clash with this return type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui))>  _
        Function lista(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.listaResponse
        
        ''' <summary>
        ''' conta follows the common shape: contaRequest goes in, contaResponse1 comes out, the
        ''' return is named "return", and it lists the same 18 known types, including conta and
        ''' contaResponse. Its list happens to end with salvaResponse rather than contaResponse. The
        ''' list works as a set, so reordering or regrouping the entries changes nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse))>  _
        Function conta(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.contaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.contaResponse1
        
        ''' <summary>
        ''' salva sends a salvaRequest and returns salvaResponse1. The interface declares no order
        ''' among salva, altera and inclui and no state carried between calls. As on every
        ''' operation, XmlSerializer reads and writes the message types, so the request and response
        ''' wrappers must stay serializable by it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta))>  _
        Function salva(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.salvaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.salvaResponse1
        
        ''' <summary>
        ''' consultaPorNroIntFiscalizacao is the last of the ten operations:
        ''' consultaPorNroIntFiscalizacaoRequest goes in and consultaPorNroIntFiscalizacaoResponse1
        ''' comes out, beside the known types consultaPorNroIntFiscalizacao and
        ''' consultaPorNroIntFiscalizacaoResponse. A new operation added to the interface needs its
        ''' own request and response wrappers and the same OperationContract, XmlSerializerFormat
        ''' and known-type attributes as the others. Any new payload type has to go into every
        ''' operation's list to keep the ten lists identical.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consulta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaPorNroIntFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salva)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(salvaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(conta)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(contaResponse))>  _
        Function consultaPorNroIntFiscalizacao(ByVal request As TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.ConclusaoFiscalizacaoWS.consultaPorNroIntFiscalizacaoResponse1
    End Interface
End Namespace
