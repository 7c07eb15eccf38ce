' Holds the data objects a client of the team service sends and receives as XML: request wrappers
' that carry arg0 or arg1 parameters, response wrappers that are empty or carry a return value,
' and the region and municipality records nested inside them. XmlSerializer reads and writes each
' class only through its public properties, in the sequence fixed by their Order values, while the
' private fields keep the state. Each Integer, Boolean or Date member is paired with an XmlIgnore
' Boolean "Specified" flag that decides whether its element is written and that records whether it
' arrived. Every setter stores the value and then raises PropertyChanged, so bound views also see
' the assignments XmlSerializer makes while deserializing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EquipeWS

'''<remarks/>
<System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
Public Class excluiResponse
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' excluiResponse has no data members, so XmlSerializer writes and reads it as an empty
    ''' element; the event is still implemented so this type can be bound the same way as the
    ''' others.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so a derived class can announce its own properties; the name passed must match a
    ''' public property name for bindings to react.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent in Visual Basic does nothing when no handler is attached, so the handler list
        ' needs no null check before raising.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class exclui
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the one request parameter; when it is Nothing the arg0 element is left out of the XML,
    ''' because the element has no IsNullable setting.
    ''' </summary>
    Private arg0Field As equipeED
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property arg0() As equipeED
        Get
            ' Returns the stored reference itself, so edits made through it change the object this
            ' wrapper sends, and those edits raise no PropertyChanged here.
            Return Me.arg0Field
        End Get
        Set
            Me.arg0Field = value
            ' Raised on every assignment, even when the same object is assigned again, because the
            ' setter does not compare the old and new values.
            Me.RaisePropertyChanged("arg0")
        End Set
    End Property
    
    ''' <summary>
    ''' Each class declares its own copy of this helper because the classes share no base type.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The sender is always this instance, and the arguments carry only the property name, not
        ' the old or new value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
