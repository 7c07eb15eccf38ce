' Defines XML-serializable data objects and message wrappers for service operations in the
' namespace given on each type. Each data class keeps its values in private backing fields behind
' properties, and every setter stores the value and then raises PropertyChanged with that
' property's name, so bound views see each assignment. Each optional value-type element has a
' companion XmlIgnore Boolean named with the suffix Specified. XmlSerializer reads that flag to
' decide whether to write the element, and sets it when the element appears on input. The data
' classes nest inside each other, and the request classes carry arrays of such objects as the body
' of wrapped service messages.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ServiceModel


Namespace FiscalizacaoOnlineWS

    ''' <summary>
    ''' XmlType puts every instance in the service namespace, while each property's Form setting
    ''' leaves the child elements unqualified. DebuggerStepThrough makes the debugger step over the
    ''' many one-line accessors below. The class mixes optional scalars, three flat arrays and a
    ''' nested sessionED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private ajudaField As String

        ''' <summary>
        ''' Short allows only -32768 through 32767. An incoming value outside that range makes
        ''' XmlSerializer fail while reading instead of truncating it.
        ''' </summary>
        Private codGddMotLiberacaoField As Short

        ''' <summary>
        ''' Items are Nullable, so a single entry can be Nothing while its neighbours hold numbers.
        ''' Because the property below is IsNullable, such an entry is still written, as an element
        ''' marked xsi:nil.
        ''' </summary>
        Private codMotivoLiberacaoListField() As System.Nullable(Of Integer)

        ''' <summary>
        ''' Both a Nothing array and an empty array produce no crdMotivoLiberacaoCriterios elements
        ''' at all, so a sender cannot tell the two apart in the XML.
        ''' </summary>
        Private crdMotivoLiberacaoCriteriosField() As crdMotivoLiberacaoCriterioED

        Private crdProcessosField() As crdProcessoED

        Private dadosSessaoField As sessionED

        Private descricaoField As String

        Private exibeMsgField As Boolean

        Private nroIntMotLiberacaoCrdField As Integer

        Private qtdItemField As Short

        ''' <summary>
        ''' Order fixes where each element appears in the serialized sequence. Once any member uses
        ''' Order, XmlSerializer requires it on every serialized member of the type, so a new
        ''' property needs its own Order value that keeps the sequence aligned with the service
        ''' schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                ' The value is stored before the event fires, so a handler that reads ajuda sees
                ' the new text. The event fires on every assignment, even when the value is
                ' unchanged.
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property

        ''' <summary>
        ''' As a value type, this element is written only when codGddMotLiberacaoSpecified is True.
        ''' Setting codGddMotLiberacao = 12 while leaving the flag False keeps 12 in memory, but no
        ''' element is sent.
        ''' </summary>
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

        ''' <summary>
        ''' Starts False, so a newly constructed object leaves codGddMotLiberacao out of its XML
        ''' until a caller sets the flag.
        ''' </summary>
        Private codGddMotLiberacaoFieldSpecified As Boolean

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer matches it by the name
        ''' pattern member + Specified, reads it when writing, and sets it True when the element is
        ''' present on input. After reading, False therefore means the element was absent, not that
        ''' the value was 0.
        ''' </summary>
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
        ''' XmlElement on an array, with no XmlArray attribute, writes one codMotivoLiberacaoList
        ''' element per item directly under the parent, with no wrapper. For example, {3, Nothing,
        ''' 7} becomes three sibling elements, and the middle one is nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoLiberacaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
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
        ''' Each criterion can point back to a crdMotivoLiberacaoED through its own
        ''' crdMotivoLiberacao property. If an item in this array points to this same object,
        ''' XmlSerializer detects a circular reference and throws while writing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdMotivoLiberacaoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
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
        ''' Like the other arrays here, items are repeated crdProcessos elements with no wrapper. A
        ''' Nothing item is written as nil instead of being skipped, so item positions are kept.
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
        ''' Reference-typed elements have no Specified flag. XmlSerializer omits the element when
        ''' the value is Nothing, and leaves the property Nothing when the element is missing on
        ''' input.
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

        ''' <summary>
        ''' An empty string is written as an empty descricao element, while Nothing omits the
        ''' element. The receiver can therefore tell the two apart.
        ''' </summary>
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
        ''' A Boolean is written as true or false, but only when exibeMsgSpecified is True. Without
        ''' the flag, an explicit False and a missing value look the same to the receiver.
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

        Private exibeMsgFieldSpecified As Boolean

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
        ''' A field with the same name also appears in crdMotivoLiberacaoCriterioED. The two are
        ''' separate values, and nothing in either class copies one into the other or checks that
        ''' they match.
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

        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean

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
        ''' Worked case: qtdItem = 5 with qtdItemSpecified True writes a qtdItem element holding 5.
        ''' If the flag is later set False, the 5 stays in the field but is no longer written.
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
        ''' This flag works independently of qtdItemField, so clearing the value back to 0 does not
        ''' clear the flag. A 0 would then still be sent.
        ''' </summary>
        Private qtdItemFieldSpecified As Boolean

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
        ''' Handlers attached here run synchronously, on whichever thread assigned the property,
        ''' before the setter returns.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in the class calls this. It is Protected so a derived class can announce
        ''' its own properties. RaiseEvent does nothing when no handler is attached, so assignments
        ''' made during deserialization, before anyone subscribes, have no visible effect.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call builds a new PropertyChangedEventArgs from the literal name the setter
            ' passes in. If a property is renamed, its string must change as well, or listeners
            ' keep waiting for a name that never arrives.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a row that ties together a criterioFiscalizacaoCrdED and a crdMotivoLiberacaoED. It
    ''' carries each one both as an optional full object and as an integer key, alongside its own
    ''' key nroIntMotLibCritCrd and a tpSituacao code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private ajudaField As String

        Private crdCriterioFiscalizacaoEDField As criterioFiscalizacaoCrdED

        ''' <summary>
        ''' When this object is also an item in the referenced object's crdMotivoLiberacaoCriterios
        ''' array, the two form a cycle. PropertyChanged handles that without trouble, but
        ''' XmlSerializer cannot write it.
        ''' </summary>
        Private crdMotivoLiberacaoField As crdMotivoLiberacaoED

        Private dadosSessaoField As sessionED

        Private nroIntCritFiscCrdField As Integer

        Private nroIntMotLibCritCrdField As Integer

        Private nroIntMotLiberacaoCrdField As Integer

        ''' <summary>
        ''' SByte allows -128 through 127. An incoming tpSituacao outside that range fails
        ''' deserialization.
        ''' </summary>
        Private tpSituacaoField As SByte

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
        ''' The key and the full object are sent independently. A caller may send nroIntCritFiscCrd
        ''' alone (flag True, object Nothing), the object alone, or both, and no code here checks
        ''' that they agree.
        ''' </summary>
        Private nroIntCritFiscCrdFieldSpecified As Boolean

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

        Private nroIntMotLibCritCrdFieldSpecified As Boolean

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

        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean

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
        ''' tpSituacao is written only when tpSituacaoSpecified is True, so a nonzero code with the
        ''' flag False never reaches the service.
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
        ''' On input this flag turns True only if a tpSituacao element was read. A code of 0 with
        ''' the flag False therefore means no code was supplied.
        ''' </summary>
        Private tpSituacaoFieldSpecified As Boolean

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
    ''' Groups a subCriterioFiscED and its key with keys and objects for several other
    ''' criterion-related types. It holds eight object references besides dadosSessao and nine
    ''' integer keys, each key with its own Specified flag. No setter enforces which combination is
    ''' filled in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class subCritAssocCritED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private crdMotivoLiberacaoCriterioEDField As crdMotivoLiberacaoCriterioED

        Private crdMotivoRetencaoCriterioEDField As crdMotivoRetencaoCriterioED

        Private criterioFiscalizacaoCredenciadoEDField As criterioFiscalizacaoCredenciadoED

        Private dadosSessaoField As sessionED

        Private habServicoCriterioEDField As habServicoCriterioED

        Private nroIntCritFiscCredenField As Integer

        Private nroIntMotLibCritCrdField As Integer

        Private nroIntMotRetCritCrdField As Integer

        Private nroIntServicoCriterioHabField As Integer

        Private nroIntSubCritAssocCritField As Integer

        Private nroIntSubCriterioFiscField As Integer

        Private nroIntTpProcCritCdvField As Integer

        Private nroIntTpProcCritFptField As Integer

        Private nroIntTpProcCritVeiField As Integer

        Private subCriterioFiscEDField As subCriterioFiscED

        Private tipoProcessoCriterioCdvEDField As tipoProcessoCriterioCdvED

        Private tipoProcessoCriterioEDField As tipoProcessoCriterioED

        Private tipoProcessoCriterioFptEDField As tipoProcessoCriterioFptED

        Private tpSituacaoField As SByte

        ''' <summary>
        ''' Orders 0 through 18 fix the sequence of the nineteen elements. Adding a member in the
        ''' middle means renumbering every member after it so the output still matches the service
        ''' schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crdMotivoLiberacaoCriterioED() As crdMotivoLiberacaoCriterioED
            Get
                Return Me.crdMotivoLiberacaoCriterioEDField
            End Get
            Set
                Me.crdMotivoLiberacaoCriterioEDField = value
                Me.RaisePropertyChanged("crdMotivoLiberacaoCriterioED")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property crdMotivoRetencaoCriterioED() As crdMotivoRetencaoCriterioED
            Get
                Return Me.crdMotivoRetencaoCriterioEDField
            End Get
            Set
                Me.crdMotivoRetencaoCriterioEDField = value
                Me.RaisePropertyChanged("crdMotivoRetencaoCriterioED")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property criterioFiscalizacaoCredenciadoED() As criterioFiscalizacaoCredenciadoED
            Get
                Return Me.criterioFiscalizacaoCredenciadoEDField
            End Get
            Set
                Me.criterioFiscalizacaoCredenciadoEDField = value
                Me.RaisePropertyChanged("criterioFiscalizacaoCredenciadoED")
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

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property habServicoCriterioED() As habServicoCriterioED
            Get
                Return Me.habServicoCriterioEDField
            End Get
            Set
                Me.habServicoCriterioEDField = value
                Me.RaisePropertyChanged("habServicoCriterioED")
            End Set
        End Property

        ''' <summary>
        ''' Reading XML that contains nroIntCritFiscCreden sets both the value and
        ''' nroIntCritFiscCredenSpecified to True. XML without it leaves the value at 0 and the flag
        ''' False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntCritFiscCreden() As Integer
            Get
                Return Me.nroIntCritFiscCredenField
            End Get
            Set
                Me.nroIntCritFiscCredenField = value
                Me.RaisePropertyChanged("nroIntCritFiscCreden")
            End Set
        End Property

        ''' <summary>
        ''' Each integer key in this class has its own flag, so a caller filling several keys must
        ''' set each matching flag. Any key whose flag stays False is silently left out.
        ''' </summary>
        Private nroIntCritFiscCredenFieldSpecified As Boolean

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

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntMotLibCritCrd() As Integer
            Get
                Return Me.nroIntMotLibCritCrdField
            End Get
            Set
                Me.nroIntMotLibCritCrdField = value
                Me.RaisePropertyChanged("nroIntMotLibCritCrd")
            End Set
        End Property

        Private nroIntMotLibCritCrdFieldSpecified As Boolean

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

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntMotRetCritCrd() As Integer
            Get
                Return Me.nroIntMotRetCritCrdField
            End Get
            Set
                Me.nroIntMotRetCritCrdField = value
                Me.RaisePropertyChanged("nroIntMotRetCritCrd")
            End Set
        End Property

        Private nroIntMotRetCritCrdFieldSpecified As Boolean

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

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntServicoCriterioHab() As Integer
            Get
                Return Me.nroIntServicoCriterioHabField
            End Get
            Set
                Me.nroIntServicoCriterioHabField = value
                Me.RaisePropertyChanged("nroIntServicoCriterioHab")
            End Set
        End Property

        Private nroIntServicoCriterioHabFieldSpecified As Boolean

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
        ''' The object's own key is optional too. With nroIntSubCritAssocCritSpecified False, no key
        ''' is sent and the receiver gets only the related keys and objects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property nroIntSubCritAssocCrit() As Integer
            Get
                Return Me.nroIntSubCritAssocCritField
            End Get
            Set
                Me.nroIntSubCritAssocCritField = value
                Me.RaisePropertyChanged("nroIntSubCritAssocCrit")
            End Set
        End Property

        Private nroIntSubCritAssocCritFieldSpecified As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntSubCritAssocCritSpecified() As Boolean
            Get
                Return Me.nroIntSubCritAssocCritFieldSpecified
            End Get
            Set
                Me.nroIntSubCritAssocCritFieldSpecified = value
                Me.RaisePropertyChanged("nroIntSubCritAssocCritSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property nroIntSubCriterioFisc() As Integer
            Get
                Return Me.nroIntSubCriterioFiscField
            End Get
            Set
                Me.nroIntSubCriterioFiscField = value
                Me.RaisePropertyChanged("nroIntSubCriterioFisc")
            End Set
        End Property

        Private nroIntSubCriterioFiscFieldSpecified As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntSubCriterioFiscSpecified() As Boolean
            Get
                Return Me.nroIntSubCriterioFiscFieldSpecified
            End Get
            Set
                Me.nroIntSubCriterioFiscFieldSpecified = value
                Me.RaisePropertyChanged("nroIntSubCriterioFiscSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The Cdv, Fpt and Vei keys are independent optional elements. Setting several of them at
        ''' once is allowed by this class, and each is written only if its own flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroIntTpProcCritCdv() As Integer
            Get
                Return Me.nroIntTpProcCritCdvField
            End Get
            Set
                Me.nroIntTpProcCritCdvField = value
                Me.RaisePropertyChanged("nroIntTpProcCritCdv")
            End Set
        End Property

        Private nroIntTpProcCritCdvFieldSpecified As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpProcCritCdvSpecified() As Boolean
            Get
                Return Me.nroIntTpProcCritCdvFieldSpecified
            End Get
            Set
                Me.nroIntTpProcCritCdvFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpProcCritCdvSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntTpProcCritFpt() As Integer
            Get
                Return Me.nroIntTpProcCritFptField
            End Get
            Set
                Me.nroIntTpProcCritFptField = value
                Me.RaisePropertyChanged("nroIntTpProcCritFpt")
            End Set
        End Property

        Private nroIntTpProcCritFptFieldSpecified As Boolean

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpProcCritFptSpecified() As Boolean
            Get
                Return Me.nroIntTpProcCritFptFieldSpecified
            End Get
            Set
                Me.nroIntTpProcCritFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpProcCritFptSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property nroIntTpProcCritVei() As Integer
            Get
                Return Me.nroIntTpProcCritVeiField
            End Get
            Set
                Me.nroIntTpProcCritVeiField = value
                Me.RaisePropertyChanged("nroIntTpProcCritVei")
            End Set
        End Property

        Private nroIntTpProcCritVeiFieldSpecified As Boolean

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

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property subCriterioFiscED() As subCriterioFiscED
            Get
                Return Me.subCriterioFiscEDField
            End Get
            Set
                Me.subCriterioFiscEDField = value
                Me.RaisePropertyChanged("subCriterioFiscED")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property tipoProcessoCriterioCdvED() As tipoProcessoCriterioCdvED
            Get
                Return Me.tipoProcessoCriterioCdvEDField
            End Get
            Set
                Me.tipoProcessoCriterioCdvEDField = value
                Me.RaisePropertyChanged("tipoProcessoCriterioCdvED")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property tipoProcessoCriterioED() As tipoProcessoCriterioED
            Get
                Return Me.tipoProcessoCriterioEDField
            End Get
            Set
                Me.tipoProcessoCriterioEDField = value
                Me.RaisePropertyChanged("tipoProcessoCriterioED")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property tipoProcessoCriterioFptED() As tipoProcessoCriterioFptED
            Get
                Return Me.tipoProcessoCriterioFptEDField
            End Get
            Set
                Me.tipoProcessoCriterioFptEDField = value
                Me.RaisePropertyChanged("tipoProcessoCriterioFptED")
            End Set
        End Property

        ''' <summary>
        ''' Order 18 makes tpSituacao the last element written, after every nested object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property

        Private tpSituacaoFieldSpecified As Boolean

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
        ''' Each class declares its own event and raiser instead of sharing a base class. Handlers
        ''' must subscribe object by object, and changes inside nested objects such as
        ''' subCriterioFiscED do not bubble up to this one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Message contract for the alteraListaTipoGrauTipoResultadoCoordenador operation. IsWrapped
    ''' makes WCF place the body members inside a single element named WrapperName, in
    ''' WrapperNamespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="alteraListaTipoGrauTipoResultadoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaTipoGrauTipoResultadoCoordenadorRequest

        ''' <summary>
        ''' arg0 is the only body member. As an array with XmlElement, it is written as repeated
        ''' arg0 elements under the wrapper, one per avaliacaoED. A Nothing or empty array sends the
        ''' wrapper with no children.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0() As avaliacaoED

        ''' <summary>
        ''' The parameterless constructor lets the framework create the message when reading. arg0
        ''' stays Nothing until it is filled.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0() As avaliacaoED)
            MyBase.New
            ' Stores the caller's array reference, not a copy. Changes the caller makes to that
            ' array before the message is sent show up in what is sent.
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Has no body members, so the reply consists only of the empty wrapper element. It returns no
    ''' data to the caller beyond the fact that a reply arrived.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="alteraListaTipoGrauTipoResultadoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaTipoGrauTipoResultadoCoordenadorResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as the coordinator request. Only the wrapper name differs, so the two classes
    ''' cannot be swapped without changing the element the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="alteraListaTipoGrauTipoResultadoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaTipoGrauTipoResultadoFiscalRequest

        ''' <summary>
        ''' Carries the same avaliacaoED array as repeated arg0 elements. A Nothing array sends an
        ''' empty wrapper here too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0() As avaliacaoED

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Like the coordinator request, it keeps the caller's array reference instead of copying
        ''' it.
        ''' </summary>
        Public Sub New(ByVal arg0() As avaliacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

End Namespace
