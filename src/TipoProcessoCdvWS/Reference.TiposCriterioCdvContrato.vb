Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace TipoProcessoCdvWS
    
    ''' <summary>
    ''' Carries a criterion number together with the session block in XML messages of the service's
    ''' namespace. Each setter stores the value first and then raises PropertyChanged with the
    ''' property's own name, so listeners are notified on every assignment, even when the new value
    ''' equals the old one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class criterioFiscCdvED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the session block sent as the first element. When it is Nothing, XmlSerializer
        ''' leaves the dadosSessao element out of the message rather than writing an empty one.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscCdvField As Integer
        
        ''' <summary>
        ''' Companion flag for nroIntCritFiscCdvField. Under the XmlSerializer convention of a
        ''' matching "Specified" member, the value element is written only when this flag is True,
        ''' and it is set to True when the element arrives.
        ''' </summary>
        Private nroIntCritFiscCdvFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unqualified form writes the element without a namespace prefix, and Order fixes its
        ''' position, so dadosSessao always comes before nroIntCritFiscCdv in the serialized
        ''' sequence.
        ''' </summary>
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
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so an unset value reads as 0. Assigning a number here does
        ''' not send it by itself: the caller must also set nroIntCritFiscCdvSpecified to True, or
        ''' the element is dropped. For example, setting 15 while the flag stays False sends no
        ''' number at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property nroIntCritFiscCdv() As Integer
            Get
                Return Me.nroIntCritFiscCdvField
            End Get
            Set
                Me.nroIntCritFiscCdvField = value
                Me.RaisePropertyChanged("nroIntCritFiscCdv")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer reads it to decide
        ''' whether nroIntCritFiscCdv is written, and it reports in it whether that element was
        ''' present in a received message.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCdvSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCdvFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscCdvFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCdvSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by RaisePropertyChanged after each setter has stored its value. Handlers
        ''' therefore read the new value when they call back into the getter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent does nothing when no handler is attached, so setters work
        ''' unchanged on instances nobody observes. Being Protected, a derived class can raise the
        ''' same notification for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same members, element order and Specified handling as criterioFiscCdvED, but it serializes
    ''' under its own XML type name. An instance of one cannot be passed where the other is
    ''' expected, even though the fields match one for one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioCdvED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Defaults to 0 until assigned. Like the other criterion number, it is serialized only
        ''' while nroIntCritFiscCdvFieldSpecified is True.
        ''' </summary>
        Private nroIntCritFiscCdvField As Integer
        
        Private nroIntCritFiscCdvFieldSpecified As Boolean
        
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
        Public Property nroIntCritFiscCdv() As Integer
            Get
                Return Me.nroIntCritFiscCdvField
            End Get
            Set
                Me.nroIntCritFiscCdvField = value
                Me.RaisePropertyChanged("nroIntCritFiscCdv")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCdvSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCdvFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscCdvFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCdvSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no serializable members here, so an instance is written as an empty element
    ''' wherever a dadosSessao property refers to it. Only its change-notification plumbing is
    ''' present.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Links a destination-type code to a vehicle criterion. Unlike the other criterion types,
    ''' dadosSessao sits second, with Order 1, so the element sequence is codGddTipoDestino,
    ''' dadosSessao, nroIntCritFiscVei, nroIntTipoDestinoCritVei. Each of the three value members
    ''' has its own Specified flag that gates it independently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class veiTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Short, so only values from -32768 to 32767 fit. It is written only while
        ''' codGddTipoDestinoFieldSpecified is True.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscVeiField As Integer
        
        Private nroIntCritFiscVeiFieldSpecified As Boolean
        
        Private nroIntTipoDestinoCritVeiField As Integer
        
        Private nroIntTipoDestinoCritVeiFieldSpecified As Boolean
        
        ''' <summary>
        ''' Because this element has Order 0, it is written ahead of the session block whenever its
        ''' Specified flag is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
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
        
        ''' <summary>
        ''' Setting the criterion number without nroIntCritFiscVeiSpecified leaves it out of the
        ''' message, exactly as with the other value members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscVei() As Integer
            Get
                Return Me.nroIntCritFiscVeiField
            End Get
            Set
                Me.nroIntCritFiscVeiField = value
                Me.RaisePropertyChanged("nroIntCritFiscVei")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscVeiSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscVeiFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscVeiSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element in the sequence. For example, with only this flag and
        ''' codGddTipoDestinoSpecified set, a message carries codGddTipoDestino, then dadosSessao if
        ''' it is not Nothing, then this number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritVei() As Integer
            Get
                Return Me.nroIntTipoDestinoCritVeiField
            End Get
            Set
                Me.nroIntTipoDestinoCritVeiField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritVei")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritVeiSpecified() As Boolean
            Get
                Return Me.nroIntTipoDestinoCritVeiFieldSpecified
            End Get
            Set
                Me.nroIntTipoDestinoCritVeiFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritVeiSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no serializable members, so it travels as an empty element and carries only change
    ''' notification.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Like tipoProcessoCriterioFptED, it declares no data members here, so an instance is
    ''' serialized as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class autorizacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Client-side contract for the process-type service. ConfigurationName is the name an endpoint
    ''' entry in the application configuration must use for a client of this contract to find its
    ''' address and binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="TipoProcessoCdvWS.TipoProcessoCdvRNImpl", Namespace:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Interface TipoProcessoCdvRNImpl
        
        ''' <summary>
        ''' XmlSerializerFormat makes the channel use XmlSerializer. That is why the XmlElement
        ''' Order and Specified conventions on the types above govern the wire format. An empty
        ''' Action sends no specific SOAP action, and ReplyAction "*" accepts a reply whatever
        ''' action it carries.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function alteraQtdItemCdv(ByVal request As alteraQtdItemCdvRequest) As alteraQtdItemCdvResponse1
        
        ''' <summary>
        ''' MessageParameter names the response's result part "return", so the reply's element must
        ''' use that name to be matched to this call's result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaTipoProcessoQtdItemCdv(ByVal request As listaTipoProcessoQtdItemCdvRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoProcessoQtdItemCdvResponse
        
        ''' <summary>
        ''' Follows the same request/response pattern as the other operations: one request message
        ''' in and one response message out, both serialized with XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaTipoProcessoDisponiveisCdv(ByVal request As listaTipoProcessoDisponiveisCdvRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoProcessoDisponiveisCdvResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaAssociadosCdv(ByVal request As listaAssociadosCdvRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaAssociadosCdvResponse
        
        ''' <summary>
        ''' Its response type carries the "1" suffix, as does the one for alteraQtdItemCdv. Callers
        ''' must use that type, not a similarly named one without the suffix, to read the result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function associaTipoCriterioCdv(ByVal request As associaTipoCriterioCdvRequest) As associaTipoCriterioCdvResponse1
    End Interface

End Namespace
