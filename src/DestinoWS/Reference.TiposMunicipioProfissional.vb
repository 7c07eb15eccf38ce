' Defines four data classes in the DestinoWS namespace that XmlSerializer maps to and from the XML
' exchanged with a web service: municipioED, tipoProfissionalED, atividadeProfissionalED and
' telefoneED. Each class keeps private backing fields behind public properties whose attributes
' fix the element sequence and leave child elements namespace-unqualified. Every value-type
' property has a companion Boolean Specified property that the serializer reads to decide whether
' to write the element, and sets when it reads one. Every setter stores its value and then raises
' PropertyChanged through the class's RaisePropertyChanged. tipoProfissionalED nests an
' atividadeProfissionalED, and all four classes carry a sessionED under dadosSessao.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DestinoWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://destino.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class municipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type fields such as this one cannot hold Nothing, so each is paired with a Boolean
        ''' flag field that records whether the value should travel in the XML at all.
        ''' </summary>
        Private codMunSedeRegiaoField As Integer
        
        ''' <summary>
        ''' Starts False, so a freshly constructed municipioED leaves the codMunSedeRegiao element
        ''' out of the XML, even after a value is assigned, until this flag is also set.
        ''' </summary>
        Private codMunSedeRegiaoFieldSpecified As Boolean
        
        Private codigoRegiaoField As Integer
        
        Private codigoRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed, so it has no companion flag: when it is Nothing the serializer writes
        ''' no dadosSessao element, and when it is set the nested object is written as a child
        ''' element with its own content.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' String fields also have no flag; Nothing leaves the element out, while an empty string
        ''' is still written as an empty element, so the two are not interchangeable when building a
        ''' request.
        ''' </summary>
        Private descricaoRegiaoField As String
        
        Private descricaoRegionalField As String
        
        Private k32CepField As Integer
        
        Private k32CepFieldSpecified As Boolean
        
        ''' <summary>
        ''' k32CepFinal and k32CepInicial are stored independently with their own flags; nothing in
        ''' this class compares them or requires one to be set when the other is.
        ''' </summary>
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
        
        ''' <summary>
        ''' SByte holds only -128 to 127; a response carrying a number outside that range makes
        ''' deserialization of the whole object fail rather than clamping the value.
        ''' </summary>
        Private k32InativoField As SByte
        
        Private k32InativoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short holds -32768 to 32767, so a value beyond that range cannot be stored here or read
        ''' back from XML.
        ''' </summary>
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
        ''' Order fixes where this element appears among its siblings (0 is first); once any
        ''' serialized member of a class has Order, the serializer requires it on all of them, so a
        ''' new element must get its own number.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunSedeRegiao() As Integer
            Get
                ' Returns the stored value as is; when the element was absent from a response this
                ' is the type default, 0, and only the Specified flag tells that apart from a real
                ' 0.
                Return Me.codMunSedeRegiaoField
            End Get
            Set
                ' The value is stored before the notification is raised, so a PropertyChanged
                ' handler that reads codMunSedeRegiao sees the new value; there is no equality
                ' check, so assigning the same value raises the event again.
                Me.codMunSedeRegiaoField = value
                Me.RaisePropertyChanged("codMunSedeRegiao")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; the serializer links it to codMunSedeRegiao
        ''' purely by the name suffix Specified, so renaming either property breaks that link.
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunSedeRegiaoSpecified() As Boolean
            Get
                Return Me.codMunSedeRegiaoFieldSpecified
            End Get
            Set
                ' Changing the flag leaves the stored number untouched: setting codMunSedeRegiao
                ' to 42 and then this to False keeps 42 in memory but drops the element from the
                ' XML that gets written.
                Me.codMunSedeRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("codMunSedeRegiaoSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codigoRegiao() As Integer
            Get
                Return Me.codigoRegiaoField
            End Get
            Set
                Me.codigoRegiaoField = value
                Me.RaisePropertyChanged("codigoRegiao")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' The sessionED instance is held by reference, so the same object assigned to several of
        ''' these classes is serialized once inside each of them.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property descricaoRegiao() As String
            Get
                Return Me.descricaoRegiaoField
            End Get
            Set
                Me.descricaoRegiaoField = value
                Me.RaisePropertyChanged("descricaoRegiao")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' Worked case: with k32Cep = 0 and k32CepSpecified = True the serializer writes a k32Cep
        ''' element with 0; with the flag False it writes nothing, and the receiver cannot see the
        ''' 0.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k32Cep() As Integer
            Get
                Return Me.k32CepField
            End Get
            Set
                Me.k32CepField = value
                Me.RaisePropertyChanged("k32Cep")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CepSpecified() As Boolean
            Get
                Return Me.k32CepFieldSpecified
            End Get
            Set
                ' Deserialization sets this to True whenever a k32Cep element is read, so after a
                ' response arrives it shows which numbers were actually present.
                Me.k32CepFieldSpecified = value
                Me.RaisePropertyChanged("k32CepSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k32CepFinal() As Integer
            Get
                Return Me.k32CepFinalField
            End Get
            Set
                Me.k32CepFinalField = value
                Me.RaisePropertyChanged("k32CepFinal")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CepFinalSpecified() As Boolean
            Get
                Return Me.k32CepFinalFieldSpecified
            End Get
            Set
                Me.k32CepFinalFieldSpecified = value
                Me.RaisePropertyChanged("k32CepFinalSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k32CepInicial() As Integer
            Get
                Return Me.k32CepInicialField
            End Get
            Set
                Me.k32CepInicialField = value
                Me.RaisePropertyChanged("k32CepInicial")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' Although named like the numeric codes around it, this one is a String, so whatever text
        ''' the service sends is kept without any numeric parsing or range limit.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k32CodCliente() As String
            Get
                Return Me.k32CodClienteField
            End Get
            Set
                Me.k32CodClienteField = value
                Me.RaisePropertyChanged("k32CodCliente")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k32CodMunSede() As Integer
            Get
                Return Me.k32CodMunSedeField
            End Get
            Set
                ' Assigning k32CodMunSede raises one event; a caller that also sets
                ' k32CodMunSedeSpecified causes a second event named k32CodMunSedeSpecified right
                ' after it.
                Me.k32CodMunSedeField = value
                Me.RaisePropertyChanged("k32CodMunSede")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodMunSedeSpecified() As Boolean
            Get
                Return Me.k32CodMunSedeFieldSpecified
            End Get
            Set
                Me.k32CodMunSedeFieldSpecified = value
                Me.RaisePropertyChanged("k32CodMunSedeSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k32CodMunic() As Integer
            Get
                Return Me.k32CodMunicField
            End Get
            Set
                Me.k32CodMunicField = value
                Me.RaisePropertyChanged("k32CodMunic")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodMunicSpecified() As Boolean
            Get
                Return Me.k32CodMunicFieldSpecified
            End Get
            Set
                Me.k32CodMunicFieldSpecified = value
                Me.RaisePropertyChanged("k32CodMunicSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k32CodProxLogr() As Integer
            Get
                Return Me.k32CodProxLogrField
            End Get
            Set
                Me.k32CodProxLogrField = value
                Me.RaisePropertyChanged("k32CodProxLogr")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32CodProxLogrSpecified() As Boolean
            Get
                Return Me.k32CodProxLogrFieldSpecified
            End Get
            Set
                Me.k32CodProxLogrFieldSpecified = value
                Me.RaisePropertyChanged("k32CodProxLogrSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k32CodRenavam() As Integer
            Get
                Return Me.k32CodRenavamField
            End Get
            Set
                Me.k32CodRenavamField = value
                Me.RaisePropertyChanged("k32CodRenavam")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' Element 13 is an SByte rather than a Boolean, so the XML carries a small number and any
        ''' value from -128 to 127 is accepted here, not just two states.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k32Inativo() As SByte
            Get
                Return Me.k32InativoField
            End Get
            Set
                Me.k32InativoField = value
                Me.RaisePropertyChanged("k32Inativo")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32InativoSpecified() As Boolean
            Get
                Return Me.k32InativoFieldSpecified
            End Get
            Set
                Me.k32InativoFieldSpecified = value
                Me.RaisePropertyChanged("k32InativoSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k32MunicAfe() As Short
            Get
                Return Me.k32MunicAfeField
            End Get
            Set
                Me.k32MunicAfeField = value
                Me.RaisePropertyChanged("k32MunicAfe")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' Stored and written exactly as given; no trimming, casing or length limit is applied
        ''' before it reaches the XML.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k32NomeMunic() As String
            Get
                Return Me.k32NomeMunicField
            End Get
            Set
                Me.k32NomeMunicField = value
                Me.RaisePropertyChanged("k32NomeMunic")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property k32RegionalAdm() As Short
            Get
                Return Me.k32RegionalAdmField
            End Get
            Set
                Me.k32RegionalAdmField = value
                Me.RaisePropertyChanged("k32RegionalAdm")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' No length or format check is made on k32Uf; any string, including an empty one, is
        ''' written as given.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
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
        ''' Held as its own field, not computed: assigning nomeMunicipioSede or codigoRegiao does
        ''' not change this value or raise a notification for it.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property nomeMunicSedeECodRegiao() As String
            Get
                Return Me.nomeMunicSedeECodRegiaoField
            End Get
            Set
                Me.nomeMunicSedeECodRegiaoField = value
                Me.RaisePropertyChanged("nomeMunicSedeECodRegiao")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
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
        ''' Element 20 is the last in municipioED's sequence; reordering these numbers changes the
        ''' element order written and expected in the XML.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property nroIntRegiao() As Integer
            Get
                Return Me.nroIntRegiaoField
            End Get
            Set
                Me.nroIntRegiaoField = value
                Me.RaisePropertyChanged("nroIntRegiao")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' Declaring the event makes Visual Basic create a hidden backing delegate field named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that setters in this class, and in any derived class, can raise the event;
        ''' the name is passed as a literal string, so renaming a property means updating its string
        ''' too or listeners will watch the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means that if another thread removes the last
            ' handler between the check and the call, the call still uses the non-null copy
            ' instead of failing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the method does nothing, so setters cost only a field write when
            ' no view is bound.
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter; an exception
                ' thrown by a handler escapes from that setter after the new value has already
                ' been stored.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://destino.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Serializable(),  _
     DesignerCategory("code")>  _
    Partial Public Class tipoProfissionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested object written as element 0 of tipoProfissionalED; when it is Nothing the element
        ''' is left out, and its own fields follow their own Order numbers inside it.
        ''' </summary>
        Private atividadeProfissionalEDField As atividadeProfissionalED
        
        Private dadosSessaoField As sessionED
        
        Private k206CodClienteField As String
        
        Private k206DocIdentField As String
        
        Private k206NomeField As String
        
        ''' <summary>
        ''' k206SamdHomol, k206SamdVen and k206SamdVenGad are three separate Integer fields, each
        ''' with its own flag, so any subset of them can be sent.
        ''' </summary>
        Private k206SamdHomolField As Integer
        
        Private k206SamdHomolFieldSpecified As Boolean
        
        Private k206SamdVenField As Integer
        
        Private k206SamdVenFieldSpecified As Boolean
        
        Private k206SamdVenGadField As Integer
        
        Private k206SamdVenGadFieldSpecified As Boolean
        
        ''' <summary>
        ''' k206Situacao and k206Status are both SByte with separate flags; neither setter reads or
        ''' changes the other.
        ''' </summary>
        Private k206SituacaoField As SByte
        
        Private k206SituacaoFieldSpecified As Boolean
        
        Private k206StatusField As SByte
        
        Private k206StatusFieldSpecified As Boolean
        
        ''' <summary>
        ''' k206TpProfis is stored separately from the k208TpProfis inside the nested
        ''' atividadeProfissionalED; setting one does not copy the value to the other.
        ''' </summary>
        Private k206TpProfisField As Short
        
        Private k206TpProfisFieldSpecified As Boolean
        
        Private k206UfDocIdentField As String
        
        ''' <summary>
        ''' Putting the nested object at Order 0 makes its element the first child of
        ''' tipoProfissionalED, ahead of dadosSessao.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property atividadeProfissionalED() As atividadeProfissionalED
            Get
                Return Me.atividadeProfissionalEDField
            End Get
            Set
                Me.atividadeProfissionalEDField = value
                Me.RaisePropertyChanged("atividadeProfissionalED")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' Stored as text, so leading zeros or separators in the value are kept exactly as given
        ''' rather than lost to numeric conversion.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k206DocIdent() As String
            Get
                Return Me.k206DocIdentField
            End Get
            Set
                Me.k206DocIdentField = value
                Me.RaisePropertyChanged("k206DocIdent")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k206Nome() As String
            Get
                Return Me.k206NomeField
            End Get
            Set
                Me.k206NomeField = value
                Me.RaisePropertyChanged("k206Nome")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k206SamdHomol() As Integer
            Get
                Return Me.k206SamdHomolField
            End Get
            Set
                Me.k206SamdHomolField = value
                Me.RaisePropertyChanged("k206SamdHomol")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SamdHomolSpecified() As Boolean
            Get
                Return Me.k206SamdHomolFieldSpecified
            End Get
            Set
                ' Must be set to True by the caller before k206SamdHomol is sent; after reading a
                ' response it is True only if the element was present.
                Me.k206SamdHomolFieldSpecified = value
                Me.RaisePropertyChanged("k206SamdHomolSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k206SamdVen() As Integer
            Get
                Return Me.k206SamdVenField
            End Get
            Set
                Me.k206SamdVenField = value
                Me.RaisePropertyChanged("k206SamdVen")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SamdVenSpecified() As Boolean
            Get
                Return Me.k206SamdVenFieldSpecified
            End Get
            Set
                Me.k206SamdVenFieldSpecified = value
                Me.RaisePropertyChanged("k206SamdVenSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k206SamdVenGad() As Integer
            Get
                Return Me.k206SamdVenGadField
            End Get
            Set
                Me.k206SamdVenGadField = value
                Me.RaisePropertyChanged("k206SamdVenGad")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SamdVenGadSpecified() As Boolean
            Get
                Return Me.k206SamdVenGadFieldSpecified
            End Get
            Set
                Me.k206SamdVenGadFieldSpecified = value
                Me.RaisePropertyChanged("k206SamdVenGadSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k206Situacao() As SByte
            Get
                Return Me.k206SituacaoField
            End Get
            Set
                Me.k206SituacaoField = value
                Me.RaisePropertyChanged("k206Situacao")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206SituacaoSpecified() As Boolean
            Get
                Return Me.k206SituacaoFieldSpecified
            End Get
            Set
                Me.k206SituacaoFieldSpecified = value
                Me.RaisePropertyChanged("k206SituacaoSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k206Status() As SByte
            Get
                Return Me.k206StatusField
            End Get
            Set
                Me.k206StatusField = value
                Me.RaisePropertyChanged("k206Status")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k206StatusSpecified() As Boolean
            Get
                Return Me.k206StatusFieldSpecified
            End Get
            Set
                Me.k206StatusFieldSpecified = value
                Me.RaisePropertyChanged("k206StatusSpecified")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k206TpProfis() As Short
            Get
                Return Me.k206TpProfisField
            End Get
            Set
                Me.k206TpProfisField = value
                Me.RaisePropertyChanged("k206TpProfis")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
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
        ''' Element 11 is the last in tipoProfissionalED's sequence, so it comes after every numeric
        ''' field even though it relates by name to k206DocIdent at position 3.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k206UfDocIdent() As String
            Get
                Return Me.k206UfDocIdentField
            End Get
            Set
                Me.k206UfDocIdentField = value
                Me.RaisePropertyChanged("k206UfDocIdent")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as the other classes: the local copy guards against the handler list
            ' changing between the null check and the invocation.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://destino.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Serializable(),  _
     DesignerCategory("code")>  _
    Partial Public Class atividadeProfissionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' atividadeProfissionalED serializes only three elements, and only k208TpProfis has a
        ''' presence flag; k208Nome and dadosSessao are left out when Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private k208NomeField As String
        
        Private k208TpProfisField As Short
        
        Private k208TpProfisFieldSpecified As Boolean
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k208Nome() As String
            Get
                Return Me.k208NomeField
            End Get
            Set
                Me.k208NomeField = value
                Me.RaisePropertyChanged("k208Nome")
            End Set
        End Property
        
        ''' <summary>
        ''' When this object is nested in tipoProfissionalED, an unset k208TpProfisSpecified drops
        ''' this element from inside the nested element while the outer object's fields are still
        ''' written.
        ''' </summary>
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property k208TpProfis() As Short
            Get
                Return Me.k208TpProfisField
            End Get
            Set
                Me.k208TpProfisField = value
                Me.RaisePropertyChanged("k208TpProfis")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k208TpProfisSpecified() As Boolean
            Get
                Return Me.k208TpProfisFieldSpecified
            End Get
            Set
                Me.k208TpProfisFieldSpecified = value
                Me.RaisePropertyChanged("k208TpProfisSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class keeps its own event and raise method rather than sharing a base class, so
            ' changing the notification logic means editing all four copies alike.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Xml.Serialization.XmlTypeAttribute(Namespace:="http://destino.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Serializable(),  _
     DesignerCategory("code")>  _
    Partial Public Class telefoneED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' telefoneED writes dadosSessao first, then its four string fields, then k193Seq,
        ''' following the Order numbers below.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private k193CodEmpresaField As String
        
        ''' <summary>
        ''' All of telefoneED's remaining data except k193Seq is kept as String, so leading zeros
        ''' and non-digit characters pass through unchanged and no format is checked.
        ''' </summary>
        Private k193DddField As String
        
        Private k193NroFoneField As String
        
        Private k193NroRamalField As String
        
        ''' <summary>
        ''' The only value-type field in telefoneED, so k193SeqFieldSpecified is its only presence
        ''' flag; a new object omits the k193Seq element until that flag is True.
        ''' </summary>
        Private k193SeqField As Short
        
        Private k193SeqFieldSpecified As Boolean
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k193CodEmpresa() As String
            Get
                Return Me.k193CodEmpresaField
            End Get
            Set
                Me.k193CodEmpresaField = value
                Me.RaisePropertyChanged("k193CodEmpresa")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property k193Ddd() As String
            Get
                Return Me.k193DddField
            End Get
            Set
                Me.k193DddField = value
                Me.RaisePropertyChanged("k193Ddd")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k193NroFone() As String
            Get
                Return Me.k193NroFoneField
            End Get
            Set
                Me.k193NroFoneField = value
                Me.RaisePropertyChanged("k193NroFone")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k193NroRamal() As String
            Get
                Return Me.k193NroRamalField
            End Get
            Set
                Me.k193NroRamalField = value
                Me.RaisePropertyChanged("k193NroRamal")
            End Set
        End Property
        
        <Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k193Seq() As Short
            Get
                Return Me.k193SeqField
            End Get
            Set
                ' Stores the Short and raises the event; no check that the number is positive or
                ' unique among other telefoneED instances.
                Me.k193SeqField = value
                Me.RaisePropertyChanged("k193Seq")
            End Set
        End Property
        
        <Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k193SeqSpecified() As Boolean
            Get
                Return Me.k193SeqFieldSpecified
            End Get
            Set
                Me.k193SeqFieldSpecified = value
                Me.RaisePropertyChanged("k193SeqSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The handler receives this telefoneED as sender together with the property name, so
            ' one handler can serve many instances and tell them apart.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
