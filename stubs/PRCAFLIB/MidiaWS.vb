' Stand-in for the CAF library's generated WCF client of the Midia service (namespace MidiaWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace MidiaWS

    <XmlType([Namespace]:="http://midia.caf.teltalix.com/")> Partial Public Class avaliacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntSubCritAssocCrit As Integer
        <XmlIgnore> Public Property nroIntSubCritAssocCritSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://midia.caf.teltalix.com/")> Partial Public Class controlePropriedades
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ctrDthAtu As Date
        <XmlIgnore> Public Property ctrDthAtuSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://midia.caf.teltalix.com/")> Partial Public Class midiaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property avaliacaoED As avaliacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property blobMidiaW As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property caminhoArquivo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoMidia As Short
        <XmlIgnore> Public Property codGddTipoMidiaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property controlePropriedades As controlePropriedades
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indRelatorio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeArquivo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacao As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntComplementacaoFisc As Integer
        <XmlIgnore> Public Property nroIntComplementacaoFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMidia As Integer
        <XmlIgnore> Public Property nroIntMidiaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tamanho_midia As Integer
        <XmlIgnore> Public Property tamanho_midiaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tamanhoMidia As Long
    End Class

    <XmlType([Namespace]:="http://midia.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://midia.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public arg0 As midiaED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As midiaED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public [return] As midiaED
    End Class

    <MessageContract(WrapperName:="excluiLista", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class excluiListaRequest
        <XmlElement("arg0", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public arg0 As midiaED()
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As midiaED())
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="excluiListaResponse", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class excluiListaResponse1
    End Class

    <MessageContract(WrapperName:="excluiMidiasFiscalizacao", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class excluiMidiasFiscalizacaoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public arg0 As midiaED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As midiaED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="excluiMidiasFiscalizacaoResponse", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class excluiMidiasFiscalizacaoResponse1
    End Class

    <MessageContract(WrapperName:="inclui", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public arg0 As midiaED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As midiaED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="incluiResponse", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public [return] As midiaED
    End Class

    <MessageContract(WrapperName:="lista", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class listaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public arg0 As midiaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As midiaED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaResponse", WrapperNamespace:="http://midia.caf.teltalix.com/", IsWrapped:=True)> Public Class listaResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://midia.caf.teltalix.com/", Order:=0)> Public [return] As midiaED()
    End Class

    <ServiceContract(ConfigurationName:="MidiaWS.MidiaRNImpl", [Namespace]:="http://midia.caf.teltalix.com/")> Public Interface MidiaRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function excluiMidiasFiscalizacao(ByVal request As excluiMidiasFiscalizacaoRequest) As excluiMidiasFiscalizacaoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function inclui(ByVal request As incluiRequest) As incluiResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function lista(ByVal request As listaRequest) As listaResponse1
    End Interface

    Public Class MidiaRNImplClient
        Inherits ClientBase(Of MidiaRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consulta(ByVal arg0 As midiaED) As midiaED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
        Public Sub excluiLista(ByVal arg0 As midiaED())
            MyBase.Channel.excluiLista(New excluiListaRequest(arg0))
        End Sub
        Public Sub excluiMidiasFiscalizacao(ByVal arg0 As midiaED)
            MyBase.Channel.excluiMidiasFiscalizacao(New excluiMidiasFiscalizacaoRequest(arg0))
        End Sub
        Public Function inclui(ByVal arg0 As midiaED) As midiaED
            Return MyBase.Channel.inclui(New incluiRequest(arg0)).[return]
        End Function
        Public Function lista(ByVal arg0 As midiaED, ByVal arg1 As propriedadesLista) As midiaED()
            Return MyBase.Channel.lista(New listaRequest(arg0, arg1)).[return]
        End Function
    End Class
End Namespace
