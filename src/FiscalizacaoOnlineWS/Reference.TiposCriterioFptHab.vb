' Four data classes describe two kinds of criteria and the destination-type entries each one
' holds, all mapped to elements of one XML namespace for XmlSerializer. Every property stores its
' value in a private backing field and then calls RaisePropertyChanged, so any bound listener is
' notified on each assignment. Value-type properties have a companion Boolean ...Specified
' property, which XmlSerializer uses by naming convention to decide whether to write the element
' and sets when it reads one. The two criterion classes each hold an array of their
' destination-type class, which is written as repeated sibling elements. No class checks or
' relates values; the only shared state is each instance's own fields.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' The XmlType namespace and the per-property Order values together fix the element names and
    ''' sequence that XmlSerializer writes and expects for this type, so reordering properties in
    ''' source has no effect but changing an Order value does. DebuggerStepThrough makes the
    ''' debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class criterioFiscFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-typed field; while it is Nothing the ajuda element is left out of the XML,
        ''' because its attribute does not set IsNullable.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte holds only -128 to 127, so a wider code arriving in the XML fails deserialization
        ''' instead of being truncated.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        ''' <summary>
        ''' Defaults to False, so codGddNaturezaInfr is not sent until this flag is set, even if a
        ''' value was assigned; for example, setting codGddNaturezaInfr to 5 alone still writes no
        ''' element.
        ''' </summary>
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short range is -32768 to 32767; written only when codGddTipoAvaliacaoFieldSpecified is
        ''' True.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested object; Nothing means the controlePropriedades element is omitted.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' Nested session object, serialized as a child element when not Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private indHomologacaoCafField As String
        
        ''' <summary>
        ''' Integer number, emitted only together with nroIntCritFiscFptFieldSpecified.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' A False value here is indistinguishable from absent unless the paired Specified flag
        ''' says otherwise.
        ''' </summary>
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Array of destination-type items; Nothing means no item elements at all, while an empty
        ''' array also produces none.
        ''' </summary>
        Private tipoDestinoCritFptEDField() As tipoDestinoCritFptED
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values in this class run from 0 to 10; XmlSerializer requires every serialized
        ''' member to carry an Order once any one does, so a new property must get one too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                ' The notification is raised after the field is written, so a handler reading
                ' ajuda sees the new value; it fires even when the value is unchanged.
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
        ''' XmlIgnore keeps this flag out of the XML itself; XmlSerializer finds it only through the
        ''' codGddNaturezaInfr plus Specified naming, so renaming either breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddNaturezaInfrSpecified() As Boolean
            Get
                Return Me.codGddNaturezaInfrFieldSpecified
            End Get
            Set
                ' Setting the flag raises its own notification, separate from the one for
                ' codGddNaturezaInfr, so a listener tracking both sees two events when a caller
                ' sets value and flag.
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
                ' Callers must also set codGddTipoAvaliacaoSpecified to True for this assignment
                ' to reach the XML.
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
        ''' Order 3 places this element between codGddTipoAvaliacao and dadosSessao in the written
        ''' sequence.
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
        ''' Reference property with no Specified pair; presence in the XML follows only from whether
        ''' it is Nothing.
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
        ''' Plain string element at Order 5; Nothing omits it, an empty string writes an empty
        ''' element.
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
        
        ''' <summary>
        ''' Kept as a String rather than a Boolean, so whatever text the XML carries is passed
        ''' through unchanged.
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
        ''' Worked case: nroIntCritFiscFpt = 42 with nroIntCritFiscFptSpecified = False writes
        ''' nothing; setting the flag to True writes the element with 42.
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
        
        ''' <summary>
        ''' When XmlSerializer reads an nroIntCritFiscFpt element it sets this flag to True, so
        ''' after deserialization False means the element was absent and the Integer holds its
        ''' default 0.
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
        ''' Boolean element at Order 8; both temAvaliacao and temAvaliacaoSpecified must be set for
        ''' True or False to be sent.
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
        ''' Without an XmlArray attribute the items are written inline as repeated
        ''' tipoDestinoCritFptED elements with no wrapper; IsNullable makes a Nothing item appear as
        ''' an element marked nil rather than being dropped, so array positions survive a round
        ''' trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoDestinoCritFptED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property tipoDestinoCritFptED() As tipoDestinoCritFptED()
            Get
                Return Me.tipoDestinoCritFptEDField
            End Get
            Set
                ' Replacing the array raises a notification, but changing an element inside the
                ' existing array does not, since only this setter raises the event.
                Me.tipoDestinoCritFptEDField = value
                Me.RaisePropertyChanged("tipoDestinoCritFptED")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element in the sequence at Order 10; SByte, written only with tpSituacaoSpecified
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
        ''' Listeners subscribe here; deserialization also goes through the setters, but the
        ''' instance is new at that point, so no listener has been attached yet.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise notifications for their own members; every setter
        ''' in the class passes its own property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' When no handler is attached, VB RaiseEvent does nothing, so setters work without
            ' subscribers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Item type of the criterioFiscFptED array; it carries its own nroIntCritFiscFpt and nothing
    ''' here keeps that value equal to the containing criterion's number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class tipoDestinoCritFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code, written only when codGddTipoDestinoFieldSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested object shared by name with criterioFiscFptED; Nothing omits the element.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Independent copy of the criterion number, sent only with its Specified flag.
        ''' </summary>
        Private nroIntCritFiscFptField As Integer
        
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer number of this entry; default 0 and not written until
        ''' nroIntTpDestCritFptFieldSpecified is True.
        ''' </summary>
        Private nroIntTpDestCritFptField As Integer
        
        Private nroIntTpDestCritFptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 to 4 in this class fixes codGddTipoDestino, controlePropriedades, dadosSessao,
        ''' nroIntCritFiscFpt, nroIntTpDestCritFpt as the element sequence.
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
        
        ''' <summary>
        ''' Paired with codGddTipoDestino by name; XmlSerializer sets it True when that element is
        ''' read.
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
        ''' Assigning here does not touch the containing criterion object; each copy is set
        ''' separately.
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
        
        ''' <summary>
        ''' Worked case: nroIntTpDestCritFpt = 7 with the Specified flag True writes the element
        ''' with 7 after nroIntCritFiscFpt.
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
        
        ''' <summary>
        ''' False after deserialization means the nroIntTpDestCritFpt element was missing and the
        ''' Integer reads 0.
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
        ''' Same notification pattern as the criterion classes; each instance has its own listeners.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised by every setter in this class with the matching property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same pattern as criterioFiscFptED, but without controlePropriedades, with an extra
    ''' indRelatorioProcessoFisico string, and with the destination array placed at Order 5, so its
    ''' XML sequence differs from that class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class criterioFiscalizacaoHabED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' SByte code, range -128 to 127, paired with codGddNaturezaInfrFieldSpecified.
        ''' </summary>
        Private codGddNaturezaInfrField As SByte
        
        Private codGddNaturezaInfrFieldSpecified As Boolean
        
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Session object at Order 3 here, one position earlier than in criterioFiscFptED because
        ''' controlePropriedades is absent.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Items of habTipoDestinoCriterioED, written inline as repeated elements; Nothing writes
        ''' none.
        ''' </summary>
        Private habTipoDestinoCriterioEDField() As habTipoDestinoCriterioED
        
        Private indHomologacaoCafField As String
        
        ''' <summary>
        ''' Second pass-through text flag; no conversion or check is applied.
        ''' </summary>
        Private indRelatorioProcessoFisicoField As String
        
        ''' <summary>
        ''' Integer number, emitted only when nroIntCritFiscHabFieldSpecified is True.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        Private temAvaliacaoField As Boolean
        
        Private temAvaliacaoFieldSpecified As Boolean
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values here run 0 to 10 like the other criterion class, but map to different
        ''' members from Order 3 on.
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
        ''' Found by XmlSerializer through the codGddNaturezaInfr plus Specified name; not itself
        ''' written as XML.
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
        ''' Reference property without a Specified pair; Nothing omits it.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' IsNullable keeps Nothing entries as nil elements so the item count is preserved; a
        ''' change inside the array raises no notification, only replacing it does.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("habTipoDestinoCriterioED", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property habTipoDestinoCriterioED() As habTipoDestinoCriterioED()
            Get
                Return Me.habTipoDestinoCriterioEDField
            End Get
            Set
                Me.habTipoDestinoCriterioEDField = value
                Me.RaisePropertyChanged("habTipoDestinoCriterioED")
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
        ''' Order 7, written between indHomologacaoCaf and nroIntCritFiscHab; Nothing omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property indRelatorioProcessoFisico() As String
            Get
                Return Me.indRelatorioProcessoFisicoField
            End Get
            Set
                Me.indRelatorioProcessoFisicoField = value
                Me.RaisePropertyChanged("indRelatorioProcessoFisico")
            End Set
        End Property
        
        ''' <summary>
        ''' Worked case: nroIntCritFiscHab = 15 alone writes nothing; with
        ''' nroIntCritFiscHabSpecified True it writes 15.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        ''' <summary>
        ''' After deserialization, False means the element was absent and the Integer holds 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Both this value and temAvaliacaoSpecified must be set for the element to appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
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
        ''' Final element at Order 10; SByte with its own Specified flag.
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
        ''' Listeners attach here; a new instance from deserialization has none yet.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter after it stores its value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Item type of the criterioFiscalizacaoHabED array; like tipoDestinoCritFptED but without
    ''' controlePropriedades, and its nroIntCritFiscHab is not tied to the containing criterion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class habTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short code, written only with codGddTipoDestinoFieldSpecified True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested session object; Nothing omits it.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Separate copy of the criterion number, kept only by this item.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer number of this entry, emitted only with its Specified flag.
        ''' </summary>
        Private nroIntTipoDestinoCritHabField As Integer
        
        Private nroIntTipoDestinoCritHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 to 3 here fixes codGddTipoDestino, dadosSessao, nroIntCritFiscHab,
        ''' nroIntTipoDestinoCritHab as the element sequence.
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
        
        ''' <summary>
        ''' Set True by XmlSerializer when codGddTipoDestino is read; must be set by callers before
        ''' writing.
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
        ''' Setting this does not change the containing criterioFiscalizacaoHabED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Worked case: nroIntTipoDestinoCritHab = 3 with the flag True writes the element with 3
        ''' after nroIntCritFiscHab.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritHab() As Integer
            Get
                Return Me.nroIntTipoDestinoCritHabField
            End Get
            Set
                Me.nroIntTipoDestinoCritHabField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHab")
            End Set
        End Property
        
        ''' <summary>
        ''' False after reading means the element was missing and the Integer reads 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritHabSpecified() As Boolean
            Get
                Return Me.nroIntTipoDestinoCritHabFieldSpecified
            End Get
            Set
                Me.nroIntTipoDestinoCritHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same notification contract as the other three classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised by each setter here with its own property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
