' Defines the XML message bodies exchanged with a web service: request wrappers carry their inputs
' as ordered elements named arg0 and arg1, and response wrappers carry a single element named
' return. The XmlSerializer fills and reads these objects through their public properties, and the
' XmlType attribute places every type in the same XML namespace. Each property setter stores the
' value in its private field and then raises PropertyChanged under the property's own name. Bound
' UI or other listeners therefore see every assignment, including those the serializer makes while
' reading a reply. The classes hold no shared state and require no particular order of calls.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CrdMotivoLiberacaoWS
    
    ''' <summary>
    ''' Request body with two child elements in fixed order: arg0 carries a crdMotivoLiberacaoED and
    ''' arg1 carries a propriedadesLista. DebuggerStepThrough makes the debugger step over these
    ''' accessors, and Serializable allows runtime serialization of the private fields as well as
    ''' XML serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class lista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for arg0. It stays Nothing until the setter runs, and a Nothing value is
        ''' simply left out of the XML.
        ''' </summary>
        Private arg0Field As crdMotivoLiberacaoED
        
        Private arg1Field As propriedadesLista
        
        ''' <summary>
        ''' Order 0 writes arg0 before arg1 (Order 1), matching the sequence the service expects.
        ''' Unqualified form writes the child element without a namespace prefix, even though the
        ''' parent type is namespaced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As crdMotivoLiberacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads arg0
                ' already gets the new value. The event fires even when the same value is assigned
                ' again.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        ''' <summary>
        ''' With Order 1, this element always follows arg0. If the order is changed, the message no
        ''' longer matches a schema that defines a sequence.
        ''' </summary>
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
        
        ''' <summary>
        ''' Listeners attach here through the INotifyPropertyChanged interface. The event carries
        ''' only the property name, not the old or new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work on objects that
            ' nobody observes, such as those the serializer creates.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body with only one element, arg0, holding a crdMotivoLiberacaoED. It follows the
    ''' same store-then-notify setter pattern as lista.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class listaGddMotivosLiberacao
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As crdMotivoLiberacaoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As crdMotivoLiberacaoED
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
    ''' Response body whose single return element is read back as a crdMotivoLiberacaoED once the
    ''' reply is deserialized.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class incluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As crdMotivoLiberacaoED
        
        ''' <summary>
        ''' The brackets let the Visual Basic keyword Return serve as a property name, so the XML
        ''' element is named return.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As crdMotivoLiberacaoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The event name is written without brackets, so listeners must compare against
                ' the plain string "return".
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for inclui, carrying the crdMotivoLiberacaoED to send as arg0.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class inclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As crdMotivoLiberacaoED
        
        ''' <summary>
        ''' Like every other Order attribute on these types, this one starts at 0. When a class has
        ''' only one element, its order cannot conflict with another.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As crdMotivoLiberacaoED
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
    ''' This response body has no properties, so it serializes as an empty element. Its event and
    ''' RaisePropertyChanged are present, but no setter ever calls them.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class excluiListaResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This response body is empty, like excluiListaResponse. Callers get no data back from it
    ''' beyond the fact that the reply arrived without a fault.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class excluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for exclui. Its single arg0 element has the same shape as the one in inclui.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class exclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As crdMotivoLiberacaoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As crdMotivoLiberacaoED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Stores the value before notifying, the same order used in every other setter in
                ' this namespace.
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
    ''' Response body for alteraQuantidade, returning a crdMotivoLiberacaoED under the element name
    ''' return.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://crdmotivoliberacao.caf.teltalix.com/"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Serializable()>  _
    Public Class alteraQuantidadeResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As crdMotivoLiberacaoED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As crdMotivoLiberacaoED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The string literal must stay in step with the property name. A mismatch would
                ' not cause a compile error but would leave listeners waiting on a name that never
                ' arrives.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
