' Stand-in for the CAF library's generated WCF client of the Relatorio service (namespace RelatorioWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace RelatorioWS

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ano As Integer
        <XmlIgnore> Public Property anoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoTrimestre1 As Integer
        <XmlIgnore> Public Property credenciadoTrimestre1Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoTrimestre2 As Integer
        <XmlIgnore> Public Property credenciadoTrimestre2Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoTrimestre3 As Integer
        <XmlIgnore> Public Property credenciadoTrimestre3Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoTrimestre4 As Integer
        <XmlIgnore> Public Property credenciadoTrimestre4Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoCriterio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoItemFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtEncerramentoFinal As Date
        <XmlIgnore> Public Property dtEncerramentoFinalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtEncerramentoInicial As Date
        <XmlIgnore> Public Property dtEncerramentoInicialSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeGrupoFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegional As Integer
        <XmlIgnore> Public Property nroIntRegionalSpecified As Boolean
        <XmlElement("relatorioEquipePorRegionalED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioEquipePorRegionalED As relatorioEquipePorRegionalED()
        <XmlElement("relatorioFiscalizacaoPorCredenciadoED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioFiscalizacaoPorCredenciadoED As relatorioFiscalizacaoPorCredenciadoED()
        <XmlElement("relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED As relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED()
        <XmlElement("relatorioFiscalizacaoPorCredenciadoPorTrimestreED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioFiscalizacaoPorCredenciadoPorTrimestreED As relatorioFiscalizacaoPorCredenciadoPorTrimestreED()
        <XmlElement("relatorioFiscalizacaoPorRegionalED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioFiscalizacaoPorRegionalED As relatorioFiscalizacaoPorRegionalED()
        <XmlElement("relatorioFiscalizacaoTotalPorTrimestreED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioFiscalizacaoTotalPorTrimestreED As relatorioFiscalizacaoTotalPorTrimestreED()
        <XmlElement("relatorioFiscalizacaoTotalPorTrimestreRegiaoED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioFiscalizacaoTotalPorTrimestreRegiaoED As relatorioFiscalizacaoTotalPorTrimestreRegiaoED()
        <XmlElement("relatorioPorItemCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioPorItemCriterioED As relatorioPorItemCriterioED()
        <XmlElement("relatorioProcFisicosExaminadosED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioProcFisicosExaminadosED As relatorioProcFisicosExaminadosED()
        <XmlElement("relatorioProcFisicosNaoLocalizadosED", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioProcFisicosNaoLocalizadosED As relatorioProcFisicosNaoLocalizadosED()
        <XmlElement("relatorioResumoGeral", Form:=XmlSchemaForm.Unqualified)> Public Property relatorioResumoGeral As relatorioResumoGeralED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoCredenciado As Integer
        <XmlIgnore> Public Property tipoCredenciadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoFiscalizacao As Integer
        <XmlIgnore> Public Property tipoFiscalizacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioEquipePorRegionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoEquipe As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeRegional As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioFiscalizacaoPorCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerramento As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioFiscalizacaoPorCredenciadoPorTrimestreED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre1 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre2 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre3 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre4 As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioFiscalizacaoPorRegionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeRegional As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioFiscalizacaoTotalPorTrimestreED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoTipoCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre1 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre2 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre3 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre4 As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioFiscalizacaoTotalPorTrimestreRegiaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeRegiao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre1 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre2 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre3 As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trimestre4 As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioPorItemCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoCriterio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoItemFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeGrupoFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioProcFisicosExaminadosED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerramento As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcesso As String
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioProcFisicosNaoLocalizadosED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerramento As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcesso As String
    End Class

    <XmlType([Namespace]:="http://relatorio.caf.teltalix.com/")> Partial Public Class relatorioResumoGeralED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoTipoCredenciado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property total As Integer
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorCredenciadoED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorCredenciadoEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorCredenciadoEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorCredenciadoEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorCredenciadoPorTrimestreEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorCredenciadoPorTrimestreEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorCredenciadoPorTrimestreEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorRegionalED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorRegionalEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoPorRegionalEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoPorRegionalEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoTotalPorTrimestreED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoTotalPorTrimestreEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoTotalPorTrimestreEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoTotalPorTrimestreEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoTotalPorTrimestreRegiaoEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioFiscalizacaoTotalPorTrimestreRegiaoEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioFiscalizacaoTotalPorTrimestreRegiaoEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioPorItemCriterioED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioPorItemCriterioEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioPorItemCriterioEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioPorItemCriterioEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioProcFisicosExaminadosED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioProcFisicosExaminadosEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioProcFisicosExaminadosEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioProcFisicosExaminadosEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioProcFisicosNaoLocalizadosED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioProcFisicosNaoLocalizadosEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioProcFisicosNaoLocalizadosEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioProcFisicosNaoLocalizadosEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <MessageContract(WrapperName:="getRelatorioResumoGeralED", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioResumoGeralEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public arg0 As relatorioED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As relatorioED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getRelatorioResumoGeralEDResponse", WrapperNamespace:="http://relatorio.caf.teltalix.com/", IsWrapped:=True)> Public Class getRelatorioResumoGeralEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://relatorio.caf.teltalix.com/", Order:=0)> Public [return] As relatorioED
    End Class

    <ServiceContract(ConfigurationName:="RelatorioWS.RelatorioRNImpl", [Namespace]:="http://relatorio.caf.teltalix.com/")> Public Interface RelatorioRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioFiscalizacaoPorCredenciadoED(ByVal request As getRelatorioFiscalizacaoPorCredenciadoEDRequest) As getRelatorioFiscalizacaoPorCredenciadoEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED(ByVal request As getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoEDRequest) As getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED(ByVal request As getRelatorioFiscalizacaoPorCredenciadoPorTrimestreEDRequest) As getRelatorioFiscalizacaoPorCredenciadoPorTrimestreEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioFiscalizacaoPorRegionalED(ByVal request As getRelatorioFiscalizacaoPorRegionalEDRequest) As getRelatorioFiscalizacaoPorRegionalEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioFiscalizacaoTotalPorTrimestreED(ByVal request As getRelatorioFiscalizacaoTotalPorTrimestreEDRequest) As getRelatorioFiscalizacaoTotalPorTrimestreEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED(ByVal request As getRelatorioFiscalizacaoTotalPorTrimestreRegiaoEDRequest) As getRelatorioFiscalizacaoTotalPorTrimestreRegiaoEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioPorItemCriterioED(ByVal request As getRelatorioPorItemCriterioEDRequest) As getRelatorioPorItemCriterioEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioProcFisicosExaminadosED(ByVal request As getRelatorioProcFisicosExaminadosEDRequest) As getRelatorioProcFisicosExaminadosEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioProcFisicosNaoLocalizadosED(ByVal request As getRelatorioProcFisicosNaoLocalizadosEDRequest) As getRelatorioProcFisicosNaoLocalizadosEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getRelatorioResumoGeralED(ByVal request As getRelatorioResumoGeralEDRequest) As getRelatorioResumoGeralEDResponse1
    End Interface

    ''' <summary>
    ''' As in the Profissional stub, this client has only the binding-and-address constructor; a
    ''' svcutil-generated client also offers parameterless and endpoint-configuration-name
    ''' constructors, so here the binding and address must always be passed explicitly.
    ''' </summary>
    Public Class RelatorioRNImplClient
        Inherits ClientBase(Of RelatorioRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function getRelatorioFiscalizacaoPorCredenciadoED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioFiscalizacaoPorCredenciadoED(New getRelatorioFiscalizacaoPorCredenciadoEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoED(New getRelatorioFiscalizacaoPorCredenciadoPorTrimestreDetalhadoEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioFiscalizacaoPorCredenciadoPorTrimestreED(New getRelatorioFiscalizacaoPorCredenciadoPorTrimestreEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioFiscalizacaoPorRegionalED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioFiscalizacaoPorRegionalED(New getRelatorioFiscalizacaoPorRegionalEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioFiscalizacaoTotalPorTrimestreED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioFiscalizacaoTotalPorTrimestreED(New getRelatorioFiscalizacaoTotalPorTrimestreEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioFiscalizacaoTotalPorTrimestreRegiaoED(New getRelatorioFiscalizacaoTotalPorTrimestreRegiaoEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioPorItemCriterioED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioPorItemCriterioED(New getRelatorioPorItemCriterioEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioProcFisicosExaminadosED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioProcFisicosExaminadosED(New getRelatorioProcFisicosExaminadosEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioProcFisicosNaoLocalizadosED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioProcFisicosNaoLocalizadosED(New getRelatorioProcFisicosNaoLocalizadosEDRequest(arg0)).[return]
        End Function
        Public Function getRelatorioResumoGeralED(ByVal arg0 As relatorioED) As relatorioED
            Return MyBase.Channel.getRelatorioResumoGeralED(New getRelatorioResumoGeralEDRequest(arg0)).[return]
        End Function
    End Class
End Namespace
