' Defines the SOAP messages and a WCF client for a remote service that works on
' municipioRegiaoEquipeED records through four operations: acertaLista, excluiLista,
' validaDesassociacao and validaDesassociacaoRegiaoEquipe. Each plain client method copies its
' arguments into a wrapped request message and sends it through the channel that ClientBase builds
' for the MunicipioRegiaoEquipeRNImpl contract. It then hands back the reply's single return
' member, or nothing for excluiLista. The message classes fix the wrapper names, namespace and
' body order so the XML matches what the service expects. A second set of XmlSerializer classes
' describes the same wrapper elements and a regiaoMunicipioED record, and every property setter in
' those classes raises PropertyChanged.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MunicipioRegiaoEquipeWS
    
    ''' <summary>
    ''' With IsWrapped true, arg0 and arg1 are written inside a single acertaLista element in the
    ''' service namespace, in Order 0 then 1, so changing an Order value changes the XML the service
    ''' receives. The XmlElement name on the array maps each item to its own sibling arg0 element
    ''' with no enclosing list element, so a three-item array becomes three arg0 elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="acertaLista", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class acertaListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As municipioRegiaoEquipeED
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As regiaoEquipeED
        
        '''<remarks/>
        Public Sub New()
            ' Leaves arg0 and arg1 as Nothing; the client's flat acertaLista fills both fields
            ' after calling this constructor.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As municipioRegiaoEquipeED, ByVal arg1 As regiaoEquipeED)
            MyBase.New
            ' Stores the caller's array reference, not a copy, so changes made to that array
            ' before the send appear in the outgoing message.
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="acertaListaResponse", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class acertaListaResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As municipioRegiaoEquipeED
        
        '''<remarks/>
        Public Sub New()
            ' The reply wrapper is acertaListaResponse, whose repeated return elements are
            ' collected into the bracketed [return] array; the brackets only escape the Return
            ' keyword.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As municipioRegiaoEquipeED)
            MyBase.New
            ' Keeps the given array reference as the message's return value.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As municipioRegiaoEquipeED
        
        '''<remarks/>
        Public Sub New()
            ' The excluiLista request carries one body member: the list of records as repeated
            ' arg0 elements.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As municipioRegiaoEquipeED)
            MyBase.New
            ' Stores the array reference; an empty array adds no arg0 elements to the body.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaResponse1
        
        '''<remarks/>
        Public Sub New()
            ' The reply body for excluiLista has no members, only the empty excluiListaResponse
            ' wrapper. The trailing 1 separates this message class from the excluiListaResponse
            ' XML type further down, and the flat excluiLista client method receives this object
            ' and discards it.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="validaDesassociacao", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaDesassociacaoRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioRegiaoEquipeED
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As regiaoED
        
        '''<remarks/>
        Public Sub New()
            ' Unlike the list operations, validaDesassociacao sends a single record in arg0 and a
            ' regiaoED in arg1, both as unqualified child elements in Order 0 and 1.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioRegiaoEquipeED, ByVal arg1 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
            ' Both members are plain references; passing Nothing for either leaves that element
            ' out of the request.
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="validaDesassociacaoResponse", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaDesassociacaoResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As municipioRegiaoEquipeED
        
        '''<remarks/>
        Public Sub New()
            ' The reply carries one municipioRegiaoEquipeED as its return element, which the flat
            ' validaDesassociacao method hands back to the caller.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As municipioRegiaoEquipeED)
            MyBase.New
            ' Stores the returned record reference unchanged.
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="validaDesassociacaoRegiaoEquipe", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaDesassociacaoRegiaoEquipeRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As municipioRegiaoEquipeED
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As equipeED
        
        '''<remarks/>
        Public Sub New()
            ' Same shape as validaDesassociacaoRequest except for the wrapper name and the type of
            ' arg1, which here is equipeED instead of regiaoED.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As municipioRegiaoEquipeED, ByVal arg1 As equipeED)
            MyBase.New
            Me.arg0 = arg0
            ' The order of these assignments has no effect; the serialized order comes from the
            ' Order values on the fields.
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ServiceModel.MessageContractAttribute(WrapperName:="validaDesassociacaoRegiaoEquipeResponse", WrapperNamespace:="http://municipioregiaoequipe.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaDesassociacaoRegiaoEquipeResponse1
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As municipioRegiaoEquipeED
        
        '''<remarks/>
        Public Sub New()
            ' Reply for validaDesassociacaoRegiaoEquipe, carrying one municipioRegiaoEquipeED in
            ' its return element.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As municipioRegiaoEquipeED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class regiaoMunicipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing value for codMunicKgid32. An Integer cannot be Nothing, so on its own it cannot
        ''' tell a sent zero apart from a missing element; the flag below makes that distinction.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        ''' <summary>
        ''' XmlSerializer writes codMunicKgid32 only while this flag is True, and sets it to True
        ''' when the element is read. For example, setting codMunicKgid32 to 42 while the flag stays
        ''' False sends no codMunicKgid32 element at all.
        ''' </summary>
        Private codMunicKgid32FieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference field, so no Specified flag is needed: when it is Nothing, the dadosSessao
        ''' element is left out.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private nroIntRegiaoField As Integer
        
        ''' <summary>
        ''' Same Specified rule as codMunicKgid32FieldSpecified, applied to nroIntRegiao.
        ''' </summary>
        Private nroIntRegiaoFieldSpecified As Boolean
        
        Private nroIntRegiaoMunicipioField As Integer
        
        ''' <summary>
        ''' Same Specified rule, applied to nroIntRegiaoMunicipio.
        ''' </summary>
        Private nroIntRegiaoMunicipioFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunicKgid32() As Integer
            Get
                ' Elements are written in Order 0 to 3: codMunicKgid32, dadosSessao, nroIntRegiao
                ' and nroIntRegiaoMunicipio.
                Return Me.codMunicKgid32Field
            End Get
            Set
                ' Setting the value does not touch codMunicKgid32Specified, so callers must set
                ' both for the value to be sent.
                Me.codMunicKgid32Field = value
                ' Raised on every assignment, even when the new value equals the old one, because
                ' there is no comparison first.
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
                ' The flag has its own change notification, named with the Specified suffix.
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
                ' Does not set nroIntRegiaoSpecified; the value is dropped from the XML unless
                ' that flag is also True.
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
                ' Does not set nroIntRegiaoMunicipioSpecified; both must be assigned for the
                ' element to be written.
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
        
        ''' <summary>
        ''' Shared by every setter of this class; handlers receive the instance as sender and the
        ''' property name in the event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, and handlers run synchronously
            ' on the thread that runs the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class acertaLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XML type for the acertaLista element, with the same two members as acertaListaRequest:
        ''' arg0 as repeated elements in Order 0 and arg1 in Order 1.
        ''' </summary>
        Private arg0Field() As municipioRegiaoEquipeED
        
        Private arg1Field As regiaoEquipeED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As municipioRegiaoEquipeED()
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Only replacing the whole array raises a notification; changing items inside the
                ' existing array raises none.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property arg1() As regiaoEquipeED
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                ' Raised for every assignment, including Nothing.
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class excluiListaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This class has no properties, so it maps an empty element and nothing in it ever raises
        ''' this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class validaDesassociacaoResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the single return element of the validaDesassociacao reply in this XML-type form.
        ''' </summary>
        Private returnField As municipioRegiaoEquipeED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As municipioRegiaoEquipeED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The notification uses "return" without brackets, which matches the property name
                ' as reflection reports it.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class validaDesassociacao
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XML type for the validaDesassociacao element: one municipioRegiaoEquipeED in Order 0 and
        ''' a regiaoED in Order 1.
        ''' </summary>
        Private arg0Field As municipioRegiaoEquipeED
        
        Private arg1Field As regiaoED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As municipioRegiaoEquipeED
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
        Public Property arg1() As regiaoED
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                ' Each setter raises a notification named after its own property, so listeners can
                ' tell arg0 changes from arg1 changes.
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class MunicipioRegiaoEquipeRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl)
        Implements TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl
        
        ''' <summary>
        ''' ClientBase takes the endpoint for this contract from the application's configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Selects the named endpoint element from configuration.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Uses the named endpoint configuration but replaces its address with the given
            ' string.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Same as the string overload, but the address is given as an EndpointAddress object.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Builds the client from a binding and address supplied in code, without reading
            ' endpoint configuration.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from the default IntelliSense list by the Advanced setting. It sends an already
        ''' built message straight through the ClientBase channel, and any communication error or
        ''' SOAP fault propagates to the caller, since no handler surrounds the call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function acertaLista(ByVal request As TELLEREN.MunicipioRegiaoEquipeWS.acertaListaRequest) As TELLEREN.MunicipioRegiaoEquipeWS.acertaListaResponse Implements TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl.acertaLista
            Return MyBase.Channel.acertaLista(request)
        End Function
        
        ''' <summary>
        ''' For example, three records and one regiaoEquipeED produce one acertaLista element with
        ''' three arg0 children and one arg1. The method returns whatever array the reply's return
        ''' elements contain.
        ''' </summary>
        Public Function acertaLista(ByVal arg0() As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED, ByVal arg1 As TELLEREN.MunicipioRegiaoEquipeWS.regiaoEquipeED) As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED()
            Dim inValue As TELLEREN.MunicipioRegiaoEquipeWS.acertaListaRequest = New TELLEREN.MunicipioRegiaoEquipeWS.acertaListaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Casting to the contract interface dispatches to the method that implements it, the
            ' message-level acertaLista above, so every call reaches the channel through that one
            ' path.
            Dim retVal As TELLEREN.MunicipioRegiaoEquipeWS.acertaListaResponse = CType(Me,TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl).acertaLista(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' The interface's excluiLista is implemented under this longer name, while the name
        ''' excluiLista belongs to the flat Sub. Code holding a prebuilt request must call it by
        ''' this name or through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MunicipioRegiaoEquipeWS_MunicipioRegiaoEquipeRNImpl_excluiLista(ByVal request As TELLEREN.MunicipioRegiaoEquipeWS.excluiListaRequest) As TELLEREN.MunicipioRegiaoEquipeWS.excluiListaResponse1 Implements TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl.excluiLista
            Return MyBase.Channel.excluiLista(request)
        End Function
        
        Public Sub excluiLista(ByVal arg0() As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED)
            Dim inValue As TELLEREN.MunicipioRegiaoEquipeWS.excluiListaRequest = New TELLEREN.MunicipioRegiaoEquipeWS.excluiListaRequest()
            inValue.arg0 = arg0
            ' The empty reply is assigned but not used. A failed call still throws from the
            ' channel, so returning normally means the service answered.
            Dim retVal As TELLEREN.MunicipioRegiaoEquipeWS.excluiListaResponse1 = CType(Me,TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl).excluiLista(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of validaDesassociacao; it passes the request to the channel
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function validaDesassociacao(ByVal request As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRequest) As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoResponse1 Implements TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl.validaDesassociacao
            Return MyBase.Channel.validaDesassociacao(request)
        End Function
        
        ''' <summary>
        ''' Wraps one record and one regiaoED into a request and returns the single record from the
        ''' reply.
        ''' </summary>
        Public Function validaDesassociacao(ByVal arg0 As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED, ByVal arg1 As TELLEREN.MunicipioRegiaoEquipeWS.regiaoED) As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED
            Dim inValue As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRequest = New TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Goes through the interface cast so that the message-level overload, not this flat
            ' one, handles the send.
            Dim retVal As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoResponse1 = CType(Me,TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl).validaDesassociacao(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of validaDesassociacaoRegiaoEquipe, forwarded directly to the channel
        ''' proxy.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function validaDesassociacaoRegiaoEquipe(ByVal request As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRegiaoEquipeRequest) As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRegiaoEquipeResponse1 Implements TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl.validaDesassociacaoRegiaoEquipe
            Return MyBase.Channel.validaDesassociacaoRegiaoEquipe(request)
        End Function
        
        ''' <summary>
        ''' Same flow as validaDesassociacao, but with an equipeED as the second argument and a
        ''' different wrapper element name.
        ''' </summary>
        Public Function validaDesassociacaoRegiaoEquipe(ByVal arg0 As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED, ByVal arg1 As TELLEREN.MunicipioRegiaoEquipeWS.equipeED) As TELLEREN.MunicipioRegiaoEquipeWS.municipioRegiaoEquipeED
            Dim inValue As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRegiaoEquipeRequest = New TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRegiaoEquipeRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Dispatches through the interface to the overload that calls MyBase.Channel.
            Dim retVal As TELLEREN.MunicipioRegiaoEquipeWS.validaDesassociacaoRegiaoEquipeResponse1 = CType(Me,TELLEREN.MunicipioRegiaoEquipeWS.MunicipioRegiaoEquipeRNImpl).validaDesassociacaoRegiaoEquipe(inValue)
            Return retVal.[return]
        End Function
    End Class
End Namespace
