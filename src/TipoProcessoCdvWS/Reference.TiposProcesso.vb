' Defines the XML message shapes for a SOAP service that works with process types and item
' quantities. processoED carries a session object and thirty-six k80 values, written in a fixed
' element order. Each value-type member has a companion Specified flag: XmlSerializer checks it to
' decide whether to write the element, and sets it when it reads one. Every setter stores the new
' value and then calls RaisePropertyChanged with the property's own name. The two request classes
' wrap one tipoProcessoED argument in a body element named after the operation, while the response
' class has no body members, so the reply carries no data.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace TipoProcessoCdvWS
    
    ''' <summary>
    ''' Holds one process record exchanged with the service. XmlType places the type in the service
    ''' namespace, but every element uses Form Unqualified, so child elements are written without a
    ''' namespace. Serializable also allows runtime serialization of its fields. DebuggerStepThrough
    ''' keeps the debugger from stepping into the accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class processoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This member is reference-typed and has no Specified companion. When it is Nothing,
        ''' XmlSerializer leaves the dadosSessao element out, and when that element is absent on
        ''' read the field stays Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' SByte members map to xs:byte, range -128 to 127, so a wire value such as 200 makes
        ''' deserialization fail rather than wrap around.
        ''' </summary>
        Private k80BloqCancField As SByte
        
        ''' <summary>
        ''' Specified fields start False, so a newly created processoED writes none of its numeric
        ''' elements until the caller sets each flag it needs.
        ''' </summary>
        Private k80BloqCancFieldSpecified As Boolean
        
        Private k80Bool3Field As SByte
        
        Private k80Bool3FieldSpecified As Boolean
        
        Private k80Bool4Field As SByte
        
        Private k80Bool4FieldSpecified As Boolean
        
        Private k80CanceladoField As SByte
        
        Private k80CanceladoFieldSpecified As Boolean
        
        ''' <summary>
        ''' String members have no Specified flag. Nothing omits the element, and an empty string
        ''' writes an empty element. On read, a missing element gives Nothing and an empty element
        ''' gives an empty string.
        ''' </summary>
        Private k80ClienteField As String
        
        ''' <summary>
        ''' Short members map to xs:short, range -32768 to 32767, so a value such as 40000 cannot be
        ''' held here.
        ''' </summary>
        Private k80CodTrans1Field As Short
        
        Private k80CodTrans1FieldSpecified As Boolean
        
        Private k80CodTrans2Field As Short
        
        Private k80CodTrans2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Long members map to xs:long, the full 64-bit range, unlike the 32-bit Integer members
        ''' such as k80DiaJul1.
        ''' </summary>
        Private k80ConferenteField As Long
        
        Private k80ConferenteFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer members map to xs:int, so a wire value of 3000000000 exceeds 2147483647 and
        ''' fails to deserialize.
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
        ''' This is the second String member, and it follows the same Nothing-versus-empty rule as
        ''' k80ClienteField.
        ''' </summary>
        Private k80PlacaField As String
        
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
        
        ''' <summary>
        ''' Order values fix each element's position in the XML sequence. dadosSessao is element 0,
        ''' and the k80 elements follow at 1 to 36 in ordinal alphabetical order of their names.
        ''' Once any member carries Order, XmlSerializer requires it on every serialized element, so
        ''' a new member needs its own Order value and the members after it must be renumbered.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' The field is assigned before the event is raised, so handlers that read
                ' dadosSessao see the new value. The event fires on every assignment, even when
                ' the value is unchanged.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Value and flag are independent. Assigning k80BloqCanc = 1 while k80BloqCancSpecified is
        ''' still False produces a request with no k80BloqCanc element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k80BloqCanc() As SByte
            Get
                Return Me.k80BloqCancField
            End Get
            Set
                Me.k80BloqCancField = value
                Me.RaisePropertyChanged("k80BloqCanc")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer links it to its value only
        ''' by the member name plus the Specified suffix, so renaming one side of the pair but not
        ''' the other breaks the link.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80BloqCancSpecified() As Boolean
            Get
                Return Me.k80BloqCancFieldSpecified
            End Get
            Set
                ' The notification is raised under the flag's own name, so listeners watching
                ' k80BloqCanc are not told when only its flag changes.
                Me.k80BloqCancFieldSpecified = value
                Me.RaisePropertyChanged("k80BloqCancSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' When a reply omits k80Bool3, the property keeps its default of 0 and k80Bool3Specified
        ''' stays False. Only the flag tells a missing element apart from an explicit 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property k80Bool3() As SByte
            Get
                Return Me.k80Bool3Field
            End Get
            Set
                Me.k80Bool3Field = value
                Me.RaisePropertyChanged("k80Bool3")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer sets this to True when it reads a k80Bool3 element, which is how a caller
        ''' learns the reply actually carried the value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80Bool3Specified() As Boolean
            Get
                Return Me.k80Bool3FieldSpecified
            End Get
            Set
                Me.k80Bool3FieldSpecified = value
                Me.RaisePropertyChanged("k80Bool3Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' With Option Strict Off, assigning an Integer such as 300 to this SByte property
        ''' compiles, and throws OverflowException only when the line runs.
        ''' </summary>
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
        
        ''' <summary>
        ''' Setting k80Cancelado to 0 with k80CanceladoSpecified True writes a k80Cancelado element
        ''' containing 0. With the flag False, the same 0 is not sent at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k80Cancelado() As SByte
            Get
                Return Me.k80CanceladoField
            End Get
            Set
                Me.k80CanceladoField = value
                Me.RaisePropertyChanged("k80Cancelado")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Order 5 sits between k80Cancelado (4) and k80CodTrans1 (6). Specified flags take no
        ''' Order numbers because they are never written as elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k80Cliente() As String
            Get
                Return Me.k80ClienteField
            End Get
            Set
                Me.k80ClienteField = value
                Me.RaisePropertyChanged("k80Cliente")
            End Set
        End Property
        
        ''' <summary>
        ''' The notification string must match the property name exactly. Renaming the property
        ''' without updating the literal leaves bound listeners waiting on the old name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k80CodTrans1() As Short
            Get
                Return Me.k80CodTrans1Field
            End Get
            Set
                Me.k80CodTrans1Field = value
                Me.RaisePropertyChanged("k80CodTrans1")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Each of the two CodTrans members has its own flag, so k80CodTrans2 can be sent alone by
        ''' setting only k80CodTrans2Specified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k80CodTrans2() As Short
            Get
                Return Me.k80CodTrans2Field
            End Get
            Set
                Me.k80CodTrans2Field = value
                Me.RaisePropertyChanged("k80CodTrans2")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Long values up to 9223372036854775807 fit here, but the matching flag must be True for
        ''' the value to reach the service.
        ''' </summary>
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
        
        ''' <summary>
        ''' XmlSerializer fills properties through these setters when reading a reply, so
        ''' RaisePropertyChanged also runs during deserialization. At that point the instance has no
        ''' subscribers yet.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k80DiaJul1() As Integer
            Get
                Return Me.k80DiaJul1Field
            End Get
            Set
                Me.k80DiaJul1Field = value
                Me.RaisePropertyChanged("k80DiaJul1")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This pairs with k80DiaJul1 but is sent independently of it: either can be present while
        ''' the other's flag is False.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is serialized like every other SByte member: it is element 11 and is written only
        ''' when k80FillerSpecified is True.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is Integer element 12. With its flag False the element is skipped, even when the
        ''' value is non-zero, for example 120000.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k80HmsConc() As Integer
            Get
                Return Me.k80HmsConcField
            End Get
            Set
                Me.k80HmsConcField = value
                Me.RaisePropertyChanged("k80HmsConc")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' The value is stored exactly as assigned, with no range check or comparison against
        ''' k80HoraInicio, so any Integer is accepted.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is element 14. Like k80HoraEncer, it is written in XML's culture-invariant number
        ''' format, whatever the machine's regional settings.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is Short element 15, so it is limited to -32768 through 32767, both when set from
        ''' code and when read from the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k80Motivo() As Short
            Get
                Return Me.k80MotivoField
            End Get
            Set
                Me.k80MotivoField = value
                Me.RaisePropertyChanged("k80Motivo")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' No setter in this class validates or converts its input, so what the caller assigns is
        ''' exactly what XmlSerializer writes.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is Long element 17. Unless its Specified flag is set, the service receives the
        ''' record without this element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property k80NroProcesso() As Long
            Get
                Return Me.k80NroProcessoField
            End Get
            Set
                Me.k80NroProcessoField = value
                Me.RaisePropertyChanged("k80NroProcesso")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' k80Nroseq1 sorts after k80NroProcesso because ordinal comparison puts uppercase P before
        ''' lowercase s, which matches Orders 17 and 18.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is element 19, the second of the paired sequence members, and it keeps its own
        ''' independent flag.
        ''' </summary>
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
        
        ''' <summary>
        ''' The three Short members at Orders 20 to 22 are independent. Setting one raises a
        ''' notification only for its own name.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is Short element 21. When absent from a reply, it reads back as 0 with its flag
        ''' False.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is the last of the three Short members, element 22, directly before the k80Placa
        ''' string.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is the second String member, element 23, with no Specified flag. Assigning Nothing
        ''' drops the element from the next request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property k80Placa() As String
            Get
                Return Me.k80PlacaField
            End Get
            Set
                Me.k80PlacaField = value
                Me.RaisePropertyChanged("k80Placa")
            End Set
        End Property
        
        ''' <summary>
        ''' This is Integer element 24. A value read here stays a plain number, and nothing in this
        ''' class dereferences or resolves it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property k80Pointer() As Integer
            Get
                Return Me.k80PointerField
            End Get
            Set
                Me.k80PointerField = value
                Me.RaisePropertyChanged("k80Pointer")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is the first of four Integer members at Orders 25 to 28. Each has its own flag, so
        ''' any subset of them can be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
        Public Property k80SamdConc() As Integer
            Get
                Return Me.k80SamdConcField
            End Get
            Set
                Me.k80SamdConcField = value
                Me.RaisePropertyChanged("k80SamdConc")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is element 26. Like its neighbours, it is stored without any check against
        ''' k80SamdInicio or k80SamdConc.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is element 27. An absent element leaves 0 here and k80SamdInicioSpecified False.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is element 28, the last of the four Integer members in this group.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is SByte element 29, limited to -128 through 127 and written only when its flag is
        ''' True.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is Short element 30. No enumeration restricts its values, so any Short is stored
        ''' and sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=30)>  _
        Public Property k80Situacao() As Short
            Get
                Return Me.k80SituacaoField
            End Get
            Set
                Me.k80SituacaoField = value
                Me.RaisePropertyChanged("k80Situacao")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is SByte element 31. A value of 0 is sent only if k80SuspensoSpecified is True.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80SuspensoSpecified() As Boolean
            Get
                Return Me.k80SuspensoFieldSpecified
            End Get
            Set
                Me.k80SuspensoFieldSpecified = value
                Me.RaisePropertyChanged("k80SuspensoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This is SByte element 32. Its flag is cleared only by assigning False, because no other
        ''' setter here touches it.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is Integer element 33, independent of the tipoProcessoED argument used by the
        ''' request classes below.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=33)>  _
        Public Property k80TipoProcesso() As Integer
            Get
                Return Me.k80TipoProcessoField
            End Get
            Set
                Me.k80TipoProcessoField = value
                Me.RaisePropertyChanged("k80TipoProcesso")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is Long element 34 and follows the same flag rule as k80Conferente.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=34)>  _
        Public Property k80Usuario() As Long
            Get
                Return Me.k80UsuarioField
            End Get
            Set
                Me.k80UsuarioField = value
                Me.RaisePropertyChanged("k80Usuario")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is SByte element 35. Ordinal ordering places VistoriaDisp before Vistoriador
        ''' because uppercase D precedes lowercase d.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=35)>  _
        Public Property k80VistoriaDisp() As SByte
            Get
                Return Me.k80VistoriaDispField
            End Get
            Set
                Me.k80VistoriaDispField = value
                Me.RaisePropertyChanged("k80VistoriaDisp")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is the last element, Order 36, so a member appended after it would take Order 37.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=36)>  _
        Public Property k80Vistoriador() As Long
            Get
                Return Me.k80VistoriadorField
            End Get
            Set
                Me.k80VistoriadorField = value
                Me.RaisePropertyChanged("k80Vistoriador")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80VistoriadorSpecified() As Boolean
            Get
                Return Me.k80VistoriadorFieldSpecified
            End Get
            Set
                Me.k80VistoriadorFieldSpecified = value
                Me.RaisePropertyChanged("k80VistoriadorSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is Protected so derived classes can raise notifications for their own properties.
        ''' It does not check that the name matches a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local first, so a handler removed on another thread
            ' between the check and the call cannot make the invocation throw
            ' NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so setters work
            ' on objects that nobody observes.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, and an exception thrown by a
                ' handler propagates out of the property setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a single tipoProcessoED under the element arg0 in the service namespace. It uses the
    ''' same store-then-notify setter pattern as processoED.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class listaTipoProcessoQtdItemCdv
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This has no Specified companion, so when it is Nothing the arg0 element is simply not
        ''' written.
        ''' </summary>
        Private arg0Field As tipoProcessoED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property arg0() As tipoProcessoED
            Get
                Return Me.arg0Field
            End Get
            Set(ByVal value As tipoProcessoED)
                ' The value is stored before notifying, as in processoED, so handlers read the new
                ' arg0.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This class keeps its own event, so subscribing to a processoED does not observe changes
        ''' here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Request message for the alteraQtdItemCdv operation. IsWrapped True puts the body inside an
    ''' alteraQtdItemCdv element in the service namespace, with arg0 as its only child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
        System.Diagnostics.DebuggerStepThroughAttribute(), _
        System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItemCdv", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=True)> _
    Public Class alteraQtdItemCdvRequest

        ''' <summary>
        ''' arg0 is a public field rather than a property, so assigning it raises no notification.
        ''' MessageBodyMember Order 0 places it first, and XmlElement Unqualified writes it without
        ''' a namespace even though the wrapper is qualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public arg0 As tipoProcessoED

        ''' <summary>
        ''' arg0 stays Nothing until it is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This stores the given argument in the field in one step.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoED)
            MyBase.New()
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reply for alteraQtdItemCdv. The wire element is named alteraQtdItemCdvResponse whatever this
    ''' class is called, and with no body members the reply carries only that empty wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
        System.Diagnostics.DebuggerStepThroughAttribute(), _
        System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItemCdvResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=True)> _
    Public Class alteraQtdItemCdvResponse1

        ''' <summary>
        ''' A parameterless constructor is the only one, since there are no members to fill.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' Request for listaTipoProcessoQtdItemCdv. It has the same arg0 shape as
    ''' alteraQtdItemCdvRequest, so on the wire the two calls differ only by their wrapper element
    ''' name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
        System.Diagnostics.DebuggerStepThroughAttribute(), _
        System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoQtdItemCdv", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=True)> _
    Public Class listaTipoProcessoQtdItemCdvRequest

        ''' <summary>
        ''' This is the sole body member, unqualified, at Order 0 inside the
        ''' listaTipoProcessoQtdItemCdv wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public arg0 As tipoProcessoED

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This stores the given argument directly, with no check for Nothing.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoED)
            MyBase.New()
            Me.arg0 = arg0
        End Sub
    End Class
End Namespace
