Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace ObsEncaminhamentoWS
    
    ''' <summary>
    ''' Holds an ordem array plus the integers primeiro and quantidade, serialized in that order
    ''' under this service's XML namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serialized as repeated ordenacao elements without a wrapper. Nothing entries are written
        ''' as nil elements because IsNullable is True, and a Nothing array writes nothing.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' These integers have no Specified flag, so 0 is sent when they are unset.
        ''' </summary>
        Private primeiroField As Integer
        
        Private quantidadeField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                ' Returns the array itself, so changing its items raises no PropertyChanged.
                Return Me.ordenacaoField
            End Get
            Set
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property primeiro() As Integer
            Get
                Return Me.primeiroField
            End Get
            Set
                ' Stored as given, negative values included.
                Me.primeiroField = value
                Me.RaisePropertyChanged("primeiro")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property quantidade() As Integer
            Get
                Return Me.quantidadeField
            End Get
            Set
                Me.quantidadeField = value
                Me.RaisePropertyChanged("quantidade")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by each setter after the field is stored. With no handlers, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a property name and the crescente flag, written in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/")>  _
    Public Class ordem
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Always serialized, False included.
        ''' </summary>
        Private crescenteField As Boolean
        
        Private propriedadeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                Me.crescenteField = value
                Me.RaisePropertyChanged("crescente")
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members, only the notification plumbing that every type here repeats.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped message contract for the altera reply. Its body is an empty alteraResponse element,
    ''' so altera returns nothing to read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps arg0 in an inclui element for the request body. This is the message the inclui
    ''' operation below takes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://obsencaminhamento.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        ''' <summary>
        ''' A public field without change notification, written as an unqualified element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://obsencaminhamento.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As obsEncaminhamentoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A convenience constructor. The parameterless one leaves arg0 as Nothing, which sends an
        ''' inclui element with no arg0 child.
        ''' </summary>
        Public Sub New(ByVal arg0 As obsEncaminhamentoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the contract name that an endpoint entry in configuration refers to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ObsEncaminhamentoWS.ObsEncaminhamentoRNImpl", Namespace:="http://obsencaminhamento.caf.teltalix.com/")>  _
    Public Interface ObsEncaminhamentoRNImpl
        
        ''' <summary>
        ''' Every operation sends an empty SOAP Action and accepts any reply action ("*"). Each uses
        ''' XmlSerializer instead of the DataContract serializer, which the XmlSerializer attributes
        ''' on the message types rely on.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function altera(ByVal request As alteraRequest) As alteraResponse1
        
        ''' <summary>
        ''' MessageParameter names the reply part return, matching the return element of the
        ''' response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        ''' <summary>
        ''' Unlike consultaSimples, consulta and inclui, these two, like altera, declare no named
        ''' return part.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        ''' <summary>
        ''' lista returns listaResponse rather than a type with a 1 suffix, and names its part
        ''' return like the query operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
    End Interface

End Namespace
