Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace HabServicoWS
    
    ''' <summary>
    ''' Data record exchanged with the habservico service through XmlSerializer. Each public
    ''' property maps to one unqualified child element in the position given by its Order value (0
    ''' to 15). Each setter raises PropertyChanged after storing the value, so bound views see every
    ''' change, including one to the same value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://habservico.caf.teltalix.com/")>  _
    Public Class habServicoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ajudaField As String
        
        ''' <summary>
        ''' Backing array for codHabServicoList. Because it holds nullable Shorts, a single entry
        ''' can be Nothing without removing its position in the list.
        ''' </summary>
        Private codHabServicoListField() As System.Nullable(Of Short)
        
        ''' <summary>
        ''' sessionED declares no data properties, so a non-Nothing value is written as an empty
        ''' dadosSessao element. Without IsNullable on its attribute, a Nothing value leaves the
        ''' element out.
        ''' </summary>
        Private dadosSessaoField As sessionED
        Private k154AtivoField As SByte
        
        ''' <summary>
        ''' Each Boolean named after a value field plus Specified follows the XmlSerializer pairing
        ''' convention. When it is False, the paired element is not written at all, whatever the
        ''' value holds. When reading, the serializer sets it to True only if the element was
        ''' present.
        ''' </summary>
        Private k154AtivoFieldSpecified As Boolean
        
        Private k154AutAefsField As SByte
        
        Private k154AutAefsFieldSpecified As Boolean
        
        Private k154CodServField As Short
        
        Private k154CodServFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields such as this one have no Specified partner. They are left out of the XML
        ''' simply by being Nothing.
        ''' </summary>
        Private k154DescField As String
        
        Private k154IndEmissaoField As SByte
        
        Private k154IndEmissaoFieldSpecified As Boolean
        
        Private k154InternetField As SByte
        
        Private k154InternetFieldSpecified As Boolean
        
        Private k154PrazoCedencField As Short
        
        Private k154PrazoCedencFieldSpecified As Boolean
        
        Private k154QtdItemField As Short
        
        Private k154QtdItemFieldSpecified As Boolean
        
        Private k154QtdItemAbertoField As Short
        
        Private k154QtdItemAbertoFieldSpecified As Boolean
        
        Private k154SeqAtuField As Integer
        
        Private k154SeqAtuFieldSpecified As Boolean
        
        Private k154ServBcaField As String
        
        Private k154ServicoField As String
        
        ''' <summary>
        ''' Backing array for listaHabServicoCriterio. It is written as repeated sibling elements
        ''' with no wrapper around them.
        ''' </summary>
        Private listaHabServicoCriterioField() As habServicoCriterioED
        ''' <summary>
        ''' Once any serialized member has an Order, XmlSerializer requires every serialized member
        ''' to have one. A property added here therefore needs its own Order value, and renumbering
        ''' changes the element sequence on the wire.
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
        ''' XmlElement on an array flattens it, so {1, Nothing, 3} becomes three codHabServicoList
        ''' elements. Because of IsNullable true, the middle element is written with xsi:nil="true"
        ''' rather than being dropped.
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
        ''' Assigning this property does not touch k154AtivoSpecified. For example, setting
        ''' k154Ativo = 1 while the flag stays False sends no k154Ativo element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property k154Ativo() As SByte
            Get
                Return Me.k154AtivoField
            End Get
            Set
                Me.k154AtivoField = value
                Me.RaisePropertyChanged("k154Ativo")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag from being serialized as an element of its own. The serializer
        ''' still reads and writes it to decide whether k154Ativo appears.
        ''' </summary>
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' Short value that is only sent when k154CodServSpecified is True. A default 0 with the
        ''' flag left False is therefore indistinguishable from an absent value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
        ''' Unlike the numeric members around it, this string has no Specified flag. Presence in the
        ''' XML depends only on whether the value is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property k154Desc() As String
            Get
                Return Me.k154DescField
            End Get
            Set
                Me.k154DescField = value
                Me.RaisePropertyChanged("k154Desc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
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
        ''' The only Integer value in the record, paired with k154SeqAtuSpecified like the SByte and
        ''' Short members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property k154ServBca() As String
            Get
                Return Me.k154ServBcaField
            End Get
            Set
                Me.k154ServBcaField = value
                Me.RaisePropertyChanged("k154ServBca")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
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
        ''' Each entry becomes its own listaHabServicoCriterio element, with no wrapper. A Nothing
        ''' entry is written as a nil element because IsNullable is true. A Nothing array writes no
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("listaHabServicoCriterio", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=15)>  _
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
        ''' In VB, declaring this event creates a hidden PropertyChangedEvent delegate field.
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local before the test. If another thread removes the
            ' last handler between the check and the call, the call still uses the non-Nothing
            ' copy.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Session record referenced by habServicoED.dadosSessao and serialized in the same XML
    ''' namespace. It holds no data members, so it serializes as an element with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://habservico.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent already does nothing when no handler is attached, so this needs no
            ' explicit Nothing test. The result matches the local-copy pattern in habServicoED.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Client-side contract for the habservico operations. ConfigurationName is the value an
    ''' endpoint's contract setting in the configuration file must match. The namespace is the same
    ''' one used by the record types, so their elements line up with the service's schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="HabServicoWS.HabServicoRNImpl", Namespace:="http://habservico.caf.teltalix.com/")>  _
    Public Interface HabServicoRNImpl
        
        ''' <summary>
        ''' XmlSerializerFormat makes these messages go through XmlSerializer, so the XmlElement,
        ''' XmlIgnore and Specified conventions on the record types take effect. Action "" sends an
        ''' empty SOAP action, and ReplyAction "*" accepts a reply with any action. Unlike most
        ''' operations below, the return has no MessageParameter, so its element keeps its default
        ''' name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function alteraQtdItem(ByVal request As alteraQtdItemRequest) As alteraQtdItemResponse1
        
        ''' <summary>
        ''' MessageParameter renames the returned part to the element "return". Operations that use
        ''' it expect the reply element under that name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaServicoQtdItem(ByVal request As listaServicoQtdItemRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaServicoQtdItemResponse
        
        ''' <summary>
        ''' Same message setup as listaServicoQtdItem. It takes a consultaSimplesRequest message and
        ''' returns a consultaSimplesResponse1 whose part is named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consultaSimples(ByVal request As consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaSimplesResponse1
        
        ''' <summary>
        ''' Request and response are whole message types rather than loose parameters. Each
        ''' operation's inputs travel inside its own consultaRequest-style wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        ''' <summary>
        ''' Uses the same empty Action, wildcard ReplyAction and "return" element naming as the
        ''' operations before it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        ''' <summary>
        ''' Follows the same pattern. The request and response wrapper types are specific to this
        ''' operation and are not shared with the others.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaCritAberturaFiscalizacao(ByVal request As listaCritAberturaFiscalizacaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaCritAberturaFiscalizacaoResponse
        
        ''' <summary>
        ''' Follows the same pattern as the other list operations, with a wrapper request type and a
        ''' "return" reply element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaTipoServicoDisponiveis(ByVal request As listaTipoServicoDisponiveisRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaTipoServicoDisponiveisResponse
        
        ''' <summary>
        ''' Same settings as the other list operations. Only the wrapper types differ.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaAssociados(ByVal request As listaAssociadosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaAssociadosResponse
        
        ''' <summary>
        ''' Like alteraQtdItem, this operation does not rename its return element. Its response type
        ''' also carries the 1 suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function associaTipoServico(ByVal request As associaTipoServicoRequest) As associaTipoServicoResponse1
    End Interface

End Namespace
