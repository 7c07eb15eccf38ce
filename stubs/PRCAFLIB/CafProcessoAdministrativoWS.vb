' Stand-in for the CAF library's generated WCF client of the CafProcessoAdministrativo service (namespace CafProcessoAdministrativoWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace CafProcessoAdministrativoWS

    <XmlType([Namespace]:="http://cafprocessoadministrativo.caf.teltalix.com/")> Partial Public Class credenciadoCafED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codClienteKgid200 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentKgid205 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCredenKgid213 As Short
        <XmlIgnore> Public Property tpCredenKgid213Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpProfisKgid206 As Short
        <XmlIgnore> Public Property tpProfisKgid206Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentKgid205 As String
    End Class

    <XmlType([Namespace]:="http://cafprocessoadministrativo.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://cafprocessoadministrativo.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <ServiceContract(ConfigurationName:="CafProcessoAdministrativoWS.CafProcessoAdministrativoRNImpl", [Namespace]:="http://cafprocessoadministrativo.caf.teltalix.com/")> Public Interface CafProcessoAdministrativoRNImpl
    End Interface

    Public Class CafProcessoAdministrativoRNImplClient
        Inherits ClientBase(Of CafProcessoAdministrativoRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
    End Class
End Namespace
