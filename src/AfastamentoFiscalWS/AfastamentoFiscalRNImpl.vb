' Declares a WCF service contract with five operations: altera, inclui, lista,
' verificaFiscalAfastado and cancelaAfastamento. Each operation takes one request object and
' returns one response object. A client channel built on this interface serializes the request
' into the SOAP body with XmlSerializer, sends it and deserializes the reply into the matching
' response type. The contract holds no state and requires no order of calls between the
' operations. Option Strict and Option Explicit make implicit narrowing conversions and undeclared
' variables into compile errors.
Option Strict On
Option Explicit On

Namespace AfastamentoFiscalWS
    
    ''' <summary>
    ''' ConfigurationName is the name a client endpoint's contract setting in the application
    ''' configuration must match for a channel to be built for this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://afastamentofiscal.caf.teltalix.com/", ConfigurationName:="AfastamentoFiscalWS.AfastamentoFiscalRNImpl")>  _
    Public Interface AfastamentoFiscalRNImpl
        
        ''' <summary>
        ''' Every operation here has an empty Action, so the calls differ only by the element in
        ''' their request body. ReplyAction "*" accepts a reply carrying any action.
        ''' XmlSerializerFormat switches from DataContractSerializer to XmlSerializer. Each
        ''' operation lists the same nine known types in a different order, which the serializer
        ''' does not care about, so any of them can appear in a message. A type added to the
        ''' contract must be listed on all five operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamentoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastadoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera))>  _
        Function altera(ByVal request As alteraRequest) As alteraResponse1
        
        ''' <summary>
        ''' MessageParameter names the returned value "return" in the reply message. altera and
        ''' cancelaAfastamento carry no such name on their results.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamentoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastadoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse))>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        ''' <summary>
        ''' listaResponse is not among the known types listed on any operation, unlike the other
        ''' response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastadoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamentoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera))>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        ''' <summary>
        ''' Its result is also read from a part named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamentoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastadoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse))>  _
        Function verificaFiscalAfastado(ByVal request As verificaFiscalAfastadoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> verificaFiscalAfastadoResponse1
        
        ''' <summary>
        ''' Its reply is read without a "return" name on the result, as in altera.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastado)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(verificaFiscalAfastadoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamento)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(cancelaAfastamentoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(altera)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraResponse))>  _
        Function cancelaAfastamento(ByVal request As cancelaAfastamentoRequest) As cancelaAfastamentoResponse1
    End Interface
    
End Namespace
