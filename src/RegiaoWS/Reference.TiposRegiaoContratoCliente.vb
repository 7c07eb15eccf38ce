Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace RegiaoWS
    
''' <summary>
''' Carries one region record across the service: it is the argument of most RegiaoRNImpl operations
''' and the item type of the list results. XmlSerializer maps each public property to an unqualified
''' child element in the service's namespace, in the position its Order gives. Every hand-written
''' setter raises PropertyChanged, so a data-bound view sees assignments. Each value-typed element
''' travels only when its matching Specified flag is True.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
Public Class regiaoED
    Implements System.ComponentModel.INotifyPropertyChanged
        
    ''' <summary>
    ''' Integer, Boolean and Date fields can't be null, so each is paired with a ...FieldSpecified
    ''' Boolean. XmlSerializer reads that flag to decide whether the element is written at all, and
    ''' sets it when the element is read back.
    ''' </summary>
    Private anoReferenciaField As Integer
        
    ''' <summary>
    ''' Starts False, so a fresh regiaoED sends no anoReferencia element even after a value is
    ''' assigned. For example, anoReferencia = 2020 on its own produces nothing on the wire;
    ''' anoReferenciaSpecified = True must also be set.
    ''' </summary>
    Private anoReferenciaFieldSpecified As Boolean
        
    Private anoRegiaoField As Integer
        
    Private anoRegiaoFieldSpecified As Boolean
        
    ''' <summary>
    ''' For a Boolean, False can't stand for "absent", so only cargaRegiaoFieldSpecified separates
    ''' "send False" from "send nothing".
    ''' </summary>
    Private cargaRegiaoField As Boolean
        
    Private cargaRegiaoFieldSpecified As Boolean
        
    Private codMunicSedeField As Integer
        
    Private codMunicSedeFieldSpecified As Boolean
        
    Private codRegiaoField As Integer
        
    Private codRegiaoFieldSpecified As Boolean
        
    ''' <summary>
    ''' Reference type with no Specified partner: a null value simply leaves the dadosSessao element
    ''' out of the message.
    ''' </summary>
    Private dadosSessaoField As sessionED
        
    ''' <summary>
    ''' A null string is left out of the XML, while an empty string is written as an empty element
    ''' and reads back as an empty string, not as Nothing.
    ''' </summary>
    Private descricaoField As String
        
    ''' <summary>
    ''' Holds the default Date (year 1, midnight) until assigned. That default is a real value, so
    ''' whether the element is sent depends only on hsDeslocDentroRegiaoFieldSpecified.
    ''' </summary>
    Private hsDeslocDentroRegiaoField As Date
        
    Private hsDeslocDentroRegiaoFieldSpecified As Boolean
        
    ''' <summary>
    ''' Arrays are held by reference and the getter returns this same array. Changing an item in
    ''' place alters this object without raising PropertyChanged; only assigning a whole array
    ''' through the property notifies.
    ''' </summary>
    Private municipioRegiaoEquipeListaField() As municipioRegiaoEquipeED
        
    ''' <summary>
    ''' Same item type as municipioRegiaoEquipeListaField but serialized as its own element name.
    ''' Nothing in this class copies or checks entries between the two arrays.
    ''' </summary>
    Private municipiosDesassociadosField() As municipioRegiaoEquipeED
        
    ''' <summary>
    ''' Plain text that is sent and received as is. Nothing here derives it from codMunicSede or
    ''' codRegiao, so keeping it consistent with them is up to whoever fills the object.
    ''' </summary>
    Private nomeMunicSedeECodRegiaoField As String
        
    ''' <summary>
    ''' Follows the same Specified rule as the other integers: 0 read back with the flag False means
    ''' the element was absent.
    ''' </summary>
    Private nroDistanciaKmPoaField As Integer
        
    Private nroDistanciaKmPoaFieldSpecified As Boolean
        
    Private nroIntRegiaoField As Integer
        
    Private nroIntRegiaoFieldSpecified As Boolean
        
    ''' <summary>
    ''' Its item type is the same one listaMunicipioEquipeDisponiveis returns, so those results can
    ''' be stored here without conversion.
    ''' </summary>
    Private regiaoMunicipioListField() As regiaoMunicipioED
        
    ''' <summary>
    ''' Handlers receive the property name as a literal string. Renaming a property without also
    ''' changing the string in its setter leaves bindings listening for a name that is never raised.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
    ''' <summary>
    ''' Unqualified form writes the element without a namespace prefix. Once one member has an
    ''' Order, XmlSerializer requires every serialized member of the class to have one. A new
    ''' element therefore needs the next free Order, 16 after nroIntRegional's 15, or serialization
    ''' throws InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property anoReferencia() As Integer
        Get
            Return Me.anoReferenciaField
        End Get
        Set
            ' The new value is stored before the event is raised, so handlers that read the
            ' property already see it.
            Me.anoReferenciaField = value
            ' There is no comparison with the old value: setting 2020 over 2020 still raises
            ' PropertyChanged.
            Me.RaisePropertyChanged("anoReferencia")
        End Set
    End Property
        
    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML itself. XmlSerializer pairs it with anoReferencia by
    ''' the name pattern "member + Specified". It reads the flag when writing and sets it to True
    ''' when the element is present in a reply, so after a call the flag tells whether the service
    ''' sent a year.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property anoReferenciaSpecified() As Boolean
        Get
            Return Me.anoReferenciaFieldSpecified
        End Get
        Set
            Me.anoReferenciaFieldSpecified = value
            Me.RaisePropertyChanged("anoReferenciaSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' A 0 read back with anoRegiaoSpecified False means the element was absent, not year 0.
    ''' Nothing in this class ties anoRegiao to anoReferencia.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property anoRegiao() As Integer
        Get
            Return Me.anoRegiaoField
        End Get
        Set
            Me.anoRegiaoField = value
            Me.RaisePropertyChanged("anoRegiao")
        End Set
    End Property
        
    ''' <summary>
    ''' Raises its own property name, separate from anoRegiao, so a binding to the value alone isn't
    ''' notified when only the flag changes.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property anoRegiaoSpecified() As Boolean
        Get
            Return Me.anoRegiaoFieldSpecified
        End Get
        Set
            Me.anoRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("anoRegiaoSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' Reads as False both when the service sent False and when it sent nothing; check
    ''' cargaRegiaoSpecified to tell the two apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property cargaRegiao() As Boolean
        Get
            Return Me.cargaRegiaoField
        End Get
        Set
            Me.cargaRegiaoField = value
            Me.RaisePropertyChanged("cargaRegiao")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property cargaRegiaoSpecified() As Boolean
        Get
            Return Me.cargaRegiaoFieldSpecified
        End Get
        Set
            Me.cargaRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("cargaRegiaoSpecified")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property codMunicSede() As Integer
        Get
            Return Me.codMunicSedeField
        End Get
        Set
            Me.codMunicSedeField = value
            Me.RaisePropertyChanged("codMunicSede")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property codMunicSedeSpecified() As Boolean
        Get
            Return Me.codMunicSedeFieldSpecified
        End Get
        Set
            Me.codMunicSedeFieldSpecified = value
            Me.RaisePropertyChanged("codMunicSedeSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' When a regiaoED is sent only to identify a region, codRegiao reaches the service only if
    ''' codRegiaoSpecified is True. Otherwise the element is omitted rather than sent as 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
    Public Property codRegiao() As Integer
        Get
            Return Me.codRegiaoField
        End Get
        Set
            Me.codRegiaoField = value
            Me.RaisePropertyChanged("codRegiao")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property codRegiaoSpecified() As Boolean
        Get
            Return Me.codRegiaoFieldSpecified
        End Get
        Set
            Me.codRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("codRegiaoSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' No IsNullable here, so a null session writes no element at all rather than an xsi:nil
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
    Public Property dadosSessao() As sessionED
        Get
            Return Me.dadosSessaoField
        End Get
        Set
            Me.dadosSessaoField = value
            Me.RaisePropertyChanged("dadosSessao")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
    Public Property descricao() As String
        Get
            Return Me.descricaoField
        End Get
        Set
            Me.descricaoField = value
            Me.RaisePropertyChanged("descricao")
        End Set
    End Property
        
    ''' <summary>
    ''' Serialized as xs:dateTime because no DataType narrows it, so both the date and the
    ''' time-of-day parts go on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
    Public Property hsDeslocDentroRegiao() As Date
        Get
            Return Me.hsDeslocDentroRegiaoField
        End Get
        Set
            Me.hsDeslocDentroRegiaoField = value
            Me.RaisePropertyChanged("hsDeslocDentroRegiao")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property hsDeslocDentroRegiaoSpecified() As Boolean
        Get
            Return Me.hsDeslocDentroRegiaoFieldSpecified
        End Get
        Set
            Me.hsDeslocDentroRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("hsDeslocDentroRegiaoSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' XmlElement on an array writes one municipioRegiaoEquipeLista element per item, with no
    ''' wrapper element. IsNullable lets a null item go out as an xsi:nil element instead of being
    ''' dropped, which keeps positions. A null array and an empty array both write no elements, so
    ''' the service can't tell those two cases apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("municipioRegiaoEquipeLista", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
    Public Property municipioRegiaoEquipeLista() As municipioRegiaoEquipeED()
        Get
            Return Me.municipioRegiaoEquipeListaField
        End Get
        Set
            Me.municipioRegiaoEquipeListaField = value
            Me.RaisePropertyChanged("municipioRegiaoEquipeLista")
        End Set
    End Property
        
    ''' <summary>
    ''' Same unwrapped, nil-allowing layout as municipioRegiaoEquipeLista, with the items repeated
    ''' under the municipiosDesassociados element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("municipiosDesassociados", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
    Public Property municipiosDesassociados() As municipioRegiaoEquipeED()
        Get
            Return Me.municipiosDesassociadosField
        End Get
        Set
            Me.municipiosDesassociadosField = value
            Me.RaisePropertyChanged("municipiosDesassociados")
        End Set
    End Property
        
    ''' <summary>
    ''' A null value omits the element, since this member is not marked nullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
    Public Property nomeMunicSedeECodRegiao() As String
        Get
            Return Me.nomeMunicSedeECodRegiaoField
        End Get
        Set
            Me.nomeMunicSedeECodRegiaoField = value
            Me.RaisePropertyChanged("nomeMunicSedeECodRegiao")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
    Public Property nroDistanciaKmPoa() As Integer
        Get
            Return Me.nroDistanciaKmPoaField
        End Get
        Set
            Me.nroDistanciaKmPoaField = value
            Me.RaisePropertyChanged("nroDistanciaKmPoa")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroDistanciaKmPoaSpecified() As Boolean
        Get
            Return Me.nroDistanciaKmPoaFieldSpecified
        End Get
        Set
            Me.nroDistanciaKmPoaFieldSpecified = value
            Me.RaisePropertyChanged("nroDistanciaKmPoaSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' Sent only with nroIntRegiaoSpecified True; it is a different member from nroIntRegional
    ''' below and nothing links the two.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
    Public Property nroIntRegiao() As Integer
        Get
            Return Me.nroIntRegiaoField
        End Get
        Set
            Me.nroIntRegiaoField = value
            Me.RaisePropertyChanged("nroIntRegiao")
        End Set
    End Property
        
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroIntRegiaoSpecified() As Boolean
        Get
            Return Me.nroIntRegiaoFieldSpecified
        End Get
        Set
            Me.nroIntRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("nroIntRegiaoSpecified")
        End Set
    End Property
        
    ''' <summary>
    ''' Unwrapped and nil-allowing like the other arrays; each item appears as a repeated
    ''' regiaoMunicipioList element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("regiaoMunicipioList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=13)>  _
    Public Property regiaoMunicipioList() As regiaoMunicipioED()
        Get
            Return Me.regiaoMunicipioListField
        End Get
        Set
            Me.regiaoMunicipioListField = value
            Me.RaisePropertyChanged("regiaoMunicipioList")
        End Set
    End Property
        
    ''' <summary>The region's regional office, as frmRelResumoFiscalizacoes lists (codEDesc) and filters (nroIntRegional) it.</summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
    Public Property codEDesc() As String
        
    ''' <summary>
    ''' Like codEDesc, this is auto-implemented, so assigning it raises no PropertyChanged. Having
    ''' no Specified partner, the integer is always written, 0 included, while a null codEDesc is
    ''' left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
    Public Property nroIntRegional() As Integer
        
    ''' <summary>
    ''' Protected so derived classes can announce their own properties. A new
    ''' PropertyChangedEventArgs is built per call, and RaiseEvent does nothing when no handler is
    ''' attached. Handlers run synchronously inside the setter, so an exception thrown by a handler
    ''' surfaces from the assignment itself.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
    
    ''' <summary>
    ''' Passed as the second argument of listaMunicipioEquipeDisponiveis. It declares no serialized
    ''' members, so an instance contributes an element with no child content; the PropertyChanged
    ''' plumbing is present but no member here raises it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class equipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Type of regiaoED.dadosSessao. It declares no serialized members, so a non-null instance is
    ''' written as an element with no child content.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped message contract: the reply body is a single geraRegioesResponse element in the
    ''' service's namespace. The class declares no body members, so nothing inside that element is
    ''' read, and the public geraRegioes returns no value. The interface uses this type directly
    ''' rather than a ...Response1 type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="geraRegioesResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class geraRegioesResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName must match the contract named on a client endpoint in the application's
    ''' configuration. Otherwise the configuration-based constructors of RegiaoRNImplClient find no
    ''' endpoint. Every operation is request-reply, sends an empty SOAP action and accepts any reply
    ''' action. XmlSerializerFormat makes the XmlSerializer attributes and Specified flags on the ED
    ''' classes govern the wire format.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="RegiaoWS.RegiaoRNImpl", Namespace:="http://regiao.caf.teltalix.com/")>  _
    Public Interface RegiaoRNImpl
        
        ''' <summary>
        ''' MessageParameter names the result part "return", which is the member the client wrappers
        ''' read back as retVal.[return].
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function alteraRegiao(ByVal request As alteraRegiaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> alteraRegiaoResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaRegiaoPorAno(ByVal request As consultaRegiaoPorAnoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaRegiaoPorAnoResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function conta(ByVal request As contaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> contaResponse1
        
        ''' <summary>
        ''' The reply type gets no "return" part name, and the client's exclui reads nothing from
        ''' it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        
        ''' <summary>
        ''' Returns the member-less geraRegioesResponse, so only success or a fault comes back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function geraRegioes(ByVal request As geraRegioesRequest) As geraRegioesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaAnoReferencia(ByVal request As listaAnoReferenciaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaAnoReferenciaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaHistorico(ByVal request As listaHistoricoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaHistoricoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaMunicipioEquipeDisponiveis(ByVal request As listaMunicipioEquipeDisponiveisRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMunicipioEquipeDisponiveisResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listarMunicipiosDisponiveis(ByVal request As listarMunicipiosDisponiveisRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listarMunicipiosDisponiveisResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listarRegiaoAnoAtualeAnoAnterior(ByVal request As listarRegiaoAnoAtualeAnoAnteriorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listarRegiaoAnoAtualeAnoAnteriorResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listarRegiaoAnoAtualeAnoPosterior(ByVal request As listarRegiaoAnoAtualeAnoPosteriorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listarRegiaoAnoAtualeAnoPosteriorResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function validaExclusao(ByVal request As validaExclusaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> validaExclusaoResponse1
    End Interface
    
    ''' <summary>
    ''' Typed proxy in which each operation appears twice. One form implements RegiaoRNImpl and
    ''' hands the request message straight to the WCF channel. The other is a public method that
    ''' takes plain arguments, wraps them into the request message, calls through the interface and
    ''' unwraps the [return] member. ClientBase owns the channel; once that channel is in the
    ''' Faulted state it can't be reused, and the client must be aborted and replaced.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class RegiaoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.RegiaoWS.RegiaoRNImpl)
        Implements TELLEREN.RegiaoWS.RegiaoRNImpl
        
        ''' <summary>
        ''' Uses the single configured client endpoint whose contract is RegiaoWS.RegiaoRNImpl.
        ''' ClientBase throws if there is none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named client endpoint from configuration, which is required when several
        ''' endpoints share this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviors from the named endpoint, but the given string replaces the
        ''' configured address. It must parse as an absolute URI, or construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the caller supplies a ready EndpointAddress, which can
        ''' also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads nothing from configuration: the binding and address are fully supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this member from IntelliSense, so callers see the
        ''' argument-based alteraRegiao instead. The first call through MyBase.Channel opens the
        ''' client if it was not opened explicitly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_alteraRegiao(ByVal request As TELLEREN.RegiaoWS.alteraRegiaoRequest) As TELLEREN.RegiaoWS.alteraRegiaoResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.alteraRegiao
            Return MyBase.Channel.alteraRegiao(request)
        End Function
        
        ''' <summary>
        ''' Returns the text the service puts in the reply's return member unchanged; this proxy
        ''' gives it no meaning of its own.
        ''' </summary>
        Public Function alteraRegiao(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As String
            Dim inValue As TELLEREN.RegiaoWS.alteraRegiaoRequest = New TELLEREN.RegiaoWS.alteraRegiaoRequest()
            inValue.arg0 = arg0
            ' Calling through the RegiaoRNImpl interface keeps the wrapper bound to the contract
            ' member, whatever name the implementing method has. Channel failures surface here as
            ' CommunicationException or TimeoutException, and service faults as FaultException.
            Dim retVal As TELLEREN.RegiaoWS.alteraRegiaoResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).alteraRegiao(inValue)
            ' Brackets escape the keyword Return so it can be used as a member name.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_consulta(ByVal request As TELLEREN.RegiaoWS.consultaRequest) As TELLEREN.RegiaoWS.consultaResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' The result is a separate object read from the reply. The regiaoED passed in is not
        ''' updated, so callers must use the returned instance.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As TELLEREN.RegiaoWS.regiaoED
            Dim inValue As TELLEREN.RegiaoWS.consultaRequest = New TELLEREN.RegiaoWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.consultaResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_consultaRegiaoPorAno(ByVal request As TELLEREN.RegiaoWS.consultaRegiaoPorAnoRequest) As TELLEREN.RegiaoWS.consultaRegiaoPorAnoResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.consultaRegiaoPorAno
            Return MyBase.Channel.consultaRegiaoPorAno(request)
        End Function
        
        ''' <summary>
        ''' The only operation whose argument is a municipioCompartilhadoED rather than a regiaoED;
        ''' the reply is still a single regiaoED.
        ''' </summary>
        Public Function consultaRegiaoPorAno(ByVal arg0 As TELLEREN.RegiaoWS.municipioCompartilhadoED) As TELLEREN.RegiaoWS.regiaoED
            Dim inValue As TELLEREN.RegiaoWS.consultaRegiaoPorAnoRequest = New TELLEREN.RegiaoWS.consultaRegiaoPorAnoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.consultaRegiaoPorAnoResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).consultaRegiaoPorAno(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_consultaSimples(ByVal request As TELLEREN.RegiaoWS.consultaSimplesRequest) As TELLEREN.RegiaoWS.consultaSimplesResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Same request and result shape as consulta; the two differ only in which operation is
        ''' called.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As TELLEREN.RegiaoWS.regiaoED
            Dim inValue As TELLEREN.RegiaoWS.consultaSimplesRequest = New TELLEREN.RegiaoWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.consultaSimplesResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_conta(ByVal request As TELLEREN.RegiaoWS.contaRequest) As TELLEREN.RegiaoWS.contaResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.conta
            Return MyBase.Channel.conta(request)
        End Function
        
        ''' <summary>
        ''' The result is a 64-bit Long. Under Option Strict Off, assigning it to an Integer
        ''' compiles silently and throws OverflowException for any count above 2,147,483,647.
        ''' </summary>
        Public Function conta(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As Long
            Dim inValue As TELLEREN.RegiaoWS.contaRequest = New TELLEREN.RegiaoWS.contaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.contaResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).conta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_exclui(ByVal request As TELLEREN.RegiaoWS.excluiRequest) As TELLEREN.RegiaoWS.excluiResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Nothing is returned: retVal isn't read. The call still waits for the reply, so a service
        ''' fault surfaces as an exception here.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED)
            Dim inValue As TELLEREN.RegiaoWS.excluiRequest = New TELLEREN.RegiaoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.excluiResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_excluiLista(ByVal request As TELLEREN.RegiaoWS.excluiListaRequest) As TELLEREN.RegiaoWS.excluiListaResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' The whole array travels in a single request message, so every region in it goes in one
        ''' call.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.RegiaoWS.regiaoED)
            Dim inValue As TELLEREN.RegiaoWS.excluiListaRequest = New TELLEREN.RegiaoWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.excluiListaResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).excluiLista(inValue)
        End Sub
        
        ''' <summary>
        ''' Keeps the contract name and coexists with the public geraRegioes as an overload, told
        ''' apart by parameter type: geraRegioesRequest here, regiaoED there.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function geraRegioes(ByVal request As TELLEREN.RegiaoWS.geraRegioesRequest) As TELLEREN.RegiaoWS.geraRegioesResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.geraRegioes
            Return MyBase.Channel.geraRegioes(request)
        End Function
        
        ''' <summary>
        ''' The reply has no members, so success is shown only by this Sub returning without an
        ''' exception.
        ''' </summary>
        Public Sub geraRegioes(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED)
            Dim inValue As TELLEREN.RegiaoWS.geraRegioesRequest = New TELLEREN.RegiaoWS.geraRegioesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.geraRegioesResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).geraRegioes(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_inclui(ByVal request As TELLEREN.RegiaoWS.incluiRequest) As TELLEREN.RegiaoWS.incluiResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        Public Function inclui(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As TELLEREN.RegiaoWS.regiaoED
            Dim inValue As TELLEREN.RegiaoWS.incluiRequest = New TELLEREN.RegiaoWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.incluiResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Overloads the public lista by parameter list: one request message here, a regiaoED plus
        ''' a propriedadesLista there.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.RegiaoWS.listaRequest) As TELLEREN.RegiaoWS.listaResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Both arguments go into one request message. The array from the reply is returned as is,
        ''' Nothing included.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED, ByVal arg1 As TELLEREN.RegiaoWS.propriedadesLista) As TELLEREN.RegiaoWS.regiaoED()
            Dim inValue As TELLEREN.RegiaoWS.listaRequest = New TELLEREN.RegiaoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoWS.listaResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaAnoReferencia(ByVal request As TELLEREN.RegiaoWS.listaAnoReferenciaRequest) As TELLEREN.RegiaoWS.listaAnoReferenciaResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.listaAnoReferencia
            Return MyBase.Channel.listaAnoReferencia(request)
        End Function
        
        ''' <summary>
        ''' Returns the integers from the reply as is; nothing here sorts them or removes
        ''' duplicates.
        ''' </summary>
        Public Function listaAnoReferencia(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As Integer()
            Dim inValue As TELLEREN.RegiaoWS.listaAnoReferenciaRequest = New TELLEREN.RegiaoWS.listaAnoReferenciaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.listaAnoReferenciaResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).listaAnoReferencia(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaHistorico(ByVal request As TELLEREN.RegiaoWS.listaHistoricoRequest) As TELLEREN.RegiaoWS.listaHistoricoResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.listaHistorico
            Return MyBase.Channel.listaHistorico(request)
        End Function
        
        ''' <summary>
        ''' Returns the reply's regiaoED array untouched; each item is a new object separate from
        ''' arg0.
        ''' </summary>
        Public Function listaHistorico(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As TELLEREN.RegiaoWS.regiaoED()
            Dim inValue As TELLEREN.RegiaoWS.listaHistoricoRequest = New TELLEREN.RegiaoWS.listaHistoricoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.listaHistoricoResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).listaHistorico(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMunicipioEquipeDisponiveis(ByVal request As TELLEREN.RegiaoWS.listaMunicipioEquipeDisponiveisRequest) As TELLEREN.RegiaoWS.listaMunicipioEquipeDisponiveisResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.listaMunicipioEquipeDisponiveis
            Return MyBase.Channel.listaMunicipioEquipeDisponiveis(request)
        End Function
        
        ''' <summary>
        ''' The result items have the same type as regiaoED.regiaoMunicipioList, so they can be
        ''' assigned there without conversion.
        ''' </summary>
        Public Function listaMunicipioEquipeDisponiveis(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED, ByVal arg1 As TELLEREN.RegiaoWS.equipeED) As TELLEREN.RegiaoWS.regiaoMunicipioED()
            Dim inValue As TELLEREN.RegiaoWS.listaMunicipioEquipeDisponiveisRequest = New TELLEREN.RegiaoWS.listaMunicipioEquipeDisponiveisRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoWS.listaMunicipioEquipeDisponiveisResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).listaMunicipioEquipeDisponiveis(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listarMunicipiosDisponiveis(ByVal request As TELLEREN.RegiaoWS.listarMunicipiosDisponiveisRequest) As TELLEREN.RegiaoWS.listarMunicipiosDisponiveisResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.listarMunicipiosDisponiveis
            Return MyBase.Channel.listarMunicipiosDisponiveis(request)
        End Function
        
        ''' <summary>
        ''' Returns municipioED items, a different type from those in the regiaoED arrays, so
        ''' results must be converted before they can be stored in regiaoMunicipioList or
        ''' municipioRegiaoEquipeLista.
        ''' </summary>
        Public Function listarMunicipiosDisponiveis(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED, ByVal arg1 As TELLEREN.RegiaoWS.propriedadesLista) As TELLEREN.RegiaoWS.municipioED()
            Dim inValue As TELLEREN.RegiaoWS.listarMunicipiosDisponiveisRequest = New TELLEREN.RegiaoWS.listarMunicipiosDisponiveisRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoWS.listarMunicipiosDisponiveisResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).listarMunicipiosDisponiveis(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listarRegiaoAnoAtualeAnoAnterior(ByVal request As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoAnteriorRequest) As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoAnteriorResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.listarRegiaoAnoAtualeAnoAnterior
            Return MyBase.Channel.listarRegiaoAnoAtualeAnoAnterior(request)
        End Function
        
        ''' <summary>
        ''' Same argument and result shape as listarRegiaoAnoAtualeAnoPosterior; the two differ only
        ''' in which operation is called.
        ''' </summary>
        Public Function listarRegiaoAnoAtualeAnoAnterior(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED, ByVal arg1 As TELLEREN.RegiaoWS.propriedadesLista) As TELLEREN.RegiaoWS.regiaoED()
            Dim inValue As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoAnteriorRequest = New TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoAnteriorRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoAnteriorResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).listarRegiaoAnoAtualeAnoAnterior(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listarRegiaoAnoAtualeAnoPosterior(ByVal request As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoPosteriorRequest) As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoPosteriorResponse Implements TELLEREN.RegiaoWS.RegiaoRNImpl.listarRegiaoAnoAtualeAnoPosterior
            Return MyBase.Channel.listarRegiaoAnoAtualeAnoPosterior(request)
        End Function
        
        Public Function listarRegiaoAnoAtualeAnoPosterior(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED, ByVal arg1 As TELLEREN.RegiaoWS.propriedadesLista) As TELLEREN.RegiaoWS.regiaoED()
            Dim inValue As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoPosteriorRequest = New TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoPosteriorRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoWS.listarRegiaoAnoAtualeAnoPosteriorResponse = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).listarRegiaoAnoAtualeAnoPosterior(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RegiaoWS_RegiaoRNImpl_validaExclusao(ByVal request As TELLEREN.RegiaoWS.validaExclusaoRequest) As TELLEREN.RegiaoWS.validaExclusaoResponse1 Implements TELLEREN.RegiaoWS.RegiaoRNImpl.validaExclusao
            Return MyBase.Channel.validaExclusao(request)
        End Function
        
        ''' <summary>
        ''' Returns the reply's text unchanged. Nothing in this proxy makes exclui or excluiLista
        ''' depend on calling this first.
        ''' </summary>
        Public Function validaExclusao(ByVal arg0 As TELLEREN.RegiaoWS.regiaoED) As String
            Dim inValue As TELLEREN.RegiaoWS.validaExclusaoRequest = New TELLEREN.RegiaoWS.validaExclusaoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoWS.validaExclusaoResponse1 = CType(Me,TELLEREN.RegiaoWS.RegiaoRNImpl).validaExclusao(inValue)
            Return retVal.[return]
        End Function
    End Class

End Namespace
