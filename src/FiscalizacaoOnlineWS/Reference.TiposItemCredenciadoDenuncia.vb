' Defines four data classes that XmlSerializer maps to and from the XML elements of a SOAP web
' service's messages. Each private field is exposed through a property whose attributes fix its
' element name and order. Every value-typed field is paired with a Boolean ...Specified flag that
' decides whether the element is written, and records whether it was read, so callers must set
' both the value and its flag. Every setter stores its value and then raises PropertyChanged with
' the property's name. criterioFiscDenunciaED nests an array of tipoDestinoCritDenunciaED, and all
' four classes carry a sessionED reference in dadosSessao.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' XmlType puts the class in the service namespace, so the serializer matches it to the schema
    ''' type of the same name. Serializable also allows runtime serialization of its fields.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them, so a
    ''' breakpoint inside a setter is the way to stop there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/"),  _
     Serializable()>  _
    Public Class itemCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing value for codGddGrupoGenerico. It starts at 0, which can't be told apart from an
        ''' absent element unless codGddGrupoGenericoFieldSpecified is checked.
        ''' </summary>
        Private codGddGrupoGenericoField As Short
        
        ''' <summary>
        ''' Starts False, so a newly built object leaves codGddGrupoGenerico out of outgoing XML
        ''' until a caller sets this flag to True.
        ''' </summary>
        Private codGddGrupoGenericoFieldSpecified As Boolean
        
        Private codTipoCredenciadoField As Short
        
        Private codTipoCredenciadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed fields like this one have no Specified partner, because Nothing already
        ''' makes the serializer skip the element.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoTipoCredenciadoField As String
        
        Private grupoField As String
        
        Private indHomologacaoCafField As String
        
        ''' <summary>
        ''' Integer holds the full 32-bit range. Like the Short fields, it is only sent when
        ''' nroIntItemCredenFieldSpecified is True.
        ''' </summary>
        Private nroIntItemCredenField As Integer
        
        Private nroIntItemCredenFieldSpecified As Boolean
        
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        Private tpProfisKgid206Field As Short
        
        Private tpProfisKgid206FieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits this value to -128 through 127. Assigning a wider number under Option
        ''' Strict Off compiles, but overflows at run time if the number is out of that range.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values 0 through 10 fix the element sequence in this class. XmlSerializer requires
        ''' an Order on every serialized member once any member has one, so a new member needs its
        ''' own unused number. Unqualified Form writes the child element without a namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property codGddGrupoGenerico() As Short
            Get
                Return Me.codGddGrupoGenericoField
            End Get
            Set
                ' No comparison with the old value is made, so assigning the same number again
                ' still raises the event.
                Me.codGddGrupoGenericoField = value
                ' The matching Specified flag is left untouched. Setting 7 here while
                ' codGddGrupoGenericoSpecified stays False sends no element at all.
                Me.RaisePropertyChanged("codGddGrupoGenerico")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore stops the flag from being written as an element of its own. XmlSerializer
        ''' still finds it through the member-name-plus-Specified pattern: it reads the flag when
        ''' writing, and sets it True when reading if the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddGrupoGenericoSpecified() As Boolean
            Get
                Return Me.codGddGrupoGenericoFieldSpecified
            End Get
            Set
                Me.codGddGrupoGenericoFieldSpecified = value
                Me.RaisePropertyChanged("codGddGrupoGenericoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Comes second in the XML, right after codGddGrupoGenerico. Swapping Order numbers would
        ''' change the element order the receiving schema expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property codTipoCredenciado() As Short
            Get
                Return Me.codTipoCredenciadoField
            End Get
            Set
                Me.codTipoCredenciadoField = value
                Me.RaisePropertyChanged("codTipoCredenciado")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True alongside codTipoCredenciado, or the code is dropped from the request
        ''' even though the field holds it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codTipoCredenciadoSpecified() As Boolean
            Get
                Return Me.codTipoCredenciadoFieldSpecified
            End Get
            Set
                Me.codTipoCredenciadoFieldSpecified = value
                Me.RaisePropertyChanged("codTipoCredenciadoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sits third in the sequence. With no Specified flag, leaving it Nothing simply omits the
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Strings pass through as assigned. Nothing leaves the element out, while an empty string
        ''' writes an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property descricaoTipoCredenciado() As String
            Get
                Return Me.descricaoTipoCredenciadoField
            End Get
            Set
                Me.descricaoTipoCredenciadoField = value
                Me.RaisePropertyChanged("descricaoTipoCredenciado")
            End Set
        End Property
        
        ''' <summary>
        ''' grupo is a String, independent of the numeric codGddGrupoGenerico. The code keeps no
        ''' link between the two, so a caller must fill each one on its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property grupo() As String
            Get
                Return Me.grupoField
            End Get
            Set
                Me.grupoField = value
                Me.RaisePropertyChanged("grupo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' After a response is read, a missing element leaves this at 0 with
        ''' nroIntItemCredenSpecified False, so check the flag before treating 0 as a real number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntItemCreden() As Integer
            Get
                Return Me.nroIntItemCredenField
            End Get
            Set
                Me.nroIntItemCredenField = value
                Me.RaisePropertyChanged("nroIntItemCreden")
            End Set
        End Property
        
        ''' <summary>
        ''' Raises its own PropertyChanged with the flag's name, separate from the one raised by
        ''' nroIntItemCreden.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntItemCredenSpecified() As Boolean
            Get
                Return Me.nroIntItemCredenFieldSpecified
            End Get
            Set
                Me.nroIntItemCredenFieldSpecified = value
                Me.RaisePropertyChanged("nroIntItemCredenSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-plus-flag pairing as the fields above. Both tpCredenKgid213 and
        ''' tpProfisKgid206 are Short and are written only when their flags are True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property tpCredenKgid213() As Short
            Get
                Return Me.tpCredenKgid213Field
            End Get
            Set
                Me.tpCredenKgid213Field = value
                Me.RaisePropertyChanged("tpCredenKgid213")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpCredenKgid213Specified() As Boolean
            Get
                Return Me.tpCredenKgid213FieldSpecified
            End Get
            Set
                Me.tpCredenKgid213FieldSpecified = value
                Me.RaisePropertyChanged("tpCredenKgid213Specified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property tpProfisKgid206() As Short
            Get
                Return Me.tpProfisKgid206Field
            End Get
            Set
                Me.tpProfisKgid206Field = value
                Me.RaisePropertyChanged("tpProfisKgid206")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpProfisKgid206Specified() As Boolean
            Get
                Return Me.tpProfisKgid206FieldSpecified
            End Get
            Set
                Me.tpProfisKgid206FieldSpecified = value
                Me.RaisePropertyChanged("tpProfisKgid206Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of the sequence at Order 10. Its SByte range limits what can be assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Pairs with tpSituacao, so a situation of 0 is only sent when this flag is True.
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
        ''' Every setter raises this event through RaisePropertyChanged, the Specified flags
        ''' included. Setting a value and then its flag therefore fires two notifications, in that
        ''' order.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can send its own notifications with the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Otherwise each handler runs on
            ' the thread that set the property, before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same shape as tipoDestinoCritDenunciaED further down, but its keys are
    ''' nroIntCritFiscCreden and nroIntTpDesCritCred. Its three numeric elements each carry a
    ''' Specified flag, and dadosSessao is the only reference-typed element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/"),  _
     Serializable()>  _
    Public Class tipoDestinoCriterioCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code that is written only when codGddTipoDestinoFieldSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Integer key paired with nroIntCritFiscCredenFieldSpecified. Its default of 0 is omitted
        ''' from the XML unless the flag is set.
        ''' </summary>
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        Private nroIntTpDesCritCredField As Integer
        
        Private nroIntTpDesCritCredFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 through 3 in this class put codGddTipoDestino first and nroIntTpDesCritCred
        ''' last.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Holds whatever sessionED reference is assigned, and raises a change event only when a
        ''' new reference is stored through this setter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Example: setting 42 here and then nroIntCritFiscCredenSpecified to True writes the
        ''' element with 42. Leaving the flag False writes nothing for it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntCritFiscCreden() As Integer
            Get
                Return Me.nroIntCritFiscCredenField
            End Get
            Set
                Me.nroIntCritFiscCredenField = value
                Me.RaisePropertyChanged("nroIntCritFiscCreden")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCredenSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCredenFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscCredenFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCredenSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of this class. It has its own flag, so it can be sent without the other
        ''' keys.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntTpDesCritCred() As Integer
            Get
                Return Me.nroIntTpDesCritCredField
            End Get
            Set
                Me.nroIntTpDesCritCredField = value
                Me.RaisePropertyChanged("nroIntTpDesCritCred")
            End Set
        End Property
        
        ''' <summary>
        ''' Set True by the deserializer when a response carries nroIntTpDesCritCred, and left False
        ''' otherwise.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpDesCritCredSpecified() As Boolean
            Get
                Return Me.nroIntTpDesCritCredFieldSpecified
            End Get
            Set
                Me.nroIntTpDesCritCredFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpDesCritCredSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised for each of the seven properties in this class, flags included.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers see the class instance as the sender and the property name as a plain
            ' string.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries ten serialized elements, Order 0 through 9. One of them is an array of
    ''' tipoDestinoCritDenunciaED written as repeated child elements, so a single instance can carry
    ''' the criterion with all of its destination rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/"),  _
     Serializable()>  _
    Public Class criterioFiscDenunciaED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First element at Order 0. As a String it needs no flag, and Nothing omits it.
        ''' </summary>
        Private ajudaField As String
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private indHomologacaoCafField As String
        
        Private indRelatorioFiscalizacaoField As String
        
        Private nroIntCritFiscDenunciaField As Integer
        
        Private nroIntCritFiscDenunciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Even a Boolean needs a Specified flag here. Without it, an unset False would be sent and
        ''' couldn't be told apart from an explicit False.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of child rows. Nothing means no tipoDestinoCritDenunciaED elements are written at
        ''' all.
        ''' </summary>
        Private tipoDestinoCritDenunciaEDField() As tipoDestinoCritDenunciaED
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Comes second, after ajuda. The code is sent only when codGddTipoAvaliacaoSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Another free String, kept in Order 5 between indHomologacaoCaf and
        ''' nroIntCritFiscDenuncia.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property indRelatorioFiscalizacao() As String
            Get
                Return Me.indRelatorioFiscalizacaoField
            End Get
            Set
                Me.indRelatorioFiscalizacaoField = value
                Me.RaisePropertyChanged("indRelatorioFiscalizacao")
            End Set
        End Property
        
        ''' <summary>
        ''' The same key name appears on each tipoDestinoCritDenunciaED child. No code here copies
        ''' it into them, so a caller building the array sets it per item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntCritFiscDenuncia() As Integer
            Get
                Return Me.nroIntCritFiscDenunciaField
            End Get
            Set
                Me.nroIntCritFiscDenunciaField = value
                Me.RaisePropertyChanged("nroIntCritFiscDenuncia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscDenunciaSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscDenunciaFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscDenunciaFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscDenunciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' temAvaliacao = True is sent only once temAvaliacaoSpecified is also True. Otherwise the
        ''' element is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Giving XmlElement on an array its own element name makes each item a sibling
        ''' tipoDestinoCritDenunciaED element, with no wrapper. IsNullable True writes a Nothing
        ''' item as an element marked xsi:nil, so gaps in the array still appear in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCritDenunciaED", Order:=8, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true)>  _
        Public Property tipoDestinoCritDenunciaED() As tipoDestinoCritDenunciaED()
            Get
                Return Me.tipoDestinoCritDenunciaEDField
            End Get
            Set
                ' Stores the array reference as given. Changing items inside that array raises no
                ' event; only assigning an array through this setter does.
                Me.tipoDestinoCritDenunciaEDField = value
                Me.RaisePropertyChanged("tipoDestinoCritDenunciaED")
            End Set
        End Property
        
        ''' <summary>
        ''' Final element at Order 9, after the array, so the child rows come before tpSituacao in
        ''' the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Raised by all thirteen properties of this class, each flag included.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Item type of criterioFiscDenunciaED.tipoDestinoCritDenunciaED. Each instance becomes one
    ''' repeated element inside its parent criterion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/"),  _
     Serializable()>  _
    Public Class tipoDestinoCritDenunciaED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code, written only when codGddTipoDestinoFieldSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscDenunciaField As Integer
        
        Private nroIntCritFiscDenunciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Row key of this item. It is independent of the parent's nroIntCritFiscDenuncia, which is
        ''' stored separately in the next block of fields.
        ''' </summary>
        Private nroIntTpDesCritDenuField As Integer
        
        Private nroIntTpDesCritDenuFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each array item carries its own session reference, separate from the one on the parent
        ''' criterion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Holds the parent criterion's key for this row. Example: parent 15 with two rows means
        ''' both rows should hold 15, with their Specified flags set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntCritFiscDenuncia() As Integer
            Get
                Return Me.nroIntCritFiscDenunciaField
            End Get
            Set
                Me.nroIntCritFiscDenunciaField = value
                Me.RaisePropertyChanged("nroIntCritFiscDenuncia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscDenunciaSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscDenunciaFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscDenunciaFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscDenunciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of the item at Order 3, paired with nroIntTpDesCritDenuSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntTpDesCritDenu() As Integer
            Get
                Return Me.nroIntTpDesCritDenuField
            End Get
            Set
                Me.nroIntTpDesCritDenuField = value
                Me.RaisePropertyChanged("nroIntTpDesCritDenu")
            End Set
        End Property
        
        ''' <summary>
        ''' Until this is True, nroIntTpDesCritDenu is not serialized, however it is set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpDesCritDenuSpecified() As Boolean
            Get
                Return Me.nroIntTpDesCritDenuFieldSpecified
            End Get
            Set
                Me.nroIntTpDesCritDenuFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpDesCritDenuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached to an item aren't told when the parent's array is replaced. They see
        ''' only changes made on this instance.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passes the property name given by the setter, so renaming a property also means
            ' updating its string here to keep binding by name working.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
