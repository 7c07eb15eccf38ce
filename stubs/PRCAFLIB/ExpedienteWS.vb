' Stand-in for the CAF library's generated WCF client of the Expediente service (namespace ExpedienteWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace ExpedienteWS

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Public Enum codGddSituacaoExpedienteEnum
        EMP
        NDA
    End Enum

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Partial Public Class credenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodCliente As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodMunic As Integer
        <XmlIgnore> Public Property k200CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200NomeAbrev As String
    End Class

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Partial Public Class credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property individuoED As individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodIndiv As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodMunic As Integer
        <XmlIgnore> Public Property k205CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Nome As String
    End Class

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Partial Public Class distribuicaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthRecebimentoDistribuicao As Date
        <XmlIgnore> Public Property dthRecebimentoDistribuicaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscal As Integer
        <XmlIgnore> Public Property nroIntFiscalSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Partial Public Class expedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoNroExp As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codClienteKgid200 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codFiscalizacaoFormatado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddSituacaoExpediente As Integer
        <XmlIgnore> Public Property codGddSituacaoExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoExpediente As Integer
        <XmlIgnore> Public Property codGddTipoExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoED As credenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoProfissionalED As credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property distribuicaoExpedienteDevolNull As distribuicaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentKgid205 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthPrevFiscalizCompl As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntExpediente As Integer
        <XmlIgnore> Public Property nroIntExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacaoOrigem As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoOrigemSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqNroExp As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCredenKgid213 As Short
        <XmlIgnore> Public Property tpCredenKgid213Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpProfisKgid206 As Short
        <XmlIgnore> Public Property tpProfisKgid206Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentKgid205 As String
    End Class

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Partial Public Class individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251Nome As String
    End Class

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://expediente.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="listaExpedientesCredenciadoPorTipo", WrapperNamespace:="http://expediente.caf.teltalix.com/", IsWrapped:=True)> Public Class listaExpedientesCredenciadoPorTipoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=0)> Public arg0 As expedienteED
        <XmlElement("arg1", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=1)> Public arg1 As codGddSituacaoExpedienteEnum()
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As expedienteED, ByVal arg1 As codGddSituacaoExpedienteEnum())
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaExpedientesCredenciadoPorTipoResponse", WrapperNamespace:="http://expediente.caf.teltalix.com/", IsWrapped:=True)> Public Class listaExpedientesCredenciadoPorTipoResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=0)> Public [return] As expedienteED()
    End Class

    <MessageContract(WrapperName:="pesquisaExpedienteDistribuidos", WrapperNamespace:="http://expediente.caf.teltalix.com/", IsWrapped:=True)> Public Class pesquisaExpedienteDistribuidosRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=0)> Public arg0 As expedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=1)> Public arg1 As distribuicaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=2)> Public arg2 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As expedienteED, ByVal arg1 As distribuicaoExpedienteED, ByVal arg2 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
            Me.arg2 = arg2
        End Sub
    End Class

    <MessageContract(WrapperName:="pesquisaExpedienteDistribuidosResponse", WrapperNamespace:="http://expediente.caf.teltalix.com/", IsWrapped:=True)> Public Class pesquisaExpedienteDistribuidosResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://expediente.caf.teltalix.com/", Order:=0)> Public [return] As expedienteED()
    End Class

    <ServiceContract(ConfigurationName:="ExpedienteWS.ExpedienteRNImpl", [Namespace]:="http://expediente.caf.teltalix.com/")> Public Interface ExpedienteRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaExpedientesCredenciadoPorTipo(ByVal request As listaExpedientesCredenciadoPorTipoRequest) As listaExpedientesCredenciadoPorTipoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function pesquisaExpedienteDistribuidos(ByVal request As pesquisaExpedienteDistribuidosRequest) As pesquisaExpedienteDistribuidosResponse1
    End Interface

    Public Class ExpedienteRNImplClient
        Inherits ClientBase(Of ExpedienteRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function listaExpedientesCredenciadoPorTipo(ByVal arg0 As expedienteED, ByVal arg1 As codGddSituacaoExpedienteEnum()) As expedienteED()
            Return MyBase.Channel.listaExpedientesCredenciadoPorTipo(New listaExpedientesCredenciadoPorTipoRequest(arg0, arg1)).[return]
        End Function
        Public Function pesquisaExpedienteDistribuidos(ByVal arg0 As expedienteED, ByVal arg1 As distribuicaoExpedienteED, ByVal arg2 As propriedadesLista) As expedienteED()
            Return MyBase.Channel.pesquisaExpedienteDistribuidos(New pesquisaExpedienteDistribuidosRequest(arg0, arg1, arg2)).[return]
        End Function
    End Class
End Namespace
