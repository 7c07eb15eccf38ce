Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace CriterioFiscalizacaoCredenciadoWS
    
    ''' <summary>
    ''' Defines the XML shapes and SOAP message wrappers that a WCF client uses to call a remote
    ''' criteria service, plus the client class that sends them. Data classes keep each value in a
    ''' private field and expose it through a property whose setter raises PropertyChanged. Their
    ''' XmlSerializer attributes fix element order and namespace form, and paired Specified flags
    ''' decide whether optional value-type elements are written at all. Each request class wraps one
    ''' call's arguments in a body element named after the operation, and each response class
    ''' unwraps the reply body, carrying any result in its return member.
    ''' CriterioFiscalizacaoCredenciadoRNImplClient joins them: a public method copies its arguments
    ''' into a new request object, passes it through the interface implementation to the ClientBase
    ''' channel, and hands back the reply's return member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' sessionED declares no properties, so only a caller of RaisePropertyChanged can fire
        ''' this; when serialized, an instance becomes an empty element.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Passes Me as sender and the given name unchanged; the name is not checked against the
        ''' class's properties, and with no subscribers RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries two dates, two strings and two longs, written as elements in Order 0 to 5. Date and
    ''' Long are value types and cannot be Nothing, so each has a companion Specified flag that
    ''' XmlSerializer consults before writing it. The strings need no flag, because a Nothing string
    ''' is left out of the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class controlePropriedades
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds Date.MinValue until assigned, and even then it is only serialized while
        ''' ctrDthAtuFieldSpecified is True.
        ''' </summary>
        Private ctrDthAtuField As Date
        
        ''' <summary>
        ''' False on a new instance, so an untouched object writes no ctrDthAtu element at all.
        ''' </summary>
        Private ctrDthAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same rule as ctrDthAtuField: the date is sent only when ctrDthIncFieldSpecified is True.
        ''' </summary>
        Private ctrDthIncField As Date
        
        Private ctrDthIncFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference type with no Specified partner: Nothing here means the ctrNroIpAtu element is
        ''' omitted.
        ''' </summary>
        Private ctrNroIpAtuField As String
        
        Private ctrNroIpIncField As String
        
        ''' <summary>
        ''' Defaults to 0. It is written only when ctrUsuAtuFieldSpecified is True, so 0 with the
        ''' flag False sends no element, while 0 with the flag True sends an element holding 0.
        ''' </summary>
        Private ctrUsuAtuField As Long
        
        Private ctrUsuAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paired with ctrUsuIncFieldSpecified in the same way as ctrUsuAtuField and its flag.
        ''' </summary>
        Private ctrUsuIncField As Long
        
        Private ctrUsuIncFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes this the first child element; XmlSerializer writes members by Order, so
        ''' renumbering changes the element sequence on the wire. Unqualified form writes the child
        ''' name without a namespace, even though the type itself belongs to the service namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ctrDthAtu() As Date
            Get
                Return Me.ctrDthAtuField
            End Get
            Set
                Me.ctrDthAtuField = value
                ' The field is stored before the event fires, so a handler that reads ctrDthAtu
                ' already sees the new value; the event fires on every assignment, including one
                ' that repeats the current value.
                Me.RaisePropertyChanged("ctrDthAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer recognises the
        ''' NameSpecified convention: it writes ctrDthAtu only while this is True and sets it to
        ''' True when a reply contains the element. Example: assigning a date but leaving this False
        ''' sends no ctrDthAtu element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthAtuSpecified() As Boolean
            Get
                Return Me.ctrDthAtuFieldSpecified
            End Get
            Set
                Me.ctrDthAtuFieldSpecified = value
                ' Changing the flag raises its own notification, separate from ctrDthAtu's, so a
                ' listener on the value is not told when only its presence changes.
                Me.RaisePropertyChanged("ctrDthAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Second element; presence is governed by ctrDthIncSpecified just as ctrDthAtu is by its
        ''' flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ctrDthInc() As Date
            Get
                Return Me.ctrDthIncField
            End Get
            Set
                Me.ctrDthIncField = value
                Me.RaisePropertyChanged("ctrDthInc")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True alongside ctrDthInc, or the date is silently left out of the
        ''' request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthIncSpecified() As Boolean
            Get
                Return Me.ctrDthIncFieldSpecified
            End Get
            Set
                Me.ctrDthIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthIncSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2; assigning Nothing is the only way to keep this element out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ctrNroIpAtu() As String
            Get
                Return Me.ctrNroIpAtuField
            End Get
            Set
                Me.ctrNroIpAtuField = value
                Me.RaisePropertyChanged("ctrNroIpAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3, written after ctrNroIpAtu; Nothing omits it, as with the other string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ctrNroIpInc() As String
            Get
                Return Me.ctrNroIpIncField
            End Get
            Set
                Me.ctrNroIpIncField = value
                Me.RaisePropertyChanged("ctrNroIpInc")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4. When a reply lacks this element, the value stays 0 and ctrUsuAtuSpecified stays
        ''' False, so check the flag rather than testing for 0 to learn whether the service sent it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property ctrUsuAtu() As Long
            Get
                Return Me.ctrUsuAtuField
            End Get
            Set
                Me.ctrUsuAtuField = value
                Me.RaisePropertyChanged("ctrUsuAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' Excluded from the XML; it gates whether ctrUsuAtu is written and reports whether it was
        ''' read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuAtuSpecified() As Boolean
            Get
                Return Me.ctrUsuAtuFieldSpecified
            End Get
            Set
                Me.ctrUsuAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element, Order 5; sent only while ctrUsuIncSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ctrUsuInc() As Long
            Get
                Return Me.ctrUsuIncField
            End Get
            Set
                Me.ctrUsuIncField = value
                Me.RaisePropertyChanged("ctrUsuInc")
            End Set
        End Property
        
        ''' <summary>
        ''' Same gate as the other Specified flags, applied to ctrUsuInc.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuIncSpecified() As Boolean
            Get
                Return Me.ctrUsuIncFieldSpecified
            End Get
            Set
                Me.ctrUsuIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuIncSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from every setter above, value and flag properties alike, each time with that
        ''' property's own name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters in this class. Objects that XmlSerializer builds while reading a
        ''' reply have no subscribers yet, so the setter calls it makes fire into no handlers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each ordem in this array is written as a repeated ordenacao element directly inside
        ''' propriedadesLista, with no wrapping list element, because the element name sits on the
        ''' property and no XmlArray attribute is used.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' Integer with no Specified partner, so it is always serialized, as 0 when never set.
        ''' </summary>
        Private primeiroField As Integer
        
        ''' <summary>
        ''' Also always serialized; a new instance sends 0 here too.
        ''' </summary>
        Private quantidadeField As Integer
        
        ''' <summary>
        ''' IsNullable True means a Nothing entry inside the array is written as an ordenacao
        ''' element marked xsi:nil rather than dropped, which keeps later entries in their
        ''' positions. Assignment stores the array reference, so editing its elements afterwards
        ''' changes what is sent without raising PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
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
        ''' Order 1, so it follows every ordenacao element, however many the array holds.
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
        ''' Order 2, the final element of the type.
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
    
    <System.xml.serialization.XmlTypeAttribute(Namespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean with no Specified flag, so an ordem sent without setting crescente carries
        ''' False.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' Nothing here omits the propriedade element; the entry is then sent with crescente alone.
        ''' </summary>
        Private propriedadeField As String
        
        ''' <summary>
        ''' First child of each ordem element, ahead of propriedade.
        ''' </summary>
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
        ''' Order 1, written after crescente inside the same ordem element.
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
    ''' No data members; like sessionED, an instance serializes as an empty element, and
    ''' XmlSerializer by default ignores any child elements the service sends inside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class midiaED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Partial Public Class habTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code written only while codGddTipoDestinoFieldSpecified is True; its default is 0.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' sessionED has no members, so a non-Nothing value goes out as an empty dadosSessao
        ''' element and Nothing omits it entirely; being a reference type, it needs no Specified
        ''' flag.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Integer sent only while nroIntCritFiscHabFieldSpecified is True.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer sent only while nroIntTipoDestinoCritHabFieldSpecified is True.
        ''' </summary>
        Private nroIntTipoDestinoCritHabField As Integer
        
        Private nroIntTipoDestinoCritHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0; placed ahead of dadosSessao in the element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting codGddTipoDestino alone is not enough: this flag must be True too, or the code
        ''' is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1; sits between the code and the two integers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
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
        ''' Order 2; after a reply is read, nroIntCritFiscHabSpecified tells whether this value was
        ''' present or is just the default 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' Excluded from the XML; gates nroIntCritFiscHab in both directions.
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
        ''' Order 3, the last element of this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritHab() As Integer
            Get
                Return Me.nroIntTipoDestinoCritHabField
            End Get
            Set
                Me.nroIntTipoDestinoCritHabField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHab")
            End Set
        End Property
        
        ''' <summary>
        ''' Gate for nroIntTipoDestinoCritHab; False by default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritHabSpecified() As Boolean
            Get
                Return Me.nroIntTipoDestinoCritHabFieldSpecified
            End Get
            Set
                Me.nroIntTipoDestinoCritHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHabSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Another member-less type; whatever the service returns inside it is not kept on the object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same layout as habTipoDestinoCriterioED: a Short code, a session and two Integers in the
    ''' same order, each value type with its own Specified flag. Only the names of the two Integer
    ''' elements differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class tipoDestinoCriterioCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Empty session object; non-Nothing sends an empty dadosSessao element, and Nothing sends
        ''' none.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Sent only while nroIntCritFiscCredenFieldSpecified is True.
        ''' </summary>
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Sent only while nroIntTpDesCritCredFieldSpecified is True.
        ''' </summary>
        Private nroIntTpDesCritCredField As Integer
        
        Private nroIntTpDesCritCredFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0, followed by dadosSessao, nroIntCritFiscCreden and nroIntTpDesCritCred.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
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
        ''' Order 2; the element name differs from the matching member of habTipoDestinoCriterioED,
        ''' so the two types cannot read each other's XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscCreden() As Integer
            Get
                Return Me.nroIntCritFiscCredenField
            End Get
            Set
                Me.nroIntCritFiscCredenField = value
                Me.RaisePropertyChanged("nroIntCritFiscCreden")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCredenSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCredenFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscCredenFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCredenSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTpDesCritCred() As Integer
            Get
                Return Me.nroIntTpDesCritCredField
            End Get
            Set
                Me.nroIntTpDesCritCredField = value
                Me.RaisePropertyChanged("nroIntTpDesCritCred")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for nroIntTpDesCritCred to be written; reading sets it when the element is
        ''' present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpDesCritCredSpecified() As Boolean
            Get
                Return Me.nroIntTpDesCritCredFieldSpecified
            End Get
            Set
                Me.nroIntTpDesCritCredFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpDesCritCredSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members; serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class habServicoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members; serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoCrdED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members; child content in a received element is not stored.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class autorizacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members; serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class crdProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members; serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class avaliacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' XML type describing the associaCriterioItem body with notifying properties: one item in
    ''' arg0, followed by repeated arg1 criterion elements. The client sends
    ''' associaCriterioItemRequest, which carries the same two parts as plain fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class associaCriterioItem
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference type, so Nothing omits arg0 and no Specified flag is needed.
        ''' </summary>
        Private arg0Field As itemCredenciadoED
        
        Private arg1Field As criterioFiscalizacaoCredenciadoED()
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As itemCredenciadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable True: a Nothing entry in the array becomes a nil arg1 element, while a
        ''' Nothing array writes no arg1 elements. For example, an array of two criteria and one
        ''' Nothing yields three arg1 siblings, the last marked nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property arg1() As criterioFiscalizacaoCredenciadoED()
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply shape. The message contract for the same reply is named
    ''' associaCriterioItemResponse1, because two classes in one namespace cannot share a name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class associaCriterioItemResponse
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a criterion with an enum. Unlike consultaDestinoPorTipoRequest, it gives arg1 a
    ''' Specified flag, so here the enum element is optional.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class consultaDestinoPorTipo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As criterioFiscalizacaoCredenciadoED
        
        ''' <summary>
        ''' Enum field; until assigned it holds the underlying value 0.
        ''' </summary>
        Private arg1Field As codGddTipoDestinoEnum
        
        ''' <summary>
        ''' False by default, so arg1 is left out unless this is set.
        ''' </summary>
        Private arg1FieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscalizacaoCredenciadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property arg1() As codGddTipoDestinoEnum
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag off the wire; it only decides whether arg1 is written and
        ''' records whether arg1 was read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property arg1Specified() As Boolean
            Get
                Return Me.arg1FieldSpecified
            End Get
            Set
                Me.arg1FieldSpecified = value
                Me.RaisePropertyChanged("arg1Specified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Single-criterion body shape with change notification; the client sends excluiRequest, which
    ''' carries the same arg0 as a plain field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class exclui
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As criterioFiscalizacaoCredenciadoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscalizacaoCredenciadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply shape; excluiResponse1 is the message-contract counterpart, and its suffix
    ''' avoids reusing this class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class excluiResponse
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Body shape pairing a criterion with the sort and counter settings of propriedadesLista,
    ''' matching the two members of listaCriteriosSemItemRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class listaCriteriosSemItem
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As criterioFiscalizacaoCredenciadoED
        
        ''' <summary>
        ''' Nothing omits the arg1 element, so no ordenacao entries or counters are sent.
        ''' </summary>
        Private arg1Field As propriedadesLista
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscalizacaoCredenciadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property arg1() As propriedadesLista
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for altera. IsWrapped places every body member inside one altera element in
    ''' the service namespace, so the wrapper name and namespace must match what the service
    ''' expects. Members here are plain public fields with no change notification.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRequest
        
        ''' <summary>
        ''' Order 0 makes arg0 the first child of the wrapper, and the XmlElement form writes that
        ''' child unqualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        ''' <summary>
        ''' The client methods use this constructor and then assign arg0; it also lets a serializer
        ''' create the object.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference passed in; the criterion is not copied, so changes to it before the
        ''' call is made are included in the message.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract for altera with no body members: the reply is an empty alteraResponse
    ''' wrapper, so no data comes back to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract wrapping an item and a list of criteria in an associaCriterioItem element;
    ''' the two members are written in Order 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaCriterioItem", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaCriterioItemRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As itemCredenciadoED
        
        ''' <summary>
        ''' An explicit element name on an array member flattens it: three criteria become three
        ''' sibling arg1 elements after arg0, with no container. IsNullable is not set here, unlike
        ''' associaCriterioItem.arg1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps both references as given; the array is neither copied nor checked for Nothing
        ''' entries.
        ''' </summary>
        Public Sub New(ByVal arg0 As itemCredenciadoED, ByVal arg1() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty associaCriterioItemResponse wrapper; a reply with no body members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaCriterioItemResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaCriterioItemResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a single criterion in a consulta element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract whose only body member holds the criterion the service returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        ''' <summary>
        ''' Bracketed because Return is a keyword; it still serializes as an element named return.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a list of criteria in an excluiLista element, each criterion as a sibling arg0
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        ''' <summary>
        ''' A Nothing array sends an excluiLista element with no arg0 children; an empty array
        ''' produces the same XML.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty excluiListaResponse wrapper; the operation returns no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps one criterion in an exclui element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty excluiResponse wrapper; its type name carries the 1 because excluiResponse names the
    ''' XML type above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a list of criteria in an incluiLista element as repeated arg0 elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiLista", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiListaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for incluiLista; the criteria come back as repeated return elements collected into one
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiListaResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiListaResponse
        
        ''' <summary>
        ''' Each returned criterion is its own return element; XmlSerializer gathers them in
        ''' document order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a criterion and a propriedadesLista in a lista element, in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        ''' <summary>
        ''' Order 1, after arg0; Nothing leaves the arg1 element out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for lista, carrying the matching criteria as repeated return elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Collected from the sibling return elements of the reply, in the order the service wrote
        ''' them.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps an item in a listaCriteriosItemCredenciado element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosItemCredenciado", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosItemCredenciadoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As itemCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply listing criteria for the item, as repeated return elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosItemCredenciadoResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosItemCredenciadoResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same two-part body as listaRequest, under a listaCriteriosSemItem wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosSemItem", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosSemItemRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply carrying criteria as repeated return elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosSemItemResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosSemItemResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a single criterion in a listaCriteriosDefaultFiscNaoProg element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosDefaultFiscNaoProg", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosDefaultFiscNaoProgRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply carrying an array of criteria.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosDefaultFiscNaoProgResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosDefaultFiscNaoProgResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Criterion plus propriedadesLista under a listaCriteriosFixosPorCredenciado wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosFixosPorCredenciado", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosFixosPorCredenciadoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply carrying an array of criteria.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaCriteriosFixosPorCredenciadoResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaCriteriosFixosPorCredenciadoResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCredenciadoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a criterion and an enum in a consultaDestinoPorTipo element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaDestinoPorTipo", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaDestinoPorTipoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCredenciadoED
        
        ''' <summary>
        ''' Enum body member with no Specified flag, so it is always written, including when left at
        ''' the underlying value 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As codGddTipoDestinoEnum
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCredenciadoED, ByVal arg1 As codGddTipoDestinoEnum)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract whose single body member is one destinoED rather than an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaDestinoPorTipoResponse", WrapperNamespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaDestinoPorTipoResponse1
        
        ''' <summary>
        ''' Serialized as an element named return; the escaped identifier lets the keyword serve as
        ''' a field name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase supplies the channel and manages its lifetime. For each operation this class has
    ''' one member that takes the request message object and forwards it to the channel, and one
    ''' public member that takes plain arguments and builds that message. Close the client after
    ''' use; once a call fails with a communication error, the instance cannot be reused and a new
    ''' client is needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class CriterioFiscalizacaoCredenciadoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl)
        Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl
        
        ''' <summary>
        ''' Uses the single client endpoint in the application's configuration for this contract;
        ''' ClientBase throws if none exists or if more than one matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element with this name from configuration; the name must match
        ''' exactly.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named endpoint but sends to remoteAddress instead
        ''' of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' As above, but the address is an EndpointAddress object rather than a string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from code, so no configuration entry is read.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Interface implementation for altera: passes the wrapper straight to the channel, which
        ''' serializes it, sends it and turns the reply into alteraResponse1. EditorBrowsable
        ''' Advanced hides it from default IntelliSense lists, leaving the flattened altera as the
        ''' visible entry point.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscalizacaoCredenciadoWS_CriterioFiscalizacaoCredenciadoRNImpl_altera(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse1 Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Flattened altera: wraps arg0 in a new alteraRequest and calls through the interface. The
        ''' Sub returns nothing; a service error or transport failure reaches the caller as an
        ''' exception from this call.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED)
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraRequest()
            inValue.arg0 = arg0
            ' The cast to the interface is required: the class member named altera takes a
            ' criterion, not a request, so only the interface member reaches the implementation
            ' above.
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.alteraResponse1 = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).altera(inValue)
        End Sub
        
        ''' <summary>
        ''' Forwards the associaCriterioItem message unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscalizacaoCredenciadoWS_CriterioFiscalizacaoCredenciadoRNImpl_associaCriterioItem(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse1 Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.associaCriterioItem
            Return MyBase.Channel.associaCriterioItem(request)
        End Function
        
        ''' <summary>
        ''' Builds an associaCriterioItemRequest from the item and the criteria array, then sends it
        ''' through the interface.
        ''' </summary>
        Public Sub associaCriterioItem(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.itemCredenciadoED, ByVal arg1() As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED)
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The interface cast routes the call to the prefixed implementation, whose name
            ' differs from this Sub.
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.associaCriterioItemResponse1 = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).associaCriterioItem(inValue)
        End Sub
        
        ''' <summary>
        ''' Forwards the consulta message to the channel and returns the wrapped reply.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscalizacaoCredenciadoWS_CriterioFiscalizacaoCredenciadoRNImpl_consulta(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse1 Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Sends one criterion and returns the single criterion from the reply.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaResponse1 = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).consulta(inValue)
            ' Nothing when the reply has no return element, because the field then keeps its
            ' default.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Forwards the excluiList message object to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscalizacaoCredenciadoWS_CriterioFiscalizacaoCredenciadoRNImpl_excluiLista(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse1 Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        ''' <summary>
        ''' Wraps the whole array in one excluiListaRequest, so every criterion travels in a single
        ''' message.
        ''' </summary>
        Public Sub excluiLista(ByVal arg0() As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED)
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiListaResponse1 = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).excluiLista(inValue)
        End Sub
        
        ''' <summary>
        ''' Forwards the exclui message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscalizacaoCredenciadoWS_CriterioFiscalizacaoCredenciadoRNImpl_exclui(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse1 Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Sends one criterion in an excluiRequest; like the other Subs, nothing comes back to the
        ''' caller.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED)
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.excluiResponse1 = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).exclui(inValue)
        End Sub
        
        ''' <summary>
        ''' Here the interface member keeps the plain name incluiLista, so it and the flattened
        ''' method below are overloads told apart by parameter type; passing an incluiListaRequest
        ''' selects this one.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function incluiLista(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaResponse Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.incluiLista
            Return MyBase.Channel.incluiLista(request)
        End Function
        
        ''' <summary>
        ''' Sends the array in one message and returns the array read from the reply's return
        ''' elements.
        ''' </summary>
        Public Function incluiLista(ByVal arg0() As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaRequest()
            inValue.arg0 = arg0
            ' Goes through the interface, as the other wrappers do; since this implementation
            ' shares the plain name, the overload taking incluiListaRequest is reached either way.
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.incluiListaResponse = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).incluiLista(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level overload of lista; callers may build listaRequest themselves and use this
        ''' instead of the flattened form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaResponse Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' arg1 carries the sort entries and the two Integers of propriedadesLista; Nothing omits
        ''' that element from the body.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED, ByVal arg1 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.propriedadesLista) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaResponse = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).lista(inValue)
            ' The array exactly as read from the reply, in return-element order.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level overload taking the request wrapper for listaCriteriosItemCredenciado.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaCriteriosItemCredenciado(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoResponse Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.listaCriteriosItemCredenciado
            Return MyBase.Channel.listaCriteriosItemCredenciado(request)
        End Function
        
        ''' <summary>
        ''' Wraps the item and returns the criteria array from the reply.
        ''' </summary>
        Public Function listaCriteriosItemCredenciado(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.itemCredenciadoED) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosItemCredenciadoResponse = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).listaCriteriosItemCredenciado(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level overload for listaCriteriosSemItem.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaCriteriosSemItem(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemResponse Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.listaCriteriosSemItem
            Return MyBase.Channel.listaCriteriosSemItem(request)
        End Function
        
        ''' <summary>
        ''' Same argument pair as lista, sent under the listaCriteriosSemItem wrapper.
        ''' </summary>
        Public Function listaCriteriosSemItem(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED, ByVal arg1 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.propriedadesLista) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosSemItemResponse = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).listaCriteriosSemItem(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level overload for listaCriteriosDefaultFiscNaoProg.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaCriteriosDefaultFiscNaoProg(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgResponse Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.listaCriteriosDefaultFiscNaoProg
            Return MyBase.Channel.listaCriteriosDefaultFiscNaoProg(request)
        End Function
        
        ''' <summary>
        ''' Sends a single criterion and returns the array the reply carries.
        ''' </summary>
        Public Function listaCriteriosDefaultFiscNaoProg(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosDefaultFiscNaoProgResponse = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).listaCriteriosDefaultFiscNaoProg(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level overload for listaCriteriosFixosPorCredenciado.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaCriteriosFixosPorCredenciado(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoResponse Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.listaCriteriosFixosPorCredenciado
            Return MyBase.Channel.listaCriteriosFixosPorCredenciado(request)
        End Function
        
        ''' <summary>
        ''' Criterion plus propriedadesLista in, criteria array out, using the
        ''' listaCriteriosFixosPorCredenciado wrapper.
        ''' </summary>
        Public Function listaCriteriosFixosPorCredenciado(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED, ByVal arg1 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.propriedadesLista) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED()
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.listaCriteriosFixosPorCredenciadoResponse = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).listaCriteriosFixosPorCredenciado(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Interface implementation with the prefixed name, so only the interface reaches it; it
        ''' forwards the message to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CriterioFiscalizacaoCredenciadoWS_CriterioFiscalizacaoCredenciadoRNImpl_consultaDestinoPorTipo(ByVal request As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoRequest) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse1 Implements TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl.consultaDestinoPorTipo
            Return MyBase.Channel.consultaDestinoPorTipo(request)
        End Function
        
        ''' <summary>
        ''' The enum in arg1 is always sent, because the request class has no flag for it, even when
        ''' it is left at the underlying value 0.
        ''' </summary>
        Public Function consultaDestinoPorTipo(ByVal arg0 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.criterioFiscalizacaoCredenciadoED, ByVal arg1 As TELLEREN.CriterioFiscalizacaoCredenciadoWS.codGddTipoDestinoEnum) As TELLEREN.CriterioFiscalizacaoCredenciadoWS.destinoED
            Dim inValue As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoRequest = New TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.CriterioFiscalizacaoCredenciadoWS.consultaDestinoPorTipoResponse1 = CType(Me,TELLEREN.CriterioFiscalizacaoCredenciadoWS.CriterioFiscalizacaoCredenciadoRNImpl).consultaDestinoPorTipo(inValue)
            ' The single destinoED from the reply, or Nothing when the reply carries no return
            ' element.
            Return retVal.[return]
        End Function
    End Class

End Namespace
