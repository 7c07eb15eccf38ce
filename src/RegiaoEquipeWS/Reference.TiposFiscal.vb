' Defines four XML-serializable data classes nested as equipeFiscalED, which holds one fiscalED,
' which holds an array of afastamentoFiscalED, each of which holds one motivoAfastamentoFiscalED.
' Every class also carries its own sessionED member. Every class keeps values in private backing
' fields and exposes them through properties whose setters store the value and then raise
' PropertyChanged with that property's name. Optional value-type elements come in pairs: the value
' property and a Boolean ...Specified property that XmlSerializer reads to decide whether to write
' the element, and sets True when it reads one. Nothing links a value to its flag, so callers must
' set both for the element to travel.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RegiaoEquipeWS
    
    ''' <summary>
    ''' Outer record pairing a fiscalED with identifiers and a validity period. XmlType places the
    ''' type in the service's XML namespace, while each member's Form Unqualified writes its child
    ''' elements without a namespace. The Order values 0 to 7 fix the element sequence.
    ''' XmlSerializer requires Order on every serialized member once any member has one, so a new
    ''' property needs an Order that fits the sequence. DebuggerStepThrough makes the debugger step
    ''' over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class equipeFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-typed, so it needs no Specified flag: when it is Nothing, XmlSerializer omits
        ''' the dadosSessao element, and when that element is absent on input the field stays
        ''' Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue, and that default is what reads back whenever the element
        ''' was missing from the XML, so check dthFinalVigenciaSpecified before trusting the date.
        ''' </summary>
        Private dthFinalVigenciaField As DateTime
        
        ''' <summary>
        ''' Starts False, so a newly constructed object writes no dthFinalVigencia element until a
        ''' caller sets the flag; XmlSerializer sets it True when the element is present on input.
        ''' </summary>
        Private dthFinalVigenciaFieldSpecified As Boolean
        
        Private dthInicioVigenciaField As DateTime
        
        Private dthInicioVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds the nested record by reference. Nothing here copies nroIntFiscal between this
        ''' object and fiscalED, so the two numbers can differ unless the caller keeps them equal.
        ''' </summary>
        Private fiscalEDField As fiscalED
        
        ''' <summary>
        ''' Integer, so it accepts any Int32. Zero is both the default and a possible real value,
        ''' which is why presence is tracked separately in nroIntEquipeFieldSpecified rather than by
        ''' testing for 0.
        ''' </summary>
        Private nroIntEquipeField As Integer
        
        Private nroIntEquipeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Independent of nroIntEquipe and nroIntFiscal; no member here derives it from them, so it
        ''' holds only what was assigned or received.
        ''' </summary>
        Private nroIntEquipeFiscalField As Integer
        
        Private nroIntEquipeFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Travels like the other integers, gated by seqAtuFieldSpecified; no code in this class
        ''' reads or changes it.
        ''' </summary>
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the stored sessionED instance itself, so changing that object through
                ' this getter alters it without raising PropertyChanged on this class.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = Value
                ' Raised after the store, so a handler that reads dadosSessao already sees the new
                ' value.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dthFinalVigencia() As DateTime
            Get
                Return Me.dthFinalVigenciaField
            End Get
            Set
                ' The setter leaves dthFinalVigenciaSpecified untouched: assigning any date alone
                ' keeps the flag False, and the element is still not written.
                Me.dthFinalVigenciaField = Value
                ' There is no equality check, so assigning the value the property already holds
                ' still raises the event.
                Me.RaisePropertyChanged("dthFinalVigencia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthFinalVigenciaSpecified() As Boolean
            Get
                Return Me.dthFinalVigenciaFieldSpecified
            End Get
            Set
                Me.dthFinalVigenciaFieldSpecified = Value
                ' Raises its own notification name, distinct from dthFinalVigencia, so a listener
                ' that tracks whether the date will be sent must watch this name.
                Me.RaisePropertyChanged("dthFinalVigenciaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dthInicioVigencia() As DateTime
            Get
                Return Me.dthInicioVigenciaField
            End Get
            Set
                ' Nothing here checks this start against dthFinalVigencia; any pair of dates, in
                ' either order, is stored and sent as given.
                Me.dthInicioVigenciaField = Value
                Me.RaisePropertyChanged("dthInicioVigencia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioVigenciaSpecified() As Boolean
            Get
                Return Me.dthInicioVigenciaFieldSpecified
            End Get
            Set
                Me.dthInicioVigenciaFieldSpecified = Value
                Me.RaisePropertyChanged("dthInicioVigenciaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property fiscalED() As fiscalED
            Get
                Return Me.fiscalEDField
            End Get
            Set
                ' Assigning Nothing drops the whole nested fiscalED element, including its absence
                ' list, from the next serialization.
                Me.fiscalEDField = Value
                Me.RaisePropertyChanged("fiscalED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntEquipe() As Integer
            Get
                Return Me.nroIntEquipeField
            End Get
            Set
                ' Worked case: nroIntEquipe = 5 with nroIntEquipeSpecified left False serializes
                ' with no nroIntEquipe element, so reading that XML back gives 0 with the flag
                ' False; set both to send 5.
                Me.nroIntEquipeField = Value
                Me.RaisePropertyChanged("nroIntEquipe")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set
                ' Setting this True while nroIntEquipe is still 0 sends an explicit 0, which the
                ' receiver cannot tell apart from a real zero.
                Me.nroIntEquipeFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntEquipeFiscal() As Integer
            Get
                Return Me.nroIntEquipeFiscalField
            End Get
            Set
                ' Same pattern as the other integers: the value is stored as given and sent only
                ' when nroIntEquipeFiscalSpecified is True.
                Me.nroIntEquipeFiscalField = Value
                Me.RaisePropertyChanged("nroIntEquipeFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeFiscalSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFiscalFieldSpecified
            End Get
            Set
                Me.nroIntEquipeFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntEquipeFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                ' Stored separately from fiscalED.nroIntFiscal; assigning one never updates the
                ' other.
                Me.nroIntFiscalField = Value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                ' No range or sequence check is made; any Int32, including negatives, is accepted.
                Me.seqAtuField = Value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqAtuSpecified() As Boolean
            Get
                Return Me.seqAtuFieldSpecified
            End Get
            Set
                Me.seqAtuFieldSpecified = Value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by every setter through RaisePropertyChanged. Handlers receive this instance as
        ''' sender and the exact property name string, including the ...Specified names.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a subclass can raise notifications for its own properties. The name passed
        ''' is not checked against real property names, so a mistyped string reaches handlers
        ''' unchanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no Nothing check is needed.
            ' A throwing handler surfaces in the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class fiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing array for afastamentoFiscalList. Because the property uses XmlElement on an
        ''' array, each item is written as its own repeated afastamentoFiscalList element directly
        ''' under fiscalED, with no wrapper element; a Nothing array writes none.
        ''' </summary>
        Private afastamentoFiscalListField() As afastamentoFiscalED
        
        ''' <summary>
        ''' Long rather than Integer, as are cpfFiscal, nroCelular and nroMatriculaId, so values
        ''' above 2,147,483,647 fit; each has its own Specified flag.
        ''' </summary>
        Private codOperSCAField As Long
        
        Private codOperSCAFieldSpecified As Boolean
        
        ''' <summary>
        ''' Held as a number, so leading zeros are lost: text such as 00123 stored here reads back
        ''' as 123. Pad when formatting for display.
        ''' </summary>
        Private cpfFiscalField As Long
        
        Private cpfFiscalFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Strings carry no Specified flag: Nothing omits the element, while an empty string writes
        ''' an empty element, so the two reach the receiver differently.
        ''' </summary>
        Private emailField As String
        
        Private nomeFiscalField As String
        
        ''' <summary>
        ''' Numeric like cpfFiscal, so a leading zero in the digits does not survive, and no length
        ''' or format check is made.
        ''' </summary>
        Private nroCelularField As Long
        
        Private nroCelularFieldSpecified As Boolean
        
        ''' <summary>
        ''' Not synchronized with the nroIntFiscal of the enclosing equipeFiscalED or of any
        ''' afastamentoFiscalED in afastamentoFiscalList.
        ''' </summary>
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        Private nroMatriculaIdField As Long
        
        Private nroMatriculaIdFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain text, sent as given; Nothing omits the element.
        ''' </summary>
        Private siglaClienteSCAField As String
        
        ''' <summary>
        ''' First of five counters, each with its own Specified flag, and each sent only when that
        ''' flag is True.
        ''' </summary>
        Private totDistribExpTipoCriterioSuspField As Integer
        
        Private totDistribExpTipoCriterioSuspFieldSpecified As Boolean
        
        Private totDistribExpTipoDenunciaField As Integer
        
        Private totDistribExpTipoDenunciaFieldSpecified As Boolean
        
        Private totDistribExpTipoFiscalComplemField As Integer
        
        Private totDistribExpTipoFiscalComplemFieldSpecified As Boolean
        
        Private totDistribExpTipoPendenciaField As Integer
        
        Private totDistribExpTipoPendenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing here computes this from the other four counters. With 2, 3, 1 and 4 in them,
        ''' this stays whatever was assigned or received, not 10.
        ''' </summary>
        Private totDistribExpTipoTotGeralField As Integer
        
        Private totDistribExpTipoTotGeralFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("afastamentoFiscalList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property afastamentoFiscalList() As afastamentoFiscalED()
            Get
                ' Returns the stored array itself, so replacing an item through it changes this
                ' object with no PropertyChanged; only assigning a new array raises the event.
                Return Me.afastamentoFiscalListField
            End Get
            Set
                ' IsNullable True on this element means a Nothing entry inside the array is
                ' written as an element marked xsi:nil rather than being skipped.
                Me.afastamentoFiscalListField = Value
                Me.RaisePropertyChanged("afastamentoFiscalList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codOperSCA() As Long
            Get
                ' Read back as 0 when the element was absent; codOperSCASpecified tells that apart
                ' from a sent zero.
                Return Me.codOperSCAField
            End Get
            Set
                Me.codOperSCAField = Value
                Me.RaisePropertyChanged("codOperSCA")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codOperSCASpecified() As Boolean
            Get
                Return Me.codOperSCAFieldSpecified
            End Get
            Set
                ' Like every Specified setter, it raises its own notification and leaves the
                ' paired value unchanged.
                Me.codOperSCAFieldSpecified = Value
                Me.RaisePropertyChanged("codOperSCASpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property cpfFiscal() As Long
            Get
                Return Me.cpfFiscalField
            End Get
            Set
                Me.cpfFiscalField = Value
                Me.RaisePropertyChanged("cpfFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cpfFiscalSpecified() As Boolean
            Get
                Return Me.cpfFiscalFieldSpecified
            End Get
            Set
                Me.cpfFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("cpfFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' Each class keeps its own sessionED reference; assigning here does not reach
                ' equipeFiscalED.dadosSessao or the absence records.
                Me.dadosSessaoField = Value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                ' No format validation is made on the address; any string, including an empty one,
                ' is stored.
                Me.emailField = Value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nomeFiscal() As String
            Get
                Return Me.nomeFiscalField
            End Get
            Set
                Me.nomeFiscalField = Value
                Me.RaisePropertyChanged("nomeFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroCelular() As Long
            Get
                Return Me.nroCelularField
            End Get
            Set
                ' The value setter does not set nroCelularSpecified, so both must be assigned for
                ' the number to be written.
                Me.nroCelularField = Value
                Me.RaisePropertyChanged("nroCelular")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroCelularSpecified() As Boolean
            Get
                Return Me.nroCelularFieldSpecified
            End Get
            Set
                Me.nroCelularFieldSpecified = Value
                Me.RaisePropertyChanged("nroCelularSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                Me.nroIntFiscalField = Value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroMatriculaId() As Long
            Get
                Return Me.nroMatriculaIdField
            End Get
            Set
                ' Same Long-and-flag pair as codOperSCA; 0 is only meaningful when
                ' nroMatriculaIdSpecified is True.
                Me.nroMatriculaIdField = Value
                Me.RaisePropertyChanged("nroMatriculaId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroMatriculaIdSpecified() As Boolean
            Get
                Return Me.nroMatriculaIdFieldSpecified
            End Get
            Set
                Me.nroMatriculaIdFieldSpecified = Value
                Me.RaisePropertyChanged("nroMatriculaIdSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = Value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqAtuSpecified() As Boolean
            Get
                Return Me.seqAtuFieldSpecified
            End Get
            Set
                Me.seqAtuFieldSpecified = Value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property siglaClienteSCA() As String
            Get
                Return Me.siglaClienteSCAField
            End Get
            Set
                Me.siglaClienteSCAField = Value
                Me.RaisePropertyChanged("siglaClienteSCA")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property totDistribExpTipoCriterioSusp() As Integer
            Get
                Return Me.totDistribExpTipoCriterioSuspField
            End Get
            Set
                ' Each counter setter raises only its own name; a listener showing
                ' totDistribExpTipoTotGeral is not told when the other counters change.
                Me.totDistribExpTipoCriterioSuspField = Value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSusp")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoCriterioSuspSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoCriterioSuspFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspFieldSpecified = Value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSuspSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property totDistribExpTipoDenuncia() As Integer
            Get
                Return Me.totDistribExpTipoDenunciaField
            End Get
            Set
                Me.totDistribExpTipoDenunciaField = Value
                Me.RaisePropertyChanged("totDistribExpTipoDenuncia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoDenunciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoDenunciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoDenunciaFieldSpecified = Value
                Me.RaisePropertyChanged("totDistribExpTipoDenunciaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property totDistribExpTipoFiscalComplem() As Integer
            Get
                Return Me.totDistribExpTipoFiscalComplemField
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemField = Value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplem")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoFiscalComplemSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoFiscalComplemFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemFieldSpecified = Value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplemSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property totDistribExpTipoPendencia() As Integer
            Get
                Return Me.totDistribExpTipoPendenciaField
            End Get
            Set
                Me.totDistribExpTipoPendenciaField = Value
                Me.RaisePropertyChanged("totDistribExpTipoPendencia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoPendenciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoPendenciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoPendenciaFieldSpecified = Value
                Me.RaisePropertyChanged("totDistribExpTipoPendenciaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property totDistribExpTipoTotGeral() As Integer
            Get
                Return Me.totDistribExpTipoTotGeralField
            End Get
            Set
                ' Assigning the total raises only totDistribExpTipoTotGeral; no other counter
                ' changes with it.
                Me.totDistribExpTipoTotGeralField = Value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeral")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoTotGeralSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoTotGeralFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoTotGeralFieldSpecified = Value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeralSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from equipeFiscalED's event; handlers attached to the outer object are not told
        ''' when properties of this nested object change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is this fiscalED, so a handler shared across several instances can tell them
            ' apart by sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class afastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Absence record carried inside fiscalED.afastamentoFiscalList, with its own sessionED
        ''' reference and Order sequence 0 to 8.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' DateTime.MinValue until assigned or read; dthFimFieldSpecified says whether an end date
        ''' was actually sent.
        ''' </summary>
        Private dthFimField As DateTime
        
        Private dthFimFieldSpecified As Boolean
        
        ''' <summary>
        ''' No check ties this start to dthFim; an end earlier than the start is stored unchanged.
        ''' </summary>
        Private dthInicioField As DateTime
        
        Private dthInicioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested reason object; its nroIntMotAfastFiscal is stored separately from this class's
        ''' nroIntMotAfastFiscal, and nothing keeps the two equal.
        ''' </summary>
        Private motivoAfastamentoFiscalEDField As motivoAfastamentoFiscalED
        
        ''' <summary>
        ''' Nothing omits the element; an empty string writes an empty one.
        ''' </summary>
        Private motivoCancelamentoField As String
        
        Private nroIntAfastFiscalField As Integer
        
        Private nroIntAfastFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits values to -128 through 127. With Option Strict Off, assigning a wider
        ''' integer compiles, but an out-of-range value throws OverflowException at run time rather
        ''' than wrapping.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = Value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dthFim() As DateTime
            Get
                Return Me.dthFimField
            End Get
            Set
                ' Assigning an end date does not mark it as sent; dthFimSpecified must also be set
                ' True.
                Me.dthFimField = Value
                Me.RaisePropertyChanged("dthFim")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthFimSpecified() As Boolean
            Get
                Return Me.dthFimFieldSpecified
            End Get
            Set
                Me.dthFimFieldSpecified = Value
                Me.RaisePropertyChanged("dthFimSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dthInicio() As DateTime
            Get
                Return Me.dthInicioField
            End Get
            Set
                ' Like dthFim, the start is written only while dthInicioSpecified is True.
                Me.dthInicioField = Value
                Me.RaisePropertyChanged("dthInicio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioSpecified() As Boolean
            Get
                Return Me.dthInicioFieldSpecified
            End Get
            Set
                Me.dthInicioFieldSpecified = Value
                Me.RaisePropertyChanged("dthInicioSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property motivoAfastamentoFiscalED() As motivoAfastamentoFiscalED
            Get
                Return Me.motivoAfastamentoFiscalEDField
            End Get
            Set
                ' Assigning Nothing omits the nested element and leaves nroIntMotAfastFiscal as it
                ' was.
                Me.motivoAfastamentoFiscalEDField = Value
                Me.RaisePropertyChanged("motivoAfastamentoFiscalED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property motivoCancelamento() As String
            Get
                Return Me.motivoCancelamentoField
            End Get
            Set
                Me.motivoCancelamentoField = Value
                Me.RaisePropertyChanged("motivoCancelamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntAfastFiscal() As Integer
            Get
                Return Me.nroIntAfastFiscalField
            End Get
            Set
                ' Stored and sent only with nroIntAfastFiscalSpecified True; 0 otherwise reads
                ' back when absent.
                Me.nroIntAfastFiscalField = Value
                Me.RaisePropertyChanged("nroIntAfastFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntAfastFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntAfastFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                ' Independent of the enclosing fiscalED's nroIntFiscal; moving a record into
                ' another list does not update it.
                Me.nroIntFiscalField = Value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                ' Setting this does not look up or replace motivoAfastamentoFiscalED; the number
                ' and the object are assigned separately.
                Me.nroIntMotAfastFiscalField = Value
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntMotAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntMotAfastFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntMotAfastFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' The conversion into SByte happens before this line, so an overflow throws at the
                ' caller and neither the store nor the event occurs.
                Me.tpSituacaoField = Value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpSituacaoSpecified() As Boolean
            Get
                Return Me.tpSituacaoFieldSpecified
            End Get
            Set
                Me.tpSituacaoFieldSpecified = Value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for this absence record; fiscalED hears nothing when an item in its array
        ''' changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously inside the setter, before it returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class motivoAfastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each reason carries its own sessionED reference, separate from the one on its absence
        ''' record.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Stored as text; no code in these classes reads it or links it to indObrigaDthFim.
        ''' </summary>
        Private descricaoObrigaDthFimField As String
        
        ''' <summary>
        ''' Kept as a string, not a Boolean. These classes never read it, so afastamentoFiscalED's
        ''' dthFimSpecified does not depend on it.
        ''' </summary>
        Private indObrigaDthFimField As String
        
        ''' <summary>
        ''' Presence tracked by nroIntMotAfastFiscalFieldSpecified, because 0 is both the default
        ''' and a sendable value.
        ''' </summary>
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the same sessionED instance that was stored, not a copy.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = Value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                ' Any string is accepted; Nothing omits the descricao element.
                Me.descricaoField = Value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property descricaoObrigaDthFim() As String
            Get
                Return Me.descricaoObrigaDthFimField
            End Get
            Set
                Me.descricaoObrigaDthFimField = Value
                Me.RaisePropertyChanged("descricaoObrigaDthFim")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property indObrigaDthFim() As String
            Get
                Return Me.indObrigaDthFimField
            End Get
            Set
                ' Assigning this raises only indObrigaDthFim; descricaoObrigaDthFim is left as it
                ' was.
                Me.indObrigaDthFimField = Value
                Me.RaisePropertyChanged("indObrigaDthFim")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                ' Not copied from or into afastamentoFiscalED.nroIntMotAfastFiscal, so the two
                ' stay as independently assigned.
                Me.nroIntMotAfastFiscalField = Value
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntMotAfastFiscalFieldSpecified
            End Get
            Set
                ' Setting True with the value still 0 sends an explicit zero identifier.
                Me.nroIntMotAfastFiscalFieldSpecified = Value
                Me.RaisePropertyChanged("nroIntMotAfastFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each reason object has its own event; handlers on the enclosing absence record are not
        ''' called.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The name string is passed exactly as the setter gives it, matching the property
            ' name, so handlers can switch on it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
