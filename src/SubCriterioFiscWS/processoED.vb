' Holds one record for the service's XML messages: a session object, two strings and a set of
' numeric values, each exposed as a property that XmlSerializer writes as an unqualified child
' element in a fixed sequence (Order 0 through 36). Each numeric value has a Boolean companion
' flag. The flag's property is kept out of the XML, and it decides whether the serializer writes
' that element at all; when reading, the serializer sets the flag only if the element was present.
' Every setter stores its value and then raises PropertyChanged with the property's own name, so
' bound views and other listeners stay in step. A caller filling an instance to send must set both
' the value and its flag, and a caller reading one must check the flag before trusting the value.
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
''' XmlType places the serialized type in the service's namespace so that it matches the schema the
''' remote side expects. Serializable lets runtime serializers copy instances. DebuggerStepThrough
''' makes the debugger step over these one-line accessors instead of into them. DesignerCategory
''' "code" keeps the designer from opening the class as a component. The INotifyPropertyChanged
''' contract is met by the event and helper at the end of the class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/"),  _
 System.Serializable()>  _
Public Class processoED
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reference-typed member with no Specified companion: XmlSerializer omits its element when
    ''' this is Nothing, and it writes the whole nested object otherwise. At Order 0 it is always
    ''' the first child written or expected.
    ''' </summary>
    Private dadosSessaoField As sessionED
    
    ''' <summary>
    ''' SByte holds only -128 to 127. With Option Strict Off, assigning an Integer such as 200 to
    ''' the property compiles but throws OverflowException at run time. Reading an element whose
    ''' text is "200" into this field also fails inside XmlSerializer instead of truncating.
    ''' </summary>
    Private k80BloqCancField As SByte
    
    ''' <summary>
    ''' Starts as False, like every flag here, so a freshly built instance sends no element for this
    ''' value until the flag is set to True. When reading, it becomes True only if the element
    ''' appears in the incoming XML.
    ''' </summary>
    Private k80BloqCancFieldSpecified As Boolean
    
    Private k80Bool3Field As SByte
    
    Private k80Bool3FieldSpecified As Boolean
    
    Private k80Bool4Field As SByte
    
    Private k80Bool4FieldSpecified As Boolean
    
    Private k80CanceladoField As SByte
    
    Private k80CanceladoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Strings need no companion flag. Nothing leaves the element out of the XML, while an empty
    ''' string still produces an empty element, so the receiver can tell the two apart.
    ''' </summary>
    Private k80ClienteField As String
    
    ''' <summary>
    ''' Short covers -32768 to 32767. A value outside that range in incoming XML makes
    ''' deserialization of the whole object fail, not just this member.
    ''' </summary>
    Private k80CodTrans1Field As Short
    
    Private k80CodTrans1FieldSpecified As Boolean
    
    Private k80CodTrans2Field As Short
    
    Private k80CodTrans2FieldSpecified As Boolean
    
    ''' <summary>
    ''' Long is 64-bit, matching the schema's long type. Values beyond Integer range, such as
    ''' 3000000000, survive a round trip here but would overflow if copied into an Integer under
    ''' Option Strict Off.
    ''' </summary>
    Private k80ConferenteField As Long
    
    Private k80ConferenteFieldSpecified As Boolean
    
    ''' <summary>
    ''' Integer member. When its flag is False after reading, this still holds 0, which looks the
    ''' same as a transmitted 0; only the flag distinguishes the two.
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
    
    ''' <summary>
    ''' Long like k80Conferente. Its element sits at Order 17, between k80MunBloqueio and
    ''' k80Nroseq1, so it is written in that position regardless of where the field is declared.
    ''' </summary>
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
    ''' Second string member, with the same rule as k80Cliente: Nothing omits the element and ""
    ''' writes it empty. It is serialized at Order 23, between k80OrdSrvConc and k80Pointer.
    ''' </summary>
    Private k80PlacaField As String
    
    ''' <summary>
    ''' Plain Integer like the others despite its name; the serializer treats it as a number and
    ''' nothing in this class dereferences it.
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
    
    Private k80VistoriadorFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property dadosSessao() As sessionED
        Get
            ' Returns whatever object was last assigned or deserialized, which is Nothing until
            ' one of those happens.
            Return Me.dadosSessaoField
        End Get
        Set
            ' Stored before the notification below so that a handler which reads dadosSessao back
            ' inside PropertyChanged sees the new object, not the old one.
            Me.dadosSessaoField = value
            ' Raised on every assignment, even when the same object is assigned again. Listeners
            ' that do expensive work should compare values themselves.
            Me.RaisePropertyChanged("dadosSessao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property k80BloqCanc() As SByte
        Get
            ' Returns 0 when the element was absent from the XML. Check k80BloqCancSpecified first
            ' to know whether 0 was really sent.
            Return Me.k80BloqCancField
        End Get
        Set
            ' Storing a value does not touch k80BloqCancSpecified. For example, setting
            ' k80BloqCanc to 1 while the flag stays False sends no k80BloqCanc element at all, so
            ' the receiver never sees the 1.
            Me.k80BloqCancField = value
            Me.RaisePropertyChanged("k80BloqCanc")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80BloqCancSpecified() As Boolean
        Get
            ' XmlSerializer reads this flag while writing. False suppresses the k80BloqCanc
            ' element, and True emits it even if the value is 0.
            Return Me.k80BloqCancFieldSpecified
        End Get
        Set
            ' XmlSerializer calls this setter with True while reading when the k80BloqCanc element
            ' is found. It is never called for absent elements, so the flag keeps its default
            ' False.
            Me.k80BloqCancFieldSpecified = value
            ' Notifies under the flag's own name, separate from the value's notification, so a
            ' listener interested in both must handle two property names.
            Me.RaisePropertyChanged("k80BloqCancSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property k80Bool3() As SByte
        Get
            ' Order 2 puts this element after k80BloqCanc and before k80Bool4. Once any member
            ' carries Order, XmlSerializer requires it on every serialized element and throws
            ' InvalidOperationException otherwise, so a new property must also be given an Order
            ' that keeps the sequence the service expects.
            Return Me.k80Bool3Field
        End Get
        Set
            Me.k80Bool3Field = value
            Me.RaisePropertyChanged("k80Bool3")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80Bool3Specified() As Boolean
        Get
            ' The XmlIgnore attribute on this flag keeps it from becoming an element itself.
            ' Without it, the flag would be written as an extra child and would break the expected
            ' sequence.
            Return Me.k80Bool3FieldSpecified
        End Get
        Set
            Me.k80Bool3FieldSpecified = value
            Me.RaisePropertyChanged("k80Bool3Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property k80Bool4() As SByte
        Get
            Return Me.k80Bool4Field
        End Get
        Set
            Me.k80Bool4Field = value
            Me.RaisePropertyChanged("k80Bool4")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80Bool4Specified() As Boolean
        Get
            Return Me.k80Bool4FieldSpecified
        End Get
        Set
            Me.k80Bool4FieldSpecified = value
            Me.RaisePropertyChanged("k80Bool4Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
    Public Property k80Cancelado() As SByte
        Get
            ' SByte again: XmlSerializer writes it as a signed byte. A listener binding this to a
            ' check box has to convert it, since it is a number and not a Boolean.
            Return Me.k80CanceladoField
        End Get
        Set
            Me.k80CanceladoField = value
            Me.RaisePropertyChanged("k80Cancelado")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80CanceladoSpecified() As Boolean
        Get
            Return Me.k80CanceladoFieldSpecified
        End Get
        Set
            Me.k80CanceladoFieldSpecified = value
            Me.RaisePropertyChanged("k80CanceladoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
    Public Property k80Cliente() As String
        Get
            Return Me.k80ClienteField
        End Get
        Set
            ' Accepts Nothing, which removes the element from the next serialized message rather
            ' than sending an empty one.
            Me.k80ClienteField = value
            Me.RaisePropertyChanged("k80Cliente")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
    Public Property k80CodTrans1() As Short
        Get
            ' Returns 0 if never assigned or not received; k80CodTrans1Specified tells which.
            Return Me.k80CodTrans1Field
        End Get
        Set
            ' Any Short is stored without validation; range rules beyond the type's own limits are
            ' left to the caller or the remote service.
            Me.k80CodTrans1Field = value
            Me.RaisePropertyChanged("k80CodTrans1")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80CodTrans1Specified() As Boolean
        Get
            Return Me.k80CodTrans1FieldSpecified
        End Get
        Set
            Me.k80CodTrans1FieldSpecified = value
            Me.RaisePropertyChanged("k80CodTrans1Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
    Public Property k80CodTrans2() As Short
        Get
            Return Me.k80CodTrans2Field
        End Get
        Set
            ' Setting the value and setting its flag are two separate notifications. A caller
            ' updating both should expect listeners to see an intermediate state where the value
            ' changed but the flag has not yet.
            Me.k80CodTrans2Field = value
            Me.RaisePropertyChanged("k80CodTrans2")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80CodTrans2Specified() As Boolean
        Get
            Return Me.k80CodTrans2FieldSpecified
        End Get
        Set
            Me.k80CodTrans2FieldSpecified = value
            Me.RaisePropertyChanged("k80CodTrans2Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
    Public Property k80Conferente() As Long
        Get
            Return Me.k80ConferenteField
        End Get
        Set
            Me.k80ConferenteField = value
            Me.RaisePropertyChanged("k80Conferente")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80ConferenteSpecified() As Boolean
        Get
            Return Me.k80ConferenteFieldSpecified
        End Get
        Set
            Me.k80ConferenteFieldSpecified = value
            Me.RaisePropertyChanged("k80ConferenteSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
    Public Property k80DiaJul1() As Integer
        Get
            ' As with every Integer member, the raw stored number is returned unchanged; no date
            ' or time conversion happens in this class.
            Return Me.k80DiaJul1Field
        End Get
        Set
            Me.k80DiaJul1Field = value
            Me.RaisePropertyChanged("k80DiaJul1")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80DiaJul1Specified() As Boolean
        Get
            Return Me.k80DiaJul1FieldSpecified
        End Get
        Set
            Me.k80DiaJul1FieldSpecified = value
            Me.RaisePropertyChanged("k80DiaJul1Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
    Public Property k80DiaJul2() As Integer
        Get
            Return Me.k80DiaJul2Field
        End Get
        Set
            Me.k80DiaJul2Field = value
            Me.RaisePropertyChanged("k80DiaJul2")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80DiaJul2Specified() As Boolean
        Get
            Return Me.k80DiaJul2FieldSpecified
        End Get
        Set
            Me.k80DiaJul2FieldSpecified = value
            Me.RaisePropertyChanged("k80DiaJul2Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
    Public Property k80Filler() As SByte
        Get
            Return Me.k80FillerField
        End Get
        Set
            Me.k80FillerField = value
            Me.RaisePropertyChanged("k80Filler")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80FillerSpecified() As Boolean
        Get
            Return Me.k80FillerFieldSpecified
        End Get
        Set
            Me.k80FillerFieldSpecified = value
            Me.RaisePropertyChanged("k80FillerSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
    Public Property k80HmsConc() As Integer
        Get
            Return Me.k80HmsConcField
        End Get
        Set
            ' Stored as given, with no range check; negative numbers are written to the XML just
            ' as they are.
            Me.k80HmsConcField = value
            Me.RaisePropertyChanged("k80HmsConc")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80HmsConcSpecified() As Boolean
        Get
            Return Me.k80HmsConcFieldSpecified
        End Get
        Set
            Me.k80HmsConcFieldSpecified = value
            Me.RaisePropertyChanged("k80HmsConcSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
    Public Property k80HoraEncer() As Integer
        Get
            Return Me.k80HoraEncerField
        End Get
        Set
            Me.k80HoraEncerField = value
            Me.RaisePropertyChanged("k80HoraEncer")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80HoraEncerSpecified() As Boolean
        Get
            Return Me.k80HoraEncerFieldSpecified
        End Get
        Set
            Me.k80HoraEncerFieldSpecified = value
            Me.RaisePropertyChanged("k80HoraEncerSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
    Public Property k80HoraInicio() As Integer
        Get
            Return Me.k80HoraInicioField
        End Get
        Set
            Me.k80HoraInicioField = value
            Me.RaisePropertyChanged("k80HoraInicio")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80HoraInicioSpecified() As Boolean
        Get
            Return Me.k80HoraInicioFieldSpecified
        End Get
        Set
            Me.k80HoraInicioFieldSpecified = value
            Me.RaisePropertyChanged("k80HoraInicioSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
    Public Property k80Motivo() As Short
        Get
            Return Me.k80MotivoField
        End Get
        Set
            ' Example: k80Motivo = 5 with k80MotivoSpecified left False sends nothing for this
            ' member. Setting k80MotivoSpecified = True then emits the element with text 5 at
            ' Order 15.
            Me.k80MotivoField = value
            Me.RaisePropertyChanged("k80Motivo")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80MotivoSpecified() As Boolean
        Get
            Return Me.k80MotivoFieldSpecified
        End Get
        Set
            Me.k80MotivoFieldSpecified = value
            Me.RaisePropertyChanged("k80MotivoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
    Public Property k80MunBloqueio() As Integer
        Get
            Return Me.k80MunBloqueioField
        End Get
        Set
            Me.k80MunBloqueioField = value
            Me.RaisePropertyChanged("k80MunBloqueio")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80MunBloqueioSpecified() As Boolean
        Get
            Return Me.k80MunBloqueioFieldSpecified
        End Get
        Set
            Me.k80MunBloqueioFieldSpecified = value
            Me.RaisePropertyChanged("k80MunBloqueioSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
    Public Property k80NroProcesso() As Long
        Get
            Return Me.k80NroProcessoField
        End Get
        Set
            ' Assignment from an Integer widens to Long silently, while under Option Strict Off
            ' assignment from a Double is rounded to the nearest whole number before being stored.
            Me.k80NroProcessoField = value
            Me.RaisePropertyChanged("k80NroProcesso")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80NroProcessoSpecified() As Boolean
        Get
            Return Me.k80NroProcessoFieldSpecified
        End Get
        Set
            Me.k80NroProcessoFieldSpecified = value
            Me.RaisePropertyChanged("k80NroProcessoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
    Public Property k80Nroseq1() As Integer
        Get
            Return Me.k80Nroseq1Field
        End Get
        Set
            Me.k80Nroseq1Field = value
            Me.RaisePropertyChanged("k80Nroseq1")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80Nroseq1Specified() As Boolean
        Get
            Return Me.k80Nroseq1FieldSpecified
        End Get
        Set
            Me.k80Nroseq1FieldSpecified = value
            Me.RaisePropertyChanged("k80Nroseq1Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
    Public Property k80Nroseq2() As Integer
        Get
            Return Me.k80Nroseq2Field
        End Get
        Set
            Me.k80Nroseq2Field = value
            Me.RaisePropertyChanged("k80Nroseq2")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80Nroseq2Specified() As Boolean
        Get
            Return Me.k80Nroseq2FieldSpecified
        End Get
        Set
            Me.k80Nroseq2FieldSpecified = value
            Me.RaisePropertyChanged("k80Nroseq2Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
    Public Property k80OrdConfNok() As Short
        Get
            Return Me.k80OrdConfNokField
        End Get
        Set
            Me.k80OrdConfNokField = value
            Me.RaisePropertyChanged("k80OrdConfNok")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80OrdConfNokSpecified() As Boolean
        Get
            Return Me.k80OrdConfNokFieldSpecified
        End Get
        Set
            Me.k80OrdConfNokFieldSpecified = value
            Me.RaisePropertyChanged("k80OrdConfNokSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
    Public Property k80OrdProxServ() As Short
        Get
            Return Me.k80OrdProxServField
        End Get
        Set
            Me.k80OrdProxServField = value
            Me.RaisePropertyChanged("k80OrdProxServ")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80OrdProxServSpecified() As Boolean
        Get
            Return Me.k80OrdProxServFieldSpecified
        End Get
        Set
            Me.k80OrdProxServFieldSpecified = value
            Me.RaisePropertyChanged("k80OrdProxServSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
    Public Property k80OrdSrvConc() As Short
        Get
            Return Me.k80OrdSrvConcField
        End Get
        Set
            Me.k80OrdSrvConcField = value
            Me.RaisePropertyChanged("k80OrdSrvConc")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80OrdSrvConcSpecified() As Boolean
        Get
            Return Me.k80OrdSrvConcFieldSpecified
        End Get
        Set
            Me.k80OrdSrvConcFieldSpecified = value
            Me.RaisePropertyChanged("k80OrdSrvConcSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
    Public Property k80Placa() As String
        Get
            Return Me.k80PlacaField
        End Get
        Set
            ' No trimming or case handling is done here; the string goes into the XML exactly as
            ' assigned.
            Me.k80PlacaField = value
            Me.RaisePropertyChanged("k80Placa")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
    Public Property k80Pointer() As Integer
        Get
            Return Me.k80PointerField
        End Get
        Set
            ' Raises PropertyChanged before any flag update, as every setter does, since the flag
            ' is set by a separate call.
            Me.k80PointerField = value
            Me.RaisePropertyChanged("k80Pointer")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80PointerSpecified() As Boolean
        Get
            Return Me.k80PointerFieldSpecified
        End Get
        Set
            Me.k80PointerFieldSpecified = value
            Me.RaisePropertyChanged("k80PointerSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
    Public Property k80SamdConc() As Integer
        Get
            Return Me.k80SamdConcField
        End Get
        Set
            ' Integer with its own flag; order of the two setter calls does not matter for the
            ' XML, only their final values at serialization time.
            Me.k80SamdConcField = value
            Me.RaisePropertyChanged("k80SamdConc")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SamdConcSpecified() As Boolean
        Get
            Return Me.k80SamdConcFieldSpecified
        End Get
        Set
            Me.k80SamdConcFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdConcSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=26)>  _
    Public Property k80SamdEncer() As Integer
        Get
            Return Me.k80SamdEncerField
        End Get
        Set
            Me.k80SamdEncerField = value
            Me.RaisePropertyChanged("k80SamdEncer")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SamdEncerSpecified() As Boolean
        Get
            Return Me.k80SamdEncerFieldSpecified
        End Get
        Set
            Me.k80SamdEncerFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdEncerSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=27)>  _
    Public Property k80SamdInicio() As Integer
        Get
            Return Me.k80SamdInicioField
        End Get
        Set
            Me.k80SamdInicioField = value
            Me.RaisePropertyChanged("k80SamdInicio")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SamdInicioSpecified() As Boolean
        Get
            Return Me.k80SamdInicioFieldSpecified
        End Get
        Set
            Me.k80SamdInicioFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdInicioSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=28)>  _
    Public Property k80SamdRemu() As Integer
        Get
            Return Me.k80SamdRemuField
        End Get
        Set
            Me.k80SamdRemuField = value
            Me.RaisePropertyChanged("k80SamdRemu")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SamdRemuSpecified() As Boolean
        Get
            Return Me.k80SamdRemuFieldSpecified
        End Get
        Set
            Me.k80SamdRemuFieldSpecified = value
            Me.RaisePropertyChanged("k80SamdRemuSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=29)>  _
    Public Property k80SemBl() As SByte
        Get
            Return Me.k80SemBlField
        End Get
        Set
            Me.k80SemBlField = value
            Me.RaisePropertyChanged("k80SemBl")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SemBlSpecified() As Boolean
        Get
            Return Me.k80SemBlFieldSpecified
        End Get
        Set
            Me.k80SemBlFieldSpecified = value
            Me.RaisePropertyChanged("k80SemBlSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=30)>  _
    Public Property k80Situacao() As Short
        Get
            Return Me.k80SituacaoField
        End Get
        Set
            ' While deserializing, XmlSerializer builds a fresh instance and calls these setters,
            ' but no handler can be attached yet, so those notifications reach nobody.
            Me.k80SituacaoField = value
            Me.RaisePropertyChanged("k80Situacao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SituacaoSpecified() As Boolean
        Get
            Return Me.k80SituacaoFieldSpecified
        End Get
        Set
            Me.k80SituacaoFieldSpecified = value
            Me.RaisePropertyChanged("k80SituacaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=31)>  _
    Public Property k80Suspenso() As SByte
        Get
            Return Me.k80SuspensoField
        End Get
        Set
            Me.k80SuspensoField = value
            Me.RaisePropertyChanged("k80Suspenso")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80SuspensoSpecified() As Boolean
        Get
            Return Me.k80SuspensoFieldSpecified
        End Get
        Set
            ' Clearing this flag back to False is enough to drop k80Suspenso from the next message
            ' without resetting its stored value.
            Me.k80SuspensoFieldSpecified = value
            Me.RaisePropertyChanged("k80SuspensoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=32)>  _
    Public Property k80TemVistoria() As SByte
        Get
            Return Me.k80TemVistoriaField
        End Get
        Set
            Me.k80TemVistoriaField = value
            Me.RaisePropertyChanged("k80TemVistoria")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80TemVistoriaSpecified() As Boolean
        Get
            Return Me.k80TemVistoriaFieldSpecified
        End Get
        Set
            Me.k80TemVistoriaFieldSpecified = value
            Me.RaisePropertyChanged("k80TemVistoriaSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=33)>  _
    Public Property k80TipoProcesso() As Integer
        Get
            Return Me.k80TipoProcessoField
        End Get
        Set
            ' Stored even if the element was in the XML with a value the receiver never uses; the
            ' class keeps no list of valid codes.
            Me.k80TipoProcessoField = value
            Me.RaisePropertyChanged("k80TipoProcesso")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80TipoProcessoSpecified() As Boolean
        Get
            Return Me.k80TipoProcessoFieldSpecified
        End Get
        Set
            Me.k80TipoProcessoFieldSpecified = value
            Me.RaisePropertyChanged("k80TipoProcessoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=34)>  _
    Public Property k80Usuario() As Long
        Get
            Return Me.k80UsuarioField
        End Get
        Set
            ' Long member; its flag must be True for the element at Order 34 to be sent.
            Me.k80UsuarioField = value
            Me.RaisePropertyChanged("k80Usuario")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80UsuarioSpecified() As Boolean
        Get
            Return Me.k80UsuarioFieldSpecified
        End Get
        Set
            Me.k80UsuarioFieldSpecified = value
            Me.RaisePropertyChanged("k80UsuarioSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=35)>  _
    Public Property k80VistoriaDisp() As SByte
        Get
            Return Me.k80VistoriaDispField
        End Get
        Set
            ' Last SByte member: the same -128 to 127 limit and the same overflow on wider input
            ' apply.
            Me.k80VistoriaDispField = value
            Me.RaisePropertyChanged("k80VistoriaDisp")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80VistoriaDispSpecified() As Boolean
        Get
            Return Me.k80VistoriaDispFieldSpecified
        End Get
        Set
            Me.k80VistoriaDispFieldSpecified = value
            Me.RaisePropertyChanged("k80VistoriaDispSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=36)>  _
    Public Property k80Vistoriador() As Long
        Get
            Return Me.k80VistoriadorField
        End Get
        Set
            ' Order 36 makes this the final child element written and expected after
            ' k80VistoriaDisp.
            Me.k80VistoriadorField = value
            Me.RaisePropertyChanged("k80Vistoriador")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property k80VistoriadorSpecified() As Boolean
        Get
            Return Me.k80VistoriadorFieldSpecified
        End Get
        Set
            ' Last flag in the sequence. Together with the other flags, it decides which of the
            ' trailing elements appear in the message.
            Me.k80VistoriadorFieldSpecified = value
            Me.RaisePropertyChanged("k80VistoriadorSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Backing event for INotifyPropertyChanged. Data-binding layers subscribe here, and with no
    ''' subscribers it is simply not invoked.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can send notifications for their own members. The name is
    ''' passed through without being checked against a real property, so a misspelled name reaches
    ''' listeners as given.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when the handler list is empty. Otherwise each call builds new
        ' event arguments with Me as the sender and the given name.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
