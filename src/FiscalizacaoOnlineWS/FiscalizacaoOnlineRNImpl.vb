Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' Interface that client proxies and channel factories implement to call the remote inspection
    ''' service. Each method sends one wrapped request object and blocks until its wrapped reply
    ''' arrives. The Namespace value on the contract has to match the namespace the service expects,
    ''' or message elements will not line up. ConfigurationName is the text an endpoint's contract
    ''' setting in the application configuration must name. Renaming the interface or its VB
    ''' namespace therefore leaves that lookup key unchanged. The key only changes when this
    ''' attribute value is edited.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", ConfigurationName:="FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Interface FiscalizacaoOnlineRNImpl
        
        ''' <summary>
        ''' An Action of "" leaves the SOAP action header empty, so the service has to tell
        ''' operations apart by the body element alone. A ReplyAction of "*" makes the client accept
        ''' a reply whatever action it carries. With XmlSerializerFormat, the request and Response1
        ''' types are written and read by XmlSerializer. That means their XML attributes, not
        ''' DataContract settings, decide element names and order. The ServiceKnownType entries hand
        ''' extra types to that serializer, so it can recognise them wherever they appear inside a
        ''' message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraListaTipoGrauTipoResultadoCoordenador(ByVal request As alteraListaTipoGrauTipoResultadoCoordenadorRequest) As alteraListaTipoGrauTipoResultadoCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal counterpart of the operation above, with the same attributes but
        ''' separate Request and Response1 types. Neither twin names its return value, so both
        ''' replies take the same shape. A change to the shape of one should be checked against the
        ''' other so the Coordenador and Fiscal paths keep agreeing. The known-type list here is
        ''' identical to every other block, so a type added for this operation alone still has to be
        ''' added to all the blocks.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraListaTipoGrauTipoResultadoFiscal(ByVal request As alteraListaTipoGrauTipoResultadoFiscalRequest) As alteraListaTipoGrauTipoResultadoFiscalResponse1
        
        ''' <summary>
        ''' Unlike the blocks above, this return value carries MessageParameter Name "return", which
        ''' sets the name the returned value has in the message. That name belongs to the wire
        ''' format, not to VB. It stays "return" when the method or the Response1 type is renamed,
        ''' and it has to match the name the service uses. The known-type list contains types named
        ''' incluiDestinoCoordenador and incluiDestinoCoordenadorResponse, which differ from the
        ''' incluiDestinoCoordenadorRequest and incluiDestinoCoordenadorResponse1 types in the
        ''' signature. Editing one of these types leaves the others unchanged. The call adds a
        ''' destination and is not one-way, so a returned reply means the service answered. A
        ''' TimeoutException, however, does not say whether the destination was added, and repeating
        ''' the call after a timeout can apply the change twice.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function incluiDestinoCoordenador(ByVal request As incluiDestinoCoordenadorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiDestinoCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of incluiDestinoCoordenador. It also names its return value
        ''' "return", and it also has distinct known-type entries, incluiDestinoFiscal and
        ''' incluiDestinoFiscalResponse, apart from the Request and Response1 types it actually
        ''' uses. As with the Coordenador variant, a timeout leaves it unknown whether the
        ''' destination was added. A retry after a timeout can therefore add it a second time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function incluiDestinoFiscal(ByVal request As incluiDestinoFiscalRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiDestinoFiscalResponse1
        
        ''' <summary>
        ''' This operation names its return value "return" in the same way as the inclui operations.
        ''' The return type is alteraDestinoCoordenadorResponse1, which is not the
        ''' alteraDestinoCoordenadorResponse listed first among the known types. Code that reads the
        ''' result works against the Response1 type. The Fiscal twin follows, and the two take
        ''' different request types. A value built for one cannot be passed to the other without
        ''' copying it into the other's request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraDestinoCoordenador(ByVal request As alteraDestinoCoordenadorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> alteraDestinoCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of alteraDestinoCoordenador, with the same "return" name on its
        ''' reply and its own Request and Response1 types. The synchronous call holds the caller
        ''' until the service answers or the binding timeout expires. A slow service therefore shows
        ''' up as a frozen form when the call runs on the UI thread.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraDestinoFiscal(ByVal request As alteraDestinoFiscalRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> alteraDestinoFiscalResponse1
        
        ''' <summary>
        ''' This return has no MessageParameter name, unlike the inclui and altera destination
        ''' operations above, so no reply element name is fixed here. The known-type list has
        ''' excluiListaDestinoCoordenadorResponse, which is a different type from the
        ''' excluiListaDestinoCoordenadorResponse1 this method returns. The call removes
        ''' destinations and is not one-way. A fault arrives as a plain FaultException, and a
        ''' timeout does not tell whether the removal already happened on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function excluiListaDestinoCoordenador(ByVal request As excluiListaDestinoCoordenadorRequest) As excluiListaDestinoCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of excluiListaDestinoCoordenador, with no return name and its
        ''' own Request and Response1 types. A faulted channel after a failed call cannot be reused
        ''' for this or any other operation of the interface. The next call needs a new client or
        ''' channel.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function excluiListaDestinoFiscal(ByVal request As excluiListaDestinoFiscalRequest) As excluiListaDestinoFiscalResponse1
        
        ''' <summary>
        ''' This operation names its return value "return". Its known-type entries
        ''' incluiMidiaCoordenador and incluiMidiaCoordenadorResponse differ from the Request and
        ''' Response1 types in the signature. The call adds media, and a timeout leaves it unknown
        ''' whether the media item was stored. Repeating the call after a timeout can add it twice.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function incluiMidiaCoordenador(ByVal request As incluiMidiaCoordenadorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiMidiaCoordenadorResponse1
        
        ''' <summary>
        ''' This return has no MessageParameter name. The method returns
        ''' alteraListaIndRelatorioMidiaCoordenadorResponse1, while the known-type list holds
        ''' alteraListaIndRelatorioMidiaCoordenadorResponse. Those are separate types that have to
        ''' be kept apart when the reply is read. The Fiscal twin follows, and a separate
        ''' single-item variant, alteraIndRelatorioMidiaCoordenador, appears further down with its
        ''' own request type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraListaIndRelatorioMidiaCoordenador(ByVal request As alteraListaIndRelatorioMidiaCoordenadorRequest) As alteraListaIndRelatorioMidiaCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of alteraListaIndRelatorioMidiaCoordenador, with no return name
        ''' and its own Request and Response1 types. The list variant and the single-item
        ''' alteraIndRelatorioMidiaFiscal further down are separate operations. A change to one
        ''' request type does not reach the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraListaIndRelatorioMidiaFiscal(ByVal request As alteraListaIndRelatorioMidiaFiscalRequest) As alteraListaIndRelatorioMidiaFiscalResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of incluiMidiaCoordenador and names its return value "return" as
        ''' that one does. The types incluiMidiaFiscal and incluiMidiaFiscalResponse in the
        ''' known-type list are different from the Request and Response1 types used here. A retry
        ''' after a timeout can add the same media a second time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function incluiMidiaFiscal(ByVal request As incluiMidiaFiscalRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiMidiaFiscalResponse1
        
        ''' <summary>
        ''' This is the single-item form of alteraListaIndRelatorioMidiaCoordenador and has no
        ''' return name. The known-type list carries both alteraIndRelatorioMidiaCoordenador and
        ''' alteraIndRelatorioMidiaCoordenadorResponse, and neither is the Request or Response1 type
        ''' in this signature. Its Fiscal twin follows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraIndRelatorioMidiaCoordenador(ByVal request As alteraIndRelatorioMidiaCoordenadorRequest) As alteraIndRelatorioMidiaCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of alteraIndRelatorioMidiaCoordenador, with no return name and
        ''' separate Request and Response1 types. A fault from the service surfaces as a plain
        ''' FaultException. No typed detail is declared to read from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraIndRelatorioMidiaFiscal(ByVal request As alteraIndRelatorioMidiaFiscalRequest) As alteraIndRelatorioMidiaFiscalResponse1
        
        ''' <summary>
        ''' This operation has no Coordenador or Fiscal twin. Its return type is
        ''' listaMidiasIndRelatorioSResponse, without the 1 suffix most other operations use. The
        ''' reply value is named "return". The known-type list includes a type named
        ''' listaMidiasIndRelatorioS, which is different from the listaMidiasIndRelatorioSRequest
        ''' passed here. Because the call is synchronous, listing the media blocks the caller for as
        ''' long as the service takes to answer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function listaMidiasIndRelatorioS(ByVal request As listaMidiasIndRelatorioSRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMidiasIndRelatorioSResponse
        
        ''' <summary>
        ''' This return has no MessageParameter name. The known-type list holds
        ''' excluiListaMidiaCoordenadorResponse, which is distinct from the
        ''' excluiListaMidiaCoordenadorResponse1 this method returns. The call removes media, and a
        ''' timeout does not show whether the service already removed it. Its Fiscal twin follows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function excluiListaMidiaCoordenador(ByVal request As excluiListaMidiaCoordenadorRequest) As excluiListaMidiaCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of excluiListaMidiaCoordenador, with no return name and its own
        ''' Request and Response1 types. After a call ends with the channel faulted, the same client
        ''' cannot make this or any other call. It has to be aborted and created again.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function excluiListaMidiaFiscal(ByVal request As excluiListaMidiaFiscalRequest) As excluiListaMidiaFiscalResponse1
        
        ''' <summary>
        ''' This return has no MessageParameter name. The method returns
        ''' alteraDataInicioDaFiscalizacaoCoordenadorResponse1, while the known-type list has
        ''' alteraDataInicioDaFiscalizacaoCoordenador and
        ''' alteraDataInicioDaFiscalizacaoCoordenadorResponse, which are different types. How the
        ''' start date is written on the wire follows the XmlSerializer mapping of the request type,
        ''' not any DataContract setting. Its Fiscal twin follows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraDataInicioDaFiscalizacaoCoordenador(ByVal request As alteraDataInicioDaFiscalizacaoCoordenadorRequest) As alteraDataInicioDaFiscalizacaoCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of alteraDataInicioDaFiscalizacaoCoordenador, with no return
        ''' name and its own Request and Response1 types. Like every operation here it sends the
        ''' empty action, so only the request body tells the service that this is a start-date
        ''' change.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraDataInicioDaFiscalizacaoFiscal(ByVal request As alteraDataInicioDaFiscalizacaoFiscalRequest) As alteraDataInicioDaFiscalizacaoFiscalResponse1
        
        ''' <summary>
        ''' This operation names its return value "return". The known-type list has
        ''' validaPreenchimentoFormularioCoordenador and
        ''' validaPreenchimentoFormularioCoordenadorResponse, which are separate from the Request
        ''' and Response1 types in the signature. Its Fiscal twin follows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function validaPreenchimentoFormularioCoordenador(ByVal request As validaPreenchimentoFormularioCoordenadorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> validaPreenchimentoFormularioCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of validaPreenchimentoFormularioCoordenador and names its return
        ''' value "return". The request and response types here are not the ones the Coordenador
        ''' variant takes. A form checked through one path cannot reuse the other's request object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function validaPreenchimentoFormularioFiscal(ByVal request As validaPreenchimentoFormularioFiscalRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> validaPreenchimentoFormularioFiscalResponse1
        
        ''' <summary>
        ''' This operation has no Coordenador or Fiscal twin and no return name. It returns
        ''' alteraDestinosParaInfracaoResponse1, while the known-type list holds
        ''' alteraDestinosParaInfracao and alteraDestinosParaInfracaoResponse as different types. A
        ''' timeout does not show whether the destinations were already changed on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function alteraDestinosParaInfracao(ByVal request As alteraDestinosParaInfracaoRequest) As alteraDestinosParaInfracaoResponse1
        
        ''' <summary>
        ''' This operation has no Coordenador or Fiscal twin. Its return type is
        ''' listaProfissionalResponsavelResponse, without the 1 suffix, and the reply value is named
        ''' "return". The known-type list includes a type named listaProfissionalResponsavel, which
        ''' is separate from the listaProfissionalResponsavelRequest this method takes. The call is
        ''' synchronous, so filling a list from it on the UI thread holds the form until the reply
        ''' arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function listaProfissionalResponsavel(ByVal request As listaProfissionalResponsavelRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaProfissionalResponsavelResponse
        
        ''' <summary>
        ''' This return has no MessageParameter name. The known-type list has
        ''' encerraFiscalizacaoCoordenador and encerraFiscalizacaoCoordenadorResponse, which differ
        ''' from the Request and Response1 types in the signature. The call closes an inspection and
        ''' is not one-way. A timeout leaves it unknown whether the inspection is already closed on
        ''' the service, so a repeat may reach one that is already closed. Its Fiscal twin follows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function encerraFiscalizacaoCoordenador(ByVal request As encerraFiscalizacaoCoordenadorRequest) As encerraFiscalizacaoCoordenadorResponse1
        
        ''' <summary>
        ''' This is the Fiscal twin of encerraFiscalizacaoCoordenador, with no return name and its
        ''' own Request and Response1 types. It carries the same forty known types as every other
        ''' operation, so a change to any of those types affects this call as well. A fault arrives
        ''' as a plain FaultException, and a faulted channel has to be replaced before the next
        ''' call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute,  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaProfissionalResponsavel)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(encerraFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraIndRelatorioMidiaFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiMidiaCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDestinosParaInfracaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(validaPreenchimentoFormularioFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(listaMidiasIndRelatorioS)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscal)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraDataInicioDaFiscalizacaoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaDestinoFiscalResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(alteraListaTipoGrauTipoResultadoFiscalResponse))>  _
        Function encerraFiscalizacaoFiscal(ByVal request As encerraFiscalizacaoFiscalRequest) As encerraFiscalizacaoFiscalResponse1
        
    End Interface
    
End Namespace
