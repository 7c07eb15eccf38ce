' Defines XML-serializable data and message types for the municipality-region-team web service,
' each one raising PropertyChanged whenever a property is set. Every property setter stores the
' new value in a private backing field and then reports the property's name, so UI bindings and
' other listeners track changes. XmlElement Order values fix the sequence in which the elements
' are written. For many value-type members, a companion Specified flag decides whether the element
' is written at all. municipioRegiaoEquipeED carries a sessionED in dadosSessao.
' validaDesassociacaoRegiaoEquipe sends a municipioRegiaoEquipeED with an equipeED, and
' validaDesassociacaoRegiaoEquipeResponse returns a municipioRegiaoEquipeED.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MunicipioRegiaoEquipeWS
    
    ''' <summary>
    ''' Municipality-region-team record. A setter raises PropertyChanged on every assignment, even
    ''' when the new value equals the old one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class municipioRegiaoEquipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type member with no Specified companion, because Nothing already marks it as
        ''' absent and the serializer leaves it out.
        ''' </summary>
        Private codMunicENomeMunicField As String
        
        ''' <summary>
        ''' Value-type members such as this one cannot be Nothing, so whether the element appears in
        ''' the XML depends on the matching Specified field.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        ''' <summary>
        ''' Setting codMunicKgid32 alone does not set this flag. For example, assigning
        ''' codMunicKgid32 = 5 while this flag stays False sends no element for it.
        ''' </summary>
        Private codMunicKgid32FieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested session data. When it holds Nothing, no dadosSessao element is written.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private municipioFiscalizacaoAbertaField As Boolean
        
        Private municipioFiscalizacaoAbertaFieldSpecified As Boolean
        
        Private municipioRegiaoEquipeField As Boolean
        
        Private municipioRegiaoEquipeFieldSpecified As Boolean
        
        Private nroIntMunRegiaoEquField As Integer
        
        Private nroIntMunRegiaoEquFieldSpecified As Boolean
        
        Private nroIntRegiaoEquipeField As Integer
        
        Private nroIntRegiaoEquipeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values 0 through 6 fix the element sequence. XmlSerializer requires that either
        ''' all or none of a type's serialized members carry an Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property codMunicENomeMunic() As String
            Get
                Return Me.codMunicENomeMunicField
            End Get
            Set
                Me.codMunicENomeMunicField = value
                Me.RaisePropertyChanged("codMunicENomeMunic")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                Me.codMunicKgid32Field = value
                Me.RaisePropertyChanged("codMunicKgid32")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer reads it when writing,
        ''' and sets it to True when reading if the codMunicKgid32 element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunicKgid32Specified() As Boolean
            Get
                Return Me.codMunicKgid32FieldSpecified
            End Get
            Set
                Me.codMunicKgid32FieldSpecified = value
                Me.RaisePropertyChanged("codMunicKgid32Specified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' A value of False is only sent if municipioFiscalizacaoAbertaSpecified is True. Otherwise
        ''' the element is omitted and the receiver cannot tell False from absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property municipioFiscalizacaoAberta() As Boolean
            Get
                Return Me.municipioFiscalizacaoAbertaField
            End Get
            Set
                Me.municipioFiscalizacaoAbertaField = value
                Me.RaisePropertyChanged("municipioFiscalizacaoAberta")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property municipioFiscalizacaoAbertaSpecified() As Boolean
            Get
                Return Me.municipioFiscalizacaoAbertaFieldSpecified
            End Get
            Set
                Me.municipioFiscalizacaoAbertaFieldSpecified = value
                Me.RaisePropertyChanged("municipioFiscalizacaoAbertaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same Specified rule as the other Boolean member above.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property municipioRegiaoEquipe() As Boolean
            Get
                Return Me.municipioRegiaoEquipeField
            End Get
            Set
                Me.municipioRegiaoEquipeField = value
                Me.RaisePropertyChanged("municipioRegiaoEquipe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property municipioRegiaoEquipeSpecified() As Boolean
            Get
                Return Me.municipioRegiaoEquipeFieldSpecified
            End Get
            Set
                Me.municipioRegiaoEquipeFieldSpecified = value
                Me.RaisePropertyChanged("municipioRegiaoEquipeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only when nroIntMunRegiaoEquSpecified is True. On reading, a missing element leaves
        ''' this at 0 with the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntMunRegiaoEqu() As Integer
            Get
                Return Me.nroIntMunRegiaoEquField
            End Get
            Set
                Me.nroIntMunRegiaoEquField = value
                Me.RaisePropertyChanged("nroIntMunRegiaoEqu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMunRegiaoEquSpecified() As Boolean
            Get
                Return Me.nroIntMunRegiaoEquFieldSpecified
            End Get
            Set
                Me.nroIntMunRegiaoEquFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMunRegiaoEquSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element in the sequence (Order 6), and it follows the same Specified rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property nroIntRegiaoEquipe() As Integer
            Get
                Return Me.nroIntRegiaoEquipeField
            End Get
            Set
                Me.nroIntRegiaoEquipeField = value
                Me.RaisePropertyChanged("nroIntRegiaoEquipe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntRegiaoEquipeSpecified() As Boolean
            Get
                Return Me.nroIntRegiaoEquipeFieldSpecified
            End Get
            Set
                Me.nroIntRegiaoEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoEquipeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared change notification. Listeners receive the property name that the setter passed
        ''' to RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. The string passed in must match the
        ''' property name exactly, or bound listeners miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Session data that travels inside municipioRegiaoEquipeED.dadosSessao. Its elements are
    ''' written in Order 0 through 20.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private sES_MensagemField As String
        
        Private sES_Nro_IPField As String
        
        ''' <summary>
        ''' Holds items of any type. The serializer can only handle runtime types it knows, and it
        ''' marks each item with its type in the XML.
        ''' </summary>
        Private sOE_AcoesField() As Object
        
        ''' <summary>
        ''' Has no Specified companion, so this element is always written, as 0 when it was never
        ''' set.
        ''' </summary>
        Private sOE_CodOrganizacaoField As Integer
        
        ''' <summary>
        ''' Written only when SOE_CodRetornoSpecified is True.
        ''' </summary>
        Private sOE_CodRetornoField As Integer
        
        Private sOE_CodRetornoFieldSpecified As Boolean
        
        Private sOE_EmailLogonField As String
        
        Private sOE_IdeDocLogonField As String
        
        Private sOE_ListaField() As Object
        
        ''' <summary>
        ''' Like SOE_CodOrganizacao, this member has no Specified flag and is always written.
        ''' </summary>
        Private sOE_MatriculaField As Long
        
        Private sOE_MsgPrazoOpeField As String
        
        Private sOE_Nome_UsuarioField As String
        
        Private sOE_NrDiasPrazoOpeField As Integer
        
        Private sOE_NrDiasPrazoOpeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Written only when SOE_PrazoSisSpecified is True. Otherwise the default Date value would
        ''' be sent as a real timestamp.
        ''' </summary>
        Private sOE_PrazoSisField As Date
        
        Private sOE_PrazoSisFieldSpecified As Boolean
        
        Private sOE_SetorField As String
        
        Private sOE_SiglaOrganizacaoField As String
        
        Private sOE_SistemaField As String
        
        Private sOE_TicketField As String
        
        ''' <summary>
        ''' Always written, because it has no Specified companion.
        ''' </summary>
        Private sOE_TipoAutenticacaoField As Integer
        
        Private sOE_TipoDocLogonField As String
        
        Private sOE_UsuarioField As Integer
        
        Private sOE_UsuarioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Always written, so an unset instance sends False.
        ''' </summary>
        Private sOE_VerificaAutorizacaoField As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SES_Mensagem() As String
            Get
                Return Me.sES_MensagemField
            End Get
            Set
                Me.sES_MensagemField = value
                Me.RaisePropertyChanged("SES_Mensagem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Each array item becomes its own SOE_Acoes element, with no wrapper element. IsNullable
        ''' True writes Nothing items as nil elements instead of dropping them, so the item count is
        ''' kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SOE_Acoes", IsNullable:=true, Order:=2, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Acoes() As Object()
            Get
                Return Me.sOE_AcoesField
            End Get
            Set
                Me.sOE_AcoesField = value
                Me.RaisePropertyChanged("SOE_Acoes")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_CodOrganizacao() As Integer
            Get
                Return Me.sOE_CodOrganizacaoField
            End Get
            Set
                Me.sOE_CodOrganizacaoField = value
                Me.RaisePropertyChanged("SOE_CodOrganizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Hidden from the XML. It decides whether SOE_CodRetorno is written, and it is set to True
        ''' when that element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SOE_CodRetornoSpecified() As Boolean
            Get
                Return Me.sOE_CodRetornoFieldSpecified
            End Get
            Set
                Me.sOE_CodRetornoFieldSpecified = value
                Me.RaisePropertyChanged("SOE_CodRetornoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_EmailLogon() As String
            Get
                Return Me.sOE_EmailLogonField
            End Get
            Set
                Me.sOE_EmailLogonField = value
                Me.RaisePropertyChanged("SOE_EmailLogon")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_IdeDocLogon() As String
            Get
                Return Me.sOE_IdeDocLogonField
            End Get
            Set
                Me.sOE_IdeDocLogonField = value
                Me.RaisePropertyChanged("SOE_IdeDocLogon")
            End Set
        End Property
        
        ''' <summary>
        ''' Written in the same flattened, nil-preserving way as SOE_Acoes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SOE_Lista", IsNullable:=true, Order:=7, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        ''' Long value with no Specified flag, so it is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Matricula() As Long
            Get
                Return Me.sOE_MatriculaField
            End Get
            Set
                Me.sOE_MatriculaField = value
                Me.RaisePropertyChanged("SOE_Matricula")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_MsgPrazoOpe() As String
            Get
                Return Me.sOE_MsgPrazoOpeField
            End Get
            Set
                Me.sOE_MsgPrazoOpeField = value
                Me.RaisePropertyChanged("SOE_MsgPrazoOpe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Nome_Usuario() As String
            Get
                Return Me.sOE_Nome_UsuarioField
            End Get
            Set
                Me.sOE_Nome_UsuarioField = value
                Me.RaisePropertyChanged("SOE_Nome_Usuario")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when SOE_NrDiasPrazoOpeSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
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
        
        ''' <summary>
        ''' Serialized as an XML date-time value, and only when SOE_PrazoSisSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_PrazoSis() As Date
            Get
                Return Me.sOE_PrazoSisField
            End Get
            Set
                Me.sOE_PrazoSisField = value
                Me.RaisePropertyChanged("SOE_PrazoSis")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Setor() As String
            Get
                Return Me.sOE_SetorField
            End Get
            Set
                Me.sOE_SetorField = value
                Me.RaisePropertyChanged("SOE_Setor")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_SiglaOrganizacao() As String
            Get
                Return Me.sOE_SiglaOrganizacaoField
            End Get
            Set
                Me.sOE_SiglaOrganizacaoField = value
                Me.RaisePropertyChanged("SOE_SiglaOrganizacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Sistema() As String
            Get
                Return Me.sOE_SistemaField
            End Get
            Set
                Me.sOE_SistemaField = value
                Me.RaisePropertyChanged("SOE_Sistema")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Ticket() As String
            Get
                Return Me.sOE_TicketField
            End Get
            Set
                Me.sOE_TicketField = value
                Me.RaisePropertyChanged("SOE_Ticket")
            End Set
        End Property
        
        ''' <summary>
        ''' No Specified companion, so this element is always present, as 0 by default.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_TipoAutenticacao() As Integer
            Get
                Return Me.sOE_TipoAutenticacaoField
            End Get
            Set
                Me.sOE_TipoAutenticacaoField = value
                Me.RaisePropertyChanged("SOE_TipoAutenticacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_TipoDocLogon() As String
            Get
                Return Me.sOE_TipoDocLogonField
            End Get
            Set
                Me.sOE_TipoDocLogonField = value
                Me.RaisePropertyChanged("SOE_TipoDocLogon")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when SOE_UsuarioSpecified is True. A reader can therefore tell a missing
        ''' user from user 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_Usuario() As Integer
            Get
                Return Me.sOE_UsuarioField
            End Get
            Set
                Me.sOE_UsuarioField = value
                Me.RaisePropertyChanged("SOE_Usuario")
            End Set
        End Property
        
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
        ''' Last element of the session (Order 20), and it is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SOE_VerificaAutorizacao() As Boolean
            Get
                Return Me.sOE_VerificaAutorizacaoField
            End Get
            Set
                Me.sOE_VerificaAutorizacaoField = value
                Me.RaisePropertyChanged("SOE_VerificaAutorizacao")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the same kind of notification as the other types in this namespace, using the
        ''' name passed in by the setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Operation result wrapper that holds a single municipioRegiaoEquipeED under the element name
    ''' return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class validaDesassociacaoRegiaoEquipeResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private returnField As municipioRegiaoEquipeED
        
        ''' <summary>
        ''' The brackets allow the keyword Return to be used as a property name. The XML element is
        ''' still named return.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property [return]() As municipioRegiaoEquipeED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' Reports the name without brackets, so listeners see return.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Operation argument wrapper: arg0 is written first (Order 0), followed by arg1 (Order 1).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class validaDesassociacaoRegiaoEquipe
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arg0Field As municipioRegiaoEquipeED
        
        Private arg1Field As equipeED
        
        ''' <summary>
        ''' Either argument can be Nothing, in which case its element is omitted from the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg0() As municipioRegiaoEquipeED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property arg1() As equipeED
            Get
                Return Me.arg1Field
            End Get
            Set
                Me.arg1Field = value
                Me.RaisePropertyChanged("arg1")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifies listeners after either argument is replaced.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
