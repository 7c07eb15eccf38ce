' Defines XmlSerializer message types for municipioED, regionalED and municipioRegionalEquipeED
' records, plus an inclui request wrapper and an empty excluiListaResponse. Each class maps its
' properties to unqualified child elements, written in the sequence set by their Order values. The
' classes nest by reference: inclui wraps an equipeED, municipioRegionalEquipeED holds a
' municipioED, and three classes carry a sessionED. Each value-type property has an XmlIgnore'd
' Specified flag that decides whether its element is written and records whether it was read.
' Every setter stores the value and then raises PropertyChanged with the property's name.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EquipeWS
    
    ''' <summary>
    ''' Request body holding a single equipeED in arg0. Because arg0 is a reference type it has no
    ''' Specified companion. XmlSerializer omits the arg0 element when the property is Nothing, and
    ''' otherwise writes the nested equipeED with that type's own rules. DebuggerStepThrough makes
    ''' step-into pass over these accessors, and DesignerCategory("code") keeps the designer from
    ''' opening the class as a component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class inclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing until assigned by the caller or filled in by deserialization of an
        ''' incoming arg0 element.
        ''' </summary>
        Private arg0Field As equipeED
        
        ''' <summary>
        ''' Once any member of a class carries an Order value, XmlSerializer requires every
        ''' serialized member to carry one. A property added here must therefore get its own Order,
        ''' or building the serializer fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As equipeED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The field is assigned before the event is raised, so handlers that read arg0 see
                ' the new reference. There is no equality check, so assigning the same object
                ' again still raises the event.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached here are notified by every property setter in the class, one event
        ''' per assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' A VB RaiseEvent with no attached handler does nothing, so setters work the same with or
        ''' without listeners. The name passed in must match the property name exactly, or a binding
        ''' listening for that property will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no serialized members, so it writes an empty element. When a received response element
    ''' has children, nothing here maps them; XmlSerializer treats them as unknown elements and
    ''' skips them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class excluiListaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No member of this class raises the event; only RaisePropertyChanged can, and nothing in
        ''' the class calls it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so it is reachable only from this class or a derived one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries 21 serialized elements numbered Order 0 through 20: ten Integer, two Short, one
    ''' SByte, seven String and one sessionED. Each of the 13 value-type properties has a Specified
    ''' flag. Strings and dadosSessao have none and are simply left out of the XML while Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class municipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for codMunSedeRegiao. It defaults to 0, which is indistinguishable from a
        ''' real zero without the matching Specified flag below.
        ''' </summary>
        Private codMunSedeRegiaoField As Integer
        
        ''' <summary>
        ''' False by default, so codMunSedeRegiao is not written until a caller sets this flag to
        ''' True. Deserialization sets it to True when the element is present.
        ''' </summary>
        Private codMunSedeRegiaoFieldSpecified As Boolean
        
        Private codigoRegiaoField As Integer
        
        Private codigoRegiaoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private descricaoRegiaoField As String
        
        Private descricaoRegionalField As String
        
        Private k32CepField As Integer
        
        Private k32CepFieldSpecified As Boolean
        
        Private k32CepFinalField As Integer
        
        Private k32CepFinalFieldSpecified As Boolean
        
        Private k32CepInicialField As Integer
        
        Private k32CepInicialFieldSpecified As Boolean
        
        Private k32CodClienteField As String
        
        Private k32CodMunSedeField As Integer
        
        Private k32CodMunSedeFieldSpecified As Boolean
        
        Private k32CodMunicField As Integer
        
        Private k32CodMunicFieldSpecified As Boolean
        
        Private k32CodProxLogrField As Integer
        
        Private k32CodProxLogrFieldSpecified As Boolean
        
        Private k32CodRenavamField As Integer
        
        Private k32CodRenavamFieldSpecified As Boolean
        
        Private k32InativoField As SByte
        
        Private k32InativoFieldSpecified As Boolean
        
        Private k32MunicAfeField As Short
        
        Private k32MunicAfeFieldSpecified As Boolean
        
        Private k32NomeMunicField As String
        
        Private k32RegionalAdmField As Short
        
        Private k32RegionalAdmFieldSpecified As Boolean
        
        Private k32UfField As String
        
        Private nomeMunicSedeECodRegiaoField As String
        
        Private nomeMunicipioSedeField As String
        
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes this the first child element written. Renumbering Order values changes the
        ''' element sequence on the wire, which the other side's schema may reject.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunSedeRegiao() As Integer
            Get
                Return Me.codMunSedeRegiaoField
            End Get
            Set
                Me.codMunSedeRegiaoField = value
                Me.RaisePropertyChanged("codMunSedeRegiao")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: setting codMunSedeRegiao to 0 and this flag to True writes the element with
        ''' value 0. Leaving the flag False writes no element at all. On read, a message without the
        ''' element leaves the value at 0 and the flag False, which is how absence is told apart
        ''' from zero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunSedeRegiaoSpecified() As Boolean
            Get
                Return Me.codMunSedeRegiaoFieldSpecified
            End Get
            Set
                Me.codMunSedeRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("codMunSedeRegiaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codigoRegiao() As Integer
            Get
                Return Me.codigoRegiaoField
            End Get
            Set
                Me.codigoRegiaoField = value
                Me.RaisePropertyChanged("codigoRegiao")
            End Set
        End Property
        
        ''' <summary>
        ''' Set independently of codMunSedeRegiaoSpecified. Each flag governs only its own element,
        ''' so a message may carry codigoRegiao without codMunSedeRegiao or the reverse.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codigoRegiaoSpecified() As Boolean
            Get
                Return Me.codigoRegiaoFieldSpecified
            End Get
            Set
                Me.codigoRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("codigoRegiaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Holds a reference, not a copy. Assigning one sessionED object to several messages makes
        ''' them all serialize the same instance, so a change made through one is seen by every
        ''' message that shares it.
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
        ''' String elements have no Specified flag. A Nothing value is omitted on write, and an
        ''' absent element leaves the property Nothing after a read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property descricaoRegiao() As String
            Get
                Return Me.descricaoRegiaoField
            End Get
            Set
                Me.descricaoRegiaoField = value
                Me.RaisePropertyChanged("descricaoRegiao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricaoRegional() As String
            Get
                Return Me.descricaoRegionalField
            End Get
            Set
                Me.descricaoRegionalField = value
                Me.RaisePropertyChanged("descricaoRegional")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer maps to xs:int. An incoming value outside the 32-bit signed range makes
        ''' deserialization of the whole message fail rather than truncate.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k32Cep() As Integer
            Get
                Return Me.k32CepField
            End Get
            Set
                Me.k32CepField = value
                Me.RaisePropertyChanged("k32Cep")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CepSpecified() As Boolean
            Get
                Return Me.k32CepFieldSpecified
            End Get
            Set
                Me.k32CepFieldSpecified = value
                Me.RaisePropertyChanged("k32CepSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing ties k32CepFinal to k32CepInicial. Setting one neither sets nor checks the
        ''' other, and each has its own Specified flag. Because Final is Order 6 and Inicial is
        ''' Order 7, Final is written first whenever both are present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k32CepFinal() As Integer
            Get
                Return Me.k32CepFinalField
            End Get
            Set
                Me.k32CepFinalField = value
                Me.RaisePropertyChanged("k32CepFinal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CepFinalSpecified() As Boolean
            Get
                Return Me.k32CepFinalFieldSpecified
            End Get
            Set
                Me.k32CepFinalFieldSpecified = value
                Me.RaisePropertyChanged("k32CepFinalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: k32CepInicial = 100 with k32CepInicialSpecified = True, and k32CepFinal left
        ''' with its flag False, produces only the k32CepInicial element, placed after k32Cep if
        ''' that is also specified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k32CepInicial() As Integer
            Get
                Return Me.k32CepInicialField
            End Get
            Set
                Me.k32CepInicialField = value
                Me.RaisePropertyChanged("k32CepInicial")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CepInicialSpecified() As Boolean
            Get
                Return Me.k32CepInicialFieldSpecified
            End Get
            Set
                Me.k32CepInicialFieldSpecified = value
                Me.RaisePropertyChanged("k32CepInicialSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A String that sits between Integer members in the sequence. Unlike its neighbours it has
        ''' no Specified flag, so its presence depends only on whether it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k32CodCliente() As String
            Get
                Return Me.k32CodClienteField
            End Get
            Set
                Me.k32CodClienteField = value
                Me.RaisePropertyChanged("k32CodCliente")
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of codMunSedeRegiao; nothing here copies or compares one to the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k32CodMunSede() As Integer
            Get
                Return Me.k32CodMunSedeField
            End Get
            Set
                Me.k32CodMunSedeField = value
                Me.RaisePropertyChanged("k32CodMunSede")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodMunSedeSpecified() As Boolean
            Get
                Return Me.k32CodMunSedeFieldSpecified
            End Get
            Set
                Me.k32CodMunSedeFieldSpecified = value
                Me.RaisePropertyChanged("k32CodMunSedeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Like every Integer here, it is written only when k32CodMunicSpecified is True. Setting
        ''' the value alone is not enough to send it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k32CodMunic() As Integer
            Get
                Return Me.k32CodMunicField
            End Get
            Set
                Me.k32CodMunicField = value
                Me.RaisePropertyChanged("k32CodMunic")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodMunicSpecified() As Boolean
            Get
                Return Me.k32CodMunicFieldSpecified
            End Get
            Set
                Me.k32CodMunicFieldSpecified = value
                Me.RaisePropertyChanged("k32CodMunicSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-plus-flag pattern as k32CodMunic, at Order 11.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k32CodProxLogr() As Integer
            Get
                Return Me.k32CodProxLogrField
            End Get
            Set
                Me.k32CodProxLogrField = value
                Me.RaisePropertyChanged("k32CodProxLogr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodProxLogrSpecified() As Boolean
            Get
                Return Me.k32CodProxLogrFieldSpecified
            End Get
            Set
                Me.k32CodProxLogrFieldSpecified = value
                Me.RaisePropertyChanged("k32CodProxLogrSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-plus-flag pattern as k32CodMunic, at Order 12.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k32CodRenavam() As Integer
            Get
                Return Me.k32CodRenavamField
            End Get
            Set
                Me.k32CodRenavamField = value
                Me.RaisePropertyChanged("k32CodRenavam")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodRenavamSpecified() As Boolean
            Get
                Return Me.k32CodRenavamFieldSpecified
            End Get
            Set
                Me.k32CodRenavamFieldSpecified = value
                Me.RaisePropertyChanged("k32CodRenavamSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte maps to xs:byte, range -128 to 127. An incoming value such as 200 cannot be read
        ''' and fails deserialization of the message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k32Inativo() As SByte
            Get
                Return Me.k32InativoField
            End Get
            Set
                Me.k32InativoField = value
                Me.RaisePropertyChanged("k32Inativo")
            End Set
        End Property
        
        ''' <summary>
        ''' Needed because SByte defaults to 0. Without the flag, an unset k32Inativo could not be
        ''' told apart from one set to 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32InativoSpecified() As Boolean
            Get
                Return Me.k32InativoFieldSpecified
            End Get
            Set
                Me.k32InativoFieldSpecified = value
                Me.RaisePropertyChanged("k32InativoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Short maps to xs:short, range -32768 to 32767. An incoming value outside that range
        ''' fails deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k32MunicAfe() As Short
            Get
                Return Me.k32MunicAfeField
            End Get
            Set
                Me.k32MunicAfeField = value
                Me.RaisePropertyChanged("k32MunicAfe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32MunicAfeSpecified() As Boolean
            Get
                Return Me.k32MunicAfeFieldSpecified
            End Get
            Set
                Me.k32MunicAfeFieldSpecified = value
                Me.RaisePropertyChanged("k32MunicAfeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored exactly as assigned; no trimming or case change happens in the setter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k32NomeMunic() As String
            Get
                Return Me.k32NomeMunicField
            End Get
            Set
                Me.k32NomeMunicField = value
                Me.RaisePropertyChanged("k32NomeMunic")
            End Set
        End Property
        
        ''' <summary>
        ''' A Short, as is regionalAdmKgid32 on regionalED. Nothing in either class links the two
        ''' values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property k32RegionalAdm() As Short
            Get
                Return Me.k32RegionalAdmField
            End Get
            Set
                Me.k32RegionalAdmField = value
                Me.RaisePropertyChanged("k32RegionalAdm")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32RegionalAdmSpecified() As Boolean
            Get
                Return Me.k32RegionalAdmFieldSpecified
            End Get
            Set
                Me.k32RegionalAdmFieldSpecified = value
                Me.RaisePropertyChanged("k32RegionalAdmSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as assigned; the setter checks neither its length nor its content.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property k32Uf() As String
            Get
                Return Me.k32UfField
            End Get
            Set
                Me.k32UfField = value
                Me.RaisePropertyChanged("k32Uf")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain stored string. Changing nomeMunicipioSede or codigoRegiao does not rebuild it,
        ''' so callers must set it themselves to keep the values consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property nomeMunicSedeECodRegiao() As String
            Get
                Return Me.nomeMunicSedeECodRegiaoField
            End Get
            Set
                Me.nomeMunicSedeECodRegiaoField = value
                Me.RaisePropertyChanged("nomeMunicSedeECodRegiao")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from nomeMunicSedeECodRegiao; each is set and serialized on its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property nomeMunicipioSede() As String
            Get
                Return Me.nomeMunicipioSedeField
            End Get
            Set
                Me.nomeMunicipioSedeField = value
                Me.RaisePropertyChanged("nomeMunicipioSede")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element in the sequence (Order 20), written only when nroIntRegiaoSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property nroIntRegiao() As Integer
            Get
                Return Me.nroIntRegiaoField
            End Get
            Set
                Me.nroIntRegiaoField = value
                Me.RaisePropertyChanged("nroIntRegiao")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other Specified flags, it raises its own PropertyChanged, so listeners are told
        ''' of flag changes separately from value changes.
        ''' </summary>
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
        
        ''' <summary>
        ''' Handlers receive the property name string, including names ending in Specified, so they
        ''' should expect both kinds.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each call allocates a new PropertyChangedEventArgs, one per setter call.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links a municipioED to a regional team entry, with six serialized elements at Order 0
    ''' through 5. Serializing it writes the nested municipioED inside the Order 2 element, and the
    ''' nested object's own Specified flags decide which of its inner elements appear.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class municipioRegionalEquipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to 0; it is sent only when codMunicKgid32FieldSpecified is True.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        Private codMunicKgid32FieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' The setter replaces the reference; it does not merge values into an existing
        ''' municipioED.
        ''' </summary>
        Private municipioEDField As municipioED
        
        Private nroIntMunRegEquField As Integer
        
        Private nroIntMunRegEquFieldSpecified As Boolean
        
        Private nroIntRegionalEquipeField As Integer
        
        Private nroIntRegionalEquipeFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' First element in this type's sequence. It is independent of municipioED.k32CodMunic,
        ''' which nothing here compares against.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                Me.codMunicKgid32Field = value
                Me.RaisePropertyChanged("codMunicKgid32")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Same sessionED reference semantics as in municipioED: assignment shares the instance
        ''' rather than copying it.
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
        ''' Changes made inside the nested municipioED raise PropertyChanged only on that inner
        ''' object. This class raises "municipioED" only when the whole reference is replaced, so
        ''' listeners on this class do not see inner edits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property municipioED() As municipioED
            Get
                Return Me.municipioEDField
            End Get
            Set
                Me.municipioEDField = value
                Me.RaisePropertyChanged("municipioED")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only when nroIntMunRegEquSpecified is True. On read, a missing element leaves 0
        ''' with the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntMunRegEqu() As Integer
            Get
                Return Me.nroIntMunRegEquField
            End Get
            Set
                Me.nroIntMunRegEquField = value
                Me.RaisePropertyChanged("nroIntMunRegEqu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMunRegEquSpecified() As Boolean
            Get
                Return Me.nroIntMunRegEquFieldSpecified
            End Get
            Set
                Me.nroIntMunRegEquFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMunRegEquSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-plus-flag pattern at Order 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntRegionalEquipe() As Integer
            Get
                Return Me.nroIntRegionalEquipeField
            End Get
            Set
                Me.nroIntRegionalEquipeField = value
                Me.RaisePropertyChanged("nroIntRegionalEquipe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntRegionalEquipeSpecified() As Boolean
            Get
                Return Me.nroIntRegionalEquipeFieldSpecified
            End Get
            Set
                Me.nroIntRegionalEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegionalEquipeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The last serialized element of this type, at Order 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: a caller that sets seqAtu to 3 but leaves this flag False sends a message with
        ''' no seqAtu element.
        ''' </summary>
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
        
        ''' <summary>
        ''' Notified by every setter in the class, including the Specified flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners tied to a property name depend on this literal matching; renaming a property
        ''' means updating its string too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Nine serialized elements at Order 0 through 8. Four String values and dadosSessao have no
    ''' Specified flag, and the four numeric values each have one. Like the other types, it has no
    ''' validation or derived values; everything is stored exactly as assigned or read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://equipe.caf.teltalix.com/")>  _
    Public Class regionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A stored string, not built from descRegional or any other field.
        ''' </summary>
        Private codEDescField As String
        
        Private dadosSessaoField As sessionED
        
        Private descRegionalField As String
        
        Private nomeMunicSedeECodRegionalField As String
        
        Private nomeMunicipioSedeField As String
        
        ''' <summary>
        ''' Defaults to 0 and is sent only when nroDistanciaKmDePoaFieldSpecified is True.
        ''' </summary>
        Private nroDistanciaKmDePoaField As Integer
        
        Private nroDistanciaKmDePoaFieldSpecified As Boolean
        
        Private nroIntRegionalField As Integer
        
        Private nroIntRegionalFieldSpecified As Boolean
        
        Private regionalAdmKgid32Field As Short
        
        Private regionalAdmKgid32FieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' First element written for this type. Being a String, it is omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codEDesc() As String
            Get
                Return Me.codEDescField
            End Get
            Set
                Me.codEDescField = value
                Me.RaisePropertyChanged("codEDesc")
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property descRegional() As String
            Get
                Return Me.descRegionalField
            End Get
            Set
                Me.descRegionalField = value
                Me.RaisePropertyChanged("descRegional")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given. Changing nomeMunicipioSede or nroIntRegional does not refresh it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nomeMunicSedeECodRegional() As String
            Get
                Return Me.nomeMunicSedeECodRegionalField
            End Get
            Set
                Me.nomeMunicSedeECodRegionalField = value
                Me.RaisePropertyChanged("nomeMunicSedeECodRegional")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nomeMunicipioSede() As String
            Get
                Return Me.nomeMunicipioSedeField
            End Get
            Set
                Me.nomeMunicipioSedeField = value
                Me.RaisePropertyChanged("nomeMunicipioSede")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer maps to xs:int. As with the other value properties, a 0 here is sent only when
        ''' the Specified flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroDistanciaKmDePoa() As Integer
            Get
                Return Me.nroDistanciaKmDePoaField
            End Get
            Set
                Me.nroDistanciaKmDePoaField = value
                Me.RaisePropertyChanged("nroDistanciaKmDePoa")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroDistanciaKmDePoaSpecified() As Boolean
            Get
                Return Me.nroDistanciaKmDePoaFieldSpecified
            End Get
            Set
                Me.nroDistanciaKmDePoaFieldSpecified = value
                Me.RaisePropertyChanged("nroDistanciaKmDePoaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of nroIntRegionalEquipe on municipioRegionalEquipeED; no code here matches
        ''' or synchronizes the two.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntRegional() As Integer
            Get
                Return Me.nroIntRegionalField
            End Get
            Set
                Me.nroIntRegionalField = value
                Me.RaisePropertyChanged("nroIntRegional")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntRegionalSpecified() As Boolean
            Get
                Return Me.nroIntRegionalFieldSpecified
            End Get
            Set
                Me.nroIntRegionalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegionalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Short maps to xs:short. An incoming value above 32767 fails deserialization of the
        ''' message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property regionalAdmKgid32() As Short
            Get
                Return Me.regionalAdmKgid32Field
            End Get
            Set
                Me.regionalAdmKgid32Field = value
                Me.RaisePropertyChanged("regionalAdmKgid32")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property regionalAdmKgid32Specified() As Boolean
            Get
                Return Me.regionalAdmKgid32FieldSpecified
            End Get
            Set
                Me.regionalAdmKgid32FieldSpecified = value
                Me.RaisePropertyChanged("regionalAdmKgid32Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of the sequence (Order 8), governed by seqAtuSpecified like the other
        ''' numeric members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Raised once per setter call, whether or not the value actually changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' With no handler attached, RaiseEvent returns without doing anything, so setters remain
        ''' usable outside any binding context.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
