' Stand-in for the CAF library's generated WCF client of the DadosCredenciado service (namespace DadosCredenciadoWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace DadosCredenciadoWS

    <XmlType([Namespace]:="http://dadoscredenciado.caf.teltalix.com/")> Partial Public Class dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cep As Integer
        <XmlIgnore> Public Property cepSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunicipio As Integer
        <XmlIgnore> Public Property codMunicipioSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunicipioSede As Integer
        <XmlIgnore> Public Property codMunicipioSedeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codRegional As Short
        <XmlIgnore> Public Property codRegionalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthValidadeCreden As Date
        <XmlIgnore> Public Property dthValidadeCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property endereco As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indResponsavelPresente As String
        <XmlElement("listaProfissionaisDesvinculados", Form:=XmlSchemaForm.Unqualified)> Public Property listaProfissionaisDesvinculados As profisVincDesvincED()
        <XmlElement("listaProfissionaisVinculados", Form:=XmlSchemaForm.Unqualified)> Public Property listaProfissionaisVinculados As profisVincDesvincED()
        <XmlElement("listaVeiculosDesvinculados", Form:=XmlSchemaForm.Unqualified)> Public Property listaVeiculosDesvinculados As veicVincDesvincED()
        <XmlElement("listaVeiculosVinculados", Form:=XmlSchemaForm.Unqualified)> Public Property listaVeiculosVinculados As veicVincDesvincED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFantasia As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipioSede As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeRegional As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntDadosCredenciado As Integer
        <XmlIgnore> Public Property nroIntDadosCredenciadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property telefone As Long
        <XmlIgnore> Public Property telefoneSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://dadoscredenciado.caf.teltalix.com/")> Partial Public Class profisVincDesvincED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentProfis As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthContrat As Long
        <XmlIgnore> Public Property dthContratSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerram As Long
        <XmlIgnore> Public Property dthEncerramSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthValidadeCnh As Long
        <XmlIgnore> Public Property dthValidadeCnhSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthVenctoGad As Long
        <XmlIgnore> Public Property dthVenctoGadSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeProfis As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroCnh As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCateg2r As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCateg4r As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtFuncao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentProfis As String
    End Class

    <XmlType([Namespace]:="http://dadoscredenciado.caf.teltalix.com/")> Partial Public Class veicVincDesvincED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ano As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthDesvinculacao As Long
        <XmlIgnore> Public Property dthDesvinculacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthVenctoLicenc As Long
        <XmlIgnore> Public Property dthVenctoLicencSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthVinculacao As Long
        <XmlIgnore> Public Property dthVinculacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property kmAtual As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroPlaca As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtCategoria As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtEnsinaCnh As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtK230TpVeiculo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtMarca As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtVinculacao As String
    End Class

    <XmlType([Namespace]:="http://dadoscredenciado.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://dadoscredenciado.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://dadoscredenciado.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://dadoscredenciado.caf.teltalix.com/", Order:=0)> Public arg0 As dadosCredenciadoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As dadosCredenciadoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://dadoscredenciado.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://dadoscredenciado.caf.teltalix.com/", Order:=0)> Public [return] As dadosCredenciadoED
    End Class

    <MessageContract(WrapperName:="lista", WrapperNamespace:="http://dadoscredenciado.caf.teltalix.com/", IsWrapped:=True)> Public Class listaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://dadoscredenciado.caf.teltalix.com/", Order:=0)> Public arg0 As dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://dadoscredenciado.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As dadosCredenciadoED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaResponse", WrapperNamespace:="http://dadoscredenciado.caf.teltalix.com/", IsWrapped:=True)> Public Class listaResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://dadoscredenciado.caf.teltalix.com/", Order:=0)> Public [return] As dadosCredenciadoED()
    End Class

    <ServiceContract(ConfigurationName:="DadosCredenciadoWS.DadosCredenciadoRNImpl", [Namespace]:="http://dadoscredenciado.caf.teltalix.com/")> Public Interface DadosCredenciadoRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function lista(ByVal request As listaRequest) As listaResponse1
    End Interface

    Public Class DadosCredenciadoRNImplClient
        Inherits ClientBase(Of DadosCredenciadoRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consulta(ByVal arg0 As dadosCredenciadoED) As dadosCredenciadoED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
        Public Function lista(ByVal arg0 As dadosCredenciadoED, ByVal arg1 As propriedadesLista) As dadosCredenciadoED()
            Return MyBase.Channel.lista(New listaRequest(arg0, arg1)).[return]
        End Function
    End Class
End Namespace
