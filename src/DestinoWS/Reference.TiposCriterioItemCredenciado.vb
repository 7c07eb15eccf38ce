' Defines data contracts that XmlSerializer maps to and from elements in the service's XML
' namespace: a credentialed item, a destination-type link for a criterion, an inspection criterion
' that nests both, and a closed inspection holding referrals. Each class keeps one private backing
' field per element, and each public property reads that field or stores the new value and then
' raises PropertyChanged, so bound views and listeners see every change. Optional value-type
' elements come in pairs, the value plus a Boolean Specified flag, and the serializer writes the
' element only when the flag is True and sets the flag when it reads the element back. Element
' order on the wire follows the Order numbers, so the classes hold no logic beyond storage and
' notification.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DestinoWS
    
    ''' <summary>
    ''' Carries one credentialed item, and is also nested inside criterioFiscalizacaoCredenciadoED;
    ''' XmlType puts its elements in the service namespace, and the INotifyPropertyChanged members
    ''' below let binding code observe every setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class itemCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value types cannot be Nothing, so this Short defaults to 0, and a 0 here cannot tell
        ''' "absent" from "zero"; the companion flag on the next field carries that difference.
        ''' </summary>
        Private codGddGrupoGenericoField As Short
        
        ''' <summary>
        ''' XmlSerializer pairs this flag with codGddGrupoGenerico by the Specified suffix: while
        ''' False the element is left out of the output, and reading XML that contains the element
        ''' sets it to True.
        ''' </summary>
        Private codGddGrupoGenericoFieldSpecified As Boolean
        
        Private codTipoCredenciadoField As Short
        
        Private codTipoCredenciadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed, so a Nothing value simply produces no dadosSessao element; no Specified
        ''' flag is needed for it.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Strings have no Specified partner; a Nothing string is omitted from the XML, while an
        ''' empty string is written as an empty element.
        ''' </summary>
        Private descricaoField As String
        
        Private descricaoTipoCredenciadoField As String
        
        Private grupoField As String
        
        Private indHomologacaoCafField As String
        
        ''' <summary>
        ''' Integer counterpart of the Short fields, covering the full 32-bit range, again with a
        ''' presence flag beside it.
        ''' </summary>
        Private nroIntItemCredenField As Integer
        
        Private nroIntItemCredenFieldSpecified As Boolean
        
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        Private tpProfisKgid206Field As Short
        
        Private tpProfisKgid206FieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits tpSituacao to -128 through 127 and maps to the schema's signed byte type,
        ''' so a larger value cannot be assigned without an overflow error.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order fixes this element's position in the sequence; once any member uses Order the
        ''' serializer expects it on every serialized member, so a new element needs its own
        ''' distinct number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddGrupoGenerico() As Short
            Get
                Return Me.codGddGrupoGenericoField
            End Get
            Set
                ' The field is written before the event is raised so that a handler reading the
                ' property gets the new value; the event fires even when the value did not change,
                ' since no comparison is made.
                Me.codGddGrupoGenericoField = value
                ' Assigning the value does not touch codGddGrupoGenericoSpecified; for example
                ' setting this to 7 while the flag stays False still sends no element, so callers
                ' must set both.
                Me.RaisePropertyChanged("codGddGrupoGenerico")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; its only role is to steer whether the
        ''' matching element is written.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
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
        ''' Pairs with codTipoCredenciado: after reading XML that lacks that element,
        ''' codTipoCredenciado is 0 and this flag is False, which is how a reader tells a missing
        ''' code from an explicit 0.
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
        ''' The nested session object is written as a child element in its own right, and a Nothing
        ''' value drops the element from the output.
        ''' </summary>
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
        ''' descricao and the string properties after it have no presence flag, so presence follows
        ''' only from whether the value is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricaoTipoCredenciado() As String
            Get
                Return Me.descricaoTipoCredenciadoField
            End Get
            Set
                Me.descricaoTipoCredenciadoField = value
                Me.RaisePropertyChanged("descricaoTipoCredenciado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property grupo() As String
            Get
                Return Me.grupoField
            End Get
            Set
                Me.grupoField = value
                Me.RaisePropertyChanged("grupo")
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as free text; no check is made on its contents, so whatever string is assigned is
        ''' sent as is.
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
        ''' Order 7 places this Integer after the string elements; the serializer emits elements in
        ''' ascending Order, not in declaration order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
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
        ''' Handled like the other optional Shorts; the number in the name is part of the element
        ''' name and must match it exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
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
        ''' Last element of this type (Order 10); it is written only when tpSituacaoSpecified is
        ''' True.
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
        ''' Raised by every setter in this class, for presence flags as well as values, so a
        ''' listener can react to either kind of change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters here; Protected so a derived class can raise notifications for
        ''' members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters need no null check;
            ' the sender is this instance and the argument names the changed property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links a criterion to a destination type; instances appear as repeated
    ''' tipoDestinoCriterioCredenciado elements inside criterioFiscalizacaoCredenciadoED and follow
    ''' the same value-plus-flag pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class tipoDestinoCriterioCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to 0 until set; whether it is sent depends on codGddTipoDestinoFieldSpecified.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Holds the same kind of identifier as the criterion's nroIntCritFiscCreden; the two are
        ''' separate fields, so nothing here keeps them equal.
        ''' </summary>
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        Private nroIntTpDesCritCredField As Integer
        
        Private nroIntTpDesCritCredFieldSpecified As Boolean
        
        ''' <summary>
        ''' First element of this type in sequence (Order 0), written only when its Specified flag
        ''' is True.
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
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Session data sits at Order 1 here but at Order 2 in itemCredenciadoED, because each type
        ''' numbers its own elements from zero.
        ''' </summary>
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
        
        ''' <summary>
        ''' Writing this value does not mark it present; set nroIntCritFiscCredenSpecified as well
        ''' before serializing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' Last element (Order 3) of this type; like the other Integer members it reads back as 0
        ''' when the element is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTpDesCritCred() As Integer
            Get
                Return Me.nroIntTpDesCritCredField
            End Get
            Set
                Me.nroIntTpDesCritCredField = value
                Me.RaisePropertyChanged("nroIntTpDesCritCred")
            End Set
        End Property
        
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
        ''' Same notification contract as in the other types: one event per setter call, carrying
        ''' the property name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Kept per class rather than shared, since each type inherits directly from Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one inspection criterion for a credentialed item, holding 18 elements, among them
    ''' a nested itemCredenciadoED and a list of destination-type links; optional value types again
    ''' use Specified flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoCredenciadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ajuda is the first element (Order 0); as a string it is omitted when Nothing.
        ''' </summary>
        Private ajudaField As String
        
        Private codGddNaturezaInfrField As Short
        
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
        
        ''' <summary>
        ''' Holds a whole itemCredenciadoED, so several of its values (codTipoCredenciado,
        ''' descricao, tpSituacao) can appear both here and in the nested object; nothing keeps the
        ''' two copies in step.
        ''' </summary>
        Private itemCredenciadoEDField As itemCredenciadoED
        
        Private nroIntCritFiscCredenField As Integer
        
        Private nroIntCritFiscCredenFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        Private nroIntItemCredenField As Integer
        
        Private nroIntItemCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean that defaults to False, which is why it too needs a presence flag: without
        ''' one, "not sent" and "False" would look the same.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of links; Nothing and an empty array both result in no
        ''' tipoDestinoCriterioCredenciado elements being written.
        ''' </summary>
        Private tipoDestinoCriterioCredenciadoField() As tipoDestinoCriterioCredenciadoED
        
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        Private tpProfisKgid206Field As Short
        
        Private tpProfisKgid206FieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Strings are sent in full as given, with no length limit or trimming applied here.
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
        ''' The Short codes in this type follow the pairing rule: the value is written only when the
        ''' matching Specified property is True.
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
        
        ''' <summary>
        ''' The property has the same name as its type; the element carries that name, and assigning
        ''' Nothing omits the element.
        ''' </summary>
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
        ''' Order 10 in this type, between the nested item and nroIntFiscalizacao.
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
        
        ''' <summary>
        ''' Reads back as 0 with nroIntFiscalizacaoSpecified False when the element is missing from
        ''' the XML.
        ''' </summary>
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
        ''' When read from XML, temAvaliacaoSpecified tells whether the value came from the document
        ''' or is just the False default.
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
        ''' With XmlElement on an array, each item becomes its own repeated element with no wrapping
        ''' element; IsNullable lets a Nothing item be written as an element marked nil instead of
        ''' being skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCriterioCredenciado", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=14)>  _
        Public Property tipoDestinoCriterioCredenciado() As tipoDestinoCriterioCredenciadoED()
            Get
                Return Me.tipoDestinoCriterioCredenciadoField
            End Get
            Set
                ' Only replacing the whole array raises the event; changing an element inside the
                ' existing array raises nothing here.
                Me.tipoDestinoCriterioCredenciadoField = value
                Me.RaisePropertyChanged("tipoDestinoCriterioCredenciado")
            End Set
        End Property
        
        ''' <summary>
        ''' Order continues at 15 after the array, so the repeated link elements sit between
        ''' temAvaliacao and tpCredenKgid213 on the wire.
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
        ''' Same signed-byte range limit as in itemCredenciadoED, written last in this type (Order
        ''' 17).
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners attached to the nested itemCredenciadoED or to array items are not notified
        ''' through this event; each object raises only its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a closed inspection with its list of referrals; it has no value-type members, so no
    ''' presence flags are needed, and both elements are left out when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class fiscEncerradaEncam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of referral objects whose definition sits elsewhere in the namespace; each item is
        ''' written as a repeated encaminhamentos element.
        ''' </summary>
        Private encaminhamentosField() As encaminhamentoED
        
        Private fiscalizacaoEDField As fiscalizacaoED
        
        ''' <summary>
        ''' As with the criterion list, items are written without a wrapping element, and a Nothing
        ''' item is written as a nil element because IsNullable is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("encaminhamentos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)>  _
        Public Property encaminhamentos() As encaminhamentoED()
            Get
                Return Me.encaminhamentosField
            End Get
            Set
                ' The reference is stored as given, so later changes made through the caller's
                ' array show up here without raising PropertyChanged.
                Me.encaminhamentosField = value
                Me.RaisePropertyChanged("encaminhamentos")
            End Set
        End Property
        
        ''' <summary>
        ''' Written after the referrals (Order 1), so on the wire the encaminhamentos elements come
        ''' before fiscalizacaoED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property fiscalizacaoED() As fiscalizacaoED
            Get
                Return Me.fiscalizacaoEDField
            End Get
            Set
                Me.fiscalizacaoEDField = value
                Me.RaisePropertyChanged("fiscalizacaoED")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as the other types: every setter calls it right after storing its field.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
