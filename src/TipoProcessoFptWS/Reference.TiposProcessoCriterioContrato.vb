Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace TipoProcessoFptWS
    
    ''' <summary>
    ''' Serializable type in the service namespace that declares no data members, so the
    ''' XmlSerializer writes it as an empty element. It implements INotifyPropertyChanged, but no
    ''' member shown here raises the event.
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
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            ' Each class repeats this helper because the types share no common base besides
            ' Object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Criterion object passed as arg0 by listaTipoProcessoDisponiveisFpt and listaAssociadosFpt.
    ''' Its child elements are written and expected in the Order sequence 0 to 8, unqualified. Each
    ''' value-typed member has a paired Specified flag that decides whether it appears on the wire
    ''' at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        Private controlePropriedadesField As controlePropriedades
        
        Private criterioFiscFptEDField As criterioFiscFptED
        
        Private dadosSessaoField As sessionED
        
        Private nroIntCritFiscFptField As Integer
        
        ''' <summary>
        ''' Backing flag for nroIntCritFiscFptSpecified. The XmlSerializer emits nroIntCritFiscFpt
        ''' only when this is True, and sets it to True when the element is present in a reply.
        ''' </summary>
        Private nroIntCritFiscFptFieldSpecified As Boolean
        
        Private nroIntTpProcCritFptField As Integer
        
        Private nroIntTpProcCritFptFieldSpecified As Boolean
        
        Private tipoProcessoEDField As tipoProcessoED
        
        ''' <summary>
        ''' Backing value for tipoProcessoKvin83d, used as it stands. Like the other integers, it
        ''' defaults to 0, and that 0 is sent only if the matching Specified flag is set.
        ''' </summary>
        Private tipoProcessoKvin83dField As Integer
        
        Private tipoProcessoKvin83dFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits the value to -128 through 127, so a larger number cannot be assigned
        ''' without an overflow error.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Every setter in this class stores the value first and then raises PropertyChanged with
        ''' the property's own name. The event fires even when the new value equals the old one. For
        ''' example, assigning the same text to ajuda twice raises two events.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ajuda() As String
            Get
                Return Me.ajudaField
            End Get
            Set
                Me.ajudaField = value
                Me.RaisePropertyChanged("ajuda")
            End Set
        End Property
        
        ''' <summary>
        ''' Nested object written at position 1. A value of Nothing leaves the element out instead
        ''' of sending an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        ''' <summary>
        ''' The property shares its name and type with criterioFiscFptED, which is the type the
        ''' associaTipoCriterioFpt request sends as arg0. Renaming either one changes the element
        ''' name on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property criterioFiscFptED() As criterioFiscFptED
            Get
                Return Me.criterioFiscFptEDField
            End Get
            Set
                Me.criterioFiscFptEDField = value
                Me.RaisePropertyChanged("criterioFiscFptED")
            End Set
        End Property
        
        ''' <summary>
        ''' Carries a sessionED, which has no members, so only an empty dadosSessao element is sent
        ''' when this is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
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
        ''' Setting this value alone does not send it. With nroIntCritFiscFpt = 5 and
        ''' nroIntCritFiscFptSpecified still False, the element is omitted, so callers must set
        ''' both.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntCritFiscFpt() As Integer
            Get
                Return Me.nroIntCritFiscFptField
            End Get
            Set
                Me.nroIntCritFiscFptField = value
                Me.RaisePropertyChanged("nroIntCritFiscFpt")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire, while the serializer still reads it to
        ''' decide whether to emit nroIntCritFiscFpt. Changing it raises its own notification,
        ''' separate from the value's.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscFptSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscFptFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscFptSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written at position 5, between nroIntCritFiscFpt and tipoProcessoED. Like the other
        ''' integers, it is sent only when its Specified flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntTpProcCritFpt() As Integer
            Get
                Return Me.nroIntTpProcCritFptField
            End Get
            Set
                Me.nroIntTpProcCritFptField = value
                Me.RaisePropertyChanged("nroIntTpProcCritFpt")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for nroIntTpProcCritFpt to be sent. After deserialization it tells whether
        ''' the reply actually contained that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTpProcCritFptSpecified() As Boolean
            Get
                Return Me.nroIntTpProcCritFptFieldSpecified
            End Get
            Set
                Me.nroIntTpProcCritFptFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTpProcCritFptSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Nested tipoProcessoED, the same type the client's list operations return as arrays, so a
        ''' returned item can be placed back into a criterion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property tipoProcessoED() As tipoProcessoED
            Get
                Return Me.tipoProcessoEDField
            End Get
            Set
                Me.tipoProcessoEDField = value
                Me.RaisePropertyChanged("tipoProcessoED")
            End Set
        End Property
        
        ''' <summary>
        ''' The name is serialized exactly as written, because the attribute gives no ElementName.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tipoProcessoKvin83d() As Integer
            Get
                Return Me.tipoProcessoKvin83dField
            End Get
            Set
                Me.tipoProcessoKvin83dField = value
                Me.RaisePropertyChanged("tipoProcessoKvin83d")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoProcessoKvin83dSpecified() As Boolean
            Get
                Return Me.tipoProcessoKvin83dFieldSpecified
            End Get
            Set
                Me.tipoProcessoKvin83dFieldSpecified = value
                Me.RaisePropertyChanged("tipoProcessoKvin83dSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element, at Order 8. The serializer requires the explicit Order values to stay
        ''' unique across the class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        ''' <summary>
        ''' When this is False, tpSituacao is left out even if it holds a nonzero value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpSituacaoSpecified() As Boolean
            Get
                Return Me.tpSituacaoFieldSpecified
            End Get
            Set
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serializable type that declares no data members. Like sessionED, it serializes as an empty
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Nested in the criterion at Order 1. It holds two Date values, two String values and two Long
    ''' values, each in the order declared below. Only the Date and Long members have Specified
    ''' flags, because a string set to Nothing is simply omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Class controlePropriedades
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to Date.MinValue. Because ctrDthAtuFieldSpecified starts False, that default is
        ''' not sent unless the flag is set.
        ''' </summary>
        Private ctrDthAtuField As Date
        
        Private ctrDthAtuFieldSpecified As Boolean
        
        Private ctrDthIncField As Date
        
        Private ctrDthIncFieldSpecified As Boolean
        
        Private ctrNroIpAtuField As String
        
        Private ctrNroIpIncField As String
        
        Private ctrUsuAtuField As Long
        
        Private ctrUsuAtuFieldSpecified As Boolean
        
        Private ctrUsuIncField As Long
        
        Private ctrUsuIncFieldSpecified As Boolean
        
        ''' <summary>
        ''' With no DataType given, the serializer writes this Date as an xs:dateTime value, date
        ''' and time together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ctrDthAtu() As Date
            Get
                Return Me.ctrDthAtuField
            End Get
            Set
                Me.ctrDthAtuField = value
                Me.RaisePropertyChanged("ctrDthAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' Set this to True together with ctrDthAtu to send it. A reply that includes the element
        ''' sets the flag back to True on read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthAtuSpecified() As Boolean
            Get
                Return Me.ctrDthAtuFieldSpecified
            End Get
            Set
                Me.ctrDthAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthAtuSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ctrDthInc() As Date
            Get
                Return Me.ctrDthIncField
            End Get
            Set
                Me.ctrDthIncField = value
                Me.RaisePropertyChanged("ctrDthInc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthIncSpecified() As Boolean
            Get
                Return Me.ctrDthIncFieldSpecified
            End Get
            Set
                Me.ctrDthIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthIncSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Strings need no Specified flag. Nothing omits the element, while an empty string sends
        ''' an empty element, so the two reach the service differently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ctrNroIpAtu() As String
            Get
                Return Me.ctrNroIpAtuField
            End Get
            Set
                Me.ctrNroIpAtuField = value
                Me.RaisePropertyChanged("ctrNroIpAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ctrNroIpInc() As String
            Get
                Return Me.ctrNroIpIncField
            End Get
            Set
                Me.ctrNroIpIncField = value
                Me.RaisePropertyChanged("ctrNroIpInc")
            End Set
        End Property
        
        ''' <summary>
        ''' Long maps to a 64-bit integer on the wire. It is sent only when ctrUsuAtuSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property ctrUsuAtu() As Long
            Get
                Return Me.ctrUsuAtuField
            End Get
            Set
                Me.ctrUsuAtuField = value
                Me.RaisePropertyChanged("ctrUsuAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuAtuSpecified() As Boolean
            Get
                Return Me.ctrUsuAtuFieldSpecified
            End Get
            Set
                Me.ctrUsuAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuAtuSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ctrUsuInc() As Long
            Get
                Return Me.ctrUsuIncField
            End Get
            Set
                Me.ctrUsuIncField = value
                Me.RaisePropertyChanged("ctrUsuInc")
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with ctrUsuInc. When left False, the serializer drops the element even if the
        ''' value is nonzero.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuIncSpecified() As Boolean
            Get
                Return Me.ctrUsuIncFieldSpecified
            End Get
            Set
                Me.ctrUsuIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuIncSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serializable type that declares no data members, so it serializes as an empty element.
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
    ''' The contract the client class is built on. ConfigurationName is the value an endpoint in
    ''' configuration must name as its contract, which is how the client's constructors that take a
    ''' configuration name find their endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="TipoProcessoFptWS.TipoProcessoFptRNImpl", Namespace:="http://tipoprocesso.caf.teltalix.com/")>  _
    Public Interface TipoProcessoFptRNImpl
        
        ''' <summary>
        ''' Action="" sends requests with an empty action, and ReplyAction="*" accepts a reply with
        ''' any action. XmlSerializerFormat makes the XmlElement, Order and Specified attributes on
        ''' the message and data classes govern serialization.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function alteraQtdItemFpt(ByVal request As alteraQtdItemFptRequest) As alteraQtdItemFptResponse1
        
        ''' <summary>
        ''' The return element name is also fixed as return by the response class's XmlElement
        ''' attribute. Each item is read from an unqualified return element inside the namespaced
        ''' wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaTipoProcessoQtdItemFpt(ByVal request As listaTipoProcessoQtdItemFptRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoProcessoQtdItemFptResponse
        
        ''' <summary>
        ''' The request carries a tipoProcessoCriterioFptED as arg0, so the criterion's Specified
        ''' flags decide which of its numbers the service sees.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaTipoProcessoDisponiveisFpt(ByVal request As listaTipoProcessoDisponiveisFptRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoProcessoDisponiveisFptResponse
        
        ''' <summary>
        ''' Same message shape as listaTipoProcessoDisponiveisFpt: a criterion goes in and an array
        ''' of tipoProcessoED comes back, differing only in wrapper names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaAssociadosFpt(ByVal request As listaAssociadosFptRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaAssociadosFptResponse
        
        ''' <summary>
        ''' The reply type has no body members, so a successful call returns nothing usable. A fault
        ''' still surfaces through the channel as an exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function associaTipoCriterioFpt(ByVal request As associaTipoCriterioFptRequest) As associaTipoCriterioFptResponse1
    End Interface

End Namespace
