Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace RegiaoEquipeWS
    
    ''' <summary>
    ''' Data type exchanged with the service. XmlType places it in the service namespace, and
    ''' Serializable also allows its fields to be serialized outside XML. Each setter stores the
    ''' value and then raises PropertyChanged with that property's own name. Bound controls can
    ''' therefore follow changes, including those made while a reply is being read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class equipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A reference member needs no Specified flag: when it is Nothing, XmlSerializer leaves the
        ''' dadosSessao element out entirely.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private equipeFiscalField() As equipeFiscalED
        
        Private nroIntEquipeField As Integer
        
        ''' <summary>
        ''' Value-type members such as Integer and SByte cannot be Nothing, so each is paired with a
        ''' flag like this. XmlSerializer writes the member only when its flag is True, and sets the
        ''' flag to True when the element appears while reading. Each later FieldSpecified works the
        ''' same way for its own value.
        ''' </summary>
        Private nroIntEquipeFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        Private totDistribExpTipoCriterioSuspField As Integer
        
        Private totDistribExpTipoCriterioSuspFieldSpecified As Boolean
        
        Private totDistribExpTipoDenunciaField As Integer
        
        Private totDistribExpTipoDenunciaFieldSpecified As Boolean
        
        Private totDistribExpTipoFiscalComplemField As Integer
        
        Private totDistribExpTipoFiscalComplemFieldSpecified As Boolean
        
        Private totDistribExpTipoPendenciaField As Integer
        
        Private totDistribExpTipoPendenciaFieldSpecified As Boolean
        
        Private totDistribExpTipoTotGeralField As Integer
        
        Private totDistribExpTipoTotGeralFieldSpecified As Boolean
        
        ''' <summary>
        ''' An SByte holds -128 to 127. Assigning a larger number, such as 200 from an Integer,
        ''' raises an OverflowException at the conversion before the setter runs.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Once any member carries an Order, XmlSerializer requires every serialized member of the
        ''' class to have one. A new element property therefore needs the next number, 11, or
        ''' building the serializer fails with an InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' Raised on every assignment, even when the new value equals the old one. Handlers
                ' can therefore run without any real change.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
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
        ''' Each array item becomes its own sibling element named equipeFiscal directly inside
        ''' equipeED, with no container element around them. IsNullable true writes a Nothing item
        ''' as an element marked xsi:nil instead of dropping it, so the items after it keep their
        ''' positions.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("equipeFiscal", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property equipeFiscal() As equipeFiscalED()
            Get
                Return Me.equipeFiscalField
            End Get
            Set
                ' Stores the array reference the caller passed. Changing an item inside the array
                ' raises no PropertyChanged; only assigning a whole array does.
                Me.equipeFiscalField = value
                Me.RaisePropertyChanged("equipeFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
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
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it by the name
        ''' pattern of member name plus Specified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set
                ' Setting the value never turns this flag on. A caller filling a request must set
                ' both: for example, nroIntEquipe = 5 with the flag left False sends no
                ' nroIntEquipe element at all. On a reply, a False flag tells a missing element
                ' apart from a real 0.
                Me.nroIntEquipeFieldSpecified = value
                ' Raised under its own name, so a binding on nroIntEquipe is not told when only
                ' the flag changes.
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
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
        ''' The five totDistribExp counts each follow the same value-plus-flag pair. None is derived
        ''' from the others here, so totDistribExpTipoTotGeral is not recomputed when a part
        ''' changes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property totDistribExpTipoCriterioSusp() As Integer
            Get
                Return Me.totDistribExpTipoCriterioSuspField
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspField = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSusp")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoCriterioSuspSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoCriterioSuspFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSuspSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property totDistribExpTipoDenuncia() As Integer
            Get
                Return Me.totDistribExpTipoDenunciaField
            End Get
            Set
                Me.totDistribExpTipoDenunciaField = value
                Me.RaisePropertyChanged("totDistribExpTipoDenuncia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoDenunciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoDenunciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoDenunciaFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoDenunciaSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property totDistribExpTipoFiscalComplem() As Integer
            Get
                Return Me.totDistribExpTipoFiscalComplemField
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemField = value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoFiscalComplemSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoFiscalComplemFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property totDistribExpTipoPendencia() As Integer
            Get
                Return Me.totDistribExpTipoPendenciaField
            End Get
            Set
                Me.totDistribExpTipoPendenciaField = value
                Me.RaisePropertyChanged("totDistribExpTipoPendencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoPendenciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoPendenciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoPendenciaFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoPendenciaSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property totDistribExpTipoTotGeral() As Integer
            Get
                Return Me.totDistribExpTipoTotGeralField
            End Get
            Set
                Me.totDistribExpTipoTotGeralField = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeral")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoTotGeralSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoTotGeralFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoTotGeralFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeralSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as Order 10, the last element of equipeED, and only when tpSituacaoSpecified is
        ''' True. Its range is limited to that of SByte.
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
        ''' Handlers run synchronously on the thread that calls the setter. That includes the thread
        ''' where XmlSerializer fills this object from a reply.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so the setters work the same on
            ' objects nobody listens to. The sender passed is this instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no data members, so it serializes as an empty element in the service namespace. No
    ''' code in the class ever raises its PropertyChanged event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class propriedadesInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for lista. Its two body parts sit inside the lista wrapper in the order their Order
    ''' values give: arg0 first, then arg1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoEquipeED
        
        ''' <summary>
        ''' With Order 1, propriedadesLista is written after the regiaoEquipeED. Swapping the Order
        ''' values would swap the elements on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As regiaoEquipeED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' XmlElement named return on an array makes each regiaoEquipeED of the reply a sibling
        ''' return element with no container. The serializer gathers them back into this array. The
        ''' brackets are needed because Return is a Visual Basic keyword.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoEquipeED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given array reference as the reply body.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoEquipeED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for listaRegiaoPorEquipe: a regiaoED and then a regiaoEquipeED, in that order inside
    ''' the wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaRegiaoPorEquipe", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRegiaoPorEquipeRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As regiaoEquipeED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As regiaoED, ByVal arg1 As regiaoEquipeED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaRegiaoPorEquipeResponse", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRegiaoPorEquipeResponse
        
        ''' <summary>
        ''' Same flat layout of return elements as listaResponse, here holding regiaoED items.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for consultaPorRegiaoEquipe. It carries one regiaoEquipeED as arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaPorRegiaoEquipe", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaPorRegiaoEquipeRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoEquipeED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As regiaoEquipeED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaPorRegiaoEquipeResponse", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaPorRegiaoEquipeResponse
        
        ''' <summary>
        ''' A single object rather than an array, so the reply carries at most one return element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As regiaoEquipeED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As regiaoEquipeED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for listaMunicipiosNaoCompartilhadosPorAno. It pairs a municipioED with a Short, in
    ''' that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMunicipiosNaoCompartilhadosPorAno", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMunicipiosNaoCompartilhadosPorAnoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioED
        
        ''' <summary>
        ''' A Short, written by XmlSerializer as xs:short. Values outside -32768 to 32767 cannot be
        ''' stored, while any four-digit number fits.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As Short
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As municipioED, ByVal arg1 As Short)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMunicipiosNaoCompartilhadosPorAnoResponse", WrapperNamespace:="http://regiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMunicipiosNaoCompartilhadosPorAnoResponse
        
        ''' <summary>
        ''' Flat sequence of return elements collected into a municipioED array, like the other list
        ''' replies.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As municipioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As municipioED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract for the four operations of this service. Each one uses the same empty Action, the *
    ''' ReplyAction and XmlSerializerFormat as the other contract in this namespace.
    ''' ConfigurationName is what an endpoint in configuration must name to be picked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="RegiaoEquipeWS.RegiaoEquipeRNImpl", Namespace:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Interface RegiaoEquipeRNImpl
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaRegiaoPorEquipe(ByVal request As listaRegiaoPorEquipeRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaRegiaoPorEquipeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaPorRegiaoEquipe(ByVal request As consultaPorRegiaoEquipeRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaPorRegiaoEquipeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaMunicipiosNaoCompartilhadosPorAno(ByVal request As listaMunicipiosNaoCompartilhadosPorAnoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMunicipiosNaoCompartilhadosPorAnoResponse
    End Interface
    
    ''' <summary>
    ''' Client proxy. ClientBase supplies Channel, opening and closing. Once a communication failure
    ''' leaves the client in the Faulted state, that instance cannot make further calls and a new
    ''' client has to be created. Each operation comes in two forms: a message-contract method that
    ''' fulfils the interface, and a public method taking the plain arguments.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class RegiaoEquipeRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl)
        Implements TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl
        
        ''' <summary>
        ''' Reads the endpoint for this contract from configuration. ClientBase fails if there is no
        ''' such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint with this name.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and settings from the named endpoint but sends to the given address
        ''' instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses the given binding and address directly without reading endpoint configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-contract form, hidden from IntelliSense by EditorBrowsable Advanced. It hands
        ''' the request to Channel, which opens on the first call. SOAP faults and communication
        ''' errors reach the caller as exceptions, since nothing here catches them.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.RegiaoEquipeWS.listaRequest) As TELLEREN.RegiaoEquipeWS.listaResponse Implements TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Public form that callers normally use. It fills a new listaRequest, sends it through the
        ''' message-contract method, and returns only the reply's array.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.RegiaoEquipeWS.regiaoEquipeED, ByVal arg1 As TELLEREN.RegiaoEquipeWS.propriedadesLista) As TELLEREN.RegiaoEquipeWS.regiaoEquipeED()
            Dim inValue As TELLEREN.RegiaoEquipeWS.listaRequest = New TELLEREN.RegiaoEquipeWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Casting to the interface makes the call land on the lista implementation above, and
            ' so on the channel, instead of on this overload.
            Dim retVal As TELLEREN.RegiaoEquipeWS.listaResponse = CType(Me,TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl).lista(inValue)
            ' The response wrapper is dropped and only its array goes back to the caller.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaRegiaoPorEquipe(ByVal request As TELLEREN.RegiaoEquipeWS.listaRegiaoPorEquipeRequest) As TELLEREN.RegiaoEquipeWS.listaRegiaoPorEquipeResponse Implements TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl.listaRegiaoPorEquipe
            Return MyBase.Channel.listaRegiaoPorEquipe(request)
        End Function
        
        ''' <summary>
        ''' Fills arg0 with the region and arg1 with the region-team object, then sends them through
        ''' the interface implementation.
        ''' </summary>
        Public Function listaRegiaoPorEquipe(ByVal arg0 As TELLEREN.RegiaoEquipeWS.regiaoED, ByVal arg1 As TELLEREN.RegiaoEquipeWS.regiaoEquipeED) As TELLEREN.RegiaoEquipeWS.regiaoED()
            Dim inValue As TELLEREN.RegiaoEquipeWS.listaRegiaoPorEquipeRequest = New TELLEREN.RegiaoEquipeWS.listaRegiaoPorEquipeRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoEquipeWS.listaRegiaoPorEquipeResponse = CType(Me,TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl).listaRegiaoPorEquipe(inValue)
            ' Hands back the regiaoED array taken from the reply wrapper.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function consultaPorRegiaoEquipe(ByVal request As TELLEREN.RegiaoEquipeWS.consultaPorRegiaoEquipeRequest) As TELLEREN.RegiaoEquipeWS.consultaPorRegiaoEquipeResponse Implements TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl.consultaPorRegiaoEquipe
            Return MyBase.Channel.consultaPorRegiaoEquipe(request)
        End Function
        
        ''' <summary>
        ''' Wraps the one regiaoEquipeED, sends it, and returns the single object from the reply,
        ''' not an array.
        ''' </summary>
        Public Function consultaPorRegiaoEquipe(ByVal arg0 As TELLEREN.RegiaoEquipeWS.regiaoEquipeED) As TELLEREN.RegiaoEquipeWS.regiaoEquipeED
            Dim inValue As TELLEREN.RegiaoEquipeWS.consultaPorRegiaoEquipeRequest = New TELLEREN.RegiaoEquipeWS.consultaPorRegiaoEquipeRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.RegiaoEquipeWS.consultaPorRegiaoEquipeResponse = CType(Me,TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl).consultaPorRegiaoEquipe(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMunicipiosNaoCompartilhadosPorAno(ByVal request As TELLEREN.RegiaoEquipeWS.listaMunicipiosNaoCompartilhadosPorAnoRequest) As TELLEREN.RegiaoEquipeWS.listaMunicipiosNaoCompartilhadosPorAnoResponse Implements TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl.listaMunicipiosNaoCompartilhadosPorAno
            Return MyBase.Channel.listaMunicipiosNaoCompartilhadosPorAno(request)
        End Function
        
        ''' <summary>
        ''' Wraps the municipioED and the Short in a new request and sends it through the interface
        ''' implementation. The arg1 value must already fit in a Short at the call.
        ''' </summary>
        Public Function listaMunicipiosNaoCompartilhadosPorAno(ByVal arg0 As TELLEREN.RegiaoEquipeWS.municipioED, ByVal arg1 As Short) As TELLEREN.RegiaoEquipeWS.municipioED()
            Dim inValue As TELLEREN.RegiaoEquipeWS.listaMunicipiosNaoCompartilhadosPorAnoRequest = New TELLEREN.RegiaoEquipeWS.listaMunicipiosNaoCompartilhadosPorAnoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.RegiaoEquipeWS.listaMunicipiosNaoCompartilhadosPorAnoResponse = CType(Me,TELLEREN.RegiaoEquipeWS.RegiaoEquipeRNImpl).listaMunicipiosNaoCompartilhadosPorAno(inValue)
            ' Returns the municipioED array taken from the reply wrapper.
            Return retVal.[return]
        End Function
    End Class

End Namespace
