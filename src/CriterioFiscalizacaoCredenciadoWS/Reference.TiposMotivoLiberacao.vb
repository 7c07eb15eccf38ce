' Two XML-serializable data classes describe a release reason (crdMotivoLiberacaoED) and its link
' to an inspection criterion (crdMotivoLiberacaoCriterioED) for a SOAP service's XML namespace.
' XmlSerializer reads and writes their public properties as unqualified child elements in the
' fixed sequence set by each Order value. Each value-type property is paired with a Specified flag
' that decides whether its element appears at all. Every setter stores the value and then raises
' PropertyChanged through the class's own RaisePropertyChanged, so bound views refresh. The two
' types refer to each other: a criterion link holds one release reason, and a release reason holds
' an array of criterion links.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CriterioFiscalizacaoCredenciadoWS
    
    ''' <summary>
    ''' Serializable allows runtime binary serialization as well as XML. DebuggerStepThrough makes
    ''' the debugger step over these accessors. XmlType places the type in the service's namespace,
    ''' so the type name must match the schema the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoCriterioED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Nothing string is left out of the XML entirely, because the element is not marked
        ''' IsNullable; an empty string is written as an empty element.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Object-valued fields like this one need no Specified flag, because Nothing already means
        ''' the element is absent.
        ''' </summary>
        Private crdCriterioFiscalizacaoEDField As criterioFiscalizacaoCrdED
        
        Private crdMotivoLiberacaoField As crdMotivoLiberacaoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Value-type fields start at 0 and can't be Nothing, so the paired Specified field below
        ''' is what separates "zero" from "not sent".
        ''' </summary>
        Private nroIntCritFiscCrdField As Integer
        
        ''' <summary>
        ''' XmlSerializer writes nroIntCritFiscCrd only when this is True, and sets it to True when
        ''' it reads the element. For example, setting nroIntCritFiscCrd = 7 while leaving this
        ''' False sends no element, so the service never sees the 7.
        ''' </summary>
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        Private nroIntMotLibCritCrdField As Integer
        
        ''' <summary>
        ''' Same pairing rule as above, for nroIntMotLibCritCrd.
        ''' </summary>
        Private nroIntMotLibCritCrdFieldSpecified As Boolean
        
        Private nroIntMotLiberacaoCrdField As Integer
        
        ''' <summary>
        ''' Same pairing rule, for nroIntMotLiberacaoCrd. The reason's own object carries a field of
        ''' the same name, and nothing here keeps the two in step.
        ''' </summary>
        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte holds only -128 to 127. A wider Integer assigned under Option Strict Off is
        ''' converted at run time and throws OverflowException if it is out of range.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        ''' <summary>
        ''' Controls whether tpSituacao is serialized. A value of 0 with this False is simply
        ''' omitted.
        ''' </summary>
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                ' The field is stored before the event fires, so handlers that read the property
                ' back see the new value.
                Me.ajudaField = value
                ' The event fires on every assignment, even when the value is unchanged. Two
                ' identical assignments raise two notifications.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property crdCriterioFiscalizacaoED() As criterioFiscalizacaoCrdED
            Get
                Return Me.crdCriterioFiscalizacaoEDField
            End Get
            Set
                Me.crdCriterioFiscalizacaoEDField = value
                ' The string passed must match the property name exactly, or listeners bound by
                ' name will miss the change.
                Me.RaisePropertyChanged("crdCriterioFiscalizacaoED")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCrdSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCrdFieldSpecified
            End Get
            Set
                ' Toggling a Specified flag is itself reported as a change, under the flag's own
                ' property name.
                Me.nroIntCritFiscCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCrdSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tpSituacao() As SByte
            Get
                ' Returns 0 both for a real zero and for a value that was never received. Check
                ' tpSituacaoSpecified to tell them apart.
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        '''<remarks/>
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
        ''' VB keeps the subscriber list in a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by every setter of this class. It is Protected, so subclasses can raise
        ''' notifications for derived properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local keeps the Nothing test and the call acting on the
            ' same list, even if a handler is removed on another thread between the two steps.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and the method returns without doing
            ' anything.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers receive this instance as the sender and the property name in the event
                ' arguments.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serialized first (Order 0). The element sequence must match the service schema, so
        ''' reordering properties alone does not change the wire order.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' A Short, range -32768 to 32767. It is written only when codGddMotLiberacaoSpecified is
        ''' True.
        ''' </summary>
        Private codGddMotLiberacaoField As Short
        
        Private codGddMotLiberacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' With XmlElement on an array, each entry becomes its own repeated codMotivoLiberacaoList
        ''' element, with no wrapping element. Because of IsNullable, a Nothing entry is written as
        ''' an element with xsi:nil="true". For example, {3, Nothing} produces two elements, the
        ''' second nil. A Nothing array writes no elements.
        ''' </summary>
        Private codMotivoLiberacaoListField() As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Each entry is a crdMotivoLiberacaoCriterioED, whose crdMotivoLiberacao property can
        ''' point back to a crdMotivoLiberacaoED. Callers decide how deeply to fill that
        ''' back-reference.
        ''' </summary>
        Private crdMotivoLiberacaoCriteriosField() As crdMotivoLiberacaoCriterioED
        
        ''' <summary>
        ''' Serialized in the same flat, repeated-element form as the other arrays, with nil markers
        ''' for Nothing entries.
        ''' </summary>
        Private crdProcessosField() As crdProcessoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Like ajuda, a Nothing value is omitted rather than sent as nil.
        ''' </summary>
        Private descricaoField As String
        
        ''' <summary>
        ''' False is the default. The Specified flag below decides whether an explicit False is
        ''' actually transmitted.
        ''' </summary>
        Private exibeMsgField As Boolean
        
        ''' <summary>
        ''' Without setting this to True, assigning exibeMsg = False and leaving it unset look the
        ''' same to the service.
        ''' </summary>
        Private exibeMsgFieldSpecified As Boolean
        
        Private nroIntMotLiberacaoCrdField As Integer
        
        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Short count, range -32768 to 32767. Nothing in this class checks it against the
        ''' lengths of the arrays above.
        ''' </summary>
        Private qtdItemField As Short
        
        ''' <summary>
        ''' Controls whether qtdItem is written; a count of 0 with this False is not sent.
        ''' </summary>
        Private qtdItemFieldSpecified As Boolean
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoLiberacaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property codMotivoLiberacaoList() As System.Nullable(Of Integer)()
            Get
                Return Me.codMotivoLiberacaoListField
            End Get
            Set
                ' The array reference itself is stored, not a copy. Changing an element in place
                ' afterwards raises no PropertyChanged, because only assigning the property calls
                ' RaisePropertyChanged.
                Me.codMotivoLiberacaoListField = value
                Me.RaisePropertyChanged("codMotivoLiberacaoList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("crdMotivoLiberacaoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property crdMotivoLiberacaoCriterios() As crdMotivoLiberacaoCriterioED()
            Get
                Return Me.crdMotivoLiberacaoCriteriosField
            End Get
            Set
                ' Replacing the whole array notifies listeners once. Later edits to its elements
                ' notify only through each element's own PropertyChanged.
                Me.crdMotivoLiberacaoCriteriosField = value
                Me.RaisePropertyChanged("crdMotivoLiberacaoCriterios")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Both classes carry their own dadosSessao. Each object sends whatever was
                ' assigned to it, independently of any parent or child object.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property exibeMsg() As Boolean
            Get
                Return Me.exibeMsgField
            End Get
            Set
                ' Store-then-notify order, as in every setter of this class.
                Me.exibeMsgField = value
                Me.RaisePropertyChanged("exibeMsg")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotLiberacaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLiberacaoCrdFieldSpecified
            End Get
            Set
                ' The flag's own change is reported under the name
                ' "nroIntMotLiberacaoCrdSpecified", separately from the value's.
                Me.nroIntMotLiberacaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrdSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        ''' Satisfies INotifyPropertyChanged for this class. Handlers added here are called in the
        ''' order they were attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the hidden backing field into a local, for the same reason as the matching
            ' code in the other class.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' No listeners means no event arguments are created and the call returns at once.
            If (Not (propertyChanged) Is Nothing) Then
                ' A new PropertyChangedEventArgs is allocated per notification, carrying the name
                ' string passed in by the setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
