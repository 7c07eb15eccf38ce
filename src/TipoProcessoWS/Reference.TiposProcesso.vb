' Defines the data carried by two web service operations and how each maps to XML. processoED is a
' flat record of numeric flags, codes and two strings, plus a nested session object. alteraQtdItem
' wraps a single tipoProcessoED element. The two request classes and the one response class define
' the message bodies. In processoED and alteraQtdItem, each property setter stores the value and
' then raises PropertyChanged with that property's name. In processoED, each value-type element
' has a matching Specified flag that the XmlSerializer reads, so a caller must set both the value
' and its flag before sending.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TipoProcessoWS
    
    ''' <summary>
    ''' The XmlType namespace puts this type's elements in the service's schema namespace. No
    ''' ElementName is given anywhere, so the XML element names come straight from the property
    ''' names, and renaming a property changes what is written and read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class processoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type element with no Specified partner. The XmlSerializer leaves it out when
        ''' it is Nothing, and it stays Nothing when the incoming XML has no such element.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' SByte backing store, limited to -128..127. Converting a larger number such as 200 into
        ''' it throws OverflowException unless integer overflow checks are turned off for the
        ''' project.
        ''' </summary>
        Private k80BloqCancField As SByte
        
        ''' <summary>
        ''' Defaults to False, so a new processoED omits the k80BloqCanc element until this flag is
        ''' raised, whatever value the paired field holds.
        ''' </summary>
        Private k80BloqCancFieldSpecified As Boolean
        
        Private k80Bool3Field As SByte
        
        Private k80Bool3FieldSpecified As Boolean
        
        Private k80Bool4Field As SByte
        
        Private k80Bool4FieldSpecified As Boolean
        
        Private k80CanceladoField As SByte
        
        Private k80CanceladoFieldSpecified As Boolean
        
        ''' <summary>
        ''' String elements have no Specified partner; Nothing means the element is omitted. An
        ''' empty string is still written as an empty element and reads back as an empty string, not
        ''' Nothing.
        ''' </summary>
        Private k80ClienteField As String
        
        ''' <summary>
        ''' Short storage, range -32768..32767; a value like 40000 does not fit and fails on
        ''' conversion.
        ''' </summary>
        Private k80CodTrans1Field As Short
        
        Private k80CodTrans1FieldSpecified As Boolean
        
        Private k80CodTrans2Field As Short
        
        Private k80CodTrans2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Long storage keeps the full 64-bit range, so a number like 9,000,000,000 fits here but
        ''' would overflow an Integer field, whose maximum is 2,147,483,647.
        ''' </summary>
        Private k80ConferenteField As Long
        
        Private k80ConferenteFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer storage with no range limits applied by this class; negative numbers are stored
        ''' and sent as given.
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
        ''' Second and last String field of the class; like k80ClienteField, it relies on Nothing
        ''' rather than a flag to decide whether its element appears.
        ''' </summary>
        Private k80PlacaField As String
        
        ''' <summary>
        ''' Integer value whose presence on the wire depends on k80PointerFieldSpecified, not on the
        ''' value; a stored 0 is sent only when the flag is True.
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
        
        ''' <summary>
        ''' Order values run from 0 to 36 across this class and fix the element sequence. Once any
        ''' member has an Order, the XmlSerializer requires one on every serialized member, so a new
        ''' element needs the next number, 37, or serialization throws InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' The event fires after the store, so a handler that reads dadosSessao sees the
                ' new object. It also fires when the same reference is assigned again, because no
                ' comparison with the old value is made.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning this property leaves k80BloqCancSpecified unchanged. Setting k80BloqCanc = 5
        ''' alone keeps the flag False, and the element is left out of the XML.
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
        ''' XmlIgnore keeps the flag out of the XML itself. The XmlSerializer still finds it through
        ''' the naming pattern of member name plus Specified: on writing it checks the flag, and on
        ''' reading it sets the flag True when the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80BloqCancSpecified() As Boolean
            Get
                Return Me.k80BloqCancFieldSpecified
            End Get
            Set
                Me.k80BloqCancFieldSpecified = value
                ' The flag setter raises its own notification. Setting a value and then its flag
                ' raises two separate PropertyChanged events, one per property name.
                Me.RaisePropertyChanged("k80BloqCancSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 places this element after k80BloqCanc. If k80BloqCancSpecified is False and
        ''' k80Bool3Specified is True, k80Bool3 becomes the first element after dadosSessao.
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
        ''' After reading a message that lacks the k80Bool3 element, this flag stays False and
        ''' k80Bool3 keeps its default of 0. Check the flag to tell a missing element from a real 0.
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
        ''' Written as an xs:byte number. Incoming text outside -128..127, such as 128, makes
        ''' deserialization throw instead of wrapping the value.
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
        
        ''' <summary>
        ''' Clearing this flag after a value was set drops k80Cancelado from the next outgoing XML,
        ''' while the stored number is kept.
        ''' </summary>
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
        ''' Order 5 text element with no Specified partner. Assign Nothing to drop it from the XML;
        ''' assigning an empty string still sends an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k80Cliente() As String
            Get
                Return Me.k80ClienteField
            End Get
            Set
                ' The text is stored exactly as given; no trimming, length check or format check
                ' happens here.
                Me.k80ClienteField = value
                Me.RaisePropertyChanged("k80Cliente")
            End Set
        End Property
        
        ''' <summary>
        ''' Short element at Order 6. k80CodTrans1 and k80CodTrans2 are independent, and no rule
        ''' here ties one to the other.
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
        
        ''' <summary>
        ''' The Short value and this flag are separate states. Reading k80CodTrans1 does not tell
        ''' whether the element arrived; only this flag does.
        ''' </summary>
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
        ''' Long element written as xs:long. Any 64-bit value, including negatives, passes through
        ''' unchanged.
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
        ''' Integer element at Order 9. The class accepts any Int32, so validating the value is left
        ''' to the caller.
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
        ''' Order 10 follows k80DiaJul1 directly when both flags are True. If only this flag is
        ''' True, the element still appears, just without its neighbour.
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
        ''' Behaves like the other SByte elements: it is sent only when k80FillerSpecified is True,
        ''' even if its value is 0.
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
        ''' Integer element with no validation. A value such as -1 is stored, raises the
        ''' notification and is written as -1.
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
        ''' The setters of k80HoraEncer and k80HoraInicio are independent, so these properties can
        ''' be assigned in any order. Only the Order attributes, 13 and 14, decide their order in
        ''' the XML.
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
        ''' No check against k80HoraEncer; the class lets k80HoraInicio hold a larger value than
        ''' k80HoraEncer.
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
        ''' Short element at Order 15, sent only when k80MotivoSpecified is True.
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
        ''' Integer element at Order 16; its presence follows k80MunBloqueioSpecified, not whether
        ''' the value is non-zero.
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
        ''' Long element at Order 17. Leaving k80NroProcessoSpecified False sends the record without
        ''' this number, even after a value is assigned.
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
        
        ''' <summary>
        ''' When reading a reply, a True flag here confirms the k80NroProcesso element was present;
        ''' a False flag with a value of 0 means it was absent.
        ''' </summary>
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
        ''' Integer element at Order 18; k80Nroseq1 and k80Nroseq2 each have their own flag and can
        ''' be sent one without the other.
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
        ''' Order 19 places this element right after k80Nroseq1 and before k80OrdConfNok when all
        ''' three are flagged.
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
        ''' Short element at Order 20, the first of three Short elements at Orders 20, 21 and 22.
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
        ''' Order 21; a value over 32767 cannot be stored in this Short property, so conversion from
        ''' a wider number fails before the setter runs.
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
        ''' Order 22, the last of the three Short elements before the k80Placa text element.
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
        ''' Text element at Order 23 with no flag. Nothing omits it, and any other string, including
        ''' an empty one, is written.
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
        ''' Order 24 follows k80Placa. Because k80Placa has no flag, a non-Nothing k80Placa is
        ''' written whether or not this element's flag is set.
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
        
        ''' <summary>
        ''' Setting this flag True while k80Pointer was never assigned sends its default of 0.
        ''' </summary>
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
        ''' Integer element at Order 25, first of four Integer elements, k80SamdConc through
        ''' k80SamdRemu, at Orders 25 to 28.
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
        ''' Order 26; no relation to k80SamdInicio or k80SamdConc is checked by this class.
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
        ''' Order 27, so in the XML it comes after k80SamdEncer even though it may be assigned first
        ''' in code.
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
        ''' Order 28, the last of the four Integer elements; sent only when k80SamdRemuSpecified is
        ''' True.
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
        ''' SByte element at Order 29; the same -128..127 limit applies as for the other SByte
        ''' elements.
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
        ''' Short element at Order 30. The class puts no restriction on the set of values; any Short
        ''' is accepted.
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
        ''' SByte element at Order 31, controlled by k80SuspensoSpecified like the other SByte
        ''' elements.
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
        ''' SByte element at Order 32; k80TemVistoria and k80VistoriaDisp are separate values, and
        ''' no rule here links them.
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
        ''' Integer element at Order 33, sent only when k80TipoProcessoSpecified is True.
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
        ''' Long element at Order 34; its full 64-bit value is written as is.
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
        ''' SByte element at Order 35, second to last in the sequence.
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
        ''' Order 36 makes this the final element of processoED when its flag is True.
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
        
        ''' <summary>
        ''' Last flag of the class. A new element added after this point needs its own Specified
        ''' property only if its type is a value type.
        ''' </summary>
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
        ''' Handlers run synchronously inside the setter call on the caller's thread. The
        ''' XmlSerializer assigns through these setters while reading, so the event also fires
        ''' during deserialization for each element found, and for the matching Specified flag.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB RaiseEvent does nothing when no handler is attached, so setters work on objects with
        ''' no subscribers. Protected access lets derived classes raise notifications for their own
        ''' members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this instance, and a new arguments object carrying only the property
            ' name is created on each call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' XML-serializable wrapper holding one tipoProcessoED element named arg0, in the same schema
    ''' namespace as processoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class alteraQtdItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The only field; it has no Specified partner because it is a reference, and it is omitted
        ''' from the XML when Nothing.
        ''' </summary>
        Private arg0Field As tipoProcessoED
        
        ''' <summary>
        ''' Order 0 on the only element; any added element must also carry an Order, because the
        ''' XmlSerializer requires one on all members once one has it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As tipoProcessoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' Same notification pattern as processoED: the value is stored first, then the
                ' event fires, even when the same reference is assigned again.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Duplicates the processoED helper because the two classes share no base class; each keeps
        ''' its own PropertyChanged event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the alteraQtdItem call. IsWrapped with WrapperName alteraQtdItem means
    ''' the message body holds one element of that name in the service namespace, and arg0 sits
    ''' inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItem", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraQtdItemRequest
        
        ''' <summary>
        ''' arg0 is a public field, not a property, so assigning it raises no notification. Order 0
        ''' makes it the first and only body part inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoED
        
        ''' <summary>
        ''' Leaves arg0 as Nothing, so the message can be created empty and filled in before it is
        ''' sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given reference as is, without a null check; passing Nothing gives the same
        ''' state as the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Response contract whose wrapper element is alteraQtdItemResponse. It has no body members, so
    ''' the reply is an empty wrapper and the call hands back no data.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItemResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraQtdItemResponse1
        
        ''' <summary>
        ''' The only constructor. With no body members, there is nothing to initialise.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for the listaTipoProcessoQtdItem call. It has the same shape as
    ''' alteraQtdItemRequest, with a single tipoProcessoED argument, and differs only in the wrapper
    ''' element name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoQtdItem", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoQtdItemRequest
        
        ''' <summary>
        ''' Public field at Order 0 inside the listaTipoProcessoQtdItem wrapper; assigning it raises
        ''' no notification.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoED
        
        ''' <summary>
        ''' Leaves arg0 as Nothing, so the request can be created empty and filled in later.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given tipoProcessoED reference directly, with no check for Nothing.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
End Namespace
