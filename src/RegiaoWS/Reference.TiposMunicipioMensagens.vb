' Defines the XML data shapes and SOAP message wrappers for a region web service. It holds a
' municipality record, a shared-municipality record that nests one, and request/response pairs for
' the alteraRegiao, consultaSimples, consulta, consultaRegiaoPorAno, excluiLista, exclui and
' inclui operations. The data classes serialize through XmlSerializer: each value-type member is
' paired with a Specified flag that decides whether its element is written, and each setter raises
' PropertyChanged so bound views see edits. Each message class carries at most one arg0 or return
' member inside a wrapper element named for its operation. Values go to the wire exactly as set;
' no member here checks or derives anything.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace RegiaoWS
    
    ''' <summary>
    ''' XmlType places municipioED's elements under the service namespace, and Serializable also
    ''' allows runtime serialization. DebuggerStepThrough makes a debugger step over these accessors
    ''' instead of into them. The class keeps one private field per element and one Boolean per
    ''' value-type element, and it exposes no behaviour beyond storing values and announcing
    ''' changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class municipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for codMunSedeRegiao. As an Integer it starts at 0, which cannot be told
        ''' apart from "never set" without codMunSedeRegiaoFieldSpecified.
        ''' </summary>
        Private codMunSedeRegiaoField As Integer
        
        ''' <summary>
        ''' Starts False, so a freshly created municipioED writes no codMunSedeRegiao element at
        ''' all. The same holds for every other Specified flag in this class until a caller sets it
        ''' to True.
        ''' </summary>
        Private codMunSedeRegiaoFieldSpecified As Boolean
        
        Private codigoRegiaoField As Integer
        
        Private codigoRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' A reference field with no Specified partner. When it is Nothing, XmlSerializer leaves
        ''' the dadosSessao element out; otherwise the sessionED object is serialized in place as
        ''' element number 2.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' String fields need no Specified flag: Nothing omits the element, while an empty string
        ''' still writes an empty element.
        ''' </summary>
        Private descricaoRegiaoField As String
        
        Private descricaoRegionalField As String
        
        ''' <summary>
        ''' k32Cep and the two fields after it are three independent Integers. No code here relates
        ''' them, so k32CepInicial is never checked to be at most k32CepFinal.
        ''' </summary>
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
        
        ''' <summary>
        ''' SByte limits this value to -128 through 127. Converting a wider number outside that
        ''' range into it raises OverflowException under VB's default checked conversions.
        ''' </summary>
        Private k32InativoField As SByte
        
        Private k32InativoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short limits this value to -32768 through 32767; k32RegionalAdmField has the same range.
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
        
        ''' <summary>
        ''' Set to True by XmlSerializer when a response contains an nroIntRegiao element, so a
        ''' reader can tell a sent 0 from an absent element.
        ''' </summary>
        Private nroIntRegiaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunSedeRegiao() As Integer
            Get
                ' Returns the stored value even when codMunSedeRegiaoSpecified is False, so
                ' readers must check the flag to know whether the number came from the wire.
                Return Me.codMunSedeRegiaoField
            End Get
            Set
                ' Assigning a value does not touch codMunSedeRegiaoSpecified. A caller that sets 5
                ' but leaves the flag False sends nothing for this element.
                Me.codMunSedeRegiaoField = value
                ' The notification fires after the store, so handlers that read the property see
                ' the new value. It fires on every assignment, even when the value is unchanged.
                Me.RaisePropertyChanged("codMunSedeRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunSedeRegiaoSpecified() As Boolean
            Get
                ' Marked XmlIgnore so the flag itself never appears as an element; XmlSerializer
                ' only consults it by its name pattern, the property name plus "Specified".
                Return Me.codMunSedeRegiaoFieldSpecified
            End Get
            Set
                ' Changing the flag raises its own notification under the Specified name, separate
                ' from the one for the value.
                Me.codMunSedeRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("codMunSedeRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codigoRegiao() As Integer
            Get
                Return Me.codigoRegiaoField
            End Get
            Set
                ' Example: with codigoRegiao = 12 and codigoRegiaoSpecified = True the request
                ' carries an unqualified codigoRegiao element with text 12 at position 1. With the
                ' flag False the element is dropped and the server sees no region code.
                Me.codigoRegiaoField = value
                Me.RaisePropertyChanged("codigoRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codigoRegiaoSpecified() As Boolean
            Get
                Return Me.codigoRegiaoFieldSpecified
            End Get
            Set
                Me.codigoRegiaoFieldSpecified = value
                ' Property names are passed as literal strings, so renaming a property without
                ' updating this text leaves listeners watching a name that is never raised.
                Me.RaisePropertyChanged("codigoRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' The sessionED instance is stored by reference. Later edits made directly on that
                ' object are not announced by this class, because only this setter raises
                ' dadosSessao.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property descricaoRegiao() As String
            Get
                Return Me.descricaoRegiaoField
            End Get
            Set
                ' Stored as given; no trimming or length check happens before it is serialized at
                ' position 3.
                Me.descricaoRegiaoField = value
                Me.RaisePropertyChanged("descricaoRegiao")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k32Cep() As Integer
            Get
                Return Me.k32CepField
            End Get
            Set
                ' Example: k32Cep = 0 with k32CepSpecified False writes no element, while the same
                ' 0 with the flag True writes a k32Cep element containing 0.
                Me.k32CepField = value
                Me.RaisePropertyChanged("k32Cep")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k32CepFinal() As Integer
            Get
                Return Me.k32CepFinalField
            End Get
            Set
                ' Order 6 places k32CepFinal after k32Cep and before k32CepInicial. Element order
                ' follows these Order values, not the alphabetical or logical pairing of the
                ' names.
                Me.k32CepFinalField = value
                Me.RaisePropertyChanged("k32CepFinal")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k32CepInicial() As Integer
            Get
                Return Me.k32CepInicialField
            End Get
            Set
                ' Order numbers run 0 through 20 without gaps across this class's serialized
                ' members. When any member uses Order, XmlSerializer requires every serialized
                ' member to declare one, so a new element here needs its own Order too.
                Me.k32CepInicialField = value
                Me.RaisePropertyChanged("k32CepInicial")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k32CodCliente() As String
            Get
                Return Me.k32CodClienteField
            End Get
            Set
                ' k32CodCliente is a String, so it has no Specified flag; Nothing omits it, as
                ' described for the other strings.
                Me.k32CodClienteField = value
                Me.RaisePropertyChanged("k32CodCliente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k32CodMunSede() As Integer
            Get
                Return Me.k32CodMunSedeField
            End Get
            Set
                ' The value is written only when k32CodMunSedeSpecified is True; the same pairing
                ' governs k32CodMunic, k32CodProxLogr and k32CodRenavam below.
                Me.k32CodMunSedeField = value
                Me.RaisePropertyChanged("k32CodMunSede")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k32CodProxLogr() As Integer
            Get
                Return Me.k32CodProxLogrField
            End Get
            Set
                ' No code here checks that this number refers to anything; it travels as a bare
                ' Integer at position 11.
                Me.k32CodProxLogrField = value
                Me.RaisePropertyChanged("k32CodProxLogr")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k32CodRenavam() As Integer
            Get
                Return Me.k32CodRenavamField
            End Get
            Set
                ' Notification name matches the property name exactly, keeping data binding on
                ' k32CodRenavam working.
                Me.k32CodRenavamField = value
                Me.RaisePropertyChanged("k32CodRenavam")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k32Inativo() As SByte
            Get
                Return Me.k32InativoField
            End Get
            Set
                ' Assignments accept any SByte; the class places no further limit on which values
                ' k32Inativo may hold.
                Me.k32InativoField = value
                Me.RaisePropertyChanged("k32Inativo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k32InativoSpecified() As Boolean
            Get
                Return Me.k32InativoFieldSpecified
            End Get
            Set
                ' Without this flag set to True, k32Inativo is never written, even when its value
                ' is nonzero.
                Me.k32InativoFieldSpecified = value
                Me.RaisePropertyChanged("k32InativoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k32MunicAfe() As Short
            Get
                Return Me.k32MunicAfeField
            End Get
            Set
                ' Short-typed like k32RegionalAdm; values outside the Short range fail at the
                ' caller's conversion, before this setter runs.
                Me.k32MunicAfeField = value
                Me.RaisePropertyChanged("k32MunicAfe")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k32NomeMunic() As String
            Get
                Return Me.k32NomeMunicField
            End Get
            Set
                ' Order 15 puts the name after k32MunicAfe and before k32RegionalAdm in the
                ' serialized sequence.
                Me.k32NomeMunicField = value
                Me.RaisePropertyChanged("k32NomeMunic")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property k32RegionalAdm() As Short
            Get
                Return Me.k32RegionalAdmField
            End Get
            Set
                ' Written only when k32RegionalAdmSpecified is True, under the same rule as the
                ' other value-type elements.
                Me.k32RegionalAdmField = value
                Me.RaisePropertyChanged("k32RegionalAdm")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property k32Uf() As String
            Get
                Return Me.k32UfField
            End Get
            Set
                ' Stored without any check on length or case.
                Me.k32UfField = value
                Me.RaisePropertyChanged("k32Uf")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property nomeMunicSedeECodRegiao() As String
            Get
                Return Me.nomeMunicSedeECodRegiaoField
            End Get
            Set
                ' Held as a separate value: it is not rebuilt when nomeMunicipioSede or
                ' codigoRegiao change, so the three can disagree if a caller updates only some of
                ' them.
                Me.nomeMunicSedeECodRegiaoField = value
                Me.RaisePropertyChanged("nomeMunicSedeECodRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property nomeMunicipioSede() As String
            Get
                Return Me.nomeMunicipioSedeField
            End Get
            Set
                ' Element number 19; as a String it is left out only when Nothing.
                Me.nomeMunicipioSedeField = value
                Me.RaisePropertyChanged("nomeMunicipioSede")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property nroIntRegiao() As Integer
            Get
                Return Me.nroIntRegiaoField
            End Get
            Set
                ' The last serialized element of municipioED, at position 20.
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
        
        ''' <summary>
        ''' The single change event required by INotifyPropertyChanged; every setter in this class
        ''' reports through it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Central raiser shared by all setters. VB's RaiseEvent does nothing when no handler is
        ''' attached, so objects built only for serialization pay no extra cost.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this instance, and the argument carries the property name string
            ' passed by the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class municipioCompartilhadoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for anoMunicCompartilhado, first field of municipioCompartilhadoED. That
        ''' class uses the same field, Specified-flag and notification pattern as municipioED, and
        ''' its elements are ordered 0 through 5.
        ''' </summary>
        Private anoMunicCompartilhadoField As Short
        
        ''' <summary>
        ''' False by default, so the Short year is omitted from requests until a caller sets this
        ''' flag to True.
        ''' </summary>
        Private anoMunicCompartilhadoFieldSpecified As Boolean
        
        Private codMunicKgid32Field As Integer
        
        Private codMunicKgid32FieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference to session data in the same sessionED shape used by municipioED, serialized at
        ''' position 2 here.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Holds a whole municipioED nested inside this record. When it is Nothing, the element is
        ''' omitted and the nested record's own flags are never consulted.
        ''' </summary>
        Private municipioEDField As municipioED
        
        Private nroIntMunicipioCompartField As Integer
        
        Private nroIntMunicipioCompartFieldSpecified As Boolean
        
        ''' <summary>
        ''' seqAtu, like the other Integers here, needs its Specified flag set before it is sent.
        ''' </summary>
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property anoMunicCompartilhado() As Short
            Get
                Return Me.anoMunicCompartilhadoField
            End Get
            Set
                ' Short, so a year must fit -32768 through 32767; this setter does no further
                ' range check.
                Me.anoMunicCompartilhadoField = value
                Me.RaisePropertyChanged("anoMunicCompartilhado")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property anoMunicCompartilhadoSpecified() As Boolean
            Get
                Return Me.anoMunicCompartilhadoFieldSpecified
            End Get
            Set
                Me.anoMunicCompartilhadoFieldSpecified = value
                Me.RaisePropertyChanged("anoMunicCompartilhadoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                ' Setting codMunicKgid32 leaves codMunicKgid32Specified unchanged; both must be
                ' set for the element to be written.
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
                ' Replaces the session reference; the previous sessionED object is not modified.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property municipioED() As municipioED
            Get
                Return Me.municipioEDField
            End Get
            Set
                ' Assigning a different municipioED raises only "municipioED"; property changes
                ' made later inside the nested object raise on that object, not on this one.
                Me.municipioEDField = value
                Me.RaisePropertyChanged("municipioED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntMunicipioCompart() As Integer
            Get
                Return Me.nroIntMunicipioCompartField
            End Get
            Set
                ' Serialized at position 4 only when nroIntMunicipioCompartSpecified is True.
                Me.nroIntMunicipioCompartField = value
                Me.RaisePropertyChanged("nroIntMunicipioCompart")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMunicipioCompartSpecified() As Boolean
            Get
                Return Me.nroIntMunicipioCompartFieldSpecified
            End Get
            Set
                Me.nroIntMunicipioCompartFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMunicipioCompartSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                ' Last element of municipioCompartilhadoED, at position 5.
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        '''<remarks/>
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
        ''' Change event for municipioCompartilhadoED, raised through RaisePropertyChanged below on
        ''' every setter call.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same raiser as in municipioED; each class declares its own, because both derive directly
        ''' from Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class consultaRegiaoPorAno
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' consultaRegiaoPorAno is a data type that holds one municipioCompartilhadoED in arg0. It
        ''' mirrors the shape that consultaRegiaoPorAnoRequest sends under the same wrapper name.
        ''' </summary>
        Private arg0Field As municipioCompartilhadoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As municipioCompartilhadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The argument is kept by reference, so edits to the same municipioCompartilhadoED
                ' afterwards are visible here without a new notification.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Change event for the single arg0 member.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraRegiao", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRegiaoRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' A public parameterless constructor lets the serializer create the message before
            ' filling arg0 from the incoming XML.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As regiaoED)
            ' Request for alteraRegiao: IsWrapped places arg0 as an unqualified element inside an
            ' alteraRegiao wrapper in the service namespace.
            MyBase.New
            ' Stores the caller's regiaoED reference directly; the message does not copy it.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraRegiaoResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRegiaoResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
        '''<remarks/>
        Public Sub New()
            ' Used when reading a reply; [return] is then filled from the alteraRegiaoResponse
            ' wrapper's single child.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As String)
            ' alteraRegiao answers with a String rather than a regiaoED; nothing here interprets
            ' that text.
            MyBase.New
            ' Brackets let the reserved word return serve as the member name that matches the
            ' reply element.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' consultaSimples request; its arg0 regiaoED is sent inside a consultaSimples wrapper
            ' element.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            ' A Nothing argument is stored as is; no check happens here before sending.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' Reply for consultaSimples, carrying one regiaoED in [return].
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As regiaoED)
            MyBase.New
            ' Stores the regiaoED reference given, without copying it.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' consulta request, built the same way as consultaSimplesRequest but under the wrapper
            ' name consulta.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            ' Keeps the caller's regiaoED as the single body member, at Order 0.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' Reply for consulta; [return] holds the regiaoED read from the consultaResponse
            ' wrapper.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As regiaoED)
            MyBase.New
            ' The constructor only assigns; no check runs on the value.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaRegiaoPorAno", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRegiaoPorAnoRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' consultaRegiaoPorAno request: unlike the other requests, it sends a
            ' municipioCompartilhadoED rather than a regiaoED.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioCompartilhadoED)
            MyBase.New
            ' The nested municipioED and the Specified flags inside arg0 decide which elements
            ' actually reach the service.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaRegiaoPorAnoResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRegiaoPorAnoResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' Reply for consultaRegiaoPorAno. The request carries a municipioCompartilhadoED, but
            ' this reply carries a regiaoED.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As regiaoED)
            MyBase.New
            ' Assigns the regiaoED reference to [return].
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' excluiLista request holding an array of regiaoED records.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As regiaoED)
            ' XmlElement("arg0") on an array writes each item as its own repeated arg0 element
            ' with no enclosing list element. Example: three items produce three sibling arg0
            ' elements inside the excluiLista wrapper.
            MyBase.New
            ' A Nothing array and an empty array both produce no arg0 elements, so the receiver
            ' cannot tell the two apart.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        '''<remarks/>
        Public Sub New()
            ' excluiListaResponse1 has no body members; the reply is only an empty
            ' excluiListaResponse wrapper, so a reply without a fault is the only result.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' exclui request, deleting by one regiaoED instead of a list.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            ' Stored by reference into the single arg0 body member.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        '''<remarks/>
        Public Sub New()
            ' Like excluiListaResponse1, the exclui reply carries nothing but its wrapper element.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' inclui request; its reply class is not declared in this file.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            ' The regiaoED assigned here is serialized as the arg0 element inside the inclui
            ' wrapper.
            Me.arg0 = arg0
        End Sub
    End Class
End Namespace
