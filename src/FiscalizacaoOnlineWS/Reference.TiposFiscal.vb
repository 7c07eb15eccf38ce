' Defines three XML-serializable data classes for a web service: fiscalED carries one record with
' counters and an array of afastamentoFiscalED entries, and each entry nests a
' motivoAfastamentoFiscalED. XmlSerializer moves the data, reading and writing each public
' property as a child element in the sequence set by its Order value. Most Integer, Long, Date and
' SByte elements are paired with a Boolean ...Specified property that the serializer checks to
' decide whether the element is present, so callers must set both. Every setter raises
' PropertyChanged with its own property name, so listeners see edits made by code and edits made
' during deserialization.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' The attributes put the type in the service's XML namespace, keep the debugger from stepping
    ''' into its accessors, and make it open as code rather than in a designer. Serializable also
    ''' lets runtime formatters copy its fields. No constructor is declared, so VB supplies the
    ''' public parameterless one that XmlSerializer needs to build instances while reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class fiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the array reference exactly as assigned. Later edits to that array's items do not
        ''' raise PropertyChanged on fiscalED.
        ''' </summary>
        Private afastamentoFiscalListField() As afastamentoFiscalED
        
        ''' <summary>
        ''' A value-type field like this starts at 0, and 0 is also a legal value. Presence is
        ''' therefore tracked by the matching ...FieldSpecified flag declared next to it.
        ''' </summary>
        Private codOperSCAField As Long
        
        ''' <summary>
        ''' False on construction. XmlSerializer sets it to True when it reads a codOperSCA element,
        ''' and writes that element only while the flag is True.
        ''' </summary>
        Private codOperSCAFieldSpecified As Boolean
        
        Private cpfFiscalField As Long
        
        Private cpfFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' This element is a reference type, so unlike the Long and Integer fields it needs no
        ''' Specified flag: a Nothing reference is simply left out when writing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private emailField As String
        
        Private nomeFiscalField As String
        
        Private nroCelularField As Long
        
        Private nroCelularFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        Private nroMatriculaIdField As Long
        
        Private nroMatriculaIdFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        Private siglaClienteSCAField As String
        
        Private totDistribExpTipoCriterioSuspField As Integer
        
        Private totDistribExpTipoCriterioSuspFieldSpecified As Boolean
        
        Private totDistribExpTipoDenunciaField As Integer
        
        Private totDistribExpTipoDenunciaFieldSpecified As Boolean
        
        Private totDistribExpTipoFiscalComplemField As Integer
        
        Private totDistribExpTipoFiscalComplemFieldSpecified As Boolean
        
        Private totDistribExpTipoPendenciaField As Integer
        
        Private totDistribExpTipoPendenciaFieldSpecified As Boolean
        
        Private totDistribExpTipoTotGeralField As Integer
        
        Private totDistribExpTipoTotGeralFieldSpecified As Boolean
        
        ''' <summary>
        ''' Declared through the interface so data-binding code can subscribe. A VB RaiseEvent with
        ''' no subscribers does nothing, so the setters need no Nothing check before raising.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Because this XmlElement attribute sits on an array, each item is written as its own
        ''' afastamentoFiscalList element directly under fiscalED, with no wrapping list element.
        ''' IsNullable lets a Nothing item be written as an element marked xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("afastamentoFiscalList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property afastamentoFiscalList() As afastamentoFiscalED()
            Get
                Return Me.afastamentoFiscalListField
            End Get
            Set
                ' The new reference is stored before the event fires, so a handler that reads the
                ' property back already sees the new array.
                Me.afastamentoFiscalListField = value
                ' This fires on every assignment, even when the same array is assigned again,
                ' because the setter does not compare the new value with the old one.
                Me.RaisePropertyChanged("afastamentoFiscalList")
            End Set
        End Property
        
        ''' <summary>
        ''' Once any member uses Order, every serialized member must have one. Here the values run
        ''' from 0 to 15, and the elements are written in that sequence no matter in which order the
        ''' properties were set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codOperSCA() As Long
            Get
                Return Me.codOperSCAField
            End Get
            Set
                Me.codOperSCAField = value
                Me.RaisePropertyChanged("codOperSCA")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. The serializer finds it through its name,
        ''' codOperSCA plus Specified. Example: codOperSCA = 42 with this flag left False sends no
        ''' codOperSCA element; setting it True produces &lt;codOperSCA&gt;42&lt;/codOperSCA&gt;.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codOperSCASpecified() As Boolean
            Get
                Return Me.codOperSCAFieldSpecified
            End Get
            Set
                ' Storing the flag does not touch codOperSCAField. The two stay independent, so
                ' clearing the flag hides the value without resetting it.
                Me.codOperSCAFieldSpecified = value
                ' This is a separate notification from the one for codOperSCA, so a caller who
                ' sets both the value and the flag triggers two events.
                Me.RaisePropertyChanged("codOperSCASpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' When reading, a missing cpfFiscal element leaves this at 0 with cpfFiscalSpecified
        ''' False. Check the flag before treating 0 as a real value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property cpfFiscal() As Long
            Get
                Return Me.cpfFiscalField
            End Get
            Set
                Me.cpfFiscalField = value
                Me.RaisePropertyChanged("cpfFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cpfFiscalSpecified() As Boolean
            Get
                Return Me.cpfFiscalFieldSpecified
            End Get
            Set
                Me.cpfFiscalFieldSpecified = value
                Me.RaisePropertyChanged("cpfFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 puts dadosSessao right after cpfFiscal. Its inner elements follow sessionED's
        ''' own XML mapping.
        ''' </summary>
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
        
        ''' <summary>
        ''' No Specified partner exists for email or nomeFiscal. Assigning Nothing is the only way
        ''' to leave these elements out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nomeFiscal() As String
            Get
                Return Me.nomeFiscalField
            End Get
            Set
                Me.nomeFiscalField = value
                Me.RaisePropertyChanged("nomeFiscal")
            End Set
        End Property
        
        ''' <summary>
        ''' Long maps to xs:long, so nroCelular carries only a number. Any formatting or leading
        ''' zeros cannot be kept in a numeric value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroCelular() As Long
            Get
                Return Me.nroCelularField
            End Get
            Set
                Me.nroCelularField = value
                Me.RaisePropertyChanged("nroCelular")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroCelularSpecified() As Boolean
            Get
                Return Me.nroCelularFieldSpecified
            End Get
            Set
                Me.nroCelularFieldSpecified = value
                Me.RaisePropertyChanged("nroCelularSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This nroIntFiscal is separate from the nroIntFiscal in each afastamentoFiscalList entry.
        ''' Nothing in this class copies one to the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                Me.nroIntFiscalField = value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' nroMatriculaId follows the same rule: set nroMatriculaIdSpecified to True, or the Long
        ''' is not written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroMatriculaId() As Long
            Get
                Return Me.nroMatriculaIdField
            End Get
            Set
                Me.nroMatriculaIdField = value
                Me.RaisePropertyChanged("nroMatriculaId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroMatriculaIdSpecified() As Boolean
            Get
                Return Me.nroMatriculaIdFieldSpecified
            End Get
            Set
                Me.nroMatriculaIdFieldSpecified = value
                Me.RaisePropertyChanged("nroMatriculaIdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The class never changes or increments seqAtu. It only carries whatever the caller or the
        ''' service puts there, under the same Specified rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqAtuSpecified() As Boolean
            Get
                Return Me.seqAtuFieldSpecified
            End Get
            Set
                Me.seqAtuFieldSpecified = value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' siglaClienteSCA is a String at Order 10 and, like email, has no presence flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property siglaClienteSCA() As String
            Get
                Return Me.siglaClienteSCAField
            End Get
            Set
                Me.siglaClienteSCAField = value
                Me.RaisePropertyChanged("siglaClienteSCA")
            End Set
        End Property
        
        ''' <summary>
        ''' The five totDistribExpTipo counters at Orders 11 to 15 are independent Integers. Each is
        ''' stored as given, and none is computed from the others.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property totDistribExpTipoCriterioSusp() As Integer
            Get
                Return Me.totDistribExpTipoCriterioSuspField
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspField = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSusp")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: to send totDistribExpTipoDenuncia = 3 and totDistribExpTipoPendencia = 0, set
        ''' both Specified flags to True. If the second flag stays False, the explicit zero is
        ''' dropped from the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoCriterioSuspSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoCriterioSuspFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSuspSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property totDistribExpTipoDenuncia() As Integer
            Get
                Return Me.totDistribExpTipoDenunciaField
            End Get
            Set
                Me.totDistribExpTipoDenunciaField = value
                Me.RaisePropertyChanged("totDistribExpTipoDenuncia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoDenunciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoDenunciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoDenunciaFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoDenunciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' totDistribExpTipoFiscalComplem behaves like the other counters: a value with no flag set
        ''' is kept in memory but not serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property totDistribExpTipoFiscalComplem() As Integer
            Get
                Return Me.totDistribExpTipoFiscalComplemField
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemField = value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoFiscalComplemSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoFiscalComplemFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property totDistribExpTipoPendencia() As Integer
            Get
                Return Me.totDistribExpTipoPendenciaField
            End Get
            Set
                Me.totDistribExpTipoPendenciaField = value
                Me.RaisePropertyChanged("totDistribExpTipoPendencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoPendenciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoPendenciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoPendenciaFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoPendenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' totDistribExpTipoTotGeral, at Order 15, is the last element written for fiscalED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property totDistribExpTipoTotGeral() As Integer
            Get
                Return Me.totDistribExpTipoTotGeralField
            End Get
            Set
                Me.totDistribExpTipoTotGeralField = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeral")
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last presence flag of fiscalED. After reading, it is True only if the
        ''' service sent the totDistribExpTipoTotGeral element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoTotGeralSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoTotGeralFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoTotGeralFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeralSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter in the class calls this helper. The name passed must match the property
        ''' name exactly, because listeners compare the strings. Being Protected, it also lets a
        ''' subclass raise the event for members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me, so one handler can serve many instances, for example every
            ' afastamentoFiscalED in the list, and still tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Represents one item of fiscalED.afastamentoFiscalList, with its own dadosSessao and a nested
    ''' motivoAfastamentoFiscalED. Its elements are written in Orders 0 to 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class afastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Date starts at Date.MinValue, so dthFimFieldSpecified, not the date itself, tells
        ''' whether an end date is present.
        ''' </summary>
        Private dthFimField As Date
        
        Private dthFimFieldSpecified As Boolean
        
        Private dthInicioField As Date
        
        Private dthInicioFieldSpecified As Boolean
        
        Private motivoAfastamentoFiscalEDField As motivoAfastamentoFiscalED
        
        Private motivoCancelamentoField As String
        
        Private nroIntAfastFiscalField As Integer
        
        Private nroIntAfastFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Dates are written as xs:dateTime text. The Kind of the stored value decides whether a
        ''' time-zone offset appears in the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dthFim() As Date
            Get
                Return Me.dthFimField
            End Get
            Set
                Me.dthFimField = value
                Me.RaisePropertyChanged("dthFim")
            End Set
        End Property
        
        ''' <summary>
        ''' With this flag left False, dthFim is omitted even after a real date has been assigned to
        ''' it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthFimSpecified() As Boolean
            Get
                Return Me.dthFimFieldSpecified
            End Get
            Set
                Me.dthFimFieldSpecified = value
                Me.RaisePropertyChanged("dthFimSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' dthInicio has Order 2, so it comes after dthFim in the XML. The class does not check
        ''' that the start date comes before the end date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dthInicio() As Date
            Get
                Return Me.dthInicioField
            End Get
            Set
                Me.dthInicioField = value
                Me.RaisePropertyChanged("dthInicio")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioSpecified() As Boolean
            Get
                Return Me.dthInicioFieldSpecified
            End Get
            Set
                Me.dthInicioFieldSpecified = value
                Me.RaisePropertyChanged("dthInicioSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The property has the same name as its type. VB allows this, and the element is written
        ''' as motivoAfastamentoFiscalED. The nested object's nroIntMotAfastFiscal is separate from
        ''' this class's own one at Order 7, and setting one does not update the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property motivoAfastamentoFiscalED() As motivoAfastamentoFiscalED
            Get
                Return Me.motivoAfastamentoFiscalEDField
            End Get
            Set
                Me.motivoAfastamentoFiscalEDField = value
                Me.RaisePropertyChanged("motivoAfastamentoFiscalED")
            End Set
        End Property
        
        ''' <summary>
        ''' motivoCancelamento is a plain String with no presence flag. Assigning Nothing leaves the
        ''' element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property motivoCancelamento() As String
            Get
                Return Me.motivoCancelamentoField
            End Get
            Set
                Me.motivoCancelamentoField = value
                Me.RaisePropertyChanged("motivoCancelamento")
            End Set
        End Property
        
        ''' <summary>
        ''' nroIntAfastFiscal is written only while nroIntAfastFiscalSpecified is True. A missing
        ''' element reads back as 0 with the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntAfastFiscal() As Integer
            Get
                Return Me.nroIntAfastFiscalField
            End Get
            Set
                Me.nroIntAfastFiscalField = value
                Me.RaisePropertyChanged("nroIntAfastFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntAfastFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAfastFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each list entry carries its own nroIntFiscal. Nothing keeps it equal to the nroIntFiscal
        ''' of the enclosing fiscalED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                Me.nroIntFiscalField = value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This field is independent of motivoAfastamentoFiscalED.nroIntMotAfastFiscal. A caller
        ''' who needs both to agree must set both.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                Me.nroIntMotAfastFiscalField = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntMotAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntMotAfastFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte maps to xs:byte, which limits tpSituacao to -128 through 127. Converting a larger
        ''' number such as 200 into it raises an OverflowException under VB's default overflow
        ''' checking.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last presence flag of the class. The element is skipped unless the flag is
        ''' True, even when tpSituacao holds a non-zero value.
        ''' </summary>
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
        ''' Same helper as in fiscalED. Each class keeps its own copy because they share no base
        ''' class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Nested inside afastamentoFiscalED through its motivoAfastamentoFiscalED property, with five
    ''' elements at Orders 0 to 4. Only nroIntMotAfastFiscal needs a presence flag; the others are
    ''' reference types left out when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class motivoAfastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is a separate dadosSessao slot from those on afastamentoFiscalED and fiscalED.
        ''' Assigning one does not fill the others.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoObrigaDthFimField As String
        
        ''' <summary>
        ''' indObrigaDthFim and descricaoObrigaDthFim are plain Strings. No code here links them to
        ''' whether dthFim is set on the enclosing afastamentoFiscalED.
        ''' </summary>
        Private indObrigaDthFimField As String
        
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property descricaoObrigaDthFim() As String
            Get
                Return Me.descricaoObrigaDthFimField
            End Get
            Set
                Me.descricaoObrigaDthFimField = value
                Me.RaisePropertyChanged("descricaoObrigaDthFim")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property indObrigaDthFim() As String
            Get
                Return Me.indObrigaDthFimField
            End Get
            Set
                Me.indObrigaDthFimField = value
                Me.RaisePropertyChanged("indObrigaDthFim")
            End Set
        End Property
        
        ''' <summary>
        ''' A value read here is the nested object's own copy. Compare it with
        ''' afastamentoFiscalED.nroIntMotAfastFiscal only after checking both Specified flags.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                Me.nroIntMotAfastFiscalField = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        ''' <summary>
        ''' Same presence rule as the other flags: False means the Integer above is neither written
        ''' nor was read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntMotAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntMotAfastFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raises PropertyChanged for this class only. Changes here do not raise any event on the
        ''' afastamentoFiscalED that holds this object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
