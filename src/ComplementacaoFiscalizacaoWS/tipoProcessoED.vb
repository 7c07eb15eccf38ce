' Holds one tipoProcessoED record as a plain data object that XmlSerializer turns into XML and
' back, writing each child element in the fixed sequence given by the Order values 0 through 25.
' Most numeric members are paired with a Boolean ...Specified property, and XmlSerializer checks
' that flag to decide whether the element appears at all, so a value and its flag must be set
' together. Every setter first stores the value in its private backing field and then calls
' RaisePropertyChanged, which fires the INotifyPropertyChanged event with the property's name so
' bound views or listeners can refresh. Nested records (sessionED, autorizacaoED, processoED and
' the two criterio types) are held by reference and serialized through their own classes. With
' Option Strict Off, implicit narrowing assignments to the SByte and Short properties compile and
' are only range-checked at run time.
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
    ''' XmlType puts this type in the namespace given here, while every child element is marked
    ''' Unqualified, so the child elements are written without a namespace prefix. Serializable
    ''' allows runtime serialization of the fields, and DebuggerStepThrough makes the debugger step
    ''' over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class tipoProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-typed members like this string have no Specified flag. XmlSerializer leaves
        ''' the element out when the value is Nothing, because IsNullable is not set on its
        ''' XmlElement attribute.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Written as a flat run of repeated autorizacoes elements with no wrapping container
        ''' element, because the property uses XmlElement rather than XmlArray.
        ''' </summary>
        Private autorizacoesField() As autorizacaoED
        
        ''' <summary>
        ''' Nested record serialized as a single dadosSessao child element through sessionED's own
        ''' mapping. It is omitted when Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' SByte maps to xs:byte, so only -128 to 127 fit. An XML value of 200 fails to
        ''' deserialize, and under Option Strict Off, assigning an Integer 200 from code compiles
        ''' but throws OverflowException at run time.
        ''' </summary>
        Private k83ChvChassiField As SByte
        
        ''' <summary>
        ''' Every Specified flag starts as False, so a freshly constructed instance writes none of
        ''' the value-type elements until the caller sets the matching flag to True.
        ''' </summary>
        Private k83ChvChassiFieldSpecified As Boolean
        
        Private k83ChvPlacaField As SByte
        
        Private k83ChvPlacaFieldSpecified As Boolean
        
        Private k83DescricaoField As String
        
        Private k83EstarCadField As SByte
        
        Private k83EstarCadFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer maps to xs:int, the full 32-bit signed range. This member is written only when
        ''' k83HmsAtuFieldSpecified is True.
        ''' </summary>
        Private k83HmsAtuField As Integer
        
        Private k83HmsAtuFieldSpecified As Boolean
        
        Private k83InativoField As SByte
        
        Private k83InativoFieldSpecified As Boolean
        
        Private k83NaoEstarCadField As SByte
        
        Private k83NaoEstarCadFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short maps to xs:short, -32768 to 32767. Assigning 40000 from an Integer under Option
        ''' Strict Off throws OverflowException, and an XML value of 40000 fails to read.
        ''' </summary>
        Private k83OrdConfNokField As Short
        
        Private k83OrdConfNokFieldSpecified As Boolean
        
        Private k83OrdSrvConcField As Short
        
        Private k83OrdSrvConcFieldSpecified As Boolean
        
        Private k83QtdItemField As Short
        
        Private k83QtdItemFieldSpecified As Boolean
        
        Private k83QtdItemFptField As Short
        
        Private k83QtdItemFptFieldSpecified As Boolean
        
        Private k83SamdAtuField As Integer
        
        Private k83SamdAtuFieldSpecified As Boolean
        
        Private k83SamdInativoField As Integer
        
        Private k83SamdInativoFieldSpecified As Boolean
        
        Private k83SemDebIpvaField As SByte
        
        Private k83SemDebIpvaFieldSpecified As Boolean
        
        Private k83SemDebSegField As SByte
        
        Private k83SemDebSegFieldSpecified As Boolean
        
        Private k83SemMultasField As SByte
        
        Private k83SemMultasFieldSpecified As Boolean
        
        Private k83SubTipoProaField As SByte
        
        Private k83SubTipoProaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer value written only when its companion flag below is True. Otherwise the element
        ''' is absent and a reader sees the default 0.
        ''' </summary>
        Private k83TipoProcessoField As Integer
        
        Private k83TipoProcessoFieldSpecified As Boolean
        
        Private k83UsoDetranField As SByte
        
        Private k83UsoDetranFieldSpecified As Boolean
        
        Private k83UsoTpCredenField As Short
        
        Private k83UsoTpCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Backing array for processos, stored by reference exactly as the setter receives it.
        ''' </summary>
        Private processosField() As processoED
        
        Private tipoProcessoCriteriosField() As tipoProcessoCriterioED
        
        ''' <summary>
        ''' Last serialized member (Order 25). Any element added after it needs a higher Order value
        ''' to keep the sequence.
        ''' </summary>
        Private tipoProcessoCriteriosFptField() As tipoProcessoCriterioFptED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                ' Order 0 makes ajuda the first child element. Because every serialized member
                ' here carries an explicit Order, a newly added serialized property must get one
                ' too, or XmlSerializer rejects the type when the serializer is created.
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                ' The event fires after the field is updated, so a handler reading ajuda sees the
                ' new value. It fires on every assignment, even one that stores the same value
                ' again, since no comparison is made.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("autorizacoes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property autorizacoes() As autorizacaoED()
            Get
                Return Me.autorizacoesField
            End Get
            Set
                ' The array reference is stored without copying. Changing elements of that array
                ' afterwards is visible here but raises no PropertyChanged; only replacing the
                ' whole array notifies.
                Me.autorizacoesField = value
                Me.RaisePropertyChanged("autorizacoes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' Storing Nothing here is allowed and simply drops the dadosSessao element from
                ' the next serialization.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k83ChvChassi() As SByte
            Get
                Return Me.k83ChvChassiField
            End Get
            Set
                ' Setting k83ChvChassi does not touch k83ChvChassiSpecified. If that flag stays
                ' False, this value is left out of the XML without any error.
                Me.k83ChvChassiField = value
                Me.RaisePropertyChanged("k83ChvChassi")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83ChvChassiSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. XmlSerializer reads it when
                ' writing to decide whether k83ChvChassi is emitted, and sets it to True when a
                ' k83ChvChassi element is found while reading.
                Return Me.k83ChvChassiFieldSpecified
            End Get
            Set
                Me.k83ChvChassiFieldSpecified = value
                ' The flag's change raises PropertyChanged under its own name, so a caller setting
                ' both value and flag produces two notifications.
                Me.RaisePropertyChanged("k83ChvChassiSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k83ChvPlaca() As SByte
            Get
                Return Me.k83ChvPlacaField
            End Get
            Set
                ' Same value/flag pairing as k83ChvChassi: set k83ChvPlacaSpecified as well, or
                ' this value is not sent.
                Me.k83ChvPlacaField = value
                Me.RaisePropertyChanged("k83ChvPlaca")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83ChvPlacaSpecified() As Boolean
            Get
                Return Me.k83ChvPlacaFieldSpecified
            End Get
            Set
                Me.k83ChvPlacaFieldSpecified = value
                Me.RaisePropertyChanged("k83ChvPlacaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k83Descricao() As String
            Get
                Return Me.k83DescricaoField
            End Get
            Set
                ' As with ajuda, a Nothing description is omitted from the XML rather than written
                ' as an empty element.
                Me.k83DescricaoField = value
                Me.RaisePropertyChanged("k83Descricao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k83EstarCad() As SByte
            Get
                Return Me.k83EstarCadField
            End Get
            Set
                Me.k83EstarCadField = value
                Me.RaisePropertyChanged("k83EstarCad")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83EstarCadSpecified() As Boolean
            Get
                Return Me.k83EstarCadFieldSpecified
            End Get
            Set
                ' When reading XML, a missing k83EstarCad element leaves this flag False and the
                ' value at 0. Callers should test the flag to tell "absent" from "zero".
                Me.k83EstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83EstarCadSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k83HmsAtu() As Integer
            Get
                Return Me.k83HmsAtuField
            End Get
            Set
                ' Integer value. Its element sits at position 7 in the output, between k83EstarCad
                ' and k83Inativo.
                Me.k83HmsAtuField = value
                Me.RaisePropertyChanged("k83HmsAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83HmsAtuSpecified() As Boolean
            Get
                Return Me.k83HmsAtuFieldSpecified
            End Get
            Set
                ' Clearing this flag suppresses k83HmsAtu on output even if a non-zero value is
                ' stored.
                Me.k83HmsAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83HmsAtuSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k83Inativo() As SByte
            Get
                Return Me.k83InativoField
            End Get
            Set
                Me.k83InativoField = value
                Me.RaisePropertyChanged("k83Inativo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83InativoSpecified() As Boolean
            Get
                Return Me.k83InativoFieldSpecified
            End Get
            Set
                Me.k83InativoFieldSpecified = value
                Me.RaisePropertyChanged("k83InativoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k83NaoEstarCad() As SByte
            Get
                Return Me.k83NaoEstarCadField
            End Get
            Set
                ' SByte value, so it has the same -128 to 127 limit and overflow behavior
                ' described for k83ChvChassi.
                Me.k83NaoEstarCadField = value
                Me.RaisePropertyChanged("k83NaoEstarCad")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83NaoEstarCadSpecified() As Boolean
            Get
                Return Me.k83NaoEstarCadFieldSpecified
            End Get
            Set
                Me.k83NaoEstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83NaoEstarCadSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k83OrdConfNok() As Short
            Get
                Return Me.k83OrdConfNokField
            End Get
            Set
                ' Short value bounded to -32768..32767. It is emitted only with
                ' k83OrdConfNokSpecified True.
                Me.k83OrdConfNokField = value
                Me.RaisePropertyChanged("k83OrdConfNok")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83OrdConfNokSpecified() As Boolean
            Get
                Return Me.k83OrdConfNokFieldSpecified
            End Get
            Set
                Me.k83OrdConfNokFieldSpecified = value
                Me.RaisePropertyChanged("k83OrdConfNokSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k83OrdSrvConc() As Short
            Get
                Return Me.k83OrdSrvConcField
            End Get
            Set
                ' Short value, serialized at Order 11 under the same flag rule.
                Me.k83OrdSrvConcField = value
                Me.RaisePropertyChanged("k83OrdSrvConc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83OrdSrvConcSpecified() As Boolean
            Get
                Return Me.k83OrdSrvConcFieldSpecified
            End Get
            Set
                Me.k83OrdSrvConcFieldSpecified = value
                Me.RaisePropertyChanged("k83OrdSrvConcSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k83QtdItem() As Short
            Get
                Return Me.k83QtdItemField
            End Get
            Set
                ' Short value, serialized at Order 12. Its flag must be True for the element to
                ' appear.
                Me.k83QtdItemField = value
                Me.RaisePropertyChanged("k83QtdItem")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83QtdItemSpecified() As Boolean
            Get
                Return Me.k83QtdItemFieldSpecified
            End Get
            Set
                Me.k83QtdItemFieldSpecified = value
                Me.RaisePropertyChanged("k83QtdItemSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k83QtdItemFpt() As Short
            Get
                Return Me.k83QtdItemFptField
            End Get
            Set
                ' Short value at Order 13. It is kept separate from k83QtdItem and has its own
                ' flag.
                Me.k83QtdItemFptField = value
                Me.RaisePropertyChanged("k83QtdItemFpt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83QtdItemFptSpecified() As Boolean
            Get
                Return Me.k83QtdItemFptFieldSpecified
            End Get
            Set
                Me.k83QtdItemFptFieldSpecified = value
                Me.RaisePropertyChanged("k83QtdItemFptSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k83SamdAtu() As Integer
            Get
                Return Me.k83SamdAtuField
            End Get
            Set
                ' Integer value at Order 14, gated by k83SamdAtuSpecified.
                Me.k83SamdAtuField = value
                Me.RaisePropertyChanged("k83SamdAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SamdAtuSpecified() As Boolean
            Get
                Return Me.k83SamdAtuFieldSpecified
            End Get
            Set
                Me.k83SamdAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83SamdAtuSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k83SamdInativo() As Integer
            Get
                Return Me.k83SamdInativoField
            End Get
            Set
                ' Integer value at Order 15, gated by k83SamdInativoSpecified.
                Me.k83SamdInativoField = value
                Me.RaisePropertyChanged("k83SamdInativo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SamdInativoSpecified() As Boolean
            Get
                Return Me.k83SamdInativoFieldSpecified
            End Get
            Set
                Me.k83SamdInativoFieldSpecified = value
                Me.RaisePropertyChanged("k83SamdInativoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property k83SemDebIpva() As SByte
            Get
                Return Me.k83SemDebIpvaField
            End Get
            Set
                ' SByte value at Order 16. Out-of-range Integer assignments overflow at run time
                ' because of Option Strict Off.
                Me.k83SemDebIpvaField = value
                Me.RaisePropertyChanged("k83SemDebIpva")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SemDebIpvaSpecified() As Boolean
            Get
                Return Me.k83SemDebIpvaFieldSpecified
            End Get
            Set
                Me.k83SemDebIpvaFieldSpecified = value
                Me.RaisePropertyChanged("k83SemDebIpvaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property k83SemDebSeg() As SByte
            Get
                Return Me.k83SemDebSegField
            End Get
            Set
                ' SByte value at Order 17, emitted only with its Specified flag True.
                Me.k83SemDebSegField = value
                Me.RaisePropertyChanged("k83SemDebSeg")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SemDebSegSpecified() As Boolean
            Get
                Return Me.k83SemDebSegFieldSpecified
            End Get
            Set
                Me.k83SemDebSegFieldSpecified = value
                Me.RaisePropertyChanged("k83SemDebSegSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property k83SemMultas() As SByte
            Get
                Return Me.k83SemMultasField
            End Get
            Set
                ' SByte value at Order 18, emitted only with its Specified flag True.
                Me.k83SemMultasField = value
                Me.RaisePropertyChanged("k83SemMultas")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SemMultasSpecified() As Boolean
            Get
                Return Me.k83SemMultasFieldSpecified
            End Get
            Set
                Me.k83SemMultasFieldSpecified = value
                Me.RaisePropertyChanged("k83SemMultasSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property k83SubTipoProa() As SByte
            Get
                Return Me.k83SubTipoProaField
            End Get
            Set
                ' SByte value at Order 19, emitted only with its Specified flag True.
                Me.k83SubTipoProaField = value
                Me.RaisePropertyChanged("k83SubTipoProa")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83SubTipoProaSpecified() As Boolean
            Get
                Return Me.k83SubTipoProaFieldSpecified
            End Get
            Set
                Me.k83SubTipoProaFieldSpecified = value
                Me.RaisePropertyChanged("k83SubTipoProaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property k83TipoProcesso() As Integer
            Get
                Return Me.k83TipoProcessoField
            End Get
            Set
                ' Integer value at Order 20. Like every value-type member here, it cannot
                ' represent "no value" by itself; absence is carried only by
                ' k83TipoProcessoSpecified.
                Me.k83TipoProcessoField = value
                Me.RaisePropertyChanged("k83TipoProcesso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83TipoProcessoSpecified() As Boolean
            Get
                Return Me.k83TipoProcessoFieldSpecified
            End Get
            Set
                Me.k83TipoProcessoFieldSpecified = value
                Me.RaisePropertyChanged("k83TipoProcessoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property k83UsoDetran() As SByte
            Get
                Return Me.k83UsoDetranField
            End Get
            Set
                ' SByte value at Order 21, emitted only with its Specified flag True.
                Me.k83UsoDetranField = value
                Me.RaisePropertyChanged("k83UsoDetran")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83UsoDetranSpecified() As Boolean
            Get
                Return Me.k83UsoDetranFieldSpecified
            End Get
            Set
                Me.k83UsoDetranFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoDetranSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
        Public Property k83UsoTpCreden() As Short
            Get
                Return Me.k83UsoTpCredenField
            End Get
            Set
                ' Short value at Order 22, the last flagged member before the three arrays.
                Me.k83UsoTpCredenField = value
                Me.RaisePropertyChanged("k83UsoTpCreden")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83UsoTpCredenSpecified() As Boolean
            Get
                Return Me.k83UsoTpCredenFieldSpecified
            End Get
            Set
                Me.k83UsoTpCredenFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoTpCredenSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("processos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=23)>  _
        Public Property processos() As processoED()
            Get
                ' Returns the stored array reference itself, so a caller can modify its elements
                ' in place.
                Return Me.processosField
            End Get
            Set
                ' IsNullable is True, so a Nothing entry inside the array is written as an element
                ' marked xsi:nil rather than skipped, which keeps the positions of the other
                ' entries.
                Me.processosField = value
                Me.RaisePropertyChanged("processos")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=24)>  _
        Public Property tipoProcessoCriterios() As tipoProcessoCriterioED()
            Get
                ' A Nothing array writes no tipoProcessoCriterios elements at all. Array members
                ' have no Specified flag.
                Return Me.tipoProcessoCriteriosField
            End Get
            Set
                Me.tipoProcessoCriteriosField = value
                Me.RaisePropertyChanged("tipoProcessoCriterios")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriteriosFpt", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=25)>  _
        Public Property tipoProcessoCriteriosFpt() As tipoProcessoCriterioFptED()
            Get
                ' Returns the Fpt criterio array as stored, without copying it.
                Return Me.tipoProcessoCriteriosFptField
            End Get
            Set
                ' As with the other arrays, only reassigning the property raises PropertyChanged;
                ' editing entries does not.
                Me.tipoProcessoCriteriosFptField = value
                Me.RaisePropertyChanged("tipoProcessoCriteriosFpt")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as a VB event, so the class keeps its own subscriber list, and RaiseEvent does
        ''' nothing when no handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise notifications too. The name is passed through
        ''' unchecked, so a misspelled name in a new setter would announce a property that does not
        ''' exist.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is always this instance, and a new PropertyChangedEventArgs is created on
            ' each call with the name exactly as given.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
