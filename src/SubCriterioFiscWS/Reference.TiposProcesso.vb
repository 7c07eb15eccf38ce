' Defines three data classes, individuoED, tipoProcessoCriterioED and tipoProcessoED, that
' XmlSerializer maps to and from XML elements in the service's namespace. Each class stores every
' property in a private backing field, and every setter writes that field and then raises
' PropertyChanged through the class's own RaisePropertyChanged helper. Each value-typed member is
' paired with an XmlIgnore'd Specified flag. XmlSerializer reads that flag to decide whether to
' write the element, and sets it when the element is read, so callers must set both the value and
' its flag. The Order values fix the element sequence. tipoProcessoED holds arrays of
' tipoProcessoCriterioED, and each tipoProcessoCriterioED refers back to a tipoProcessoED, so the
' data travels as a nested tree.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SubCriterioFiscWS
    
    ''' <summary>
    ''' Holds one individual's record for XML exchange. The XmlType attribute places the type in the
    ''' service's namespace, and Serializable allows runtime serialization. DebuggerStepThrough
    ''' makes the debugger step over these accessors, and DesignerCategory("code") makes the IDE
    ''' open the file as code rather than in a designer. Implementing INotifyPropertyChanged lets
    ''' bound controls and other listeners learn about every property assignment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Public Class individuoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is a reference field, so it is Nothing until assigned. While it is Nothing,
        ''' XmlSerializer writes no dadosSessao element, because the attribute on the property does
        ''' not set IsNullable.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private k251CategAtualField As String
        
        ''' <summary>
        ''' Defaults to 0. Because 0 is also a legal value, whether the element appears in the XML
        ''' depends on k251CodIndivFieldSpecified and not on this number.
        ''' </summary>
        Private k251CodIndivField As Integer
        
        ''' <summary>
        ''' Starts as False, so a newly created individuoED omits the k251CodIndiv element until a
        ''' caller sets the flag to True. Deserialization sets the flag to True only when the
        ''' element is present in the input.
        ''' </summary>
        Private k251CodIndivFieldSpecified As Boolean
        
        Private k251NomeField As String
        
        ''' <summary>
        ''' This is the only 64-bit numeric member in the file. Values outside the Integer range
        ''' need this Long, and an XML value beyond the Long range makes deserialization fail.
        ''' </summary>
        Private k251RegistroField As Long
        
        Private k251RegistroFieldSpecified As Boolean
        
        Private k251SamdValidField As Integer
        
        ''' <summary>
        ''' Tracks whether k251SamdValid is emitted or received, following the same rules as the
        ''' other Specified flags in this class.
        ''' </summary>
        Private k251SamdValidFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order:=0 makes this the first child element of individuoED. XmlSerializer requires an
        ''' Order on every serialized member once any member has one, so a new property added to
        ''' this class must get its own Order value. Unqualified form writes the child elements
        ''' without a namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads the
                ' property back sees the new value.
                Me.dadosSessaoField = value
                ' There is no equality check, so every assignment raises the event, even one that
                ' repeats the current value. XmlSerializer fills objects through these setters, so
                ' reading XML also raises one event for each element it assigns.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' String values are reference types and need no Specified flag: Nothing means the element
        ''' is omitted when writing and left unset when reading, while an empty string is written as
        ''' an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k251CategAtual() As String
            Get
                Return Me.k251CategAtualField
            End Get
            Set
                Me.k251CategAtualField = value
                Me.RaisePropertyChanged("k251CategAtual")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this property does not touch k251CodIndivSpecified. For example, assigning 42
        ''' and leaving the flag False sends no k251CodIndiv element at all, so callers that need
        ''' the value transmitted must also set the flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property k251CodIndiv() As Integer
            Get
                Return Me.k251CodIndivField
            End Get
            Set
                Me.k251CodIndivField = value
                Me.RaisePropertyChanged("k251CodIndiv")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it because its name
        ''' is the member name followed by Specified, so renaming either property breaks the pairing
        ''' and the value would then always be written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k251CodIndivSpecified() As Boolean
            Get
                Return Me.k251CodIndivFieldSpecified
            End Get
            Set
                Me.k251CodIndivFieldSpecified = value
                Me.RaisePropertyChanged("k251CodIndivSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k251Nome() As String
            Get
                Return Me.k251NomeField
            End Get
            Set
                Me.k251NomeField = value
                Me.RaisePropertyChanged("k251Nome")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=4 places k251Registro after k251Nome and before k251SamdValid. An incoming
        ''' document with these elements in a different sequence does not bind them as expected.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k251Registro() As Long
            Get
                Return Me.k251RegistroField
            End Get
            Set
                Me.k251RegistroField = value
                Me.RaisePropertyChanged("k251Registro")
            End Set
        End Property
        
        ''' <summary>
        ''' Both the flag and the value raise their own PropertyChanged notifications. A caller that
        ''' sets both properties therefore produces two events, one per property name.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k251RegistroSpecified() As Boolean
            Get
                Return Me.k251RegistroFieldSpecified
            End Get
            Set
                Me.k251RegistroFieldSpecified = value
                Me.RaisePropertyChanged("k251RegistroSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=5 is the last element position for individuoED. Any member added after it needs
        ''' Order:=6 or higher to keep the sequence consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k251SamdValid() As Integer
            Get
                Return Me.k251SamdValidField
            End Get
            Set
                Me.k251SamdValidField = value
                Me.RaisePropertyChanged("k251SamdValid")
            End Set
        End Property
        
        ''' <summary>
        ''' When this is False at serialization time, k251SamdValid is skipped even if it holds a
        ''' nonzero number such as 7.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k251SamdValidSpecified() As Boolean
            Get
                Return Me.k251SamdValidFieldSpecified
            End Get
            Set
                Me.k251SamdValidFieldSpecified = value
                Me.RaisePropertyChanged("k251SamdValidSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The event uses the compiler-supplied backing delegate. Listeners subscribe with
        ''' AddHandler and receive the instance as sender and the property name in the event
        ''' arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise notifications for their own properties. The name
        ''' is passed as a string literal from each setter, so it must match the property name
        ''' exactly. A listener filtering on "k251Nome" stops firing if the property is renamed and
        ''' the literal is not.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so instances created and filled
            ' by XmlSerializer without listeners work unchanged.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links one tipoProcessoED to a criterioFiscalizacaoVeiED and carries its own numeric keys and
    ''' a status byte. It follows the same attribute set, backing-field layout and notification
    ''' pattern as individuoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute()>  _
    Public Class tipoProcessoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Free text that is written first (Order:=0). A Nothing value leaves the ajuda element out
        ''' of the XML.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Reference to the shared sessionED type. tipoProcessoED and individuoED hold a field of
        ''' the same type, and each object keeps its own reference.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' The value field and the flag below travel together. A nonzero value is still not sent
        ''' unless nroIntCritFiscVeiFieldSpecified is True.
        ''' </summary>
        Private nroIntCritFiscVeiField As Integer
        
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        Private nroIntTpProcCritVeiField As Integer
        
        ''' <summary>
        ''' Starts False, like every Specified flag here, so a fresh instance emits neither numeric
        ''' key until the caller opts in.
        ''' </summary>
        Private nroIntTpProcCritVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds a nested tipoProcessoED whose own tipoProcessoCriterios array can contain
        ''' tipoProcessoCriterioED items. XmlSerializer writes trees, not graphs. If this field
        ''' points to a parent that lists this same criterion, serialization loops back on itself
        ''' and fails with a circular-reference error, so only one direction of the link should be
        ''' filled before sending.
        ''' </summary>
        Private tipoProcessoEDField As tipoProcessoED
        
        ''' <summary>
        ''' An Integer key paired with tipoProcessoKvin83dFieldSpecified. Reading an element whose
        ''' text is not a valid Int32 makes deserialization fail rather than store a partial value.
        ''' </summary>
        Private tipoProcessoKvin83dField As Integer
        
        Private tipoProcessoKvin83dFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte holds only -128 through 127. An incoming tpSituacao of 200, for example, cannot be
        ''' converted and makes deserialization fail.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' The last element (Order:=7). Like the other object references here, Nothing means no
        ''' element is written.
        ''' </summary>
        Private veiCriterioFiscalizacaoEDField As criterioFiscalizacaoVeiED
        
        ''' <summary>
        ''' Order:=0 places ajuda first for this type, ahead of dadosSessao at Order:=1.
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
        ''' Order:=2. This value only reaches the XML when nroIntCritFiscVeiSpecified is True, and
        ''' after reading it is meaningful only if that flag came back True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscVei() As Integer
            Get
                Return Me.nroIntCritFiscVeiField
            End Get
            Set
                Me.nroIntCritFiscVeiField = value
                Me.RaisePropertyChanged("nroIntCritFiscVei")
            End Set
        End Property
        
        ''' <summary>
        ''' Lets a caller tell an absent nroIntCritFiscVei apart from a received 0. Both leave the
        ''' value at 0, but only a received element sets this flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscVeiSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscVeiFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscVeiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=3, directly after nroIntCritFiscVei. Both integer keys use the same
        ''' value-plus-flag rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTpProcCritVei() As Integer
            Get
                Return Me.nroIntTpProcCritVeiField
            End Get
            Set
                Me.nroIntTpProcCritVeiField = value
                Me.RaisePropertyChanged("nroIntTpProcCritVei")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpProcCritVeiSpecified() As Boolean
            Get
                Return Me.nroIntTpProcCritVeiFieldSpecified
            End Get
            Set
                Me.nroIntTpProcCritVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpProcCritVeiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The property has the same name as its type. The XML element is also named
        ''' tipoProcessoED, and XmlSerializer serializes the nested object recursively here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property tipoProcessoED() As tipoProcessoED
            Get
                Return Me.tipoProcessoEDField
            End Get
            Set
                Me.tipoProcessoEDField = value
                Me.RaisePropertyChanged("tipoProcessoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=5. Assigning a value does not set tipoProcessoKvin83dSpecified, so both must be
        ''' set for the element to appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property tipoProcessoKvin83d() As Integer
            Get
                Return Me.tipoProcessoKvin83dField
            End Get
            Set
                Me.tipoProcessoKvin83dField = value
                Me.RaisePropertyChanged("tipoProcessoKvin83d")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoProcessoKvin83dSpecified() As Boolean
            Get
                Return Me.tipoProcessoKvin83dFieldSpecified
            End Get
            Set
                Me.tipoProcessoKvin83dFieldSpecified = value
                Me.RaisePropertyChanged("tipoProcessoKvin83dSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Signed byte written as a decimal number in the XML. The value and its Specified flag are
        ''' independent properties, so clearing the flag suppresses output without resetting the
        ''' stored number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
        ''' Final element of tipoProcessoCriterioED. Its contents are serialized by the rules of
        ''' criterioFiscalizacaoVeiED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property veiCriterioFiscalizacaoED() As criterioFiscalizacaoVeiED
            Get
                Return Me.veiCriterioFiscalizacaoEDField
            End Get
            Set
                Me.veiCriterioFiscalizacaoEDField = value
                Me.RaisePropertyChanged("veiCriterioFiscalizacaoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate event declaration for this class. Handlers on one instance do not receive
        ''' notifications from nested objects such as the tipoProcessoED held above.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes; each setter passes its own property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one tipoProcessoED record: text, many small numeric indicators, each with a
    ''' Specified flag, and four arrays of child records. It uses Order values 0 through 25, so the
    ''' XML element sequence runs from ajuda through tipoProcessoCriteriosFpt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute()>  _
    Public Class tipoProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' An array field that is Nothing until assigned. While it is Nothing, no autorizacoes
        ''' elements are written, and XmlSerializer builds the array from repeated elements when
        ''' reading.
        ''' </summary>
        Private autorizacoesField() As autorizacaoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' This group of SByte fields (k83ChvChassi, k83ChvPlaca, k83EstarCad and the rest) each
        ''' accept -128 through 127 and each has a Specified companion. Unset ones are omitted from
        ''' the XML.
        ''' </summary>
        Private k83ChvChassiField As SByte
        
        Private k83ChvChassiFieldSpecified As Boolean
        
        Private k83ChvPlacaField As SByte
        
        Private k83ChvPlacaFieldSpecified As Boolean
        
        Private k83DescricaoField As String
        
        Private k83EstarCadField As SByte
        
        Private k83EstarCadFieldSpecified As Boolean
        
        ''' <summary>
        ''' An Integer, unlike the SByte indicators around it. It has its own Specified flag, so a
        ''' value of 0 is sent only when that flag is True.
        ''' </summary>
        Private k83HmsAtuField As Integer
        
        Private k83HmsAtuFieldSpecified As Boolean
        
        Private k83InativoField As SByte
        
        Private k83InativoFieldSpecified As Boolean
        
        Private k83NaoEstarCadField As SByte
        
        Private k83NaoEstarCadFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short fields hold -32768 through 32767. An incoming value such as 40000 cannot be stored
        ''' and makes deserialization fail.
        ''' </summary>
        Private k83OrdConfNokField As Short
        
        Private k83OrdConfNokFieldSpecified As Boolean
        
        Private k83OrdSrvConcField As Short
        
        Private k83OrdSrvConcFieldSpecified As Boolean
        
        ''' <summary>
        ''' k83QtdItem and k83QtdItemFpt are stored as separate Short values. Nothing in this class
        ''' ties them to the lengths of the tipoProcessoCriterios or tipoProcessoCriteriosFpt
        ''' arrays, so callers keep any such relation themselves.
        ''' </summary>
        Private k83QtdItemField As Short
        
        Private k83QtdItemFieldSpecified As Boolean
        
        Private k83QtdItemFptField As Short
        
        Private k83QtdItemFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer field with a Specified companion. It is written at Order:=14, after
        ''' k83QtdItemFpt.
        ''' </summary>
        Private k83SamdAtuField As Integer
        
        Private k83SamdAtuFieldSpecified As Boolean
        
        Private k83SamdInativoField As Integer
        
        Private k83SamdInativoFieldSpecified As Boolean
        
        Private k83SemDebIpvaField As SByte
        
        Private k83SemDebIpvaFieldSpecified As Boolean
        
        Private k83SemDebSegField As SByte
        
        Private k83SemDebSegFieldSpecified As Boolean
        
        Private k83SemMultasField As SByte
        
        Private k83SemMultasFieldSpecified As Boolean
        
        Private k83SubTipoProaField As SByte
        
        Private k83SubTipoProaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer field written at Order:=20. As with every value field here, the default 0 is
        ''' indistinguishable from an explicit 0 unless k83TipoProcessoFieldSpecified is checked.
        ''' </summary>
        Private k83TipoProcessoField As Integer
        
        Private k83TipoProcessoFieldSpecified As Boolean
        
        Private k83UsoDetranField As SByte
        
        Private k83UsoDetranFieldSpecified As Boolean
        
        ''' <summary>
        ''' The only Short among the trailing fields. It is serialized at Order:=22, just before the
        ''' processos array.
        ''' </summary>
        Private k83UsoTpCredenField As Short
        
        Private k83UsoTpCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Child records of type processoED. They are serialized in place as repeated processos
        ''' elements, with no wrapper element around them.
        ''' </summary>
        Private processosField() As processoED
        
        ''' <summary>
        ''' Child criteria records. Each item can hold its own tipoProcessoED, so the nesting can
        ''' repeat. A cycle back to this object makes serialization fail.
        ''' </summary>
        Private tipoProcessoCriteriosField() As tipoProcessoCriterioED
        
        ''' <summary>
        ''' A second criteria array of a different element type, serialized as repeated
        ''' tipoProcessoCriteriosFpt elements after tipoProcessoCriterios.
        ''' </summary>
        Private tipoProcessoCriteriosFptField() As tipoProcessoCriterioFptED
        
        ''' <summary>
        ''' Order:=0. This text comes first in tipoProcessoED, just as ajuda does in
        ''' tipoProcessoCriterioED.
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
        ''' The element name is given explicitly and no XmlArray attribute is present, so each array
        ''' item becomes its own sibling element named autorizacoes. IsNullable:=true means a
        ''' Nothing item is still written, marked as nil. For example, {a, Nothing, b} produces
        ''' three autorizacoes elements, the middle one empty and carrying xsi:nil="true".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("autorizacoes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property autorizacoes() As autorizacaoED()
            Get
                Return Me.autorizacoesField
            End Get
            Set
                Me.autorizacoesField = value
                Me.RaisePropertyChanged("autorizacoes")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=2 places the session object after the autorizacoes elements. Receivers that
        ''' expect dadosSessao earlier in the sequence do not find it there.
        ''' </summary>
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
        
        ''' <summary>
        ''' First of the paired SByte members. The getter and setter only pass the value through;
        ''' checking it against the service's accepted values is left to callers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k83ChvChassi() As SByte
            Get
                Return Me.k83ChvChassiField
            End Get
            Set
                Me.k83ChvChassiField = value
                Me.RaisePropertyChanged("k83ChvChassi")
            End Set
        End Property
        
        ''' <summary>
        ''' Controls whether k83ChvChassi is emitted. It is set to True on read only if the element
        ''' was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83ChvChassiSpecified() As Boolean
            Get
                Return Me.k83ChvChassiFieldSpecified
            End Get
            Set
                Me.k83ChvChassiFieldSpecified = value
                Me.RaisePropertyChanged("k83ChvChassiSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k83ChvPlaca() As SByte
            Get
                Return Me.k83ChvPlacaField
            End Get
            Set
                Me.k83ChvPlacaField = value
                Me.RaisePropertyChanged("k83ChvPlaca")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83ChvPlacaSpecified() As Boolean
            Get
                Return Me.k83ChvPlacaFieldSpecified
            End Get
            Set
                Me.k83ChvPlacaFieldSpecified = value
                Me.RaisePropertyChanged("k83ChvPlacaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The only string among the k83 members, so it has no Specified flag. Nothing means the
        ''' element is omitted, and setting it raises PropertyChanged like the numeric setters do.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k83Descricao() As String
            Get
                Return Me.k83DescricaoField
            End Get
            Set
                Me.k83DescricaoField = value
                Me.RaisePropertyChanged("k83Descricao")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=6. k83EstarCad and k83NaoEstarCad (Order:=9) are two independent SByte members;
        ''' this class does not force them to differ.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k83EstarCad() As SByte
            Get
                Return Me.k83EstarCadField
            End Get
            Set
                Me.k83EstarCadField = value
                Me.RaisePropertyChanged("k83EstarCad")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83EstarCadSpecified() As Boolean
            Get
                Return Me.k83EstarCadFieldSpecified
            End Get
            Set
                Me.k83EstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83EstarCadSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=7. Written as an XML integer when its Specified flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k83HmsAtu() As Integer
            Get
                Return Me.k83HmsAtuField
            End Get
            Set
                Me.k83HmsAtuField = value
                Me.RaisePropertyChanged("k83HmsAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83HmsAtuSpecified() As Boolean
            Get
                Return Me.k83HmsAtuFieldSpecified
            End Get
            Set
                Me.k83HmsAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83HmsAtuSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k83Inativo() As SByte
            Get
                Return Me.k83InativoField
            End Get
            Set
                Me.k83InativoField = value
                Me.RaisePropertyChanged("k83Inativo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83InativoSpecified() As Boolean
            Get
                Return Me.k83InativoFieldSpecified
            End Get
            Set
                Me.k83InativoFieldSpecified = value
                Me.RaisePropertyChanged("k83InativoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k83NaoEstarCad() As SByte
            Get
                Return Me.k83NaoEstarCadField
            End Get
            Set
                Me.k83NaoEstarCadField = value
                Me.RaisePropertyChanged("k83NaoEstarCad")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83NaoEstarCadSpecified() As Boolean
            Get
                Return Me.k83NaoEstarCadFieldSpecified
            End Get
            Set
                Me.k83NaoEstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83NaoEstarCadSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=10. A Short value such as 3 goes out as the text 3 inside a k83OrdConfNok
        ''' element, but only when k83OrdConfNokSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k83OrdConfNok() As Short
            Get
                Return Me.k83OrdConfNokField
            End Get
            Set
                Me.k83OrdConfNokField = value
                Me.RaisePropertyChanged("k83OrdConfNok")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83OrdConfNokSpecified() As Boolean
            Get
                Return Me.k83OrdConfNokFieldSpecified
            End Get
            Set
                Me.k83OrdConfNokFieldSpecified = value
                Me.RaisePropertyChanged("k83OrdConfNokSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k83OrdSrvConc() As Short
            Get
                Return Me.k83OrdSrvConcField
            End Get
            Set
                Me.k83OrdSrvConcField = value
                Me.RaisePropertyChanged("k83OrdSrvConc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83OrdSrvConcSpecified() As Boolean
            Get
                Return Me.k83OrdSrvConcFieldSpecified
            End Get
            Set
                Me.k83OrdSrvConcFieldSpecified = value
                Me.RaisePropertyChanged("k83OrdSrvConcSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=12. Assigning 5 here while leaving k83QtdItemSpecified False means the receiver
        ''' gets no k83QtdItem element and sees it as absent, not as 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k83QtdItem() As Short
            Get
                Return Me.k83QtdItemField
            End Get
            Set
                Me.k83QtdItemField = value
                Me.RaisePropertyChanged("k83QtdItem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83QtdItemSpecified() As Boolean
            Get
                Return Me.k83QtdItemFieldSpecified
            End Get
            Set
                Me.k83QtdItemFieldSpecified = value
                Me.RaisePropertyChanged("k83QtdItemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k83QtdItemFpt() As Short
            Get
                Return Me.k83QtdItemFptField
            End Get
            Set
                Me.k83QtdItemFptField = value
                Me.RaisePropertyChanged("k83QtdItemFpt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83QtdItemFptSpecified() As Boolean
            Get
                Return Me.k83QtdItemFptFieldSpecified
            End Get
            Set
                Me.k83QtdItemFptFieldSpecified = value
                Me.RaisePropertyChanged("k83QtdItemFptSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=14. This is the first of two Integer members with the Samd prefix, each gated by
        ''' its own flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k83SamdAtu() As Integer
            Get
                Return Me.k83SamdAtuField
            End Get
            Set
                Me.k83SamdAtuField = value
                Me.RaisePropertyChanged("k83SamdAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SamdAtuSpecified() As Boolean
            Get
                Return Me.k83SamdAtuFieldSpecified
            End Get
            Set
                Me.k83SamdAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83SamdAtuSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k83SamdInativo() As Integer
            Get
                Return Me.k83SamdInativoField
            End Get
            Set
                Me.k83SamdInativoField = value
                Me.RaisePropertyChanged("k83SamdInativo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SamdInativoSpecified() As Boolean
            Get
                Return Me.k83SamdInativoFieldSpecified
            End Get
            Set
                Me.k83SamdInativoFieldSpecified = value
                Me.RaisePropertyChanged("k83SamdInativoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property k83SemDebIpva() As SByte
            Get
                Return Me.k83SemDebIpvaField
            End Get
            Set
                Me.k83SemDebIpvaField = value
                Me.RaisePropertyChanged("k83SemDebIpva")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SemDebIpvaSpecified() As Boolean
            Get
                Return Me.k83SemDebIpvaFieldSpecified
            End Get
            Set
                Me.k83SemDebIpvaFieldSpecified = value
                Me.RaisePropertyChanged("k83SemDebIpvaSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property k83SemDebSeg() As SByte
            Get
                Return Me.k83SemDebSegField
            End Get
            Set
                Me.k83SemDebSegField = value
                Me.RaisePropertyChanged("k83SemDebSeg")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SemDebSegSpecified() As Boolean
            Get
                Return Me.k83SemDebSegFieldSpecified
            End Get
            Set
                Me.k83SemDebSegFieldSpecified = value
                Me.RaisePropertyChanged("k83SemDebSegSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property k83SemMultas() As SByte
            Get
                Return Me.k83SemMultasField
            End Get
            Set
                Me.k83SemMultasField = value
                Me.RaisePropertyChanged("k83SemMultas")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SemMultasSpecified() As Boolean
            Get
                Return Me.k83SemMultasFieldSpecified
            End Get
            Set
                Me.k83SemMultasFieldSpecified = value
                Me.RaisePropertyChanged("k83SemMultasSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property k83SubTipoProa() As SByte
            Get
                Return Me.k83SubTipoProaField
            End Get
            Set
                Me.k83SubTipoProaField = value
                Me.RaisePropertyChanged("k83SubTipoProa")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SubTipoProaSpecified() As Boolean
            Get
                Return Me.k83SubTipoProaFieldSpecified
            End Get
            Set
                Me.k83SubTipoProaFieldSpecified = value
                Me.RaisePropertyChanged("k83SubTipoProaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=20. Integer value that, like the other numeric members, must be paired with
        ''' k83TipoProcessoSpecified to be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property k83TipoProcesso() As Integer
            Get
                Return Me.k83TipoProcessoField
            End Get
            Set
                Me.k83TipoProcessoField = value
                Me.RaisePropertyChanged("k83TipoProcesso")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83TipoProcessoSpecified() As Boolean
            Get
                Return Me.k83TipoProcessoFieldSpecified
            End Get
            Set
                Me.k83TipoProcessoFieldSpecified = value
                Me.RaisePropertyChanged("k83TipoProcessoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=21. SByte member written after k83TipoProcesso and before k83UsoTpCreden.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property k83UsoDetran() As SByte
            Get
                Return Me.k83UsoDetranField
            End Get
            Set
                Me.k83UsoDetranField = value
                Me.RaisePropertyChanged("k83UsoDetran")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83UsoDetranSpecified() As Boolean
            Get
                Return Me.k83UsoDetranFieldSpecified
            End Get
            Set
                Me.k83UsoDetranFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoDetranSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=22. It is the last scalar element before the three child arrays.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
        Public Property k83UsoTpCreden() As Short
            Get
                Return Me.k83UsoTpCredenField
            End Get
            Set
                Me.k83UsoTpCredenField = value
                Me.RaisePropertyChanged("k83UsoTpCreden")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83UsoTpCredenSpecified() As Boolean
            Get
                Return Me.k83UsoTpCredenFieldSpecified
            End Get
            Set
                Me.k83UsoTpCredenFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoTpCredenSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Like autorizacoes, this is a flattened repeated element with nil markers for Nothing
        ''' items. A Nothing array writes nothing at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("processos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=23)>  _
        Public Property processos() As processoED()
            Get
                Return Me.processosField
            End Get
            Set
                Me.processosField = value
                Me.RaisePropertyChanged("processos")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=24. Every item is a full tipoProcessoCriterioED, including its optional nested
        ''' tipoProcessoED, so a large tree can sit under a single tipoProcessoED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=24)>  _
        Public Property tipoProcessoCriterios() As tipoProcessoCriterioED()
            Get
                Return Me.tipoProcessoCriteriosField
            End Get
            Set
                Me.tipoProcessoCriteriosField = value
                Me.RaisePropertyChanged("tipoProcessoCriterios")
            End Set
        End Property
        
        ''' <summary>
        ''' Order:=25 makes this the final content of tipoProcessoED. Reordering these array
        ''' attributes changes the element sequence the receiver must accept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriteriosFpt", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=25)>  _
        Public Property tipoProcessoCriteriosFpt() As tipoProcessoCriterioFptED()
            Get
                Return Me.tipoProcessoCriteriosFptField
            End Get
            Set
                Me.tipoProcessoCriteriosFptField = value
                Me.RaisePropertyChanged("tipoProcessoCriteriosFpt")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifications from this event cover only assignments to this object's own properties.
        ''' Changing an element inside one of the arrays raises nothing here unless the whole array
        ''' is reassigned.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its property name as a string, so a typo here would fire an event
        ''' that no listener for the real property would match.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
