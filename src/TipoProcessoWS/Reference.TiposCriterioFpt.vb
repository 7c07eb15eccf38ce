' Defines four XML-serializable data classes that carry records between this program and a web
' service. tipoProcessoCriterioFptED links a tipoProcessoED to one criterioFiscFptED, which holds
' an array of tipoDestinoCritFptED, and every class embeds a controlePropriedades and a sessionED.
' XmlSerializer writes and reads each public property as an unqualified child element, in the
' fixed Order given on its attribute, so the element sequence must match what the service expects.
' Each value-typed element is paired with an XmlIgnore'd Specified flag that decides whether the
' element is sent at all and shows whether it was received. Every setter stores its value and then
' raises PropertyChanged through the class's own RaisePropertyChanged.
Namespace TipoProcessoWS
    
    ''' <summary>
    ''' The XmlType attribute places this type in the service's schema namespace, so changing that
    ''' string breaks matching with the service's XML. Serializable allows runtime serialization of
    ''' the fields, and DebuggerStepThrough makes the debugger step over these accessors instead of
    ''' into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoDestinoCritFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for codGddTipoDestino. As a Short it holds -32768 to 32767, and its
        ''' default 0 cannot be told apart from "not set" without the Specified flag below.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' Stays False until the caller sets it or XmlSerializer reads the codGddTipoDestino
        ''' element. While it is False, that element is left out of the outgoing XML even if the
        ''' value is nonzero.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed fields like this one need no Specified flag: Nothing means the element
        ''' is omitted on write, and the field stays Nothing when the element is absent on read.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        Private nroIntTpDestCritFptField As Integer
        
        Private nroIntTpDestCritFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 puts this element first inside the type's XML. XmlSerializer requires that once
        ''' any member of a class has an explicit Order, all serialized members do, so a new
        ''' property here also needs its own unique Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                ' The event fires on every assignment, even when the new value equals the old one.
                ' Setting the value does not change codGddTipoDestinoSpecified.
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still pairs it with
        ''' codGddTipoDestino by its name (value name plus Specified), so renaming either member
        ''' breaks the pairing. For example, codGddTipoDestino = 5 with this flag False sends no
        ''' element; both must be set to send 5.
        ''' </summary>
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
        ''' Order 1 element. Because IsNullable is not set, a Nothing reference here is written as
        ''' no element at all rather than as a nil element.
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
        ''' This class carries its own copy of nroIntCritFiscFpt, which criterioFiscFptED also has.
        ''' Nothing in this code keeps the two values in step.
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
        
        ''' <summary>
        ''' Same rule as the other Specified flags: when this is False, nroIntCritFiscFpt is not
        ''' written, so a value of 0 and an absent value both read back as 0 unless this flag is
        ''' checked.
        ''' </summary>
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
        ''' Last element of this type (Order 4). An incoming value outside the Integer range makes
        ''' deserialization fail.
        ''' </summary>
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
        ''' Implements INotifyPropertyChanged. The event is raised only through RaisePropertyChanged
        ''' with the property name as a string literal, so a renamed property also needs its literal
        ''' updated, or listeners will keep watching the old name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise the event too. RaiseEvent does nothing when no
        ''' handler is attached, so no null check is needed, and each call allocates a new
        ''' PropertyChangedEventArgs.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Group of values embedded by the other three classes under the element name
    ''' controlePropriedades: two Date, two String and two Long values, with a Specified flag for
    ''' each Date and Long value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class controlePropriedades
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlSerializer writes a Date as an xs:dateTime text value. The default Date.MinValue is
        ''' sent only if ctrDthAtuSpecified is set to True.
        ''' </summary>
        Private ctrDthAtuField As Date
        
        ''' <summary>
        ''' Must be set to True by the caller before sending, or ctrDthAtu is dropped from the
        ''' request whatever date it holds.
        ''' </summary>
        Private ctrDthAtuFieldSpecified As Boolean
        
        Private ctrDthIncField As Date
        
        Private ctrDthIncFieldSpecified As Boolean
        
        ''' <summary>
        ''' Strings have no Specified flag; a Nothing value simply omits the element. No format or
        ''' length check is made on this value.
        ''' </summary>
        Private ctrNroIpAtuField As String
        
        Private ctrNroIpIncField As String
        
        ''' <summary>
        ''' Long holds 64-bit values. It is sent only when ctrUsuAtuSpecified is True.
        ''' </summary>
        Private ctrUsuAtuField As Long
        
        Private ctrUsuAtuFieldSpecified As Boolean
        
        Private ctrUsuIncField As Long
        
        Private ctrUsuIncFieldSpecified As Boolean
        
        ''' <summary>
        ''' The Order values 0 to 5 in this class fix the sequence: ctrDthAtu, ctrDthInc,
        ''' ctrNroIpAtu, ctrNroIpInc, ctrUsuAtu, ctrUsuInc.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ctrDthAtu() As Date
            Get
                Return Me.ctrDthAtuField
            End Get
            Set
                Me.ctrDthAtuField = value
                Me.RaisePropertyChanged("ctrDthAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer sets this to True on reading a ctrDthAtu element, so after a response it
        ''' shows whether the service actually sent a value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthAtuSpecified() As Boolean
            Get
                Return Me.ctrDthAtuFieldSpecified
            End Get
            Set
                Me.ctrDthAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthAtuSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ctrDthInc() As Date
            Get
                Return Me.ctrDthIncField
            End Get
            Set
                Me.ctrDthIncField = value
                Me.RaisePropertyChanged("ctrDthInc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthIncSpecified() As Boolean
            Get
                Return Me.ctrDthIncFieldSpecified
            End Get
            Set
                Me.ctrDthIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthIncSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ctrNroIpAtu() As String
            Get
                Return Me.ctrNroIpAtuField
            End Get
            Set
                Me.ctrNroIpAtuField = value
                Me.RaisePropertyChanged("ctrNroIpAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ctrNroIpInc() As String
            Get
                Return Me.ctrNroIpIncField
            End Get
            Set
                Me.ctrNroIpIncField = value
                Me.RaisePropertyChanged("ctrNroIpInc")
            End Set
        End Property
        
        ''' <summary>
        ''' The accessor pattern here is the same as for the Date properties: storing a value raises
        ''' PropertyChanged but leaves ctrUsuAtuSpecified unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property ctrUsuAtu() As Long
            Get
                Return Me.ctrUsuAtuField
            End Get
            Set
                Me.ctrUsuAtuField = value
                Me.RaisePropertyChanged("ctrUsuAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuAtuSpecified() As Boolean
            Get
                Return Me.ctrUsuAtuFieldSpecified
            End Get
            Set
                Me.ctrUsuAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuAtuSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ctrUsuInc() As Long
            Get
                Return Me.ctrUsuIncField
            End Get
            Set
                Me.ctrUsuIncField = value
                Me.RaisePropertyChanged("ctrUsuInc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuIncSpecified() As Boolean
            Get
                Return Me.ctrUsuIncFieldSpecified
            End Get
            Set
                Me.ctrUsuIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuIncSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes. Each class declares its own event and helper
        ''' instead of sharing a base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a single criterion record: help text, description, codes, status and the list of
    ''' tipoDestinoCritFptED entries. tipoProcessoCriterioFptED nests it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class criterioFiscFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte maps to xs:byte, so only -128 to 127 fit. An incoming value outside that range
        ''' makes deserialization fail.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short code value, serialized as element Order 2 only when codGddTipoAvaliacaoSpecified
        ''' is True.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private controlePropriedadesField As controlePropriedades
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Plain string with no Specified flag. Nothing omits the element, and no value check is
        ''' made here.
        ''' </summary>
        Private indHomologacaoCafField As String
        
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean alone cannot express absence, so temAvaliacaoSpecified = False means no
        ''' element is sent, which is not the same as sending false.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of nested tipoDestinoCritFptED records, each with its own controlePropriedades and
        ''' sessionED.
        ''' </summary>
        Private tipoDestinoCritFptEDField() As tipoDestinoCritFptED
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes ajuda the first child element of criterioFiscFptED.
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
        ''' The flag is needed because 0 is a valid SByte. Without it a receiver could not tell 0
        ''' from "not sent".
        ''' </summary>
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
        ''' This class reuses the same controlePropriedades type, so the nested element layout is
        ''' the same as in the other classes.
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
        
        ''' <summary>
        ''' Order 6 places indHomologacaoCaf between descricao and nroIntCritFiscFpt in the XML.
        ''' </summary>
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
        ''' Order 7; sent only when nroIntCritFiscFptSpecified is True.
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
        
        ''' <summary>
        ''' Set by XmlSerializer when a temAvaliacao element is read. Test it before trusting
        ''' temAvaliacao, because False is also the default.
        ''' </summary>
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
        ''' With no XmlArray attribute, the items are written flat: one tipoDestinoCritFptED element
        ''' per entry, directly inside this type, with no wrapper element. Because IsNullable is
        ''' True, a Nothing entry in the array is written as an element marked xsi:nil rather than
        ''' being skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCritFptED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property tipoDestinoCritFptED() As tipoDestinoCritFptED()
            Get
                Return Me.tipoDestinoCritFptEDField
            End Get
            Set
                Me.tipoDestinoCritFptEDField = value
                ' Replacing the whole array raises PropertyChanged, but changing an element inside
                ' the existing array does not.
                Me.RaisePropertyChanged("tipoDestinoCritFptED")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 10 makes tpSituacao the last element of this type. It is an SByte, so -128 to 127
        ''' only.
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
        ''' Must be True for tpSituacao to be sent, including when its value is 0.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links one tipoProcessoED to one criterioFiscFptED. The criterion is carried both as the
    ''' nested criterioFiscFptED object and as the nroIntCritFiscFpt number, and this class does not
    ''' check that the two agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' Nested criterioFiscFptED, serialized in full (including its own tipoDestinoCritFptED
        ''' array) as element Order 2.
        ''' </summary>
        Private criterioFiscFptEDField As criterioFiscFptED
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        Private nroIntTpProcCritFptField As Integer
        
        Private nroIntTpProcCritFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed like criterioFiscFptED, so no Specified flag exists. Nothing omits the
        ''' element.
        ''' </summary>
        Private tipoProcessoEDField As tipoProcessoED
        
        ''' <summary>
        ''' Integer with its own Specified flag; it is written as element Order 7.
        ''' </summary>
        Private tipoProcessoKvin83dField As Integer
        
        Private tipoProcessoKvin83dFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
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
        
        ''' <summary>
        ''' Assigning a new criterioFiscFptED raises PropertyChanged here, but changes made inside
        ''' the nested object raise only that object's own event.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property criterioFiscFptED() As criterioFiscFptED
            Get
                Return Me.criterioFiscFptEDField
            End Get
            Set
                Me.criterioFiscFptEDField = value
                Me.RaisePropertyChanged("criterioFiscFptED")
            End Set
        End Property
        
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
        ''' Order 4. It is sent only when nroIntCritFiscFptSpecified is True, independent of whether
        ''' criterioFiscFptED is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' Order 5. Like the other Integer identifiers, it is not sent unless
        ''' nroIntTpProcCritFptSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntTpProcCritFpt() As Integer
            Get
                Return Me.nroIntTpProcCritFptField
            End Get
            Set
                Me.nroIntTpProcCritFptField = value
                Me.RaisePropertyChanged("nroIntTpProcCritFpt")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property tipoProcessoED() As tipoProcessoED
            Get
                Return Me.tipoProcessoEDField
            End Get
            Set
                Me.tipoProcessoEDField = value
                Me.RaisePropertyChanged("tipoProcessoED")
            End Set
        End Property
        
        ''' <summary>
        ''' The name is used exactly as the XML element name, so it cannot be renamed without
        ''' changing the element the service expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tipoProcessoKvin83d() As Integer
            Get
                Return Me.tipoProcessoKvin83dField
            End Get
            Set
                Me.tipoProcessoKvin83dField = value
                Me.RaisePropertyChanged("tipoProcessoKvin83d")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore'd pairing flag for tipoProcessoKvin83d; it follows the same send and receive
        ''' rules as the other Specified flags.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoProcessoKvin83dSpecified() As Boolean
            Get
                Return Me.tipoProcessoKvin83dFieldSpecified
            End Get
            Set
                Me.tipoProcessoKvin83dFieldSpecified = value
                Me.RaisePropertyChanged("tipoProcessoKvin83dSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of this type (Order 8), with the same SByte range limit as tpSituacao in
        ''' criterioFiscFptED.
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
        ''' The event carries the changed property's name. Listeners in bound views use that name to
        ''' refresh only the matching field.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event synchronously on the calling thread, so a slow handler delays every
        ''' setter of this class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
