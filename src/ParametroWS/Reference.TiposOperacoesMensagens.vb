Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ParametroWS

    ''' <summary>
    ''' Body type for the inclui element. It holds one parametroED under arg0 and tells bound
    ''' listeners when it is replaced. The XmlType namespace places the type in the service
    ''' namespace, while its child element stays unqualified.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class inclui
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for arg0. It stays Nothing until the setter runs or the serializer fills
        ''' it, and while it is Nothing no arg0 element is written.
        ''' </summary>
        Private arg0Field As parametroED

        ''' <summary>
        ''' Order 0 fixes arg0 as the first child in the XML sequence. Unqualified writes it as a
        ''' bare arg0 element with no namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As parametroED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' The notification is raised after the field is stored, so a handler reading arg0
                ' sees the new value. It fires even when the same object is assigned again.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive the property name as text and compare that string, so each name passed
        ''' to RaisePropertyChanged has to match its property name exactly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so assigning properties on a
            ' newly deserialized object costs no more than the field store.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Body type for the excluiListaResponse element. It has no properties, so the element is empty
    ''' and nothing in the class calls RaisePropertyChanged; the event is here only to satisfy
    ''' INotifyPropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class excluiListaResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Empty body type for excluiResponse, shaped like excluiListaResponse; the reply element
    ''' carries no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class excluiResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Body type for exclui, laid out the same way as inclui: a single parametroED under arg0 at
    ''' Order 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class exclui
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As parametroED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As parametroED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                ' Same store-then-notify order as the inclui setter.
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Empty body type for alteraResponse; only the presence of the element carries meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class alteraResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Body type for altera, carrying one parametroED under arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class altera
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As parametroED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As parametroED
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
    ''' Body type for consultaSimplesResponse. Unlike the request types, its single child is named
    ''' return rather than arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class consultaSimplesResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private returnField As parametroED

        ''' <summary>
        ''' With no explicit element name, the XML name comes from the property. The brackets,
        ''' needed only because return is a VB keyword, do not appear in the element name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As parametroED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The literal is return without brackets, which is the name listeners see for this
                ' property.
                Me.RaisePropertyChanged("return")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Body type for consultaSimples; it pairs with consultaSimplesResponse above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://parametro.caf.teltalix.com/")>  _
    Public Class consultaSimples
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As parametroED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As parametroED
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
    ''' Message contract for the consultaSimples reply. IsWrapped puts the return field inside a
    ''' consultaSimplesResponse element in the service namespace. The class name ends in 1, while
    ''' the wrapper element keeps the same name that the XmlType class above uses.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class consultaSimplesResponse1

        ''' <summary>
        ''' Order 0 makes return the first and only child of the wrapper. As a public field it has
        ''' no change notification.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As parametroED

        ''' <summary>
        ''' Parameterless constructor that leaves return as Nothing, so the runtime can create the
        ''' object first and fill the field while reading the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Builds the message in one step; the argument is stored as given.
        ''' </summary>
        Public Sub New(ByVal [return] As parametroED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for the consulta operation; the wrapper element is consulta and holds arg0.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class consultaRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As parametroED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract for consulta: a single parametroED read from return inside consultaResponse.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class consultaResponse1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As parametroED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for excluiLista. Unlike exclui, it carries an array of parametroED.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiListaRequest

        ''' <summary>
        ''' The array field has an XmlElement name rather than XmlArray, so each item is written as
        ''' its own sibling arg0 element directly under excluiLista. For example, three items
        ''' produce three arg0 elements in a row, and a Nothing array produces none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Keeps the caller's array reference rather than a copy, so later changes to its items are
        ''' seen through arg0.
        ''' </summary>
        Public Sub New(ByVal arg0() As parametroED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract for excluiLista with no body members, so the wrapper element is empty and the
    ''' call hands back no value.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiListaResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for exclui: one parametroED in arg0 inside an exclui wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As parametroED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Empty reply contract for exclui, like excluiListaResponse1.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class excluiResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for inclui: one parametroED in arg0 inside an inclui wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class incluiRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As parametroED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract for inclui. Unlike the exclui replies, it returns a parametroED in return.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class incluiResponse1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As parametroED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Request contract for lista, the only operation here with two body members.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class listaRequest

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As parametroED

        ''' <summary>
        ''' Order 1 places arg1 after arg0 inside the lista wrapper; swapping the Order values would
        ''' change the element sequence on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Fills both body members at once; they are still written in Order, arg0 then arg1,
        ''' whatever order they are assigned in.
        ''' </summary>
        Public Sub New(ByVal arg0 As parametroED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    ''' <summary>
    ''' Reply contract for lista: the listaResponse wrapper holds any number of return elements.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://parametro.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class listaResponse

        ''' <summary>
        ''' As with arg0 in excluiListaRequest, items are written as repeated return elements, one
        ''' per parametroED. A reply containing five return elements is read into a five-item array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://parametro.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As parametroED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As parametroED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
