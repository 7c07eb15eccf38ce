' Holds one record for XML exchange with a web service; each serialized property is backed by a
' private field and reports every change through INotifyPropertyChanged. XmlSerializer writes the
' elements in the fixed sequence Order 0 to 17. Each Short, Integer, Boolean or SByte member has a
' paired, XML-ignored Specified flag that decides whether its element is written and that is set
' when the element is read. The String members and the array member have no flag and are left out
' when Nothing. Setting a value and setting its flag are separate calls, so both are needed for
' the value to be sent.
Namespace CriterioFiscalizacaoCredenciadoWS
    
    ''' <summary>
    ''' The XmlType namespace applies to the type itself. Every child element is declared
    ''' Unqualified, so property elements are written without that namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://criteriofiscalizacaocredenciado.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields are read and written only through the properties below. A direct
        ''' assignment inside the class would skip the PropertyChanged event.
        ''' </summary>
        Private ajudaField As String
        
        Private codGddNaturezaInfrField As Short
        
        ''' <summary>
        ''' Each FieldSpecified field pairs with the value field above it and starts False. As a
        ''' result, a newly built object sends none of its Short, Integer, SByte or Boolean
        ''' elements.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        Private codTipoCredenciadoField As Short
        
        Private codTipoCredenciadoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoTipoCredenciadoField As String
        
        Private indHomologacaoCafField As String
        
        Private indIncNaoProgramadaField As String
        
        Private itemCredenciadoEDField As itemCredenciadoED
        
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        Private nroIntItemCredenField As Integer
        
        Private nroIntItemCredenFieldSpecified As Boolean
        
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Starts as Nothing; while no array is assigned, no tipoDestinoCriterioCredenciado element
        ''' is written.
        ''' </summary>
        Private tipoDestinoCriterioCredenciadoField() As tipoDestinoCriterioCredenciadoED
        
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        Private tpProfisKgid206Field As Short
        
        Private tpProfisKgid206FieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits tpSituacao to the range -128 through 127, which XmlSerializer maps to the
        ''' xs:byte schema type.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Once any serialized member carries an Order, XmlSerializer requires one on every
        ''' serialized member, so a new element needs an Order too. The XmlIgnore flags are exempt.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                ' The field is updated before the event fires, so a handler reading ajuda already
                ' sees the new value. The event fires even when the new value equals the old one.
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' Worked case: setting codGddNaturezaInfr = 3 alone leaves codGddNaturezaInfrSpecified
        ''' False, so serialization omits the element. Also setting codGddNaturezaInfrSpecified =
        ''' True writes it. Reading XML that contains the element sets the flag to True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddNaturezaInfr() As Short
            Get
                Return Me.codGddNaturezaInfrField
            End Get
            Set
                Me.codGddNaturezaInfrField = value
                Me.RaisePropertyChanged("codGddNaturezaInfr")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML, while the serializer still finds it by the name
        ''' pattern member name plus Specified. Renaming either the flag or its partner without the
        ''' other breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set
                Me.codGddNaturezaInfrFieldSpecified = value
                ' A change to the flag raises its own PropertyChanged under the flag's name,
                ' separate from the value's event.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property codTipoCredenciado() As Short
            Get
                Return Me.codTipoCredenciadoField
            End Get
            Set
                Me.codTipoCredenciadoField = value
                Me.RaisePropertyChanged("codTipoCredenciado")
            End Set
        End Property
        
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
        ''' A Nothing value here is omitted from the XML rather than written as nil, because this
        ''' element is not marked IsNullable.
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
        Public Property descricaoTipoCredenciado() As String
            Get
                Return Me.descricaoTipoCredenciadoField
            End Get
            Set
                Me.descricaoTipoCredenciadoField = value
                Me.RaisePropertyChanged("descricaoTipoCredenciado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property indHomologacaoCaf() As String
            Get
                Return Me.indHomologacaoCafField
            End Get
            Set
                Me.indHomologacaoCafField = value
                Me.RaisePropertyChanged("indHomologacaoCaf")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property indIncNaoProgramada() As String
            Get
                Return Me.indIncNaoProgramadaField
            End Get
            Set
                Me.indIncNaoProgramadaField = value
                Me.RaisePropertyChanged("indIncNaoProgramada")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property itemCredenciadoED() As itemCredenciadoED
            Get
                Return Me.itemCredenciadoEDField
            End Get
            Set
                Me.itemCredenciadoEDField = value
                Me.RaisePropertyChanged("itemCredenciadoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer members read as 0 when their element is absent. The Specified flag is what tells
        ''' a 0 that came from the XML apart from a missing element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntItemCreden() As Integer
            Get
                Return Me.nroIntItemCredenField
            End Get
            Set
                Me.nroIntItemCredenField = value
                Me.RaisePropertyChanged("nroIntItemCreden")
            End Set
        End Property
        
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
        ''' For a Boolean the flag matters in the same way: False with temAvaliacaoSpecified True
        ''' sends false, while False with the flag unset sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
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
        ''' XmlElement on the array writes one tipoDestinoCriterioCredenciado element per item, with
        ''' no enclosing element. IsNullable lets a Nothing item be written as an element marked
        ''' xsi:nil, so the item's position is kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCriterioCredenciado", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=14)>  _
        Public Property tipoDestinoCriterioCredenciado() As tipoDestinoCriterioCredenciadoED()
            Get
                ' The getter returns the stored array itself. Changing its items therefore raises
                ' no PropertyChanged; only assigning a new array does.
                Return Me.tipoDestinoCriterioCredenciadoField
            End Get
            Set
                Me.tipoDestinoCriterioCredenciadoField = value
                Me.RaisePropertyChanged("tipoDestinoCriterioCredenciado")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 15 puts this element after the repeated tipoDestinoCriterioCredenciado items,
        ''' which sit between the Order 13 and Order 15 members on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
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
        ''' An incoming value outside -128 to 127 cannot be stored in an SByte and makes
        ''' deserialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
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
        ''' Listeners receive the property name as passed to RaisePropertyChanged. The names are
        ''' literal strings, so renaming a property without its string leaves listeners watching the
        ''' old name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that subclasses can raise the event for their own members; RaiseEvent does
        ''' nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
