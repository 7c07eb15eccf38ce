' Stand-in for the CAF library's generated WCF client of the Profissional service (namespace ProfissionalWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace ProfissionalWS

    <XmlType([Namespace]:="http://profissional.caf.teltalix.com/")> Partial Public Class credenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodCliente As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodMunic As Integer
        <XmlIgnore> Public Property k200CodMunicSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://profissional.caf.teltalix.com/")> Partial Public Class credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property individuoED As individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodMunic As Integer
        <XmlIgnore> Public Property k205CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205DocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205UfDocIdent As String
    End Class

    <XmlType([Namespace]:="http://profissional.caf.teltalix.com/")> Partial Public Class individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251Nome As String
    End Class

    <XmlType([Namespace]:="http://profissional.caf.teltalix.com/")> Partial Public Class profissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cafPenalidadeDescricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cafPenalidadeTextoKgid260 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228HmsTrans As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdEncvinc As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdImposic As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdTrans As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdValid As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SeqTexto As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228TpHist As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228ValorMulta As Decimal
    End Class

    <MessageContract(WrapperName:="listaPenalidadesCredenciado", WrapperNamespace:="http://profissional.caf.teltalix.com/", IsWrapped:=True)> Public Class listaPenalidadesCredenciadoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://profissional.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="listaPenalidadesCredenciadoResponse", WrapperNamespace:="http://profissional.caf.teltalix.com/", IsWrapped:=True)> Public Class listaPenalidadesCredenciadoResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://profissional.caf.teltalix.com/", Order:=0)> Public [return] As profissionalED()
    End Class

    <MessageContract(WrapperName:="listaPenalidadesCredenciadoProfissional", WrapperNamespace:="http://profissional.caf.teltalix.com/", IsWrapped:=True)> Public Class listaPenalidadesCredenciadoProfissionalRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://profissional.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoProfissionalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoProfissionalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="listaPenalidadesCredenciadoProfissionalResponse", WrapperNamespace:="http://profissional.caf.teltalix.com/", IsWrapped:=True)> Public Class listaPenalidadesCredenciadoProfissionalResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://profissional.caf.teltalix.com/", Order:=0)> Public [return] As profissionalED()
    End Class

    <ServiceContract(ConfigurationName:="ProfissionalWS.ProfissionalRNImpl", [Namespace]:="http://profissional.caf.teltalix.com/")> Public Interface ProfissionalRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaPenalidadesCredenciado(ByVal request As listaPenalidadesCredenciadoRequest) As listaPenalidadesCredenciadoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaPenalidadesCredenciadoProfissional(ByVal request As listaPenalidadesCredenciadoProfissionalRequest) As listaPenalidadesCredenciadoProfissionalResponse1
    End Interface

    ''' <summary>
    ''' Only the constructor that takes a binding and an endpoint address is defined here, so,
    ''' unlike a client generated by svcutil (which also has parameterless and
    ''' endpoint-configuration-name constructors), this client cannot be built from a configuration
    ''' file entry and always needs an explicit binding and address.
    ''' </summary>
    Public Class ProfissionalRNImplClient
        Inherits ClientBase(Of ProfissionalRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function listaPenalidadesCredenciado(ByVal arg0 As credenciadoED) As profissionalED()
            Return MyBase.Channel.listaPenalidadesCredenciado(New listaPenalidadesCredenciadoRequest(arg0)).[return]
        End Function
        Public Function listaPenalidadesCredenciadoProfissional(ByVal arg0 As credenciadoProfissionalED) As profissionalED()
            Return MyBase.Channel.listaPenalidadesCredenciadoProfissional(New listaPenalidadesCredenciadoProfissionalRequest(arg0)).[return]
        End Function
    End Class
End Namespace
