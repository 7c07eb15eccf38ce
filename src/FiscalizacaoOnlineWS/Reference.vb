' Defines four data classes that the XmlSerializer turns into, and reads back from, the child
' elements of SOAP web service messages. Each class is bound to one XML type namespace. Every
' public property reads and writes a private backing field and, on set, calls the class's
' RaisePropertyChanged so that listeners hear of the change. Each value-type element is paired
' with a Boolean ...Specified property, which the serializer uses to decide whether the element is
' written and to report whether it was read; strings and object references have no such flag and
' are left out when Nothing. tipoProfissionalED nests an atividadeProfissionalED, and all four
' classes carry a sessionED in dadosSessao, so one object graph is serialized in a single pass.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' Holds one record made of a session reference, two strings and three numeric elements.
    ''' XmlType places the type in the service namespace, so the schema type matches what the
    ''' service side expects. Serializable also permits runtime serialization besides XML.
    ''' DebuggerStepThrough makes the debugger step over these one-line accessors, and
    ''' DesignerCategory "code" keeps the IDE from opening the class in a visual designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class individuoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This reference field has no Specified partner. When it is Nothing the serializer leaves
        ''' the dadosSessao element out entirely, and when the element is absent on reading the
        ''' field stays Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' A String needs no Specified flag because Nothing already marks absence: a Nothing value
        ''' writes no element, while an empty string writes an empty element.
        ''' </summary>
        Private k251CategAtualField As String
        
        Private k251CodIndivField As Integer
        
        ''' <summary>
        ''' This flag starts False, so a new object writes no k251CodIndiv element until a caller
        ''' sets the flag, whatever number the Integer field holds.
        ''' </summary>
        Private k251CodIndivFieldSpecified As Boolean
        
        Private k251NomeField As String
        
        ''' <summary>
        ''' The field is a Long, so values above Integer's 2,147,483,647 fit here. For example,
        ''' 3000000000 round-trips through this element but would overflow the Integer fields.
        ''' </summary>
        Private k251RegistroField As Long
        
        Private k251RegistroFieldSpecified As Boolean
        
        Private k251SamdValidField As Integer
        
        Private k251SamdValidFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values 0 through 5 fix the sequence in which this class's elements are written.
        ''' Once any serialized property carries Order, all of them must, so a new element needs the
        ''' next number (6), not a blank. Unqualified writes the child elements without a namespace
        ''' prefix, while the type itself stays in the XmlType namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' The event is raised after the field is stored, so a handler that reads
                ' dadosSessao sees the new value. There is no equality check, so assigning the
                ' same object again still raises the event.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k251CategAtual() As String
            Get
                Return Me.k251CategAtualField
            End Get
            Set
                Me.k251CategAtualField = value
                Me.RaisePropertyChanged("k251CategAtual")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name comes from the property name, so renaming k251CodIndiv changes the XML
        ''' element name and breaks its pairing with k251CodIndivSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property k251CodIndiv() As Integer
            Get
                Return Me.k251CodIndivField
            End Get
            Set
                ' Setting the number leaves k251CodIndivSpecified untouched. Writing k251CodIndiv
                ' = 42 alone still serializes no element because the flag stays False, so callers
                ' must set both.
                Me.k251CodIndivField = value
                Me.RaisePropertyChanged("k251CodIndiv")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; its name, the element property's name
        ''' plus Specified, is what the serializer matches on. On writing, False suppresses
        ''' k251CodIndiv. On reading, a present element sets the flag True, so a decoded 0 with the
        ''' flag False means the element was absent, not that it held zero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k251CodIndivSpecified() As Boolean
            Get
                Return Me.k251CodIndivFieldSpecified
            End Get
            Set
                Me.k251CodIndivFieldSpecified = value
                ' The flag raises its own notification under its own name. Setting the value and
                ' then the flag gives listeners two separate events, in that order.
                Me.RaisePropertyChanged("k251CodIndivSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k251Nome() As String
            Get
                Return Me.k251NomeField
            End Get
            Set
                Me.k251NomeField = value
                Me.RaisePropertyChanged("k251Nome")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k251Registro() As Long
            Get
                ' The getter returns 0 both for an element that held zero and for one that never
                ' arrived, so readers should check k251RegistroSpecified first.
                Return Me.k251RegistroField
            End Get
            Set
                Me.k251RegistroField = value
                Me.RaisePropertyChanged("k251Registro")
            End Set
        End Property
        
        ''' <summary>
        ''' This uses the same pairing as k251CodIndivSpecified, here for k251Registro. If either
        ''' name changes so they no longer match, the serializer treats the Long as always present
        ''' and always writes it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k251RegistroSpecified() As Boolean
            Get
                Return Me.k251RegistroFieldSpecified
            End Get
            Set
                Me.k251RegistroFieldSpecified = value
                Me.RaisePropertyChanged("k251RegistroSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' k251SamdValid is the last ordered element (5). Its Integer value, like the others, is
        ''' written only when k251SamdValidSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k251SamdValid() As Integer
            Get
                Return Me.k251SamdValidField
            End Get
            Set
                Me.k251SamdValidField = value
                Me.RaisePropertyChanged("k251SamdValid")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k251SamdValidSpecified() As Boolean
            Get
                Return Me.k251SamdValidFieldSpecified
            End Get
            Set
                Me.k251SamdValidFieldSpecified = value
                Me.RaisePropertyChanged("k251SamdValidSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The event backs INotifyPropertyChanged, and every setter in this class raises it through
        ''' RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This method is Protected, so derived classes can raise the event too. The serializer
        ''' fills a new object through these same setters, so the event also fires while reading,
        ''' before any handler could have been attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The property name is passed as a literal string. Renaming a property without
            ' updating the literal leaves listeners watching the old name, with no compile error.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a larger record of twenty-one serialized elements, ordered 0 to 20. They mix
    ''' strings, a sessionED reference and Integer, Short and SByte values, and each value-type
    ''' element is paired with a Specified flag. The attributes and the notification mechanism match
    ''' those of individuoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class municipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Like every value-type field in this class, this Integer has a Boolean partner field
        ''' right after it. The two are stored independently, and neither setter updates the other.
        ''' </summary>
        Private codMunSedeRegiaoField As Integer
        
        Private codMunSedeRegiaoFieldSpecified As Boolean
        
        Private codigoRegiaoField As Integer
        
        Private codigoRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' The session reference here sits at Order 2, not at 0 as in the other classes, because
        ''' each class numbers its own elements independently.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoRegiaoField As String
        
        Private descricaoRegionalField As String
        
        ''' <summary>
        ''' k32Cep, k32CepFinal and k32CepInicial are three separate Integers with separate flags.
        ''' Nothing in this class ties their values together or checks one against another.
        ''' </summary>
        Private k32CepField As Integer
        
        Private k32CepFieldSpecified As Boolean
        
        Private k32CepFinalField As Integer
        
        Private k32CepFinalFieldSpecified As Boolean
        
        Private k32CepInicialField As Integer
        
        Private k32CepInicialFieldSpecified As Boolean
        
        ''' <summary>
        ''' k32CodCliente is a String, unlike the numeric codes around it, so it has no Specified
        ''' flag and is left out when Nothing.
        ''' </summary>
        Private k32CodClienteField As String
        
        Private k32CodMunSedeField As Integer
        
        Private k32CodMunSedeFieldSpecified As Boolean
        
        Private k32CodMunicField As Integer
        
        Private k32CodMunicFieldSpecified As Boolean
        
        Private k32CodProxLogrField As Integer
        
        Private k32CodProxLogrFieldSpecified As Boolean
        
        ''' <summary>
        ''' This is an Integer with the usual range of -2,147,483,648 to 2,147,483,647. A larger
        ''' incoming value fails to deserialize rather than being truncated.
        ''' </summary>
        Private k32CodRenavamField As Integer
        
        Private k32CodRenavamFieldSpecified As Boolean
        
        ''' <summary>
        ''' This SByte field holds -128 to 127. Under Option Strict Off, assigning an Integer such
        ''' as 200 to k32Inativo compiles but throws OverflowException at run time; assigning 1
        ''' works.
        ''' </summary>
        Private k32InativoField As SByte
        
        Private k32InativoFieldSpecified As Boolean
        
        ''' <summary>
        ''' This Short field holds -32768 to 32767. For example, 40000 assigned from an Integer
        ''' compiles under Option Strict Off and then overflows when the line runs.
        ''' </summary>
        Private k32MunicAfeField As Short
        
        Private k32MunicAfeFieldSpecified As Boolean
        
        Private k32NomeMunicField As String
        
        Private k32RegionalAdmField As Short
        
        Private k32RegionalAdmFieldSpecified As Boolean
        
        ''' <summary>
        ''' k32Uf and the name fields that follow are Strings, so their presence in the XML depends
        ''' only on whether they are Nothing.
        ''' </summary>
        Private k32UfField As String
        
        Private nomeMunicSedeECodRegiaoField As String
        
        Private nomeMunicipioSedeField As String
        
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Element 0 in this class. Although the value is an Integer, codMunSedeRegiaoSpecified
        ''' still decides whether it appears.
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
        ''' dadosSessao is written between descricao elements and codigoRegiao because of its Order
        ''' of 2. Moving it requires renumbering every later element.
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
        ''' Order 5 places k32Cep right after the two descricao strings. Its flag is
        ''' k32CepSpecified, declared just below.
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
        ''' k32CepFinal has Order 6 and k32CepInicial has Order 7, so the final value is written
        ''' before the initial one. Swapping them would change the element sequence the receiving
        ''' side sees.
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
        ''' An empty string and Nothing produce different XML here: "" writes an empty k32CodCliente
        ''' element, while Nothing writes none.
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
        ''' A received value outside -128 to 127 cannot be stored in this SByte property, so
        ''' deserializing such a document throws instead of clamping.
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
        ''' A caller that sets k32Inativo to 0 to mark a state must also set this flag True, or the
        ''' 0 is never sent.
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
        ''' This Short is serialized as a plain number within -32768 to 32767 when
        ''' k32MunicAfeSpecified is True.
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
        ''' Order 16 comes after the String k32NomeMunic at 15, so the Short and String elements
        ''' interleave by Order rather than by type.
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
        ''' These two strings at Orders 18 and 19 are stored as given. Nothing here builds them from
        ''' the numeric region fields or keeps them consistent with those fields.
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
        ''' nroIntRegiao is the final ordered element (20), so a new element in this class would
        ''' take Order 21.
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
        ''' This is the last flag in the class. As with all the others, a fresh object has it False,
        ''' so an object built in code and serialized without setting flags writes only its
        ''' non-Nothing strings and references.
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
        ''' The event backs INotifyPropertyChanged with the same contract as in individuoED: one
        ''' notification per setter call, carrying that property's name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event is raised synchronously on the caller's thread, so a slow handler slows every
        ''' property assignment, including the ones made while deserializing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a record that nests an atividadeProfissionalED plus its own session, strings and
    ''' numeric elements. The attributes are listed in a different order from the earlier classes,
    ''' which does not affect their meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class tipoProfissionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The field's type and the property below share the name atividadeProfissionalED, which VB
        ''' allows because the property is a member name and the type is a type name.
        ''' </summary>
        Private atividadeProfissionalEDField As atividadeProfissionalED
        
        Private dadosSessaoField As sessionED
        
        Private k206CodClienteField As String
        
        Private k206DocIdentField As String
        
        Private k206NomeField As String
        
        Private k206SamdHomolField As Integer
        
        Private k206SamdHomolFieldSpecified As Boolean
        
        Private k206SamdVenField As Integer
        
        Private k206SamdVenFieldSpecified As Boolean
        
        Private k206SamdVenGadField As Integer
        
        Private k206SamdVenGadFieldSpecified As Boolean
        
        Private k206SituacaoField As SByte
        
        Private k206SituacaoFieldSpecified As Boolean
        
        Private k206StatusField As SByte
        
        Private k206StatusFieldSpecified As Boolean
        
        Private k206TpProfisField As Short
        
        Private k206TpProfisFieldSpecified As Boolean
        
        Private k206UfDocIdentField As String
        
        ''' <summary>
        ''' Element 0 holds a whole atividadeProfissionalED, written with its own ordered children
        ''' inside this element, and is left out when Nothing. The element takes the property's
        ''' name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property atividadeProfissionalED() As atividadeProfissionalED
            Get
                Return Me.atividadeProfissionalEDField
            End Get
            Set
                ' The setter stores the reference, not a copy. Later changes through the inner
                ' object's own setters raise PropertyChanged on that inner object only, not on
                ' this one.
                Me.atividadeProfissionalEDField = value
                Me.RaisePropertyChanged("atividadeProfissionalED")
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
        Public Property k206CodCliente() As String
            Get
                Return Me.k206CodClienteField
            End Get
            Set
                Me.k206CodClienteField = value
                Me.RaisePropertyChanged("k206CodCliente")
            End Set
        End Property
        
        ''' <summary>
        ''' k206DocIdent and k206UfDocIdent (Order 11) are separate Strings. Nothing here checks
        ''' that one is set when the other is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k206DocIdent() As String
            Get
                Return Me.k206DocIdentField
            End Get
            Set
                Me.k206DocIdentField = value
                Me.RaisePropertyChanged("k206DocIdent")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k206Nome() As String
            Get
                Return Me.k206NomeField
            End Get
            Set
                Me.k206NomeField = value
                Me.RaisePropertyChanged("k206Nome")
            End Set
        End Property
        
        ''' <summary>
        ''' k206SamdHomol, k206SamdVen and k206SamdVenGad are three independent Integers, each with
        ''' its own flag. Any can be sent without the others.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k206SamdHomol() As Integer
            Get
                Return Me.k206SamdHomolField
            End Get
            Set
                Me.k206SamdHomolField = value
                Me.RaisePropertyChanged("k206SamdHomol")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SamdHomolSpecified() As Boolean
            Get
                Return Me.k206SamdHomolFieldSpecified
            End Get
            Set
                Me.k206SamdHomolFieldSpecified = value
                Me.RaisePropertyChanged("k206SamdHomolSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k206SamdVen() As Integer
            Get
                Return Me.k206SamdVenField
            End Get
            Set
                Me.k206SamdVenField = value
                Me.RaisePropertyChanged("k206SamdVen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SamdVenSpecified() As Boolean
            Get
                Return Me.k206SamdVenFieldSpecified
            End Get
            Set
                Me.k206SamdVenFieldSpecified = value
                Me.RaisePropertyChanged("k206SamdVenSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k206SamdVenGad() As Integer
            Get
                Return Me.k206SamdVenGadField
            End Get
            Set
                Me.k206SamdVenGadField = value
                Me.RaisePropertyChanged("k206SamdVenGad")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SamdVenGadSpecified() As Boolean
            Get
                Return Me.k206SamdVenGadFieldSpecified
            End Get
            Set
                Me.k206SamdVenGadFieldSpecified = value
                Me.RaisePropertyChanged("k206SamdVenGadSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This SByte and k206Status below both range from -128 to 127. Each is sent only when its
        ''' own flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k206Situacao() As SByte
            Get
                Return Me.k206SituacaoField
            End Get
            Set
                Me.k206SituacaoField = value
                Me.RaisePropertyChanged("k206Situacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SituacaoSpecified() As Boolean
            Get
                Return Me.k206SituacaoFieldSpecified
            End Get
            Set
                Me.k206SituacaoFieldSpecified = value
                Me.RaisePropertyChanged("k206SituacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k206Status() As SByte
            Get
                Return Me.k206StatusField
            End Get
            Set
                Me.k206StatusField = value
                Me.RaisePropertyChanged("k206Status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206StatusSpecified() As Boolean
            Get
                Return Me.k206StatusFieldSpecified
            End Get
            Set
                Me.k206StatusFieldSpecified = value
                Me.RaisePropertyChanged("k206StatusSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' This Short holds -32768 to 32767. It sits at Order 10, after both SByte elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k206TpProfis() As Short
            Get
                Return Me.k206TpProfisField
            End Get
            Set
                Me.k206TpProfisField = value
                Me.RaisePropertyChanged("k206TpProfis")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206TpProfisSpecified() As Boolean
            Get
                Return Me.k206TpProfisFieldSpecified
            End Get
            Set
                Me.k206TpProfisFieldSpecified = value
                Me.RaisePropertyChanged("k206TpProfisSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' k206UfDocIdent, at Order 11, is the last element in this class and has no flag, being a
        ''' String.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k206UfDocIdent() As String
            Get
                Return Me.k206UfDocIdentField
            End Get
            Set
                Me.k206UfDocIdentField = value
                Me.RaisePropertyChanged("k206UfDocIdent")
            End Set
        End Property
        
        ''' <summary>
        ''' The event backs INotifyPropertyChanged, raised by every setter in this class, including
        ''' the one for the nested atividadeProfissionalED reference.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The smallest of the four classes: a session reference, a name and a Short with its Specified
    ''' flag. It is serialized either on its own or as the atividadeProfissionalED element inside
    ''' tipoProfissionalED, and in both places its children use Order 0 to 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class atividadeProfissionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dadosSessaoField As sessionED
        
        Private k208NomeField As String
        
        ''' <summary>
        ''' This Short mirrors the type of tipoProfissionalED's k206TpProfis, but the two are
        ''' separate fields. Setting one never updates the other.
        ''' </summary>
        Private k208TpProfisField As Short
        
        Private k208TpProfisFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k208Nome() As String
            Get
                Return Me.k208NomeField
            End Get
            Set
                Me.k208NomeField = value
                Me.RaisePropertyChanged("k208Nome")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property k208TpProfis() As Short
            Get
                Return Me.k208TpProfisField
            End Get
            Set
                Me.k208TpProfisField = value
                Me.RaisePropertyChanged("k208TpProfis")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k208TpProfisSpecified() As Boolean
            Get
                Return Me.k208TpProfisFieldSpecified
            End Get
            Set
                Me.k208TpProfisFieldSpecified = value
                Me.RaisePropertyChanged("k208TpProfisSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The event backs INotifyPropertyChanged for this class alone. An enclosing
        ''' tipoProfissionalED does not forward it, so a listener on the outer object must also
        ''' subscribe here to see inner changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event's sender is Me, so a handler shared by several objects can tell which
            ' instance changed from the sender argument.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
