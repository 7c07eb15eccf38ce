' Classes that XmlSerializer maps to and from a SOAP service's XML elements.
' listaTipoServicoDisponiveis, consultaSimples and alteraQtdItem each wrap one arg0 payload for an
' outgoing call. consultaSimplesResponse wraps a returned habServicoED, and alteraQtdItemResponse
' carries no data. habServicoCriterioED points to a session, a habServicoED and a
' criterioFiscalizacaoHabED, which holds an array of habTipoDestinoCriterioED, so the caller
' builds a tree that the serializer walks in each type's Order sequence. Optional value-typed
' members are paired with an ignored Boolean ...Specified flag, and every setter raises
' PropertyChanged.
Option Strict Off
Option Explicit On


Namespace HabServicoWS
    
    ''' <summary>
    ''' Request wrapper whose only child element is arg0, so the criterion must be assigned before
    ''' the call. A Nothing arg0 is left out of the XML entirely rather than written as an empty
    ''' element. SerializableAttribute lets runtime formatters copy the private fields.
    ''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code")
    ''' keeps the IDE from opening the class in a visual designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class listaTipoServicoDisponiveis
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the caller's object by reference; nothing here copies or validates it, so later
        ''' edits to that object show up in what gets serialized.
        ''' </summary>
        Private arg0Field As habServicoCriterioED
        
        ''' <summary>
        ''' Once any member of a type carries Order, XmlSerializer requires every serialized member
        ''' to carry one. The numbers fix the element sequence that is written and expected on read,
        ''' so renumbering changes the wire format. Unqualified means the child element is written
        ''' without a namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As habServicoCriterioED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' Raised after the assignment so handlers that read arg0 see the new value. It is
                ' raised even when the same value is assigned again.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Implementing INotifyPropertyChanged lets data-binding code listen to every setter of
        ''' this class through one event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so the setters work before
            ' anyone subscribes. The sender is always Me.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links one service object to one inspection criterion. Eight elements are serialized, ordered
    ''' 0 to 7; the four Specified flags are not elements and take no Order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class habServicoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-typed members have no Specified flag. A Nothing value is simply omitted from
        ''' the XML, and an absent element leaves the property Nothing after reading.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Short holds -32768 to 32767, and an unset field reads as 0. A received value outside
        ''' that range makes deserialization fail instead of wrapping.
        ''' </summary>
        Private codServKgid154Field As Short
        
        ''' <summary>
        ''' Paired flag for codServKgid154. With codServKgid154 = 5 and the flag False, no element
        ''' is written. Setting the flag True produces an unqualified codServKgid154 element
        ''' containing 5. Assigning the value does not set the flag, so both must be set.
        ''' </summary>
        Private codServKgid154FieldSpecified As Boolean
        
        ''' <summary>
        ''' Each of these types has its own dadosSessao member. Nothing shown copies a session from
        ''' a parent object into its children, so each level must be filled separately if the
        ''' service reads it there.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Serialized as a nested element with all of criterioFiscalizacaoHabED's members in that
        ''' type's own Order sequence.
        ''' </summary>
        Private habCriterioFiscalizacaoEDField As criterioFiscalizacaoHabED
        
        Private habServicoEDField As habServicoED
        
        ''' <summary>
        ''' An integer of the same name also exists on criterioFiscalizacaoHabED and
        ''' habTipoDestinoCriterioED. These setters do nothing to keep the copies equal.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        Private nroIntServicoCriterioHabField As Integer
        
        Private nroIntServicoCriterioHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte covers -128 to 127. A received number outside that range, such as 200, fails
        ''' deserialization.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codServKgid154() As Short
            Get
                Return Me.codServKgid154Field
            End Get
            Set
                Me.codServKgid154Field = value
                Me.RaisePropertyChanged("codServKgid154")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. On read, XmlSerializer sets it True only
        ''' when the codServKgid154 element was present, which tells a received 0 apart from a
        ''' missing element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codServKgid154Specified() As Boolean
            Get
                Return Me.codServKgid154FieldSpecified
            End Get
            Set
                Me.codServKgid154FieldSpecified = value
                ' Flag setters raise their own notification too, so setting a value and its flag
                ' produces two PropertyChanged events.
                Me.RaisePropertyChanged("codServKgid154Specified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property habCriterioFiscalizacaoED() As criterioFiscalizacaoHabED
            Get
                Return Me.habCriterioFiscalizacaoEDField
            End Get
            Set
                Me.habCriterioFiscalizacaoEDField = value
                Me.RaisePropertyChanged("habCriterioFiscalizacaoED")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property habServicoED() As habServicoED
            Get
                Return Me.habServicoEDField
            End Get
            Set
                Me.habServicoEDField = value
                Me.RaisePropertyChanged("habServicoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when nroIntCritFiscHabSpecified is True, even if this holds a non-zero
        ''' number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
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
        ''' Written only when nroIntServicoCriterioHabSpecified is True; otherwise the element is
        ''' skipped and the service sees it as absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntServicoCriterioHab() As Integer
            Get
                Return Me.nroIntServicoCriterioHabField
            End Get
            Set
                Me.nroIntServicoCriterioHabField = value
                Me.RaisePropertyChanged("nroIntServicoCriterioHab")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntServicoCriterioHabSpecified() As Boolean
            Get
                Return Me.nroIntServicoCriterioHabFieldSpecified
            End Get
            Set
                Me.nroIntServicoCriterioHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntServicoCriterioHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of this type (Order 7), and as with the others it is emitted only alongside
        ''' a True tpSituacaoSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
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
        ''' After reading, False here means tpSituacao was not sent and the field still holds the
        ''' default 0.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Criterion record with eleven serialized members, ordered 0 to 10. It holds a repeated list
    ''' of destination entries next to its own flags and codes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoHabED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte element written only when codGddNaturezaInfrSpecified is True, for example a value
        ''' of 3 with the flag set.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short element governed by codGddTipoAvaliacaoSpecified. Leaving that flag False drops
        ''' the element even when a value was assigned.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Array held by reference. Nothing copies it on assignment or on read-back.
        ''' </summary>
        Private habTipoDestinoCriterioEDField() As habTipoDestinoCriterioED
        
        Private indHomologacaoCafField As String
        
        Private indRelatorioProcessoFisicoField As String
        
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Together with temAvaliacaoSpecified, this gives three outcomes on the wire: omitted
        ''' (flag False), true, or false.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' ajuda comes first in this type's sequence (Order 0), just as it does in
        ''' habServicoCriterioED.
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
        
        ''' <summary>
        ''' Plain string element; Nothing omits it, while an empty string is written as an empty
        ''' element.
        ''' </summary>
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
        ''' The array is unwrapped: each entry becomes a sibling habTipoDestinoCriterioED element
        ''' directly inside the criterion, with no enclosing list element. IsNullable True means a
        ''' Nothing entry is written as an element with xsi:nil set to true, instead of being
        ''' dropped. Entries stay in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("habTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property habTipoDestinoCriterioED() As habTipoDestinoCriterioED()
            Get
                Return Me.habTipoDestinoCriterioEDField
            End Get
            Set
                Me.habTipoDestinoCriterioEDField = value
                ' The event fires only when the whole array is replaced. Changing an element in
                ' place through an index raises nothing, so bound views will not see that change.
                Me.RaisePropertyChanged("habTipoDestinoCriterioED")
            End Set
        End Property
        
        ''' <summary>
        ''' String indicator with no Specified flag; its presence on the wire depends only on
        ''' whether it is Nothing.
        ''' </summary>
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
        
        ''' <summary>
        ''' Another string indicator, written at Order 7 between indHomologacaoCaf and
        ''' nroIntCritFiscHab.
        ''' </summary>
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
        ''' Boolean elements are written as the XML schema literals true or false, and only when
        ''' temAvaliacaoSpecified is True.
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
        ''' After reading, this is True only if the temAvaliacao element arrived. With it False,
        ''' temAvaliacao reads False but means absent, not false.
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
        ''' Same SByte range as the tpSituacao in habServicoCriterioED. The two fields are
        ''' independent and are not synchronized by any code here.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the criterion's destination list, with four serialized integers ordered 0 to 3
    ''' and no reference to its parent object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class habTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code written only with codGddTipoDestinoSpecified True. A received value outside
        ''' the Short range fails deserialization.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Repeats the parent criterion's integer inside each entry. The parent's setter does not
        ''' push its value into the array entries.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Written only when nroIntTipoDestinoCritHabSpecified is True.
        ''' </summary>
        Private nroIntTipoDestinoCritHabField As Integer
        
        Private nroIntTipoDestinoCritHabFieldSpecified As Boolean
        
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
                ' Flag setter notifications use the flag's own property name, so listeners can
                ' tell a flag change from a value change.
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
    ''' Reply wrapper: its single return child is deserialized into a habServicoED. If the service
    ''' omits that child, [return] stays Nothing, so callers must check for it before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As habServicoED
        
        ''' <summary>
        ''' Brackets escape the Visual Basic keyword. The member's name is still return, which the
        ''' serializer uses as the element name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As habServicoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The notification passes "return" without brackets, which matches the property
                ' name as binding code sees it.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for a query call. A habServicoED placed in arg0 is serialized whole,
    ''' including any nested objects it references.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As habServicoED
        
        ''' <summary>
        ''' As in the other wrappers, arg0 is the only element and carries Order 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As habServicoED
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
    ''' Reply with no members, so it reads and writes as an empty element. A deserialized instance
    ''' holds no data to inspect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class alteraQtdItemResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Kept for the same notification pattern as the other classes. No property in this class
        ''' calls it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the item-quantity call. It has the same shape as consultaSimples, so
    ''' only the element name tells the two calls apart on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class alteraQtdItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference to the caller's habServicoED. Later changes to that object before
        ''' serialization are reflected in the request.
        ''' </summary>
        Private arg0Field As habServicoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As habServicoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Assignment comes before notification, matching every other setter in this file.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
