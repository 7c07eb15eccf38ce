' Stand-in for the CAF library's generated WCF client of the Equipe service (namespace EquipeWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace EquipeWS

    <XmlType([Namespace]:="http://equipe.caf.teltalix.com/")> Partial Public Class equipeED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement("equipeFiscal", Form:=XmlSchemaForm.Unqualified)> Public Property equipeFiscal As equipeFiscalED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://equipe.caf.teltalix.com/")> Partial Public Class equipeFiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthFinalVigencia As Date
        <XmlIgnore> Public Property dthFinalVigenciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthInicioVigencia As Date
        <XmlIgnore> Public Property dthInicioVigenciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property fiscalED As fiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipeFiscal As Integer
        <XmlIgnore> Public Property nroIntEquipeFiscalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscal As Integer
        <XmlIgnore> Public Property nroIntFiscalSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://equipe.caf.teltalix.com/")> Partial Public Class fiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFiscal As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscal As Integer
        <XmlIgnore> Public Property nroIntFiscalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroMatriculaId As Long
        <XmlIgnore> Public Property nroMatriculaIdSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://equipe.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://equipe.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://equipe.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://equipe.caf.teltalix.com/", Order:=0)> Public arg0 As equipeED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As equipeED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://equipe.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://equipe.caf.teltalix.com/", Order:=0)> Public [return] As equipeED
    End Class

    <MessageContract(WrapperName:="lista", WrapperNamespace:="http://equipe.caf.teltalix.com/", IsWrapped:=True)> Public Class listaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://equipe.caf.teltalix.com/", Order:=0)> Public arg0 As equipeED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://equipe.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As equipeED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaResponse", WrapperNamespace:="http://equipe.caf.teltalix.com/", IsWrapped:=True)> Public Class listaResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://equipe.caf.teltalix.com/", Order:=0)> Public [return] As equipeED()
    End Class

    <ServiceContract(ConfigurationName:="EquipeWS.EquipeRNImpl", [Namespace]:="http://equipe.caf.teltalix.com/")> Public Interface EquipeRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function lista(ByVal request As listaRequest) As listaResponse1
    End Interface

    Public Class EquipeRNImplClient
        Inherits ClientBase(Of EquipeRNImpl)
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consulta(ByVal arg0 As equipeED) As equipeED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
        Public Function lista(ByVal arg0 As equipeED, ByVal arg1 As propriedadesLista) As equipeED()
            Return MyBase.Channel.lista(New listaRequest(arg0, arg1)).[return]
        End Function
    End Class
End Namespace
