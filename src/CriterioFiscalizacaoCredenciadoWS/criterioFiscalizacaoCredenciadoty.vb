' Defines four XML-serializable data classes that carry criteria, destination types and
' destinations in and out of a web service, with each class mapped to one XML type by
' XmlSerializer attributes. Every public property stores its value in a private backing field and
' then raises PropertyChanged, so a bound UI or other listener sees each assignment. Value-type
' members come with a paired Boolean "Specified" property that XmlSerializer reads on output and
' sets on input, which lets an absent element be told apart from a zero or False value. The
' classes nest: criterioFiscFptED holds an array of tipoDestinoCritFptED, and the other classes
' refer to types whose code lies outside this document. No class holds logic beyond storing values
' and raising change events, so callers must set fields and their Specified flags together before
' serializing.
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace CriterioFiscalizacaoCredenciadoWS

    ''' <summary>
    ''' Maps one XML type; the serializer writes and reads its child elements in ascending Order (0
    ''' to 10), not in source order. Every serialized member carries an Order, and XmlSerializer
    ''' rejects a class where only some members have one, so a new member needs its own Order value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class criterioFiscFptED
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field for ajuda; when it is Nothing, XmlSerializer writes no element, because
        ''' the element is not marked nullable.
        ''' </summary>
        Private ajudaField As String

        ''' <summary>
        ''' SByte holds -128 to 127, so a code outside that range cannot be stored here, and the
        ''' field reads as 0 until it is assigned.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte

        ''' <summary>
        ''' Drives the XmlSerializer "Specified" convention for codGddNaturezaInfr: when False, no
        ''' element is written, even if the value is non-zero; when an element is read, the
        ''' serializer sets this flag to True.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean

        ''' <summary>
        ''' Short (Int16) range is -32768 to 32767; like the other value fields, its default of 0 is
        ''' only written out when the paired Specified flag is True.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short

        Private codGddTipoAvaliacaoFieldSpecified As Boolean

        ''' <summary>
        ''' Reference to a nested object; when Nothing, the element is left out of the XML rather
        ''' than written as nil.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades

        ''' <summary>
        ''' Nested session data; the same instance may be shared with other objects, since the
        ''' setter stores the reference it is given.
        ''' </summary>
        Private dadosSessaoField As sessionED

        ''' <summary>
        ''' Plain text field; Nothing omits the element, while an empty string writes an empty
        ''' element.
        ''' </summary>
        Private descricaoField As String

        Private indHomologacaoCafField As String

        ''' <summary>
        ''' Example: setting nroIntCritFiscFpt to 42 without also setting nroIntCritFiscFptSpecified
        ''' to True produces XML with no nroIntCritFiscFpt element at all.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer

        Private nroIntCritFiscFptFieldSpecified As Boolean

        ''' <summary>
        ''' A Boolean defaults to False, so without temAvaliacaoFieldSpecified a reader cannot tell
        ''' "not sent" from "sent as False".
        ''' </summary>
        Private temAvaliacaoField As Boolean

        Private temAvaliacaoFieldSpecified As Boolean

        ''' <summary>
        ''' Each array item becomes its own repeated tipoDestinoCritFptED element with no wrapper
        ''' element; a Nothing item inside the array is written as an element marked xsi:nil because
        ''' IsNullable is True.
        ''' </summary>
        Private tipoDestinoCritFptEDField() As tipoDestinoCritFptED

        ''' <summary>
        ''' Another SByte code with a paired Specified flag; the value is serialized only when
        ''' tpSituacaoFieldSpecified is True.
        ''' </summary>
        Private tpSituacaoField As SByte

        Private tpSituacaoFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                ' Returns the stored reference directly; the getter has no side effects and raises
                ' no event.
                Return Me.ajudaField
            End Get
            Set(ByVal value As String)
                ' The setter stores the value with no validation and no equality check, so
                ' assigning the same value again still raises PropertyChanged.
                Me.ajudaField = value
                ' Raised after the field is written, so a handler that reads the property sees the
                ' new value.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As SByte
            Get
                ' Returns 0 when nothing was assigned or deserialized; check
                ' codGddNaturezaInfrSpecified to know whether the value is real.
                Return Me.codGddNaturezaInfrField
            End Get
            Set(ByVal value As SByte)
                ' Assigning the value does not touch codGddNaturezaInfrSpecified; callers must set
                ' that flag to True themselves or the value is dropped on output.
                Me.codGddNaturezaInfrField = value
                Me.RaisePropertyChanged("codGddNaturezaInfr")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                ' Marked XmlIgnore, so this flag never appears in the XML; it only controls
                ' whether codGddNaturezaInfr is written.
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Raises its own change event, separate from the value property, so setting value
                ' and flag produces two notifications.
                Me.codGddNaturezaInfrFieldSpecified = value
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                ' Returns the stored Short; 0 when the element was absent from the XML being read.
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set(ByVal value As Short)
                ' As with the other value properties, the Specified flag is independent and must
                ' be set for this value to be emitted.
                Me.codGddTipoAvaliacaoField = value
                Me.RaisePropertyChanged("codGddTipoAvaliacao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoAvaliacaoSpecified() As Boolean
            Get
                ' Set to True by the serializer when a codGddTipoAvaliacao element is present in
                ' the input.
                Return Me.codGddTipoAvaliacaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.codGddTipoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoAvaliacaoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                ' No copy is made on get or set, so changes made to the returned object do not
                ' raise PropertyChanged on this class.
                Return Me.controlePropriedadesField
            End Get
            Set(ByVal value As controlePropriedades)
                ' Replacing the whole object raises the event; mutating the old object in place
                ' does not.
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the shared session object, or Nothing when none was set or received.
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                ' Stores the reference as given; serialization writes the object's contents, not
                ' an identity, so two properties pointing at one instance produce two copies in
                ' the XML.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set(ByVal value As String)
                ' No trimming or length check is applied before the string is stored and
                ' announced.
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property indHomologacaoCaf() As String
            Get
                ' Stored as a string rather than a Boolean, so whatever text the service sends is
                ' kept unchanged.
                Return Me.indHomologacaoCafField
            End Get
            Set(ByVal value As String)
                ' Any string, including Nothing, is accepted and then announced through
                ' PropertyChanged.
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntCritFiscFpt() As Integer
            Get
                ' Returns 0 when unset; a genuine identifier of 0 and an absent one look the same
                ' here without nroIntCritFiscFptSpecified.
                Return Me.nroIntCritFiscFptField
            End Get
            Set(ByVal value As Integer)
                ' The Integer range is -2147483648 to 2147483647; a larger number in the input XML
                ' fails deserialization instead of reaching this setter.
                Me.nroIntCritFiscFptField = value
                Me.RaisePropertyChanged("nroIntCritFiscFpt")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscFptSpecified() As Boolean
            Get
                ' False on a new instance, so a freshly built object serializes without this
                ' element until the flag is set.
                Return Me.nroIntCritFiscFptFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting the flag to False after deserialization removes the element from the
                ' next serialization while keeping the stored number.
                Me.nroIntCritFiscFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscFptSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property temAvaliacao() As Boolean
            Get
                ' Default False until assigned or read from XML.
                Return Me.temAvaliacaoField
            End Get
            Set(ByVal value As Boolean)
                ' Setting True or False here is written out only when temAvaliacaoSpecified is
                ' also True.
                Me.temAvaliacaoField = value
                Me.RaisePropertyChanged("temAvaliacao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property temAvaliacaoSpecified() As Boolean
            Get
                ' Tracks presence of temAvaliacao separately from its value, for the reason noted
                ' on the backing field.
                Return Me.temAvaliacaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Raises a change event named after this flag, not after temAvaliacao.
                Me.temAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("temAvaliacaoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCritFptED", Form:=XmlSchemaForm.Unqualified, IsNullable:=True, Order:=9)>  _
        Public Property tipoDestinoCritFptED() As tipoDestinoCritFptED()
            Get
                ' Returns the live array; replacing an element inside it changes this object but
                ' raises no PropertyChanged.
                Return Me.tipoDestinoCritFptEDField
            End Get
            Set(ByVal value As tipoDestinoCritFptED())
                ' Only assigning a new array (or Nothing) raises the event; with Nothing no
                ' tipoDestinoCritFptED elements are written.
                Me.tipoDestinoCritFptEDField = value
                Me.RaisePropertyChanged("tipoDestinoCritFptED")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                ' Returns 0 until set or deserialized.
                Return Me.tpSituacaoField
            End Get
            Set(ByVal value As SByte)
                ' Stores the code as given; the value is not checked against any list of allowed
                ' codes.
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpSituacaoSpecified() As Boolean
            Get
                ' Marked XmlIgnore; used only to decide whether tpSituacao is written.
                Return Me.tpSituacaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Mirrors the other Specified setters: stores the flag and announces it.
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Single event for every property; handlers tell properties apart by
        ''' PropertyChangedEventArgs.PropertyName, which is the literal string passed by each
        ''' setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a derived class can raise notifications using the same property-name
        ''' strings; renaming a property without updating its string breaks listeners that filter by
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters are safe to call on
            ' an object nobody listens to.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class tipoDestinoCritFptED
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' tipoDestinoCritFptED: one item of the array held by criterioFiscFptED, serialized as its
        ''' own XML type with elements ordered 0 to 4; the Specified convention applies to its Short
        ''' and Integer members.
        ''' </summary>
        Private codGddTipoDestinoField As Short

        ''' <summary>
        ''' When False, codGddTipoDestino is left out of the XML regardless of its value.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean

        ''' <summary>
        ''' Nested object reference; Nothing omits the element.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades

        ''' <summary>
        ''' Session data reference, stored as given without copying.
        ''' </summary>
        Private dadosSessaoField As sessionED

        ''' <summary>
        ''' Has the same name and type as the property on criterioFiscFptED, but nothing in this
        ''' class keeps the two in step; callers must assign it themselves.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer

        ''' <summary>
        ''' Presence flag for nroIntCritFiscFpt, set by the serializer when the element is read.
        ''' </summary>
        Private nroIntCritFiscFptFieldSpecified As Boolean

        ''' <summary>
        ''' Integer defaulting to 0; emitted only with nroIntTpDestCritFptFieldSpecified True.
        ''' </summary>
        Private nroIntTpDestCritFptField As Integer

        ''' <summary>
        ''' Presence flag for nroIntTpDestCritFpt.
        ''' </summary>
        Private nroIntTpDestCritFptFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set(ByVal value As Short)
                ' Stores without an equality check, then announces the change.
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
            Set(ByVal value As Boolean)
                ' Flag and value raise separate events, so a listener may see the value change
                ' before the flag does.
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set(ByVal value As controlePropriedades)
                ' Replacing the reference raises the event; edits inside the referenced object do
                ' not.
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                ' The same session object may be assigned to many items; serialization writes a
                ' separate copy for each.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntCritFiscFpt() As Integer
            Get
                Return Me.nroIntCritFiscFptField
            End Get
            Set(ByVal value As Integer)
                ' Example: an item with nroIntCritFiscFpt 7 and nroIntCritFiscFptSpecified True
                ' writes 7; with the flag False the element is omitted and a reader sees 0.
                Me.nroIntCritFiscFptField = value
                Me.RaisePropertyChanged("nroIntCritFiscFpt")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscFptSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscFptFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Marked XmlIgnore; never written as its own element.
                Me.nroIntCritFiscFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscFptSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntTpDestCritFpt() As Integer
            Get
                Return Me.nroIntTpDestCritFptField
            End Get
            Set(ByVal value As Integer)
                ' No range or uniqueness check; duplicate numbers across items in an array are
                ' accepted.
                Me.nroIntTpDestCritFptField = value
                Me.RaisePropertyChanged("nroIntTpDestCritFpt")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpDestCritFptSpecified() As Boolean
            Get
                Return Me.nroIntTpDestCritFptFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Must be True for nroIntTpDestCritFpt to reach the XML.
                Me.nroIntTpDestCritFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpDestCritFptSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Shared by all properties of this class; the property name in the event args identifies
        ''' which one changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same pattern as the other classes: each setter passes its own property name as a literal
        ''' string.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class destinoED
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' destinoED: a separate XML type whose 13 serialized elements are written in Order 0 to
        ''' 12; this first field references a nested object that is omitted from the XML when
        ''' Nothing.
        ''' </summary>
        Private avaliacaoEDField As avaliacaoED

        ''' <summary>
        ''' Short code paired with codGddTipoDestinoFieldSpecified.
        ''' </summary>
        Private codGddTipoDestinoField As Short

        Private codGddTipoDestinoFieldSpecified As Boolean

        Private controlePropriedadesField As controlePropriedades

        Private dadosSessaoField As sessionED

        ''' <summary>
        ''' Several plain string fields follow; each one is omitted from the XML when Nothing and
        ''' written as an empty element when empty.
        ''' </summary>
        Private descricaoField As String

        Private descricaoCriterioField As String

        Private descricaoGrupoFiscalizadoField As String

        Private descricaoItemFiscalizadoField As String

        Private descricaoProcessoField As String

        ''' <summary>
        ''' Date defaults to Date.MinValue; it is written as an xs:dateTime value only when
        ''' dthLimitePendenciaFieldSpecified is True, which keeps an unset date from going out as
        ''' that minimum.
        ''' </summary>
        Private dthLimitePendenciaField As Date

        ''' <summary>
        ''' Presence flag for the date; the serializer sets it to True when a dthLimitePendencia
        ''' element is read.
        ''' </summary>
        Private dthLimitePendenciaFieldSpecified As Boolean

        ''' <summary>
        ''' Nested media object reference; Nothing omits it.
        ''' </summary>
        Private midiaEDField As midiaED

        ''' <summary>
        ''' Integer identifier defaulting to 0, written only when its Specified flag is True.
        ''' </summary>
        Private nroIntAvaliacaoField As Integer

        Private nroIntAvaliacaoFieldSpecified As Boolean

        ''' <summary>
        ''' Integer identifier with the same presence rule as nroIntAvaliacao.
        ''' </summary>
        Private nroIntDestinoField As Integer

        Private nroIntDestinoFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property avaliacaoED() As avaliacaoED
            Get
                ' Returns the nested object by reference; callers that change it in place raise no
                ' notification here.
                Return Me.avaliacaoEDField
            End Get
            Set(ByVal value As avaliacaoED)
                ' Assigning Nothing removes the element from the next serialization and raises the
                ' event.
                Me.avaliacaoEDField = value
                Me.RaisePropertyChanged("avaliacaoED")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set(ByVal value As Short)
                ' Value and flag are independent; setting this does not mark it as present.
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
            Set(ByVal value As Boolean)
                ' Raises a change event under the flag's own name.
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set(ByVal value As controlePropriedades)
                ' Stores the reference as given.
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                ' Stores the session reference as given, with no copy.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set(ByVal value As String)
                ' No validation; the string is stored and announced as is.
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property descricaoCriterio() As String
            Get
                Return Me.descricaoCriterioField
            End Get
            Set(ByVal value As String)
                ' Stored as received, with no trimming.
                Me.descricaoCriterioField = value
                Me.RaisePropertyChanged("descricaoCriterio")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property descricaoGrupoFiscalizado() As String
            Get
                Return Me.descricaoGrupoFiscalizadoField
            End Get
            Set(ByVal value As String)
                ' Same plain store-and-notify pattern as the other strings.
                Me.descricaoGrupoFiscalizadoField = value
                Me.RaisePropertyChanged("descricaoGrupoFiscalizado")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property descricaoItemFiscalizado() As String
            Get
                Return Me.descricaoItemFiscalizadoField
            End Get
            Set(ByVal value As String)
                ' Same plain store-and-notify pattern.
                Me.descricaoItemFiscalizadoField = value
                Me.RaisePropertyChanged("descricaoItemFiscalizado")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property descricaoProcesso() As String
            Get
                Return Me.descricaoProcessoField
            End Get
            Set(ByVal value As String)
                ' Same plain store-and-notify pattern.
                Me.descricaoProcessoField = value
                Me.RaisePropertyChanged("descricaoProcesso")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property dthLimitePendencia() As Date
            Get
                ' Returns Date.MinValue when no date was set or received; check
                ' dthLimitePendenciaSpecified before using it.
                Return Me.dthLimitePendenciaField
            End Get
            Set(ByVal value As Date)
                ' The Kind of the Date is kept as given, and XmlSerializer writes the dateTime
                ' according to that Kind, so Local, Utc and Unspecified values can produce
                ' different text.
                Me.dthLimitePendenciaField = value
                Me.RaisePropertyChanged("dthLimitePendencia")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthLimitePendenciaSpecified() As Boolean
            Get
                Return Me.dthLimitePendenciaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting this to False suppresses the date element while keeping the stored
                ' value.
                Me.dthLimitePendenciaFieldSpecified = value
                Me.RaisePropertyChanged("dthLimitePendenciaSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property midiaED() As midiaED
            Get
                Return Me.midiaEDField
            End Get
            Set(ByVal value As midiaED)
                ' Replacing the reference raises the event; Nothing omits the element.
                Me.midiaEDField = value
                Me.RaisePropertyChanged("midiaED")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroIntAvaliacao() As Integer
            Get
                Return Me.nroIntAvaliacaoField
            End Get
            Set(ByVal value As Integer)
                ' Stored without checks; 0 is a valid stored value and is distinguished from
                ' "absent" only by nroIntAvaliacaoSpecified.
                Me.nroIntAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntAvaliacao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoSpecified() As Boolean
            Get
                Return Me.nroIntAvaliacaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Must be True for nroIntAvaliacao to be written.
                Me.nroIntAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntDestino() As Integer
            Get
                Return Me.nroIntDestinoField
            End Get
            Set(ByVal value As Integer)
                ' No range or uniqueness check is done here.
                Me.nroIntDestinoField = value
                Me.RaisePropertyChanged("nroIntDestino")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntDestinoSpecified() As Boolean
            Get
                Return Me.nroIntDestinoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Must be True for nroIntDestino to be written; a new instance starts with False.
                Me.nroIntDestinoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntDestinoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The one change event for all destinoED properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Passes the caller-supplied name through unchanged; nothing checks that it matches a real
        ''' property.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoHabED
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' criterioFiscalizacaoHabED: shares several members with criterioFiscFptED but is a
        ''' distinct XML type with its own identifier and an array of habTipoDestinoCriterioED
        ''' items; its elements are ordered 0 to 10.
        ''' </summary>
        Private ajudaField As String

        Private codGddNaturezaInfrField As SByte

        ''' <summary>
        ''' Presence flag for codGddNaturezaInfr, following the Specified convention.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean

        Private codGddTipoAvaliacaoField As Short

        ''' <summary>
        ''' Presence flag for codGddTipoAvaliacao.
        ''' </summary>
        Private codGddTipoAvaliacaoFieldSpecified As Boolean

        Private dadosSessaoField As sessionED

        Private descricaoField As String

        ''' <summary>
        ''' Declared before its backing field, which VB allows; Order 5 places these elements
        ''' between descricao (4) and indHomologacaoCaf (6) in the XML, whatever the position in
        ''' source. Each array item becomes its own repeated element, and a Nothing item is written
        ''' as xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("habTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified, IsNullable:=True, Order:=5)> _
        Public Property habTipoDestinoCriterioED() As habTipoDestinoCriterioED()
            Get
                ' Returns the live array; replacing an element in it raises no event.
                Return Me.habTipoDestinoCriterioEDField
            End Get
            Set(ByVal value As habTipoDestinoCriterioED())
                ' Assigning a new array, or Nothing, raises the event; with Nothing no
                ' habTipoDestinoCriterioED elements are written.
                Me.habTipoDestinoCriterioEDField = value
                Me.RaisePropertyChanged("habTipoDestinoCriterioED")
            End Set
        End Property

        ''' <summary>
        ''' Backing array for the property above; it starts as Nothing.
        ''' </summary>
        Private habTipoDestinoCriterioEDField() As habTipoDestinoCriterioED

        ''' <summary>
        ''' Text indicator kept as a string, as in criterioFiscFptED.
        ''' </summary>
        Private indHomologacaoCafField As String

        ''' <summary>
        ''' String field with the same null-omits rule as the other strings; it exists only in this
        ''' class, not in criterioFiscFptED.
        ''' </summary>
        Private indRelatorioProcessoFisicoField As String

        ''' <summary>
        ''' Integer identifier for this class, serialized at Order 8 when its Specified flag is
        ''' True.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer

        ''' <summary>
        ''' False until set by a caller or by the serializer on reading the element.
        ''' </summary>
        Private nroIntCritFiscHabFieldSpecified As Boolean

        ''' <summary>
        ''' Boolean whose default False is indistinguishable from "absent" without the flag below.
        ''' </summary>
        Private temAvaliacaoField As Boolean

        Private temAvaliacaoFieldSpecified As Boolean

        ''' <summary>
        ''' SByte code limited to -128 to 127, paired with tpSituacaoFieldSpecified.
        ''' </summary>
        Private tpSituacaoField As SByte

        Private tpSituacaoFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set(ByVal value As String)
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As SByte
            Get
                Return Me.codGddNaturezaInfrField
            End Get
            Set(ByVal value As SByte)
                ' Does not set codGddNaturezaInfrSpecified; both must be assigned for the value to
                ' be sent.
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
            Set(ByVal value As Boolean)
                ' Raises its own change event.
                Me.codGddNaturezaInfrFieldSpecified = value
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set(ByVal value As Short)
                ' Stored as given, with no range or code check.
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
            Set(ByVal value As Boolean)
                ' Must be True for codGddTipoAvaliacao to be written.
                Me.codGddTipoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoAvaliacaoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                ' Session reference, stored without copying.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set(ByVal value As String)
                ' Stored and announced with no validation.
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property indHomologacaoCaf() As String
            Get
                Return Me.indHomologacaoCafField
            End Get
            Set(ByVal value As String)
                ' Stored as given; announced even when unchanged.
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property indRelatorioProcessoFisico() As String
            Get
                Return Me.indRelatorioProcessoFisicoField
            End Get
            Set(ByVal value As String)
                ' Stored as given; Nothing omits the element at Order 7.
                Me.indRelatorioProcessoFisicoField = value
                Me.RaisePropertyChanged("indRelatorioProcessoFisico")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set(ByVal value As Integer)
                ' Example: assigning 15 with nroIntCritFiscHabSpecified left False writes no
                ' element, and a reader of that XML gets 0.
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Set to True by the serializer when the element is present in the input.
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property temAvaliacao() As Boolean
            Get
                Return Me.temAvaliacaoField
            End Get
            Set(ByVal value As Boolean)
                ' Written only when temAvaliacaoSpecified is also True.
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
            Set(ByVal value As Boolean)
                ' Raises its own change event.
                Me.temAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("temAvaliacaoSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set(ByVal value As SByte)
                ' Stored without a range check beyond what SByte itself enforces.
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
            Set(ByVal value As Boolean)
                ' Must be True for tpSituacao to be written at Order 10.
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Shared change event for every property of this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, as in the other classes, so derived types reuse the same property-name
        ''' strings.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' No handlers means RaiseEvent does nothing, so assignments during deserialization are
            ' harmless when nobody listens.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
