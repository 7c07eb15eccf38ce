' Defines XML-serializable classes whose public properties map to elements of a web service's XML
' messages: some wrap argument elements named arg0 and arg1, some wrap a single return element,
' and the rest carry integer, Boolean, string and session fields. Every property setter stores the
' value first and then raises PropertyChanged with the property's own name, so bound listeners see
' the new value on each assignment, even when it equals the old one. XmlSerializer writes each
' class's elements in the sequence fixed by their Order values, as unqualified child elements
' inside the namespace named on the class's XmlType attribute. Integer and Boolean values are
' written only when their paired Specified flag is True; the serializer reads those flags when
' writing and sets them to True when the element is present on reading.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RegiaoWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for the single return element; it stays Nothing until a caller or the
        ''' deserializer assigns it, and a Nothing value produces no return element when serialized.
        ''' </summary>
        Private returnField As regiaoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As regiaoED
            Get
                Return Me.returnField
            End Get
            Set
                ' The field is updated before the event is raised, so a handler that reads the
                ' return property already sees the new value.
                Me.returnField = value
                ' The string passed here must match the public property name exactly, because
                ' listeners compare it against property names; renaming the property without
                ' changing this literal breaks their updates.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached here receive one notification per setter call and are carried along
        ''' with the object reference, so anything holding the object keeps them subscribed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can reuse it for its own properties; RaiseEvent does
        ''' nothing when no handler is attached, so no null check is needed.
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
    Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the single argument element; with XmlElement and no IsNullable setting, a Nothing
        ''' value leaves the arg0 element out of the message entirely instead of writing an empty
        ''' one.
        ''' </summary>
        Private arg0Field As regiaoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As regiaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' As in the other setters, assignment precedes notification so handlers observe
                ' the updated argument.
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class listarRegiaoAnoAtualeAnoPosterior
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First argument element, written before arg1 because of its Order value of 0.
        ''' </summary>
        Private arg0Field As regiaoED
        
        ''' <summary>
        ''' Second argument element, Order 1; XmlSerializer expects it after arg0 when reading, so
        ''' the two Order values must stay distinct and in this sequence.
        ''' </summary>
        Private arg1Field As propriedadesLista
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As regiaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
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
                ' Reassigning arg1 replaces the reference only; the notification says nothing
                ' about changes made inside the propriedadesLista object itself.
                Me.arg1Field = value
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class regiaoMunicipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An Integer defaults to 0, which the receiver cannot tell apart from a real 0, so this
        ''' value reaches the XML only when codMunicKgid32Specified is True.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        ''' <summary>
        ''' Paired flag that XmlSerializer checks by its naming convention; it is excluded from the
        ''' XML itself by XmlIgnore and is never set automatically when codMunicKgid32 is assigned
        ''' in code.
        ''' </summary>
        Private codMunicKgid32FieldSpecified As Boolean
        
        ''' <summary>
        ''' A reference-typed element with no Specified flag; its presence in the XML depends only
        ''' on whether it is Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        Private nroIntRegiaoMunicipioField As Integer
        
        Private nroIntRegiaoMunicipioFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                ' Setting this property alone does not send it: a caller must also set
                ' codMunicKgid32Specified to True, otherwise the element is skipped on
                ' serialization.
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
                ' On deserialization the serializer sets this to True when the codMunicKgid32
                ' element is present, so False after reading means the element was absent, not
                ' that its value was 0.
                Me.codMunicKgid32FieldSpecified = value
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
                ' Order 1 places dadosSessao between codMunicKgid32 and nroIntRegiao in the
                ' serialized element sequence.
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
                ' Like codMunicKgid32, this value is written only when nroIntRegiaoSpecified is
                ' also True, for example nroIntRegiao = 5 with the flag left False produces no
                ' element.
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
                ' Same pairing rule as the other integers: the value travels only together with a
                ' True nroIntRegiaoMunicipioSpecified.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class municipioRegiaoEquipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A String element, so it has no Specified flag; Nothing omits the element, while an
        ''' assigned string, including an empty one, is written.
        ''' </summary>
        Private codMunicENomeMunicField As String
        
        Private codMunicKgid32Field As Integer
        
        Private codMunicKgid32FieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' A Boolean defaults to False, so without the paired Specified flag a receiver could not
        ''' tell an absent value from an explicit False.
        ''' </summary>
        Private municipioFiscalizacaoAbertaField As Boolean
        
        ''' <summary>
        ''' Must be True for municipioFiscalizacaoAberta to be written; for example, sending an
        ''' explicit False needs the value False and this flag True together.
        ''' </summary>
        Private municipioFiscalizacaoAbertaFieldSpecified As Boolean
        
        Private municipioRegiaoEquipeField As Boolean
        
        Private municipioRegiaoEquipeFieldSpecified As Boolean
        
        Private nroIntMunRegiaoEquField As Integer
        
        Private nroIntMunRegiaoEquFieldSpecified As Boolean
        
        Private nroIntRegiaoEquipeField As Integer
        
        Private nroIntRegiaoEquipeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunicENomeMunic() As String
            Get
                Return Me.codMunicENomeMunicField
            End Get
            Set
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
                ' Assigning True here still sends nothing until
                ' municipioFiscalizacaoAbertaSpecified is set to True as well.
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
                ' Raising a separate notification for the flag lets listeners react to the element
                ' being included or dropped, independently of its value.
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
                ' Same Boolean-plus-flag rule: the value is serialized only while
                ' municipioRegiaoEquipeSpecified is True.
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
                ' Order 5 puts this integer after the two Boolean elements; it is written only
                ' when nroIntMunRegiaoEquSpecified is True.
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
                ' Last element in the sequence at Order 6, subject to the same Specified pairing
                ' as the other integers.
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
        
        ''' <summary>
        ''' As in the other classes, each setter raises this event with its own name, including the
        ''' Specified setters, so one logical change made through both properties produces two
        ''' notifications.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiao.caf.teltalix.com/")>  _
    Public Class consultaRegiaoPorAnoResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for the single return element of this message, handled exactly like the
        ''' return in the first class.
        ''' </summary>
        Private returnField As regiaoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As regiaoED
            Get
                Return Me.returnField
            End Get
            Set
                ' Storing before raising keeps handlers consistent with the new return value; the
                ' event carries the literal name "return", matching the bracket-escaped property
                ' name without its brackets.
                Me.returnField = value
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own copy of this helper and event, so notifications from one
        ''' object never reach listeners attached to another.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
