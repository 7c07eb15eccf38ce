' Defines four XML-serializable data classes that carry criterion records to and from a SOAP web
' service through XmlSerializer, and each class also implements INotifyPropertyChanged so bound
' views see edits. tipoProcessoCriterioED holds one criterioFiscalizacaoVeiED, which in turn holds
' an array of veiTipoDestinoCriterioED rows, so an outgoing object graph is written as nested
' elements in that shape; subCriterioFiscED stands alone. Each value-typed element is paired with
' an ignored Boolean Specified flag that decides whether the element is written at all. Each
' setter stores first and then raises its change event, and this also happens while the serializer
' fills an object from a response.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DestinoWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class tipoProcessoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Free text written as the first child element; while Nothing it is left out of the XML,
        ''' and an absent element leaves it Nothing after reading.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Session data attached to the record; like the other reference-typed fields it is omitted
        ''' from the XML while Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Integer key; because Integer cannot be null, a value of 0 here cannot be told apart from
        ''' "not sent" without checking the matching Specified flag.
        ''' </summary>
        Private nroIntCritFiscVeiField As Integer
        
        ''' <summary>
        ''' Controls whether nroIntCritFiscVei reaches the wire: XmlSerializer writes that element
        ''' only when this is True, and sets this to True when it reads the element. Assigning
        ''' nroIntCritFiscVei does not touch this flag, so setting the number to 42 while this stays
        ''' False sends nothing.
        ''' </summary>
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Second integer key, with the same zero-versus-absent caveat as nroIntCritFiscVeiField.
        ''' </summary>
        Private nroIntTpProcCritVeiField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntTpProcCritVei, kept apart from the value by the same Specified
        ''' convention.
        ''' </summary>
        Private nroIntTpProcCritVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested object written as the fifth child element (Order 4); omitted when Nothing.
        ''' </summary>
        Private tipoProcessoEDField As tipoProcessoED
        
        ''' <summary>
        ''' Integer written at Order 5 and sent only when tipoProcessoKvin83dFieldSpecified is True.
        ''' </summary>
        Private tipoProcessoKvin83dField As Integer
        
        ''' <summary>
        ''' Presence flag for tipoProcessoKvin83d; a caller building a request must set it True for
        ''' the value to be included.
        ''' </summary>
        Private tipoProcessoKvin83dFieldSpecified As Boolean
        
        ''' <summary>
        ''' Signed byte, so only -128 through 127 fits; a larger number cannot be stored in this
        ''' field.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        ''' <summary>
        ''' Presence flag for tpSituacao; after a read it is False when the response had no
        ''' tpSituacao element, and tpSituacao then stays at 0.
        ''' </summary>
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Link to the criterion record, serialized as a nested element carrying that object's own
        ''' properties in its own Order sequence.
        ''' </summary>
        Private veiCriterioFiscalizacaoEDField As criterioFiscalizacaoVeiED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                ' Returns the stored reference with no default substituted, so callers must handle
                ' Nothing.
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                ' Raised after the store so a handler that reads ajuda sees the new value; it
                ' fires on every assignment, even when the value is unchanged.
                Me.RaisePropertyChanged("ajuda")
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
                ' Only replacing the reference raises this event; changes made inside the session
                ' object raise nothing on this record.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscVei() As Integer
            Get
                ' Returns the stored number even when nroIntCritFiscVeiSpecified is False, so read
                ' the flag first to tell a missing element from a real 0.
                Return Me.nroIntCritFiscVeiField
            End Get
            Set
                Me.nroIntCritFiscVeiField = value
                ' The setter leaves nroIntCritFiscVeiSpecified as it was, so a request needs both
                ' assignments, for example nroIntCritFiscVei = 5 and nroIntCritFiscVeiSpecified =
                ' True.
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
                ' Raised under its own name, separately from nroIntCritFiscVei, so a listener on
                ' the value alone does not hear when only presence changes.
                Me.RaisePropertyChanged("nroIntCritFiscVeiSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTpProcCritVei() As Integer
            Get
                ' Same rule as the other keys: a 0 here may mean the element was absent.
                Return Me.nroIntTpProcCritVeiField
            End Get
            Set
                Me.nroIntTpProcCritVeiField = value
                ' Does not set nroIntTpProcCritVeiSpecified; both must be set for the value to be
                ' sent.
                Me.RaisePropertyChanged("nroIntTpProcCritVei")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpProcCritVeiSpecified() As Boolean
            Get
                Return Me.nroIntTpProcCritVeiFieldSpecified
            End Get
            Set
                Me.nroIntTpProcCritVeiFieldSpecified = value
                ' The serializer calls this setter when it reads nroIntTpProcCritVei, so this
                ' notification also fires during deserialization.
                Me.RaisePropertyChanged("nroIntTpProcCritVeiSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property tipoProcessoED() As tipoProcessoED
            Get
                Return Me.tipoProcessoEDField
            End Get
            Set
                Me.tipoProcessoEDField = value
                ' Replacing the nested object raises this event; edits inside it do not.
                Me.RaisePropertyChanged("tipoProcessoED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property tipoProcessoKvin83d() As Integer
            Get
                Return Me.tipoProcessoKvin83dField
            End Get
            Set
                Me.tipoProcessoKvin83dField = value
                ' As with the other Specified pairs, the value alone is not enough to put
                ' tipoProcessoKvin83d on the wire.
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
                Me.tipoProcessoKvin83dFieldSpecified = value
                ' Setting this back to False drops tipoProcessoKvin83d from the next request while
                ' keeping its stored number.
                Me.RaisePropertyChanged("tipoProcessoKvin83dSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                ' Changing the number raises tpSituacao only; tpSituacaoSpecified is left
                ' untouched.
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
                ' The XmlIgnore on this property keeps the flag itself out of the XML; it only
                ' steers whether tpSituacao is written.
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property veiCriterioFiscalizacaoED() As criterioFiscalizacaoVeiED
            Get
                Return Me.veiCriterioFiscalizacaoEDField
            End Get
            Set
                Me.veiCriterioFiscalizacaoEDField = value
                ' Last element of the sequence (Order 7); reordering the Order values changes the
                ' element order the service receives.
                Me.RaisePropertyChanged("veiCriterioFiscalizacaoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the thread that runs the setter, including the thread
        ''' doing XML deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Single point through which every setter of this class notifies; the name passed must
        ''' match the property name exactly for data binding to refresh that member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed; a
            ' new PropertyChangedEventArgs is created on every call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class criterioFiscalizacaoVeiED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Free text at Order 0, omitted when Nothing.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Signed byte code, limited to -128 through 127, sent only when
        ''' codGddNaturezaInfrFieldSpecified is True.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        ''' <summary>
        ''' Presence flag for codGddNaturezaInfr; while False, the stored code is not written even
        ''' if it is non-zero.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short code, limited to -32768 through 32767, gated by codGddTipoAvaliacaoFieldSpecified.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        ''' <summary>
        ''' Presence flag for codGddTipoAvaliacao, set True by the serializer when the element is
        ''' read.
        ''' </summary>
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Session data at Order 3, omitted when Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Free-text description; no length or content checks are applied here.
        ''' </summary>
        Private descricaoField As String
        
        ''' <summary>
        ''' Held as a String rather than a Boolean, so whatever text the service sends is kept
        ''' unchanged and Nothing means the element was absent.
        ''' </summary>
        Private indHomologacaoCafField As String
        
        ''' <summary>
        ''' Also a String indicator with no validation; compare its text directly instead of
        ''' assuming a Boolean form.
        ''' </summary>
        Private indRelProcFisField As String
        
        ''' <summary>
        ''' Key of this criterion; the same-named key is repeated in tipoProcessoCriterioED and in
        ''' each veiTipoDestinoCriterioED row, and nothing in these classes keeps those copies
        ''' equal.
        ''' </summary>
        Private nroIntCritFiscVeiField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntCritFiscVei at this level.
        ''' </summary>
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Boolean value that, with its own presence flag, has three observable states: absent,
        ''' False and True.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        ''' <summary>
        ''' When False, temAvaliacao is left out of the XML even if it holds True.
        ''' </summary>
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Signed byte limited to -128 through 127, gated by tpSituacaoFieldSpecified.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        ''' <summary>
        ''' Presence flag for tpSituacao in this class.
        ''' </summary>
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Rows written as repeated veiTipoDestinoCriterioED elements directly inside this element,
        ''' with no wrapper element; because IsNullable is True, a Nothing entry inside the array is
        ''' written as an element marked xsi:nil.
        ''' </summary>
        Private veiTipoDestinoCriterioEDField() As veiTipoDestinoCriterioED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                ' Returns the stored text; Nothing when the element was absent.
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
                Return Me.codGddNaturezaInfrField
            End Get
            Set
                Me.codGddNaturezaInfrField = value
                ' Does not touch codGddNaturezaInfrSpecified, so set it as well when sending.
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
                ' Raised under the flag's own name, apart from the value's event.
                Me.RaisePropertyChanged("codGddNaturezaInfrSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set
                Me.codGddTipoAvaliacaoField = value
                ' Changing the code alone raises only codGddTipoAvaliacao.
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
                ' The serializer sets this flag on read, which raises this event during
                ' deserialization.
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
                ' Only replacing the session reference raises this event.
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
                Me.descricaoField = value
                ' Raised on every assignment, including an identical string.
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
                Me.indHomologacaoCafField = value
                ' Stores the text as given; no check is made on its content.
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
                ' Stores the text as given; no check is made on its content.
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
                Me.nroIntCritFiscVeiField = value
                ' Leaves nroIntCritFiscVeiSpecified unchanged, so the key is sent only when both
                ' are set.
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
                ' Setting False drops the key from the next request while keeping its stored
                ' number.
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
                Me.temAvaliacaoField = value
                ' Does not set temAvaliacaoSpecified; a False that must be sent still needs the
                ' flag set True.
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
                ' The XmlIgnore on this property keeps the flag out of the XML itself.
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
                Me.tpSituacaoField = value
                ' Changing the number raises only tpSituacao.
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
                ' Raised under the flag's own name.
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("veiTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=10)>  _
        Public Property veiTipoDestinoCriterioED() As veiTipoDestinoCriterioED()
            Get
                ' Returns the array reference itself, so replacing an entry in place raises no
                ' PropertyChanged; only assigning a new array does.
                Return Me.veiTipoDestinoCriterioEDField
            End Get
            Set
                Me.veiTipoDestinoCriterioEDField = value
                ' Raised when the whole array is replaced, including when it is set to Nothing,
                ' which removes every row element from the XML.
                Me.RaisePropertyChanged("veiTipoDestinoCriterioED")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the thread that assigns the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly for data binding to refresh that
        ''' member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent is a no-op with no handlers attached; a new event argument object is
            ' created on every call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class veiTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code limited to -32768 through 32767, sent only when
        ''' codGddTipoDestinoFieldSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' Presence flag for codGddTipoDestino.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Session data at Order 1, omitted when Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Key matching the parent criterion by name; these classes do not fill it in from the
        ''' parent, so a caller must set it on each row.
        ''' </summary>
        Private nroIntCritFiscVeiField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntCritFiscVei in this row.
        ''' </summary>
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Row key; 0 cannot be told apart from absent without the matching flag.
        ''' </summary>
        Private nroIntTipoDestinoCritVeiField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntTipoDestinoCritVei.
        ''' </summary>
        Private nroIntTipoDestinoCritVeiFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                ' Does not touch codGddTipoDestinoSpecified; set both to send the code.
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
                ' Raised under the flag's own name, apart from the value's event.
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
                ' Only replacing the session reference raises this event.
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
                ' Leaves nroIntCritFiscVeiSpecified as it was.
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
                ' The serializer sets this flag on read, so this event also fires during
                ' deserialization.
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
                ' Leaves nroIntTipoDestinoCritVeiSpecified as it was.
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
                Me.nroIntTipoDestinoCritVeiFieldSpecified = value
                ' Raised under the flag's own name.
                Me.RaisePropertyChanged("nroIntTipoDestinoCritVeiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the assigning thread; a row held inside the parent's array
        ''' notifies only its own listeners, not the parent's.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly for data binding to refresh that
        ''' member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' No-op when no handler is attached; a new event argument object is created on every
            ' call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class subCriterioFiscED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Session data, written first (Order 0) and omitted when Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Free-text description; no checks are applied here.
        ''' </summary>
        Private descricaoField As String
        
        ''' <summary>
        ''' Integer key, gated by nroIntCriterioFieldSpecified; 0 may mean absent.
        ''' </summary>
        Private nroIntCriterioField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntCriterio.
        ''' </summary>
        Private nroIntCriterioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Separate integer key with its own presence flag; nothing here links its value to
        ''' nroIntCriterio.
        ''' </summary>
        Private nroIntCriterioFixoField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntCriterioFixo.
        ''' </summary>
        Private nroIntCriterioFixoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Key of this record, sent only when its presence flag is True.
        ''' </summary>
        Private nroIntSubCriterioFiscField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntSubCriterioFisc.
        ''' </summary>
        Private nroIntSubCriterioFiscFieldSpecified As Boolean
        
        ''' <summary>
        ''' Boolean with its own presence flag, so it can be absent, False or True.
        ''' </summary>
        Private possuiAssociacaoField As Boolean
        
        ''' <summary>
        ''' When False, possuiAssociacao is not written even if it holds True.
        ''' </summary>
        Private possuiAssociacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Separate Boolean from possuiAssociacao; these classes apply no rule tying the two
        ''' together.
        ''' </summary>
        Private possuiAssociacaoAtivaField As Boolean
        
        ''' <summary>
        ''' Presence flag for possuiAssociacaoAtiva.
        ''' </summary>
        Private possuiAssociacaoAtivaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Boolean gated by possuiAvaliacaoFieldSpecified.
        ''' </summary>
        Private possuiAvaliacaoField As Boolean
        
        ''' <summary>
        ''' Presence flag for possuiAvaliacao.
        ''' </summary>
        Private possuiAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Signed byte limited to -128 through 127, gated by its presence flag.
        ''' </summary>
        Private tipoAssociacaoField As SByte
        
        ''' <summary>
        ''' Presence flag for tipoAssociacao.
        ''' </summary>
        Private tipoAssociacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain Integer here, unlike the nested object of similar name in tipoProcessoCriterioED,
        ''' so the two are not interchangeable.
        ''' </summary>
        Private tipoProcessoField As Integer
        
        ''' <summary>
        ''' Presence flag for tipoProcesso.
        ''' </summary>
        Private tipoProcessoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Signed byte limited to -128 through 127, written last (Order 10).
        ''' </summary>
        Private tpSituacaoField As SByte
        
        ''' <summary>
        ''' Presence flag for tpSituacao in this class.
        ''' </summary>
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' Only replacing the session reference raises this event.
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
        Public Property nroIntCriterio() As Integer
            Get
                Return Me.nroIntCriterioField
            End Get
            Set
                Me.nroIntCriterioField = value
                ' Does not set nroIntCriterioSpecified; set both when sending.
                Me.RaisePropertyChanged("nroIntCriterio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCriterioSpecified() As Boolean
            Get
                Return Me.nroIntCriterioFieldSpecified
            End Get
            Set
                Me.nroIntCriterioFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCriterioSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntCriterioFixo() As Integer
            Get
                Return Me.nroIntCriterioFixoField
            End Get
            Set
                Me.nroIntCriterioFixoField = value
                ' Does not set nroIntCriterioFixoSpecified; set both when sending.
                Me.RaisePropertyChanged("nroIntCriterioFixo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCriterioFixoSpecified() As Boolean
            Get
                Return Me.nroIntCriterioFixoFieldSpecified
            End Get
            Set
                Me.nroIntCriterioFixoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCriterioFixoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntSubCriterioFisc() As Integer
            Get
                Return Me.nroIntSubCriterioFiscField
            End Get
            Set
                Me.nroIntSubCriterioFiscField = value
                ' Does not set nroIntSubCriterioFiscSpecified; set both when sending.
                Me.RaisePropertyChanged("nroIntSubCriterioFisc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntSubCriterioFiscSpecified() As Boolean
            Get
                Return Me.nroIntSubCriterioFiscFieldSpecified
            End Get
            Set
                Me.nroIntSubCriterioFiscFieldSpecified = value
                Me.RaisePropertyChanged("nroIntSubCriterioFiscSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property possuiAssociacao() As Boolean
            Get
                Return Me.possuiAssociacaoField
            End Get
            Set
                Me.possuiAssociacaoField = value
                ' Does not set possuiAssociacaoSpecified, so a False meant to be sent still needs
                ' the flag set True.
                Me.RaisePropertyChanged("possuiAssociacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiAssociacaoSpecified() As Boolean
            Get
                Return Me.possuiAssociacaoFieldSpecified
            End Get
            Set
                Me.possuiAssociacaoFieldSpecified = value
                Me.RaisePropertyChanged("possuiAssociacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property possuiAssociacaoAtiva() As Boolean
            Get
                Return Me.possuiAssociacaoAtivaField
            End Get
            Set
                Me.possuiAssociacaoAtivaField = value
                ' Raised on every assignment, even when the value is unchanged.
                Me.RaisePropertyChanged("possuiAssociacaoAtiva")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiAssociacaoAtivaSpecified() As Boolean
            Get
                Return Me.possuiAssociacaoAtivaFieldSpecified
            End Get
            Set
                Me.possuiAssociacaoAtivaFieldSpecified = value
                Me.RaisePropertyChanged("possuiAssociacaoAtivaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property possuiAvaliacao() As Boolean
            Get
                Return Me.possuiAvaliacaoField
            End Get
            Set
                Me.possuiAvaliacaoField = value
                ' Does not set possuiAvaliacaoSpecified.
                Me.RaisePropertyChanged("possuiAvaliacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiAvaliacaoSpecified() As Boolean
            Get
                Return Me.possuiAvaliacaoFieldSpecified
            End Get
            Set
                Me.possuiAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("possuiAvaliacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tipoAssociacao() As SByte
            Get
                Return Me.tipoAssociacaoField
            End Get
            Set
                Me.tipoAssociacaoField = value
                ' Does not set tipoAssociacaoSpecified.
                Me.RaisePropertyChanged("tipoAssociacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoAssociacaoSpecified() As Boolean
            Get
                Return Me.tipoAssociacaoFieldSpecified
            End Get
            Set
                Me.tipoAssociacaoFieldSpecified = value
                Me.RaisePropertyChanged("tipoAssociacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property tipoProcesso() As Integer
            Get
                Return Me.tipoProcessoField
            End Get
            Set
                Me.tipoProcessoField = value
                ' Does not set tipoProcessoSpecified.
                Me.RaisePropertyChanged("tipoProcesso")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoProcessoSpecified() As Boolean
            Get
                Return Me.tipoProcessoFieldSpecified
            End Get
            Set
                Me.tipoProcessoFieldSpecified = value
                Me.RaisePropertyChanged("tipoProcessoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                ' Does not set tpSituacaoSpecified.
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
                ' The serializer calls this setter when tpSituacao is read, so this event also
                ' fires during deserialization.
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the thread that assigns the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly for data binding to refresh that
        ''' member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent is a no-op with no handlers attached; a new event argument object is
            ' created on every call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
