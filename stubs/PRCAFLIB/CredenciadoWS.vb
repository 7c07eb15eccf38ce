' Stand-in for the CAF library's generated WCF client of the Credenciado service (namespace CredenciadoWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace CredenciadoWS

    <XmlType([Namespace]:="http://credenciado.caf.teltalix.com/")> Partial Public Class credenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodCliente As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodMunic As Integer
        <XmlIgnore> Public Property k200CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200NomeAbrev As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200RzSocial As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property municipioED As municipioED
    End Class

    <XmlType([Namespace]:="http://credenciado.caf.teltalix.com/")> Partial Public Class municipioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32NomeMunic As String
    End Class

    <MessageContract(WrapperName:="consultaSimples", WrapperNamespace:="http://credenciado.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaSimplesRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://credenciado.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://credenciado.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaSimplesResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://credenciado.caf.teltalix.com/", Order:=0)> Public [return] As credenciadoED
    End Class

    <ServiceContract(ConfigurationName:="CredenciadoWS.CredenciadoRNImpl", [Namespace]:="http://credenciado.caf.teltalix.com/")> Public Interface CredenciadoRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaSimples(ByVal request As consultaSimplesRequest) As consultaSimplesResponse1
    End Interface

    Public Class CredenciadoRNImplClient
        Inherits ClientBase(Of CredenciadoRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consultaSimples(ByVal arg0 As credenciadoED) As credenciadoED
            Return MyBase.Channel.consultaSimples(New consultaSimplesRequest(arg0)).[return]
        End Function
    End Class
End Namespace
