' Holds three XML-serializable data classes used as message bodies for a SOAP web service in the
' SubCriterioFiscWS namespace. Each class keeps its state in private backing fields and exposes it
' through properties whose XmlElement attributes fix the element name, the unqualified form and a
' strict Order. Value-type members are paired with an XmlIgnore "Specified" flag, which
' XmlSerializer checks before writing the element and sets when it reads one. Every setter stores
' the value and then raises PropertyChanged, so bound views see each assignment. The classes nest:
' criterioFiscalizacaoCrdED holds an array of crdTipoDestinoCriterioED, and all three carry a
' sessionED.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SubCriterioFiscWS
    
    ''' <summary>
    ''' Order runs from 0 to 10 over the serialized properties and fixes the sequence of child
    ''' elements. XmlSerializer rejects a type in which some serialized members have Order and
    ''' others do not, so any new element property must get an Order too, normally 11 here. The
    ''' Specified properties carry no Order because XmlIgnore keeps them off the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoCrdED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type fields such as this string have no Specified flag. Because IsNullable is
        ''' not set, a Nothing value makes XmlSerializer leave the element out, and an absent
        ''' element leaves the field Nothing after reading.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte holds only -128 to 127, so a larger code in incoming XML cannot be parsed into
        ''' this field and reading the message fails.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        ''' <summary>
        ''' Starts as False, so the element is left out until code sets codGddNaturezaInfrSpecified.
        ''' On reading, XmlSerializer sets it to True only when the element is present, which
        ''' separates a sent 0 from no value at all.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Serialized as repeated crdTipoDestinoCriterioED elements directly under this element,
        ''' with no wrapper. IsNullable on the property makes a Nothing entry come out as an empty
        ''' element marked xsi:nil.
        ''' </summary>
        Private crdTipoDestinoCriterioEDField() As crdTipoDestinoCriterioED
        
        ''' <summary>
        ''' Reference to a sessionED object. This class does not copy it, so the same instance may
        ''' be shared with the nested crdTipoDestinoCriterioED items if callers assign it that way.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private indHomologacaoCafField As String
        
        Private indRelatorioProcessoFisicoField As String
        
        ''' <summary>
        ''' crdTipoDestinoCriterioED has an Integer field with the same name. Nothing in this code
        ''' copies one into the other, so callers must fill each one themselves.
        ''' </summary>
        Private nroIntCritFiscCrdField As Integer
        
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' For a Boolean, False is also the default. Without temAvaliacaoSpecified, a False that
        ''' was sent and a value that was never sent look the same to the receiver.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads the
                ' property back gets the new value.
                Me.ajudaField = value
                ' Raised on every assignment, even when the new value equals the old one, so
                ' handlers must allow repeated notifications.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As SByte
            Get
                Return Me.codGddNaturezaInfrField
            End Get
            Set
                ' Assigning here does not touch codGddNaturezaInfrSpecified. For example, setting
                ' codGddNaturezaInfr = 3 and leaving the flag False sends no codGddNaturezaInfr
                ' element at all, so set both.
                Me.codGddNaturezaInfrField = value
                Me.RaisePropertyChanged("codGddNaturezaInfr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set
                ' The flag raises its own notification under its own property name, separate from
                ' the notification for the value it guards.
                Me.codGddNaturezaInfrFieldSpecified = value
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("crdTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property crdTipoDestinoCriterioED() As crdTipoDestinoCriterioED()
            Get
                ' Returns the stored array itself. Replacing an element inside it raises no
                ' PropertyChanged; only assigning a whole new array does.
                Return Me.crdTipoDestinoCriterioEDField
            End Get
            Set
                ' An empty array and Nothing both produce no elements, so the receiver cannot tell
                ' them apart.
                Me.crdTipoDestinoCriterioEDField = value
                Me.RaisePropertyChanged("crdTipoDestinoCriterioED")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntCritFiscCrd() As Integer
            Get
                Return Me.nroIntCritFiscCrdField
            End Get
            Set
                ' The value is kept only if nroIntCritFiscCrdSpecified is also True; otherwise
                ' serialization skips it, as with the other Specified pairs.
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
                Me.nroIntCritFiscCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCrdSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' Same SByte range limit as codGddNaturezaInfr: -128 to 127.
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
        ''' Declared to meet INotifyPropertyChanged. The setters above are its only source in this
        ''' class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can raise notifications for extra properties under their own
        ''' names. The name passed in is not checked against the real properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters can run during
            ' deserialization before any listener subscribes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class crdTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Fields of crdTipoDestinoCriterioED, the item type of criterioFiscalizacaoCrdED's array.
        ''' Its four serialized elements use Order 0 to 3, and three Integer or Short members carry
        ''' Specified flags with the same write and read rules as in the class above.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' Left False, this keeps codGddTipoDestino off the wire even when a non-zero code has been
        ''' assigned.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Each item holds its own sessionED reference, serialized as a nested element at Order 1.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscCrdField As Integer
        
        Private nroIntCritFiscCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paired with nroIntTipoDestinoCritCrdFieldSpecified. A 0 is sent only when that flag is
        ''' True.
        ''' </summary>
        Private nroIntTipoDestinoCritCrdField As Integer
        
        Private nroIntTipoDestinoCritCrdFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                ' Store first, then notify, so handlers see the updated value.
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                ' Reading XML with a codGddTipoDestino element sets this to True through the
                ' public setter, which also raises PropertyChanged while the object is being
                ' filled.
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritCrd() As Integer
            Get
                Return Me.nroIntTipoDestinoCritCrdField
            End Get
            Set
                ' Assigning the identifier alone is not enough to send it;
                ' nroIntTipoDestinoCritCrdSpecified must also be set.
                Me.nroIntTipoDestinoCritCrdField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritCrd")
            End Set
        End Property
        
        '''<remarks/>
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
        ''' The same notification pattern as criterioFiscalizacaoCrdED. Each class declares its own
        ''' event, so listeners must subscribe to each object separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter of this class with the literal name of the property that changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Fields of crdMotivoLiberacaoED. Its ten serialized elements use Order 0 to 9, and three
        ''' of them are repeated-element arrays rather than wrapped lists. Its Specified pairs work
        ''' as in the classes above.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Short holds -32768 to 32767. Like the other numeric codes, it is sent only when
        ''' codGddMotLiberacaoFieldSpecified is True.
        ''' </summary>
        Private codGddMotLiberacaoField As Short
        
        Private codGddMotLiberacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable entries let one position stand empty. For example, {1, Nothing, 3} is written
        ''' as three codMotivoLiberacaoList elements, and the middle one is an empty element marked
        ''' xsi:nil, so the order of positions survives.
        ''' </summary>
        Private codMotivoLiberacaoListField() As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Serialized as repeated crdMotivoLiberacaoCriterios elements, each holding one
        ''' crdMotivoLiberacaoCriterioED. Nothing entries are written as nil elements.
        ''' </summary>
        Private crdMotivoLiberacaoCriteriosField() As crdMotivoLiberacaoCriterioED
        
        ''' <summary>
        ''' Same repeated-element layout as the criteria array, with crdProcessoED items. A Nothing
        ''' array sends no elements.
        ''' </summary>
        Private crdProcessosField() As crdProcessoED
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' A Boolean with a companion flag, so "do not show" (False with the flag True) can be told
        ''' apart from "not stated" (the flag False).
        ''' </summary>
        Private exibeMsgField As Boolean
        
        Private exibeMsgFieldSpecified As Boolean
        
        Private nroIntMotLiberacaoCrdField As Integer
        
        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' qtdItem is a separate value. No code here keeps it equal to the length of any of the
        ''' arrays, so callers must set it themselves.
        ''' </summary>
        Private qtdItemField As Short
        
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
                ' Replaces the whole array reference. Changing entries of the old array afterwards
                ' does not change what is stored, because this class holds only the new reference.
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
                ' Assigning qtdItem does not set qtdItemSpecified, so a count stays off the wire
                ' until that flag is also set.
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
                ' The event name ends in "Specified", so handlers that watch qtdItem by name do
                ' not get this notification.
                Me.qtdItemFieldSpecified = value
                Me.RaisePropertyChanged("qtdItemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared to meet INotifyPropertyChanged. The setters of crdMotivoLiberacaoED are its
        ''' only source here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises with Me as sender, so a listener shared by several objects can tell which one
        ''' changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
