' Defines two data classes that XmlSerializer maps to and from XML elements, each keeping its
' values in private fields behind properties. Every setter stores the value and then raises
' PropertyChanged with the property's name. Listeners therefore see each change, including changes
' made while a message is being deserialized. Each value-type member that may be absent from the
' XML has a companion Specified flag: the element is written only when that flag is True, and
' reading sets the flag when the element is present. A motive object holds an array of criterion
' objects, and each criterion can refer back to a motive object.
Namespace CrdMotivoLiberacaoWS

    ''' <summary>
    ''' Elements are written in the sequence given by the Order values 0 to 9 on the properties, and
    ''' the same sequence is expected when reading. A new property needs an Order value too.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class crdMotivoLiberacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private ajudaField As String

        ''' <summary>
        ''' Short limits this value to -32768 through 32767.
        ''' </summary>
        Private codGddMotLiberacaoField As Short

        ''' <summary>
        ''' False by default, so a new instance leaves codGddMotLiberacao out of the message until
        ''' the flag is set.
        ''' </summary>
        Private codGddMotLiberacaoFieldSpecified As Boolean

        ''' <summary>
        ''' Nullable entries let the array carry gaps. Because the property sets IsNullable, each
        ''' Nothing entry is written as an element marked nil rather than skipped, so positions stay
        ''' aligned.
        ''' </summary>
        Private codMotivoLiberacaoListField() As System.Nullable(Of Integer)

        Private crdMotivoLiberacaoCriteriosField() As crdMotivoLiberacaoCriterioED

        Private crdProcessosField() As crdProcessoED

        Private dadosSessaoField As sessionED

        Private descricaoField As String

        Private exibeMsgField As Boolean

        Private exibeMsgFieldSpecified As Boolean

        Private nroIntMotLiberacaoCrdField As Integer

        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean

        Private qtdItemField As Short

        Private qtdItemFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set(ByVal value As String)
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property

        ''' <summary>
        ''' Setting this property does not set the flag. For example, codGddMotLiberacao = 5 with
        ''' codGddMotLiberacaoSpecified left False sends no element, and the service sees the value
        ''' as absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property codGddMotLiberacao() As Short
            Get
                Return Me.codGddMotLiberacaoField
            End Get
            Set(ByVal value As Short)
                Me.codGddMotLiberacaoField = value
                Me.RaisePropertyChanged("codGddMotLiberacao")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it by the pattern
        ''' member name plus Specified and uses it to decide whether codGddMotLiberacao is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property codGddMotLiberacaoSpecified() As Boolean
            Get
                Return Me.codGddMotLiberacaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.codGddMotLiberacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddMotLiberacaoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' No wrapper element is used: each array entry becomes its own codMotivoLiberacaoList
        ''' element directly inside the parent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoLiberacaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=2)> _
        Public Property codMotivoLiberacaoList() As System.Nullable(Of Integer)()
            Get
                Return Me.codMotivoLiberacaoListField
            End Get
            Set(ByVal value() As System.Nullable(Of Integer))
                ' Only replacing the whole array raises PropertyChanged. Changing an entry inside
                ' the existing array raises nothing.
                Me.codMotivoLiberacaoListField = value
                Me.RaisePropertyChanged("codMotivoLiberacaoList")
            End Set
        End Property

        ''' <summary>
        ''' Each criterion here can refer back to a motive object. XmlSerializer writes nested
        ''' objects by value without tracking references, so an entry whose back reference is this
        ''' same instance makes serialization throw a circular-reference error.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdMotivoLiberacaoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=3)> _
        Public Property crdMotivoLiberacaoCriterios() As crdMotivoLiberacaoCriterioED()
            Get
                Return Me.crdMotivoLiberacaoCriteriosField
            End Get
            Set(ByVal value() As crdMotivoLiberacaoCriterioED)
                Me.crdMotivoLiberacaoCriteriosField = value
                Me.RaisePropertyChanged("crdMotivoLiberacaoCriterios")
            End Set
        End Property

        ''' <summary>
        ''' Uses the same unwrapped, nil-capable array layout as codMotivoLiberacaoList, at position
        ''' 4 in the element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdProcessos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=4)> _
        Public Property crdProcessos() As crdProcessoED()
            Get
                Return Me.crdProcessosField
            End Get
            Set(ByVal value() As crdProcessoED)
                Me.crdProcessosField = value
                Me.RaisePropertyChanged("crdProcessos")
            End Set
        End Property

        ''' <summary>
        ''' Without IsNullable, a Nothing value is left out of the XML instead of being written as
        ''' nil. The same holds for ajuda and descricao.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set(ByVal value As String)
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property

        ''' <summary>
        ''' After a message is read, exibeMsgSpecified is the only way to tell a False value that
        ''' was sent from an element that was missing, since both leave exibeMsg False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
        Public Property exibeMsg() As Boolean
            Get
                Return Me.exibeMsgField
            End Get
            Set(ByVal value As Boolean)
                Me.exibeMsgField = value
                Me.RaisePropertyChanged("exibeMsg")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property exibeMsgSpecified() As Boolean
            Get
                Return Me.exibeMsgFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.exibeMsgFieldSpecified = value
                Me.RaisePropertyChanged("exibeMsgSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Like the other Integer members, 0 is both the default and a value that can be sent, so
        ''' only nroIntMotLiberacaoCrdSpecified decides whether it is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
        Public Property nroIntMotLiberacaoCrd() As Integer
            Get
                Return Me.nroIntMotLiberacaoCrdField
            End Get
            Set(ByVal value As Integer)
                Me.nroIntMotLiberacaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrd")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntMotLiberacaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLiberacaoCrdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntMotLiberacaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrdSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Values outside -32768 through 32767 in an incoming message cannot fit this Short, and
        ''' reading that message fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)> _
        Public Property qtdItem() As Short
            Get
                Return Me.qtdItemField
            End Get
            Set(ByVal value As Short)
                Me.qtdItemField = value
                Me.RaisePropertyChanged("qtdItem")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property qtdItemSpecified() As Boolean
            Get
                Return Me.qtdItemFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.qtdItemFieldSpecified = value
                Me.RaisePropertyChanged("qtdItemSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Raising this event while no handlers are attached does nothing, so setters can run
        ''' before anyone subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Runs after the field is assigned, so a handler that reads the property sees the new
        ''' value. It fires on every set, even when the new value equals the old one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a reference to a crdMotivoLiberacaoED and one to a criterioFiscalizacaoCrdED,
    ''' alongside three Integer members and an SByte. Elements are ordered 0 to 7, with the same
    ''' Specified-flag handling as crdMotivoLiberacaoED.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class crdMotivoLiberacaoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private ajudaField As String

        ''' <summary>
        ''' The property is named crdCriterioFiscalizacaoED while its type is
        ''' criterioFiscalizacaoCrdED. The XML element takes the property name, so renaming the
        ''' property changes the element name on the wire.
        ''' </summary>
        Private crdCriterioFiscalizacaoEDField As criterioFiscalizacaoCrdED

        ''' <summary>
        ''' When this object sits in the crdMotivoLiberacaoCriterios array of a motive, pointing
        ''' this back to that same motive makes the graph cyclic and serialization throws.
        ''' </summary>
        Private crdMotivoLiberacaoField As crdMotivoLiberacaoED

        Private dadosSessaoField As sessionED

        Private nroIntCritFiscCrdField As Integer

        Private nroIntCritFiscCrdFieldSpecified As Boolean

        Private nroIntMotLibCritCrdField As Integer

        Private nroIntMotLibCritCrdFieldSpecified As Boolean

        Private nroIntMotLiberacaoCrdField As Integer

        Private nroIntMotLiberacaoCrdFieldSpecified As Boolean

        ''' <summary>
        ''' SByte holds -128 through 127 and maps to xs:byte. An incoming value outside that range
        ''' makes deserialization fail rather than wrap around.
        ''' </summary>
        Private tpSituacaoField As SByte

        Private tpSituacaoFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set(ByVal value As String)
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property crdCriterioFiscalizacaoED() As criterioFiscalizacaoCrdED
            Get
                Return Me.crdCriterioFiscalizacaoEDField
            End Get
            Set(ByVal value As criterioFiscalizacaoCrdED)
                Me.crdCriterioFiscalizacaoEDField = value
                Me.RaisePropertyChanged("crdCriterioFiscalizacaoED")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property crdMotivoLiberacao() As crdMotivoLiberacaoED
            Get
                Return Me.crdMotivoLiberacaoField
            End Get
            Set(ByVal value As crdMotivoLiberacaoED)
                Me.crdMotivoLiberacaoField = value
                Me.RaisePropertyChanged("crdMotivoLiberacao")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        ''' <summary>
        ''' Holds a number apart from the object reference kept in crdCriterioFiscalizacaoED.
        ''' Setting one does not update the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property nroIntCritFiscCrd() As Integer
            Get
                Return Me.nroIntCritFiscCrdField
            End Get
            Set(ByVal value As Integer)
                Me.nroIntCritFiscCrdField = value
                Me.RaisePropertyChanged("nroIntCritFiscCrd")
            End Set
        End Property

        ''' <summary>
        ''' Setting nroIntCritFiscCrd alone does not set this flag. Without it the key is not
        ''' written, even when nonzero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntCritFiscCrdSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCrdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntCritFiscCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCrdSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property nroIntMotLibCritCrd() As Integer
            Get
                Return Me.nroIntMotLibCritCrdField
            End Get
            Set(ByVal value As Integer)
                Me.nroIntMotLibCritCrdField = value
                Me.RaisePropertyChanged("nroIntMotLibCritCrd")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntMotLibCritCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLibCritCrdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntMotLibCritCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLibCritCrdSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Holds a number apart from the object reference kept in crdMotivoLiberacao. Setting one
        ''' does not update the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
        Public Property nroIntMotLiberacaoCrd() As Integer
            Get
                Return Me.nroIntMotLiberacaoCrdField
            End Get
            Set(ByVal value As Integer)
                Me.nroIntMotLiberacaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrd")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntMotLiberacaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotLiberacaoCrdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntMotLiberacaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotLiberacaoCrdSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Setting tpSituacao alone leaves tpSituacaoSpecified False, so that value is not sent
        ''' either.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set(ByVal value As SByte)
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property tpSituacaoSpecified() As Boolean
            Get
                Return Me.tpSituacaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification pattern as in crdMotivoLiberacaoED: it runs after each field
        ''' assignment, even when the value is unchanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
