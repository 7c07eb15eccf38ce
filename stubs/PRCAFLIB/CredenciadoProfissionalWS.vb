' Stand-in for the CAF library's generated WCF client of the CredenciadoProfissional service (namespace CredenciadoProfissionalWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace CredenciadoProfissionalWS

    <XmlType([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/")> Partial Public Class atividadeProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k208Nome As String
    End Class

    <XmlType([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/")> Partial Public Class credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property individuoED As individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Cep As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodLogr As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodMunic As Integer
        <XmlIgnore> Public Property k205CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Compl As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Ddd As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205DocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Nro As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205NroFone As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Regional As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205UfDocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property municipioED As municipioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProfissionalED As tipoProfissionalED
    End Class

    <XmlType([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/")> Partial Public Class individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251Nome As String
    End Class

    <XmlType([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/")> Partial Public Class municipioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32Cep As Integer
        <XmlIgnore> Public Property k32CepSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32CodMunSede As Integer
        <XmlIgnore> Public Property k32CodMunSedeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32NomeMunic As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipioSede As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegiao As Integer
        <XmlIgnore> Public Property nroIntRegiaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/")> Partial Public Class tipoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property atividadeProfissionalED As atividadeProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k206SamdVen As Integer
        <XmlIgnore> Public Property k206SamdVenSpecified As Boolean
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://credenciadoprofissional.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoProfissionalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoProfissionalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://credenciadoprofissional.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/", Order:=0)> Public [return] As credenciadoProfissionalED
    End Class

    <MessageContract(WrapperName:="consultaSimples", WrapperNamespace:="http://credenciadoprofissional.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaSimplesRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoProfissionalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoProfissionalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://credenciadoprofissional.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaSimplesResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://credenciadoprofissional.caf.teltalix.com/", Order:=0)> Public [return] As credenciadoProfissionalED
    End Class

    <ServiceContract(ConfigurationName:="CredenciadoProfissionalWS.CredenciadoProfissionalRNImpl", [Namespace]:="http://credenciadoprofissional.caf.teltalix.com/")> Public Interface CredenciadoProfissionalRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaSimples(ByVal request As consultaSimplesRequest) As consultaSimplesResponse1
    End Interface

    Public Class CredenciadoProfissionalRNImplClient
        Inherits ClientBase(Of CredenciadoProfissionalRNImpl)
        ''' <summary>
        ''' Only the binding-and-address constructor is present in this stub; a WCF-generated client
        ''' also has a parameterless constructor and constructors that take an endpoint
        ''' configuration name, which read the binding and address from the application's
        ''' configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consulta(ByVal arg0 As credenciadoProfissionalED) As credenciadoProfissionalED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
        Public Function consultaSimples(ByVal arg0 As credenciadoProfissionalED) As credenciadoProfissionalED
            Return MyBase.Channel.consultaSimples(New consultaSimplesRequest(arg0)).[return]
        End Function
    End Class
End Namespace
