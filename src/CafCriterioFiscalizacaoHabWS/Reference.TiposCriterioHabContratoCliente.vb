Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace CafCriterioFiscalizacaoHabWS
    
    ''' <summary>
    ''' Defines the XML-serialized records and the client proxy for a remote SOAP service that
    ''' lists, queries, inserts, alters and deletes criterion records of type
    ''' criterioFiscalizacaoHabED. Each record class keeps its data in private fields, and every
    ''' property setter stores the value and then raises PropertyChanged with the property's own
    ''' name, so bound views see each assignment. The service contract interface declares seven
    ''' operations, each taking a request wrapper and returning a response wrapper. The client class
    ''' exposes plain-argument methods that build a request wrapper, call the matching operation
    ''' through its interface implementation, which forwards to the WCF channel, and unwrap the
    ''' result. The properties with a "Specified" suffix decide whether their value-type partners
    ''' are written to XML at all, so callers must set both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoHabED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        Private codGddNaturezaInfrField As SByte
        
        ''' <summary>
        ''' Backing flag for codGddNaturezaInfrSpecified; it starts False, so a freshly built record
        ''' omits that element until the flag is set.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Holds the repeated child records; Nothing and an empty array both produce no elements in
        ''' the XML.
        ''' </summary>
        Private habTipoDestinoCriterioEDField() As habTipoDestinoCriterioED
        
        Private indHomologacaoCafField As String
        
        Private indRelatorioProcessoFisicoField As String
        
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values 0 to 10 fix the element sequence in the XML, and Unqualified writes each
        ''' element without a namespace prefix; a new property needs its own Order, because
        ''' XmlSerializer rejects a type where only some members have one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' Being a value type, this is written only when codGddNaturezaInfrSpecified is True; for
        ''' example, setting it to 3 while the flag is still False sends no element, and the server
        ''' sees no value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As SByte
            Get
                Return Me.codGddNaturezaInfrField
            End Get
            Set
                Me.codGddNaturezaInfrField = value
                Me.RaisePropertyChanged("codGddNaturezaInfr")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer reads this flag through the name pattern "member + Specified" when it
        ''' serializes, and sets it to True when the element is present on input; XmlIgnore keeps
        ''' the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set
                Me.codGddNaturezaInfrFieldSpecified = value
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Also a value type, so it is sent only when codGddTipoAvaliacaoSpecified is True; a reply
        ''' without this element leaves it at 0 with the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set
                Me.codGddTipoAvaliacaoField = value
                Me.RaisePropertyChanged("codGddTipoAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Lets a caller tell an absent codGddTipoAvaliacao from a real 0, since both read back as
        ''' 0 from the property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoAvaliacaoSpecified() As Boolean
            Get
                Return Me.codGddTipoAvaliacaoFieldSpecified
            End Get
            Set
                Me.codGddTipoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A reference type with no Specified partner: when it is Nothing the element is left out,
        ''' otherwise an element is written for the sessionED instance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' With IsNullable set, a Nothing entry inside the array is written as an element marked
        ''' xsi:nil, so it keeps its position. The elements repeat directly under the parent and
        ''' have no container element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("habTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property habTipoDestinoCriterioED() As habTipoDestinoCriterioED()
            Get
                Return Me.habTipoDestinoCriterioEDField
            End Get
            Set
                Me.habTipoDestinoCriterioEDField = value
                Me.RaisePropertyChanged("habTipoDestinoCriterioED")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property indHomologacaoCaf() As String
            Get
                Return Me.indHomologacaoCafField
            End Get
            Set
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property indRelatorioProcessoFisico() As String
            Get
                Return Me.indRelatorioProcessoFisicoField
            End Get
            Set
                Me.indRelatorioProcessoFisicoField = value
                Me.RaisePropertyChanged("indRelatorioProcessoFisico")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only when nroIntCritFiscHabSpecified is True, so a record meant to carry this
        ''' number must set both properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer sets this to True during deserialization when the reply contains
        ''' nroIntCritFiscHab, so checking it tells a returned number from the default 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A False value is still a value, so it reaches the XML only when temAvaliacaoSpecified is
        ''' True; otherwise the element is dropped whatever this holds.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property temAvaliacao() As Boolean
            Get
                Return Me.temAvaliacaoField
            End Get
            Set
                Me.temAvaliacaoField = value
                Me.RaisePropertyChanged("temAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this flag raises its own PropertyChanged notification, apart from the one raised
        ''' for temAvaliacao.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property temAvaliacaoSpecified() As Boolean
            Get
                Return Me.temAvaliacaoFieldSpecified
            End Get
            Set
                Me.temAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("temAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other SByte code, this is skipped in output unless tpSituacaoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Deserialization sets this flag only when the element is present; on input it is
        ''' otherwise left as it was, which for a new instance is False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpSituacaoSpecified() As Boolean
            Get
                Return Me.tpSituacaoFieldSpecified
            End Get
            Set
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every property setter, including those of the Specified flags, even when the
        ''' new value equals the old one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Handlers run at once on the thread that assigns the property, so the deserializer also
        ''' raises these events while it fills an instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null
            ' check is needed here.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no data members, so any instance serializes as an empty element; it still implements
    ''' change notification like the other records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the paging and sorting arguments sent with lista: sort keys in ordenacao, a starting
    ''' position in primeiro and a count in quantidade.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The order of entries in this array is the order in which they are written to XML;
        ''' IsNullable on the property writes Nothing entries as nil elements.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' Integer with no Specified partner, so it is always serialized, as 0 when never assigned.
        ''' </summary>
        Private primeiroField As Integer
        
        Private quantidadeField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property primeiro() As Integer
            Get
                Return Me.primeiroField
            End Get
            Set
                Me.primeiroField = value
                Me.RaisePropertyChanged("primeiro")
            End Set
        End Property
        
        ''' <summary>
        ''' Also always written; a caller who leaves it unset sends 0, and the server decides what
        ''' that means.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property quantidade() As Integer
            Get
                Return Me.quantidadeField
            End Get
            Set
                Me.quantidadeField = value
                Me.RaisePropertyChanged("quantidade")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One sort key: propriedade names the field to sort on, and crescente gives the direction.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Public Class ordem
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Boolean with no Specified partner is always serialized, so an unset key goes out with
        ''' crescente False.
        ''' </summary>
        Private crescenteField As Boolean
        
        Private propriedadeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                Me.crescenteField = value
                Me.RaisePropertyChanged("crescente")
            End Set
        End Property
        
        ''' <summary>
        ''' When propriedade is Nothing its element is left out, while crescente is still sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property propriedade() As String
            Get
                Return Me.propriedadeField
            End Get
            Set
                Me.propriedadeField = value
                Me.RaisePropertyChanged("propriedade")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the inclui operation; IsWrapped places the body member inside an
    ''' "inclui" element in the service namespace, and the XmlSerializer attributes on the member
    ''' then apply to what is written inside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        ''' <summary>
        ''' The only body member; its field name arg0 becomes the unqualified element name inside
        ''' the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoHabED
        
        ''' <summary>
        ''' Creates an empty wrapper; arg0 stays Nothing until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the given record by reference, so changes made to it before the call is sent are
        ''' also sent.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Matches the reply wrapper element "incluiResponse" in the service namespace; if the reply's
    ''' wrapper name or namespace differs from this, arg0 data is not read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse
        
        ''' <summary>
        ''' Brackets are needed because return is a Visual Basic keyword; the field and its XML
        ''' element are still named "return".
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscalizacaoHabED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscalizacaoHabED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the contract name that client configuration entries must use for
    ''' endpoints of this interface to be found.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl", Namespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Public Interface CafCriterioFiscalizacaoHabRNImpl
        
        ''' <summary>
        ''' An empty Action sends the operation with an empty SOAP action, and ReplyAction "*"
        ''' accepts a reply with any action. XmlSerializerFormat makes WCF use XmlSerializer, which
        ''' is why the XML attributes on the record classes take effect.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        ''' <summary>
        ''' The reply type name ends in 1, and the client unwraps its "return" member the same way
        ''' it does for lista.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse
        
        ''' <summary>
        ''' Declared without a MessageParameter name; the client discards this reply and uses the
        ''' call only for its side effect and any fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function altera(ByVal request As alteraRequest) As alteraResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        ''' <summary>
        ''' Takes a whole array of records in one request, so deleting a batch needs one round trip.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
    End Interface
    
    ''' <summary>
    ''' The proxy derives from ClientBase, which creates the channel for the interface below. Each
    ''' operation is reachable two ways: by the interface implementation, which takes and returns
    ''' wrappers, and by a public method that takes the records directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class CafCriterioFiscalizacaoHabRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl)
        Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract name; ClientBase throws if the
        ''' configuration has none, or more than one, for this contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named endpoint element from configuration, for when several are configured for
        ''' this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the binding of the named endpoint but sends to the given address string instead of
        ''' the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file; the caller supplies both the binding and the address in
        ''' code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The interface member that reaches the network; EditorBrowsable Advanced hides it from
        ''' ordinary IntelliSense so callers use the overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.listaRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.listaResponse Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.lista
            ' Channel is created from the client's endpoint on first use, and a call on a client
            ' that has not been opened opens it first; faults and transport errors come out of
            ' here as exceptions.
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' arg0 is the record used for the query, and arg1 gives paging and sorting; both are
        ''' copied only by reference into the request.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED, ByVal arg1 As TELLEREN.CafCriterioFiscalizacaoHabWS.propriedadesLista) As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED()
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.listaRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Casting Me to the interface sends the call to the wrapper-based implementation
            ' above, not to this overload, so the request reaches Channel.lista.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.listaResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).lista(inValue)
            ' Unwraps the array from the reply; what it holds when the reply lists no records
            ' depends on how XmlSerializer reads the reply.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' The implementing function has a longer name than the interface member, so it is reached
        ''' only through the interface, as the cast in consulta does.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoHabWS_CafCriterioFiscalizacaoHabRNImpl_consulta(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaResponse1 Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Sends one record and returns the single record from the reply's "return" element, or
        ''' Nothing if that element is missing.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED) As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.consultaRequest()
            inValue.arg0 = arg0
            ' Without the interface cast, the name consulta would resolve back to this public
            ' method and not to the implementing one.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoHabWS_CafCriterioFiscalizacaoHabRNImpl_consultaSimples(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaSimplesRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaSimplesResponse1 Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Follows the same wrap, call and unwrap sequence as consulta, but through the
        ''' consultaSimples operation and its own wrapper types.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED) As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaSimplesRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.consultaSimplesResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function inclui(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.incluiRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.incluiResponse Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Sends the record to inclui and returns the record from the reply, which may differ from
        ''' the one sent, for example in fields the server filled in.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED) As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.incluiRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.incluiRequest()
            inValue.arg0 = arg0
            ' No long implementing name is needed here; the cast still ensures the wrapper
            ' overload is chosen over this one.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.incluiResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoHabWS_CafCriterioFiscalizacaoHabRNImpl_altera(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.alteraRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.alteraResponse1 Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' A Sub, because the reply is not handed back; the call still waits for the reply, so any
        ''' fault becomes an exception here.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.alteraRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.alteraRequest()
            inValue.arg0 = arg0
            ' retVal is assigned but never read; the call exists to send the change and to surface
            ' a failure.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.alteraResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoHabWS_CafCriterioFiscalizacaoHabRNImpl_exclui(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiResponse1 Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Sends a single record to exclui; as with altera, success is known only by the absence of
        ''' an exception.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoHabWS_CafCriterioFiscalizacaoHabRNImpl_excluiLista(ByVal request As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiListaRequest) As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiListaResponse1 Implements TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' The array is passed by reference into the request unchanged; a Nothing array produces no
        ''' arg0 elements.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.CafCriterioFiscalizacaoHabWS.criterioFiscalizacaoHabED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiListaRequest = New TELLEREN.CafCriterioFiscalizacaoHabWS.excluiListaRequest()
            inValue.arg0 = arg0
            ' A fault from the server for any record in the batch becomes one exception for the
            ' whole call.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoHabWS.excluiListaResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoHabWS.CafCriterioFiscalizacaoHabRNImpl).excluiLista(inValue)
        End Sub
    End Class

End Namespace
