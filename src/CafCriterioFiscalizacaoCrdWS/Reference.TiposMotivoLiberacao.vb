' Defines three data classes that XmlSerializer maps to and from XML elements in one schema
' namespace. listaMotivoLiberacaoAssociado wraps a single crdMotivoLiberacaoCriterioED as its arg0
' element. crdMotivoLiberacaoCriterioED holds one crdMotivoLiberacaoED, and crdMotivoLiberacaoED
' holds an array of crdMotivoLiberacaoCriterioED, so the two types nest inside each other. Every
' property setter stores its value and then raises PropertyChanged with the property's own name.
' Optional value-type elements are paired with an XML-ignored ...Specified flag, and the
' serializer writes the element only when that flag is True.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CafCriterioFiscalizacaoCrdWS
    
    ''' <summary>
    ''' Wrapper whose only XML content is the arg0 element; a Nothing arg0 produces no child element
    ''' at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/")>  _
    Public Class listaMotivoLiberacaoAssociado
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until assigned.
        ''' </summary>
        Private arg0Field As crdMotivoLiberacaoCriterioED
        
        ''' <summary>
        ''' Order values fix the element sequence in the XML. XmlSerializer requires that once any
        ''' member of a type uses Order, every serialized member of that type uses it too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As crdMotivoLiberacaoCriterioED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' Raised after the store and on every assignment, even when the new value equals
                ' the old one, so handlers cannot rely on the event meaning a real change.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by all properties of the instance; handlers tell properties apart only by
        ''' PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work on instances that
        ''' nobody observes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serialized with eight child elements in Order 0 to 7. Its crdMotivoLiberacao property can
    ''' hold a crdMotivoLiberacaoED whose crdMotivoLiberacaoCriterios array holds instances of this
    ''' type again. XmlSerializer cannot write a graph that loops back to an object already being
    ''' written, so callers must keep that nesting a tree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        Private crdCriterioFiscalizacaoEDField As criterioFiscalizacaoCrdED
        
        Private crdMotivoLiberacaoField As crdMotivoLiberacaoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Defaults to 0 with its Specified flag False, so a new instance writes none of its
        ''' numeric elements.
        ''' </summary>
        Private nroIntCritFiscCrdField As Integer
        
        ''' <summary>
        ''' Not a schema element. The serializer consults it when writing and sets it True when it
        ''' reads the matching element.
        ''' </summary>
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        Private nroIntMotLibCritCrdField As Integer
        
        Private nroIntMotLibCritCrdFieldSpecified As Boolean
        
        Private nroIntMotLiberacaoCrdField As Integer
        
        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte maps to xs:byte, so only -128 to 127 can be carried.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed elements have no Specified flag: Nothing omits the element and any other
        ''' value writes it.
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
        Public Property crdCriterioFiscalizacaoED() As criterioFiscalizacaoCrdED
            Get
                Return Me.crdCriterioFiscalizacaoEDField
            End Get
            Set
                Me.crdCriterioFiscalizacaoEDField = value
                Me.RaisePropertyChanged("crdCriterioFiscalizacaoED")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property crdMotivoLiberacao() As crdMotivoLiberacaoED
            Get
                Return Me.crdMotivoLiberacaoField
            End Get
            Set
                Me.crdMotivoLiberacaoField = value
                Me.RaisePropertyChanged("crdMotivoLiberacao")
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
        ''' Assigning this property does not set nroIntCritFiscCrdSpecified. For example, setting it
        ''' to 5 while the flag stays False sends no element, and the receiver sees the value as
        ''' absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntCritFiscCrd() As Integer
            Get
                Return Me.nroIntCritFiscCrdField
            End Get
            Set
                Me.nroIntCritFiscCrdField = value
                Me.RaisePropertyChanged("nroIntCritFiscCrd")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML; it acts only as the switch for the element in
        ''' Order 4.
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
        ''' Same value-plus-flag pairing as Order 4; both the value and nroIntMotLibCritCrdSpecified
        ''' must be set for the element to appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntMotLibCritCrd() As Integer
            Get
                Return Me.nroIntMotLibCritCrdField
            End Get
            Set
                Me.nroIntMotLibCritCrdField = value
                Me.RaisePropertyChanged("nroIntMotLibCritCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotLibCritCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLibCritCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotLibCritCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLibCritCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' When a document is read without this element, the value stays 0 and the flag stays
        ''' False, so 0 from the property alone cannot tell absent from an explicit zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntMotLiberacaoCrd() As Integer
            Get
                Return Me.nroIntMotLiberacaoCrdField
            End Get
            Set
                Me.nroIntMotLiberacaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotLiberacaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLiberacaoCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotLiberacaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when tpSituacaoSpecified is True; the value is kept in SByte range by its
        ''' type.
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
        ''' Every Specified setter raises its own PropertyChanged, separate from the event raised by
        ''' its value property.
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
        ''' Each of the three classes declares its own event and raiser; none shares a base class
        ''' for it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so subclasses can raise the event for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries ten child elements in Order 0 to 9. Three of them are arrays written as repeated
    ''' sibling elements with no wrapper element, and four value-type elements have Specified flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' Short maps to xs:short, a range of -32768 to 32767.
        ''' </summary>
        Private codGddMotLiberacaoField As Short
        
        Private codGddMotLiberacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' An array of nullable integers, so individual entries may be Nothing as well as the whole
        ''' array.
        ''' </summary>
        Private codMotivoLiberacaoListField() As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Each entry may point back to this instance through its crdMotivoLiberacao property,
        ''' which is the nesting that must not loop during serialization.
        ''' </summary>
        Private crdMotivoLiberacaoCriteriosField() As crdMotivoLiberacaoCriterioED
        
        Private crdProcessosField() As crdProcessoED
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' A Boolean default of False is sent only when exibeMsgSpecified is True. Without the flag
        ''' the receiver gets no element and cannot see that the value is False.
        ''' </summary>
        Private exibeMsgField As Boolean
        
        Private exibeMsgFieldSpecified As Boolean
        
        Private nroIntMotLiberacaoCrdField As Integer
        
        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean
        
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
        Public Property codGddMotLiberacao() As Short
            Get
                Return Me.codGddMotLiberacaoField
            End Get
            Set
                Me.codGddMotLiberacaoField = value
                Me.RaisePropertyChanged("codGddMotLiberacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddMotLiberacaoSpecified() As Boolean
            Get
                Return Me.codGddMotLiberacaoFieldSpecified
            End Get
            Set
                Me.codGddMotLiberacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddMotLiberacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' With no XmlArray attribute, each entry becomes its own codMotivoLiberacaoList element.
        ''' IsNullable makes a Nothing entry appear as an element marked xsi:nil="true" rather than
        ''' being dropped, so entry positions survive. A Nothing array writes no elements, and
        ''' reading back an empty list yields Nothing rather than an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoLiberacaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=2)>  _
        Public Property codMotivoLiberacaoList() As System.Nullable(Of Integer)()
            Get
                Return Me.codMotivoLiberacaoListField
            End Get
            Set
                Me.codMotivoLiberacaoListField = value
                Me.RaisePropertyChanged("codMotivoLiberacaoList")
            End Set
        End Property
        
        ''' <summary>
        ''' Same flat, nillable layout as codMotivoLiberacaoList. For example, an array of three
        ''' criteria whose middle one is Nothing writes three crdMotivoLiberacaoCriterios elements,
        ''' the second of them nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdMotivoLiberacaoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=3)>  _
        Public Property crdMotivoLiberacaoCriterios() As crdMotivoLiberacaoCriterioED()
            Get
                Return Me.crdMotivoLiberacaoCriteriosField
            End Get
            Set
                Me.crdMotivoLiberacaoCriteriosField = value
                Me.RaisePropertyChanged("crdMotivoLiberacaoCriterios")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated crdProcessos elements in Order 4. Because the property replaces the whole
        ''' array, changing an element inside an existing array raises no PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdProcessos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=4)>  _
        Public Property crdProcessos() As crdProcessoED()
            Get
                Return Me.crdProcessosField
            End Get
            Set
                Me.crdProcessosField = value
                Me.RaisePropertyChanged("crdProcessos")
            End Set
        End Property
        
        ''' <summary>
        ''' Appears in this class at Order 5 and in crdMotivoLiberacaoCriterioED at Order 3; the two
        ''' classes place it at different positions in their sequences.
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
        ''' Holds the value only; whether it is written depends on exibeMsgSpecified.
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
        ''' Independent of the field with the same name in crdMotivoLiberacaoCriterioED; nothing in
        ''' these classes copies one into the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntMotLiberacaoCrd() As Integer
            Get
                Return Me.nroIntMotLiberacaoCrdField
            End Get
            Set
                Me.nroIntMotLiberacaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotLiberacaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLiberacaoCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotLiberacaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Short-typed count element in Order 9, the last element written for this type.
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
        
        ''' <summary>
        ''' Must be True for qtdItem to be written.
        ''' </summary>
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
        
        ''' <summary>
        ''' Same event contract as the other two classes, raised by every setter of this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter of this class with a literal name that matches the property, so a
        ''' renamed property must have its string updated too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
