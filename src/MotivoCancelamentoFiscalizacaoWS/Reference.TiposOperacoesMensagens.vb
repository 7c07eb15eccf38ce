' Defines the XML message shapes that a SOAP client exchanges with a service for one record type,
' motivoCancelamentoFiscalizacaoED. Most operations have a request class and a reply class. A
' request carries the record in arg0, and a reply that returns data carries it in a member named
' return. Each of these classes stores its values in private fields behind properties, and each
' property setter raises PropertyChanged after storing the new value. XmlSerializer writes each
' child element in the position given by its Order. The last three classes are message contracts
' that wrap a request or reply body in an element named after the operation.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MotivoCancelamentoFiscalizacaoWS
    
    ''' <summary>
    ''' Reply body for the altera operation with no child elements, so it serializes as an empty
    ''' element in the service namespace. There are no properties, so nothing in this class raises
    ''' PropertyChanged.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is attached, so calling this with no
        ''' subscribers is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for altera. Its single child element arg0 holds the record to send.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class altera
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as Nothing. Without IsNullable on the element, XmlSerializer leaves out the arg0
        ''' element while this is Nothing, and leaves it Nothing when the element is absent on read.
        ''' </summary>
        Private arg0Field As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Unqualified form writes the element as plain arg0 with no namespace, even though the
        ''' enclosing type is in the service namespace. Order 0 makes it the first child.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The value is stored before the event is raised, so handlers that read arg0 see
                ' the new value. The event fires on every assignment, even if the value is
                ' unchanged.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body for consultaSimples. It returns one record in the return element, which is
    ''' Nothing when the element is missing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The brackets let the VB keyword Return be used as a property name. The XML element name
        ''' is the plain word return.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [return]() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The notification uses the unbracketed name return, which is the name bindings
                ' see for this property.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for consultaSimples. It has the same single-record shape as altera and differs
    ''' only in its XML type name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body for consulta. It returns a single record in return, not a collection.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [return]() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for consulta. The record to send goes in arg0, which is the type's only
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consulta
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One sort entry used by propriedadesLista. crescente is written first and propriedade second.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean is a value type, so XmlSerializer always writes this element. When it is missing
        ''' on read, the field stays False.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' When this is Nothing, the propriedade element is left out, because the attribute does
        ''' not set IsNullable.
        ''' </summary>
        Private propriedadeField As String
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Order 0 places crescente before propriedade. Changing either Order value changes the
        ''' element sequence the service sees.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                Me.crescenteField = value
                Me.RaisePropertyChanged("crescente")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property propriedade() As String
            Get
                Return Me.propriedadeField
            End Get
            Set
                Me.propriedadeField = value
                Me.RaisePropertyChanged("propriedade")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Paging and ordering options that lista sends as its second argument. It holds any number of
    ''' sort entries followed by two integers.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of sort entries. When it is Nothing, no ordenacao elements are written.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' An Integer defaults to 0 and is always serialized, so a value of 0 is sent even if the
        ''' caller never sets it.
        ''' </summary>
        Private primeiroField As Integer
        
        Private quantidadeField As Integer
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' An XmlElement on an array writes the items as repeated sibling ordenacao elements, with
        ''' no wrapper element. For example, two entries produce two ordenacao elements in a row.
        ''' IsNullable True writes an array slot that is Nothing as an ordenacao element with
        ''' xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places primeiro after all the ordenacao elements and before quantidade.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property primeiro() As Integer
            Get
                Return Me.primeiroField
            End Get
            Set
                Me.primeiroField = value
                Me.RaisePropertyChanged("primeiro")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 makes quantidade the last child. As a value type it is always written, and it
        ''' reads back as 0 when missing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property quantidade() As Integer
            Get
                Return Me.quantidadeField
            End Get
            Set
                Me.quantidadeField = value
                Me.RaisePropertyChanged("quantidade")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for lista. It sends a record in arg0 and the paging and ordering options in
    ''' arg1.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class lista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As motivoCancelamentoFiscalizacaoED
        
        ''' <summary>
        ''' Holds the propriedadesLista options. When this is Nothing, the arg1 element is left out
        ''' entirely.
        ''' </summary>
        Private arg1Field As propriedadesLista
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 keeps arg1 after arg0, so the service receives the record before the options.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg1() As propriedadesLista
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body for inclui. It carries one record back in return.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [return]() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for inclui. The record to send goes in arg0.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class inclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As motivoCancelamentoFiscalizacaoED
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As motivoCancelamentoFiscalizacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply body for excluiLista with no child elements. The reply carries no data, so it
    ''' serializes as an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiListaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped True puts arg0 inside an element named altera in the service namespace. That
    ''' matches the altera type above, so the SOAP body has the same shape either way.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=True),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraRequest
        
        ''' <summary>
        ''' arg0 is a public field, not a property, so assigning it raises no change notification,
        ''' unlike the serializable classes above. Unqualified form writes the arg0 element without
        ''' a namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As motivoCancelamentoFiscalizacaoED
        
        ''' <summary>
        ''' Declaring any constructor removes VB's implicit parameterless one. This constructor
        ''' keeps a no-argument form alongside the one-argument constructor below.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given reference directly in arg0. A Nothing argument is accepted and leaves
        ''' the wrapped body without an arg0 element.
        ''' </summary>
        Public Sub New(ByVal arg0 As motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element name is alteraResponse, while the class name differs from the
    ''' alteraResponse type declared above. It has no body members, so the reply is an empty wrapper
    ''' element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=True),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The same shape as alteraRequest, but the body is wrapped in an element named
    ''' consultaSimples. This makes the wrapper match the consultaSimples type above.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimples", WrapperNamespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", IsWrapped:=True),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaSimplesRequest
        
        ''' <summary>
        ''' Order 0 is the only body position. The XmlElement form setting matches the arg0 element
        ''' of the consultaSimples type.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://motivocancelamentofiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As motivoCancelamentoFiscalizacaoED
        
        ''' <summary>
        ''' Parameterless constructor, for the same reason as in alteraRequest.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets arg0 from the argument, so a request can be built in one call.
        ''' </summary>
        Public Sub New(ByVal arg0 As motivoCancelamentoFiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
End Namespace
