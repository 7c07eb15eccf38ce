' Maps the XML payloads of a SOAP service onto .NET objects in two layers. The first layer
' (propriedadesLista, lista, consultaResponse, municipioED, consulta) is plain data that
' XmlSerializer reads and writes. In each of these classes, private backing fields sit behind
' public properties whose setters store the value and then raise PropertyChanged, and the
' XmlElement Order values fix the sequence of child elements. The second layer is WCF message
' contracts. Their WrapperName becomes the outer element of each request or response body, and the
' payload lives in public fields named arg0 or return. A caller builds a municipioCompartilhadoED,
' passes it to a request constructor and reads any result from the matching response's return
' field; the exclui and excluiLista responses declare no body members.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MunicipioCompartilhadoWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing array for ordenacao. Because the property's XmlElement carries the name
        ''' ordenacao on an array, the serializer writes one ordenacao element per item with no
        ''' enclosing wrapper element. IsNullable lets a Nothing item appear as an element marked
        ''' xsi:nil instead of being dropped, so the item keeps its place in the sequence.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' Written at Order 1, after every ordenacao element. It has no primeiroSpecified
        ''' companion, so it is always emitted, and an unset value goes out as 0 rather than being
        ''' left out.
        ''' </summary>
        Private primeiroField As Integer
        
        ''' <summary>
        ''' Order 2, the last element of this type. Like primeiro it has no Specified flag, so a
        ''' default of 0 is sent explicitly and looks the same on the wire as a deliberate 0.
        ''' </summary>
        Private quantidadeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                ' Returns the stored array reference itself. Changing an element of the returned
                ' array therefore alters this object's contents without any PropertyChanged
                ' notification.
                Return Me.ordenacaoField
            End Get
            Set
                ' Replaces the whole array. The notification below fires only on this assignment,
                ' not when items inside an existing array are edited.
                Me.ordenacaoField = value
                ' Raised on every set, including when the new value equals the old one, because
                ' the setter does no comparison. The string must match the property name exactly,
                ' or listeners that filter by name will miss the change.
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property primeiro() As Integer
            Get
                Return Me.primeiroField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads primeiro
                ' from inside PropertyChanged already sees the new value.
                Me.primeiroField = value
                Me.RaisePropertyChanged("primeiro")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property quantidade() As Integer
            Get
                Return Me.quantidadeField
            End Get
            Set
                ' Same store-then-notify order. Negative numbers are accepted here unchanged,
                ' since the class applies no range check.
                Me.quantidadeField = value
                Me.RaisePropertyChanged("quantidade")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared to satisfy INotifyPropertyChanged. Every public setter in this class reports
        ''' through it via RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a subclass can report changes to properties it adds through the same
        ''' event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters can run, for example
            ' while the serializer fills a new instance, without a subscriber being present.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/")>  _
    Public Class lista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Order 0 of lista. It pairs a municipioCompartilhadoED with the propriedadesLista
        ''' settings in arg1, and both are written as unqualified elements, arg0 before arg1.
        ''' </summary>
        Private arg0Field As municipioCompartilhadoED
        
        ''' <summary>
        ''' Holds the propriedadesLista object. Later edits to that object's properties raise its
        ''' own PropertyChanged, not lista's, because lista notifies only when arg1 itself is
        ''' reassigned.
        ''' </summary>
        Private arg1Field As propriedadesLista
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As municipioCompartilhadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' The name string is "arg0", matching the property, so a listener can tell which
                ' of the two arguments changed.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property arg1() As propriedadesLista
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                ' Reassigning arg1 reports only "arg1". Listeners that also track the old
                ' propriedadesLista must detach from it themselves, since nothing here does so.
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/")>  _
    Public Class consultaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sole payload of consultaResponse. The VB brackets around [return] are needed only
        ''' because Return is a keyword; the member's real name, and so the unqualified element
        ''' name, is return without brackets.
        ''' </summary>
        Private returnField As municipioCompartilhadoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As municipioCompartilhadoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The literal "return" matches the member name as reflection reports it, without
                ' brackets, which is the name binding listeners compare against.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/")>  _
    Public Class municipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each value-type element here is paired with a ...FieldSpecified flag. XmlSerializer
        ''' writes the element only when the matching Specified property is True, and sets that
        ''' property to True when it reads the element, so a value whose flag is False is absent
        ''' from the XML.
        ''' </summary>
        Private codMunSedeRegiaoField As Integer
        
        ''' <summary>
        ''' Starts False, so codMunSedeRegiao is omitted from output until a caller sets
        ''' codMunSedeRegiaoSpecified to True. Assigning codMunSedeRegiao alone, say to 123, does
        ''' not flip this flag.
        ''' </summary>
        Private codMunSedeRegiaoFieldSpecified As Boolean
        
        Private codigoRegiaoField As Integer
        
        Private codigoRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-type member with no Specified flag. A Nothing sessionED is left out, while any
        ''' instance is written at Order 2, between codigoRegiao and descricaoRegiao.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' String fields such as this one have no Specified companion; whether the element appears
        ''' is decided by the field being Nothing or not.
        ''' </summary>
        Private descricaoRegiaoField As String
        
        Private descricaoRegionalField As String
        
        ''' <summary>
        ''' k32Cep, k32CepFinal and k32CepInicial are three separate Integer elements at Orders 5, 6
        ''' and 7, each with its own flag. No relation between their values is enforced by this
        ''' class.
        ''' </summary>
        Private k32CepField As Integer
        
        Private k32CepFieldSpecified As Boolean
        
        Private k32CepFinalField As Integer
        
        Private k32CepFinalFieldSpecified As Boolean
        
        Private k32CepInicialField As Integer
        
        Private k32CepInicialFieldSpecified As Boolean
        
        ''' <summary>
        ''' Text value at Order 8 with no flag. It sits between the CEP group and k32CodMunSede in
        ''' the element sequence.
        ''' </summary>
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
        ''' SByte holds only -128 to 127. An incoming k32Inativo outside that range cannot be read
        ''' into this field, so deserialization fails instead of wrapping the value around.
        ''' </summary>
        Private k32InativoField As SByte
        
        Private k32InativoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short holds -32768 to 32767. The same overflow rule applies when reading k32MunicAfe and
        ''' k32RegionalAdm, so a larger number in the XML makes deserialization fail.
        ''' </summary>
        Private k32MunicAfeField As Short
        
        Private k32MunicAfeFieldSpecified As Boolean
        
        Private k32NomeMunicField As String
        
        Private k32RegionalAdmField As Short
        
        Private k32RegionalAdmFieldSpecified As Boolean
        
        Private k32UfField As String
        
        ''' <summary>
        ''' Written as its own element at Order 18. The class does not build it from
        ''' nomeMunicipioSede or codigoRegiao, so it holds only what the document or a caller
        ''' assigned.
        ''' </summary>
        Private nomeMunicSedeECodRegiaoField As String
        
        Private nomeMunicipioSedeField As String
        
        ''' <summary>
        ''' Last element, Order 20, and the last one controlled by a flag. The Order values run from
        ''' 0 to 20 without gaps. Any new element member also needs an Order, because XmlSerializer
        ''' rejects a type in which some members are ordered and others are not.
        ''' </summary>
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunSedeRegiaoSpecified() As Boolean
            Get
                ' The XmlIgnore above keeps this flag out of the document. The serializer finds it
                ' only by naming convention: the value property's name followed by Specified.
                Return Me.codMunSedeRegiaoFieldSpecified
            End Get
            Set
                ' Setting a flag also raises PropertyChanged under its own name, so listeners see
                ' codMunSedeRegiao and codMunSedeRegiaoSpecified as two separate changes.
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
                Me.RaisePropertyChanged("codigoRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the held sessionED. Property changes made on it afterwards raise no
                ' notification from municipioED.
                Return Me.dadosSessaoField
            End Get
            Set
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
                ' Assigning a CEP value does not mark it present. For example, k32Cep = 123 with
                ' k32CepSpecified still False serializes with no k32Cep element at all.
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
                ' Stores the SByte as given. The range check happens only when a wider number is
                ' converted into this type, not inside the setter.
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
                ' As with the other flags, set this to True alongside k32RegionalAdm, or the value
                ' stays out of the XML.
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
        ''' Shared by every property of municipioED, value and Specified flag alike, so a handler
        ''' that needs a single field must filter on PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is created on each call, even when no handler is
            ' attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/")>  _
    Public Class consulta
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The same element shape as consultaRequest's body, a single unqualified arg0 holding a
        ''' municipioCompartilhadoED. Here it is a plain XmlSerializer type with change notification
        ''' rather than a message contract.
        ''' </summary>
        Private arg0Field As municipioCompartilhadoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As municipioCompartilhadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' Because IsWrapped is True, the body is a consultaSimples element in the service
            ' namespace that contains an unqualified arg0. This constructor leaves arg0 as
            ' Nothing, to be filled in afterwards.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioCompartilhadoED)
            MyBase.New
            ' arg0 is a public field, so it can equally be assigned after construction; this
            ' overload only saves that step.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' Wrapper name consulta. Aside from that outer name, its single unqualified arg0
            ' member is declared the same way as in consultaSimplesRequest.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioCompartilhadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' The class name ends in 1 because consultaResponse is already taken by the data class
            ' above in this namespace. The WrapperName still produces a consultaResponse element
            ' on the wire.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As municipioCompartilhadoED)
            MyBase.New
            ' The reply's payload is read from this public field. It stays Nothing when a response
            ' body carries no return element.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' The XmlElement attribute names arg0 on an array field, so each item goes out as its
            ' own arg0 element directly inside the excluiLista wrapper, with no container element
            ' in between.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As municipioCompartilhadoED)
            MyBase.New
            ' Keeps the array object itself rather than a copy, so editing its items before the
            ' message is serialized changes what is sent.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        '''<remarks/>
        Public Sub New()
            ' Declares no body members, so the excluiListaResponse wrapper holds no children and
            ' the reply hands no data back to the caller.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' Unlike excluiListaRequest, this carries exactly one municipioCompartilhadoED in a
            ' single arg0 element inside the exclui wrapper.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioCompartilhadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        '''<remarks/>
        Public Sub New()
            ' Also has no body members, so the excluiResponse wrapper is empty and gives the
            ' caller nothing to read.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' Wrapper inclui with one unqualified arg0. The parameterless form leaves arg0 as
            ' Nothing until it is assigned.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioCompartilhadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://municipiocompartilhado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://municipiocompartilhado.caf.teltalix.com/", Order:=0), System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As municipioCompartilhadoED
        
        '''<remarks/>
        Public Sub New()
            ' Unlike the two exclusion responses, the inclui reply carries a
            ' municipioCompartilhadoED in its return field for the caller to read.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As municipioCompartilhadoED)
            MyBase.New
            ' Brackets are needed on both sides because return is a keyword. Me.[return] is the
            ' field, and the bare [return] is the constructor parameter.
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
