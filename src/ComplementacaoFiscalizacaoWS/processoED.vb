' Defines processoED, a data object that XmlSerializer maps to and from unqualified child elements
' of a web-service message, and that notifies listeners whenever any property is assigned. Each
' value-type member pairs a private field with a Boolean ...Specified flag. The serializer writes
' that element only while the flag is True, and sets the flag when it reads the element. Every
' setter stores its field first and then calls RaisePropertyChanged with its own property name.
' Because Option Strict is Off, callers may assign wider numbers to the SByte and Short
' properties, and out-of-range values fail only at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ComplementacaoFiscalizacaoWS
    
    ''' <summary>
    ''' XmlType places this type in the service namespace, while the Unqualified form on each member
    ''' keeps the child elements namespace-free. The implicit public parameterless constructor is
    ''' what XmlSerializer uses to create instances. DebuggerStepThrough makes the debugger step
    ''' over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class processoED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This field is reference-typed, so it has no Specified companion. XmlSerializer writes
        ''' dadosSessao only when the field is not Nothing. When that element is absent on read, the
        ''' field stays Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' SByte fields hold -128 to 127. Each value field is paired with the Boolean that follows
        ''' it, and that Boolean alone decides whether the value travels in XML. Without it, a
        ''' stored 0 and a missing element would look identical.
        ''' </summary>
        Private k80BloqCancField As SByte
        
        ''' <summary>
        ''' Every Specified flag starts False, so a freshly created processoED serializes with none
        ''' of its numeric elements until the caller sets the matching flags.
        ''' </summary>
        Private k80BloqCancFieldSpecified As Boolean
        
        Private k80Bool3Field As SByte
        
        Private k80Bool3FieldSpecified As Boolean
        
        Private k80Bool4Field As SByte
        
        Private k80Bool4FieldSpecified As Boolean
        
        Private k80CanceladoField As SByte
        
        Private k80CanceladoFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields, like the object reference above, need no flag. A value of Nothing leaves
        ''' the element out, while an empty string still produces an empty element.
        ''' </summary>
        Private k80ClienteField As String
        
        Private k80CodTrans1Field As Short
        
        Private k80CodTrans1FieldSpecified As Boolean
        
        Private k80CodTrans2Field As Short
        
        Private k80CodTrans2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Long fields carry 64-bit values, Integer fields 32-bit and Short fields 16-bit. The
        ''' field type sets the range XmlSerializer accepts when parsing element text, and text
        ''' outside that range makes deserialization throw.
        ''' </summary>
        Private k80ConferenteField As Long
        
        Private k80ConferenteFieldSpecified As Boolean
        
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
        ''' This is the second string field. Like k80ClienteField, its presence in XML depends only
        ''' on whether it is Nothing.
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
        ''' The Order values 0 through 36 fix the element sequence on output, with dadosSessao
        ''' first. Once one serialized member carries Order, XmlSerializer requires it on all of
        ''' them, so any new property needs its own unused Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' The new reference is stored before notification, so handlers that read
                ' dadosSessao see it. The event fires even if the same reference is assigned
                ' again, because no comparison is made.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' XmlIgnore keeps this flag out of the XML. XmlSerializer links it to k80BloqCanc through
        ''' the Specified name suffix, reads it before writing the element, and sets it True after
        ''' reading one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80BloqCancSpecified() As Boolean
            Get
                Return Me.k80BloqCancFieldSpecified
            End Get
            Set
                ' Setting the flag raises its own change event, separate from k80BloqCanc's. A
                ' listener that watches only the value is not told when the value starts or stops
                ' being sent.
                Me.k80BloqCancFieldSpecified = value
                Me.RaisePropertyChanged("k80BloqCancSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Bool3() As SByte
            Get
                Return Me.k80Bool3Field
            End Get
            Set
                ' Setting k80Bool3 = 1 by itself changes nothing on the wire. While
                ' k80Bool3Specified is False, Order 2 is skipped and the next flagged element
                ' follows k80BloqCanc directly.
                Me.k80Bool3Field = value
                Me.RaisePropertyChanged("k80Bool3")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Cancelado() As SByte
            Get
                Return Me.k80CanceladoField
            End Get
            Set
                ' With Option Strict Off, k80Cancelado = 200 compiles. The implicit
                ' Integer-to-SByte conversion then throws OverflowException at the call site
                ' before this setter runs, so the field keeps its old value and no event is
                ' raised.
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
        ''' k80Cliente sits at Order 5. When it is Nothing, the output moves straight from
        ''' k80Cancelado to k80CodTrans1 with no placeholder element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Cliente() As String
            Get
                Return Me.k80ClienteField
            End Get
            Set
                Me.k80ClienteField = value
                Me.RaisePropertyChanged("k80Cliente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80CodTrans1() As Short
            Get
                Return Me.k80CodTrans1Field
            End Get
            Set
                ' Short accepts -32768 to 32767. Element text such as 40000 makes the
                ' XmlSerializer read fail rather than wrap around to a negative value.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Conferente() As Long
            Get
                ' The getter never checks k80ConferenteSpecified. After reading XML that lacked
                ' this element, it returns 0, exactly as it would for a real 0, so callers must
                ' test the flag to tell the two apart.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
                ' The flags are independent of one another. With k80DiaJul1Specified True and
                ' k80DiaJul2Specified False, Order 9 is emitted and Order 10 is not, whatever
                ' k80DiaJul2 holds.
                Me.k80DiaJul1FieldSpecified = value
                Me.RaisePropertyChanged("k80DiaJul1Specified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
                ' Setting k80FillerSpecified = False after a value was sent removes the element
                ' from the next serialization. The stored k80Filler value remains in place and
                ' reappears once the flag is set True again.
                Me.k80FillerFieldSpecified = value
                Me.RaisePropertyChanged("k80FillerSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80HmsConc() As Integer
            Get
                Return Me.k80HmsConcField
            End Get
            Set
                ' Nothing here validates the Integer. Any value from -2147483648 to 2147483647 is
                ' stored and, once flagged, written as decimal text.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80HoraEncer() As Integer
            Get
                Return Me.k80HoraEncerField
            End Get
            Set
                ' Elements are written in Order sequence, so k80HoraEncer (13) always comes before
                ' k80HoraInicio (14). Renumbering either one changes the element sequence in the
                ' produced XML.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Motivo() As Short
            Get
                Return Me.k80MotivoField
            End Get
            Set
                ' To send k80Motivo = 5, assign it and set k80MotivoSpecified = True, in either
                ' order. The output then contains <k80Motivo>5</k80Motivo> at position 15, and the
                ' two assignments raise two separate PropertyChanged events.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80MunBloqueio() As Integer
            Get
                Return Me.k80MunBloqueioField
            End Get
            Set
                ' Deserialization fills a new instance through these same setters. Reading this
                ' element therefore calls RaisePropertyChanged twice, once for the value and once
                ' when the serializer sets k80MunBloqueioSpecified, though a new instance normally
                ' has no subscribers.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80NroProcesso() As Long
            Get
                Return Me.k80NroProcessoField
            End Get
            Set
                ' As a Long, k80NroProcesso accepts the full 64-bit range. Assigning a Double such
                ' as 12.5 under Option Strict Off rounds it to 12 before the setter sees it.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Nroseq1() As Integer
            Get
                Return Me.k80Nroseq1Field
            End Get
            Set
                ' k80Nroseq1 and k80Nroseq2 are stored independently. Nothing here relates one to
                ' the other or to any other property.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80OrdConfNok() As Short
            Get
                Return Me.k80OrdConfNokField
            End Get
            Set
                ' Each Short setter raises its event even when the same value is stored again, so
                ' repeated assignments inside loops produce repeated notifications.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=23, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Placa() As String
            Get
                Return Me.k80PlacaField
            End Get
            Set
                ' k80Placa stores the string reference exactly as given, with no trimming or
                ' length check. Assigning Nothing drops element 23 from the output.
                Me.k80PlacaField = value
                Me.RaisePropertyChanged("k80Placa")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=24, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Pointer() As Integer
            Get
                Return Me.k80PointerField
            End Get
            Set
                ' k80Pointer follows the unflagged k80Placa at Order 24. Its flag is the first one
                ' after that string, so pairs resume normal behaviour from here.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=25, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=26, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80SamdEncer() As Integer
            Get
                Return Me.k80SamdEncerField
            End Get
            Set
                ' The k80Samd... properties each have their own flag. A consumer that copies one
                ' of them between instances must also copy the matching Specified flag, or the
                ' value will not be serialized.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=27, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=28, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=29, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80SemBl() As SByte
            Get
                Return Me.k80SemBlField
            End Get
            Set
                ' Binding frameworks listening through INotifyPropertyChanged receive the literal
                ' name k80SemBl. A rename has to change both the property and this string, because
                ' nothing checks that they agree.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=30, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Situacao() As Short
            Get
                Return Me.k80SituacaoField
            End Get
            Set
                ' k80Situacao is a Short at Order 30. Whether it holds 0 or any other number, it
                ' is written only while k80SituacaoSpecified is True.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=31, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=32, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80TemVistoria() As SByte
            Get
                Return Me.k80TemVistoriaField
            End Get
            Set
                ' Assignment and notification happen in one unsynchronized step. Concurrent
                ' writers can interleave, and a handler may then read a value stored by a later
                ' assignment.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=33, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80TipoProcesso() As Integer
            Get
                Return Me.k80TipoProcessoField
            End Get
            Set
                ' k80TipoProcesso is stored as an Integer, not constrained to any set of values.
                ' Any 32-bit number passes through unchanged.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=34, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Usuario() As Long
            Get
                Return Me.k80UsuarioField
            End Get
            Set
                ' k80Usuario and k80Vistoriador are both Longs with their own flags. Each is
                ' independent of the other.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=35, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=36, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property k80Vistoriador() As Long
            Get
                Return Me.k80VistoriadorField
            End Get
            Set
                ' k80Vistoriador is the last serialized element at Order 36. The next added member
                ' would take Order 37.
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
        ''' Subscribers attached here receive Me as sender along with the property name. VB keeps
        ''' them in the hidden PropertyChangedEvent field that RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This method is Protected, so derived types can raise notifications for their own
        ''' members. The name is passed to listeners without any check against real property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means the Nothing test and the invocation use
            ' the same value, even if another thread removes the last handler between them.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing, so the setters only store their value.
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. An exception thrown by one
                ' propagates out of the property assignment after the field has already changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
