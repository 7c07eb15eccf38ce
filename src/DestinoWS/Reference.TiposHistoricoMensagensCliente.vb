' Defines the XML data types and message contracts for a remote SOAP service that returns lists of
' destinoED records, along with the client proxy that calls it. A caller passes a destinoED
' together with either a propriedadesLista or a fiscalizacaoED to one of DestinoRNImplClient's
' convenience methods. That method packs them into a wrapped request message, sends it through the
' System.ServiceModel channel and unwraps the destinoED array from the reply. The data classes
' keep values in private fields and raise PropertyChanged on every set. Each optional Integer is
' paired with a Specified flag that XmlSerializer checks before writing the element.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DestinoWS
    
    ''' <summary>
    ''' Carries a set of Integer identifiers plus session data, serialized in the service namespace.
    ''' Each Integer has a Boolean partner because an Integer defaults to 0, and the flag is the
    ''' only way to tell a missing value from a real zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class historicoAvaliacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Private backing fields that, within this class, are read and written only through their
        ''' properties, so every change passes through RaisePropertyChanged.
        ''' </summary>
        Private anoCodFiscOrigemField As Integer
        
        ''' <summary>
        ''' Specified flags start as False, so a new instance writes none of its Integer elements
        ''' until the caller sets each matching flag.
        ''' </summary>
        Private anoCodFiscOrigemFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference type with no Specified partner; when it is Nothing, XmlSerializer leaves the
        ''' dadosSessao element out.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private nroIntAvaliacaoField As Integer
        
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        Private nroIntAvaliacaoOrigemField As Integer
        
        Private nroIntAvaliacaoOrigemFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoOrigemField As Integer
        
        Private nroIntFiscalizacaoOrigemFieldSpecified As Boolean
        
        Private nroIntHistoricoAvaliacaoField As Integer
        
        Private nroIntHistoricoAvaliacaoFieldSpecified As Boolean
        
        Private seqCodFiscOrigemField As Integer
        
        Private seqCodFiscOrigemFieldSpecified As Boolean
        
        ''' <summary>
        ''' The Order values 0 to 6 fix the element sequence in the XML. XmlSerializer requires
        ''' every serialized member to carry an Order once any member does, so a new property needs
        ''' one too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property anoCodFiscOrigem() As Integer
            Get
                Return Me.anoCodFiscOrigemField
            End Get
            Set
                ' The setter stores the value and then notifies with no equality check, so
                ' assigning the same value again still raises PropertyChanged.
                Me.anoCodFiscOrigemField = value
                Me.RaisePropertyChanged("anoCodFiscOrigem")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer links this flag to anoCodFiscOrigem by its Specified suffix. When it is
        ''' False the element is skipped on write, and on read it is set to True if the element is
        ''' present. Example: anoCodFiscOrigem = 7 with this flag left False sends no element at
        ''' all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property anoCodFiscOrigemSpecified() As Boolean
            Get
                Return Me.anoCodFiscOrigemFieldSpecified
            End Get
            Set
                Me.anoCodFiscOrigemFieldSpecified = value
                Me.RaisePropertyChanged("anoCodFiscOrigemSpecified")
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
        Public Property nroIntAvaliacao() As Integer
            Get
                Return Me.nroIntAvaliacaoField
            End Get
            Set
                Me.nroIntAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting nroIntAvaliacao does not set this flag. Both must be set, for example
        ''' nroIntAvaliacao = 42 and nroIntAvaliacaoSpecified = True, or the value never reaches the
        ''' service.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoSpecified() As Boolean
            Get
                Return Me.nroIntAvaliacaoFieldSpecified
            End Get
            Set
                Me.nroIntAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntAvaliacaoOrigem() As Integer
            Get
                Return Me.nroIntAvaliacaoOrigemField
            End Get
            Set
                Me.nroIntAvaliacaoOrigemField = value
                Me.RaisePropertyChanged("nroIntAvaliacaoOrigem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoOrigemSpecified() As Boolean
            Get
                Return Me.nroIntAvaliacaoOrigemFieldSpecified
            End Get
            Set
                Me.nroIntAvaliacaoOrigemFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoOrigemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntFiscalizacaoOrigem() As Integer
            Get
                Return Me.nroIntFiscalizacaoOrigemField
            End Get
            Set
                Me.nroIntFiscalizacaoOrigemField = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoOrigem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoOrigemSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoOrigemFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoOrigemFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoOrigemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntHistoricoAvaliacao() As Integer
            Get
                Return Me.nroIntHistoricoAvaliacaoField
            End Get
            Set
                Me.nroIntHistoricoAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntHistoricoAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other flags, this one raises its own PropertyChanged notification, separate
        ''' from the one for nroIntHistoricoAvaliacao.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntHistoricoAvaliacaoSpecified() As Boolean
            Get
                Return Me.nroIntHistoricoAvaliacaoFieldSpecified
            End Get
            Set
                Me.nroIntHistoricoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntHistoricoAvaliacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property seqCodFiscOrigem() As Integer
            Get
                Return Me.seqCodFiscOrigemField
            End Get
            Set
                Me.seqCodFiscOrigemField = value
                Me.RaisePropertyChanged("seqCodFiscOrigem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqCodFiscOrigemSpecified() As Boolean
            Get
                Return Me.seqCodFiscOrigemFieldSpecified
            End Get
            Set
                Me.seqCodFiscOrigemFieldSpecified = value
                Me.RaisePropertyChanged("seqCodFiscOrigemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Public event required by INotifyPropertyChanged; every property setter in the class,
        ''' including the Specified flags, raises it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters also work on
            ' instances that nobody observes. Each call allocates a new PropertyChangedEventArgs.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a destinoED and a fiscalizacaoED under the element names arg0 and arg1 in the service
    ''' namespace. Both are reference types, so a Nothing value is omitted rather than guarded by a
    ''' Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class listaPorFiscalizacao
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As destinoED
        
        Private arg1Field As fiscalizacaoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As destinoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property arg1() As fiscalizacaoED
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the lista operation. IsWrapped puts the body inside a single lista
    ''' element containing arg0 and then arg1, in that Order. Its members are public fields, so
    ''' unlike the data classes it raises no change notifications.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://destino.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaRequest
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://destino.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As destinoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://destino.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As propriedadesLista
        
        ''' <summary>
        ''' Leaves both fields Nothing. DestinoRNImplClient.lista uses this constructor and then
        ''' fills the fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As destinoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://destino.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Brackets are needed because Return is a Visual Basic keyword. The XML element is named
        ''' return, and each repeated return element becomes one destinoED in the array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://destino.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's array reference as given.
        ''' </summary>
        Public Sub New(ByVal [return]() As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as listaResponse but wrapped in a listaPorFiscalizacaoResponse element. The two
    ''' replies are therefore told apart by their wrapper, even though both carry a destinoED array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaPorFiscalizacaoResponse", WrapperNamespace:="http://destino.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaPorFiscalizacaoResponse
        
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://destino.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy for the DestinoRNImpl contract built on ClientBase, which creates and owns the
    ''' channel. ClientBase implements IDisposable, so closing or disposing an instance releases
    ''' that channel.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DestinoRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.DestinoWS.DestinoRNImpl)
        Implements TELLEREN.DestinoWS.DestinoRNImpl
        
        ''' <summary>
        ''' Uses the endpoint configured for the DestinoRNImpl contract in the application
        ''' configuration; ClientBase fails if it cannot pick exactly one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint entry from configuration, taking its binding and address from
        ''' there.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding from the named configuration entry but replaces its address with
        ''' remoteAddress.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the contract member, hidden from IntelliSense by EditorBrowsable
        ''' Advanced. It forwards the request unchanged to the channel, which performs the SOAP call
        ''' and may throw communication or fault exceptions.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As TELLEREN.DestinoWS.listaRequest) As TELLEREN.DestinoWS.listaResponse Implements TELLEREN.DestinoWS.DestinoRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Convenience overload that packs arg0 and arg1 into a listaRequest, calls the
        ''' message-level lista, and hands back only the destinoED array from the reply.
        ''' </summary>
        Public Function lista(ByVal arg0 As destinoED, ByVal arg1 As propriedadesLista) As destinoED()
            Dim inValue As TELLEREN.DestinoWS.listaRequest = New TELLEREN.DestinoWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Casting to DestinoRNImpl routes the call through the interface member, which is
            ' implemented by the message-level overload above.
            Dim retVal As TELLEREN.DestinoWS.listaResponse = CType(Me,TELLEREN.DestinoWS.DestinoRNImpl).lista(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function listaPorFiscalizacao(ByVal request As TELLEREN.DestinoWS.listaPorFiscalizacaoRequest) As TELLEREN.DestinoWS.listaPorFiscalizacaoResponse Implements TELLEREN.DestinoWS.DestinoRNImpl.listaPorFiscalizacao
            Return MyBase.Channel.listaPorFiscalizacao(request)
        End Function
        
        ''' <summary>
        ''' Same flow as lista, but for the listaPorFiscalizacao operation with a fiscalizacaoED as
        ''' the second argument.
        ''' </summary>
        Public Function listaPorFiscalizacao(ByVal arg0 As destinoED, ByVal arg1 As fiscalizacaoED) As destinoED()
            Dim inValue As TELLEREN.DestinoWS.listaPorFiscalizacaoRequest = New TELLEREN.DestinoWS.listaPorFiscalizacaoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.DestinoWS.listaPorFiscalizacaoResponse = CType(Me,TELLEREN.DestinoWS.DestinoRNImpl).listaPorFiscalizacao(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
