' Stand-in for the CAF library's generated WCF client of the HistoricoFiscalizacao service (namespace HistoricoFiscalizacaoWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace HistoricoFiscalizacaoWS

    <XmlType([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/")> Partial Public Class historicoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoCodFisc As Short
        <XmlIgnore> Public Property anoCodFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codClienteKgid200 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoExpediente As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoFiscalizacao As Integer
        <XmlIgnore> Public Property codGddTipoFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTpFiscalizacao As Short
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoAvaliacao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoCriterio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoItemFisc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoItemFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoNomeGrupo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentKgid205 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthAbertura As Date
        <XmlIgnore> Public Property dthAberturaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthLimitePendencia As Date
        <XmlIgnore> Public Property dthLimitePendenciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property formRenachKgid161Cfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indNaoExibirHistorico As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroAutorizaKvin245Fpt As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacao As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntItemFiscalizado As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcessoKvin80Crva As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nsuKCrd100Crd As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqCodFisc As Integer
        <XmlIgnore> Public Property seqCodFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentKgid205 As String
    End Class

    <XmlType([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="consultaPorNroIntFiscalizacao", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaPorNroIntFiscalizacaoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As historicoFiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As historicoFiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaPorNroIntFiscalizacaoResponse", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaPorNroIntFiscalizacaoResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As historicoFiscalizacaoED
    End Class

    <MessageContract(WrapperName:="getNroFiscalizacaoDistinct", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class getNroFiscalizacaoDistinctRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As historicoFiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As historicoFiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getNroFiscalizacaoDistinctResponse", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class getNroFiscalizacaoDistinctResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As Integer()
    End Class

    <MessageContract(WrapperName:="lista", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As historicoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As historicoFiscalizacaoED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaResponse", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As historicoFiscalizacaoED()
    End Class

    <MessageContract(WrapperName:="listaHistFiscalizacao", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaHistFiscalizacaoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As historicoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As historicoFiscalizacaoED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaHistFiscalizacaoResponse", WrapperNamespace:="http://historicofiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaHistFiscalizacaoResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://historicofiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As historicoFiscalizacaoED()
    End Class

    <ServiceContract(ConfigurationName:="HistoricoFiscalizacaoWS.HistoricoFiscalizacaoRNImpl", [Namespace]:="http://historicofiscalizacao.caf.teltalix.com/")> Public Interface HistoricoFiscalizacaoRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaPorNroIntFiscalizacao(ByVal request As consultaPorNroIntFiscalizacaoRequest) As consultaPorNroIntFiscalizacaoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getNroFiscalizacaoDistinct(ByVal request As getNroFiscalizacaoDistinctRequest) As getNroFiscalizacaoDistinctResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function lista(ByVal request As listaRequest) As listaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaHistFiscalizacao(ByVal request As listaHistFiscalizacaoRequest) As listaHistFiscalizacaoResponse1
    End Interface

    Public Class HistoricoFiscalizacaoRNImplClient
        Inherits ClientBase(Of HistoricoFiscalizacaoRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consultaPorNroIntFiscalizacao(ByVal arg0 As historicoFiscalizacaoED) As historicoFiscalizacaoED
            Return MyBase.Channel.consultaPorNroIntFiscalizacao(New consultaPorNroIntFiscalizacaoRequest(arg0)).[return]
        End Function
        Public Function getNroFiscalizacaoDistinct(ByVal arg0 As historicoFiscalizacaoED) As Integer()
            Return MyBase.Channel.getNroFiscalizacaoDistinct(New getNroFiscalizacaoDistinctRequest(arg0)).[return]
        End Function
        Public Function lista(ByVal arg0 As historicoFiscalizacaoED, ByVal arg1 As propriedadesLista) As historicoFiscalizacaoED()
            Return MyBase.Channel.lista(New listaRequest(arg0, arg1)).[return]
        End Function
        Public Function listaHistFiscalizacao(ByVal arg0 As historicoFiscalizacaoED, ByVal arg1 As propriedadesLista) As historicoFiscalizacaoED()
            Return MyBase.Channel.listaHistFiscalizacao(New listaHistFiscalizacaoRequest(arg0, arg1)).[return]
        End Function
    End Class
End Namespace
