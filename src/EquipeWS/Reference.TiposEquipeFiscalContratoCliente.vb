Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace EquipeWS
    
    ''' <summary>
    ''' Unlike DestinoWS.sessionED, this type implements INotifyPropertyChanged, but it still has no
    ''' serializable members, so equipeFiscalED.dadosSessao is written as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class or a derived one can fire the event; each call allocates a
        ''' new PropertyChangedEventArgs.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Partial Public Class equipeFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference member with no Specified flag: Nothing leaves the dadosSessao element out of
        ''' the message.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Both date fields start at Date.MinValue and are written only when their Specified flags
        ''' are True, so setting dthFinalVigencia alone still sends no end date.
        ''' </summary>
        Private dthFinalVigenciaField As Date
        
        Private dthFinalVigenciaFieldSpecified As Boolean
        
        Private dthInicioVigenciaField As Date
        
        Private dthInicioVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference member: Nothing omits the fiscalED element, and a reply without that element
        ''' leaves it Nothing.
        ''' </summary>
        Private fiscalEDField As fiscalED
        
        ''' <summary>
        ''' Each Integer identifier below defaults to 0 and is sent only with its Specified flag
        ''' set; after a read, 0 with the flag False means the element was absent.
        ''' </summary>
        Private nroIntEquipeField As Integer
        
        Private nroIntEquipeFieldSpecified As Boolean
        
        Private nroIntEquipeFiscalField As Integer
        
        Private nroIntEquipeFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' seqAtu follows the same Specified rule as the identifiers above it.
        ''' </summary>
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Orders 0 to 7 fix the element sequence dadosSessao, dthFinalVigencia, dthInicioVigencia,
        ''' fiscalED, nroIntEquipe, nroIntEquipeFiscal, nroIntFiscal, seqAtu.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Raises PropertyChanged for dthFinalVigencia only; the Specified flag raises its own
        ''' event, so a bound view sees two notifications when both are set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dthFinalVigencia() As Date
            Get
                Return Me.dthFinalVigenciaField
            End Get
            Set
                Me.dthFinalVigenciaField = value
                Me.RaisePropertyChanged("dthFinalVigencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True by hand for dthFinalVigencia to appear in the request XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthFinalVigenciaSpecified() As Boolean
            Get
                Return Me.dthFinalVigenciaFieldSpecified
            End Get
            Set
                Me.dthFinalVigenciaFieldSpecified = value
                Me.RaisePropertyChanged("dthFinalVigenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here relates dthInicioVigencia to dthFinalVigencia, so a start later than the
        ''' end is accepted and passed on as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dthInicioVigencia() As Date
            Get
                Return Me.dthInicioVigenciaField
            End Get
            Set
                Me.dthInicioVigenciaField = value
                Me.RaisePropertyChanged("dthInicioVigencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Kept out of the XML by XmlIgnore; on read it records whether dthInicioVigencia was
        ''' present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioVigenciaSpecified() As Boolean
            Get
                Return Me.dthInicioVigenciaFieldSpecified
            End Get
            Set
                Me.dthInicioVigenciaFieldSpecified = value
                Me.RaisePropertyChanged("dthInicioVigenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written fourth, as the element named fiscalED in no namespace, because of Unqualified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property fiscalED() As fiscalED
            Get
                Return Me.fiscalEDField
            End Get
            Set
                Me.fiscalEDField = value
                Me.RaisePropertyChanged("fiscalED")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: nroIntEquipe = 12 with nroIntEquipeSpecified = True writes
        ''' &lt;nroIntEquipe&gt;12&lt;/nroIntEquipe&gt;; with the flag False the element is skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntEquipe() As Integer
            Get
                Return Me.nroIntEquipeField
            End Get
            Set
                Me.nroIntEquipeField = value
                Me.RaisePropertyChanged("nroIntEquipe")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter changes only the flag; nroIntEquipe keeps its value either way.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set
                Me.nroIntEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sixth element; sent only when nroIntEquipeFiscalSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntEquipeFiscal() As Integer
            Get
                Return Me.nroIntEquipeFiscalField
            End Get
            Set
                Me.nroIntEquipeFiscalField = value
                Me.RaisePropertyChanged("nroIntEquipeFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeFiscalSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFiscalFieldSpecified
            End Get
            Set
                Me.nroIntEquipeFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntEquipeFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Seventh element, with the same Specified rule as the other identifiers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                Me.nroIntFiscalField = value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written last, at Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' A read leaves seqAtuSpecified False when the reply has no seqAtu element, even though
        ''' seqAtu then reads 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqAtuSpecified() As Boolean
            Get
                Return Me.seqAtuFieldSpecified
            End Get
            Set
                Me.seqAtuFieldSpecified = value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Fired by each setter with the name of the property that changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds primeiro and quantidade after ordenacao, which the DestinoWS propriedadesLista type
    ''' does not have; the two are separate types and cannot be swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds this namespace's ordem, not DestinoWS.ordem; Nothing and an empty array both write
        ''' no ordenacao elements.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' Plain Integer with no Specified flag, so it is always written, and an unset value goes
        ''' out as 0.
        ''' </summary>
        Private primeiroField As Integer
        
        ''' <summary>
        ''' Also always written; leaving it unset sends &lt;quantidade&gt;0&lt;/quantidade&gt;.
        ''' </summary>
        Private quantidadeField As Integer
        
        ''' <summary>
        ''' Each array item becomes a sibling &lt;ordenacao&gt; element, and IsNullable writes a
        ''' Nothing entry as xsi:nil rather than dropping it.
        ''' </summary>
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
        
        ''' <summary>
        ''' Order 1 places primeiro after every ordenacao element and before quantidade.
        ''' </summary>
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
        ''' Example: primeiro = 20 and quantidade = 10 with two ordem entries write two
        ''' &lt;ordenacao&gt; elements, then &lt;primeiro&gt;20&lt;/primeiro&gt;, then
        ''' &lt;quantidade&gt;10&lt;/quantidade&gt;.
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
    ''' Separate type from DestinoWS.ordem, bound to the equipe namespace; objects from one
    ''' namespace cannot be placed in the other's arrays.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class ordem
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has no Specified flag, so False is written whenever it is not set.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' Nothing omits the propriedade element entirely.
        ''' </summary>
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
    ''' Has no members, so an instance serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class propriedadesInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract that EquipeRNImplClient implements; ConfigurationName is the key used to find
    ''' endpoint configuration, and Namespace sets the XML namespace of the operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="EquipeWS.EquipeRNImpl", Namespace:="http://equipe.caf.teltalix.com/")>  _
    Public Interface EquipeRNImpl
        
        ''' <summary>
        ''' Each operation has Action "" and ReplyAction "*", so requests carry an empty action and
        ''' any reply action is accepted; XmlSerializerFormat makes WCF use XmlSerializer, which
        ''' gives the Order, Form and Specified conventions on the data types their effect.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function adicionaEquipeFiscal(ByVal request As adicionaEquipeFiscalRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> adicionaEquipeFiscalResponse1
        
        ''' <summary>
        ''' Returns a response message with no payload that the client uses; the altera wrapper
        ''' discards it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function altera(ByVal request As alteraRequest) As alteraResponse1
        
        ''' <summary>
        ''' Request and response are message types; the alteraDescricaoEquipe wrapper sends one
        ''' equipeED and returns nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function alteraDescricaoEquipe(ByVal request As alteraDescricaoEquipeRequest) As alteraDescricaoEquipeResponse1
        
        ''' <summary>
        ''' Takes a request whose wrapper carries an equipeED and an array of fiscalED.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function ativar(ByVal request As ativarRequest) As ativarResponse1
        
        ''' <summary>
        ''' Its result is labelled "return" by MessageParameterAttribute, matching the return member
        ''' that the wrapper reads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        ''' <summary>
        ''' Same shape as consulta, with a separate request and response pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function desativar(ByVal request As desativarRequest) As desativarResponse1
        
        ''' <summary>
        ''' Single-item removal; excluiLista below takes an array instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        ''' <summary>
        ''' Response type is listaResponse, without the 1 suffix used by most other operations;
        ''' several list operations follow that naming.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaEquipesFiscalizacaoAberta(ByVal request As listaEquipesFiscalizacaoAbertaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaEquipesFiscalizacaoAbertaResponse
        
        ''' <summary>
        ''' The one list operation whose request and result revolve around equipeFiscalED instead of
        ''' equipeED.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaHistoricoEquipe(ByVal request As listaHistoricoEquipeRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaHistoricoEquipeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaPorRegiaoMunicipio(ByVal request As listaPorRegiaoMunicipioRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaPorRegiaoMunicipioResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaPorRegionalMunicipio(ByVal request As listaPorRegionalMunicipioRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaPorRegionalMunicipioResponse
        
        ''' <summary>
        ''' Its wrapper takes an equipeED array and returns nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function substituiFiscal(ByVal request As substituiFiscalRequest) As substituiFiscalResponse1
    End Interface
    
    ''' <summary>
    ''' Each operation appears twice: a contract implementation that forwards the request message to
    ''' ClientBase.Channel, and a public wrapper that builds the request from plain arguments, calls
    ''' through the interface and unwraps the return member. The channel opens on first use and
    ''' stays open until Close or Abort.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class EquipeRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.EquipeWS.EquipeRNImpl)
        Implements TELLEREN.EquipeWS.EquipeRNImpl
        
        ''' <summary>
        ''' Uses the one configured endpoint whose contract is EquipeWS.EquipeRNImpl; it throws if
        ''' none or more than one matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Chooses the endpoint element by its name attribute in configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviors from the named endpoint, while the address string replaces
        ''' the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the overload above, but takes an EndpointAddress, which can also carry identity
        ''' and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, with no configuration lookup.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards the request message unchanged to the channel, which serializes it and waits for
        ''' the reply or a fault; EditorBrowsable Advanced hides it from IntelliSense by default.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_adicionaEquipeFiscal(ByVal request As TELLEREN.EquipeWS.adicionaEquipeFiscalRequest) As TELLEREN.EquipeWS.adicionaEquipeFiscalResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.adicionaEquipeFiscal
            Return MyBase.Channel.adicionaEquipeFiscal(request)
        End Function
        
        ''' <summary>
        ''' Packs arg0 and arg1 into the request, sends it and returns its return member; a reply
        ''' without that element yields Nothing.
        ''' </summary>
        Public Function adicionaEquipeFiscal(ByVal arg0 As TELLEREN.EquipeWS.equipeED, ByVal arg1() As TELLEREN.EquipeWS.fiscalED) As TELLEREN.EquipeWS.equipeED
            Dim inValue As TELLEREN.EquipeWS.adicionaEquipeFiscalRequest = New TELLEREN.EquipeWS.adicionaEquipeFiscalRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Calling through the interface routes the request to whichever class member
            ' implements adicionaEquipeFiscal, regardless of that member's name.
            Dim retVal As TELLEREN.EquipeWS.adicionaEquipeFiscalResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).adicionaEquipeFiscal(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_altera(ByVal request As TELLEREN.EquipeWS.alteraRequest) As TELLEREN.EquipeWS.alteraResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' The response is received and then dropped, so a caller learns of failure only through an
        ''' exception, such as a FaultException for a SOAP fault or a TimeoutException after the
        ''' send timeout.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.EquipeWS.equipeED)
            Dim inValue As TELLEREN.EquipeWS.alteraRequest = New TELLEREN.EquipeWS.alteraRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.alteraResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_alteraDescricaoEquipe(ByVal request As TELLEREN.EquipeWS.alteraDescricaoEquipeRequest) As TELLEREN.EquipeWS.alteraDescricaoEquipeResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.alteraDescricaoEquipe
            Return MyBase.Channel.alteraDescricaoEquipe(request)
        End Function
        
        ''' <summary>
        ''' Same shape as altera: one equipeED is sent, and only an exception reports failure.
        ''' </summary>
        Public Sub alteraDescricaoEquipe(ByVal arg0 As TELLEREN.EquipeWS.equipeED)
            Dim inValue As TELLEREN.EquipeWS.alteraDescricaoEquipeRequest = New TELLEREN.EquipeWS.alteraDescricaoEquipeRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.alteraDescricaoEquipeResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).alteraDescricaoEquipe(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_ativar(ByVal request As TELLEREN.EquipeWS.ativarRequest) As TELLEREN.EquipeWS.ativarResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.ativar
            Return MyBase.Channel.ativar(request)
        End Function
        
        ''' <summary>
        ''' Sends the team and the fiscalED array together in one request; an array that is Nothing
        ''' writes no elements for arg1.
        ''' </summary>
        Public Sub ativar(ByVal arg0 As TELLEREN.EquipeWS.equipeED, ByVal arg1() As TELLEREN.EquipeWS.fiscalED)
            Dim inValue As TELLEREN.EquipeWS.ativarRequest = New TELLEREN.EquipeWS.ativarRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.EquipeWS.ativarResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).ativar(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_consulta(ByVal request As TELLEREN.EquipeWS.consultaRequest) As TELLEREN.EquipeWS.consultaResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Returns the equipeED the service sends back, which is a new object rather than the arg0
        ''' passed in.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.EquipeWS.equipeED) As TELLEREN.EquipeWS.equipeED
            Dim inValue As TELLEREN.EquipeWS.consultaRequest = New TELLEREN.EquipeWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.consultaResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_consultaSimples(ByVal request As TELLEREN.EquipeWS.consultaSimplesRequest) As TELLEREN.EquipeWS.consultaSimplesResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Same flow as consulta, but through the consultaSimples request and response pair.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.EquipeWS.equipeED) As TELLEREN.EquipeWS.equipeED
            Dim inValue As TELLEREN.EquipeWS.consultaSimplesRequest = New TELLEREN.EquipeWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.consultaSimplesResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).consultaSimples(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_desativar(ByVal request As TELLEREN.EquipeWS.desativarRequest) As TELLEREN.EquipeWS.desativarResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.desativar
            Return MyBase.Channel.desativar(request)
        End Function
        
        ''' <summary>
        ''' One equipeED in and nothing out; failures surface only as exceptions.
        ''' </summary>
        Public Sub desativar(ByVal arg0 As TELLEREN.EquipeWS.equipeED)
            Dim inValue As TELLEREN.EquipeWS.desativarRequest = New TELLEREN.EquipeWS.desativarRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.desativarResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).desativar(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_exclui(ByVal request As TELLEREN.EquipeWS.excluiRequest) As TELLEREN.EquipeWS.excluiResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Removes through a single-item request; use excluiLista to send several in one call.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.EquipeWS.equipeED)
            Dim inValue As TELLEREN.EquipeWS.excluiRequest = New TELLEREN.EquipeWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.excluiResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_excluiLista(ByVal request As TELLEREN.EquipeWS.excluiListaRequest) As TELLEREN.EquipeWS.excluiListaResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' The whole array is sent as one message, so one call covers every item.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.EquipeWS.equipeED)
            Dim inValue As TELLEREN.EquipeWS.excluiListaRequest = New TELLEREN.EquipeWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.excluiListaResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).excluiLista(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_inclui(ByVal request As TELLEREN.EquipeWS.incluiRequest) As TELLEREN.EquipeWS.incluiResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Returns the service's equipeED from the response, which may hold values the service
        ''' filled in.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.EquipeWS.equipeED) As TELLEREN.EquipeWS.equipeED
            Dim inValue As TELLEREN.EquipeWS.incluiRequest = New TELLEREN.EquipeWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.incluiResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' This implementation keeps the contract name lista and sits beside the public lista as an
        ''' overload that differs only in parameter types.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.EquipeWS.listaRequest) As TELLEREN.EquipeWS.listaResponse Implements TELLEREN.EquipeWS.EquipeRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' arg1 carries the sort entries and the primeiro and quantidade values; the result array
        ''' may be Nothing when the reply has no items.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.EquipeWS.equipeED, ByVal arg1 As TELLEREN.EquipeWS.propriedadesLista) As TELLEREN.EquipeWS.equipeED()
            Dim inValue As TELLEREN.EquipeWS.listaRequest = New TELLEREN.EquipeWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.EquipeWS.listaResponse = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaEquipesFiscalizacaoAberta(ByVal request As TELLEREN.EquipeWS.listaEquipesFiscalizacaoAbertaRequest) As TELLEREN.EquipeWS.listaEquipesFiscalizacaoAbertaResponse Implements TELLEREN.EquipeWS.EquipeRNImpl.listaEquipesFiscalizacaoAberta
            Return MyBase.Channel.listaEquipesFiscalizacaoAberta(request)
        End Function
        
        ''' <summary>
        ''' Takes and returns equipeED arrays; an empty input array and one that is Nothing both
        ''' send no items.
        ''' </summary>
        Public Function listaEquipesFiscalizacaoAberta(ByVal arg0() As TELLEREN.EquipeWS.equipeED) As TELLEREN.EquipeWS.equipeED()
            Dim inValue As TELLEREN.EquipeWS.listaEquipesFiscalizacaoAbertaRequest = New TELLEREN.EquipeWS.listaEquipesFiscalizacaoAbertaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.listaEquipesFiscalizacaoAbertaResponse = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).listaEquipesFiscalizacaoAberta(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaHistoricoEquipe(ByVal request As TELLEREN.EquipeWS.listaHistoricoEquipeRequest) As TELLEREN.EquipeWS.listaHistoricoEquipeResponse Implements TELLEREN.EquipeWS.EquipeRNImpl.listaHistoricoEquipe
            Return MyBase.Channel.listaHistoricoEquipe(request)
        End Function
        
        ''' <summary>
        ''' Sends one equipeFiscalED and returns an array of that same type; the Specified flags on
        ''' the argument decide which of its values reach the service.
        ''' </summary>
        Public Function listaHistoricoEquipe(ByVal arg0 As TELLEREN.EquipeWS.equipeFiscalED) As TELLEREN.EquipeWS.equipeFiscalED()
            Dim inValue As TELLEREN.EquipeWS.listaHistoricoEquipeRequest = New TELLEREN.EquipeWS.listaHistoricoEquipeRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.listaHistoricoEquipeResponse = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).listaHistoricoEquipe(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaPorRegiaoMunicipio(ByVal request As TELLEREN.EquipeWS.listaPorRegiaoMunicipioRequest) As TELLEREN.EquipeWS.listaPorRegiaoMunicipioResponse Implements TELLEREN.EquipeWS.EquipeRNImpl.listaPorRegiaoMunicipio
            Return MyBase.Channel.listaPorRegiaoMunicipio(request)
        End Function
        
        ''' <summary>
        ''' regiaoED goes out first and municipioRegiaoEquipeED second, matching the request's
        ''' member order.
        ''' </summary>
        Public Function listaPorRegiaoMunicipio(ByVal arg0 As TELLEREN.EquipeWS.regiaoED, ByVal arg1 As TELLEREN.EquipeWS.municipioRegiaoEquipeED) As TELLEREN.EquipeWS.equipeED()
            Dim inValue As TELLEREN.EquipeWS.listaPorRegiaoMunicipioRequest = New TELLEREN.EquipeWS.listaPorRegiaoMunicipioRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.EquipeWS.listaPorRegiaoMunicipioResponse = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).listaPorRegiaoMunicipio(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaPorRegionalMunicipio(ByVal request As TELLEREN.EquipeWS.listaPorRegionalMunicipioRequest) As TELLEREN.EquipeWS.listaPorRegionalMunicipioResponse Implements TELLEREN.EquipeWS.EquipeRNImpl.listaPorRegionalMunicipio
            Return MyBase.Channel.listaPorRegionalMunicipio(request)
        End Function
        
        ''' <summary>
        ''' Same pattern as listaPorRegiaoMunicipio, built from the regional pair of types.
        ''' </summary>
        Public Function listaPorRegionalMunicipio(ByVal arg0 As TELLEREN.EquipeWS.regionalED, ByVal arg1 As TELLEREN.EquipeWS.municipioRegionalEquipeED) As TELLEREN.EquipeWS.equipeED()
            Dim inValue As TELLEREN.EquipeWS.listaPorRegionalMunicipioRequest = New TELLEREN.EquipeWS.listaPorRegionalMunicipioRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.EquipeWS.listaPorRegionalMunicipioResponse = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).listaPorRegionalMunicipio(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function EquipeWS_EquipeRNImpl_substituiFiscal(ByVal request As TELLEREN.EquipeWS.substituiFiscalRequest) As TELLEREN.EquipeWS.substituiFiscalResponse1 Implements TELLEREN.EquipeWS.EquipeRNImpl.substituiFiscal
            Return MyBase.Channel.substituiFiscal(request)
        End Function
        
        ''' <summary>
        ''' Sends the equipeED array in a single request; the response carries nothing back to the
        ''' caller.
        ''' </summary>
        Public Sub substituiFiscal(ByVal arg0() As TELLEREN.EquipeWS.equipeED)
            Dim inValue As TELLEREN.EquipeWS.substituiFiscalRequest = New TELLEREN.EquipeWS.substituiFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.EquipeWS.substituiFiscalResponse1 = CType(Me,TELLEREN.EquipeWS.EquipeRNImpl).substituiFiscal(inValue)
        End Sub
    End Class

End Namespace
