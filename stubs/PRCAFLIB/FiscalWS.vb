' Stand-in for the CAF library's generated WCF client of the Fiscal service (namespace FiscalWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace FiscalWS

    <XmlType([Namespace]:="http://fiscal.caf.teltalix.com/")> Partial Public Class equipeED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscal.caf.teltalix.com/")> Partial Public Class fiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codOperSCA As Long
        <XmlIgnore> Public Property codOperSCASpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cpfFiscal As Long
        <XmlIgnore> Public Property cpfFiscalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property email As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFiscal As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroCelular As Long
        <XmlIgnore> Public Property nroCelularSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscal As Integer
        <XmlIgnore> Public Property nroIntFiscalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroMatriculaId As Long
        <XmlIgnore> Public Property nroMatriculaIdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property siglaClienteSCA As String
    End Class

    <XmlType([Namespace]:="http://fiscal.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://fiscal.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="altera", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class alteraRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="alteraResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class alteraResponse1
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public [return] As fiscalED
    End Class

    <MessageContract(WrapperName:="consultaFiscalDisponivel", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaFiscalDisponivelRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaFiscalDisponivelResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaFiscalDisponivelResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public [return] As fiscalED
    End Class

    <MessageContract(WrapperName:="exclui", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class excluiRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="excluiResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class excluiResponse1
    End Class

    <MessageContract(WrapperName:="getEquipeED", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class getEquipeEDRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="getEquipeEDResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class getEquipeEDResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public [return] As equipeED
    End Class

    <MessageContract(WrapperName:="inclui", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="incluiResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public [return] As fiscalED
    End Class

    <MessageContract(WrapperName:="lista", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class listaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class listaResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public [return] As fiscalED()
    End Class

    <MessageContract(WrapperName:="listaFiscaisDisponiveisParaEquipe", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class listaFiscaisDisponiveisParaEquipeRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaFiscaisDisponiveisParaEquipeResponse", WrapperNamespace:="http://fiscal.caf.teltalix.com/", IsWrapped:=True)> Public Class listaFiscaisDisponiveisParaEquipeResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscal.caf.teltalix.com/", Order:=0)> Public [return] As fiscalED()
    End Class

    <ServiceContract(ConfigurationName:="FiscalWS.FiscalRNImpl", [Namespace]:="http://fiscal.caf.teltalix.com/")> Public Interface FiscalRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function altera(ByVal request As alteraRequest) As alteraResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaFiscalDisponivel(ByVal request As consultaFiscalDisponivelRequest) As consultaFiscalDisponivelResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function exclui(ByVal request As excluiRequest) As excluiResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function getEquipeED(ByVal request As getEquipeEDRequest) As getEquipeEDResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function inclui(ByVal request As incluiRequest) As incluiResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function lista(ByVal request As listaRequest) As listaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaFiscaisDisponiveisParaEquipe(ByVal request As listaFiscaisDisponiveisParaEquipeRequest) As listaFiscaisDisponiveisParaEquipeResponse1
    End Interface

    Public Class FiscalRNImplClient
        Inherits ClientBase(Of FiscalRNImpl)
        ''' <summary>
        ''' Only this constructor exists in this stub, so a caller has to build the binding and the
        ''' endpoint address in code. A client generated by svcutil also has a parameterless
        ''' constructor and constructors that take an endpoint configuration name. Those
        ''' constructors read the binding and the address from the application's configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Sub altera(ByVal arg0 As fiscalED)
            MyBase.Channel.altera(New alteraRequest(arg0))
        End Sub
        Public Function consulta(ByVal arg0 As fiscalED) As fiscalED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
        Public Function consultaFiscalDisponivel(ByVal arg0 As fiscalED) As fiscalED
            Return MyBase.Channel.consultaFiscalDisponivel(New consultaFiscalDisponivelRequest(arg0)).[return]
        End Function
        Public Sub exclui(ByVal arg0 As fiscalED)
            MyBase.Channel.exclui(New excluiRequest(arg0))
        End Sub
        Public Function getEquipeED(ByVal arg0 As fiscalED) As equipeED
            Return MyBase.Channel.getEquipeED(New getEquipeEDRequest(arg0)).[return]
        End Function
        Public Function inclui(ByVal arg0 As fiscalED) As fiscalED
            Return MyBase.Channel.inclui(New incluiRequest(arg0)).[return]
        End Function
        Public Function lista(ByVal arg0 As fiscalED, ByVal arg1 As propriedadesLista) As fiscalED()
            Return MyBase.Channel.lista(New listaRequest(arg0, arg1)).[return]
        End Function
        Public Function listaFiscaisDisponiveisParaEquipe(ByVal arg0 As fiscalED, ByVal arg1 As propriedadesLista) As fiscalED()
            Return MyBase.Channel.listaFiscaisDisponiveisParaEquipe(New listaFiscaisDisponiveisParaEquipeRequest(arg0, arg1)).[return]
        End Function
    End Class
End Namespace
