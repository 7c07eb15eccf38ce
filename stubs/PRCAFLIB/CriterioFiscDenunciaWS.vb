' Stand-in for the CAF library's generated WCF client of the CriterioFiscDenuncia service (namespace CriterioFiscDenunciaWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace CriterioFiscDenunciaWS

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class crdTipoDestinoCriterioED
    End Class

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class criterioFiscDenunciaED
        <XmlElement("crdTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property crdTipoDestinoCriterioED As crdTipoDestinoCriterioED()
        <XmlElement("habTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property habTipoDestinoCriterioED As habTipoDestinoCriterioED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenuncia As Integer
        <XmlIgnore> Public Property nroIntCritFiscDenunciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement("tipoDestinoCritDenunciaED", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCritDenunciaED As tipoDestinoCritDenunciaED()
        <XmlElement("tipoDestinoCriterioCredenciado", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCriterioCredenciado As tipoDestinoCriterioCredenciadoED()
        <XmlElement("tipoDestinoCritFptED", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCritFptED As tipoDestinoCritFptED()
        <XmlElement("veiTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property veiTipoDestinoCriterioED As veiTipoDestinoCriterioED()
    End Class

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class habTipoDestinoCriterioED
    End Class

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class tipoDestinoCritDenunciaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenuncia As Integer
        <XmlIgnore> Public Property nroIntCritFiscDenunciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoDestinoCritHab As Integer
        <XmlIgnore> Public Property nroIntTipoDestinoCritHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDesCritDenu As Integer
        <XmlIgnore> Public Property nroIntTpDesCritDenuSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDestCritFpt As Integer
        <XmlIgnore> Public Property nroIntTpDestCritFptSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class tipoDestinoCriterioCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDesCritCred As Integer
        <XmlIgnore> Public Property nroIntTpDesCritCredSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class tipoDestinoCritFptED
    End Class

    <XmlType([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Partial Public Class veiTipoDestinoCriterioED
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://criteriofiscdenuncia.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/", Order:=0)> Public arg0 As criterioFiscDenunciaED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As criterioFiscDenunciaED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://criteriofiscdenuncia.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/", Order:=0)> Public [return] As criterioFiscDenunciaED
    End Class

    <ServiceContract(ConfigurationName:="CriterioFiscDenunciaWS.CriterioFiscDenunciaRNImpl", [Namespace]:="http://criteriofiscdenuncia.caf.teltalix.com/")> Public Interface CriterioFiscDenunciaRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
    End Interface

    Public Class CriterioFiscDenunciaRNImplClient
        Inherits ClientBase(Of CriterioFiscDenunciaRNImpl)
        ''' <summary>
        ''' This stub keeps only the constructor that takes an explicit binding and address; a
        ''' WCF-generated client also offers parameterless and configuration-name constructors that
        ''' load the endpoint from the application's configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Function consulta(ByVal arg0 As criterioFiscDenunciaED) As criterioFiscDenunciaED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
    End Class
End Namespace