Public Class regiaoMunicipioED
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Zero by default; while codMunicKgid32FieldSpecified is False that zero is never written, so
    ''' a fresh instance sends no municipality code.
    ''' </summary>
    Private codMunicKgid32Field As Integer
    
    ''' <summary>
    ''' Backs the XmlSerializer "Specified" pattern: when False the codMunicKgid32 element is
    ''' skipped on write, and when an incoming document contains that element the serializer sets
    ''' this flag to True.
    ''' </summary>
    Private codMunicKgid32FieldSpecified As Boolean
    
    ''' <summary>
    ''' A reference type, so it needs no Specified flag; whether the element is written depends only
    ''' on whether the value is Nothing.
    ''' </summary>
    Private dadosSessaoField As sessionED
    
    ''' <summary>
    ''' Element order 2 in the sequence after codMunicKgid32 and dadosSessao; XmlSerializer writes
    ''' and expects the elements in Order sequence, not in field declaration order.
    ''' </summary>
    Private nroIntRegiaoField As Integer
    
    Private nroIntRegiaoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has its own flag like the other value fields; each flag is checked on its own, so one number
    ''' can be sent while another is omitted.
    ''' </summary>
    Private nroIntRegiaoMunicipioField As Integer
    
    Private nroIntRegiaoMunicipioFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property codMunicKgid32() As Integer
        Get
            Return Me.codMunicKgid32Field
        End Get
        Set
            ' Storing the value does not touch codMunicKgid32FieldSpecified; setting
            ' codMunicKgid32 = 4310 alone still produces XML without a codMunicKgid32 element
            ' until codMunicKgid32Specified is also set to True.
            Me.codMunicKgid32Field = value
            Me.RaisePropertyChanged("codMunicKgid32")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property codMunicKgid32Specified() As Boolean
        Get
            ' XmlIgnore on this property keeps the flag out of the XML; the serializer only reads
            ' it by name to decide about the element it pairs with.
            Return Me.codMunicKgid32FieldSpecified
        End Get
        Set
            Me.codMunicKgid32FieldSpecified = value
            ' Raises its own notification, separate from the value's, so a view bound to the flag
            ' updates even if the number itself is unchanged.
            Me.RaisePropertyChanged("codMunicKgid32Specified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property dadosSessao() As sessionED
        Get
            Return Me.dadosSessaoField
        End Get
        Set
            ' Replacing the session object raises dadosSessao, but edits made later inside the
            ' same sessionED instance do not raise anything on this class.
            Me.dadosSessaoField = value
            Me.RaisePropertyChanged("dadosSessao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property nroIntRegiao() As Integer
        Get
            Return Me.nroIntRegiaoField
        End Get
        Set
            ' As with the other numbers, assigning here leaves nroIntRegiaoSpecified as it was;
            ' both must be set before the value travels.
            Me.nroIntRegiaoField = value
            Me.RaisePropertyChanged("nroIntRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroIntRegiaoSpecified() As Boolean
        Get
            Return Me.nroIntRegiaoFieldSpecified
        End Get
        Set
            Me.nroIntRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("nroIntRegiaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property nroIntRegiaoMunicipio() As Integer
        Get
            Return Me.nroIntRegiaoMunicipioField
        End Get
        Set
            ' Element order 3 is the last in this class; any new serialized property must also get
            ' an Order, since XmlSerializer rejects a class where only some members carry one.
            Me.nroIntRegiaoMunicipioField = value
            Me.RaisePropertyChanged("nroIntRegiaoMunicipio")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroIntRegiaoMunicipioSpecified() As Boolean
        Get
            Return Me.nroIntRegiaoMunicipioFieldSpecified
        End Get
        Set
            Me.nroIntRegiaoMunicipioFieldSpecified = value
            Me.RaisePropertyChanged("nroIntRegiaoMunicipioSpecified")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
Public Class municipioRegiaoEquipeED
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A string, so it has no Specified flag; Nothing omits the element, while an empty string is
    ''' still written as an empty element.
    ''' </summary>
    Private codMunicENomeMunicField As String
    
    Private codMunicKgid32Field As Integer
    
    ''' <summary>
    ''' On deserialization this reports whether codMunicKgid32 was actually present, which lets a
    ''' reader tell a real zero from a missing value.
    ''' </summary>
    Private codMunicKgid32FieldSpecified As Boolean
    
    Private dadosSessaoField As sessionED
    
    ''' <summary>
    ''' Holds a Boolean whose False default is ambiguous on its own; the companion flag below says
    ''' whether that False was meant to be sent.
    ''' </summary>
    Private municipioFiscalizacaoAbertaField As Boolean
    
    ''' <summary>
    ''' Example: municipioFiscalizacaoAberta = False with this flag True writes an explicit false
    ''' element, while the same value with the flag False writes nothing, and a reader sees only an
    ''' absent element.
    ''' </summary>
    Private municipioFiscalizacaoAbertaFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with municipioRegiaoEquipeFieldSpecified in the same way, so a False here is only
    ''' transmitted when that flag is True.
    ''' </summary>
    Private municipioRegiaoEquipeField As Boolean
    
    Private municipioRegiaoEquipeFieldSpecified As Boolean
    
    ''' <summary>
    ''' nroIntMunRegiaoEqu and nroIntRegiaoEquipe are separate numbers, each with its own flag,
    ''' written at positions 5 and 6.
    ''' </summary>
    Private nroIntMunRegiaoEquField As Integer
    
    Private nroIntMunRegiaoEquFieldSpecified As Boolean
    
    Private nroIntRegiaoEquipeField As Integer
    
    Private nroIntRegiaoEquipeFieldSpecified As Boolean
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property codMunicENomeMunic() As String
        Get
            Return Me.codMunicENomeMunicField
        End Get
        Set
            ' Stores the reference as given, with no trimming or validation, so any formatting
            ' inside the string is sent exactly as assigned.
            Me.codMunicENomeMunicField = value
            Me.RaisePropertyChanged("codMunicENomeMunic")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property codMunicKgid32() As Integer
        Get
            Return Me.codMunicKgid32Field
        End Get
        Set
            Me.codMunicKgid32Field = value
            Me.RaisePropertyChanged("codMunicKgid32")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property codMunicKgid32Specified() As Boolean
        Get
            Return Me.codMunicKgid32FieldSpecified
        End Get
        Set
            Me.codMunicKgid32FieldSpecified = value
            Me.RaisePropertyChanged("codMunicKgid32Specified")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property municipioFiscalizacaoAberta() As Boolean
        Get
            Return Me.municipioFiscalizacaoAbertaField
        End Get
        Set
            ' Assigning False here still raises the notification but does not make the value
            ' appear in the XML unless municipioFiscalizacaoAbertaSpecified is True.
            Me.municipioFiscalizacaoAbertaField = value
            Me.RaisePropertyChanged("municipioFiscalizacaoAberta")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property municipioFiscalizacaoAbertaSpecified() As Boolean
        Get
            Return Me.municipioFiscalizacaoAbertaFieldSpecified
        End Get
        Set
            Me.municipioFiscalizacaoAbertaFieldSpecified = value
            Me.RaisePropertyChanged("municipioFiscalizacaoAbertaSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
    Public Property municipioRegiaoEquipe() As Boolean
        Get
            Return Me.municipioRegiaoEquipeField
        End Get
        Set
            Me.municipioRegiaoEquipeField = value
            Me.RaisePropertyChanged("municipioRegiaoEquipe")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property municipioRegiaoEquipeSpecified() As Boolean
        Get
            Return Me.municipioRegiaoEquipeFieldSpecified
        End Get
        Set
            ' Setting this flag to False later removes the element from the next serialization
            ' while the stored value stays unchanged.
            Me.municipioRegiaoEquipeFieldSpecified = value
            Me.RaisePropertyChanged("municipioRegiaoEquipeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
    Public Property nroIntMunRegiaoEqu() As Integer
        Get
            Return Me.nroIntMunRegiaoEquField
        End Get
        Set
            Me.nroIntMunRegiaoEquField = value
            Me.RaisePropertyChanged("nroIntMunRegiaoEqu")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroIntMunRegiaoEquSpecified() As Boolean
        Get
            Return Me.nroIntMunRegiaoEquFieldSpecified
        End Get
        Set
            ' A value read from XML keeps this flag True, so sending the same object back writes
            ' nroIntMunRegiaoEqu again unless the caller clears it.
            Me.nroIntMunRegiaoEquFieldSpecified = value
            Me.RaisePropertyChanged("nroIntMunRegiaoEquSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
    Public Property nroIntRegiaoEquipe() As Integer
        Get
            Return Me.nroIntRegiaoEquipeField
        End Get
        Set
            Me.nroIntRegiaoEquipeField = value
            Me.RaisePropertyChanged("nroIntRegiaoEquipe")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroIntRegiaoEquipeSpecified() As Boolean
        Get
            Return Me.nroIntRegiaoEquipeFieldSpecified
        End Get
        Set
            Me.nroIntRegiaoEquipeFieldSpecified = value
            Me.RaisePropertyChanged("nroIntRegiaoEquipeSpecified")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
Public Class regiaoED
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Like the other Integer fields, zero unless assigned, and only written when
    ''' anoReferenciaFieldSpecified is True.
    ''' </summary>
    Private anoReferenciaField As Integer
    
    Private anoReferenciaFieldSpecified As Boolean
    
    Private anoRegiaoField As Integer
    
    Private anoRegiaoFieldSpecified As Boolean
    
    ''' <summary>
    ''' cargaRegiao follows the same Boolean rule as the municipality flags: False is only sent when
    ''' cargaRegiaoFieldSpecified is True.
    ''' </summary>
    Private cargaRegiaoField As Boolean
    
    Private cargaRegiaoFieldSpecified As Boolean
    
    Private codMunicSedeField As Integer
    
    Private codMunicSedeFieldSpecified As Boolean
    
    Private codRegiaoField As Integer
    
    Private codRegiaoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Shared by reference with whatever object the caller assigned, so one sessionED may be
    ''' attached to several records at once.
    ''' </summary>
    Private dadosSessaoField As sessionED
    
    ''' <summary>
    ''' No Specified flag; Nothing omits the descricao element at position 6.
    ''' </summary>
    Private descricaoField As String
    
    ''' <summary>
    ''' A Date with no DataType on its element, so XmlSerializer writes it as a full date and time;
    ''' the default value is midnight of year 1, sent only if hsDeslocDentroRegiaoFieldSpecified is
    ''' True.
    ''' </summary>
    Private hsDeslocDentroRegiaoField As Date
    
    Private hsDeslocDentroRegiaoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as a flat run of sibling municipioRegiaoEquipeLista elements with no wrapper
    ''' element, because XmlElement is applied to the array itself.
    ''' </summary>
    Private municipioRegiaoEquipeListaField() As municipioRegiaoEquipeED
    
    ''' <summary>
    ''' Uses the same item type as municipioRegiaoEquipeLista; only the element name
    ''' municipiosDesassociados tells the two lists apart in the XML.
    ''' </summary>
    Private municipiosDesassociadosField() As municipioRegiaoEquipeED
    
    Private nomeMunicSedeECodRegiaoField As String
    
    ''' <summary>
    ''' An Integer with its own flag, written at position 11, after nomeMunicSedeECodRegiao.
    ''' </summary>
    Private nroDistanciaKmPoaField As Integer
    
    Private nroDistanciaKmPoaFieldSpecified As Boolean
    
    Private nroIntRegiaoField As Integer
    
    Private nroIntRegiaoFieldSpecified As Boolean
    
    ''' <summary>
    ''' The last element, at position 13; with XmlElement on the array each item is written as its
    ''' own regiaoMunicipioList element.
    ''' </summary>
    Private regiaoMunicipioListField() As regiaoMunicipioED
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property anoReferencia() As Integer
        Get
            Return Me.anoReferenciaField
        End Get
        Set
            Me.anoReferenciaField = value
            Me.RaisePropertyChanged("anoReferencia")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property anoReferenciaSpecified() As Boolean
        Get
            Return Me.anoReferenciaFieldSpecified
        End Get
        Set
            Me.anoReferenciaFieldSpecified = value
            Me.RaisePropertyChanged("anoReferenciaSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property anoRegiao() As Integer
        Get
            Return Me.anoRegiaoField
        End Get
        Set
            Me.anoRegiaoField = value
            Me.RaisePropertyChanged("anoRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property anoRegiaoSpecified() As Boolean
        Get
            Return Me.anoRegiaoFieldSpecified
        End Get
        Set
            Me.anoRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("anoRegiaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property cargaRegiao() As Boolean
        Get
            Return Me.cargaRegiaoField
        End Get
        Set
            Me.cargaRegiaoField = value
            Me.RaisePropertyChanged("cargaRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property cargaRegiaoSpecified() As Boolean
        Get
            Return Me.cargaRegiaoFieldSpecified
        End Get
        Set
            Me.cargaRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("cargaRegiaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property codMunicSede() As Integer
        Get
            Return Me.codMunicSedeField
        End Get
        Set
            Me.codMunicSedeField = value
            Me.RaisePropertyChanged("codMunicSede")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property codMunicSedeSpecified() As Boolean
        Get
            Return Me.codMunicSedeFieldSpecified
        End Get
        Set
            Me.codMunicSedeFieldSpecified = value
            Me.RaisePropertyChanged("codMunicSedeSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
    Public Property codRegiao() As Integer
        Get
            Return Me.codRegiaoField
        End Get
        Set
            Me.codRegiaoField = value
            Me.RaisePropertyChanged("codRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property codRegiaoSpecified() As Boolean
        Get
            Return Me.codRegiaoFieldSpecified
        End Get
        Set
            Me.codRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("codRegiaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
    Public Property hsDeslocDentroRegiao() As Date
        Get
            ' Returns the Date value itself; changing the returned copy does not affect the stored
            ' field, unlike the array properties below.
            Return Me.hsDeslocDentroRegiaoField
        End Get
        Set
            Me.hsDeslocDentroRegiaoField = value
            Me.RaisePropertyChanged("hsDeslocDentroRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property hsDeslocDentroRegiaoSpecified() As Boolean
        Get
            Return Me.hsDeslocDentroRegiaoFieldSpecified
        End Get
        Set
            Me.hsDeslocDentroRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("hsDeslocDentroRegiaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("municipioRegiaoEquipeLista", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
    Public Property municipioRegiaoEquipeLista() As municipioRegiaoEquipeED()
        Get
            ' Returns the live array, so replacing an entry by index changes this object without
            ' raising PropertyChanged; only assigning a new array raises it.
            Return Me.municipioRegiaoEquipeListaField
        End Get
        Set
            ' IsNullable True means a Nothing entry inside the array is written as an element
            ' marked xsi:nil; example: an array of three with the middle entry Nothing yields
            ' three municipioRegiaoEquipeLista elements, the second one nil.
            Me.municipioRegiaoEquipeListaField = value
            Me.RaisePropertyChanged("municipioRegiaoEquipeLista")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("municipiosDesassociados", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
    Public Property municipiosDesassociados() As municipioRegiaoEquipeED()
        Get
            Return Me.municipiosDesassociadosField
        End Get
        Set
            ' Replaces the whole array reference; the previous array is not copied or cleared, so
            ' other code holding it still sees the old entries.
            Me.municipiosDesassociadosField = value
            Me.RaisePropertyChanged("municipiosDesassociados")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
    Public Property nomeMunicSedeECodRegiao() As String
        Get
            Return Me.nomeMunicSedeECodRegiaoField
        End Get
        Set
            Me.nomeMunicSedeECodRegiaoField = value
            Me.RaisePropertyChanged("nomeMunicSedeECodRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
    Public Property nroDistanciaKmPoa() As Integer
        Get
            Return Me.nroDistanciaKmPoaField
        End Get
        Set
            ' Raised even when the distance assigned equals the current one, since no comparison
            ' is made.
            Me.nroDistanciaKmPoaField = value
            Me.RaisePropertyChanged("nroDistanciaKmPoa")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroDistanciaKmPoaSpecified() As Boolean
        Get
            Return Me.nroDistanciaKmPoaFieldSpecified
        End Get
        Set
            Me.nroDistanciaKmPoaFieldSpecified = value
            Me.RaisePropertyChanged("nroDistanciaKmPoaSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
    Public Property nroIntRegiao() As Integer
        Get
            Return Me.nroIntRegiaoField
        End Get
        Set
            Me.nroIntRegiaoField = value
            Me.RaisePropertyChanged("nroIntRegiao")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nroIntRegiaoSpecified() As Boolean
        Get
            Return Me.nroIntRegiaoFieldSpecified
        End Get
        Set
            Me.nroIntRegiaoFieldSpecified = value
            Me.RaisePropertyChanged("nroIntRegiaoSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("regiaoMunicipioList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=13)>  _
    Public Property regiaoMunicipioList() As regiaoMunicipioED()
        Get
            Return Me.regiaoMunicipioListField
        End Get
        Set
            ' The array is stored as given, so the caller and this object share the same array
            ' after assignment.
            Me.regiaoMunicipioListField = value
            Me.RaisePropertyChanged("regiaoMunicipioList")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
Public Class listaPorRegiaoMunicipio
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The first request parameter, written before arg1 because of its Order 0; the two arguments
    ''' are independent and either may be Nothing, which omits its element.
    ''' </summary>
    Private arg0Field As regiaoED
    
    ''' <summary>
    ''' The second request parameter, written at Order 1 after the regiaoED in arg0.
    ''' </summary>
    Private arg1Field As municipioRegiaoEquipeED
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property arg0() As regiaoED
        Get
            Return Me.arg0Field
        End Get
        Set
            ' Assigning a regiaoED stores only its reference; later changes inside it show up in
            ' the request when it is serialized, without any notification here.
            Me.arg0Field = value
            Me.RaisePropertyChanged("arg0")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property arg1() As municipioRegiaoEquipeED
        Get
            Return Me.arg1Field
        End Get
        Set
            Me.arg1Field = value
            Me.RaisePropertyChanged("arg1")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
Public Class incluiResponse
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the single returned object; it stays Nothing if the incoming XML has no return
    ''' element.
    ''' </summary>
    Private returnField As equipeED
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property [return]() As equipeED
        Get
            ' The brackets around the property name only escape the Visual Basic keyword; the XML
            ' element and the property name seen by bindings are both plain return.
            Return Me.returnField
        End Get
        Set
            Me.returnField = value
            ' The string is "return" without brackets, matching the name that reflection and data
            ' binding report for this property.
            Me.RaisePropertyChanged("return")
        End Set
    End Property
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
