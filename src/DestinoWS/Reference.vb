' Three data classes, criterioFiscFptED, tipoDestinoCritFptED and tipoProcessoED, that
' XmlSerializer maps to and from XML elements in the namespace given by each XmlType attribute,
' with child elements written unqualified and in the sequence fixed by their Order values. Each
' value-type element is paired with an XmlIgnore'd Boolean Specified property: XmlSerializer
' writes the element only when that flag is True and sets the flag when it reads the element, so a
' caller must set both to send a value. criterioFiscFptED holds an array of tipoDestinoCritFptED,
' and tipoProcessoED holds arrays of autorizacaoED, processoED, tipoProcessoCriterioED and
' tipoProcessoCriterioFptED, all written as repeated sibling elements. Every setter stores its
' value and then raises PropertyChanged with the property's own name, so listeners see each
' assignment, flags included.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DestinoWS
    
    ''' <summary>
    ''' XmlType puts this type in the service namespace, while the Unqualified form on every member
    ''' keeps its child elements out of it, so the XML reads as a namespaced parent with plain child
    ''' names. Renaming a property changes its element name on the wire, because no member here sets
    ''' an explicit name apart from the array ones, which repeat the property name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class criterioFiscFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Strings have no Specified companion: a Nothing value is left out of the XML, and an
        ''' absent element leaves the field as Nothing after reading.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte holds -128 to 127, so an incoming element such as 200 cannot be parsed and makes
        ''' deserialization of the whole message fail rather than truncate.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        ''' <summary>
        ''' Starts False, so a freshly built object sends no codGddNaturezaInfr element even if the
        ''' value was set; it becomes True when a read message contains the element.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short covers -32768 to 32767; an incoming value outside that range stops deserialization
        ''' with an error.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference type, so Nothing means the element is simply omitted; no Specified flag is
        ''' needed to tell absent from zero.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private indHomologacaoCafField As String
        
        ''' <summary>
        ''' Without its Specified flag the default 0 cannot be told apart from a missing element,
        ''' which is why both are kept together.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean defaults to False, the same as an explicit false, so only
        ''' temAvaliacaoFieldSpecified shows whether the service sent a value.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array stays Nothing until assigned; each entry becomes one tipoDestinoCritFptED element,
        ''' and the count is whatever the array holds.
        ''' </summary>
        Private tipoDestinoCritFptEDField() As tipoDestinoCritFptED
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes this the first child element; XmlSerializer requires that, once any member
        ''' has an Order, every serialized member has one, and the values set the xs:sequence the
        ''' service expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                ' The field is written before the notification so that any handler reading ajuda
                ' inside PropertyChanged already sees the new value.
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this alone does not set codGddNaturezaInfrSpecified; assigning 5 with the flag
        ''' still False sends no element, so callers set the value and then the flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As SByte
            Get
                Return Me.codGddNaturezaInfrField
            End Get
            Set
                Me.codGddNaturezaInfrField = value
                Me.RaisePropertyChanged("codGddNaturezaInfr")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; XmlSerializer finds it only by the name
        ''' pattern property-plus-Specified, so renaming either half breaks the pairing silently.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set
                Me.codGddNaturezaInfrFieldSpecified = value
                ' The flag raises its own notification under its own name, so one full update of a
                ' value element produces two PropertyChanged events.
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 places this after codGddNaturezaInfr and before controlePropriedades, whether or
        ''' not the earlier optional elements are present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set
                Me.codGddTipoAvaliacaoField = value
                Me.RaisePropertyChanged("codGddTipoAvaliacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoAvaliacaoSpecified() As Boolean
            Get
                Return Me.codGddTipoAvaliacaoFieldSpecified
            End Get
            Set
                Me.codGddTipoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The nested object is written as a child element holding its own members; the reference
        ''' is stored as given, so later changes to that object show up here too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4; assigning the same sessionED instance to several objects makes each of them
        ''' serialize its own copy of its content.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' descricao and indHomologacaoCaf are plain strings; an empty string is written as an
        ''' empty element, unlike Nothing, which omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property indHomologacaoCaf() As String
            Get
                Return Me.indHomologacaoCafField
            End Get
            Set
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer element at position 7; only sent when nroIntCritFiscFptSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntCritFiscFpt() As Integer
            Get
                Return Me.nroIntCritFiscFptField
            End Get
            Set
                Me.nroIntCritFiscFptField = value
                Me.RaisePropertyChanged("nroIntCritFiscFpt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscFptSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscFptFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscFptSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:boolean text, true or false, and only when temAvaliacaoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property temAvaliacao() As Boolean
            Get
                Return Me.temAvaliacaoField
            End Get
            Set
                Me.temAvaliacaoField = value
                Me.RaisePropertyChanged("temAvaliacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property temAvaliacaoSpecified() As Boolean
            Get
                Return Me.temAvaliacaoFieldSpecified
            End Get
            Set
                Me.temAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("temAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array gives no wrapper element: an array of 3 items becomes 3 sibling
        ''' tipoDestinoCritFptED elements at position 9, and IsNullable makes a Nothing entry go out
        ''' as an element marked xsi:nil instead of being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCritFptED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property tipoDestinoCritFptED() As tipoDestinoCritFptED()
            Get
                Return Me.tipoDestinoCritFptEDField
            End Get
            Set
                Me.tipoDestinoCritFptEDField = value
                Me.RaisePropertyChanged("tipoDestinoCritFptED")
            End Set
        End Property
        
        ''' <summary>
        ''' tpSituacao carries Order 10, the highest here, so it is always the last child element
        ''' when present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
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
        ''' Paired with tpSituacao as with every other SByte element; it must be True for tpSituacao
        ''' to be written.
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
        ''' Declared to meet INotifyPropertyChanged; it is raised only through RaisePropertyChanged
        ''' below.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires on each assignment with no comparison against the old value, so setting a property
        ''' to the value it already holds still notifies; RaiseEvent does nothing when no handler is
        ''' attached, and handlers run on the caller's thread before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Element type of criterioFiscFptED.tipoDestinoCritFptED; it follows the same rules as the
    ''' other classes, value elements with Specified flags and a setter-driven PropertyChanged
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class tipoDestinoCritFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short value written first, Order 0, only when codGddTipoDestinoSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private controlePropriedadesField As controlePropriedades
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Holds an element with the same name as the one in criterioFiscFptED; nothing in these
        ''' classes copies or checks the value between a parent and its entries.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer at Order 4, the last element of this type; its default 0 is sent only if the
        ''' flag is set.
        ''' </summary>
        Private nroIntTpDestCritFptField As Integer
        
        Private nroIntTpDestCritFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' An incoming value outside -32768 to 32767 makes XmlSerializer reject the message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                ' Setting this True with the value left at 0 sends an element holding 0, which
                ' differs from sending no element at all.
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Nested reference written as a child element at Order 1; Nothing omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' Same name and type as the parent's property, but it is a separate field, so each entry
        ''' keeps its own value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntCritFiscFpt() As Integer
            Get
                Return Me.nroIntCritFiscFptField
            End Get
            Set
                Me.nroIntCritFiscFptField = value
                Me.RaisePropertyChanged("nroIntCritFiscFpt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscFptSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscFptFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscFptSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntTpDestCritFpt() As Integer
            Get
                Return Me.nroIntTpDestCritFptField
            End Get
            Set
                Me.nroIntTpDestCritFptField = value
                Me.RaisePropertyChanged("nroIntTpDestCritFpt")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore'd flag matched to nroIntTpDestCritFpt by name; it becomes True when a read
        ''' message contains that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpDestCritFptSpecified() As Boolean
            Get
                Return Me.nroIntTpDestCritFptFieldSpecified
            End Get
            Set
                Me.nroIntTpDestCritFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpDestCritFptSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate event from the one in criterioFiscFptED; changing an entry in the parent's
        ''' array raises only the entry's event, not the parent's.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same behaviour as in criterioFiscFptED: one event for every assignment, raised after the
        ''' field is stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Attribute order on the class does not matter; the XmlType namespace and the member Order
    ''' values alone decide the XML shape.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class tipoProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' String element first in sequence; Nothing omits it.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Array of autorizacaoED written as repeated autorizacoes elements with no wrapper.
        ''' </summary>
        Private autorizacoesField() As autorizacaoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' k83 value elements are SByte, Short or Integer; each has a FieldSpecified partner, and
        ''' both must be set for the element to be sent.
        ''' </summary>
        Private k83ChvChassiField As SByte
        
        Private k83ChvChassiFieldSpecified As Boolean
        
        Private k83ChvPlacaField As SByte
        
        Private k83ChvPlacaFieldSpecified As Boolean
        
        ''' <summary>
        ''' k83Descricao is the one k83 member without a Specified flag, because it is a string and
        ''' Nothing already means absent.
        ''' </summary>
        Private k83DescricaoField As String
        
        Private k83EstarCadField As SByte
        
        Private k83EstarCadFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer element; its default 0 is indistinguishable from a missing element unless
        ''' k83HmsAtuFieldSpecified is checked.
        ''' </summary>
        Private k83HmsAtuField As Integer
        
        Private k83HmsAtuFieldSpecified As Boolean
        
        Private k83InativoField As SByte
        
        Private k83InativoFieldSpecified As Boolean
        
        Private k83NaoEstarCadField As SByte
        
        Private k83NaoEstarCadFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short elements here accept -32768 to 32767 in incoming XML.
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
        ''' Integer at Order 20; unlike the SByte neighbours it can carry values above 127.
        ''' </summary>
        Private k83TipoProcessoField As Integer
        
        Private k83TipoProcessoFieldSpecified As Boolean
        
        Private k83UsoCalmetecField As SByte
        
        Private k83UsoCalmetecFieldSpecified As Boolean
        
        Private k83UsoTpCredenField As Short
        
        Private k83UsoTpCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Three arrays close the element sequence, at Orders 23, 24 and 25, after all the k83
        ''' elements.
        ''' </summary>
        Private processosField() As processoED
        
        Private tipoProcessoCriteriosField() As tipoProcessoCriterioED
        
        Private tipoProcessoCriteriosFptField() As tipoProcessoCriterioFptED
        
        ''' <summary>
        ''' First element of the sequence; each later property's Order must stay greater than the
        ''' one before it to keep the service's element order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable lets a Nothing entry inside the array go out as an xsi:nil autorizacoes
        ''' element; a Nothing array sends no autorizacoes elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("autorizacoes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property autorizacoes() As autorizacaoED()
            Get
                Return Me.autorizacoesField
            End Get
            Set
                Me.autorizacoesField = value
                Me.RaisePropertyChanged("autorizacoes")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' SByte at Order 3; a value such as 1 is sent only after k83ChvChassiSpecified is set True
        ''' as well.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k83ChvChassi() As SByte
            Get
                Return Me.k83ChvChassiField
            End Get
            Set
                Me.k83ChvChassiField = value
                Me.RaisePropertyChanged("k83ChvChassi")
            End Set
        End Property
        
        ''' <summary>
        ''' Found by XmlSerializer through the k83ChvChassi plus Specified naming, and set True when
        ''' a read message contains that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83ChvChassiSpecified() As Boolean
            Get
                Return Me.k83ChvChassiFieldSpecified
            End Get
            Set
                Me.k83ChvChassiFieldSpecified = value
                Me.RaisePropertyChanged("k83ChvChassiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same SByte pattern as k83ChvChassi, one position later in the sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k83ChvPlaca() As SByte
            Get
                Return Me.k83ChvPlacaField
            End Get
            Set
                Me.k83ChvPlacaField = value
                Me.RaisePropertyChanged("k83ChvPlaca")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Written at Order 5 between two SByte elements; Nothing drops it without disturbing the
        ''' others' order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k83Descricao() As String
            Get
                Return Me.k83DescricaoField
            End Get
            Set
                Me.k83DescricaoField = value
                Me.RaisePropertyChanged("k83Descricao")
            End Set
        End Property
        
        ''' <summary>
        ''' Incoming text outside -128 to 127, for example 300, makes deserialization of the whole
        ''' message fail.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83EstarCadSpecified() As Boolean
            Get
                Return Me.k83EstarCadFieldSpecified
            End Get
            Set
                Me.k83EstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83EstarCadSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer at Order 7; assigning it raises PropertyChanged even if k83HmsAtuSpecified stays
        ''' False and nothing will be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k83HmsAtu() As Integer
            Get
                Return Me.k83HmsAtuField
            End Get
            Set
                Me.k83HmsAtuField = value
                Me.RaisePropertyChanged("k83HmsAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83HmsAtuSpecified() As Boolean
            Get
                Return Me.k83HmsAtuFieldSpecified
            End Get
            Set
                Me.k83HmsAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83HmsAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte at Order 8; default 0 until assigned or read.
        ''' </summary>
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
        
        ''' <summary>
        ''' Independent of k83EstarCad; nothing here keeps the two in step.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k83NaoEstarCad() As SByte
            Get
                Return Me.k83NaoEstarCadField
            End Get
            Set
                Me.k83NaoEstarCadField = value
                Me.RaisePropertyChanged("k83NaoEstarCad")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Short at Order 10; a value such as 40000 cannot be stored here and would not parse if
        ''' received.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k83OrdConfNok() As Short
            Get
                Return Me.k83OrdConfNokField
            End Get
            Set
                Me.k83OrdConfNokField = value
                Me.RaisePropertyChanged("k83OrdConfNok")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Short at Order 11, sent only with its Specified flag set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k83OrdSrvConc() As Short
            Get
                Return Me.k83OrdSrvConcField
            End Get
            Set
                Me.k83OrdSrvConcField = value
                Me.RaisePropertyChanged("k83OrdSrvConc")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Short at Order 12; sending 0 needs k83QtdItemSpecified set True, as with any default
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k83QtdItem() As Short
            Get
                Return Me.k83QtdItemField
            End Get
            Set
                Me.k83QtdItemField = value
                Me.RaisePropertyChanged("k83QtdItem")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Independent of k83QtdItem; no code here links the two counts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k83QtdItemFpt() As Short
            Get
                Return Me.k83QtdItemFptField
            End Get
            Set
                Me.k83QtdItemFptField = value
                Me.RaisePropertyChanged("k83QtdItemFpt")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Integer at Order 14, optional through k83SamdAtuSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k83SamdAtu() As Integer
            Get
                Return Me.k83SamdAtuField
            End Get
            Set
                Me.k83SamdAtuField = value
                Me.RaisePropertyChanged("k83SamdAtu")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Integer at Order 15, the same pattern as k83SamdAtu.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k83SamdInativo() As Integer
            Get
                Return Me.k83SamdInativoField
            End Get
            Set
                Me.k83SamdInativoField = value
                Me.RaisePropertyChanged("k83SamdInativo")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' SByte elements at Orders 16 to 19 follow in sequence; each is written only when its own
        ''' flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property k83SemDebIpva() As SByte
            Get
                Return Me.k83SemDebIpvaField
            End Get
            Set
                Me.k83SemDebIpvaField = value
                Me.RaisePropertyChanged("k83SemDebIpva")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property k83SemDebSeg() As SByte
            Get
                Return Me.k83SemDebSegField
            End Get
            Set
                Me.k83SemDebSegField = value
                Me.RaisePropertyChanged("k83SemDebSeg")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property k83SemMultas() As SByte
            Get
                Return Me.k83SemMultasField
            End Get
            Set
                Me.k83SemMultasField = value
                Me.RaisePropertyChanged("k83SemMultas")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' SByte at Order 19; its flag decides presence exactly like the other k83 value elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property k83SubTipoProa() As SByte
            Get
                Return Me.k83SubTipoProaField
            End Get
            Set
                Me.k83SubTipoProaField = value
                Me.RaisePropertyChanged("k83SubTipoProa")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Integer at Order 20; read messages set k83TipoProcessoSpecified True whenever the
        ''' element appears.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property k83TipoProcesso() As Integer
            Get
                Return Me.k83TipoProcessoField
            End Get
            Set
                Me.k83TipoProcessoField = value
                Me.RaisePropertyChanged("k83TipoProcesso")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' SByte at Order 21, optional through its flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property k83UsoCalmetec() As SByte
            Get
                Return Me.k83UsoCalmetecField
            End Get
            Set
                Me.k83UsoCalmetecField = value
                Me.RaisePropertyChanged("k83UsoCalmetec")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83UsoCalmetecSpecified() As Boolean
            Get
                Return Me.k83UsoCalmetecFieldSpecified
            End Get
            Set
                Me.k83UsoCalmetecFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoCalmetecSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Short at Order 22, the last value element before the arrays.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
        Public Property k83UsoTpCreden() As Short
            Get
                Return Me.k83UsoTpCredenField
            End Get
            Set
                Me.k83UsoTpCredenField = value
                Me.RaisePropertyChanged("k83UsoTpCreden")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Array of processoED written as repeated processos elements; reassigning the array raises
        ''' PropertyChanged, but changing an item inside it does not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("processos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=23)>  _
        Public Property processos() As processoED()
            Get
                Return Me.processosField
            End Get
            Set
                Me.processosField = value
                Me.RaisePropertyChanged("processos")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated tipoProcessoCriterios elements at Order 24, the same rules as processos.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=24)>  _
        Public Property tipoProcessoCriterios() As tipoProcessoCriterioED()
            Get
                Return Me.tipoProcessoCriteriosField
            End Get
            Set
                Me.tipoProcessoCriteriosField = value
                Me.RaisePropertyChanged("tipoProcessoCriterios")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated tipoProcessoCriteriosFpt elements at Order 25, the final child of this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriteriosFpt", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=25)>  _
        Public Property tipoProcessoCriteriosFpt() As tipoProcessoCriterioFptED()
            Get
                Return Me.tipoProcessoCriteriosFptField
            End Get
            Set
                Me.tipoProcessoCriteriosFptField = value
                Me.RaisePropertyChanged("tipoProcessoCriteriosFpt")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per setter call through RaisePropertyChanged, with the exact property name,
        ''' including the Specified flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs for each call; the name passed must match the
        ''' property so that bindings keyed on names pick up the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
