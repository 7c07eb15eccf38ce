' Defines three XML-serializable data classes for a SOAP-style exchange in one XML namespace.
' fiscalED is the outer record: it holds identifiers, contact text, a set of distribution counters
' and an array of afastamentoFiscalED entries, and each of those entries can hold one
' motivoAfastamentoFiscalED. All three classes follow the same pattern: a private backing field
' per XML element, a public property whose setter stores the value and then raises
' PropertyChanged, and, for value-type elements, a companion Boolean "Specified" flag.
' XmlSerializer reads that flag to decide whether the element is written, and sets it to say
' whether the element was present on read. Callers must set a value and its flag together, because
' no setter changes the other.
Namespace DestinoWS
    
    ''' <summary>
    ''' SerializableAttribute allows runtime serialization of the fields, DebuggerStepThrough makes
    ''' the debugger step over these trivial accessors, and DesignerCategory("code") opens the file
    ''' in the code editor instead of a designer surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class fiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A null array writes no afastamentoFiscalList elements at all. An empty array writes none
        ''' either, so after a round trip the receiver cannot tell an empty list from a missing one.
        ''' </summary>
        Private afastamentoFiscalListField() As afastamentoFiscalED
        
        ''' <summary>
        ''' Long cannot hold Nothing, so absence is carried by codOperSCAFieldSpecified below. For
        ''' example, a value of 0 with the flag False is omitted from the XML, while 0 with the flag
        ''' True is written as 0.
        ''' </summary>
        Private codOperSCAField As Long
        
        Private codOperSCAFieldSpecified As Boolean
        
        Private cpfFiscalField As Long
        
        Private cpfFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' This is a reference type, so there is no Specified flag: a null value is simply omitted
        ''' on write and stays null on read.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Strings also have no flag. Nothing omits the element, while an empty string writes an
        ''' empty element and reads back as an empty string.
        ''' </summary>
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
        ''' With XmlElement on an array, each item is written as a repeated sibling element named
        ''' afastamentoFiscalList with no wrapping parent. IsNullable True makes a null item appear
        ''' as an element marked xsi:nil instead of being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("afastamentoFiscalList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)> _
        Public Property afastamentoFiscalList() As afastamentoFiscalED()
            Get
                Return Me.afastamentoFiscalListField
            End Get
            Set
                Me.afastamentoFiscalListField = value
                Me.RaisePropertyChanged("afastamentoFiscalList")
            End Set
        End Property
        
        ''' <summary>
        ''' The Order values 0 to 15 fix the sequence in which child elements are written. Once any
        ''' member of a class uses Order, XmlSerializer requires every serialized member of that
        ''' class to have one, so a new element needs a number too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property codOperSCA() As Long
            Get
                Return Me.codOperSCAField
            End Get
            Set
                ' Only the value changes here. codOperSCASpecified keeps its previous state, so a
                ' freshly constructed object still omits this element until the flag is set to
                ' True.
                Me.codOperSCAField = value
                Me.RaisePropertyChanged("codOperSCA")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML itself. XmlSerializer links it to codOperSCA
        ''' purely through the name pattern "&lt;member&gt;Specified", so renaming either one breaks
        ''' the link.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codOperSCASpecified() As Boolean
            Get
                Return Me.codOperSCAFieldSpecified
            End Get
            Set
                Me.codOperSCAFieldSpecified = value
                Me.RaisePropertyChanged("codOperSCASpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The element is typed as Long. Any leading zeros present in a textual form of the number
        ''' are not kept after a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property cpfFiscal() As Long
            Get
                Return Me.cpfFiscalField
            End Get
            Set
                Me.cpfFiscalField = value
                Me.RaisePropertyChanged("cpfFiscal")
            End Set
        End Property
        
        ''' <summary>
        ''' On read, the flag is True only when a cpfFiscal element was present. A missing element
        ''' leaves the flag False and the value at 0.
        ''' </summary>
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
        ''' This is a separate reference from the dadosSessao carried by each afastamentoFiscalED
        ''' and motivoAfastamentoFiscalED. Nothing here copies or links them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        ''' <summary>
        ''' Like email, this has no presence flag. Whether it appears in the XML depends only on
        ''' whether it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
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
        ''' The number is kept as a Long, so any formatting characters must be removed before it is
        ''' assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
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
        ''' This mirrors afastamentoFiscalED.nroIntFiscal, but no code in these classes keeps the
        ''' two values equal. Callers that need them to match must set both.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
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
        ''' This element also follows the value-plus-flag pattern. Assigning a value alone does not
        ''' put it into the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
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
        ''' This is an Integer with its own flag, seqAtuSpecified. The classes do not increment or
        ''' compare it; any sequencing rule lives with whoever sets it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)> _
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
        ''' This is a String element and has no flag, placed at Order 10 between the seqAtu pair and
        ''' the counter group.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)> _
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
        ''' Each of the five totDistribExp counters has its own independent Specified flag. Setting
        ''' one counter does not mark the others as present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)> _
        Public Property totDistribExpTipoCriterioSusp() As Integer
            Get
                Return Me.totDistribExpTipoCriterioSuspField
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspField = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSusp")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Because each counter's flag is independent, any subset of the five can appear in the
        ''' XML. On read, a missing counter reads back as 0 with its flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)> _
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
        ''' This counter has no relation to the others within this class; each one is a plain stored
        ''' Integer.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)> _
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
        
        ''' <summary>
        ''' The value is stored as given. Negative numbers are accepted, since Integer is signed and
        ''' no check is made.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)> _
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
        ''' No code here computes this total or checks it against the other four counters. For
        ''' example, setting the others to 2, 3, 1 and 4 does not change this value; it must be
        ''' assigned explicitly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)> _
        Public Property totDistribExpTipoTotGeral() As Integer
            Get
                Return Me.totDistribExpTipoTotGeralField
            End Get
            Set
                Me.totDistribExpTipoTotGeralField = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeral")
            End Set
        End Property
        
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
        ''' This event is raised after each property set, including sets of the Specified flags. It
        ''' lets bound UI or observers react to changes made through the properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this without first checking whether the value changed, so assigning
        ''' the same value twice raises two events. A VB RaiseEvent with no subscribers does
        ''' nothing, and handlers run synchronously on the caller's thread before the setter
        ''' returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' An entry in fiscalED.afastamentoFiscalList. It holds a start date, an end date, a situation
    ''' code, internal numbers and an optional nested motivoAfastamentoFiscalED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class afastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is an independent sessionED reference per entry. Serializing a list of entries
        ''' writes one dadosSessao element per entry that has one set.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Date is a value type, so presence is carried by dthFimFieldSpecified. An unset end date
        ''' is sent by leaving the flag False, not by using a sentinel date.
        ''' </summary>
        Private dthFimField As Date
        
        Private dthFimFieldSpecified As Boolean
        
        ''' <summary>
        ''' The classes do not check that dthInicio comes before dthFim. Any ordering rule belongs
        ''' to the code that fills them.
        ''' </summary>
        Private dthInicioField As Date
        
        Private dthInicioFieldSpecified As Boolean
        
        ''' <summary>
        ''' The property shares its name with its type, which VB allows. The XML element is
        ''' therefore also named motivoAfastamentoFiscalED.
        ''' </summary>
        Private motivoAfastamentoFiscalEDField As motivoAfastamentoFiscalED
        
        Private motivoCancelamentoField As String
        
        Private nroIntAfastFiscalField As Integer
        
        Private nroIntAfastFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' This duplicates motivoAfastamentoFiscalED.nroIntMotAfastFiscal held in the nested
        ''' object. Nothing keeps the two in sync, so they can disagree after independent
        ''' assignments.
        ''' </summary>
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits the code to the range -128 to 127. For example, an XML value of 200 cannot
        ''' be read into this field and makes deserialization fail.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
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
        ''' Order restarts at 0 in each class. The numbering is local to the type, not shared with
        ''' fiscalED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property dthFim() As Date
            Get
                Return Me.dthFimField
            End Get
            Set
                Me.dthFimField = value
                Me.RaisePropertyChanged("dthFim")
            End Set
        End Property
        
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
        ''' The flag dthInicioSpecified must be True for the start date to be written; the Date's
        ''' default value alone is never emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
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
        ''' This is the only free-text field in the entry. A null value is omitted, so its absence
        ''' on read means it was not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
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
        ''' This is an Integer with a flag. On read, a missing element gives 0 and
        ''' nroIntAfastFiscalSpecified False, which lets callers tell "absent" apart from an
        ''' explicit 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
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
        ''' The numeric code is stored as given, and no list of allowed values is enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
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
        ''' These classes share no base type, so each class declares its own event and its own raise
        ''' helper.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This behaves the same as the fiscalED helper: the event fires on every set, even when
        ''' the value is unchanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The attributes are listed in a different order from the other two classes, which has no
    ''' effect on behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class motivoAfastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' This is a String and is not interpreted here. How it relates to dthFim is left to the
        ''' code that consumes it.
        ''' </summary>
        Private descricaoObrigaDthFimField As String
        
        ''' <summary>
        ''' Although the name suggests a flag, this is stored and sent as plain text. No conversion
        ''' to Boolean or validation of the value is done.
        ''' </summary>
        Private indObrigaDthFimField As String
        
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property descricaoObrigaDthFim() As String
            Get
                Return Me.descricaoObrigaDthFimField
            End Get
            Set
                Me.descricaoObrigaDthFimField = value
                Me.RaisePropertyChanged("descricaoObrigaDthFim")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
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
        ''' This is the only value-type element in this class, so it is the only one with a
        ''' Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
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
        ''' Subscribers attached to a nested motivoAfastamentoFiscalED are not notified when the
        ''' parent afastamentoFiscalED replaces that object; only the parent's event fires.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The helper is Protected, so a derived class can raise change notifications with its own
        ''' property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
