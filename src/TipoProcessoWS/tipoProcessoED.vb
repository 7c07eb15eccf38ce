Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace TipoProcessoWS

    ''' <summary>
    ''' XmlSerializer maps this class to elements in the tipoprocesso namespace. It is a different
    ''' CLR type from tipoProcessoED under TELLEREN.TipoProcessoFptWS, so an instance of one cannot be
    ''' passed where the other is expected without copying.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")> _
    Public Class tipoProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Reference-type members such as this string have no Specified flag. A value of Nothing
        ''' simply omits the element.
        ''' </summary>
        Private ajudaField As String

        ''' <summary>
        ''' Holds the very array the caller assigned. The autorizacoes getter hands back this same
        ''' reference, so replacing an entry inside it raises no PropertyChanged; only assigning a
        ''' whole array through the property does.
        ''' </summary>
        Private autorizacoesField() As autorizacaoED

        ''' <summary>
        ''' Reference member without a Specified flag: Nothing leaves out the dadosSessao element.
        ''' The getter returns the same instance, so edits made inside it are not reported by this
        ''' class.
        ''' </summary>
        Private dadosSessaoField As sessionED

        ''' <summary>
        ''' SByte holds only -128 to 127, so any flag or code the service sends outside that range
        ''' fails deserialization.
        ''' </summary>
        Private k83ChvChassiField As SByte

        ''' <summary>
        ''' Every value-type member has a paired Boolean. XmlSerializer writes the element only
        ''' while that flag is True, and sets the flag to True when the element is read.
        ''' </summary>
        Private k83ChvChassiFieldSpecified As Boolean

        ''' <summary>
        ''' Defaults to 0 until a caller assigns it or XmlSerializer reads a k83ChvPlaca element, so
        ''' a 0 here alone cannot tell an absent element from a sent 0.
        ''' </summary>
        Private k83ChvPlacaField As SByte

        ''' <summary>
        ''' Starts False, so a newly constructed instance sends no k83ChvPlaca element until a
        ''' caller sets k83ChvPlacaSpecified.
        ''' </summary>
        Private k83ChvPlacaFieldSpecified As Boolean

        ''' <summary>
        ''' String member, so Nothing already means absent and no Specified flag exists for it.
        ''' </summary>
        Private k83DescricaoField As String

        ''' <summary>
        ''' SByte like the other one-byte members. A received element with the text 200 lies outside
        ''' its range and cannot be read into it.
        ''' </summary>
        Private k83EstarCadField As SByte

        Private k83EstarCadFieldSpecified As Boolean

        ''' <summary>
        ''' Integer member, so it can never be Nothing. Absence is signalled only through
        ''' k83HmsAtuSpecified, and a zero with the flag False is never sent.
        ''' </summary>
        Private k83HmsAtuField As Integer

        ''' <summary>
        ''' XmlSerializer sets this True when a k83HmsAtu element is read, and that is the only way
        ''' a reader of this object can tell a received 0 from a missing element.
        ''' </summary>
        Private k83HmsAtuFieldSpecified As Boolean

        Private k83InativoField As SByte

        ''' <summary>
        ''' k83InativoField keeps its last value while this flag is False, so switching the flag
        ''' back to True later sends that older value again.
        ''' </summary>
        Private k83InativoFieldSpecified As Boolean

        Private k83NaoEstarCadField As SByte

        Private k83NaoEstarCadFieldSpecified As Boolean

        ''' <summary>
        ''' Short holds -32768 to 32767. Larger values from the service cannot be represented in
        ''' this field.
        ''' </summary>
        Private k83OrdConfNokField As Short

        Private k83OrdConfNokFieldSpecified As Boolean

        Private k83OrdSrvConcField As Short

        Private k83OrdSrvConcFieldSpecified As Boolean

        ''' <summary>
        ''' Short like the other counters. A quantity of 40000 cannot be stored here, while 300
        ''' fits.
        ''' </summary>
        Private k83QtdItemField As Short

        Private k83QtdItemFieldSpecified As Boolean

        Private k83QtdItemFptField As Short

        Private k83QtdItemFptFieldSpecified As Boolean

        ''' <summary>
        ''' Integer, so it reaches 2147483647, far past the Short counters; it is one of four
        ''' Integer k83 members, with k83HmsAtu, k83SamdInativo and k83TipoProcesso.
        ''' </summary>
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

        Private k83UsoCalmetecField As SByte

        Private k83UsoCalmetecFieldSpecified As Boolean

        ''' <summary>
        ''' k83UsoTpCreden is a Short, not an SByte like its one-byte neighbours, so it can hold a
        ''' value such as 1000.
        ''' </summary>
        Private k83UsoTpCredenField As Short

        Private k83UsoTpCredenFieldSpecified As Boolean

        ''' <summary>
        ''' None of the three arrays has a Specified flag; Nothing is their absent state.
        ''' </summary>
        Private processosField() As processoED

        Private tipoProcessoCriteriosField() As tipoProcessoCriterioED

        Private tipoProcessoCriteriosFptField() As tipoProcessoCriterioFptED

        ''' <summary>
        ''' Once any member carries an Order, XmlSerializer requires Order on every serialized
        ''' member. The values 0 to 25 must follow the schema's element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property ajuda() As String
            Get
                ' Returns the stored reference or Nothing; no default text is substituted when the
                ' element was missing.
                Return Me.ajudaField
            End Get
            Set(ByVal value As String)
                ' The field is written before the event is raised, so a handler that reads ajuda
                ' already sees the new value.
                Me.ajudaField = value
                ' The event fires on every assignment, even when the value has not changed, so
                ' bound controls refresh on each set.
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property

        ''' <summary>
        ''' With IsNullable, a Nothing entry inside the array is written as an element marked
        ''' xsi:nil and is not dropped. A Nothing array writes no elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("autorizacoes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, _
            IsNullable:=True, Order:=1)> _
        Public Property autorizacoes() As autorizacaoED()
            Get
                ' Hands out the stored array itself; a caller that sorts or overwrites its entries
                ' changes what this object will serialize.
                Return Me.autorizacoesField
            End Get
            Set(ByVal value As autorizacaoED())
                Me.autorizacoesField = value
                ' Handlers run synchronously here; if one throws, the exception leaves the setter
                ' after autorizacoesField already holds the new array.
                Me.RaisePropertyChanged("autorizacoes")
            End Set
        End Property

        ''' <summary>
        ''' No IsNullable here, unlike the array members, so Nothing is simply not written rather
        ''' than sent as an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        ''' <summary>
        ''' Order 3 places k83ChvChassi right after dadosSessao in the output, whatever order the
        ''' properties appear in within this source.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property k83ChvChassi() As SByte
            Get
                Return Me.k83ChvChassiField
            End Get
            Set(ByVal value As SByte)
                Me.k83ChvChassiField = value
                Me.RaisePropertyChanged("k83ChvChassi")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire. Setting k83ChvChassi to 1 without also
        ''' setting this flag to True sends no k83ChvChassi element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83ChvChassiSpecified() As Boolean
            Get
                ' Returns the flag only and does not look at k83ChvChassi, so a nonzero value with
                ' this False still reports False and stays unsent.
                Return Me.k83ChvChassiFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Clearing the flag leaves the stored value intact; only its serialization stops.
                Me.k83ChvChassiFieldSpecified = value
                ' The flag raises its own event name, so a binding on k83ChvChassi is not told
                ' when only the flag changes.
                Me.RaisePropertyChanged("k83ChvChassiSpecified")
            End Set
        End Property

        ''' <summary>
        ''' A new serialized member needs an Order too; fitting one between k83ChvPlaca and
        ''' k83Descricao means shifting the numbers of every later member.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property k83ChvPlaca() As SByte
            Get
                Return Me.k83ChvPlacaField
            End Get
            Set(ByVal value As SByte)
                Me.k83ChvPlacaField = value
                Me.RaisePropertyChanged("k83ChvPlaca")
            End Set
        End Property

        ''' <summary>
        ''' Like every Specified property here, it is Public so XmlSerializer can pair it with
        ''' k83ChvPlaca by name, while XmlIgnore keeps the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83ChvPlacaSpecified() As Boolean
            Get
                Return Me.k83ChvPlacaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83ChvPlacaFieldSpecified = value
                Me.RaisePropertyChanged("k83ChvPlacaSpecified")
            End Set
        End Property

        ''' <summary>
        ''' A Nothing description omits the element entirely. An empty string still writes an empty
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property k83Descricao() As String
            Get
                ' When no k83Descricao element arrived this returns Nothing rather than an empty
                ' string, so callers comparing text must allow for both.
                Return Me.k83DescricaoField
            End Get
            Set(ByVal value As String)
                Me.k83DescricaoField = value
                Me.RaisePropertyChanged("k83Descricao")
            End Set
        End Property

        ''' <summary>
        ''' Form Unqualified writes k83EstarCad and its sibling elements without the tipoprocesso
        ''' namespace, even though the enclosing type is mapped to it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
        Public Property k83EstarCad() As SByte
            Get
                Return Me.k83EstarCadField
            End Get
            Set(ByVal value As SByte)
                Me.k83EstarCadField = value
                Me.RaisePropertyChanged("k83EstarCad")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83EstarCadSpecified() As Boolean
            Get
                Return Me.k83EstarCadFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83EstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83EstarCadSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Any Integer from -2147483648 to 2147483647 reads back intact; the Specified flag, not
        ''' the value, decides whether the element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
        Public Property k83HmsAtu() As Integer
            Get
                Return Me.k83HmsAtuField
            End Get
            Set(ByVal value As Integer)
                Me.k83HmsAtuField = value
                Me.RaisePropertyChanged("k83HmsAtu")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83HmsAtuSpecified() As Boolean
            Get
                Return Me.k83HmsAtuFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83HmsAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83HmsAtuSpecified")
            End Set
        End Property

        ''' <summary>
        ''' As with the other SByte members, 0 is both the default and a legal value, so
        ''' k83InativoSpecified is what separates them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
        Public Property k83Inativo() As SByte
            Get
                Return Me.k83InativoField
            End Get
            Set(ByVal value As SByte)
                Me.k83InativoField = value
                Me.RaisePropertyChanged("k83Inativo")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83InativoSpecified() As Boolean
            Get
                Return Me.k83InativoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83InativoFieldSpecified = value
                Me.RaisePropertyChanged("k83InativoSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)> _
        Public Property k83NaoEstarCad() As SByte
            Get
                Return Me.k83NaoEstarCadField
            End Get
            Set(ByVal value As SByte)
                Me.k83NaoEstarCadField = value
                Me.RaisePropertyChanged("k83NaoEstarCad")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83NaoEstarCadSpecified() As Boolean
            Get
                Return Me.k83NaoEstarCadFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83NaoEstarCadFieldSpecified = value
                Me.RaisePropertyChanged("k83NaoEstarCadSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)> _
        Public Property k83OrdConfNok() As Short
            Get
                Return Me.k83OrdConfNokField
            End Get
            Set(ByVal value As Short)
                Me.k83OrdConfNokField = value
                Me.RaisePropertyChanged("k83OrdConfNok")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83OrdConfNokSpecified() As Boolean
            Get
                Return Me.k83OrdConfNokFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83OrdConfNokFieldSpecified = value
                Me.RaisePropertyChanged("k83OrdConfNokSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)> _
        Public Property k83OrdSrvConc() As Short
            Get
                Return Me.k83OrdSrvConcField
            End Get
            Set(ByVal value As Short)
                Me.k83OrdSrvConcField = value
                Me.RaisePropertyChanged("k83OrdSrvConc")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83OrdSrvConcSpecified() As Boolean
            Get
                Return Me.k83OrdSrvConcFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83OrdSrvConcFieldSpecified = value
                Me.RaisePropertyChanged("k83OrdSrvConcSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Assigning this value leaves k83QtdItemSpecified untouched. The flag must be set
        ''' separately or the new quantity is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)> _
        Public Property k83QtdItem() As Short
            Get
                ' Returns the stored Short whether or not k83QtdItemSpecified is True; a caller
                ' that reads 0 should check the flag before treating it as a real quantity.
                Return Me.k83QtdItemField
            End Get
            Set(ByVal value As Short)
                Me.k83QtdItemField = value
                Me.RaisePropertyChanged("k83QtdItem")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83QtdItemSpecified() As Boolean
            Get
                Return Me.k83QtdItemFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting this True while k83QtdItem is still at its default writes an explicit
                ' k83QtdItem element containing 0.
                Me.k83QtdItemFieldSpecified = value
                Me.RaisePropertyChanged("k83QtdItemSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Kept apart from k83QtdItem, so changing one never changes the other. It has its own
        ''' Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)> _
        Public Property k83QtdItemFpt() As Short
            Get
                Return Me.k83QtdItemFptField
            End Get
            Set(ByVal value As Short)
                Me.k83QtdItemFptField = value
                Me.RaisePropertyChanged("k83QtdItemFpt")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83QtdItemFptSpecified() As Boolean
            Get
                Return Me.k83QtdItemFptFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83QtdItemFptFieldSpecified = value
                Me.RaisePropertyChanged("k83QtdItemFptSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Integer with its own Specified flag. A value of 0 with the flag False is omitted, not
        ''' sent as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)> _
        Public Property k83SamdAtu() As Integer
            Get
                Return Me.k83SamdAtuField
            End Get
            Set(ByVal value As Integer)
                Me.k83SamdAtuField = value
                Me.RaisePropertyChanged("k83SamdAtu")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83SamdAtuSpecified() As Boolean
            Get
                Return Me.k83SamdAtuFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83SamdAtuFieldSpecified = value
                Me.RaisePropertyChanged("k83SamdAtuSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 15 keeps k83SamdInativo directly after k83SamdAtu in the element sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)> _
        Public Property k83SamdInativo() As Integer
            Get
                Return Me.k83SamdInativoField
            End Get
            Set(ByVal value As Integer)
                Me.k83SamdInativoField = value
                Me.RaisePropertyChanged("k83SamdInativo")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83SamdInativoSpecified() As Boolean
            Get
                Return Me.k83SamdInativoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83SamdInativoFieldSpecified = value
                Me.RaisePropertyChanged("k83SamdInativoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The SByte members from k83SemDebIpva to k83SubTipoProa each need their own flag set;
        ''' setting k83SemDebIpvaSpecified does not set any of the others.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)> _
        Public Property k83SemDebIpva() As SByte
            Get
                Return Me.k83SemDebIpvaField
            End Get
            Set(ByVal value As SByte)
                Me.k83SemDebIpvaField = value
                Me.RaisePropertyChanged("k83SemDebIpva")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83SemDebIpvaSpecified() As Boolean
            Get
                Return Me.k83SemDebIpvaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83SemDebIpvaFieldSpecified = value
                Me.RaisePropertyChanged("k83SemDebIpvaSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)> _
        Public Property k83SemDebSeg() As SByte
            Get
                Return Me.k83SemDebSegField
            End Get
            Set(ByVal value As SByte)
                Me.k83SemDebSegField = value
                Me.RaisePropertyChanged("k83SemDebSeg")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83SemDebSegSpecified() As Boolean
            Get
                Return Me.k83SemDebSegFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83SemDebSegFieldSpecified = value
                Me.RaisePropertyChanged("k83SemDebSegSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)> _
        Public Property k83SemMultas() As SByte
            Get
                Return Me.k83SemMultasField
            End Get
            Set(ByVal value As SByte)
                Me.k83SemMultasField = value
                Me.RaisePropertyChanged("k83SemMultas")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83SemMultasSpecified() As Boolean
            Get
                Return Me.k83SemMultasFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83SemMultasFieldSpecified = value
                Me.RaisePropertyChanged("k83SemMultasSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)> _
        Public Property k83SubTipoProa() As SByte
            Get
                Return Me.k83SubTipoProaField
            End Get
            Set(ByVal value As SByte)
                Me.k83SubTipoProaField = value
                Me.RaisePropertyChanged("k83SubTipoProa")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83SubTipoProaSpecified() As Boolean
            Get
                Return Me.k83SubTipoProaFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83SubTipoProaFieldSpecified = value
                Me.RaisePropertyChanged("k83SubTipoProaSpecified")
            End Set
        End Property

        ''' <summary>
        ''' This value travels only while k83TipoProcessoSpecified is True. Otherwise the service
        ''' receives no k83TipoProcesso element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)> _
        Public Property k83TipoProcesso() As Integer
            Get
                ' Returns the stored number even when the flag is False; after reading XML that
                ' had no k83TipoProcesso element this number is 0.
                Return Me.k83TipoProcessoField
            End Get
            Set(ByVal value As Integer)
                Me.k83TipoProcessoField = value
                Me.RaisePropertyChanged("k83TipoProcesso")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83TipoProcessoSpecified() As Boolean
            Get
                Return Me.k83TipoProcessoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' Setting this True while k83TipoProcesso still holds 0 writes a k83TipoProcesso
                ' element containing 0 instead of omitting it.
                Me.k83TipoProcessoFieldSpecified = value
                Me.RaisePropertyChanged("k83TipoProcessoSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)> _
        Public Property k83UsoCalmetec() As SByte
            Get
                Return Me.k83UsoCalmetecField
            End Get
            Set(ByVal value As SByte)
                Me.k83UsoCalmetecField = value
                Me.RaisePropertyChanged("k83UsoCalmetec")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83UsoCalmetecSpecified() As Boolean
            Get
                Return Me.k83UsoCalmetecFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83UsoCalmetecFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoCalmetecSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 22 is the last scalar member; the three arrays follow at 23 to 25.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)> _
        Public Property k83UsoTpCreden() As Short
            Get
                Return Me.k83UsoTpCredenField
            End Get
            Set(ByVal value As Short)
                Me.k83UsoTpCredenField = value
                Me.RaisePropertyChanged("k83UsoTpCreden")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property k83UsoTpCredenSpecified() As Boolean
            Get
                Return Me.k83UsoTpCredenFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.k83UsoTpCredenFieldSpecified = value
                Me.RaisePropertyChanged("k83UsoTpCredenSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Related records follow the same nullable-array rule as autorizacoes. Nothing sends no
        ''' processos element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("processos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, _
            IsNullable:=True, Order:=23)> _
        Public Property processos() As processoED()
            Get
                ' Returns the same array reference; arrays are reference types, so no copy is
                ' made.
                Return Me.processosField
            End Get
            Set(ByVal value As processoED())
                ' An empty array and Nothing both write no processos elements, but the getter
                ' afterwards returns the empty array or Nothing respectively.
                Me.processosField = value
                Me.RaisePropertyChanged("processos")
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on an array writes each entry as its own tipoProcessoCriterios element
        ''' directly inside the parent, with no wrapping list element; two entries give two sibling
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, _
            IsNullable:=True, Order:=24)> _
        Public Property tipoProcessoCriterios() As tipoProcessoCriterioED()
            Get
                Return Me.tipoProcessoCriteriosField
            End Get
            Set(ByVal value As tipoProcessoCriterioED())
                Me.tipoProcessoCriteriosField = value
                Me.RaisePropertyChanged("tipoProcessoCriterios")
            End Set
        End Property

        ''' <summary>
        ''' Separate from tipoProcessoCriterios and typed with the Fpt criterion class, so the two
        ''' lists never share entries.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("tipoProcessoCriteriosFpt", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, _
            IsNullable:=True, Order:=25)> _
        Public Property tipoProcessoCriteriosFpt() As tipoProcessoCriterioFptED()
            Get
                Return Me.tipoProcessoCriteriosFptField
            End Get
            Set(ByVal value As tipoProcessoCriterioFptED())
                ' Entries here use the element name tipoProcessoCriteriosFpt, so on reading each
                ' such element lands in this array and never in tipoProcessoCriterios.
                Me.tipoProcessoCriteriosFptField = value
                Me.RaisePropertyChanged("tipoProcessoCriteriosFpt")
            End Set
        End Property

        ''' <summary>
        ''' Handlers attached here are not serialized; XmlSerializer writes only the public
        ''' properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. The name passed in must match the
        ''' property name exactly, or bindings listening for it never update.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Builds a new PropertyChangedEventArgs on each call and runs every attached handler
            ' before the setter returns. When XmlSerializer fills a new instance it goes through
            ' these setters too, but no handler is attached yet, so those events go unobserved.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
