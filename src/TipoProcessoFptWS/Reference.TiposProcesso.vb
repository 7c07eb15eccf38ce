' Defines the XML data shapes and message wrappers that a service client exchanges for
' process-type operations. processoED holds a session object plus a long run of numeric and text
' members, and alteraQtdItemFpt holds one tipoProcessoED argument. Three message-contract classes
' frame the request and response bodies for the alteraQtdItemFpt and listaTipoProcessoQtdItemFpt
' operations. XmlSerializer reads and writes the two data classes, and the message contracts tell
' the service stack which wrapper element encloses each body. Each value-type member of processoED
' is written only while its paired Specified flag is True, so callers must set a value and its
' flag together.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace TipoProcessoFptWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")> _
    Public Class processoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Session payload, written first at Order 0. Because it is a reference type it has no
        ''' Specified flag. When it is Nothing, XmlSerializer leaves the element out of the output
        ''' instead of writing an empty or nil element.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Elements are written in the order of the Order values on the properties, from 0 for
        ''' dadosSessao to 36 for k80Vistoriador, not in the order these fields are declared.
        ''' XmlSerializer requires every serialized member to carry an Order once any member does. A
        ''' new property without one makes the serializer throw when it builds the mapping for this
        ''' type.
        ''' </summary>
        Private k80BloqCancField As SByte
        
        ''' <summary>
        ''' Each value-type field is paired with a Boolean ...FieldSpecified field like this one.
        ''' XmlSerializer writes the value only when the flag is True, and it sets the flag to True
        ''' when it reads the element. These flags start False, so a new processoED writes none of
        ''' its numeric members until the caller sets the matching Specified properties.
        ''' </summary>
        Private k80BloqCancFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte maps to the XML Schema byte type, so values are limited to -128..127. A larger
        ''' number in incoming XML makes deserialization fail rather than wrap around.
        ''' </summary>
        Private k80Bool3Field As SByte
        
        ''' <summary>
        ''' The flag is independent of the value. Setting it True while k80Bool3 is still 0 sends an
        ''' explicit 0, not an absent element.
        ''' </summary>
        Private k80Bool3FieldSpecified As Boolean
        
        Private k80Bool4Field As SByte
        
        Private k80Bool4FieldSpecified As Boolean
        
        Private k80CanceladoField As SByte
        
        Private k80CanceladoFieldSpecified As Boolean
        
        ''' <summary>
        ''' String members, this one and k80Placa, have no Specified pair. Nothing leaves the
        ''' element out, and any other string is written as element text.
        ''' </summary>
        Private k80ClienteField As String
        
        ''' <summary>
        ''' Short maps to the XML Schema short type, range -32768..32767. k80CodTrans1,
        ''' k80CodTrans2, k80Motivo, k80OrdConfNok, k80OrdProxServ, k80OrdSrvConc and k80Situacao
        ''' use it.
        ''' </summary>
        Private k80CodTrans1Field As Short
        
        Private k80CodTrans1FieldSpecified As Boolean
        
        Private k80CodTrans2Field As Short
        
        Private k80CodTrans2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Long is the widest integer in this class. k80Conferente, k80NroProcesso, k80Usuario and
        ''' k80Vistoriador use it, and it maps to the XML Schema long type.
        ''' </summary>
        Private k80ConferenteField As Long
        
        Private k80ConferenteFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer maps to the XML Schema int type, so values beyond 2147483647 in the XML cannot
        ''' be read into this field.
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the stored reference itself. Changes made through that reference do not
                ' pass through this setter, so they raise no PropertyChanged on this object.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' The event fires on every assignment, including one that stores the value already
                ' held, because the setter makes no comparison first.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k80BloqCanc() As SByte
            Get
                Return Me.k80BloqCancField
            End Get
            Set
                ' Assigning the value leaves k80BloqCancSpecified untouched. For example, setting
                ' k80BloqCanc to 1 while the flag is still False produces XML with no k80BloqCanc
                ' element at all, and the 1 is silently not sent.
                Me.k80BloqCancField = value
                Me.RaisePropertyChanged("k80BloqCanc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k80BloqCancSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. XmlSerializer links it to
                ' k80BloqCanc only through the name pattern member plus Specified, so renaming
                ' either property breaks the pairing with no compile error.
                Return Me.k80BloqCancFieldSpecified
            End Get
            Set
                Me.k80BloqCancFieldSpecified = value
                ' Raises its own name, not k80BloqCanc. A listener that tracks whether a member
                ' will be sent must watch both names.
                Me.RaisePropertyChanged("k80BloqCancSpecified")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
                Return Me.k80CanceladoField
            End Get
            Set
                ' Like every value setter here, this one does no range or consistency check
                ' against the other members. Any SByte is accepted and stored as given.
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
                ' Returns Nothing when the element was absent from the XML that was read. Callers
                ' should test for Nothing before using the string.
                Return Me.k80ClienteField
            End Get
            Set
                Me.k80ClienteField = value
                Me.RaisePropertyChanged("k80Cliente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k80CodTrans1() As Short
            Get
                Return Me.k80CodTrans1Field
            End Get
            Set
                ' A caller narrowing a wider number into this Short property must convert it
                ' first. With VB's default overflow checking, CShort throws OverflowException for
                ' values outside -32768..32767.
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
                ' Set True by XmlSerializer when a k80CodTrans1 element is read, even when its
                ' content is 0.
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
                Return Me.k80DiaJul1Field
            End Get
            Set
                ' k80DiaJul1 and k80DiaJul2 are separate elements at Order 9 and 10, each with its
                ' own flag. To send only one of them, set only that one's flag.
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
                ' Written at Order 11 whenever its flag is True. This class gives it no handling
                ' different from the other SByte members.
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
                ' Integer value at Order 12. As with its neighbours, assigning it alone does not
                ' make it appear in the output.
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
                ' k80HoraEncer at Order 13 and k80HoraInicio at Order 14 are independent. The
                ' class does not relate one value to the other.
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
                ' The flag is what tells an absent element from a zero. If
                ' <k80Motivo>0</k80Motivo> is read, k80Motivo is 0 and k80MotivoSpecified is True.
                ' If the element is missing, k80Motivo is also 0 but the flag stays False.
                Return Me.k80MotivoField
            End Get
            Set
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
                ' Integer element at Order 16. The setter stores the value and raises the event,
                ' with no further effect.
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
                ' Setting this flag back to False after a value was read drops the element from
                ' any later serialization. The number stays stored in k80NroProcessoField and is
                ' still returned by the getter.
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
                ' k80Nroseq1 and k80Nroseq2 are adjacent at Order 18 and 19 but otherwise
                ' unrelated in this class.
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
                ' The three Short members at Order 20, 21 and 22 each need their own Specified
                ' flag set before they are written.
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
                ' Has no Specified counterpart, so it returns Nothing when no k80Placa element was
                ' read.
                Return Me.k80PlacaField
            End Get
            Set
                ' Assigning Nothing removes the element from later output and still raises
                ' PropertyChanged for k80Placa.
                Me.k80PlacaField = value
                Me.RaisePropertyChanged("k80Placa")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property k80Pointer() As Integer
            Get
                ' Order 24 follows k80Placa, which keeps Order 23 even though it has no flag. The
                ' element sequence is fixed by these numbers, not by where members sit in the
                ' source.
                Return Me.k80PointerField
            End Get
            Set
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
                ' One of four Integer elements at Orders 25 through 28, namely k80SamdConc,
                ' k80SamdEncer, k80SamdInicio and k80SamdRemu, each with its own flag.
                Return Me.k80SamdConcField
            End Get
            Set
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
                ' When this flag is True the current k80SamdConc value is written, whatever it is,
                ' including 0 or a negative number.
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
                ' Short element at Order 30. The class accepts any Short and does not restrict it
                ' to a set of codes.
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
                ' Like the other SByte members here, the value is sent as a number and the class
                ' does not limit it to 0 or 1.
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
                ' Stored as SByte rather than Boolean, so the whole range -128..127 can be sent.
                ' Nothing here maps it to True or False.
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
                ' Integer element at Order 33. Its flag must be True for the value to reach the
                ' service.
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
                ' Long element at Order 34, written only while k80UsuarioSpecified is True.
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
                ' SByte element at Order 35. As elsewhere, the setter leaves the matching flag
                ' unchanged.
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
                ' Last element, Order 36. A member added to this class must take an Order value
                ' not already used by 0..36.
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
                ' Raises only the Specified name, not k80Vistoriador. Setting a value and its flag
                ' therefore produces two separate notifications.
                Me.k80VistoriadorFieldSpecified = value
                Me.RaisePropertyChanged("k80VistoriadorSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every setter in this class, value and flag setters alike. Binding code
        ''' receives one notification per assignment.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by every setter. Each setter passes its property name as a string literal, so a
        ''' renamed property keeps raising the old name until its literal is updated.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so objects that nobody listens
            ' to can still be set, including those XmlSerializer fills while reading. Attached
            ' handlers run synchronously before the setter returns.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")> _
    Public Class alteraQtdItemFpt
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The single argument, written at Order 0 as an unqualified arg0 element. With no
        ''' Specified flag, Nothing leaves it out.
        ''' </summary>
        Private arg0Field As tipoProcessoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As tipoProcessoED
            Get
                ' Returns the stored tipoProcessoED reference, not a copy. Edits made through it
                ' raise no event on this wrapper.
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' Raised on every assignment, including Nothing and the same reference again.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Same notification pattern as processoED, here with only the arg0 name ever raised.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Fires only when handlers are attached; otherwise the setter just stores the value.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request contract for alteraQtdItemFpt. Because IsWrapped is True, the body is enclosed in an
    ''' alteraQtdItemFpt element in the service namespace, with arg0 inside it. Unlike the
    ''' alteraQtdItemFpt class, arg0 here is a public field, so assigning it raises no change
    ''' notification.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItemFpt", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraQtdItemFptRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoED
        
        ''' <summary>
        ''' Leaves arg0 as Nothing. Callers can then assign the public field directly before
        ''' sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience overload that stores the given argument as is, including Nothing, with no
        ''' validation.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoED)
            MyBase.New
            ' Me. is required because the parameter has the same name as the field and would
            ' otherwise shadow it.
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Response contract with no body members, so a reply reads as an empty
    ''' alteraQtdItemFptResponse wrapper element. That element name comes from WrapperName, not from
    ''' the class name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraQtdItemFptResponse", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraQtdItemFptResponse1
        
        ''' <summary>
        ''' The only constructor. There is no data to set, since the response carries nothing beyond
        ''' its wrapper.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as alteraQtdItemFptRequest, differing only in the wrapper element name
    ''' listaTipoProcessoQtdItemFpt. The same tipoProcessoED argument type is sent under another
    ''' operation's body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaTipoProcessoQtdItemFpt", WrapperNamespace:="http://tipoprocesso.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaTipoProcessoQtdItemFptRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As tipoProcessoED
        
        ''' <summary>
        ''' Leaves arg0 as Nothing, in which case no arg0 element appears inside the wrapper.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's tipoProcessoED reference in the public field, ready to be written as
        ''' the body member.
        ''' </summary>
        Public Sub New(ByVal arg0 As tipoProcessoED)
            MyBase.New
            ' Me. distinguishes the field from the same-named parameter. Without it the assignment
            ' would target the parameter and the field would stay Nothing.
            Me.arg0 = arg0
        End Sub
    End Class
    
End Namespace
