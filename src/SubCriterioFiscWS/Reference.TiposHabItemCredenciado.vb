' Defines XML-serializable data classes passed through SOAP calls. habServicoCriterioED nests a
' criterioFiscalizacaoHabED, which nests an array of habTipoDestinoCriterioED, and all four
' classes carry a sessionED. XmlSerializer maps each public property to an unqualified child
' element, in the sequence set by its Order value. For every value-type element it checks a paired
' Specified flag to decide whether the element is written. Each setter stores its value and then
' raises PropertyChanged with its own property name. Option Strict Off lets narrowing assignments
' compile, so range errors appear only at run time.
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
    ''' Marks habServicoCriterioED for XmlSerializer, whose XmlType attribute places the type in the
    ''' service's target namespace, and for runtime serialization through Serializable.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' DesignerCategory set to code keeps the designer from opening the class as a component
    ''' surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class habServicoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for ajuda. String members have no Specified flag because XmlSerializer
        ''' already omits the element when the value is Nothing. An empty string is written as an
        ''' empty element, so the service can tell Nothing and empty apart.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Holds codServKgid154, a Short limited to -32768 through 32767. Its default of 0 looks
        ''' the same as a value that was never set, which is why the presence flag below exists.
        ''' </summary>
        Private codServKgid154Field As Short
        
        ''' <summary>
        ''' Presence flag read by the serializer for codServKgid154. On write, the element is
        ''' emitted only when this is True. On read, the serializer sets it to True when the element
        ''' appears. Example: assigning codServKgid154 = 5 while this stays False produces XML with
        ''' no codServKgid154 element at all.
        ''' </summary>
        Private codServKgid154FieldSpecified As Boolean
        
        ''' <summary>
        ''' Session data sent with the record. A Nothing reference makes the serializer omit the
        ''' dadosSessao element entirely.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Nested criterion written as a child element. The serializer recurses into its
        ''' properties, including its habTipoDestinoCriterioED array, so this one reference emits
        ''' the whole nested graph.
        ''' </summary>
        Private habCriterioFiscalizacaoEDField As criterioFiscalizacaoHabED
        
        ''' <summary>
        ''' Nested habServicoED, serialized recursively like the criterion above and omitted when
        ''' Nothing.
        ''' </summary>
        Private habServicoEDField As habServicoED
        
        ''' <summary>
        ''' Paired with nroIntCritFiscHabFieldSpecified. The Integer default 0 is sent only if that
        ''' flag is True.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paired with nroIntServicoCriterioHabFieldSpecified. Without the flag, a key of 0 and a
        ''' missing key reach the service the same way, as no element.
        ''' </summary>
        Private nroIntServicoCriterioHabField As Integer
        
        Private nroIntServicoCriterioHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte holds -128 through 127. Under Option Strict Off, assigning an Integer variable
        ''' holding 200 compiles, but the conversion throws OverflowException at the call site, so
        ''' the setter never runs and no event is raised.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                ' Getters return the stored field as is, with no validation or defaulting. Reading
                ' a value-type property whose Specified flag is False yields the type's default,
                ' not a value from the service.
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                ' The event is raised after the assignment, so a handler that reads ajuda inside
                ' PropertyChanged sees the new value. It fires on every set, even when the new
                ' value equals the old one.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codServKgid154() As Short
            Get
                Return Me.codServKgid154Field
            End Get
            Set
                Me.codServKgid154Field = value
                ' Changing the value leaves codServKgid154Specified untouched. Both must be set
                ' for the value to reach the wire.
                Me.RaisePropertyChanged("codServKgid154")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codServKgid154Specified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. The serializer still finds it
                ' by name, the property name plus Specified, so renaming either side silently
                ' breaks the pairing and the value is then always written.
                Return Me.codServKgid154FieldSpecified
            End Get
            Set
                Me.codServKgid154FieldSpecified = value
                ' The flag raises its own notification under the Specified name. A listener
                ' filtering on codServKgid154 is therefore not told when only the element's
                ' inclusion changes.
                Me.RaisePropertyChanged("codServKgid154Specified")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property habServicoED() As habServicoED
            Get
                ' Returns the stored reference itself. Edits made through the returned object
                ' change this record's nested data without raising PropertyChanged on this record.
                Return Me.habServicoEDField
            End Get
            Set
                Me.habServicoEDField = value
                Me.RaisePropertyChanged("habServicoED")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                ' Order values here run 0 through 7 across the serialized members. XmlSerializer
                ' requires Order on every serialized member once any member uses it, so a newly
                ' added serialized property needs one too.
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                ' Deserialization assigns this flag through the setter, so reading a response also
                ' runs RaisePropertyChanged for every element found.
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tpSituacao() As SByte
            Get
                ' SByte maps to the schema byte type. A response carrying a tpSituacao outside
                ' -128..127 makes deserialization throw instead of truncating the value.
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        '''<comentarios/>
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
        ''' Subscribers attach to one instance only. Nothing here forwards notifications from nested
        ''' objects such as dadosSessao or habCriterioFiscalizacaoED, so edits inside them are not
        ''' reported by this record.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by every setter in the class; Protected lets a derived class raise notifications
        ''' for its own properties. Handlers run synchronously on the caller's thread. An exception
        ''' from a handler propagates out of the setter after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters behave the same
            ' whether or not anything listens.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class tipoDestinoCriterioCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' tipoDestinoCriterioCredenciadoED follows the same pattern, with four serialized elements
        ''' at Order 0 through 3. codGddTipoDestino is a Short whose element is written only when
        ''' its Specified flag is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same sessionED type used by the other classes. Nothing omits the element; otherwise the
        ''' serializer writes whatever graph it references.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' nroIntCritFiscCreden with its flag: a value of 0 with the flag True sends an explicit 0,
        ''' while a flag left False sends nothing. This lets the service tell zero from missing.
        ''' </summary>
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Third key of this record, governed by nroIntTpDesCritCredFieldSpecified in the same way.
        ''' </summary>
        Private nroIntTpDesCritCredField As Integer
        
        Private nroIntTpDesCritCredFieldSpecified As Boolean
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                ' Assigning True here without also setting codGddTipoDestino sends the default 0
                ' as if it were a real code.
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscCreden() As Integer
            Get
                Return Me.nroIntCritFiscCredenField
            End Get
            Set
                Me.nroIntCritFiscCredenField = value
                Me.RaisePropertyChanged("nroIntCritFiscCreden")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTpDesCritCred() As Integer
            Get
                ' nroIntTpDesCritCred has Order 3, the last element. The wire sequence is always
                ' codGddTipoDestino, dadosSessao, nroIntCritFiscCreden, nroIntTpDesCritCred,
                ' whatever order the properties are assigned in.
                Return Me.nroIntTpDesCritCredField
            End Get
            Set
                Me.nroIntTpDesCritCredField = value
                Me.RaisePropertyChanged("nroIntTpDesCritCred")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpDesCritCredSpecified() As Boolean
            Get
                Return Me.nroIntTpDesCritCredFieldSpecified
            End Get
            Set
                Me.nroIntTpDesCritCredFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpDesCritCredSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and helper, because the classes share no base type
        ''' beyond Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class itemCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' itemCredenciadoED carries eleven serialized elements at Order 0 through 10. Six are
        ''' value types, each with a Specified flag. Four strings and a sessionED rely on Nothing to
        ''' be omitted.
        ''' </summary>
        Private codGddGrupoGenericoField As Short
        
        Private codGddGrupoGenericoFieldSpecified As Boolean
        
        ''' <summary>
        ''' codTipoCredenciado is a Short code independent of the descricaoTipoCredenciado string.
        ''' Setting one does not update the other.
        ''' </summary>
        Private codTipoCredenciadoField As Short
        
        Private codTipoCredenciadoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoTipoCredenciadoField As String
        
        Private grupoField As String
        
        ''' <summary>
        ''' indHomologacaoCaf is an unrestricted String on the wire. Nothing here checks its
        ''' content, so whatever the caller assigns is sent unchanged.
        ''' </summary>
        Private indHomologacaoCafField As String
        
        Private nroIntItemCredenField As Integer
        
        Private nroIntItemCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short-typed code. Assigning from a wider numeric variable compiles under Option Strict
        ''' Off but throws OverflowException when the value falls outside -32768..32767.
        ''' </summary>
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        ''' <summary>
        ''' Another Short code, with the same range rule and its own Specified flag.
        ''' </summary>
        Private tpProfisKgid206Field As Short
        
        Private tpProfisKgid206FieldSpecified As Boolean
        
        ''' <summary>
        ''' Same SByte status as in habServicoCriterioED, kept as a separate field on this type.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddGrupoGenerico() As Short
            Get
                Return Me.codGddGrupoGenericoField
            End Get
            Set
                Me.codGddGrupoGenericoField = value
                Me.RaisePropertyChanged("codGddGrupoGenerico")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddGrupoGenericoSpecified() As Boolean
            Get
                Return Me.codGddGrupoGenericoFieldSpecified
            End Get
            Set
                Me.codGddGrupoGenericoFieldSpecified = value
                Me.RaisePropertyChanged("codGddGrupoGenericoSpecified")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codTipoCredenciado() As Short
            Get
                Return Me.codTipoCredenciadoField
            End Get
            Set
                Me.codTipoCredenciadoField = value
                Me.RaisePropertyChanged("codTipoCredenciado")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricaoTipoCredenciado() As String
            Get
                Return Me.descricaoTipoCredenciadoField
            End Get
            Set
                Me.descricaoTipoCredenciadoField = value
                Me.RaisePropertyChanged("descricaoTipoCredenciado")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property grupo() As String
            Get
                Return Me.grupoField
            End Get
            Set
                Me.grupoField = value
                Me.RaisePropertyChanged("grupo")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntItemCreden() As Integer
            Get
                ' nroIntItemCreden at Order 7 is the only Integer element of this class. It is
                ' written only when nroIntItemCredenSpecified is True.
                Return Me.nroIntItemCredenField
            End Get
            Set
                Me.nroIntItemCredenField = value
                Me.RaisePropertyChanged("nroIntItemCreden")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tpCredenKgid213() As Short
            Get
                Return Me.tpCredenKgid213Field
            End Get
            Set
                Me.tpCredenKgid213Field = value
                Me.RaisePropertyChanged("tpCredenKgid213")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpCredenKgid213Specified() As Boolean
            Get
                ' The flag for tpCredenKgid213. After a response is read, False here means the
                ' service sent no such element, and the getter then returns 0.
                Return Me.tpCredenKgid213FieldSpecified
            End Get
            Set
                Me.tpCredenKgid213FieldSpecified = value
                Me.RaisePropertyChanged("tpCredenKgid213Specified")
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property tpProfisKgid206() As Short
            Get
                Return Me.tpProfisKgid206Field
            End Get
            Set
                Me.tpProfisKgid206Field = value
                Me.RaisePropertyChanged("tpProfisKgid206")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        ''' Notification plumbing identical to the other classes; only direct assignments to this
        ''' record's properties are reported.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoHabED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' criterioFiscalizacaoHabED has eleven serialized elements at Order 0 through 10 and is
        ''' the type nested in habServicoCriterioED. Its ajuda string is omitted when Nothing.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Second SByte in this class, limited to -128..127 and paired with
        ''' codGddNaturezaInfrFieldSpecified.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Array of habTipoDestinoCriterioED items. Because the property uses XmlElement rather
        ''' than XmlArray, items are written as repeated sibling elements named
        ''' habTipoDestinoCriterioED directly under this criterion, with no wrapping list element.
        ''' </summary>
        Private habTipoDestinoCriterioEDField() As habTipoDestinoCriterioED
        
        Private indHomologacaoCafField As String
        
        Private indRelatorioProcessoFisicoField As String
        
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' temAvaliacao is a Boolean, so False and absent look the same without
        ''' temAvaliacaoSpecified. A request that must send an explicit False needs that flag set to
        ''' True.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute("habTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=5)>  _
        Public Property habTipoDestinoCriterioED() As habTipoDestinoCriterioED()
            Get
                ' Returns the stored array itself. Replacing an item in place, such as assigning a
                ' new object to index 0, changes what is serialized but raises no PropertyChanged,
                ' because only assigning a whole array goes through the setter.
                Return Me.habTipoDestinoCriterioEDField
            End Get
            Set
                ' IsNullable on this element means a Nothing entry inside the array is written as
                ' an element marked xsi:nil rather than dropped. A three-item array with Nothing
                ' in the middle still yields three elements.
                Me.habTipoDestinoCriterioEDField = value
                Me.RaisePropertyChanged("habTipoDestinoCriterioED")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property indRelatorioProcessoFisico() As String
            Get
                ' indRelatorioProcessoFisico is a plain String at Order 7. A Nothing value omits
                ' it, and an empty string sends an empty element.
                Return Me.indRelatorioProcessoFisicoField
            End Get
            Set
                Me.indRelatorioProcessoFisicoField = value
                Me.RaisePropertyChanged("indRelatorioProcessoFisico")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                ' nroIntCritFiscHab appears both here and on habServicoCriterioED, with
                ' independent fields and flags. Setting one never copies the value to the other.
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        '''<comentarios/>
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
        
        '''<comentarios/>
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
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                ' tpSituacao at Order 10 is the last element of this class. As an SByte it accepts
                ' only -128..127 on assignment and on read.
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        '''<comentarios/>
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
            ' Same synchronous, after-assignment notification used by every setter in this class.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
