' Holds four XmlSerializer data classes whose public properties map, in a fixed element order, to
' unqualified child elements of types in one XML namespace. Each value-typed element is paired
' with an XmlIgnore'd Specified flag, which decides whether the serializer writes that element and
' records whether it was read. Every setter stores its value and then calls its class's own
' RaisePropertyChanged, so PropertyChanged listeners hear of every assignment; no value is checked
' or converted on the way in. habServicoED nests a habQtdServicoED and an array of
' habServicoCriterioED, and each of those criteria can point back to a habServicoED, so object
' graphs built from these classes must stay acyclic for the serializer to write them.
Option Strict On
Option Explicit On


Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' Carries an active flag, a service code, a description, two item counts and session data.
    ''' Each of its four value-typed properties has a Specified partner, while desc and dadosSessao,
    ''' being references, are simply left out when Nothing. A property added here must also get an
    ''' Order, because XmlSerializer rejects a type in which only some element members are
    ''' sequenced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class habQtdServicoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' SByte holds -128 to 127; an incoming element outside that range makes deserialization
        ''' fail rather than wrap or truncate.
        ''' </summary>
        Private ativoField As SByte
        
        ''' <summary>
        ''' False on a new object, so no ativo element is written, even after ativo is assigned,
        ''' until this flag is set to True as well.
        ''' </summary>
        Private ativoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short holds -32768 to 32767; a received code outside that range fails to deserialize.
        ''' </summary>
        Private codServField As Short
        
        Private codServFieldSpecified As Boolean
        
        ''' <summary>
        ''' When Nothing, the element is left out of the XML entirely, because the attribute on the
        ''' property keeps IsNullable at its default of False.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Nothing omits the element, while an empty string writes an empty element, so a receiver
        ''' can tell the two cases apart.
        ''' </summary>
        Private descField As String
        
        Private qtdItemField As Short
        
        Private qtdItemFieldSpecified As Boolean
        
        Private qtdItemAbertoField As Short
        
        Private qtdItemAbertoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Element order 0 is written first. Setting the value raises a notification but does not
        ''' touch ativoSpecified, so a caller that wants ativo sent must set both, and gets two
        ''' PropertyChanged events.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ativo() As SByte
            Get
                Return Me.ativoField
            End Get
            Set
                Me.ativoField = value
                Me.RaisePropertyChanged("ativo")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. The serializer finds it by the memberSpecified
        ''' name pattern, consults it before writing ativo, and sets it True when an ativo element
        ''' is read. Example: ativo = 1 with this flag False writes nothing; reading
        ''' &lt;ativo&gt;1&lt;/ativo&gt; leaves ativo = 1 and this flag True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ativoSpecified() As Boolean
            Get
                Return Me.ativoFieldSpecified
            End Get
            Set
                Me.ativoFieldSpecified = value
                Me.RaisePropertyChanged("ativoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' There is no comparison with the old value, so every assignment raises PropertyChanged,
        ''' even when the new code equals the current one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codServ() As Short
            Get
                Return Me.codServField
            End Get
            Set
                Me.codServField = value
                Me.RaisePropertyChanged("codServ")
            End Set
        End Property
        
        ''' <summary>
        ''' On a received object, False here means the element was absent. codServ then holds 0,
        ''' which looks the same as a transmitted 0 unless this flag is checked.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codServSpecified() As Boolean
            Get
                Return Me.codServFieldSpecified
            End Get
            Set
                Me.codServFieldSpecified = value
                Me.RaisePropertyChanged("codServSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written at order 2 as a nested element, using the session type's own XML mapping; the
        ''' same session type appears on every class in this namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' Order 3; the element name stays desc because the property name is used when the
        ''' attribute gives none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property desc() As String
            Get
                Return Me.descField
            End Get
            Set
                Me.descField = value
                Me.RaisePropertyChanged("desc")
            End Set
        End Property
        
        ''' <summary>
        ''' Under Option Strict, assigning an Integer here needs an explicit conversion, and CShort
        ''' of a value above 32767 throws OverflowException instead of storing a wrapped count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property qtdItem() As Short
            Get
                Return Me.qtdItemField
            End Get
            Set
                Me.qtdItemField = value
                Me.RaisePropertyChanged("qtdItem")
            End Set
        End Property
        
        ''' <summary>
        ''' Governs only qtdItem; qtdItemAberto has its own flag, so either count can be sent
        ''' without the other.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property qtdItemSpecified() As Boolean
            Get
                Return Me.qtdItemFieldSpecified
            End Get
            Set
                Me.qtdItemFieldSpecified = value
                Me.RaisePropertyChanged("qtdItemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of this type (order 5). Nothing in this class relates it to qtdItem: for
        ''' example, qtdItemAberto = 7 with qtdItem = 3 is stored and written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property qtdItemAberto() As Short
            Get
                Return Me.qtdItemAbertoField
            End Get
            Set
                Me.qtdItemAbertoField = value
                Me.RaisePropertyChanged("qtdItemAberto")
            End Set
        End Property
        
        ''' <summary>
        ''' The same write gate and read marker as the other Specified flags, applied to
        ''' qtdItemAberto.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property qtdItemAbertoSpecified() As Boolean
            Get
                Return Me.qtdItemAbertoFieldSpecified
            End Get
            Set
                Me.qtdItemAbertoFieldSpecified = value
                Me.RaisePropertyChanged("qtdItemAbertoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners receive the property name as a string, so a listener that filters by name must
        ''' match the exact spelling, including the Specified suffix for the flag properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' PropertyChangedEvent is the hidden delegate field VB generates for the PropertyChanged
        ''' event. Copying it to a local first means that a handler removed on another thread
        ''' between the Nothing test and the call cannot cause a NullReferenceException. With no
        ''' subscribers the call is skipped. Protected, so a derived class can raise notifications
        ''' for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is always Me, and a new PropertyChangedEventArgs is allocated on
                ' every setter call, even while no value has changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Service record whose k154-prefixed members repeat, under other names, the active flag,
    ''' service code, description and counts found on habQtdServicoED, next to a nested
    ''' habQtdServicoED and two lists. The prefixed values and the nested object are not kept in
    ''' step by any code here: setting k154QtdItem leaves habQtdServicoED.qtdItem as it was. Nine
    ''' value members have Specified flags; the four strings, the nested objects and the arrays have
    ''' none.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class habServicoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A string element, so Nothing is omitted and an empty string is written as an empty
        ''' element.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' An array of Nullable(Of Short), so single entries may hold no value while the rest carry
        ''' codes.
        ''' </summary>
        Private codHabServicoListField() As System.Nullable(Of Short)
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Nested object written as a child element at order 3; when it is Nothing, no element
        ''' appears.
        ''' </summary>
        Private habQtdServicoEDField As habQtdServicoED
        
        ''' <summary>
        ''' SByte like the other flag-style members here; each value member's Specified flag gates
        ''' only its own element.
        ''' </summary>
        Private k154AtivoField As SByte
        
        Private k154AtivoFieldSpecified As Boolean
        
        Private k154AutAefsField As SByte
        
        Private k154AutAefsFieldSpecified As Boolean
        
        Private k154CodServField As Short
        
        Private k154CodServFieldSpecified As Boolean
        
        Private k154DescField As String
        
        Private k154IndEmissaoField As SByte
        
        Private k154IndEmissaoFieldSpecified As Boolean
        
        Private k154InternetField As SByte
        
        Private k154InternetFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short, written at order 10 only while k154PrazoCedencSpecified is True.
        ''' </summary>
        Private k154PrazoCedencField As Short
        
        Private k154PrazoCedencFieldSpecified As Boolean
        
        Private k154QtdItemField As Short
        
        Private k154QtdItemFieldSpecified As Boolean
        
        Private k154QtdItemAbertoField As Short
        
        Private k154QtdItemAbertoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer, the only 32-bit value in this class; the Short fields accept at most 32767.
        ''' </summary>
        Private k154SeqAtuField As Integer
        
        Private k154SeqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain string with no Specified partner: only Nothing suppresses its element.
        ''' </summary>
        Private k154ServBcaField As String
        
        Private k154ServicoField As String
        
        ''' <summary>
        ''' Each habServicoCriterioED can refer to a habServicoED through its own property. If one
        ''' refers back to this object, the serializer meets a circular reference and throws
        ''' InvalidOperationException, so the back reference has to be Nothing or point at a
        ''' separate object when sending.
        ''' </summary>
        Private listaHabServicoCriterioField() As habServicoCriterioED
        
        Private listaRenachField() As habRenachED
        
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
        ''' XmlElementAttribute on an array writes each entry as its own codHabServicoList element
        ''' directly under the parent, with no wrapping element, and IsNullable True writes a
        ''' Nothing entry with xsi:nil="true". Example: {1, Nothing, 3} gives three sibling
        ''' elements, the middle one nil. A Nothing array and a zero-length array both write no
        ''' elements, so the receiver cannot tell them apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codHabServicoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property codHabServicoList() As System.Nullable(Of Short)()
            Get
                Return Me.codHabServicoListField
            End Get
            Set
                Me.codHabServicoListField = value
                Me.RaisePropertyChanged("codHabServicoList")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2, after ajuda and the code list; renumbering any Order changes the element
        ''' sequence on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' The property has the same name as its type, so within this class the bare name
        ''' habQtdServicoED in an expression refers to this property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property habQtdServicoED() As habQtdServicoED
            Get
                Return Me.habQtdServicoEDField
            End Get
            Set
                Me.habQtdServicoEDField = value
                Me.RaisePropertyChanged("habQtdServicoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with k154AtivoSpecified like ativo on habQtdServicoED; assigning the value alone
        ''' does not cause the element to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property k154Ativo() As SByte
            Get
                Return Me.k154AtivoField
            End Get
            Set
                Me.k154AtivoField = value
                Me.RaisePropertyChanged("k154Ativo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154AtivoSpecified() As Boolean
            Get
                Return Me.k154AtivoFieldSpecified
            End Get
            Set
                Me.k154AtivoFieldSpecified = value
                Me.RaisePropertyChanged("k154AtivoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte at order 5; a value read from XML must fit -128 to 127 or deserialization fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property k154AutAefs() As SByte
            Get
                Return Me.k154AutAefsField
            End Get
            Set
                Me.k154AutAefsField = value
                Me.RaisePropertyChanged("k154AutAefs")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154AutAefsSpecified() As Boolean
            Get
                Return Me.k154AutAefsFieldSpecified
            End Get
            Set
                Me.k154AutAefsFieldSpecified = value
                Me.RaisePropertyChanged("k154AutAefsSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Short service code; with k154CodServSpecified False the receiver gets no element, not a
        ''' 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k154CodServ() As Short
            Get
                Return Me.k154CodServField
            End Get
            Set
                Me.k154CodServField = value
                Me.RaisePropertyChanged("k154CodServ")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154CodServSpecified() As Boolean
            Get
                Return Me.k154CodServFieldSpecified
            End Get
            Set
                Me.k154CodServFieldSpecified = value
                Me.RaisePropertyChanged("k154CodServSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' String at order 7 with no Specified flag; an empty string still writes an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property k154Desc() As String
            Get
                Return Me.k154DescField
            End Get
            Set
                Me.k154DescField = value
                Me.RaisePropertyChanged("k154Desc")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte at order 8, gated by k154IndEmissaoSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property k154IndEmissao() As SByte
            Get
                Return Me.k154IndEmissaoField
            End Get
            Set
                Me.k154IndEmissaoField = value
                Me.RaisePropertyChanged("k154IndEmissao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154IndEmissaoSpecified() As Boolean
            Get
                Return Me.k154IndEmissaoFieldSpecified
            End Get
            Set
                Me.k154IndEmissaoFieldSpecified = value
                Me.RaisePropertyChanged("k154IndEmissaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte at order 9, gated by k154InternetSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property k154Internet() As SByte
            Get
                Return Me.k154InternetField
            End Get
            Set
                Me.k154InternetField = value
                Me.RaisePropertyChanged("k154Internet")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154InternetSpecified() As Boolean
            Get
                Return Me.k154InternetFieldSpecified
            End Get
            Set
                Me.k154InternetFieldSpecified = value
                Me.RaisePropertyChanged("k154InternetSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property k154PrazoCedenc() As Short
            Get
                Return Me.k154PrazoCedencField
            End Get
            Set
                Me.k154PrazoCedencField = value
                Me.RaisePropertyChanged("k154PrazoCedenc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154PrazoCedencSpecified() As Boolean
            Get
                Return Me.k154PrazoCedencFieldSpecified
            End Get
            Set
                Me.k154PrazoCedencFieldSpecified = value
                Me.RaisePropertyChanged("k154PrazoCedencSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Count written at order 11; it and k154QtdItemAberto are gated separately and are not
        ''' checked against each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property k154QtdItem() As Short
            Get
                Return Me.k154QtdItemField
            End Get
            Set
                Me.k154QtdItemField = value
                Me.RaisePropertyChanged("k154QtdItem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154QtdItemSpecified() As Boolean
            Get
                Return Me.k154QtdItemFieldSpecified
            End Get
            Set
                Me.k154QtdItemFieldSpecified = value
                Me.RaisePropertyChanged("k154QtdItemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property k154QtdItemAberto() As Short
            Get
                Return Me.k154QtdItemAbertoField
            End Get
            Set
                Me.k154QtdItemAbertoField = value
                Me.RaisePropertyChanged("k154QtdItemAberto")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154QtdItemAbertoSpecified() As Boolean
            Get
                Return Me.k154QtdItemAbertoFieldSpecified
            End Get
            Set
                Me.k154QtdItemAbertoFieldSpecified = value
                Me.RaisePropertyChanged("k154QtdItemAbertoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 13. Example: k154SeqAtu = 100000 fits this Integer, but the same value would
        ''' overflow any of the Short members in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k154SeqAtu() As Integer
            Get
                Return Me.k154SeqAtuField
            End Get
            Set
                Me.k154SeqAtuField = value
                Me.RaisePropertyChanged("k154SeqAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k154SeqAtuSpecified() As Boolean
            Get
                Return Me.k154SeqAtuFieldSpecified
            End Get
            Set
                Me.k154SeqAtuFieldSpecified = value
                Me.RaisePropertyChanged("k154SeqAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Two trailing strings at orders 14 and 15, each omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property k154ServBca() As String
            Get
                Return Me.k154ServBcaField
            End Get
            Set
                Me.k154ServBcaField = value
                Me.RaisePropertyChanged("k154ServBca")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property k154Servico() As String
            Get
                Return Me.k154ServicoField
            End Get
            Set
                Me.k154ServicoField = value
                Me.RaisePropertyChanged("k154Servico")
            End Set
        End Property
        
        ''' <summary>
        ''' Items are written as sibling listaHabServicoCriterio elements at order 16. A Nothing
        ''' item becomes a nil element, which deserializes back as Nothing in that slot, so code
        ''' reading this array must check each item as well as the array itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("listaHabServicoCriterio", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=16)>  _
        Public Property listaHabServicoCriterio() As habServicoCriterioED()
            Get
                Return Me.listaHabServicoCriterioField
            End Get
            Set
                Me.listaHabServicoCriterioField = value
                Me.RaisePropertyChanged("listaHabServicoCriterio")
            End Set
        End Property
        
        ''' <summary>
        ''' Final element (order 17), using the same flat, nil-capable array layout as
        ''' listaHabServicoCriterio.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("listaRenach", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=17)>  _
        Public Property listaRenach() As habRenachED()
            Get
                Return Me.listaRenachField
            End Get
            Set
                Me.listaRenachField = value
                Me.RaisePropertyChanged("listaRenach")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same copy-then-invoke pattern as in habQtdServicoED; each class carries its own copy
        ''' because they share no base class other than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Ties a habServicoED to a criterioFiscalizacaoHabED with a situation code, a Short code and
    ''' two Integer numbers. Both links are nested elements, so a written criterion carries full
    ''' copies of the objects it points to, not references, and a received one gets new, separate
    ''' instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class habServicoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Order 0 string, omitted when Nothing.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Short code; its Specified flag must be True for it to be written, independently of the
        ''' nested habServicoED.
        ''' </summary>
        Private codServKgid154Field As Short
        
        Private codServKgid154FieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Written at order 3 as a nested element; Nothing leaves it out.
        ''' </summary>
        Private habCriterioFiscalizacaoEDField As criterioFiscalizacaoHabED
        
        ''' <summary>
        ''' May point at a habServicoED whose listaHabServicoCriterio contains this object;
        ''' serializing such a loop throws, so at least one side of the link has to be left Nothing
        ''' before sending.
        ''' </summary>
        Private habServicoEDField As habServicoED
        
        ''' <summary>
        ''' Integer numbers at orders 5 and 6, each written only while its own Specified flag is
        ''' True.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        Private nroIntServicoCriterioHabField As Integer
        
        Private nroIntServicoCriterioHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte situation code, last element of this type (order 7).
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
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
        ''' Raises PropertyChanged with "codServKgid154", including the digits, so name-filtering
        ''' listeners must match that exact string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codServKgid154() As Short
            Get
                Return Me.codServKgid154Field
            End Get
            Set
                Me.codServKgid154Field = value
                Me.RaisePropertyChanged("codServKgid154")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codServKgid154Specified() As Boolean
            Get
                Return Me.codServKgid154FieldSpecified
            End Get
            Set
                Me.codServKgid154FieldSpecified = value
                Me.RaisePropertyChanged("codServKgid154Specified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property habCriterioFiscalizacaoED() As criterioFiscalizacaoHabED
            Get
                Return Me.habCriterioFiscalizacaoEDField
            End Get
            Set
                Me.habCriterioFiscalizacaoEDField = value
                Me.RaisePropertyChanged("habCriterioFiscalizacaoED")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property habServicoED() As habServicoED
            Get
                Return Me.habServicoEDField
            End Get
            Set
                Me.habServicoEDField = value
                Me.RaisePropertyChanged("habServicoED")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this does not touch nroIntCritFiscHabSpecified; a value without its flag is not
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscHabSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscHabFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscHabSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntServicoCriterioHab() As Integer
            Get
                Return Me.nroIntServicoCriterioHabField
            End Get
            Set
                Me.nroIntServicoCriterioHabField = value
                Me.RaisePropertyChanged("nroIntServicoCriterioHab")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntServicoCriterioHabSpecified() As Boolean
            Get
                Return Me.nroIntServicoCriterioHabFieldSpecified
            End Get
            Set
                Me.nroIntServicoCriterioHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntServicoCriterioHabSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: tpSituacao = 2 with tpSituacaoSpecified True writes
        ''' &lt;tpSituacao&gt;2&lt;/tpSituacao&gt;; with the flag False the element is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' The local copy of the event delegate avoids racing an unsubscribe; nothing is raised
        ''' while no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Record with a Short code, an Integer number, a Boolean message flag, a description, a count
    ''' and three arrays: nullable Integer codes, criteria and processes. Only the value-typed
    ''' members have Specified flags, and each array uses the flat, nil-capable element layout with
    ''' no wrapping element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class crdMotivoRetencaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Order 0 help string, omitted when Nothing.
        ''' </summary>
        Private ajudaField As String
        
        ''' <summary>
        ''' Short code gated by codGddMotRetencaoSpecified.
        ''' </summary>
        Private codGddMotRetencaoField As Short
        
        Private codGddMotRetencaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable(Of Integer) entries, so one slot may be empty while others hold 32-bit codes.
        ''' </summary>
        Private codMotivoRetencaoListField() As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Criteria items, each written as a sibling crdMotivoRetencaoCriterios element.
        ''' </summary>
        Private crdMotivoRetencaoCriteriosField() As crdMotivoRetencaoCriterioED
        
        Private crdProcessosField() As crdProcessoED
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Boolean written as the xs:boolean text true or false. With exibeMsgSpecified False the
        ''' element is dropped, so a sent False and an unsent flag differ only by that flag.
        ''' </summary>
        Private exibeMsgField As Boolean
        
        Private exibeMsgFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer at order 8 with its own Specified partner.
        ''' </summary>
        Private nroIntMotRetencaoCrdField As Integer
        
        Private nroIntMotRetencaoCrdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Short count at order 9, the last element of this type.
        ''' </summary>
        Private qtdItemField As Short
        
        Private qtdItemFieldSpecified As Boolean
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddMotRetencao() As Short
            Get
                Return Me.codGddMotRetencaoField
            End Get
            Set
                Me.codGddMotRetencaoField = value
                Me.RaisePropertyChanged("codGddMotRetencao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddMotRetencaoSpecified() As Boolean
            Get
                Return Me.codGddMotRetencaoFieldSpecified
            End Get
            Set
                Me.codGddMotRetencaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddMotRetencaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: {5, Nothing} writes two codMotivoRetencaoList elements, the second carrying
        ''' xsi:nil="true"; reading them back restores the Nothing in slot 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("codMotivoRetencaoList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property codMotivoRetencaoList() As System.Nullable(Of Integer)()
            Get
                Return Me.codMotivoRetencaoListField
            End Get
            Set
                Me.codMotivoRetencaoListField = value
                Me.RaisePropertyChanged("codMotivoRetencaoList")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3; a Nothing item inside the array is written as a nil element, not skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdMotivoRetencaoCriterios", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property crdMotivoRetencaoCriterios() As crdMotivoRetencaoCriterioED()
            Get
                Return Me.crdMotivoRetencaoCriteriosField
            End Get
            Set
                Me.crdMotivoRetencaoCriteriosField = value
                Me.RaisePropertyChanged("crdMotivoRetencaoCriterios")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4, ahead of dadosSessao; entries repeat directly under the parent element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("crdProcessos", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property crdProcessos() As crdProcessoED()
            Get
                Return Me.crdProcessosField
            End Get
            Set
                Me.crdProcessosField = value
                Me.RaisePropertyChanged("crdProcessos")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
        ''' Order 6 string; as with every string here, only Nothing suppresses the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to False, and exibeMsgSpecified must also be True for the value to be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property exibeMsg() As Boolean
            Get
                Return Me.exibeMsgField
            End Get
            Set
                Me.exibeMsgField = value
                Me.RaisePropertyChanged("exibeMsg")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property exibeMsgSpecified() As Boolean
            Get
                Return Me.exibeMsgFieldSpecified
            End Get
            Set
                Me.exibeMsgFieldSpecified = value
                Me.RaisePropertyChanged("exibeMsgSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer at order 8; assigning it does not set nroIntMotRetencaoCrdSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntMotRetencaoCrd() As Integer
            Get
                Return Me.nroIntMotRetencaoCrdField
            End Get
            Set
                Me.nroIntMotRetencaoCrdField = value
                Me.RaisePropertyChanged("nroIntMotRetencaoCrd")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotRetencaoCrdSpecified() As Boolean
            Get
                Return Me.nroIntMotRetencaoCrdFieldSpecified
            End Get
            Set
                Me.nroIntMotRetencaoCrdFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotRetencaoCrdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Range -32768 to 32767; a larger received count makes deserialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property qtdItem() As Short
            Get
                Return Me.qtdItemField
            End Get
            Set
                Me.qtdItemField = value
                Me.RaisePropertyChanged("qtdItem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property qtdItemSpecified() As Boolean
            Get
                Return Me.qtdItemFieldSpecified
            End Get
            Set
                Me.qtdItemFieldSpecified = value
                Me.RaisePropertyChanged("qtdItemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Only this class's own setters raise this event; any code that holds the arrays can
        ''' change their items without raising it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same null-safe raise used by the other three classes, with Me as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
