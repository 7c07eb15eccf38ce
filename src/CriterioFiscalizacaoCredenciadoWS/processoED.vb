' Holds one process record that is exchanged as XML: a session object plus thirty-six scalar
' values, each exposed as a public property over a private field. XmlSerializer writes the
' elements unqualified, in the fixed sequence set by each Order value from 0 to 36. Each of the
' thirty-four numeric values has a companion Boolean flag that decides whether its element is
' written at all. The serializer sets that flag when it reads the element back. Every setter,
' whether for a value or a flag, stores the new value and then calls one shared helper that raises
' PropertyChanged, so bound listeners see every assignment.
Namespace CriterioFiscalizacaoCredenciadoWS
''' <summary>
''' DebuggerStepThrough makes the debugger step over these accessors. XmlType puts the type itself
''' in the given namespace, while the Unqualified form on each element below keeps the child
''' elements out of that namespace.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")> _
Public Class processoED
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Nothing by default. While it is Nothing, the dadosSessao element is left out when writing,
    ''' and it stays Nothing after reading XML that lacks the element.
    ''' </summary>
    Private dadosSessaoField As sessionED

    ''' <summary>
    ''' SByte holds -128 to 127 and is read and written as xs:byte. An incoming element holding 200
    ''' makes the read fail rather than wrap around.
    ''' </summary>
    Private k80BloqCancField As SByte

    ''' <summary>
    ''' Starts False, so a newly built instance writes no k80BloqCanc element until this flag is set
    ''' to True, whatever the field holds.
    ''' </summary>
    Private k80BloqCancFieldSpecified As Boolean

    ''' <summary>
    ''' Together with its flag, this value gives three states on the wire: absent when the flag is
    ''' False, or present with a value from -128 to 127.
    ''' </summary>
    Private k80Bool3Field As SByte

    Private k80Bool3FieldSpecified As Boolean

    Private k80Bool4Field As SByte

    Private k80Bool4FieldSpecified As Boolean

    Private k80CanceladoField As SByte

    Private k80CanceladoFieldSpecified As Boolean

    ''' <summary>
    ''' String values have no Specified companion. Nothing leaves the element out, and any other
    ''' value is written as is.
    ''' </summary>
    Private k80ClienteField As String

    ''' <summary>
    ''' Short holds -32768 to 32767 and maps to xs:short. An incoming 40000 fails the read instead
    ''' of being truncated.
    ''' </summary>
    Private k80CodTrans1Field As Short

    Private k80CodTrans1FieldSpecified As Boolean

    Private k80CodTrans2Field As Short

    Private k80CodTrans2FieldSpecified As Boolean

    ''' <summary>
    ''' Long maps to xs:long, so the full 64-bit range passes through in both directions without
    ''' narrowing.
    ''' </summary>
    Private k80ConferenteField As Long

    Private k80ConferenteFieldSpecified As Boolean

    ''' <summary>
    ''' Integer maps to xs:int, with a range of -2147483648 to 2147483647.
    ''' </summary>
    Private k80DiaJul1Field As Integer

    Private k80DiaJul1FieldSpecified As Boolean

    Private k80DiaJul2Field As Integer

    Private k80DiaJul2FieldSpecified As Boolean

    Private k80FillerField As SByte

    Private k80FillerFieldSpecified As Boolean

    Private k80HmsConcField As Integer

    Private k80HmsConcFieldSpecified As Boolean

    Private k80HoraEncerField As Integer

    Private k80HoraEncerFieldSpecified As Boolean

    Private k80HoraInicioField As Integer

    Private k80HoraInicioFieldSpecified As Boolean

    Private k80MotivoField As Short

    Private k80MotivoFieldSpecified As Boolean

    Private k80MunBloqueioField As Integer

    Private k80MunBloqueioFieldSpecified As Boolean

    Private k80NroProcessoField As Long

    Private k80NroProcessoFieldSpecified As Boolean

    Private k80Nroseq1Field As Integer

    Private k80Nroseq1FieldSpecified As Boolean

    Private k80Nroseq2Field As Integer

    Private k80Nroseq2FieldSpecified As Boolean

    Private k80OrdConfNokField As Short

    Private k80OrdConfNokFieldSpecified As Boolean

    Private k80OrdProxServField As Short

    Private k80OrdProxServFieldSpecified As Boolean

    Private k80OrdSrvConcField As Short

    Private k80OrdSrvConcFieldSpecified As Boolean

    ''' <summary>
    ''' Like k80Cliente, it has no flag field, so presence on the wire depends only on whether the
    ''' reference is Nothing.
    ''' </summary>
    Private k80PlacaField As String

    ''' <summary>
    ''' The Integer that follows the string at Order 23. It keeps its own flag at the next field, so
    ''' it is omitted by default like the other numbers.
    ''' </summary>
    Private k80PointerField As Integer

    Private k80PointerFieldSpecified As Boolean

    Private k80SamdConcField As Integer

    Private k80SamdConcFieldSpecified As Boolean

    Private k80SamdEncerField As Integer

    Private k80SamdEncerFieldSpecified As Boolean

    Private k80SamdInicioField As Integer

    Private k80SamdInicioFieldSpecified As Boolean

    Private k80SamdRemuField As Integer

    Private k80SamdRemuFieldSpecified As Boolean

    Private k80SemBlField As SByte

    Private k80SemBlFieldSpecified As Boolean

    Private k80SituacaoField As Short

    Private k80SituacaoFieldSpecified As Boolean

    Private k80SuspensoField As SByte

    Private k80SuspensoFieldSpecified As Boolean

    Private k80TemVistoriaField As SByte

    Private k80TemVistoriaFieldSpecified As Boolean

    Private k80TipoProcessoField As Integer

    Private k80TipoProcessoFieldSpecified As Boolean

    Private k80UsuarioField As Long

    Private k80UsuarioFieldSpecified As Boolean

    Private k80VistoriaDispField As SByte

    Private k80VistoriaDispFieldSpecified As Boolean

    Private k80VistoriadorField As Long

    ''' <summary>
    ''' The last flag field. Its property closes the Order sequence at 36, so a new serialized
    ''' property placed after it would take Order 37.
    ''' </summary>
    Private k80VistoriadorFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property dadosSessao() As sessionED
        Get
            Return Me.dadosSessaoField
        End Get
        Set(value As sessionED)
            ' No null check is made. Nothing is stored as given, and it later makes the serializer
            ' omit the element.
            Me.dadosSessaoField = value
            ' The literal must match the property name exactly. If the property is renamed without
            ' updating this string, listeners that filter on the name stop seeing the change.
            Me.RaisePropertyChanged("dadosSessao")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property k80BloqCanc() As SByte
        Get
            ' Returns the raw field whatever k80BloqCancSpecified says. An absent element
            ' therefore reads back as 0, the same as an element holding 0, and only the flag tells
            ' them apart.
            Return Me.k80BloqCancField
        End Get
        Set(value As SByte)
            ' Assigning a value leaves k80BloqCancSpecified untouched. A caller who sets
            ' k80BloqCanc = 1 but never sets the flag still gets XML without the element.
            Me.k80BloqCancField = value
            ' Raised on every assignment, even when the new value equals the stored one, because
            ' the setter does no comparison.
            Me.RaisePropertyChanged("k80BloqCanc")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80BloqCancSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML. The serializer consults it by naming
            ' convention before writing k80BloqCanc.
            Return Me.k80BloqCancFieldSpecified
        End Get
        Set(value As Boolean)
            ' During a read the serializer assigns True here when the element is present. That
            ' assignment runs through this setter, so it also raises a notification.
            Me.k80BloqCancFieldSpecified = value
            Me.RaisePropertyChanged("k80BloqCancSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property k80Bool3() As SByte
        Get
            Return Me.k80Bool3Field
        End Get
        Set(value As SByte)
            ' Setting both the value and its flag raises two notifications, one named k80Bool3 and
            ' one named k80Bool3Specified, in whatever order the caller makes the assignments.
            Me.k80Bool3Field = value
            Me.RaisePropertyChanged("k80Bool3")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80Bool3Specified() As Boolean
        Get
            Return Me.k80Bool3FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80Bool3FieldSpecified = value
            Me.RaisePropertyChanged("k80Bool3Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property k80Bool4() As SByte
        Get
            Return Me.k80Bool4Field
        End Get
        Set(value As SByte)
            ' Follows the same pattern as k80Bool3. The stored SByte is returned as is, with no
            ' check that it is 0 or 1.
            Me.k80Bool4Field = value
            Me.RaisePropertyChanged("k80Bool4")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80Bool4Specified() As Boolean
        Get
            Return Me.k80Bool4FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80Bool4FieldSpecified = value
            Me.RaisePropertyChanged("k80Bool4Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    Public Property k80Cancelado() As SByte
        Get
            Return Me.k80CanceladoField
        End Get
        Set(value As SByte)
            ' Any SByte is accepted. No range or set of allowed values is enforced here, so
            ' validation, if any, happens outside this type.
            Me.k80CanceladoField = value
            Me.RaisePropertyChanged("k80Cancelado")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80CanceladoSpecified() As Boolean
        Get
            Return Me.k80CanceladoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80CanceladoFieldSpecified = value
            Me.RaisePropertyChanged("k80CanceladoSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
    Public Property k80Cliente() As String
        Get
            ' Returns Nothing when the element was absent on read, so callers must handle a null
            ' string rather than an empty default.
            Return Me.k80ClienteField
        End Get
        Set(value As String)
            ' Because no flag exists, setting the string to Nothing is the only way to drop the
            ' k80Cliente element from the output.
            Me.k80ClienteField = value
            Me.RaisePropertyChanged("k80Cliente")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
    Public Property k80CodTrans1() As Short
        Get
            Return Me.k80CodTrans1Field
        End Get
        Set(value As Short)
            ' Example: setting k80CodTrans1 = 5 and k80CodTrans1Specified = True writes a
            ' k80CodTrans1 element holding 5. With the flag left False, nothing is written for it.
            Me.k80CodTrans1Field = value
            Me.RaisePropertyChanged("k80CodTrans1")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80CodTrans1Specified() As Boolean
        Get
            Return Me.k80CodTrans1FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80CodTrans1FieldSpecified = value
            Me.RaisePropertyChanged("k80CodTrans1Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
    Public Property k80CodTrans2() As Short
        Get
            Return Me.k80CodTrans2Field
        End Get
        Set(value As Short)
            ' Stored independently of k80CodTrans1. Neither setter reads or changes the other's
            ' field or flag.
            Me.k80CodTrans2Field = value
            Me.RaisePropertyChanged("k80CodTrans2")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80CodTrans2Specified() As Boolean
        Get
            Return Me.k80CodTrans2FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80CodTrans2FieldSpecified = value
            Me.RaisePropertyChanged("k80CodTrans2Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
    Public Property k80Conferente() As Long
        Get
            Return Me.k80ConferenteField
        End Get
        Set(value As Long)
            ' The value is written only when k80ConferenteSpecified is True. A Long value of 0
            ' with the flag set is written explicitly as 0.
            Me.k80ConferenteField = value
            Me.RaisePropertyChanged("k80Conferente")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80ConferenteSpecified() As Boolean
        Get
            Return Me.k80ConferenteFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80ConferenteFieldSpecified = value
            Me.RaisePropertyChanged("k80ConferenteSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)> _
    Public Property k80DiaJul1() As Integer
        Get
            Return Me.k80DiaJul1Field
        End Get
        Set(value As Integer)
            ' A plain Integer store. Any Integer value is accepted, and no interpretation or range
            ' check is applied by this type.
            Me.k80DiaJul1Field = value
            Me.RaisePropertyChanged("k80DiaJul1")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80DiaJul1Specified() As Boolean
        Get
            Return Me.k80DiaJul1FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80DiaJul1FieldSpecified = value
            Me.RaisePropertyChanged("k80DiaJul1Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)> _
    Public Property k80DiaJul2() As Integer
        Get
            Return Me.k80DiaJul2Field
        End Get
        Set(value As Integer)
            ' The flag for this value is separate from the k80DiaJul1 flag, so one element can be
            ' present while the other is absent.
            Me.k80DiaJul2Field = value
            Me.RaisePropertyChanged("k80DiaJul2")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80DiaJul2Specified() As Boolean
        Get
            Return Me.k80DiaJul2FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80DiaJul2FieldSpecified = value
            Me.RaisePropertyChanged("k80DiaJul2Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)> _
    Public Property k80Filler() As SByte
        Get
            Return Me.k80FillerField
        End Get
        Set(value As SByte)
            ' Serialized exactly like the other SByte members, with no special handling in this
            ' type.
            Me.k80FillerField = value
            Me.RaisePropertyChanged("k80Filler")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80FillerSpecified() As Boolean
        Get
            Return Me.k80FillerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80FillerFieldSpecified = value
            Me.RaisePropertyChanged("k80FillerSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)> _
    Public Property k80HmsConc() As Integer
        Get
            Return Me.k80HmsConcField
        End Get
        Set(value As Integer)
            ' After reading XML that lacks this element, the field keeps whatever it held before,
            ' which is 0 for a fresh instance, and k80HmsConcSpecified stays False.
            Me.k80HmsConcField = value
            Me.RaisePropertyChanged("k80HmsConc")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80HmsConcSpecified() As Boolean
        Get
            Return Me.k80HmsConcFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80HmsConcFieldSpecified = value
            Me.RaisePropertyChanged("k80HmsConcSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)> _
    Public Property k80HoraEncer() As Integer
        Get
            Return Me.k80HoraEncerField
        End Get
        Set(value As Integer)
            ' k80HoraEncer and k80HoraInicio share no logic. This type never checks any ordering
            ' or relationship between the two values.
            Me.k80HoraEncerField = value
            Me.RaisePropertyChanged("k80HoraEncer")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80HoraEncerSpecified() As Boolean
        Get
            Return Me.k80HoraEncerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80HoraEncerFieldSpecified = value
            Me.RaisePropertyChanged("k80HoraEncerSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)> _
    Public Property k80HoraInicio() As Integer
        Get
            Return Me.k80HoraInicioField
        End Get
        Set(value As Integer)
            ' Written at Order 14, right after k80HoraEncer at 13, so the output places the encer
            ' element before the inicio one.
            Me.k80HoraInicioField = value
            Me.RaisePropertyChanged("k80HoraInicio")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80HoraInicioSpecified() As Boolean
        Get
            Return Me.k80HoraInicioFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80HoraInicioFieldSpecified = value
            Me.RaisePropertyChanged("k80HoraInicioSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)> _
    Public Property k80Motivo() As Short
        Get
            Return Me.k80MotivoField
        End Get
        Set(value As Short)
            ' Example: a read of XML containing a k80Motivo element holding 0 sets the value to 0
            ' and the flag to True. Missing XML leaves the value at 0 and the flag False.
            Me.k80MotivoField = value
            Me.RaisePropertyChanged("k80Motivo")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80MotivoSpecified() As Boolean
        Get
            Return Me.k80MotivoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80MotivoFieldSpecified = value
            Me.RaisePropertyChanged("k80MotivoSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)> _
    Public Property k80MunBloqueio() As Integer
        Get
            Return Me.k80MunBloqueioField
        End Get
        Set(value As Integer)
            ' The Integer value is kept exactly as assigned, and its presence in XML is controlled
            ' only by k80MunBloqueioSpecified.
            Me.k80MunBloqueioField = value
            Me.RaisePropertyChanged("k80MunBloqueio")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80MunBloqueioSpecified() As Boolean
        Get
            Return Me.k80MunBloqueioFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80MunBloqueioFieldSpecified = value
            Me.RaisePropertyChanged("k80MunBloqueioSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)> _
    Public Property k80NroProcesso() As Long
        Get
            Return Me.k80NroProcessoField
        End Get
        Set(value As Long)
            ' A 64-bit value. Like the other Long fields it is omitted unless
            ' k80NroProcessoSpecified is True, even when a nonzero number has been assigned.
            Me.k80NroProcessoField = value
            Me.RaisePropertyChanged("k80NroProcesso")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80NroProcessoSpecified() As Boolean
        Get
            Return Me.k80NroProcessoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80NroProcessoFieldSpecified = value
            Me.RaisePropertyChanged("k80NroProcessoSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)> _
    Public Property k80Nroseq1() As Integer
        Get
            Return Me.k80Nroseq1Field
        End Get
        Set(value As Integer)
            ' k80Nroseq1 and k80Nroseq2 are written at Orders 18 and 19. Each is independent and
            ' has its own flag.
            Me.k80Nroseq1Field = value
            Me.RaisePropertyChanged("k80Nroseq1")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80Nroseq1Specified() As Boolean
        Get
            Return Me.k80Nroseq1FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80Nroseq1FieldSpecified = value
            Me.RaisePropertyChanged("k80Nroseq1Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)> _
    Public Property k80Nroseq2() As Integer
        Get
            Return Me.k80Nroseq2Field
        End Get
        Set(value As Integer)
            Me.k80Nroseq2Field = value
            Me.RaisePropertyChanged("k80Nroseq2")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80Nroseq2Specified() As Boolean
        Get
            Return Me.k80Nroseq2FieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80Nroseq2FieldSpecified = value
            Me.RaisePropertyChanged("k80Nroseq2Specified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)> _
    Public Property k80OrdConfNok() As Short
        Get
            Return Me.k80OrdConfNokField
        End Get
        Set(value As Short)
            ' The Short and its flag both default to 0 and False, so a blank instance contributes
            ' nothing for this element.
            Me.k80OrdConfNokField = value
            Me.RaisePropertyChanged("k80OrdConfNok")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80OrdConfNokSpecified() As Boolean
        Get
            Return Me.k80OrdConfNokFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80OrdConfNokFieldSpecified = value
            Me.RaisePropertyChanged("k80OrdConfNokSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)> _
    Public Property k80OrdProxServ() As Short
        Get
            Return Me.k80OrdProxServField
        End Get
        Set(value As Short)
            ' Values outside the Short range cannot be assigned without an explicit conversion,
            ' which raises an overflow for out-of-range numbers under default checked arithmetic.
            Me.k80OrdProxServField = value
            Me.RaisePropertyChanged("k80OrdProxServ")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80OrdProxServSpecified() As Boolean
        Get
            Return Me.k80OrdProxServFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80OrdProxServFieldSpecified = value
            Me.RaisePropertyChanged("k80OrdProxServSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)> _
    Public Property k80OrdSrvConc() As Short
        Get
            Return Me.k80OrdSrvConcField
        End Get
        Set(value As Short)
            ' As with every setter, the notification is raised after the field has been updated,
            ' so a handler reading the property sees the new value.
            Me.k80OrdSrvConcField = value
            Me.RaisePropertyChanged("k80OrdSrvConc")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80OrdSrvConcSpecified() As Boolean
        Get
            Return Me.k80OrdSrvConcFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80OrdSrvConcFieldSpecified = value
            Me.RaisePropertyChanged("k80OrdSrvConcSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)> _
    Public Property k80Placa() As String
        Get
            Return Me.k80PlacaField
        End Get
        Set(value As String)
            ' Because every serialized member carries an Order, any serialized property added to
            ' this class must also get one. Otherwise the serializer refuses to build a mapping
            ' for the type.
            Me.k80PlacaField = value
            Me.RaisePropertyChanged("k80Placa")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)> _
    Public Property k80Pointer() As Integer
        Get
            Return Me.k80PointerField
        End Get
        Set(value As Integer)
            ' An ordinary Integer store. The value is written only when k80PointerSpecified is
            ' True.
            Me.k80PointerField = value
            Me.RaisePropertyChanged("k80Pointer")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80PointerSpecified() As Boolean
        Get
            Return Me.k80PointerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80PointerFieldSpecified = value
            Me.RaisePropertyChanged("k80PointerSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)> _
    Public Property k80SamdConc() As Integer
        Get
            Return Me.k80SamdConcField
        End Get
        Set(value As Integer)
            ' One of four Integer values at Orders 25 to 28. Each has its own flag, so any subset
            ' of them can appear in the XML.
            Me.k80SamdConcField = value
            Me.RaisePropertyChanged("k80SamdConc")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SamdConcSpecified() As Boolean
        Get
            Return Me.k80SamdConcFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SamdConcFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdConcSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=26)> _
    Public Property k80SamdEncer() As Integer
        Get
            Return Me.k80SamdEncerField
        End Get
        Set(value As Integer)
            ' The setter accepts the value without relating it to k80SamdConc or k80SamdInicio.
            Me.k80SamdEncerField = value
            Me.RaisePropertyChanged("k80SamdEncer")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SamdEncerSpecified() As Boolean
        Get
            Return Me.k80SamdEncerFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SamdEncerFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdEncerSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=27)> _
    Public Property k80SamdInicio() As Integer
        Get
            Return Me.k80SamdInicioField
        End Get
        Set(value As Integer)
            ' The k80SamdInicioSpecified flag must be set alongside this value for it to reach the
            ' wire.
            Me.k80SamdInicioField = value
            Me.RaisePropertyChanged("k80SamdInicio")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SamdInicioSpecified() As Boolean
        Get
            Return Me.k80SamdInicioFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SamdInicioFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdInicioSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=28)> _
    Public Property k80SamdRemu() As Integer
        Get
            Return Me.k80SamdRemuField
        End Get
        Set(value As Integer)
            ' The last of the four Integer values in the 25 to 28 sequence, written just before
            ' the SByte at Order 29.
            Me.k80SamdRemuField = value
            Me.RaisePropertyChanged("k80SamdRemu")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SamdRemuSpecified() As Boolean
        Get
            Return Me.k80SamdRemuFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SamdRemuFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdRemuSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=29)> _
    Public Property k80SemBl() As SByte
        Get
            Return Me.k80SemBlField
        End Get
        Set(value As SByte)
            ' The SByte store accepts any value from -128 to 127.
            Me.k80SemBlField = value
            Me.RaisePropertyChanged("k80SemBl")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SemBlSpecified() As Boolean
        Get
            Return Me.k80SemBlFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SemBlFieldSpecified = value
            Me.RaisePropertyChanged("k80SemBlSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=30)> _
    Public Property k80Situacao() As Short
        Get
            Return Me.k80SituacaoField
        End Get
        Set(value As Short)
            ' Kept as a Short. No mapping to named states exists in this type, so callers see only
            ' the raw number.
            Me.k80SituacaoField = value
            Me.RaisePropertyChanged("k80Situacao")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SituacaoSpecified() As Boolean
        Get
            Return Me.k80SituacaoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SituacaoFieldSpecified = value
            Me.RaisePropertyChanged("k80SituacaoSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=31)> _
    Public Property k80Suspenso() As SByte
        Get
            Return Me.k80SuspensoField
        End Get
        Set(value As SByte)
            ' The flag and value setters are independent. Clearing k80SuspensoSpecified later
            ' suppresses the element again without resetting the stored value.
            Me.k80SuspensoField = value
            Me.RaisePropertyChanged("k80Suspenso")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80SuspensoSpecified() As Boolean
        Get
            Return Me.k80SuspensoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80SuspensoFieldSpecified = value
            Me.RaisePropertyChanged("k80SuspensoSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=32)> _
    Public Property k80TemVistoria() As SByte
        Get
            Return Me.k80TemVistoriaField
        End Get
        Set(value As SByte)
            ' The value survives a False flag. Toggling the flag back to True writes the same
            ' number that was assigned earlier.
            Me.k80TemVistoriaField = value
            Me.RaisePropertyChanged("k80TemVistoria")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80TemVistoriaSpecified() As Boolean
        Get
            Return Me.k80TemVistoriaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80TemVistoriaFieldSpecified = value
            Me.RaisePropertyChanged("k80TemVistoriaSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=33)> _
    Public Property k80TipoProcesso() As Integer
        Get
            Return Me.k80TipoProcessoField
        End Get
        Set(value As Integer)
            ' Integer at Order 33. Like the others, it is written only when
            ' k80TipoProcessoSpecified is True.
            Me.k80TipoProcessoField = value
            Me.RaisePropertyChanged("k80TipoProcesso")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80TipoProcessoSpecified() As Boolean
        Get
            Return Me.k80TipoProcessoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80TipoProcessoFieldSpecified = value
            Me.RaisePropertyChanged("k80TipoProcessoSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=34)> _
    Public Property k80Usuario() As Long
        Get
            Return Me.k80UsuarioField
        End Get
        Set(value As Long)
            ' A Long value that follows the same omission rule as k80Conferente and
            ' k80Vistoriador.
            Me.k80UsuarioField = value
            Me.RaisePropertyChanged("k80Usuario")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80UsuarioSpecified() As Boolean
        Get
            Return Me.k80UsuarioFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80UsuarioFieldSpecified = value
            Me.RaisePropertyChanged("k80UsuarioSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=35)> _
    Public Property k80VistoriaDisp() As SByte
        Get
            Return Me.k80VistoriaDispField
        End Get
        Set(value As SByte)
            ' The SByte value is emitted only with k80VistoriaDispSpecified set to True.
            Me.k80VistoriaDispField = value
            Me.RaisePropertyChanged("k80VistoriaDisp")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80VistoriaDispSpecified() As Boolean
        Get
            Return Me.k80VistoriaDispFieldSpecified
        End Get
        Set(value As Boolean)
            Me.k80VistoriaDispFieldSpecified = value
            Me.RaisePropertyChanged("k80VistoriaDispSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=36)> _
    Public Property k80Vistoriador() As Long
        Get
            Return Me.k80VistoriadorField
        End Get
        Set(value As Long)
            ' The last element in the sequence, at Order 36, so it is always written after every
            ' other present element.
            Me.k80VistoriadorField = value
            Me.RaisePropertyChanged("k80Vistoriador")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property k80VistoriadorSpecified() As Boolean
        Get
            Return Me.k80VistoriadorFieldSpecified
        End Get
        Set(value As Boolean)
            ' The final flag. Like every Specified setter, it raises its own separately named
            ' notification.
            Me.k80VistoriadorFieldSpecified = value
            Me.RaisePropertyChanged("k80VistoriadorSpecified")
        End Set
    End Property

    ''' <summary>
    ''' Declared to satisfy INotifyPropertyChanged. When no handler is attached, RaiseEvent does
    ''' nothing, so the setters work without subscribers.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so that derived types can raise the same notification. Every setter in the class
    ''' routes through here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        ' Passes Me as the sender and a new argument object on each call. Handlers run
        ' synchronously on the thread doing the assignment, including the serializer's thread
        ' during a read.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
