' Three data classes carry values to and from the SubCriterioFiscWS service as XML. XmlSerializer
' walks each public property in its Order sequence when a request is written, and it calls the
' same setters when a response is read. crdMotivoRetencaoCriterioED holds one crdMotivoRetencaoED,
' and crdMotivoRetencaoED holds an array of crdMotivoRetencaoCriterioED, so graphs can nest in
' either direction. Every value-typed property has a Boolean Specified partner that decides
' whether its element is written at all. Each setter stores its value and then raises
' PropertyChanged, so listeners see every assignment, including those the serializer makes while
' reading.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace SubCriterioFiscWS
    
    ''' <summary>
    ''' Holds one criterioFiscalizacaoCrdED, one crdMotivoRetencaoED, three Integer numbers and a
    ''' SByte, written as eight elements in the XML namespace set by XmlTypeAttribute.
    ''' nroIntMotRetencaoCrd also exists on crdMotivoRetencaoED, and no code here copies one into
    ''' the other, so a caller who wants them to agree must set both. SerializableAttribute also
    ''' allows runtime serialization of the fields, and DebuggerStepThroughAttribute makes the
    ''' debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class crdMotivoRetencaoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-typed backing fields (this one, the two nested objects and dadosSessaoField)
        ''' have no Specified partner, so a Nothing value simply leaves its element out of the
        ''' written XML.
        ''' </summary>
        Private ajudaField As String
        
        Private crdCriterioFiscalizacaoEDField As criterioFiscalizacaoCrdED
        
        Private crdMotivoRetencaoEDField As crdMotivoRetencaoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Each Integer or SByte field from here on is paired with a FieldSpecified Boolean. Both
        ''' start at their defaults of 0 and False, so a fresh instance writes none of these four
        ''' elements.
        ''' </summary>
        Private nroIntCritFiscCrdField As Integer
        
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        Private nroIntMotRetCritCrdField As Integer
        
        Private nroIntMotRetCritCrdFieldSpecified As Boolean
        
        Private nroIntMotRetencaoCrdField As Integer
        
        Private nroIntMotRetencaoCrdFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order fixes the element position: ajuda is written first, then the elements numbered 1
        ''' to 7. Once one member carries an Order, XmlSerializer requires one on every serialized
        ''' member of the class, so a new property needs its own unique number. Form Unqualified
        ''' writes the element name without a namespace prefix, even though the type itself is
        ''' namespaced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                ' The value is stored before the notification, so a handler that reads ajuda
                ' during the event already sees the new value.
                Me.ajudaField = value
                ' The new value is not compared with the old one: assigning the same text twice
                ' raises PropertyChanged twice.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' A nested object is written as a child element that contains that object's own elements.
        ''' When reading, the serializer builds a new instance and assigns it here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property crdCriterioFiscalizacaoED() As criterioFiscalizacaoCrdED
            Get
                Return Me.crdCriterioFiscalizacaoEDField
            End Get
            Set
                Me.crdCriterioFiscalizacaoEDField = value
                Me.RaisePropertyChanged("crdCriterioFiscalizacaoED")
            End Set
        End Property
        
        ''' <summary>
        ''' The nested crdMotivoRetencaoED can list crdMotivoRetencaoCriterioED objects of its own.
        ''' If that list contains this same instance, XmlSerializer detects the circular reference
        ''' and throws instead of writing, so a graph that is sent must not point back to an
        ''' ancestor.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property crdMotivoRetencaoED() As crdMotivoRetencaoED
            Get
                Return Me.crdMotivoRetencaoEDField
            End Get
            Set
                Me.crdMotivoRetencaoEDField = value
                Me.RaisePropertyChanged("crdMotivoRetencaoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Each object has its own session slot. Setting it here does not fill the slot in the
        ''' nested crdMotivoRetencaoED, whose dadosSessao element is written only if it is set on
        ''' that object too.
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
        
        ''' <summary>
        ''' Assigning a number here is not enough to send it. For example, setting nroIntCritFiscCrd
        ''' = 42 alone produces no nroIntCritFiscCrd element; setting nroIntCritFiscCrdSpecified =
        ''' True as well makes the serializer write the element with the text 42.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntCritFiscCrd() As Integer
            Get
                Return Me.nroIntCritFiscCrdField
            End Get
            Set
                ' Only the value changes and the Specified flag stays as it was. Resetting the
                ' value to 0 while the flag is True therefore still sends an explicit 0.
                Me.nroIntCritFiscCrdField = value
                Me.RaisePropertyChanged("nroIntCritFiscCrd")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds the flag through the
        ''' name pattern property name plus Specified. It checks the flag before writing
        ''' nroIntCritFiscCrd, and while reading it sets the flag True when the element is present.
        ''' False after a read therefore means no value was received, not 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCrdSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCrdFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This uses the same pairing with nroIntMotRetCritCrdSpecified. A response that lacks this
        ''' element leaves the value at 0 and the flag at False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntMotRetCritCrd() As Integer
            Get
                Return Me.nroIntMotRetCritCrdField
            End Get
            Set
                Me.nroIntMotRetCritCrdField = value
                Me.RaisePropertyChanged("nroIntMotRetCritCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotRetCritCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotRetCritCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotRetCritCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotRetCritCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The number shares its element name with crdMotivoRetencaoED.nroIntMotRetencaoCrd, but
        ''' the two are independent fields on different objects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntMotRetencaoCrd() As Integer
            Get
                Return Me.nroIntMotRetencaoCrdField
            End Get
            Set
                Me.nroIntMotRetencaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotRetencaoCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotRetencaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotRetencaoCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotRetencaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotRetencaoCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte covers -128 to 127 and is written as an xs:byte value. A caller converting a wider
        ''' number, such as CSByte(200), gets an OverflowException before this setter runs, and
        ''' incoming text outside that range makes deserialization fail.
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
        ''' The pairing depends on the names alone. If tpSituacao were renamed without renaming this
        ''' property, the serializer would no longer find the flag and would write tpSituacao every
        ''' time, including the default 0.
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
        ''' RaiseEvent does nothing while no handler is attached, so the events fired by the setters
        ''' while the serializer builds an object reach no listener.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its property name as a literal string. If a property is renamed and
        ''' its literal is not, listeners that filter by name never receive the new name. Because
        ''' the method is Protected, a derived class can raise the same event from its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds ten elements: four value-typed fields with Specified flags, a description text, the
    ''' session, and three repeated lists of nullable integers, crdMotivoRetencaoCriterioED links
    ''' and crdProcessoED items. Its crdMotivoRetencaoCriterios array points at the class above,
    ''' whose crdMotivoRetencaoED property can point back here, so either class can be the root of a
    ''' nested graph.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class crdMotivoRetencaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' Short holds -32768 to 32767 and maps to xs:short. Like the other three value-typed
        ''' fields in this class, it is sent only when its Specified flag is True.
        ''' </summary>
        Private codGddMotRetencaoField As Short
        
        Private codGddMotRetencaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' The entries are Nullable(Of Integer), so a single entry can hold no value without being
        ''' removed from the list.
        ''' </summary>
        Private codMotivoRetencaoListField() As System.Nullable(Of Integer)
        
        Private crdMotivoRetencaoCriteriosField() As crdMotivoRetencaoCriterioED
        
        Private crdProcessosField() As crdProcessoED
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private exibeMsgField As Boolean
        
        Private exibeMsgFieldSpecified As Boolean
        
        Private nroIntMotRetencaoCrdField As Integer
        
        Private nroIntMotRetencaoCrdFieldSpecified As Boolean
        
        Private qtdItemField As Short
        
        Private qtdItemFieldSpecified As Boolean
        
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
        Public Property codGddMotRetencao() As Short
            Get
                Return Me.codGddMotRetencaoField
            End Get
            Set
                Me.codGddMotRetencaoField = value
                Me.RaisePropertyChanged("codGddMotRetencao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddMotRetencaoSpecified() As Boolean
            Get
                Return Me.codGddMotRetencaoFieldSpecified
            End Get
            Set
                Me.codGddMotRetencaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddMotRetencaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Without an XmlArray wrapper, the array is written as sibling elements that are all named
        ''' codMotivoRetencaoList, one per entry. IsNullable True writes an empty entry as an
        ''' element marked xsi:nil instead of dropping it. For example, {3, Nothing, 7} yields three
        ''' elements with a nil one in the middle, so the positions survive the round trip. A
        ''' Nothing array writes no elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoRetencaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property codMotivoRetencaoList() As System.Nullable(Of Integer)()
            Get
                Return Me.codMotivoRetencaoListField
            End Get
            Set
                ' Only the array reference is stored. Changing items through another reference to
                ' the same array raises no PropertyChanged here.
                Me.codMotivoRetencaoListField = value
                Me.RaisePropertyChanged("codMotivoRetencaoList")
            End Set
        End Property
        
        ''' <summary>
        ''' Each crdMotivoRetencaoCriterioED entry is written as a full nested element with its own
        ''' eight children, including its crdMotivoRetencaoED slot. That slot must be Nothing or
        ''' point at another object, because an entry that refers back to this instance forms a
        ''' cycle the serializer refuses.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdMotivoRetencaoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property crdMotivoRetencaoCriterios() As crdMotivoRetencaoCriterioED()
            Get
                Return Me.crdMotivoRetencaoCriteriosField
            End Get
            Set
                Me.crdMotivoRetencaoCriteriosField = value
                Me.RaisePropertyChanged("crdMotivoRetencaoCriterios")
            End Set
        End Property
        
        ''' <summary>
        ''' This uses the same repeated, nil-capable layout as codMotivoRetencaoList, but for
        ''' crdProcessoED objects, and a Nothing entry is sent as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdProcessos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property crdProcessos() As crdProcessoED()
            Get
                Return Me.crdProcessosField
            End Get
            Set
                Me.crdProcessosField = value
                Me.RaisePropertyChanged("crdProcessos")
            End Set
        End Property
        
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
        ''' The Specified partner is what separates an explicit False from no value. exibeMsg =
        ''' False with exibeMsgSpecified = True writes false, while leaving the flag False writes
        ''' nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property exibeMsg() As Boolean
            Get
                Return Me.exibeMsgField
            End Get
            Set
                Me.exibeMsgField = value
                Me.RaisePropertyChanged("exibeMsg")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property exibeMsgSpecified() As Boolean
            Get
                Return Me.exibeMsgFieldSpecified
            End Get
            Set
                Me.exibeMsgFieldSpecified = value
                Me.RaisePropertyChanged("exibeMsgSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The element is only written when nroIntMotRetencaoCrdSpecified is True. Nested
        ''' crdMotivoRetencaoCriterioED entries carry their own copy of this number, and nothing
        ''' here keeps them in step.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntMotRetencaoCrd() As Integer
            Get
                Return Me.nroIntMotRetencaoCrdField
            End Get
            Set
                Me.nroIntMotRetencaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotRetencaoCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotRetencaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotRetencaoCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotRetencaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotRetencaoCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A count above 32767 cannot be stored in a Short, and qtdItemSpecified must be True for
        ''' the count to be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property qtdItem() As Short
            Get
                Return Me.qtdItemField
            End Get
            Set
                Me.qtdItemField = value
                Me.RaisePropertyChanged("qtdItem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property qtdItemSpecified() As Boolean
            Get
                Return Me.qtdItemFieldSpecified
            End Get
            Set
                Me.qtdItemFieldSpecified = value
                Me.RaisePropertyChanged("qtdItemSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds eighteen elements in Order 0 to 17: ten value-typed fields that each have a Specified
    ''' flag, five strings, the session, one nested itemCredenciadoED, and a repeated list of
    ''' tipoDestinoCriterioCredenciadoED. It uses the same attributes, serialization rules and
    ''' notification scheme as the two classes above, but none of its properties refers to either of
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' The three Short codes that follow each carry their own Specified flag. A request that
        ''' sets codTipoCredenciado but leaves codTipoCredenciadoSpecified False sends no type code.
        ''' </summary>
        Private codGddNaturezaInfrField As Short
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private codTipoCredenciadoField As Short
        
        Private codTipoCredenciadoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoTipoCredenciadoField As String
        
        ''' <summary>
        ''' indHomologacaoCaf and indIncNaoProgramada are plain strings, not Booleans. Whatever text
        ''' is assigned is sent unchanged and Nothing omits the element, so neither has a Specified
        ''' flag.
        ''' </summary>
        Private indHomologacaoCafField As String
        
        Private indIncNaoProgramadaField As String
        
        ''' <summary>
        ''' When reading, the serializer creates a new itemCredenciadoED for this slot only if the
        ''' element is present; otherwise the slot stays Nothing.
        ''' </summary>
        Private itemCredenciadoEDField As itemCredenciadoED
        
        ''' <summary>
        ''' The three Integer numbers that follow stay at 0 with their flags False until they are
        ''' set. After a response has been read, check the flag before treating a 0 as a received
        ''' value.
        ''' </summary>
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        Private nroIntItemCredenField As Integer
        
        Private nroIntItemCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' As with exibeMsg, the flag lets False be sent on purpose: temAvaliacao = False is
        ''' written only when temAvaliacaoSpecified is True.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tipoDestinoCriterioCredenciadoField() As tipoDestinoCriterioCredenciadoED
        
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        Private tpProfisKgid206Field As Short
        
        Private tpProfisKgid206FieldSpecified As Boolean
        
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
        Public Property codGddNaturezaInfr() As Short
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
        Public Property codTipoCredenciado() As Short
            Get
                Return Me.codTipoCredenciadoField
            End Get
            Set
                Me.codTipoCredenciadoField = value
                Me.RaisePropertyChanged("codTipoCredenciado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codTipoCredenciadoSpecified() As Boolean
            Get
                Return Me.codTipoCredenciadoFieldSpecified
            End Get
            Set
                Me.codTipoCredenciadoFieldSpecified = value
                Me.RaisePropertyChanged("codTipoCredenciadoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property descricaoTipoCredenciado() As String
            Get
                Return Me.descricaoTipoCredenciadoField
            End Get
            Set
                Me.descricaoTipoCredenciadoField = value
                Me.RaisePropertyChanged("descricaoTipoCredenciado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property indHomologacaoCaf() As String
            Get
                Return Me.indHomologacaoCafField
            End Get
            Set
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property indIncNaoProgramada() As String
            Get
                Return Me.indIncNaoProgramadaField
            End Get
            Set
                Me.indIncNaoProgramadaField = value
                Me.RaisePropertyChanged("indIncNaoProgramada")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property itemCredenciadoED() As itemCredenciadoED
            Get
                Return Me.itemCredenciadoEDField
            End Get
            Set
                Me.itemCredenciadoEDField = value
                Me.RaisePropertyChanged("itemCredenciadoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting nroIntCritFiscCreden = 15 and nroIntCritFiscCredenSpecified = True writes one
        ''' nroIntCritFiscCreden element with the text 15 at position 10. Leaving the flag False
        ''' writes nothing, whatever the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntItemCreden() As Integer
            Get
                Return Me.nroIntItemCredenField
            End Get
            Set
                Me.nroIntItemCredenField = value
                Me.RaisePropertyChanged("nroIntItemCreden")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntItemCredenSpecified() As Boolean
            Get
                Return Me.nroIntItemCredenFieldSpecified
            End Get
            Set
                Me.nroIntItemCredenFieldSpecified = value
                Me.RaisePropertyChanged("nroIntItemCredenSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property temAvaliacao() As Boolean
            Get
                Return Me.temAvaliacaoField
            End Get
            Set
                Me.temAvaliacaoField = value
                Me.RaisePropertyChanged("temAvaliacao")
            End Set
        End Property
        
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
        ''' The list is written as repeated sibling elements with this name. An array of two items
        ''' whose second item is Nothing gives two tipoDestinoCriterioCredenciado elements, the
        ''' second one marked nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCriterioCredenciado", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=14)>  _
        Public Property tipoDestinoCriterioCredenciado() As tipoDestinoCriterioCredenciadoED()
            Get
                Return Me.tipoDestinoCriterioCredenciadoField
            End Get
            Set
                Me.tipoDestinoCriterioCredenciadoField = value
                Me.RaisePropertyChanged("tipoDestinoCriterioCredenciado")
            End Set
        End Property
        
        ''' <summary>
        ''' This attribute names no element, so the property name itself becomes the element name.
        ''' Renaming tpCredenKgid213 would change the tag that is sent, unlike the arrays above,
        ''' whose element names are given explicitly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property tpCredenKgid213() As Short
            Get
                Return Me.tpCredenKgid213Field
            End Get
            Set
                Me.tpCredenKgid213Field = value
                Me.RaisePropertyChanged("tpCredenKgid213")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpCredenKgid213Specified() As Boolean
            Get
                Return Me.tpCredenKgid213FieldSpecified
            End Get
            Set
                Me.tpCredenKgid213FieldSpecified = value
                Me.RaisePropertyChanged("tpCredenKgid213Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' This works the same way as tpCredenKgid213: the value and tpProfisKgid206Specified must
        ''' both be set for the element to appear at position 16.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property tpProfisKgid206() As Short
            Get
                Return Me.tpProfisKgid206Field
            End Get
            Set
                Me.tpProfisKgid206Field = value
                Me.RaisePropertyChanged("tpProfisKgid206")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpProfisKgid206Specified() As Boolean
            Get
                Return Me.tpProfisKgid206FieldSpecified
            End Get
            Set
                Me.tpProfisKgid206FieldSpecified = value
                Me.RaisePropertyChanged("tpProfisKgid206Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte limits the value to -128 through 127, just as on
        ''' crdMotivoRetencaoCriterioED.tpSituacao. The element comes last, at Order 17.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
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
        ''' Each class declares its own event, so a listener must subscribe on every instance it
        ''' cares about, including nested ones; a change inside itemCredenciadoED raises nothing on
        ''' this object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Assigning a new array or nested object here raises one event for the property as a
        ''' whole; edits made inside that array or object afterwards do not raise anything on this
        ''' instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
