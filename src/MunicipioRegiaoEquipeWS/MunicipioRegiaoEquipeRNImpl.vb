' Declares a WCF service contract with four request/response operations, each taking one request
' wrapper and returning one response wrapper, serialized by XmlSerializer in this contract's
' namespace. Three of the operations rename their return to "return"; the fourth keeps the default
' name. The contract fixes no call order between the operations. Option Strict and Option Explicit
' require explicit conversions and declared variables.
Option Strict On
Option Explicit On


Namespace MunicipioRegiaoEquipeWS
    
    ''' <summary>
    ''' The ConfigurationName must equal an endpoint's contract value in the configuration for WCF
    ''' to bind this interface, and the Namespace must match the remote service's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl", Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Interface MunicipioRegiaoEquipeRNImpl
        
        ''' <summary>
        ''' The empty Action gives all four operations the same empty SOAP action, and ReplyAction
        ''' "*" leaves the reply's action unchecked. Each operation repeats the same six known
        ''' types. acertaLista returns the unsuffixed acertaListaResponse, which is not in that
        ''' list, and its return is named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(acertaLista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipe)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipeResponse)),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function acertaLista(ByVal request As acertaListaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> acertaListaResponse
        
        ''' <summary>
        ''' This is the only operation in this contract without a return-name attribute. It returns
        ''' excluiListaResponse1, while the unsuffixed excluiListaResponse is registered as a known
        ''' type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(acertaLista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipe)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipeResponse)),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        
        ''' <summary>
        ''' The return is named "return". The caller receives validaDesassociacaoResponse1, which is
        ''' distinct from the validaDesassociacaoResponse listed among the known types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(acertaLista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipe)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipeResponse)),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function validaDesassociacao(ByVal request As validaDesassociacaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> validaDesassociacaoResponse1
        
        ''' <summary>
        ''' The shape matches validaDesassociacao: a ...Request wrapper goes in, the suffixed
        ''' validaDesassociacaoRegiaoEquipeResponse1 comes out, and the return is named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(acertaLista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipe)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaDesassociacaoRegiaoEquipeResponse)),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function validaDesassociacaoRegiaoEquipe(ByVal request As validaDesassociacaoRegiaoEquipeRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> validaDesassociacaoRegiaoEquipeResponse1
    End Interface
    
End Namespace
