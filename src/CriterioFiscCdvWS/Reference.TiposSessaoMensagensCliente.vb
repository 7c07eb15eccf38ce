' Holds the XML data classes, the wrapped SOAP message classes and the WCF client proxy for a
' remote service whose operations altera, consultaSimples, consulta, exclui, inclui and lista each
' take a criterioFiscCdvED as their first argument. A caller builds that value and calls a plain
' method on CriterioFiscCdvRNImplClient. That method wraps the value in the matching request
' message and passes it to the ClientBase channel. For operations with a result, it then returns
' the response's return member. sessionED and consultaSimples are mapped by XmlSerializer, and
' each of their property setters stores the value and then raises PropertyChanged. The only state
' shared between calls is the channel that ClientBase keeps for the client instance.
Imports System.ServiceModel
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace CriterioFiscCdvWS
    
    ''' <summary>
    ''' XmlSerializer maps this class to an XML type in the namespace given by XmlType. Its public
    ''' properties become child elements in the sequence set by their Order values, 0 through 26.
    ''' Because every serialized property carries an explicit Order, a new serialized property also
    ''' needs an unused Order value, or XmlSerializer rejects the type when it builds the
    ''' serializer. Bindings can track edits through INotifyPropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each private field backs exactly one public property. No setter validates or normalizes
        ''' anything, so whatever is assigned is what gets serialized.
        ''' </summary>
        Private sES_MensagemField As String
        
        Private sES_Nro_IPField As String
        
        ''' <summary>
        ''' Backs SOE_Acoes, which is serialized as zero or more repeated SOE_Acoes elements rather
        ''' than as one wrapper element. A Nothing array writes no elements at all.
        ''' </summary>
        Private sOE_AcoesField() As Object
        
        ''' <summary>
        ''' Backs a value-type property that has no matching Specified flag, so its element is
        ''' always written, even when it holds the default 0.
        ''' </summary>
        Private sOE_CodOrganizacaoField As Integer
        
        Private sOE_CodRetornoField As Integer
        
        ''' <summary>
        ''' XmlSerializer pairs this flag with sOE_CodRetornoField by the Specified naming rule.
        ''' When the flag is False, the SOE_CodRetorno element is left out on serialize. On
        ''' deserialize, the flag becomes True only when the element was present in the XML.
        ''' </summary>
        Private sOE_CodRetornoFieldSpecified As Boolean
        
        Private sOE_EmailLogonField As String
        
        Private sOE_FuncRHEField As Integer
        
        Private sOE_FuncRHEFieldSpecified As Boolean
        
        Private sOE_IdeDocLogonField As String
        
        Private sOE_IndRHEField As Integer
        
        Private sOE_IndRHEFieldSpecified As Boolean
        
        Private sOE_ListaField() As Object
        
        ''' <summary>
        ''' Long, with no Specified flag, so SOE_Matricula is always sent, and an unset value goes
        ''' out as 0.
        ''' </summary>
        Private sOE_MatriculaField As Long
        
        Private sOE_MsgPrazoOpeField As String
        
        Private sOE_Nome_UsuarioField As String
        
        Private sOE_NrDiasPrazoOpeField As Integer
        
        Private sOE_NrDiasPrazoOpeFieldSpecified As Boolean
        
        Private sOE_OrgSCAField As String
        
        ''' <summary>
        ''' Date is a value type, so "no date" cannot be Nothing. Absence is expressed by
        ''' sOE_PrazoSisFieldSpecified being False, not by the default Date value.
        ''' </summary>
        Private sOE_PrazoSisField As Date
        
        Private sOE_PrazoSisFieldSpecified As Boolean
        
        Private sOE_SetorField As String
        
        Private sOE_SiglaOrganizacaoField As String
        
        Private sOE_SistemaField As String
        
        Private sOE_TicketField As String
        
        Private sOE_TicketUnisysField As String
        
        Private sOE_TipoAutenticacaoField As Integer
        
        Private sOE_TipoDocLogonField As String
        
        Private sOE_UfDocLogonField As String
        
        Private sOE_UsuarioField As Integer
        
        Private sOE_UsuarioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Boolean without a Specified flag: an unset value is always serialized as False, so the
        ''' receiver cannot tell "not set" from "false".
        ''' </summary>
        Private sOE_VerificaAutorizacaoField As Boolean
        
        Private sOE_VincRHEField As Integer
        
        Private sOE_VincRHEFieldSpecified As Boolean
        
        ''' <summary>
        ''' Form Unqualified writes this child element without the type's namespace, while the
        ''' parent element still carries it. Order 0 makes it the first element in the sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property SES_Mensagem() As String
            Get
                Return Me.sES_MensagemField
            End Get
            Set
                Me.sES_MensagemField = value
                ' Raised after the field is stored, with no check for an unchanged value, so
                ' assigning the same value still notifies. The name is a literal string: renaming
                ' the property without changing the string breaks listeners that match on the
                ' name.
                Me.RaisePropertyChanged("SES_Mensagem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property SES_Nro_IP() As String
            Get
                Return Me.sES_Nro_IPField
            End Get
            Set
                Me.sES_Nro_IPField = value
                Me.RaisePropertyChanged("SES_Nro_IP")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable True lets a Nothing entry inside the array be written as an empty element
        ''' marked nil, instead of being dropped, so the item count is kept in the XML. Entries are
        ''' typed Object, so the serializer must be able to map each element's runtime type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SOE_Acoes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property SOE_Acoes() As Object()
            Get
                Return Me.sOE_AcoesField
            End Get
            Set
                Me.sOE_AcoesField = value
                Me.RaisePropertyChanged("SOE_Acoes")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 follows SOE_Acoes. Reordering these values changes the element sequence the
        ''' remote schema expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property SOE_CodOrganizacao() As Integer
            Get
                Return Me.sOE_CodOrganizacaoField
            End Get
            Set
                Me.sOE_CodOrganizacaoField = value
                Me.RaisePropertyChanged("SOE_CodOrganizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property SOE_CodRetorno() As Integer
            Get
                Return Me.sOE_CodRetornoField
            End Get
            Set
                Me.sOE_CodRetornoField = value
                Me.RaisePropertyChanged("SOE_CodRetorno")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. Setting SOE_CodRetorno does not turn
        ''' this flag on, so a caller must set both for a value to be sent. For example,
        ''' SOE_CodRetorno = 5 with SOE_CodRetornoSpecified left False writes no SOE_CodRetorno
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_CodRetornoSpecified() As Boolean
            Get
                Return Me.sOE_CodRetornoFieldSpecified
            End Get
            Set
                ' Raises its own change notification, so listeners see a separate event for the
                ' flag and for the value it guards.
                Me.sOE_CodRetornoFieldSpecified = value
                Me.RaisePropertyChanged("SOE_CodRetornoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property SOE_EmailLogon() As String
            Get
                Return Me.sOE_EmailLogonField
            End Get
            Set
                Me.sOE_EmailLogonField = value
                Me.RaisePropertyChanged("SOE_EmailLogon")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property SOE_FuncRHE() As Integer
            Get
                Return Me.sOE_FuncRHEField
            End Get
            Set
                Me.sOE_FuncRHEField = value
                Me.RaisePropertyChanged("SOE_FuncRHE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_FuncRHESpecified() As Boolean
            Get
                Return Me.sOE_FuncRHEFieldSpecified
            End Get
            Set
                Me.sOE_FuncRHEFieldSpecified = value
                Me.RaisePropertyChanged("SOE_FuncRHESpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property SOE_IdeDocLogon() As String
            Get
                Return Me.sOE_IdeDocLogonField
            End Get
            Set
                Me.sOE_IdeDocLogonField = value
                Me.RaisePropertyChanged("SOE_IdeDocLogon")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property SOE_IndRHE() As Integer
            Get
                Return Me.sOE_IndRHEField
            End Get
            Set
                Me.sOE_IndRHEField = value
                Me.RaisePropertyChanged("SOE_IndRHE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_IndRHESpecified() As Boolean
            Get
                Return Me.sOE_IndRHEFieldSpecified
            End Get
            Set
                Me.sOE_IndRHEFieldSpecified = value
                Me.RaisePropertyChanged("SOE_IndRHESpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same repeated-element, nil-allowing mapping as SOE_Acoes, but placed at Order 9 between
        ''' SOE_IndRHESpecified's value and SOE_Matricula.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SOE_Lista", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property SOE_Lista() As Object()
            Get
                Return Me.sOE_ListaField
            End Get
            Set
                Me.sOE_ListaField = value
                Me.RaisePropertyChanged("SOE_Lista")
            End Set
        End Property
        
        ''' <summary>
        ''' Always emitted, because no SOE_MatriculaSpecified member exists. Compare SOE_FuncRHE,
        ''' which can be left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property SOE_Matricula() As Long
            Get
                Return Me.sOE_MatriculaField
            End Get
            Set
                Me.sOE_MatriculaField = value
                Me.RaisePropertyChanged("SOE_Matricula")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property SOE_MsgPrazoOpe() As String
            Get
                Return Me.sOE_MsgPrazoOpeField
            End Get
            Set
                Me.sOE_MsgPrazoOpeField = value
                Me.RaisePropertyChanged("SOE_MsgPrazoOpe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property SOE_Nome_Usuario() As String
            Get
                Return Me.sOE_Nome_UsuarioField
            End Get
            Set
                Me.sOE_Nome_UsuarioField = value
                Me.RaisePropertyChanged("SOE_Nome_Usuario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property SOE_NrDiasPrazoOpe() As Integer
            Get
                Return Me.sOE_NrDiasPrazoOpeField
            End Get
            Set
                Me.sOE_NrDiasPrazoOpeField = value
                Me.RaisePropertyChanged("SOE_NrDiasPrazoOpe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_NrDiasPrazoOpeSpecified() As Boolean
            Get
                Return Me.sOE_NrDiasPrazoOpeFieldSpecified
            End Get
            Set
                Me.sOE_NrDiasPrazoOpeFieldSpecified = value
                Me.RaisePropertyChanged("SOE_NrDiasPrazoOpeSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property SOE_OrgSCA() As String
            Get
                Return Me.sOE_OrgSCAField
            End Get
            Set
                Me.sOE_OrgSCAField = value
                Me.RaisePropertyChanged("SOE_OrgSCA")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an xs:dateTime element only when SOE_PrazoSisSpecified is True. An unset Date
        ''' would otherwise go out as the minimum Date value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property SOE_PrazoSis() As Date
            Get
                Return Me.sOE_PrazoSisField
            End Get
            Set
                Me.sOE_PrazoSisField = value
                Me.RaisePropertyChanged("SOE_PrazoSis")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True alongside SOE_PrazoSis before sending. After a response is
        ''' deserialized, read this flag to learn whether the service actually returned a date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_PrazoSisSpecified() As Boolean
            Get
                Return Me.sOE_PrazoSisFieldSpecified
            End Get
            Set
                Me.sOE_PrazoSisFieldSpecified = value
                Me.RaisePropertyChanged("SOE_PrazoSisSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property SOE_Setor() As String
            Get
                Return Me.sOE_SetorField
            End Get
            Set
                Me.sOE_SetorField = value
                Me.RaisePropertyChanged("SOE_Setor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property SOE_SiglaOrganizacao() As String
            Get
                Return Me.sOE_SiglaOrganizacaoField
            End Get
            Set
                Me.sOE_SiglaOrganizacaoField = value
                Me.RaisePropertyChanged("SOE_SiglaOrganizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property SOE_Sistema() As String
            Get
                Return Me.sOE_SistemaField
            End Get
            Set
                Me.sOE_SistemaField = value
                Me.RaisePropertyChanged("SOE_Sistema")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property SOE_Ticket() As String
            Get
                Return Me.sOE_TicketField
            End Get
            Set
                Me.sOE_TicketField = value
                Me.RaisePropertyChanged("SOE_Ticket")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property SOE_TicketUnisys() As String
            Get
                Return Me.sOE_TicketUnisysField
            End Get
            Set
                Me.sOE_TicketUnisysField = value
                Me.RaisePropertyChanged("SOE_TicketUnisys")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property SOE_TipoAutenticacao() As Integer
            Get
                Return Me.sOE_TipoAutenticacaoField
            End Get
            Set
                Me.sOE_TipoAutenticacaoField = value
                Me.RaisePropertyChanged("SOE_TipoAutenticacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
        Public Property SOE_TipoDocLogon() As String
            Get
                Return Me.sOE_TipoDocLogonField
            End Get
            Set
                Me.sOE_TipoDocLogonField = value
                Me.RaisePropertyChanged("SOE_TipoDocLogon")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property SOE_UfDocLogon() As String
            Get
                Return Me.sOE_UfDocLogonField
            End Get
            Set
                Me.sOE_UfDocLogonField = value
                Me.RaisePropertyChanged("SOE_UfDocLogon")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer with a paired Specified flag: leaving SOE_UsuarioSpecified False keeps the
        ''' element out entirely, which differs from sending 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property SOE_Usuario() As Integer
            Get
                Return Me.sOE_UsuarioField
            End Get
            Set
                Me.sOE_UsuarioField = value
                Me.RaisePropertyChanged("SOE_Usuario")
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other Specified flags, it is independent of its value. Clearing it hides
        ''' SOE_Usuario from the XML without resetting the stored number.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_UsuarioSpecified() As Boolean
            Get
                Return Me.sOE_UsuarioFieldSpecified
            End Get
            Set
                Me.sOE_UsuarioFieldSpecified = value
                Me.RaisePropertyChanged("SOE_UsuarioSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 25 places this after SOE_Usuario and before SOE_VincRHE. Since it has no Specified
        ''' flag, it is sent on every serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
        Public Property SOE_VerificaAutorizacao() As Boolean
            Get
                Return Me.sOE_VerificaAutorizacaoField
            End Get
            Set
                Me.sOE_VerificaAutorizacaoField = value
                Me.RaisePropertyChanged("SOE_VerificaAutorizacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Last serialized element, Order 26. Any appended element needs Order 27 or later to stay
        ''' after it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=26)>  _
        Public Property SOE_VincRHE() As Integer
            Get
                Return Me.sOE_VincRHEField
            End Get
            Set
                Me.sOE_VincRHEField = value
                Me.RaisePropertyChanged("SOE_VincRHE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_VincRHESpecified() As Boolean
            Get
                Return Me.sOE_VincRHEFieldSpecified
            End Get
            Set
                Me.sOE_VincRHEFieldSpecified = value
                Me.RaisePropertyChanged("SOE_VincRHESpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged.PropertyChanged. It is raised by RaisePropertyChanged
        ''' for every property set, including the Specified flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters. Protected, so a subclass can raise notifications for its own
        ''' members with the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work with no
            ' subscribers. Handlers run on the thread that performed the set, before the setter
            ' returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' XML-mapped holder for a single criterioFiscCdvED in element arg0. It uses the same
    ''' namespace, Form and INotifyPropertyChanged pattern as sessionED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4260"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/")>  _
    Public Class consultaSimples
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds a reference, not a copy. Changes made to the assigned criterioFiscCdvED after
        ''' setting are visible through arg0 without any notification.
        ''' </summary>
        Private arg0Field As criterioFiscCdvED
        
        ''' <summary>
        ''' Order 0 is the only element. The same Order rule applies if more serialized members are
        ''' added.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As criterioFiscCdvED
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
    ''' Message contract for the altera operation. IsWrapped True puts the body members inside an
    ''' element named by WrapperName in WrapperNamespace, so the wrapper name must match what the
    ''' service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRequest
        
        ''' <summary>
        ''' Public field, not a property, serialized as an unqualified arg0 element inside the
        ''' wrapper. Order 0 fixes its position in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscCdvED
        
        ''' <summary>
        ''' The parameterless constructor lets WCF create the message when reading it. The client's
        ''' altera method also uses it and then sets arg0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that stores the argument by reference in arg0.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscCdvED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty wrapped response: its body is just an alteraResponse element with no members, so a
    ''' successful reply carries no data back to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for consultaSimples. The single result travels in a member named return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaSimplesResponse1
        
        ''' <summary>
        ''' Brackets escape the VB keyword Return so the member can be named return. That member
        ''' name becomes the XML element name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscCdvED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for consulta, shaped like alteraRequest but with its own wrapper name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consulta", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscCdvED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for consulta. The client's consulta method hands back its return member directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscCdvED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for exclui. It carries the value in arg0 like the other single-argument
    ''' requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscCdvED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty wrapped response for exclui, so the call returns no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for inclui. The client's inclui method returns its return member, which can differ
    ''' from the value that was sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscCdvED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for lista, with two body members in a fixed sequence: the criterioFiscCdvED in arg0,
    ''' then the propriedadesLista in arg1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscCdvED
        
        ''' <summary>
        ''' Order 1 keeps arg1 after arg0 in the wrapped body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscCdvED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for lista. It is not renamed with a 1 suffix, unlike the other response classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://criteriofisccdv.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Because the member is an array with an XmlElement mapping, each result is its own
        ''' repeated return element, with no enclosing list element. The explicit name "return" pins
        ''' the element name for that mapping.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://criteriofisccdv.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscCdvED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given array reference as-is.
        ''' </summary>
        Public Sub New(ByVal [return]() As criterioFiscCdvED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF proxy: ClientBase creates and owns the channel to the endpoint, and this class
    ''' implements the service contract interface by forwarding to that channel. Each operation has
    ''' two methods. One takes and returns message objects; the other, more convenient method takes
    ''' the raw arguments and builds and unwraps the message objects itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CriterioFiscCdvRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl)
        Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl
        
        ''' <summary>
        ''' Uses ClientBase's default endpoint lookup in the application configuration. That lookup
        ''' fails if the contract has no configured client endpoint or has more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named client endpoint from configuration, for use when several endpoints exist
        ''' for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named endpoint's binding and settings but overrides its address with the given
        ''' URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, with the address given as an EndpointAddress, which can
        ''' also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client without configuration from an explicit binding and address, so every
        ''' binding setting must be supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this interface implementation from default IntelliSense
        ''' lists. Its different name keeps it from clashing with the plain altera method below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CriterioFiscCdvWS_CriterioFiscCdvRNImpl_altera(ByVal request As TELLEREN.CriterioFiscCdvWS.alteraRequest) As TELLEREN.CriterioFiscCdvWS.alteraResponse1 Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl.altera
            ' MyBase.Channel gets the ClientBase channel for this instance. The SOAP call happens
            ' here, and transport or service faults surface as exceptions from this line.
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in a new alteraRequest and sends it. The method returns nothing because the
        ''' response message has no members.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED)
            Dim inValue As TELLEREN.CriterioFiscCdvWS.alteraRequest = New TELLEREN.CriterioFiscCdvWS.alteraRequest()
            inValue.arg0 = arg0
            ' The CType to the contract interface routes the call through the interface method,
            ' which reaches the implementing method above even though its name differs from
            ' altera.
            Dim retVal As TELLEREN.CriterioFiscCdvWS.alteraResponse1 = CType(Me,TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl).altera(inValue)
        End Sub
        
        ''' <summary>
        ''' Forwarding method for consultaSimples. It is reached only through the contract interface
        ''' or by its full name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CriterioFiscCdvWS_CriterioFiscCdvRNImpl_consultaSimples(ByVal request As TELLEREN.CriterioFiscCdvWS.consultaSimplesRequest) As TELLEREN.CriterioFiscCdvWS.consultaSimplesResponse1 Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl.consultaSimples
            Return MyBase.Channel.consultaSimples(request)
        End Function
        
        ''' <summary>
        ''' Builds the request from arg0 alone, calls the service through the interface, and returns
        ''' the single criterioFiscCdvED from the reply.
        ''' </summary>
        Public Function consultaSimples(ByVal arg0 As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED) As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED
            Dim inValue As TELLEREN.CriterioFiscCdvWS.consultaSimplesRequest = New TELLEREN.CriterioFiscCdvWS.consultaSimplesRequest()
            inValue.arg0 = arg0
            ' The call goes through the interface cast so that the message-level method runs and
            ' its Channel forwarding is used.
            Dim retVal As TELLEREN.CriterioFiscCdvWS.consultaSimplesResponse1 = CType(Me,TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl).consultaSimples(inValue)
            ' Unwraps the reply. Whatever the service put in return, including Nothing, reaches
            ' the caller unchanged.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Forwarding method for consulta, reached through the contract interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CriterioFiscCdvWS_CriterioFiscCdvRNImpl_consulta(ByVal request As TELLEREN.CriterioFiscCdvWS.consultaRequest) As TELLEREN.CriterioFiscCdvWS.consultaResponse1 Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl.consulta
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Same request, call and unwrap sequence as consultaSimples, but using consultaRequest and
        ''' consultaResponse1.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED) As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED
            Dim inValue As TELLEREN.CriterioFiscCdvWS.consultaRequest = New TELLEREN.CriterioFiscCdvWS.consultaRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscCdvWS.consultaResponse1 = CType(Me,TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl).consulta(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Forwarding method for exclui, reached through the contract interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CriterioFiscCdvWS_CriterioFiscCdvRNImpl_exclui(ByVal request As TELLEREN.CriterioFiscCdvWS.excluiRequest) As TELLEREN.CriterioFiscCdvWS.excluiResponse1 Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 in an excluiRequest and returns nothing, since excluiResponse1 has no
        ''' members. Success is signalled only by no exception being thrown.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED)
            Dim inValue As TELLEREN.CriterioFiscCdvWS.excluiRequest = New TELLEREN.CriterioFiscCdvWS.excluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscCdvWS.excluiResponse1 = CType(Me,TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl).exclui(inValue)
        End Sub
        
        ''' <summary>
        ''' Forwarding method for inclui, reached through the contract interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CriterioFiscCdvWS_CriterioFiscCdvRNImpl_inclui(ByVal request As TELLEREN.CriterioFiscCdvWS.incluiRequest) As TELLEREN.CriterioFiscCdvWS.incluiResponse1 Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 and returns the criterioFiscCdvED from the reply's return member.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED) As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED
            Dim inValue As TELLEREN.CriterioFiscCdvWS.incluiRequest = New TELLEREN.CriterioFiscCdvWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CriterioFiscCdvWS.incluiResponse1 = CType(Me,TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, the message-level method keeps the plain name lista and is
        ''' told apart from the next method only by its parameter list.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function lista(ByVal request As TELLEREN.CriterioFiscCdvWS.listaRequest) As TELLEREN.CriterioFiscCdvWS.listaResponse Implements TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Packs both arguments into listaRequest in Order 0 and 1, calls the service, and returns
        ''' the array of criterioFiscCdvED built from the repeated return elements.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED, ByVal arg1 As TELLEREN.CriterioFiscCdvWS.propriedadesLista) As TELLEREN.CriterioFiscCdvWS.criterioFiscCdvED()
            Dim inValue As TELLEREN.CriterioFiscCdvWS.listaRequest = New TELLEREN.CriterioFiscCdvWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Casting Me to the interface picks the message-level lista overload by its
            ' listaRequest parameter and sends it through the channel.
            Dim retVal As TELLEREN.CriterioFiscCdvWS.listaResponse = CType(Me,TELLEREN.CriterioFiscCdvWS.CriterioFiscCdvRNImpl).lista(inValue)
            ' Returns the array reference from the response as-is.
            Return retVal.[return]
        End Function
    End Class
End Namespace
