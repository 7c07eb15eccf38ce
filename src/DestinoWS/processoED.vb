' Carries one record between this program and a SOAP web service as XML. The record holds a
' `sessionED` object, two strings and thirty-five numeric values, and XmlSerializer reads and
' writes it through the public properties in a fixed element order. Each numeric value has a
' Boolean companion ending in `Specified`, and the serializer writes the value only when that
' companion is True. When it reads a value, the serializer sets the companion to True. Every
' setter raises `PropertyChanged` with the property's own name, so a bound view or other listener
' sees each assignment, including the ones made while a reply is deserialized.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DestinoWS
    
    ''' <summary>
    ''' These attributes let the type be serialized. They also make the debugger step over its
    ''' members, make designers open it as code, and place its XML type in the service's XML
    ''' namespace, so that namespace has to match what the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://destino.caf.teltalix.com/")>  _
    Public Class processoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for `dadosSessao`. It starts as Nothing, and a Nothing value is left out
        ''' of the serialized XML rather than written as an empty element.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' An SByte backing field holds only -128 to 127, which matches the XML `byte` type. An
        ''' incoming value such as 200 makes deserialization of the whole record fail instead of
        ''' being clipped.
        ''' </summary>
        Private k80BloqCancField As SByte
        
        ''' <summary>
        ''' Gate for the value above. It starts False, so a freshly created record serializes none
        ''' of its numeric elements until each gate is set to True.
        ''' </summary>
        Private k80BloqCancFieldSpecified As Boolean
        
        Private k80Bool3Field As SByte
        
        Private k80Bool3FieldSpecified As Boolean
        
        Private k80Bool4Field As SByte
        
        Private k80Bool4FieldSpecified As Boolean
        
        Private k80CanceladoField As SByte
        
        Private k80CanceladoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing field for `k80Cliente`. Unlike the numeric fields it has no `Specified` gate,
        ''' because a string can be Nothing, and Nothing alone decides whether the element is
        ''' written.
        ''' </summary>
        Private k80ClienteField As String
        
        ''' <summary>
        ''' A Short backing field covers -32768 to 32767 (XML `short`). Its default of 0 cannot be
        ''' told apart from a transmitted 0 except through its gate.
        ''' </summary>
        Private k80CodTrans1Field As Short
        
        Private k80CodTrans1FieldSpecified As Boolean
        
        Private k80CodTrans2Field As Short
        
        Private k80CodTrans2FieldSpecified As Boolean
        
        ''' <summary>
        ''' A Long backing field maps to XML `long`. Like every numeric field here, it is paired
        ''' with a gate that decides whether its element appears.
        ''' </summary>
        Private k80ConferenteField As Long
        
        Private k80ConferenteFieldSpecified As Boolean
        
        ''' <summary>
        ''' An Integer backing field maps to XML `int`. When an incoming message lacks the element,
        ''' this field stays 0 and its gate stays False.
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
        ''' Backing field for `k80Placa`. It is the second string in the record, and as with
        ''' `k80Cliente`, it is sent only when it is not Nothing.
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
        ''' Position 0 of the element sequence. Each `Order` number fixes where an element is
        ''' written and where it is expected when read, so renumbering or inserting a member changes
        ''' the XML the service sees.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the stored reference itself, so changes made to the returned `sessionED`
                ' affect this record without raising any event here.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' The event is raised after the assignment, so a handler reading the property
                ' already sees the new value. It fires even when the same value is assigned again,
                ' because no comparison is made.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Position 1. Assigning a value here does not set `k80BloqCancSpecified`, so `k80BloqCanc
        ''' = 1` alone is still left out of the XML. Set the companion to True as well for the
        ''' element to be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k80BloqCanc() As SByte
            Get
                Return Me.k80BloqCancField
            End Get
            Set
                ' The value is stored before notification. For an SByte, an out-of-range
                ' assignment fails at the caller's conversion and never reaches this line.
                Me.k80BloqCancField = value
                Me.RaisePropertyChanged("k80BloqCanc")
            End Set
        End Property
        
        ''' <summary>
        ''' `XmlIgnore` keeps this flag out of the XML itself, while the serializer still uses the
        ''' `Specified` name suffix to decide whether `k80BloqCanc` is written. After a read, True
        ''' means the element was present in the message.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80BloqCancSpecified() As Boolean
            Get
                Return Me.k80BloqCancFieldSpecified
            End Get
            Set
                Me.k80BloqCancFieldSpecified = value
                ' Raises its own notification, so setting a value and then its gate gives two
                ' events: first the value's name, then the name ending in `Specified`.
                Me.RaisePropertyChanged("k80BloqCancSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Position 2. It follows the same pairing rule as the other numeric properties, so the
        ''' value is sent only when `k80Bool3Specified` is True.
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
        ''' Gate for `k80Bool3`. Setting it to False leaves the stored value unchanged but drops the
        ''' element from the next serialization.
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
        ''' Position 3. An incoming `&lt;k80Bool4&gt;1&lt;/k80Bool4&gt;` sets this to 1 and sets
        ''' `k80Bool4Specified` to True.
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
        ''' Position 4. When the element is absent from a message, this reads 0 with
        ''' `k80CanceladoSpecified` False, so check the gate before treating 0 as a received value.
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
        ''' Position 5. The only test for sending this string is whether it is Nothing. An empty
        ''' string is still written, as an empty element.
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
        ''' Position 6. A Short setter takes only -32768 to 32767, so wider values have to be
        ''' narrowed by the caller before assignment.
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
        ''' Gate for `k80CodTrans1`. Like the other gates it is independent of its value, so
        ''' clearing the value to 0 does not clear the gate.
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
        
        ''' <summary>
        ''' Position 7. It is paired with `k80CodTrans2Specified` in the same way as `k80CodTrans1`.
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
        ''' Position 8. This is the first Long in the sequence, and the XML carries it as a `long`
        ''' element whose digits must fit 64 bits.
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
        ''' Position 9. This is an Integer value, sent only when `k80DiaJul1Specified` is True.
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
        ''' Position 10. It directly follows `k80DiaJul1` in the XML. Both must keep their relative
        ''' order for the service to read them as sent.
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
        ''' Position 11. It is treated like every other SByte here, with no special handling of its
        ''' contents.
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
        ''' Position 12. This Integer is written as a plain number, and no formatting or range check
        ''' beyond the Integer type is applied.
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
        ''' Position 13. This is an Integer with a gate, following the same rule as the properties
        ''' above.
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
        ''' Position 14. Because elements are read in sequence, a message that places this element
        ''' before `k80HoraEncer` does not match the declared order.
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
        ''' Position 15. For example, setting this to 5 and `k80MotivoSpecified` to True writes
        ''' `&lt;k80Motivo&gt;5&lt;/k80Motivo&gt;` just after the element for `k80HoraInicio`.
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
        ''' Position 16. This is an Integer value, gated by `k80MunBloqueioSpecified`.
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
        ''' Position 17. This is a Long value. With its gate False, the serialized record carries no
        ''' element for it at all.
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
        ''' Position 18. This is an Integer value, paired with `k80Nroseq1Specified`.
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
        ''' Position 19. Like the previous property, it is sent only when `k80Nroseq2Specified` is
        ''' True.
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
        ''' Position 20. This is the first of three consecutive Short properties at positions 20 to
        ''' 22.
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
        ''' Position 21. This Short is gated by `k80OrdProxServSpecified`.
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
        ''' Position 22. This Short is gated by `k80OrdSrvConcSpecified`.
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
        ''' Position 23. This is the second string. It has no gate, and a Nothing value omits the
        ''' element while positions 22 and 24 are still written around it.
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
        ''' Position 24. This is an Integer, and it resumes the gated pattern right after the
        ''' ungated `k80Placa`.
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
        ''' Position 25. This starts four Integer properties at positions 25 to 28, each with its
        ''' own gate.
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
        ''' Position 26. Its gate is `k80SamdEncerSpecified`.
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
        ''' Position 27. Its gate is `k80SamdInicioSpecified`. The XML order here differs from the
        ''' order of the related `k80HoraEncer` and `k80HoraInicio` properties only in position
        ''' numbers, not in sequence.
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
        ''' Position 28. This is the last of the four Integer properties, gated by
        ''' `k80SamdRemuSpecified`.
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
        ''' Position 29. This SByte is limited to -128 to 127 both when assigned and when read from
        ''' XML.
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
        ''' Position 30. When an incoming message lacks this element, this reads 0 and
        ''' `k80SituacaoSpecified` stays False.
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
        ''' Position 31. This SByte is gated by `k80SuspensoSpecified`.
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
        ''' Position 32. This SByte is gated by `k80TemVistoriaSpecified`.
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
        ''' Position 33. This is an Integer value, gated by `k80TipoProcessoSpecified`.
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
        ''' Position 34. This Long is gated by `k80UsuarioSpecified`.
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
        ''' Position 35. This SByte is gated by `k80VistoriaDispSpecified`.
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
        ''' Position 36 is the last element of the sequence. A new member appended after it needs
        ''' its own `Order` value, because once any member uses `Order`, every serialized member
        ''' must.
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
        ''' This is the final gate. Together with the other gates, it means an untouched instance
        ''' serializes to an element holding no numeric values and no strings, and with
        ''' `dadosSessao` left as Nothing, no session either.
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
        ''' Listeners subscribe here. Any event raised while no handler is attached does nothing, so
        ''' a record can be built and serialized without subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' All setters route through this method with their own property name as a literal.
        ''' Renaming a property without updating its string leaves listeners watching the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passes `Me` as the sender and a new argument object on every call. The event is
            ' raised on the calling thread, so handlers run before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
