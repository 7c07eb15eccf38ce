Namespace DestinoWS
    
    ''' <summary>
    ''' Has no members, so XmlSerializer writes an instance as an empty element typed in the
    ''' namespace given here, and discards any child elements it receives for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Like sessionED, this type is an empty payload: an instance reaches the other side only as an
    ''' element being present or absent, never as data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class midiaED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty as well; filling a field here would add a child element to every message that carries
    ''' an encaminhamentoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class encaminhamentoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Another member-less type in the same XML namespace, so its serialized form is just its
    ''' element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class crdTipoDestinoCriterioED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty payload type; its presence in the XML is the only information it can carry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class crdProcessoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' No fields, so setting one of these on a message only decides whether an empty element is
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class autorizacaoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Member-less like the others; reading a response keeps the element's presence but drops
    ''' anything inside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty type referenced by avaliacaoED.criterioFiscDenunciaED, so that property carries only
    ''' presence or absence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class criterioFiscDenunciaED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty type; any list content the service returns inside this element is ignored when it is
    ''' read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class lista
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Holds one Date with its Specified flag; every setter raises PropertyChanged, even when the
    ''' new value equals the old one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class controlePropriedades
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as Date.MinValue, and that default is never sent while ctrDthAtuSpecified is
        ''' False.
        ''' </summary>
        Private ctrDthAtuField As Date
        
        ''' <summary>
        ''' XmlSerializer pairs this with ctrDthAtu by the XSpecified name: False on write omits the
        ''' element, and on read it becomes True only when the element was present.
        ''' </summary>
        Private ctrDthAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes this the first child, and Unqualified writes it without a namespace even
        ''' though the enclosing type is namespaced.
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
        ''' XmlIgnore keeps the flag itself out of the XML, and setting ctrDthAtu does not change
        ''' it, so ctrDthAtu = Now with the flag left False sends no date at all.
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
        
        ''' <summary>
        ''' Raised by each property setter with that property's name; with no handler attached,
        ''' RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived type can notify for its own members; each call creates a new
        ''' PropertyChangedEventArgs.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class avaliacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The Short defaults to 0, so after a read a 0 means nothing unless
        ''' codGddTipoAvaliacaoSpecified is True.
        ''' </summary>
        Private codGddTipoAvaliacaoField As Short
        
        Private codGddTipoAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' This member is a reference type and so has no Specified flag: Nothing omits the element
        ''' on write, and it stays Nothing when the element is absent on read.
        ''' </summary>
        Private criterioFiscDenunciaEDField As criterioFiscDenunciaED
        
        ''' <summary>
        ''' The two Integer codes follow the same Specified rule as codGddTipoAvaliacao.
        ''' </summary>
        Private nroIntTipoGrauField As Integer
        
        Private nroIntTipoGrauFieldSpecified As Boolean
        
        Private nroIntTipoResultadoField As Integer
        
        Private nroIntTipoResultadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Orders 0 to 3 fix the wire sequence codGddTipoAvaliacao, criterioFiscDenunciaED,
        ''' nroIntTipoGrau, nroIntTipoResultado, and changing an Order value changes the element
        ''' order the service reads.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoAvaliacao() As Short
            Get
                Return Me.codGddTipoAvaliacaoField
            End Get
            Set
                Me.codGddTipoAvaliacaoField = value
                Me.RaisePropertyChanged("codGddTipoAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True by the caller alongside codGddTipoAvaliacao, otherwise the code is not
        ''' serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoAvaliacaoSpecified() As Boolean
            Get
                Return Me.codGddTipoAvaliacaoFieldSpecified
            End Get
            Set
                Me.codGddTipoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoAvaliacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property criterioFiscDenunciaED() As criterioFiscDenunciaED
            Get
                Return Me.criterioFiscDenunciaEDField
            End Get
            Set
                Me.criterioFiscDenunciaEDField = value
                Me.RaisePropertyChanged("criterioFiscDenunciaED")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting nroIntTipoGrau = 3 with nroIntTipoGrauSpecified = True writes
        ''' &lt;nroIntTipoGrau&gt;3&lt;/nroIntTipoGrau&gt;, while leaving the flag False writes
        ''' nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntTipoGrau() As Integer
            Get
                Return Me.nroIntTipoGrauField
            End Get
            Set
                Me.nroIntTipoGrauField = value
                Me.RaisePropertyChanged("nroIntTipoGrau")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoGrauSpecified() As Boolean
            Get
                Return Me.nroIntTipoGrauFieldSpecified
            End Get
            Set
                Me.nroIntTipoGrauFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoGrauSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Goes last, and is sent only when nroIntTipoResultadoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoResultado() As Integer
            Get
                Return Me.nroIntTipoResultadoField
            End Get
            Set
                Me.nroIntTipoResultadoField = value
                Me.RaisePropertyChanged("nroIntTipoResultado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoResultadoSpecified() As Boolean
            Get
                Return Me.nroIntTipoResultadoFieldSpecified
            End Get
            Set
                Me.nroIntTipoResultadoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoResultadoSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class fiscalizacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both value members are sent only with their Specified flags set; this type is the arg1
        ''' body member of listaPorFiscalizacaoRequest.
        ''' </summary>
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short value with its own Specified companion; used as named, with no further meaning
        ''' shown in the code.
        ''' </summary>
        Private tpCredenKgid213Field As Short
        
        Private tpCredenKgid213FieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 puts nroIntFiscalizacao before tpCredenKgid213 in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property tpCredenKgid213() As Short
            Get
                Return Me.tpCredenKgid213Field
            End Get
            Set
                Me.tpCredenKgid213Field = value
                Me.RaisePropertyChanged("tpCredenKgid213")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpCredenKgid213Specified() As Boolean
            Get
                Return Me.tpCredenKgid213FieldSpecified
            End Get
            Set
                Me.tpCredenKgid213FieldSpecified = value
                Me.RaisePropertyChanged("tpCredenKgid213Specified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has no Specified companion, so it is always serialized, and the Boolean default False is
        ''' sent whenever the caller leaves it unset.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' A String: Nothing omits the element, because IsNullable is not set on its
        ''' XmlElementAttribute.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://destino.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of sort entries; Nothing and an empty array both produce no ordenacao elements, so
        ''' the two cannot be told apart on the wire.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' An XmlElementAttribute on an array writes each ordem as a sibling &lt;ordenacao&gt;
        ''' element with no wrapper, and IsNullable:=true writes a Nothing entry as an xsi:nil
        ''' element instead of dropping it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the listaPorFiscalizacao operation: IsWrapped puts both body members
    ''' inside one listaPorFiscalizacao element in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaPorFiscalizacao", WrapperNamespace:="http://destino.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaPorFiscalizacaoRequest
        
        ''' <summary>
        ''' Sent first, with an element name taken from the field name, so renaming arg0 changes the
        ''' XML the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://destino.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As destinoED
        
        ''' <summary>
        ''' Follows arg0; its value members go out only where their Specified flags are True.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://destino.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As fiscalizacaoED
        
        ''' <summary>
        ''' The serializer needs this parameterless constructor to build an instance when reading a
        ''' message; both members start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both body members in one step, storing the references passed in rather than copies
        ''' of them.
        ''' </summary>
        Public Sub New(ByVal arg0 As destinoED, ByVal arg1 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
End Namespace
