' Stand-in for the CAF library's generated WCF client of the TipoDenuncia service (namespace TipoDenunciaWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace TipoDenunciaWS

    <XmlType([Namespace]:="http://tipodenuncia.caf.teltalix.com/")> Partial Public Class tipoDenunciaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoDenuncia As Integer
        <XmlIgnore> Public Property nroIntTipoDenunciaSpecified As Boolean
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://tipodenuncia.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://tipodenuncia.caf.teltalix.com/", Order:=0)> Public arg0 As tipoDenunciaED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As tipoDenunciaED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://tipodenuncia.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://tipodenuncia.caf.teltalix.com/", Order:=0)> Public [return] As tipoDenunciaED
    End Class

    <ServiceContract(ConfigurationName:="TipoDenunciaWS.TipoDenunciaRNImpl", [Namespace]:="http://tipodenuncia.caf.teltalix.com/")> Public Interface TipoDenunciaRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
    End Interface

    Public Class TipoDenunciaRNImplClient
        Inherits ClientBase(Of TipoDenunciaRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consulta(ByVal arg0 As tipoDenunciaED) As tipoDenunciaED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
    End Class
End Namespace
