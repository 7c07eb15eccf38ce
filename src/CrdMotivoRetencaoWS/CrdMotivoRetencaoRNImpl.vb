' Declares a WCF service contract whose six operations match the release contract's one for one,
' with listaGddMotivosRetencao in place of listaGddMotivosLiberacao. Each operation sends one
' request wrapper from TELLEREN.CrdMotivoRetencaoWS and gets back one response wrapper from there.
' These are different types from the release contract's, so one contract's request objects are not
' accepted by the other's operations. The interface keeps no state and fixes no call order; WCF
' supplies the implementation, for instance through ChannelFactory(Of CrdMotivoRetencaoRNImpl).
' Option Strict Off allows implicit narrowing and late binding throughout the file, while Option
' Explicit On still requires declarations.
Option Strict Off
Option Explicit On


Namespace CrdMotivoRetencaoWS
    
    ''' <summary>
    ''' The contract's XML namespace differs from the release contract's, so messages for the two
    ''' services carry different element namespaces even where the operation names agree. An
    ''' endpoint in configuration binds here through the ConfigurationName string
    ''' CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl, which leaves out the TELLEREN prefix. Changing
    ''' either value breaks the match with the service or with the configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://crdmotivoretencao.caf.teltalix.com/", ConfigurationName:="CrdMotivoRetencaoWS.CrdMotivoRetencaoRNImpl")>  _
    Public Interface CrdMotivoRetencaoRNImpl
        
        ''' <summary>
        ''' All operations here send an empty Action, so the service routes on the request body's
        ''' root element. ReplyAction "*" accepts any reply action, and XmlSerializer writes the
        ''' messages. The nine known types are the same on every operation, in varying order. They
        ''' resolve within TELLEREN.CrdMotivoRetencaoWS, so a same-named type from the release
        ''' contract is a different type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosRetencao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui))>  _
        Function alteraQuantidade(ByVal request As TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoRetencaoWS.alteraQuantidadeResponse1
        
        ''' <summary>
        ''' excluiLista returns excluiListaResponse1. Like exclui, it has no
        ''' MessageParameterAttribute on its result, so unlike the other four operations no "return"
        ''' name is set. The suffix keeps the wrapper apart from the known type excluiListaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosRetencao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui))>  _
        Function excluiLista(ByVal request As TELLEREN.CrdMotivoRetencaoWS.excluiListaRequest) As  _
            TELLEREN.CrdMotivoRetencaoWS.excluiListaResponse1
        
        ''' <summary>
        ''' exclui sends excluiRequest and returns excluiResponse1. The exclui and excluiResponse
        ''' entries in its known types are separate payload types with the plain names, not these
        ''' wrappers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosRetencao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui))>  _
        Function exclui(ByVal request As TELLEREN.CrdMotivoRetencaoWS.excluiRequest) As  _
            TELLEREN.CrdMotivoRetencaoWS.excluiResponse1
        
        ''' <summary>
        ''' inclui sends incluiRequest and returns incluiResponse1 under the name "return";
        ''' incluiResponse is the unsuffixed known type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosRetencao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade))>  _
        Function inclui(ByVal request As TELLEREN.CrdMotivoRetencaoWS.incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoRetencaoWS.incluiResponse1
        
        ''' <summary>
        ''' lista returns listaResponse with no suffix, because no known type here is named
        ''' listaResponse. Across the contract the 1 appears only where a known type already holds
        ''' the plain Response name, as with alteraQuantidadeResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosRetencao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse))>  _
        Function lista(ByVal request As TELLEREN.CrdMotivoRetencaoWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoRetencaoWS.listaResponse
        
        ''' <summary>
        ''' listaGddMotivosRetencao returns listaGddMotivosRetencaoResponse, unsuffixed for the same
        ''' reason as lista. Its request and response are separate types from the release contract's
        ''' listaGddMotivosLiberacao pair, and each is called through its own contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosRetencao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function listaGddMotivosRetencao(ByVal request As TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoRetencaoWS.listaGddMotivosRetencaoResponse
    End Interface
End Namespace
