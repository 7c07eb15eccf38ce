' Defines four data classes that are exchanged as XML through XmlSerializer, each mapped to an
' element in the XML namespace named by its XmlType attribute. crdMotivoRetencaoED holds arrays of
' crdMotivoRetencaoCriterioED and crdProcessoED. Each crdMotivoRetencaoCriterioED points to one
' criterioFiscalizacaoCrdED and back to a crdMotivoRetencaoED, and each criterioFiscalizacaoCrdED
' holds an array of crdTipoDestinoCriterioED. All four classes carry a sessionED in dadosSessao.
' Every setter stores into a private field and then raises PropertyChanged with the property's own
' name. Each value-type element is written only when its paired Specified flag is True, so callers
' must set both the value and the flag before serializing.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


Namespace ComplementacaoFiscalizacaoWS
    
    ''' <summary>
    ''' The class serializes to a type in the namespace given here, while Unqualified Form on every
    ''' element means its child elements are written without a namespace. DebuggerStepThrough makes
    ''' the debugger step over these accessors, so a breakpoint must be placed inside one to stop
    ''' there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class crdMotivoRetencaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type fields start as Nothing. These elements are not marked IsNullable, so a
        ''' Nothing string or object is left out of the XML entirely instead of being written as a
        ''' nil element.
        ''' </summary>
        Private ajudaField As String
        
        Private codGddMotRetencaoField As Short
        
        ''' <summary>
        ''' This starts False, so codGddMotRetencao is not written until the flag is set. When
        ''' XmlSerializer reads a codGddMotRetencao element, it sets the flag to True itself.
        ''' </summary>
        Private codGddMotRetencaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Any entry may be Nothing. Because the property is marked IsNullable, a Nothing entry is
        ''' written as an element marked xsi:nil rather than dropped, which keeps the positions of
        ''' the other entries intact.
        ''' </summary>
        Private codMotivoRetencaoListField() As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Each criterion in this array can refer to a crdMotivoRetencaoED of its own. If it refers
        ''' back to this same object, the graph becomes circular, and XmlSerializer throws
        ''' InvalidOperationException when it detects a circular reference.
        ''' </summary>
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
        
        ''' <summary>
        ''' The Order values 0 to 9 fix the sequence in which elements are written and expected.
        ''' Once Order appears on one serialized member, XmlSerializer requires it on all of them,
        ''' so a new property needs its own Order number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                ' There is no equality check, so assigning the same string again still raises
                ' PropertyChanged.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' Short ranges from -32768 to 32767. Under Option Strict, an Integer must be converted
        ''' with CShort before assignment, and CShort(40000) throws OverflowException.
        ''' </summary>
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
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. XmlSerializer pairs it with codGddMotRetencao
        ''' by name, the member name followed by Specified, so renaming either property silently
        ''' breaks the pairing.
        ''' </summary>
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
        ''' XmlElement on an array writes no wrapper element. The array {1, Nothing, 3} becomes
        ''' three sibling codMotivoRetencaoList elements, and the middle one carries xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoRetencaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property codMotivoRetencaoList() As System.Nullable(Of Integer)()
            Get
                Return Me.codMotivoRetencaoListField
            End Get
            Set
                Me.codMotivoRetencaoListField = value
                Me.RaisePropertyChanged("codMotivoRetencaoList")
            End Set
        End Property
        
        ''' <summary>
        ''' Items are written as repeated crdMotivoRetencaoCriterios elements, each serialized with
        ''' all of its own members, including any nested criterion and session objects.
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
        ''' A Nothing array and an empty array both produce no crdProcessos elements, so the
        ''' receiving side cannot tell them apart.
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
        
        ''' <summary>
        ''' Nothing omits the element. If one sessionED instance is assigned to several objects,
        ''' XmlSerializer writes a full copy at each place, and reading the XML back yields separate
        ''' instances rather than a shared one.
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
        ''' False is also the field's default value. Without exibeMsgSpecified, an unset flag and
        ''' False look the same. Setting exibeMsgSpecified to True sends the element even when its
        ''' value is False.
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
        
        ''' <summary>
        ''' This flag raises its own PropertyChanged, separate from the one raised by exibeMsg, so a
        ''' binding on the value is not notified when only the flag changes.
        ''' </summary>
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
        ''' The same number also appears on crdMotivoRetencaoCriterioED. Nothing in these classes
        ''' keeps the two equal, so a caller linking a criterion to this object must copy the number
        ''' across.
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
        
        ''' <summary>
        ''' Example: setting nroIntMotRetencaoCrd to 12 while this flag stays False sends no
        ''' nroIntMotRetencaoCrd element at all, so the 12 is lost on the wire.
        ''' </summary>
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
        ''' Short ranges from -32768 to 32767. A count above that must be rejected before the CShort
        ''' conversion that Option Strict requires, or the conversion throws OverflowException.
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
        
        ''' <summary>
        ''' In VB, RaiseEvent does nothing when no handler is attached. Objects built by
        ''' XmlSerializer therefore set their properties during reading without error, because no
        ''' listener exists yet.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly. Listeners such as data bindings
        ''' compare the name they receive against the property they watch.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links one criterioFiscalizacaoCrdED with one crdMotivoRetencaoED. It also carries both of
    ''' their numbers as plain integers, so a link can be sent by number alone with both objects
    ''' left as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class crdMotivoRetencaoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        Private crdCriterioFiscalizacaoEDField As criterioFiscalizacaoCrdED
        
        ''' <summary>
        ''' When this points to the parent crdMotivoRetencaoED whose crdMotivoRetencaoCriterios
        ''' array holds this object, serialization meets a cycle and XmlSerializer throws
        ''' InvalidOperationException.
        ''' </summary>
        Private crdMotivoRetencaoEDField As crdMotivoRetencaoED
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscCrdField As Integer
        
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        Private nroIntMotRetCritCrdField As Integer
        
        Private nroIntMotRetCritCrdFieldSpecified As Boolean
        
        Private nroIntMotRetencaoCrdField As Integer
        
        Private nroIntMotRetencaoCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte ranges from -128 to 127. For example, CSByte(200) throws OverflowException, so a
        ''' status code must fit that range before assignment.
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
        
        ''' <summary>
        ''' Nothing omits the element. When an object is set here, its own nroIntCritFiscCrd is not
        ''' copied into this class's nroIntCritFiscCrd field.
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
        ''' The property shares its name with its type. The XML element name comes from the
        ''' property, so the element is also called crdMotivoRetencaoED.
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
        ''' This number is written only when nroIntCritFiscCrdSpecified is True. Setting it does not
        ''' change crdCriterioFiscalizacaoED, and setting that object does not change this number.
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
        ''' This is the link's own number, separate from the two numbers it connects. It is written
        ''' at Order 5, between nroIntCritFiscCrd and nroIntMotRetencaoCrd.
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
        
        ''' <summary>
        ''' Serialization consults this flag independently of nroIntMotRetencaoCrdSpecified on the
        ''' parent crdMotivoRetencaoED, so each object must have its own flag set.
        ''' </summary>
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
        ''' This SByte is written only when tpSituacaoSpecified is True. A value of 0 without the
        ''' flag sends nothing.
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
        ''' No handler is attached by these classes themselves, so events fire only to listeners
        ''' that callers subscribe.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes a criterion with its codes, text indicators and an array of
    ''' crdTipoDestinoCriterioED items. Each of those items repeats this criterion's
    ''' nroIntCritFiscCrd as a plain number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoCrdED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' The field is SByte, range -128 to 127, and is sent only when
        ''' codGddNaturezaInfrFieldSpecified is True.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Items in this array can each carry their own dadosSessao and nroIntCritFiscCrd. Neither
        ''' is filled in from this criterion automatically.
        ''' </summary>
        Private crdTipoDestinoCriterioEDField() As crdTipoDestinoCriterioED
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' These indicators are plain strings with no check on their content. Nothing omits the
        ''' element, while any other string, however short, is written as is.
        ''' </summary>
        Private indHomologacaoCafField As String
        
        Private indRelatorioProcessoFisicoField As String
        
        Private nroIntCritFiscCrdField As Integer
        
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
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
        
        ''' <summary>
        ''' The element name is set explicitly to crdTipoDestinoCriterioED, the same as the item
        ''' type. Each item becomes one sibling element with no wrapper around the group.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property crdTipoDestinoCriterioED() As crdTipoDestinoCriterioED()
            Get
                Return Me.crdTipoDestinoCriterioEDField
            End Get
            Set
                Me.crdTipoDestinoCriterioEDField = value
                Me.RaisePropertyChanged("crdTipoDestinoCriterioED")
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
        ''' This is the number that crdMotivoRetencaoCriterioED and crdTipoDestinoCriterioED repeat
        ''' when they refer to this criterion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntCritFiscCrd() As Integer
            Get
                Return Me.nroIntCritFiscCrdField
            End Get
            Set
                Me.nroIntCritFiscCrdField = value
                Me.RaisePropertyChanged("nroIntCritFiscCrd")
            End Set
        End Property
        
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
        ''' As with exibeMsg, False is also the field's default value. Only temAvaliacaoSpecified
        ''' distinguishes "not sent" from "sent as False".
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
        ''' Order 10 makes this the last element of the criterion. A member added after it needs
        ''' Order 11 to keep the sequence valid.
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
        ''' Listeners attached to a criterion are not notified of changes inside the objects in its
        ''' crdTipoDestinoCriterioED array, because each item raises only its own PropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event carries the sender Me, so one handler can serve many criteria and tell them
        ''' apart by sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Ties a destination code to a criterion through nroIntCritFiscCrd, with its own number
    ''' nroIntTipoDestinoCritCrd. All three numbers are value types, so each is written only when
    ''' its Specified flag is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class crdTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short ranges from -32768 to 32767. This code is written only when
        ''' codGddTipoDestinoFieldSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscCrdField As Integer
        
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        Private nroIntTipoDestinoCritCrdField As Integer
        
        Private nroIntTipoDestinoCritCrdFieldSpecified As Boolean
        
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
        ''' This number is serialized as given even when the item sits inside a criterion with a
        ''' different nroIntCritFiscCrd. No cross-check is made here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscCrd() As Integer
            Get
                Return Me.nroIntCritFiscCrdField
            End Get
            Set
                Me.nroIntCritFiscCrdField = value
                Me.RaisePropertyChanged("nroIntCritFiscCrd")
            End Set
        End Property
        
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
        ''' Order 3 places this element last within the item. The element name is taken from the
        ''' property name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritCrd() As Integer
            Get
                Return Me.nroIntTipoDestinoCritCrdField
            End Get
            Set
                Me.nroIntTipoDestinoCritCrdField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritCrdSpecified() As Boolean
            Get
                Return Me.nroIntTipoDestinoCritCrdFieldSpecified
            End Get
            Set
                Me.nroIntTipoDestinoCritCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each item raises its own PropertyChanged. A listener on the containing criterion must
        ''' subscribe to each item to see changes made inside the array.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event arguments carry only the property name, not the old or new value, so a
        ''' listener reads the current value back from the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
