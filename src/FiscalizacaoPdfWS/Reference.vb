' Defines the XML bodies exchanged with a web service whose operations take and return
' fiscalizacaoPdfED values, all in one shared XML namespace. The classes marked with XmlType are
' data holders for XmlSerializer: each setter stores its value and then fires PropertyChanged, so
' anything bound to them sees every assignment. The classes marked with MessageContract are the
' request and reply envelopes: each wraps its public fields in an element named by WrapperName.
' The requests carry a single fiscalizacaoPdfED, an array of them, or a fiscalizacaoPdfED plus a
' propriedadesLista. Element sequence inside every body is fixed by the Order values, so
' renumbering them changes what goes on the wire.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FiscalizacaoPdfWS

    ''' <summary>
    ''' XmlType places ordem in the service namespace; Serializable also permits runtime
    ''' serialization, and DebuggerStepThrough makes the debugger step over its accessors instead of
    ''' into them.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class ordem
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for crescente; a Boolean element is always written, so False is sent when
        ''' nothing was assigned.
        ''' </summary>
        Private crescenteField As Boolean

        ''' <summary>
        ''' Backing store for propriedade; when it is Nothing, XmlSerializer writes no propriedade
        ''' element at all.
        ''' </summary>
        Private propriedadeField As String

        ''' <summary>
        ''' Orders 0 and 1 make crescente precede propriedade inside each ordem element; Unqualified
        ''' writes both children without a namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                ' The field is updated before the event fires, so a handler reading crescente
                ' already sees the new value; the event fires even when the value did not change.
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

        ''' <summary>
        ''' Declaring the event with Implements is what satisfies INotifyPropertyChanged; each class
        ''' here declares its own event and helper rather than sharing a base class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter funnels through this helper, passing its property name as a literal string,
        ''' so renaming a property without editing that string leaves listeners hearing the old
        ''' name. RaiseEvent does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups the settings sent as the second part of a lista request: a set of ordem entries
    ''' followed by two integers.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class propriedadesLista
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the ordem entries in the order they will be serialized; Nothing means no ordenacao
        ''' elements are written.
        ''' </summary>
        Private ordenacaoField() As ordem

        ''' <summary>
        ''' Integer elements are always written, so an unset primeiro goes out as 0.
        ''' </summary>
        Private primeiroField As Integer

        ''' <summary>
        ''' Like primeiro, an unset quantidade is sent as 0 rather than omitted.
        ''' </summary>
        Private quantidadeField As Integer

        ''' <summary>
        ''' XmlElement on an array flattens it: each ordem becomes its own ordenacao element
        ''' directly under propriedadesLista, with no wrapping element. IsNullable writes a Nothing
        ''' entry as an xsi:nil element instead of dropping it. Example: two entries, primeiro 10
        ''' and quantidade 20 serialize as ordenacao, ordenacao, primeiro 10, quantidade 20, in that
        ''' sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                ' Only replacing the whole array raises the event; changing an entry inside the
                ' existing array does not notify anyone.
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
    ''' Holds the two parts of a lista body, a fiscalizacaoPdfED as arg0 followed by a
    ''' propriedadesLista as arg1, the same pair that listaRequest carries as fields.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class lista
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stored by reference; the setter keeps the caller's object rather than a copy.
        ''' </summary>
        Private arg0Field As fiscalizacaoPdfED

        Private arg1Field As propriedadesLista

        ''' <summary>
        ''' Order 0 puts arg0 ahead of arg1 in the serialized lista element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As fiscalizacaoPdfED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 puts arg1 after arg0; a Nothing value produces no arg1 element.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Has no data members, so it serializes as an empty element; nothing in the class calls its
    ''' RaisePropertyChanged.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class excluiPDFsFiscalizacaoResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds the single fiscalizacaoPdfED argument of the excluiPDFsFiscalizacao body under the
    ''' element arg0.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class excluiPDFsFiscalizacao
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stored by reference, like the other arg0 fields.
        ''' </summary>
        Private arg0Field As fiscalizacaoPdfED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As fiscalizacaoPdfED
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
    ''' Holds the one fiscalizacaoPdfED that an inclui call sends back, under the element return.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class incluiResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private returnField As fiscalizacaoPdfED

        ''' <summary>
        ''' Brackets let the keyword Return serve as the property name; the XML element and the
        ''' change notification both use the lowercase name return.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As fiscalizacaoPdfED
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
    ''' Holds the single fiscalizacaoPdfED argument of the inclui body; it has the same shape as
    ''' excluiPDFsFiscalizacao but a different type name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class inclui
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arg0Field As fiscalizacaoPdfED

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As fiscalizacaoPdfED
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
    ''' Empty like excluiPDFsFiscalizacaoResponse: its serialized form is a bare element with no
    ''' children.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009")>  _
    Public Class excluiListaResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IsWrapped puts the body inside an altera element in the service namespace, with arg0 as its
    ''' only child. The contract classes expose public fields and raise no change notifications.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraRequest

        ''' <summary>
        ''' MessageBodyMember Order 0 makes arg0 the first child of the wrapper, and Unqualified
        ''' writes it without a prefix.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoPdfED

        ''' <summary>
        ''' The parameterless constructor lets the serializer create the object before filling its
        ''' fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Convenience constructor that stores the given reference as arg0; a Nothing argument
        ''' leaves the body without an arg0 element.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoPdfED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Declares no body members, so an altera reply is read as just the empty alteraResponse
    ''' wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class alteraResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Wraps its arg0 in a consulta element, mirroring alteraRequest.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the given reference directly; nothing is validated.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoPdfED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Carries the one fiscalizacaoPdfED returned by consulta, inside a consultaResponse wrapper
    ''' under the element return.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class consultaResponse1

        ''' <summary>
        ''' Bracketed because Return is a keyword; on the wire the element is named return.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As fiscalizacaoPdfED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Wraps an array of fiscalizacaoPdfED in an excluiLista element, unlike the other requests,
    ''' which carry a single value.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiLista", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiListaRequest

        ''' <summary>
        ''' Naming the XmlElement arg0 on an array writes one arg0 element per item with no
        ''' container. Example: three items become three sibling arg0 elements under excluiLista; an
        ''' empty or Nothing array sends the wrapper with no children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Keeps the caller's array itself, so later changes to that array still show up if the
        ''' request is serialized afterwards.
        ''' </summary>
        Public Sub New(ByVal arg0() As fiscalizacaoPdfED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Empty reply: the excluiListaResponse wrapper carries no children.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiListaResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a single arg0 in an exclui element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As fiscalizacaoPdfED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Empty reply for exclui, read as just the excluiResponse wrapper.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a single arg0 in an excluiPDFsFiscalizacao element, the same element name the XmlType
    ''' class excluiPDFsFiscalizacao uses.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiPDFsFiscalizacao", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiPDFsFiscalizacaoRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As fiscalizacaoPdfED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Empty reply, matching the empty XmlType class excluiPDFsFiscalizacaoResponse.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="excluiPDFsFiscalizacaoResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class excluiPDFsFiscalizacaoResponse1

        Public Sub New()
            MyBase.New
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a single arg0 in an inclui element.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal arg0 As fiscalizacaoPdfED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class

    ''' <summary>
    ''' Carries the fiscalizacaoPdfED sent back by inclui under the element return inside
    ''' incluiResponse.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class incluiResponse1

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return] As fiscalizacaoPdfED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class

    ''' <summary>
    ''' Wraps two members in a lista element; their Order values must stay 0 and 1 so arg0 is read
    ''' before arg1.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoPdfED

        ''' <summary>
        ''' Order 1 places the propriedadesLista after arg0; its own children follow the order set
        ''' in propriedadesLista.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Sets both members at once; either may be Nothing, in which case that element is left
        ''' out.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoPdfED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    ''' <summary>
    ''' The only reply that returns several values, a flattened array of fiscalizacaoPdfED.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://fiscalizacaopdf.caf.teltalix.com/", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class listaResponse

        ''' <summary>
        ''' Each array item becomes its own return element directly inside listaResponse. Example:
        ''' two results arrive as two return siblings; an empty or absent result leaves the array
        ''' empty or Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacaopdf.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As fiscalizacaoPdfED

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [return]() As fiscalizacaoPdfED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
