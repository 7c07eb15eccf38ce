' Declares a WCF service contract with six operations. Each sends one request wrapper from
' TELLEREN.CrdMotivoLiberacaoWS and receives one response wrapper from the same namespace. Every
' operation has an empty Action, ReplyAction "*", XmlSerializer formatting and the same nine known
' types, listed in a different order each time. The interface holds no state and sets no call
' order; WCF supplies the implementation, for instance through ChannelFactory(Of
' CrdMotivoLiberacaoRNImpl). The retention contract declares the same operation names, but its
' types live in a separate namespace and do not mix with these.
Option Strict Off
Option Explicit On


Namespace CrdMotivoLiberacaoWS
    
    ''' <summary>
    ''' The Namespace sets the XML namespace of the element names on the wire and must match the
    ''' service's. An endpoint in configuration binds to this interface by the ConfigurationName
    ''' string CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl, which leaves out the TELLEREN prefix
    ''' of the interface's CLR name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://crdmotivoliberacao.caf.teltalix.com/", ConfigurationName:="CrdMotivoLiberacaoWS.CrdMotivoLiberacaoRNImpl")>  _
    Public Interface CrdMotivoLiberacaoRNImpl
        
        ''' <summary>
        ''' alteraQuantidade returns alteraQuantidadeResponse1; the 1 suffix keeps the wrapper apart
        ''' from the known type alteraQuantidadeResponse. As in the other two contracts, the return
        ''' value is named "return" on every operation except exclui and excluiLista.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosLiberacao))>  _
        Function alteraQuantidade(ByVal request As TELLEREN.CrdMotivoLiberacaoWS.alteraQuantidadeRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoLiberacaoWS.alteraQuantidadeResponse1
        
        ''' <summary>
        ''' excluiLista returns excluiListaResponse1 with no MessageParameterAttribute on the
        ''' return. The known types hold excluiListaResponse but no excluiLista type, and no
        ''' operation lists a request wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosLiberacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse))>  _
        Function excluiLista(ByVal request As TELLEREN.CrdMotivoLiberacaoWS.excluiListaRequest) As  _
            TELLEREN.CrdMotivoLiberacaoWS.excluiListaResponse1
        
        ''' <summary>
        ''' exclui, like excluiLista, sets no "return" name on its result. It sends excluiRequest
        ''' and returns excluiResponse1, while the exclui and excluiResponse entries in the list are
        ''' the separate payload types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosLiberacao))>  _
        Function exclui(ByVal request As TELLEREN.CrdMotivoLiberacaoWS.excluiRequest) As  _
            TELLEREN.CrdMotivoLiberacaoWS.excluiResponse1
        
        ''' <summary>
        ''' inclui follows the usual pairing: incluiRequest goes in and incluiResponse1 comes out,
        ''' with incluiResponse as a separate known type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosLiberacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui))>  _
        Function inclui(ByVal request As TELLEREN.CrdMotivoLiberacaoWS.incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoLiberacaoWS.incluiResponse1
        
        ''' <summary>
        ''' lista returns listaResponse without a suffix, since none of the nine known types is
        ''' named listaResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosLiberacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui))>  _
        Function lista(ByVal request As TELLEREN.CrdMotivoLiberacaoWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoLiberacaoWS.listaResponse
        
        ''' <summary>
        ''' listaGddMotivosLiberacao likewise returns listaGddMotivosLiberacaoResponse with no
        ''' suffix, because no known type takes that name. The known type listaGddMotivosLiberacao
        ''' shares only the operation's name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaGddMotivosLiberacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidadeResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraQuantidade)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function listaGddMotivosLiberacao(ByVal request As TELLEREN.CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> _
            TELLEREN.CrdMotivoLiberacaoWS.listaGddMotivosLiberacaoResponse
    End Interface
End Namespace
