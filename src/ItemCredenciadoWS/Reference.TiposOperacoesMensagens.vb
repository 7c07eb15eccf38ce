' Defines the data and message types a SOAP client exchanges with the ItemCredenciadoWS service.
' The XML-serializable classes keep each value in a private backing field and raise
' PropertyChanged from every setter. The message-contract classes hold itemCredenciadoED values as
' public fields, and each one is written inside a wrapper element named by its WrapperName in the
' service namespace. Child elements are written as unqualified elements in the sequence given by
' their Order values, so renumbering or reordering members changes the XML the service receives.
' No method here calls into another class, and each instance keeps its state only in its own
' fields.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ItemCredenciadoWS

    ''' <summary>
    ''' Pairs a Boolean flag with a property name. propriedadesLista holds an array of these under
    ''' ordenacao, and each entry is written as one ordenacao element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Starts as False. Because a Boolean has no absent state here, an ordem whose crescente
        ''' was never set still sends the element with the value false.
        ''' </summary>
        Private crescenteField As Boolean

        ''' <summary>
        ''' Stays Nothing until assigned. XmlSerializer leaves a Nothing string out of the XML here,
        ''' because the element is not marked IsNullable.
        ''' </summary>
        Private propriedadeField As String

        ''' <summary>
        ''' Order 0 places crescente before propriedade inside the ordem element. Unqualified means
        ''' the child element is written without a namespace of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                Me.crescenteField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one, because nothing compares the two values before RaiseEvent.
                Me.RaisePropertyChanged("crescente")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places propriedade after crescente. Swapping the two Order values would reverse
        ''' the elements on the wire.
        ''' </summary>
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

        ''' <summary>
        ''' Observers attach to this event. When no handler is attached, RaiseEvent does nothing, so
        ''' the setters also work for instances that nobody observes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' All setters call this. The propertyName string must match the property's name, or
        ''' bindings keyed on that name will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups an ordem array with two integers, primeiro and quantidade. It is the type of
    ''' lista.arg1, sent next to the itemCredenciadoED in lista.arg0.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The XmlElement attribute is on an array, so each ordem is written as a sibling ordenacao
        ''' element with no enclosing list element. IsNullable lets a Nothing entry appear as an
        ''' xsi:nil element instead of being dropped, so a three-entry array with one Nothing still
        ''' sends three ordenacao elements.
        ''' </summary>
        Private ordenacaoField() As ordem

        ''' <summary>
        ''' Starts at 0. It has no Specified companion, so it is always written, and a caller that
        ''' never sets it sends 0.
        ''' </summary>
        Private primeiroField As Integer

        ''' <summary>
        ''' Also starts at 0 and is always written, just like primeiroField.
        ''' </summary>
        Private quantidadeField As Integer

        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                ' Stores the caller's array reference as is. If the caller later changes elements
                ' of that same array, the serialized output changes too, but PropertyChanged is
                ' not raised again.
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 and Order 2 place primeiro and then quantidade after all the ordenacao elements,
        ''' however many there are.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property primeiro() As Integer
            Get
                Return Me.primeiroField
            End Get
            Set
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Pairs an itemCredenciadoED (arg0) with a propriedadesLista (arg1), written in that order as
    ''' two unqualified child elements.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class lista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Neither argument is marked IsNullable. If either one is left Nothing, XmlSerializer
        ''' omits its element entirely instead of sending an empty one.
        ''' </summary>
        Private arg0Field As itemCredenciadoED

        ''' <summary>
        ''' Holds the ordem array and the two integers, all nested inside a single arg1 element.
        ''' </summary>
        Private arg1Field As propriedadesLista

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As itemCredenciadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Has no fields, so it serializes as an empty element. The event and RaisePropertyChanged are
    ''' declared, but nothing in this class raises the event.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps one itemCredenciadoED as arg0. consultaSimples and exclui have the same single-field
    ''' shape and differ only in the XML type name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class altera
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As itemCredenciadoED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As itemCredenciadoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Stores the reference without copying it, so later changes to that
                ' itemCredenciadoED show up when the message is serialized.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds a single itemCredenciadoED, which is read from and written to an element named return.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private returnField As itemCredenciadoED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As itemCredenciadoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                Me.RaisePropertyChanged("return")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one itemCredenciadoED as arg0, with the same shape as altera but under the XML type
    ''' name consultaSimples.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As itemCredenciadoED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As itemCredenciadoED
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

    ''' <summary>
    ''' Like alteraResponse, it has no fields and serializes as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one itemCredenciadoED as arg0 under the XML type name exclui. The excluiRequest
    ''' message contract below carries the same single value.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class exclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As itemCredenciadoED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As itemCredenciadoED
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

    ''' <summary>
    ''' Message body for altera. Because IsWrapped is True, arg0 is placed inside an altera element
    ''' in the service namespace, so the WrapperName must stay equal to the element the service
    ''' expects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class alteraRequest

        ''' <summary>
        ''' A public field rather than a property, so assigning it raises no change event.
        ''' MessageBodyMember Order 0 fixes its position inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As itemCredenciadoED

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor so it can create the instance
        ''' before filling its fields from incoming XML.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Convenience overload that stores the given reference in arg0 and nothing else.
        ''' </summary>
        Public Sub New(ByVal arg0 As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as alteraRequest, but its wrapper element is consultaSimples.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaSimplesRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' The name ends in 1 because consultaSimplesResponse is already taken by the serializable
    ''' class above in the same namespace. WrapperName still makes the wire element
    ''' consultaSimplesResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1

        ''' <summary>
        ''' Escaped like the property in consultaSimplesResponse. The element read from the message
        ''' is return.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As itemCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Wraps one itemCredenciadoED in a consulta element, using the same field layout as the other
    ''' single-argument requests.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class consultaRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reads a single return element out of a consultaResponse wrapper into the [return] field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class consultaResponse1

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0)>  _
        Public [return] As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As itemCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' The only request here whose body is an array, so one call can carry several
    ''' itemCredenciadoED values under an excluiLista wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaRequest

        ''' <summary>
        ''' Naming the element arg0 on an array field makes each entry its own sibling arg0 element,
        ''' with no container around them. For example, an array of two values sends two arg0
        ''' elements, while an empty array or Nothing sends none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0)>  _
        Public arg0() As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the caller's array without copying it, so later changes to its elements alter
        ''' what is sent.
        ''' </summary>
        Public Sub New(ByVal arg0() As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Has no body members, so the reply body is just an empty excluiListaResponse wrapper with
    ''' nothing to read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiListaResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Sends a single arg0 inside an exclui wrapper, while excluiListaRequest sends an array under
    ''' excluiLista.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Wraps one itemCredenciadoED as arg0 inside an inclui element in the service namespace.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class incluiRequest

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As itemCredenciadoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reads one itemCredenciadoED from the return element inside an incluiResponse wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiResponse1

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0)>  _
        Public [return] As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As itemCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Reply body holding an itemCredenciadoED array inside a listaResponse wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://itemcredenciado.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse

        ''' <summary>
        ''' Every array entry maps to its own return element directly under listaResponse, and when
        ''' reading, the repeated return elements are collected into this array in document order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://itemcredenciado.caf.teltalix.com/", Order:=0)>  _
        Public [return]() As itemCredenciadoED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As itemCredenciadoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

End Namespace
