' Holds one record exchanged with the remote service as XML, and reports every property change to
' listeners. Each property keeps its value in a private backing field; the setter stores the
' value, then calls RaisePropertyChanged with the property's own name. Each numeric property has a
' companion Specified flag, which XmlSerializer reads to decide whether the element is written at
' all, so callers must set both for a number to be sent. Order attributes fix the element sequence
' from 0 to 25.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TipoProcessoCdvWS
    
    ''' <summary>
    ''' XmlType places the type in the service namespace. Serializable also allows runtime
    ''' serialization of the private fields, and DesignerCategory code stops designers from opening
    ''' the class as a component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type fields such as strings and arrays have no Specified companion; for them,
        ''' a Nothing value alone marks the item as absent.
        ''' </summary>
        Private ajudaField As String
        
        Private autorizacoesField() As autorizacaoED
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Each value-type field below is followed by a Boolean field with the same name plus
        ''' Specified. The flag, not the value, decides whether the value is serialized, because a
        ''' value type cannot be Nothing.
        ''' </summary>
        Private k83ChvChassiField As SByte
        
        ''' <summary>
        ''' All flags start False, so a new object sends none of its numeric fields until their
        ''' flags are set, whatever values those fields hold.
        ''' </summary>
        Private k83ChvChassiFieldSpecified As Boolean
        
        Private k83ChvPlacaField As SByte
        
        Private k83ChvPlacaFieldSpecified As Boolean
        
        Private k83DescricaoField As String
        
        Private k83EstarCadField As SByte
        
        Private k83EstarCadFieldSpecified As Boolean
        
        Private k83HmsAtuField As Integer
        
        Private k83HmsAtuFieldSpecified As Boolean
        
        Private k83InativoField As SByte
        
        Private k83InativoFieldSpecified As Boolean
        
        Private k83NaoEstarCadField As SByte
        
        Private k83NaoEstarCadFieldSpecified As Boolean
        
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
        
        Private k83TipoProcessoField As Integer
        
        Private k83TipoProcessoFieldSpecified As Boolean
        
        Private k83UsoDetranField As SByte
        
        Private k83UsoDetranFieldSpecified As Boolean
        
        Private k83UsoTpCredenField As Short
        
        Private k83UsoTpCredenFieldSpecified As Boolean
        
        ''' <summary>
        ''' The array fields, like the string fields, stay Nothing until they are set; no
        ''' constructor here creates empty arrays.
        ''' </summary>
        Private processosField() As processoED
        
        Private tipoProcessoCriteriosField() As tipoProcessoCriterioED
        
        Private tipoProcessoCriteriosFptField() As tipoProcessoCriterioFptED
        
        ''' <summary>
        ''' Order 0 puts ajuda first. Once any serialized member has Order, XmlSerializer requires
        ''' it on all of them, which is why every element property below carries one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                ' The event is raised after the assignment, so a handler that reads ajuda sees the
                ' new value. There is no equality check, so assigning the same value raises the
                ' event again.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' This is a flattened array: each autorizacaoED becomes a sibling autorizacoes element.
        ''' IsNullable lets a Nothing entry inside the array be written as an element marked xsi:nil
        ''' instead of being dropped.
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
        
        ''' <summary>
        ''' dadosSessao is written as one nested element, and its content comes from sessionED's own
        ''' mapping. Without IsNullable, a Nothing value omits the element entirely.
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
        ''' SByte holds only -128 to 127, so wider values must be narrowed before they are assigned
        ''' here.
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
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer pairs it with k83ChvChassi
        ''' by the Specified suffix, writes k83ChvChassi only when the flag is True, and sets the
        ''' flag True when it reads that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k83ChvChassiSpecified() As Boolean
            Get
                Return Me.k83ChvChassiFieldSpecified
            End Get
            Set
                ' Setting the value does not touch this flag, and setting the flag does not change
                ' the value. For example, k83ChvChassi = 1 with the flag still False sends no
                ' k83ChvChassi element, so the service sees it as absent.
                Me.k83ChvChassiFieldSpecified = value
                Me.RaisePropertyChanged("k83ChvChassiSpecified")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Same pairing as k83ChvChassiSpecified, matched to k83ChvPlaca at Order 4.
        ''' </summary>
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
        ''' k83Descricao is a string at Order 5, placed between k83ChvPlaca and k83EstarCad. As a
        ''' reference type, it needs no Specified flag.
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
        ''' Unlike the SByte and Short members, this one uses the full Integer range. It is still
        ''' omitted unless k83HmsAtuSpecified is True.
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
                ' The change notification fires for the flag as well, under the name
                ' k83HmsAtuSpecified. Listeners that track the value must also watch this name to
                ' learn when the value starts or stops being sent.
                Me.k83HmsAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83HmsAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' After deserialization, a missing k83Inativo element leaves the value 0 and the flag
        ''' False. A present element with 0 gives the value 0 and the flag True, so only the flag
        ''' tells the two apart.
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
        ''' Short holds -32768 to 32767. When the flag is False, reading the property returns 0
        ''' rather than a missing marker, so check the flag to tell 0 from absent.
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
        ''' k83QtdItem is a stored number with its own flag. Nothing in this class computes it from
        ''' the array members or keeps it consistent with them.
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
        ''' k83QtdItemFpt is also independent of tipoProcessoCriteriosFpt; both are set and sent
        ''' separately.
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
        ''' k83SamdAtu and k83SamdInativo, below, are plain Integers. No conversion or validation of
        ''' their contents happens here.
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
        ''' The SByte members from Order 16 to 19 each follow the same value-plus-flag rule as
        ''' k83ChvChassi.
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
        ''' k83TipoProcesso at Order 20 has its own flag. A record sent without
        ''' k83TipoProcessoSpecified = True carries no k83TipoProcesso element at all.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property k83UsoDetran() As SByte
            Get
                Return Me.k83UsoDetranField
            End Get
            Set
                Me.k83UsoDetranField = value
                Me.RaisePropertyChanged("k83UsoDetran")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' This is the last value-type member. Its Short value and its flag follow the same rules
        ''' as the other numeric members.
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
        ''' processos, tipoProcessoCriterios and tipoProcessoCriteriosFpt close the element sequence
        ''' at Orders 23 to 25. Each is flattened into repeated elements carrying its own name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("processos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=23)>  _
        Public Property processos() As processoED()
            Get
                Return Me.processosField
            End Get
            Set
                ' The array reference is stored, not copied. Replacing an item inside the array
                ' raises no PropertyChanged; only assigning a new array does.
                Me.processosField = value
                Me.RaisePropertyChanged("processos")
            End Set
        End Property
        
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
        ''' This is the event INotifyPropertyChanged requires. Handlers run synchronously, on the
        ''' thread that sets the property, before the setter returns.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise notifications for their own properties through
        ''' the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so a setter with no listeners
            ' only stores the value. The sender passed to handlers is this object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
