' Holds the data classes that the XmlSerializer maps to and from the XML elements of a web
' service's messages. Each public property becomes an unqualified child element, written in the
' position given by its Order value. Every setter stores its value and then raises
' PropertyChanged, so bound views can follow edits. Each value-type member has a Boolean
' ...Specified partner that the serializer reads before writing the value and sets when reading
' it, so a number or flag is sent only when its partner is True. Strings, nested objects and the
' one array have no partner and are left out when Nothing. consultaDestinoPorTipoResponse wraps a
' single destinoED result under an element named return.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CriterioFiscalizacaoCredenciadoWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for ajuda. When it is Nothing the element is left out entirely, while an
        ''' empty string is still written as an empty element, so the two reach the other side
        ''' differently.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Once any member carries an Order value, the XmlSerializer requires every serialized
        ''' member of the class to have one. A new property added here without Order makes building
        ''' the serializer fail with an InvalidOperationException.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        Private criterioFiscFptEDField As criterioFiscFptED
        
        ''' <summary>
        ''' Like every reference-typed member here, it has no ...Specified partner: the serializer
        ''' writes the element whenever this is not Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Holds 0 until it is assigned. The serializer cannot tell that default from a real zero,
        ''' which is why the flag below decides whether the number is written at all.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer
        
        ''' <summary>
        ''' Starts False, so a new instance sends no nroIntCritFiscFpt element even after the number
        ''' is assigned, unless this flag is also set True. On read, the serializer sets it True
        ''' only when the element was present.
        ''' </summary>
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        Private nroIntTpProcCritFptField As Integer
        
        ''' <summary>
        ''' Same pairing as above: setting nroIntTpProcCritFpt = 15 while this stays False still
        ''' leaves the element out of the outgoing XML.
        ''' </summary>
        Private nroIntTpProcCritFptFieldSpecified As Boolean
        
        Private tipoProcessoEDField As tipoProcessoED
        
        ''' <summary>
        ''' Integer backing store serialized under the element name tipoProcessoKvin83d exactly as
        ''' spelled; renaming the property changes the element name and breaks matching with the
        ''' other side.
        ''' </summary>
        Private tipoProcessoKvin83dField As Integer
        
        Private tipoProcessoKvin83dFieldSpecified As Boolean
        
        ''' <summary>
        ''' Signed byte, so only -128 through 127 fit. Converting 200 to SByte raises an
        ''' OverflowException at the conversion, before the setter ever runs.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        ''' <summary>
        ''' Decides whether tpSituacao is written. With it False, a tpSituacao of 0 and an absent
        ''' tpSituacao look the same to the receiver.
        ''' </summary>
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                ' Returns the stored string itself; no trimming or defaulting is applied on the
                ' way out.
                Return Me.ajudaField
            End Get
            Set
                ' The field is assigned before the notification below, so a handler that reads
                ' ajuda back inside PropertyChanged already sees the new value.
                Me.ajudaField = value
                ' Raised on every assignment, even when the new value equals the old one, because
                ' the setter does no comparison first.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                ' Returns the same object reference held in the field, so changes made through the
                ' returned object raise no notification on this class.
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property criterioFiscFptED() As criterioFiscFptED
            Get
                ' Returns the nested object as stored; its own properties, not this getter, report
                ' any later edits made to it.
                Return Me.criterioFiscFptEDField
            End Get
            Set
                Me.criterioFiscFptEDField = value
                Me.RaisePropertyChanged("criterioFiscFptED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Element position 3 in this class. The position of dadosSessao differs from class
                ' to class, so each class keeps its own sequence.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntCritFiscFpt() As Integer
            Get
                Return Me.nroIntCritFiscFptField
            End Get
            Set
                ' Storing the number does not touch nroIntCritFiscFptSpecified; callers must set
                ' that flag themselves for the value to be serialized.
                Me.nroIntCritFiscFptField = value
                ' Assigning 7 here and then setting nroIntCritFiscFptSpecified = True raises two
                ' separate notifications, one under each property name.
                Me.RaisePropertyChanged("nroIntCritFiscFpt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscFptSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; it only steers whether
                ' nroIntCritFiscFpt is written.
                Return Me.nroIntCritFiscFptFieldSpecified
            End Get
            Set
                ' During deserialization the serializer calls this setter with True when the
                ' matching element is found, so handlers can observe that call too.
                Me.nroIntCritFiscFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscFptSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntTpProcCritFpt() As Integer
            Get
                Return Me.nroIntTpProcCritFptField
            End Get
            Set
                ' Any Integer is accepted; the setter applies no range check, so negative
                ' identifiers pass through unchanged.
                Me.nroIntTpProcCritFptField = value
                Me.RaisePropertyChanged("nroIntTpProcCritFpt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpProcCritFptSpecified() As Boolean
            Get
                Return Me.nroIntTpProcCritFptFieldSpecified
            End Get
            Set
                Me.nroIntTpProcCritFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpProcCritFptSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property tipoProcessoED() As tipoProcessoED
            Get
                ' Returns the nested tipoProcessoED reference; Nothing here means the element is
                ' absent from the serialized message.
                Return Me.tipoProcessoEDField
            End Get
            Set
                Me.tipoProcessoEDField = value
                Me.RaisePropertyChanged("tipoProcessoED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tipoProcessoKvin83d() As Integer
            Get
                Return Me.tipoProcessoKvin83dField
            End Get
            Set
                ' Stored as is and notified under the literal name tipoProcessoKvin83d, matching
                ' the property name so bindings by name still resolve.
                Me.tipoProcessoKvin83dField = value
                Me.RaisePropertyChanged("tipoProcessoKvin83d")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoProcessoKvin83dSpecified() As Boolean
            Get
                Return Me.tipoProcessoKvin83dFieldSpecified
            End Get
            Set
                ' Must be True for tipoProcessoKvin83d to be emitted; clearing it again suppresses
                ' the element without clearing the stored number.
                Me.tipoProcessoKvin83dFieldSpecified = value
                Me.RaisePropertyChanged("tipoProcessoKvin83dSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' Values outside -128 through 127 never reach this line, because the parameter is
                ' already an SByte.
                Me.tpSituacaoField = value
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
                ' On read, this stays False if the message had no tpSituacao element, leaving
                ' tpSituacao at its default 0.
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared through Implements so binding frameworks that look for INotifyPropertyChanged
        ''' can subscribe to the edits made in every setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own members. In VB,
        ''' RaiseEvent with no subscribers simply does nothing, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built for each call, with Me as the sender, so
            ' handlers shared across instances can tell which object changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoVeiED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte code, range -128 through 127; it is written only when codGddNaturezaInfrSpecified
        ''' is True.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short code, so values run from -32768 through 32767; 40000 would overflow when converted
        ''' to Short before reaching the setter.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        ''' <summary>
        ''' Starts False; set it True alongside codGddTipoAvaliacao, or the element is dropped from
        ''' outgoing messages.
        ''' </summary>
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Kept as free text; the setter does not restrict which characters or lengths are stored.
        ''' </summary>
        Private indHomologacaoCafField As String
        
        Private indRelProcFisField As String
        
        Private nroIntCritFiscVeiField As Integer
        
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean whose False default cannot be told apart from "not sent" without checking
        ''' temAvaliacaoSpecified.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        ''' <summary>
        ''' Example: temAvaliacao = False with this flag True writes an explicit false element,
        ''' while leaving the flag False writes nothing at all.
        ''' </summary>
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array field with no ...Specified partner. Whether any items are written depends only on
        ''' its contents, and a Nothing array writes no elements.
        ''' </summary>
        Private veiTipoDestinoCriterioEDField() As veiTipoDestinoCriterioED
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As SByte
            Get
                ' Returns the stored SByte; it is only meaningful to a caller after checking
                ' codGddNaturezaInfrSpecified.
                Return Me.codGddNaturezaInfrField
            End Get
            Set
                Me.codGddNaturezaInfrField = value
                Me.RaisePropertyChanged("codGddNaturezaInfr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set
                Me.codGddNaturezaInfrFieldSpecified = value
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                ' Returns 0 both when the code was never received and when 0 was sent;
                ' codGddTipoAvaliacaoSpecified separates the two.
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set
                Me.codGddTipoAvaliacaoField = value
                Me.RaisePropertyChanged("codGddTipoAvaliacao")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                ' Assigning Nothing removes the descricao element from the next serialized
                ' message, because strings have no Specified partner.
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property indHomologacaoCaf() As String
            Get
                Return Me.indHomologacaoCafField
            End Get
            Set
                ' Stored as given; any allowed set of indicator values is not enforced here.
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property indRelProcFis() As String
            Get
                Return Me.indRelProcFisField
            End Get
            Set
                Me.indRelProcFisField = value
                Me.RaisePropertyChanged("indRelProcFis")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntCritFiscVei() As Integer
            Get
                Return Me.nroIntCritFiscVeiField
            End Get
            Set
                ' Assigning the identifier alone is not enough to send it;
                ' nroIntCritFiscVeiSpecified must also be True.
                Me.nroIntCritFiscVeiField = value
                Me.RaisePropertyChanged("nroIntCritFiscVei")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscVeiSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscVeiFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscVeiSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property temAvaliacao() As Boolean
            Get
                Return Me.temAvaliacaoField
            End Get
            Set
                ' Stores the flag and notifies; it leaves temAvaliacaoSpecified untouched, so
                ' callers must set both to send the value.
                Me.temAvaliacaoField = value
                Me.RaisePropertyChanged("temAvaliacao")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' Same SByte range rule as the class's other code: only -128 through 127 can be
                ' held.
                Me.tpSituacaoField = value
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
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("veiTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=10)>  _
        Public Property veiTipoDestinoCriterioED() As veiTipoDestinoCriterioED()
            Get
                ' Returns the array itself, not a copy. Replacing an item inside it raises no
                ' notification; only assigning a whole new array does.
                Return Me.veiTipoDestinoCriterioEDField
            End Get
            Set
                ' Each item is written as its own veiTipoDestinoCriterioED sibling element, with
                ' no wrapper. IsNullable makes a Nothing item appear as an element marked xsi:nil,
                ' so an array of three with a Nothing middle item produces three elements, the
                ' second one nil.
                Me.veiTipoDestinoCriterioEDField = value
                ' The notification carries only the property name, not which items changed, so
                ' listeners must re-read the whole array.
                Me.RaisePropertyChanged("veiTipoDestinoCriterioED")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser rather than sharing a base type, so changes
        ''' to notification behavior must be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class veiTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code, so values run from -32768 through 32767, and it is sent only when
        ''' codGddTipoDestinoSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Serialized at Order 2 in this class, after codGddTipoDestino and dadosSessao.
        ''' </summary>
        Private nroIntCritFiscVeiField As Integer
        
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer identifier whose default 0 is sent only when nroIntTipoDestinoCritVeiSpecified
        ''' is True.
        ''' </summary>
        Private nroIntTipoDestinoCritVeiField As Integer
        
        Private nroIntTipoDestinoCritVeiFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                ' Stores the code and notifies under codGddTipoDestino; the Specified flag is
                ' managed separately.
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscVei() As Integer
            Get
                Return Me.nroIntCritFiscVeiField
            End Get
            Set
                Me.nroIntCritFiscVeiField = value
                Me.RaisePropertyChanged("nroIntCritFiscVei")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscVeiSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscVeiFieldSpecified
            End Get
            Set
                ' Set True by the serializer when the incoming item carried nroIntCritFiscVei;
                ' otherwise it stays False.
                Me.nroIntCritFiscVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscVeiSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritVei() As Integer
            Get
                Return Me.nroIntTipoDestinoCritVeiField
            End Get
            Set
                Me.nroIntTipoDestinoCritVeiField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritVei")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritVeiSpecified() As Boolean
            Get
                Return Me.nroIntTipoDestinoCritVeiFieldSpecified
            End Get
            Set
                ' Clearing this flag hides nroIntTipoDestinoCritVei from the next serialization
                ' but keeps the stored number.
                Me.nroIntTipoDestinoCritVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritVeiSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class tipoGrauED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Here dadosSessao is Order 0, the first element, unlike in the criterion classes above.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' String indicator with no Specified partner; Nothing leaves it out and any text is stored
        ''' unchecked.
        ''' </summary>
        Private indDestinoObrigatorioField As String
        
        ''' <summary>
        ''' Identifier written at Order 3, and only when nroIntTipoGrauSpecified is True.
        ''' </summary>
        Private nroIntTipoGrauField As Integer
        
        Private nroIntTipoGrauFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer written at Order 4; like the other numbers it depends on its ...Specified flag
        ''' to be sent.
        ''' </summary>
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property indDestinoObrigatorio() As String
            Get
                Return Me.indDestinoObrigatorioField
            End Get
            Set
                Me.indDestinoObrigatorioField = value
                Me.RaisePropertyChanged("indDestinoObrigatorio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoGrau() As Integer
            Get
                ' Returns 0 when nothing was received; check nroIntTipoGrauSpecified before
                ' treating the number as real.
                Return Me.nroIntTipoGrauField
            End Get
            Set
                Me.nroIntTipoGrauField = value
                Me.RaisePropertyChanged("nroIntTipoGrau")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoGrauSpecified() As Boolean
            Get
                Return Me.nroIntTipoGrauFieldSpecified
            End Get
            Set
                Me.nroIntTipoGrauFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoGrauSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                ' Stores the value and notifies; with seqAtuSpecified still False, the number
                ' stays out of the XML.
                Me.seqAtuField = value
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
                Me.seqAtuFieldSpecified = value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Builds new event args per call, carrying the exact property name passed in by each
            ' setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class tipoResultadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' tipoResultadoED has the same member layout and order as tipoGrauED, except that its
        ''' identifier element is nroIntTipoResultado.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private indDestinoObrigatorioField As String
        
        ''' <summary>
        ''' Identifier written at Order 3 when nroIntTipoResultadoSpecified is True; otherwise it is
        ''' omitted.
        ''' </summary>
        Private nroIntTipoResultadoField As Integer
        
        Private nroIntTipoResultadoFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property indDestinoObrigatorio() As String
            Get
                Return Me.indDestinoObrigatorioField
            End Get
            Set
                Me.indDestinoObrigatorioField = value
                Me.RaisePropertyChanged("indDestinoObrigatorio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoResultado() As Integer
            Get
                Return Me.nroIntTipoResultadoField
            End Get
            Set
                ' Any Integer is stored without checks; a negative value is serialized as is once
                ' its flag is set.
                Me.nroIntTipoResultadoField = value
                Me.RaisePropertyChanged("nroIntTipoResultado")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoResultadoSpecified() As Boolean
            Get
                Return Me.nroIntTipoResultadoFieldSpecified
            End Get
            Set
                Me.nroIntTipoResultadoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoResultadoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                ' Same Specified rule as in tipoGrauED: setting seqAtu alone does not make it
                ' appear in the message.
                Me.seqAtuField = value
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
                Me.seqAtuFieldSpecified = value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class consultaDestinoPorTipoResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the single result object; Nothing means the response carried no return element.
        ''' </summary>
        Private returnField As destinoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As destinoED
            Get
                ' The brackets around return in the property name only escape the VB keyword; the
                ' element name stays return.
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The plain string return matches the property's real name, so bindings by name
                ' resolve to this property.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' As in the other classes, nothing is raised when no handler is attached, and the
            ' sender is this response instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
