' Defines the XML shapes that a SOAP client exchanges with a remote service. The data classes
' serialize to elements in the service namespace, and the message-contract classes wrap them into
' request and response bodies. Data classes such as midiaED keep each value in a private field
' behind a property. Each setter stores the value and then raises PropertyChanged with the
' property's name, so bound views can refresh. Numeric members of midiaED pair with a Specified
' flag that decides whether their element is written at all. Requests carry complementacaoFiscED
' and propriedadesLista instances as arg0 and arg1, and responses hand results back in a member
' named return.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ComplementacaoFiscalizacaoWS
    
    ''' <summary>
    ''' midiaED holds strings, a Short code, several Integer values and nested avaliacaoED,
    ''' controlePropriedades and sessionED objects. The XmlType namespace places the type in the
    ''' service schema. The Order values 0 through 13 fix the sequence in which elements are written
    ''' and expected. XmlSerializer rejects the type if any serialized member lacks an Order once
    ''' others have one, so a new serialized property needs its own unused number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class midiaED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A nested object is written as a child element. Its XmlElement mapping is not nullable,
        ''' so a Nothing value leaves the element out instead of writing a nil marker.
        ''' </summary>
        Private avaliacaoEDField As avaliacaoED
        
        ''' <summary>
        ''' The text is sent as the element's content. The serializer escapes XML-special characters
        ''' but applies no other encoding to what the caller puts here.
        ''' </summary>
        Private blobMidiaWField As String
        
        ''' <summary>
        ''' Like the other String fields, it has no Specified flag. Nothing means no element, and
        ''' any other value is written as given.
        ''' </summary>
        Private caminhoArquivoField As String
        
        ''' <summary>
        ''' Short limits the code to the range -32768 through 32767. An incoming value outside that
        ''' range makes deserialization fail rather than being truncated.
        ''' </summary>
        Private codGddTipoMidiaField As Short
        
        ''' <summary>
        ''' This flag is paired with codGddTipoMidiaField. XmlSerializer writes the codGddTipoMidia
        ''' element only while the flag is True, and it sets the flag to True when the element
        ''' appears in incoming XML. Left at its default False, even a non-zero code is dropped from
        ''' the message.
        ''' </summary>
        Private codGddTipoMidiaFieldSpecified As Boolean
        
        ''' <summary>
        ''' This is a nested object serialized under the element name controlePropriedades, which
        ''' comes from the property name because the attribute gives no explicit name.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' The field type is sessionED, but the element is named dadosSessao, after the property
        ''' rather than the type.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private indRelatorioField As String
        
        Private nomeArquivoField As String
        
        ''' <summary>
        ''' Each remaining Integer field has a matching FieldSpecified flag that follows the same
        ''' rule as codGddTipoMidiaFieldSpecified. Assigning a number without also setting its flag
        ''' sends nothing for it.
        ''' </summary>
        Private nroIntAvaliacaoField As Integer
        
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        Private nroIntComplementacaoFiscField As Integer
        
        Private nroIntComplementacaoFiscFieldSpecified As Boolean
        
        Private nroIntExpedienteField As Integer
        
        Private nroIntExpedienteFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        Private nroIntMidiaField As Integer
        
        Private nroIntMidiaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer caps the value at 2147483647. A larger number in incoming XML causes a
        ''' deserialization failure.
        ''' </summary>
        Private tamanho_midiaField As Integer
        
        Private tamanho_midiaFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property avaliacaoED() As avaliacaoED
            Get
                ' Getters return the field directly, with no side effects and no event. Only
                ' setters notify listeners.
                Return Me.avaliacaoEDField
            End Get
            Set
                Me.avaliacaoEDField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one, so listeners can see repeated notifications. The string must match the
                ' property name exactly, or bound controls will not pick up the change.
                Me.RaisePropertyChanged("avaliacaoED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property blobMidiaW() As String
            Get
                Return Me.blobMidiaWField
            End Get
            Set
                Me.blobMidiaWField = value
                Me.RaisePropertyChanged("blobMidiaW")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property caminhoArquivo() As String
            Get
                Return Me.caminhoArquivoField
            End Get
            Set
                Me.caminhoArquivoField = value
                Me.RaisePropertyChanged("caminhoArquivo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property codGddTipoMidia() As Short
            Get
                Return Me.codGddTipoMidiaField
            End Get
            Set
                ' Setting the code does not touch codGddTipoMidiaSpecified. For example,
                ' codGddTipoMidia = 4 with the flag set to True yields a codGddTipoMidia element
                ' holding 4, while the same 4 with the flag left False yields no element.
                Me.codGddTipoMidiaField = value
                Me.RaisePropertyChanged("codGddTipoMidia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoMidiaSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. It only steers whether
                ' codGddTipoMidia is emitted, and changing it raises PropertyChanged under its own
                ' name.
                Return Me.codGddTipoMidiaFieldSpecified
            End Get
            Set
                Me.codGddTipoMidiaFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoMidiaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Assigning a different sessionED replaces the reference and notifies. Edits made
                ' inside the existing sessionED object do not pass through this setter and raise
                ' nothing here.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property indRelatorio() As String
            Get
                ' A Nothing value leaves the indRelatorio element out entirely, because the String
                ' has no Specified flag to override that.
                Return Me.indRelatorioField
            End Get
            Set
                Me.indRelatorioField = value
                Me.RaisePropertyChanged("indRelatorio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nomeArquivo() As String
            Get
                Return Me.nomeArquivoField
            End Get
            Set
                Me.nomeArquivoField = value
                Me.RaisePropertyChanged("nomeArquivo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntAvaliacao() As Integer
            Get
                Return Me.nroIntAvaliacaoField
            End Get
            Set
                Me.nroIntAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntAvaliacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoSpecified() As Boolean
            Get
                ' After deserialization, this flag reports whether nroIntAvaliacao was present in
                ' the XML. That is the only way to tell a real 0 from an absent value, since both
                ' leave the Integer at 0.
                Return Me.nroIntAvaliacaoFieldSpecified
            End Get
            Set
                Me.nroIntAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property nroIntComplementacaoFisc() As Integer
            Get
                Return Me.nroIntComplementacaoFiscField
            End Get
            Set
                ' As with the other keys, assign nroIntComplementacaoFiscSpecified = True
                ' alongside the number, or the value stays local and is never sent.
                Me.nroIntComplementacaoFiscField = value
                Me.RaisePropertyChanged("nroIntComplementacaoFisc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntComplementacaoFiscSpecified() As Boolean
            Get
                Return Me.nroIntComplementacaoFiscFieldSpecified
            End Get
            Set
                Me.nroIntComplementacaoFiscFieldSpecified = value
                Me.RaisePropertyChanged("nroIntComplementacaoFiscSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property nroIntExpediente() As Integer
            Get
                Return Me.nroIntExpedienteField
            End Get
            Set
                Me.nroIntExpedienteField = value
                Me.RaisePropertyChanged("nroIntExpediente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntExpedienteSpecified() As Boolean
            Get
                Return Me.nroIntExpedienteFieldSpecified
            End Get
            Set
                Me.nroIntExpedienteFieldSpecified = value
                Me.RaisePropertyChanged("nroIntExpedienteSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntMidia() As Integer
            Get
                Return Me.nroIntMidiaField
            End Get
            Set
                ' nroIntMidia behaves like the other Integer keys. Its default 0 is never written
                ' unless nroIntMidiaSpecified is set.
                Me.nroIntMidiaField = value
                Me.RaisePropertyChanged("nroIntMidia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMidiaSpecified() As Boolean
            Get
                Return Me.nroIntMidiaFieldSpecified
            End Get
            Set
                Me.nroIntMidiaFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMidiaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property tamanho_midia() As Integer
            Get
                Return Me.tamanho_midiaField
            End Get
            Set
                ' The size is stored exactly as given; nothing here checks it against the length
                ' of blobMidiaW or any other member.
                Me.tamanho_midiaField = value
                Me.RaisePropertyChanged("tamanho_midia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tamanho_midiaSpecified() As Boolean
            Get
                Return Me.tamanho_midiaFieldSpecified
            End Get
            Set
                Me.tamanho_midiaFieldSpecified = value
                Me.RaisePropertyChanged("tamanho_midiaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters behave the same with
            ' or without listeners. Handlers run synchronously inside the setter, so an exception
            ' in a handler surfaces from the property assignment. That includes assignments
            ' XmlSerializer makes while reading a response.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' crescente has no Specified flag, so it is always written, False included. ordem pairs
        ''' this Boolean with the propriedade string and is used as the item type of
        ''' propriedadesLista.ordenacao.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' This string is sent as given; nothing here checks it against the property names of any
        ''' other type.
        ''' </summary>
        Private propriedadeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                ' Changing the Boolean raises this ordem's own event only. A propriedadesLista
                ' holding the item is not notified.
                Me.crescenteField = value
                Me.RaisePropertyChanged("crescente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property propriedade() As String
            Get
                Return Me.propriedadeField
            End Get
            Set
                Me.propriedadeField = value
                Me.RaisePropertyChanged("propriedade")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class declares its own event and raiser, and nothing is shared between classes
            ' or instances. A handler must therefore be attached to every object it should watch.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The array is mapped with XmlElement rather than XmlArray, so each entry becomes a
        ''' sibling ordenacao element with no enclosing wrapper. IsNullable makes a Nothing entry
        ''' serialize as an empty element marked xsi:nil rather than being skipped. For example, two
        ''' entries with the second Nothing produce one ordenacao holding crescente and propriedade,
        ''' followed by one nil ordenacao.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' primeiro and quantidade have no Specified flags, so both are always written, as 0 when
        ''' never set.
        ''' </summary>
        Private primeiroField As Integer
        
        Private quantidadeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                ' The setter stores the caller's array reference, so later changes to its items
                ' show up here without a new notification. Only replacing the whole array raises
                ' PropertyChanged.
                Me.ordenacaoField = value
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
                ' Any Integer, including negative values, is accepted and sent unchanged; no range
                ' check is made against quantidade or the ordenacao length.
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
                ' quantidade is written after primeiro because of its Order 2, whatever order the
                ' caller assigns them in.
                Me.quantidadeField = value
                Me.RaisePropertyChanged("quantidade")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Notifications from the ordem items inside ordenacao do not pass through this raiser.
            ' Watching sort changes means subscribing to each ordem.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class lista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' lista carries the same two values as listaRequest, arg0 then arg1. Here they are an XML
        ''' type with change-notifying properties rather than a message body.
        ''' </summary>
        Private arg0Field As complementacaoFiscED
        
        ''' <summary>
        ''' The Order of 1 places arg1 after arg0 in the XML, matching the member order of
        ''' listaRequest.
        ''' </summary>
        Private arg1Field As propriedadesLista
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As complementacaoFiscED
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
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Replacing arg1 raises arg1 here. Changes inside the propriedadesLista object raise
            ' only that object's event, not this one.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' The parameterless constructor lets the serializer create the instance before filling
            ' members while reading a message. Without it, the class cannot be deserialized.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As complementacaoFiscED)
            MyBase.New
            ' IsWrapped puts arg0 inside a consultaSimples wrapper element in the service
            ' namespace. The XmlElement attribute writes arg0 itself in unqualified form.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public [return] As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' Incoming XML must match WrapperName, consultaSimplesResponse, not this class name.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As complementacaoFiscED)
            MyBase.New
            ' The brackets escape the VB keyword Return. This lets both the member and its XML
            ' element be named return.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' Each array item becomes its own arg0 element directly under the excluiLista wrapper.
            ' This is because the field uses XmlElement named arg0 instead of an array wrapper
            ' element.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As complementacaoFiscED)
            MyBase.New
            ' The constructor keeps the caller's array itself, not a copy. Items changed after
            ' construction but before the message is written go into the request.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        '''<remarks/>
        Public Sub New()
            ' The class has no body members, so the matching response is only an empty
            ' excluiListaResponse wrapper and carries no result back to the caller.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' Carries a single complementacaoFiscED as arg0 inside an exclui wrapper, unlike
            ' excluiListaRequest, which repeats arg0 for each item.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As complementacaoFiscED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' The body has the same shape as excluiRequest; only the wrapper name, inclui, differs
            ' between the two messages.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As complementacaoFiscED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public [return] As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' The response returns a complementacaoFiscED under the incluiResponse wrapper, so the
            ' caller receives an object back from inclui.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As complementacaoFiscED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiCoordenador", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiCoordenadorRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' Sends one complementacaoFiscED as arg0 inside an incluiCoordenador wrapper, with the
            ' same element form as inclui.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As complementacaoFiscED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As complementacaoFiscED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As propriedadesLista
        
        '''<remarks/>
        Public Sub New()
            ' Both body members sit under the lista wrapper with Order 0 then 1, so arg0 is always
            ' written before arg1. Swapping the Order values changes the element sequence the
            ' service receives.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As complementacaoFiscED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As complementacaoFiscED
        
        '''<remarks/>
        Public Sub New()
            ' Results arrive as repeated return elements with no enclosing array element. Each one
            ' is deserialized into one complementacaoFiscED of this array.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As complementacaoFiscED)
            MyBase.New
            ' Stores the given array reference as the result without copying or checking it.
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
