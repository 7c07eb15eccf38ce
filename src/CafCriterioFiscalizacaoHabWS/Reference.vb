' Defines the message shapes for a SOAP service whose operations are named altera, consulta,
' consultaSimples, exclui, excluiLista and lista. A caller puts a criterioFiscalizacaoHabED into a
' request's arg0, and lista also takes a propriedadesLista as arg1. Each WCF message contract
' wraps the body in an element named after the operation. Replies either carry data in a "return"
' member (consulta, consultaSimples, lista) or carry an empty wrapper (altera, exclui,
' excluiLista). The XmlSerializer classes keep each value in a private field and raise
' PropertyChanged after every set. Value-type members of habTipoDestinoCriterioED are written only
' when their paired Specified flag is True, so callers must set the value and the flag together.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace CafCriterioFiscalizacaoHabWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for the reply payload. It stays Nothing when the reply holds no return
        ''' element, so callers should check it before reading members of the result.
        ''' </summary>
        Private returnField As criterioFiscalizacaoHabED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As criterioFiscalizacaoHabED
            Get
                ' Returns the stored reference itself, so later changes to the returned object
                ' show through this property without raising PropertyChanged here.
                Return Me.returnField
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads the
                ' property back sees the new value.
                Me.returnField = value
                ' Fires on every set, even when the new value equals the old one, because the
                ' setter does no comparison. The name passed is the property name without the
                ' brackets that escape the keyword.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        ''' <summary>
        ''' Raising this event with no handlers attached does nothing in VB, so the setters need no
        ''' null check.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Single point through which every setter in this class reports a change. The sender is
        ''' always this instance.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request payload for consultaSimples. It is serialized as an unqualified arg0 element, so
        ''' the child carries no namespace of its own.
        ''' </summary>
        Private arg0Field As criterioFiscalizacaoHabED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscalizacaoHabED
            Get
                ' Returns the stored reference, not a copy.
                Return Me.arg0Field
            End Get
            Set
                ' The value is stored first and the event raised second, so handlers observe the
                ' updated field.
                Me.arg0Field = value
                ' Fires even when the same instance is assigned again.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Change notification for arg0; with no subscribers the raise is a no-op.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Builds a fresh PropertyChangedEventArgs on each call instead of reusing one
            ' instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class alteraResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' alteraResponse holds no fields, so the reply to altera carries no data to read. Only the
        ''' change-notification plumbing is present, and nothing in this class raises it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Kept so this type exposes the same notification pattern as the others. No setter
            ' calls it here.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class altera
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request payload for altera. It has the same shape as the consultaSimples and exclui
        ''' wrappers, differing only in the operation it belongs to.
        ''' </summary>
        Private arg0Field As criterioFiscalizacaoHabED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscalizacaoHabED
            Get
                ' Hands back the stored reference; mutating it does not raise PropertyChanged.
                Return Me.arg0Field
            End Get
            Set
                ' Assignment happens before notification, matching the order used in every setter
                ' of this file.
                Me.arg0Field = value
                ' Raised unconditionally on set, including when Nothing is assigned.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' No handlers are required; RaiseEvent on an empty event is ignored.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is this instance and the argument carries only the property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class excluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' excluiResponse has no data members, so a successful exclui reply yields only the empty
        ''' wrapper.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Present for uniformity; no member of this class calls it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class habTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short value defaults to 0. Because 0 cannot be told apart from "not given",
        ''' codGddTipoDestinoFieldSpecified records whether the element is present.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' XmlSerializer writes codGddTipoDestino only when this is True and sets it True when the
        ''' element is read. Setting codGddTipoDestino to 5 while leaving this False sends no
        ''' element at all.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed session payload. When it is Nothing, XmlSerializer omits the dadosSessao
        ''' element instead of writing an empty one.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Integer defaulting to 0, paired with nroIntCritFiscHabFieldSpecified for the same
        ''' presence rule as codGddTipoDestino.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntCritFiscHab. The value is serialized only while this is True.
        ''' </summary>
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer defaulting to 0. It is emitted only when nroIntTipoDestinoCritHabFieldSpecified
        ''' is True.
        ''' </summary>
        Private nroIntTipoDestinoCritHabField As Integer
        
        ''' <summary>
        ''' Presence flag for nroIntTipoDestinoCritHab, read and written by XmlSerializer through
        ''' its Specified property.
        ''' </summary>
        Private nroIntTipoDestinoCritHabFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                ' Returns the stored number even when the Specified flag is False, so 0 may mean
                ' "absent".
                Return Me.codGddTipoDestinoField
            End Get
            Set
                ' Setting the value does not set codGddTipoDestinoSpecified; callers must set both
                ' for the element to be sent.
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML. The serializer only consults it, by
                ' name convention, to decide whether codGddTipoDestino is written.
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                ' Changing the flag leaves codGddTipoDestinoField untouched, so turning it off
                ' hides the value without clearing it.
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Order:=1 places dadosSessao after codGddTipoDestino and before nroIntCritFiscHab
                ' in the element sequence.
                Return Me.dadosSessaoField
            End Get
            Set
                ' Stores the reference as given; Nothing here leads to the element being omitted.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                ' Order:=2 fixes this element's position. The Specified properties carry no Order
                ' because they are never serialized.
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                ' Does not touch nroIntCritFiscHabSpecified, so a value set alone stays unsent.
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                ' Consulted by the serializer to decide whether nroIntCritFiscHab is written. It
                ' is True after reading a message that contained the element.
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                ' Only the flag changes; the stored integer is kept.
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritHab() As Integer
            Get
                ' Order:=3 makes this the last element of habTipoDestinoCriterioED.
                Return Me.nroIntTipoDestinoCritHabField
            End Get
            Set
                ' As with the other value-type members, the paired Specified flag must also be
                ' True for this to be sent.
                Me.nroIntTipoDestinoCritHabField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHab")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritHabSpecified() As Boolean
            Get
                ' Ignored as XML content; it only gates nroIntTipoDestinoCritHab.
                Return Me.nroIntTipoDestinoCritHabFieldSpecified
            End Get
            Set
                ' Raises its own notification under the Specified name, separate from the value's
                ' notification.
                Me.nroIntTipoDestinoCritHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter in this class, value or flag, reports through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The property name passed in is used as-is, so it must match the property's name for
            ' binding handlers to react.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/")>  _
    Partial Public Class exclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request payload for exclui, serialized as an unqualified arg0 element.
        ''' </summary>
        Private arg0Field As criterioFiscalizacaoHabED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscalizacaoHabED
            Get
                ' Returns the shared reference; no copy is made.
                Return Me.arg0Field
            End Get
            Set
                ' Field set before the event, so handlers see the new value.
                Me.arg0Field = value
                ' Notification is raised even if the value did not change.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Optional for callers; raising it with no handlers has no effect.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same helper pattern is used by every XmlSerializer class in this file.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="altera", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class alteraRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' The parameterless constructor leaves arg0 as Nothing, so the caller must assign it
            ' before sending.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED)
            ' Runs the Object base constructor before the field is filled.
            MyBase.New
            ' Public field assignment; this message class raises no change events.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="alteraResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class alteraResponse1
        
        '''<remarks/>
        Public Sub New()
            ' alteraResponse1 has no body members, so the altera reply maps to an empty wrapper
            ' element named alteraResponse.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="consultaSimples", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class consultaSimplesRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' Leaves arg0 as Nothing until the caller assigns it.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED)
            MyBase.New
            ' Stores the caller's object directly in the message body member.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class consultaSimplesResponse1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public [return] As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' Creates a reply with return set to Nothing, the same state a reply without a return
            ' element produces.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As criterioFiscalizacaoHabED)
            MyBase.New
            ' Me.return names the field without brackets because member access after Me does not
            ' treat return as the keyword. The parameter does need brackets.
            Me.return = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="consulta", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class consultaRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' Default construction for the consulta request; arg0 stays Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED)
            MyBase.New
            ' The single body member, serialized as unqualified arg0 at Order:=0.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="consultaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class consultaResponse1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public [return] As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' The consulta reply starts empty; return is filled when a response is read.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return] As criterioFiscalizacaoHabED)
            MyBase.New
            ' Same escaping rule as consultaSimplesResponse1: the bracketed parameter is copied
            ' into the field reached as Me.return.
            Me.return = [return]
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="excluiLista", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class excluiListaRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public arg0() As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' The array field starts as Nothing, which serializes as no arg0 elements at all.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0() As criterioFiscalizacaoHabED)
            MyBase.New
            ' Because XmlElement names the array "arg0", each item becomes its own sibling arg0
            ' element with no enclosing array element. For example, three items produce three arg0
            ' elements.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="excluiListaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class excluiListaResponse1
        
        '''<remarks/>
        Public Sub New()
            ' The excluiLista reply has no body members, so only the wrapper element is exchanged.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="exclui", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class excluiRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' arg0 stays Nothing until set; the exclui request then carries no criterion element.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED)
            MyBase.New
            ' Stores the criterion to be sent in the exclui body.
            Me.arg0 = arg0
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="excluiResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class excluiResponse1
        
        '''<remarks/>
        Public Sub New()
            ' Empty reply for exclui; nothing is returned to read.
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="lista", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class listaRequest
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As criterioFiscalizacaoHabED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=1)>  _
        Public arg1 As propriedadesLista
        
        '''<remarks/>
        Public Sub New()
            ' Both body members start as Nothing.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoHabED, ByVal arg1 As propriedadesLista)
            ' Runs the base constructor before filling the two body members.
            MyBase.New
            ' arg0 is written first because its MessageBodyMember Order is 0.
            Me.arg0 = arg0
            ' arg1 follows arg0 because its Order is 1.
            Me.arg1 = arg1
        End Sub
    End Class
    
    '''<remarks/>
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=true, WrapperName:="listaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class listaResponse
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaohab.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As criterioFiscalizacaoHabED
        
        '''<remarks/>
        Public Sub New()
            ' The return array starts as Nothing; a reply with no return elements leaves it that
            ' way.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal [return]() As criterioFiscalizacaoHabED)
            MyBase.New
            ' Each array item maps to a separate return element. A reply with two results gives a
            ' two-element array, in the order the elements appeared.
            Me.return = [return]
        End Sub
    End Class
End Namespace
