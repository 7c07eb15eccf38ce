Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RegiaoEquipeWS
    
    ''' <summary>
    ''' Region-team record exchanged with the service through XmlSerializer. The Order values fix
    ''' the element sequence the service expects. Once one member sets Order, XmlSerializer requires
    ''' every serialized member to set it too, so a new property needs the next Order value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")> _
    Public Class regiaoEquipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Session details travel inside each record rather than separately.
        ''' </summary>
        Private dadosSessaoField As sessionED

        ''' <summary>
        ''' Holds the child written at Order 1. While it is Nothing the element is left out, and a
        ''' reply without the element leaves it Nothing.
        ''' </summary>
        Private equipeEDField As equipeED

        ''' <summary>
        ''' The setter stores the caller's array reference. Replacing an item inside that array
        ''' changes this record without raising PropertyChanged.
        ''' </summary>
        Private municipioRegiaoEquipeListField() As municipioRegiaoEquipeED

        ''' <summary>
        ''' Holds the same item type as municipioRegiaoEquipeListField, but the items travel under
        ''' their own element name, so the two lists stay separate on the wire.
        ''' </summary>
        Private municipiosDesassociadosField() As municipioRegiaoEquipeED

        ''' <summary>
        ''' Starts at 0 and is written only when nroIntEquipeFieldSpecified is True. A reply without
        ''' the element leaves it at 0.
        ''' </summary>
        Private nroIntEquipeField As Integer

        ''' <summary>
        ''' These flags follow the XmlSerializer Specified convention. The matching element is
        ''' written only when the flag is True, and reading sets the flag to True when the element
        ''' is present.
        ''' </summary>
        Private nroIntEquipeFieldSpecified As Boolean

        ''' <summary>
        ''' Follows the same pattern as nroIntEquipeField, paired with nroIntRegiaoFieldSpecified.
        ''' </summary>
        Private nroIntRegiaoField As Integer

        ''' <summary>
        ''' Starts False, so a new record sends no nroIntRegiao until the flag is set.
        ''' </summary>
        Private nroIntRegiaoFieldSpecified As Boolean

        ''' <summary>
        ''' Whether this value is written depends only on nroIntRegiaoEquipeFieldSpecified, not on
        ''' the value itself.
        ''' </summary>
        Private nroIntRegiaoEquipeField As Integer

        ''' <summary>
        ''' Starts False. Assigning nroIntRegiaoEquipe does not change it.
        ''' </summary>
        Private nroIntRegiaoEquipeFieldSpecified As Boolean

        ''' <summary>
        ''' Backs the child written last, at Order 7. Nothing leaves the element out.
        ''' </summary>
        Private regiaoEDField As regiaoED

        ''' <summary>
        ''' Handlers run synchronously inside whichever setter raised the event, on that caller's
        ''' thread, before the setter returns.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Unqualified means the child elements carry no namespace, even though the type itself
        ''' belongs to the service namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the stored session object itself, so changes made through it alter this
                ' record's session data directly and raise no event here.
                Return Me.dadosSessaoField
            End Get
            Set(ByVal value As sessionED)
                ' The field is stored before the event fires, so a handler that reads dadosSessao
                ' already sees the new value.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places this child right after dadosSessao and before any
        ''' municipioRegiaoEquipeList elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property equipeED() As equipeED
            Get
                Return Me.equipeEDField
            End Get
            Set(ByVal value As equipeED)
                ' No check is made on the value. Nothing is accepted and drops the element from
                ' the next serialization.
                Me.equipeEDField = value
                Me.RaisePropertyChanged("equipeED")
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on an array writes each item as a repeated municipioRegiaoEquipeList sibling,
        ''' with no wrapper element. IsNullable lets a Nothing item go out as an element marked
        ''' xsi:nil. A Nothing array and an empty array both produce no elements, so the service
        ''' cannot tell them apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("municipioRegiaoEquipeList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=2)> _
        Public Property municipioRegiaoEquipeList() As municipioRegiaoEquipeED()
            Get
                ' Returns the stored array, not a copy. To add or remove items, pass a new array
                ' to the setter so the change event fires.
                Return Me.municipioRegiaoEquipeListField
            End Get
            Set(ByVal value() As municipioRegiaoEquipeED)
                ' Stores the reference as given. Nothing and a zero-length array are both accepted
                ' and give the same XML.
                Me.municipioRegiaoEquipeListField = value
                Me.RaisePropertyChanged("municipioRegiaoEquipeList")
            End Set
        End Property

        ''' <summary>
        ''' The same rules apply as for municipioRegiaoEquipeList. Order 3 puts these after every
        ''' municipioRegiaoEquipeList element: two list items and one removed item are written as
        ''' list, list, municipiosDesassociados.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("municipiosDesassociados", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=3)> _
        Public Property municipiosDesassociados() As municipioRegiaoEquipeED()
            Get
                Return Me.municipiosDesassociadosField
            End Get
            Set(ByVal value() As municipioRegiaoEquipeED)
                ' Stores the reference as given, so the caller and this record share one array
                ' afterwards.
                Me.municipiosDesassociadosField = value
                Me.RaisePropertyChanged("municipiosDesassociados")
            End Set
        End Property

        ''' <summary>
        ''' Setting the value alone sends nothing. For example, nroIntEquipe = 12 with
        ''' nroIntEquipeSpecified left False omits the element entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property nroIntEquipe() As Integer
            Get
                ' Returns the stored number whatever the flag says. Check nroIntEquipeSpecified to
                ' tell a real 0 from a missing one.
                Return Me.nroIntEquipeField
            End Get
            Set(ByVal value As Integer)
                ' Does not touch nroIntEquipeSpecified. To send a value, set both properties.
                Me.nroIntEquipeField = value
                Me.RaisePropertyChanged("nroIntEquipe")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself off the wire; it only decides whether nroIntEquipe is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                ' After reading a reply, this is True only if the nroIntEquipe element was
                ' present.
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntEquipeFieldSpecified = value
                ' The event carries only the flag's own name. Listeners on nroIntEquipe are not
                ' told when only the flag changes.
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Each number property has its own flag. Setting nroIntEquipeSpecified does not cause
        ''' nroIntRegiao or nroIntRegiaoEquipe to be written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property nroIntRegiao() As Integer
            Get
                ' As with nroIntEquipe, a 0 here may be a sent zero or a missing element.
                ' nroIntRegiaoSpecified tells which.
                Return Me.nroIntRegiaoField
            End Get
            Set(ByVal value As Integer)
                ' Leaves nroIntRegiaoSpecified unchanged.
                Me.nroIntRegiaoField = value
                Me.RaisePropertyChanged("nroIntRegiao")
            End Set
        End Property

        ''' <summary>
        ''' Controls only the Order 5 element, nroIntRegiao.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntRegiaoSpecified() As Boolean
            Get
                Return Me.nroIntRegiaoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 6 places this between nroIntRegiao and regiaoED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
        Public Property nroIntRegiaoEquipe() As Integer
            Get
                ' A new record holds 0 here with its flag False, so no element is produced for it.
                Return Me.nroIntRegiaoEquipeField
            End Get
            Set(ByVal value As Integer)
                Me.nroIntRegiaoEquipeField = value
                Me.RaisePropertyChanged("nroIntRegiaoEquipe")
            End Set
        End Property

        ''' <summary>
        ''' Controls only the Order 6 element. The other two flags have no effect on it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property nroIntRegiaoEquipeSpecified() As Boolean
            Get
                Return Me.nroIntRegiaoEquipeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.nroIntRegiaoEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoEquipeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 7 is the highest in this class, so a new member would take Order 8.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
        Public Property regiaoED() As regiaoED
            Get
                ' Returns Nothing when the reply lacked this element.
                Return Me.regiaoEDField
            End Get
            Set(ByVal value As regiaoED)
                Me.regiaoEDField = value
                Me.RaisePropertyChanged("regiaoED")
            End Set
        End Property

        ''' <summary>
        ''' Every setter raises this, even when the new value equals the old one, so bound controls
        ''' refresh on each assignment. The name passed must match the property name exactly, or
        ''' binding ignores the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' When no handler is attached, RaiseEvent does nothing. If a handler throws, the
            ' exception leaves the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Session and user data attached to service calls. Members without a Specified flag are always
    ''' written. An unset SOE_CodOrganizacao therefore goes out as 0, and an unset
    ''' SOE_VerificaAutorizacao as false.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")> _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing string leaves its element out, while an empty string is written as an empty
        ''' element. The same holds for every String member here.
        ''' </summary>
        Private sES_MensagemField As String

        ''' <summary>
        ''' Another plain string written at Order 1. It has no flag, so only Nothing keeps it off
        ''' the wire.
        ''' </summary>
        Private sES_Nro_IPField As String

        ''' <summary>
        ''' Backs SOE_Acoes. It is stored by reference and shares the array with whoever set it.
        ''' </summary>
        Private sOE_AcoesField() As Object

        ''' <summary>
        ''' Has no Specified flag, so it is written on every serialization.
        ''' </summary>
        Private sOE_CodOrganizacaoField As Integer

        ''' <summary>
        ''' Paired with sOE_CodRetornoFieldSpecified, which decides whether it is written.
        ''' </summary>
        Private sOE_CodRetornoField As Integer

        ''' <summary>
        ''' Starts False, so a new session object sends no SOE_CodRetorno.
        ''' </summary>
        Private sOE_CodRetornoFieldSpecified As Boolean

        Private sOE_EmailLogonField As String

        Private sOE_IdeDocLogonField As String

        ''' <summary>
        ''' Backs SOE_Lista, with the same by-reference storage and Object item typing as
        ''' sOE_AcoesField.
        ''' </summary>
        Private sOE_ListaField() As Object

        ''' <summary>
        ''' A 64-bit value with no flag, so it is written even while it still holds 0.
        ''' </summary>
        Private sOE_MatriculaField As Long

        Private sOE_MsgPrazoOpeField As String

        Private sOE_Nome_UsuarioField As String

        ''' <summary>
        ''' Paired with sOE_NrDiasPrazoOpeFieldSpecified.
        ''' </summary>
        Private sOE_NrDiasPrazoOpeField As Integer

        Private sOE_NrDiasPrazoOpeFieldSpecified As Boolean

        ''' <summary>
        ''' Holds the default Date until a value is set or read.
        ''' </summary>
        Private sOE_PrazoSisField As Date

        ''' <summary>
        ''' Decides whether SOE_PrazoSis is written at all.
        ''' </summary>
        Private sOE_PrazoSisFieldSpecified As Boolean

        Private sOE_SetorField As String

        Private sOE_SiglaOrganizacaoField As String

        Private sOE_SistemaField As String

        Private sOE_TicketField As String

        ''' <summary>
        ''' An Integer with no Specified flag, so it is written even while it holds 0.
        ''' </summary>
        Private sOE_TipoAutenticacaoField As Integer

        Private sOE_TipoDocLogonField As String

        ''' <summary>
        ''' Paired with sOE_UsuarioFieldSpecified. Unlike SOE_CodOrganizacao, it can be left out of
        ''' the XML.
        ''' </summary>
        Private sOE_UsuarioField As Integer

        Private sOE_UsuarioFieldSpecified As Boolean

        ''' <summary>
        ''' A Boolean with no flag, written on every serialization as described for the class.
        ''' </summary>
        Private sOE_VerificaAutorizacaoField As Boolean

        ''' <summary>
        ''' Each sessionED instance has its own event, separate from the record that holds it.
        ''' Changes inside dadosSessao are not raised on regiaoEquipeED.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Order 0 makes this the first element of the session block.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property SES_Mensagem() As String
            Get
                Return Me.sES_MensagemField
            End Get
            Set(ByVal value As String)
                Me.sES_MensagemField = value
                Me.RaisePropertyChanged("SES_Mensagem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property SES_Nro_IP() As String
            Get
                Return Me.sES_Nro_IPField
            End Get
            Set(ByVal value As String)
                Me.sES_Nro_IPField = value
                Me.RaisePropertyChanged("SES_Nro_IP")
            End Set
        End Property

        ''' <summary>
        ''' Items are typed as Object, so XmlSerializer tags each one with an xsi:type attribute. An
        ''' item whose type the serializer does not know makes serialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SOE_Acoes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=2)> _
        Public Property SOE_Acoes() As Object()
            Get
                ' Returns the stored array. Any item placed in it must be of a type the serializer
                ' knows by the time the object is written.
                Return Me.sOE_AcoesField
            End Get
            Set(ByVal value() As Object)
                ' Stores the array as given. A Nothing item inside it is still written, as a nil
                ' element, because of IsNullable.
                Me.sOE_AcoesField = value
                Me.RaisePropertyChanged("SOE_Acoes")
            End Set
        End Property

        ''' <summary>
        ''' Order 3 follows all SOE_Acoes elements. Assigning 0 and never assigning a value produce
        ''' the same XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property SOE_CodOrganizacao() As Integer
            Get
                Return Me.sOE_CodOrganizacaoField
            End Get
            Set(ByVal value As Integer)
                Me.sOE_CodOrganizacaoField = value
                Me.RaisePropertyChanged("SOE_CodOrganizacao")
            End Set
        End Property

        ''' <summary>
        ''' After reading, check SOE_CodRetornoSpecified to tell a missing code from a real 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property SOE_CodRetorno() As Integer
            Get
                ' After a read that lacked the element, this stays 0 and SOE_CodRetornoSpecified
                ' stays False.
                Return Me.sOE_CodRetornoField
            End Get
            Set(ByVal value As Integer)
                ' When building a request, SOE_CodRetornoSpecified must also be True for the code
                ' to be sent.
                Me.sOE_CodRetornoField = value
                Me.RaisePropertyChanged("SOE_CodRetorno")
            End Set
        End Property

        ''' <summary>
        ''' Set to True by the serializer when a reply carries SOE_CodRetorno.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SOE_CodRetornoSpecified() As Boolean
            Get
                Return Me.sOE_CodRetornoFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.sOE_CodRetornoFieldSpecified = value
                Me.RaisePropertyChanged("SOE_CodRetornoSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property SOE_EmailLogon() As String
            Get
                Return Me.sOE_EmailLogonField
            End Get
            Set(ByVal value As String)
                Me.sOE_EmailLogonField = value
                Me.RaisePropertyChanged("SOE_EmailLogon")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
        Public Property SOE_IdeDocLogon() As String
            Get
                Return Me.sOE_IdeDocLogonField
            End Get
            Set(ByVal value As String)
                Me.sOE_IdeDocLogonField = value
                Me.RaisePropertyChanged("SOE_IdeDocLogon")
            End Set
        End Property

        ''' <summary>
        ''' Uses the same one-element-per-item layout and xsi:type tagging as SOE_Acoes, at Order 7
        ''' after SOE_IdeDocLogon.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("SOE_Lista", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=7)> _
        Public Property SOE_Lista() As Object()
            Get
                Return Me.sOE_ListaField
            End Get
            Set(ByVal value() As Object)
                ' Stored by reference, like SOE_Acoes.
                Me.sOE_ListaField = value
                Me.RaisePropertyChanged("SOE_Lista")
            End Set
        End Property

        ''' <summary>
        ''' This is a Long. Copying it into an Integer overflows for values above 2,147,483,647.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
        Public Property SOE_Matricula() As Long
            Get
                ' Returns 0 when nothing was set, and that 0 is still sent because this member has
                ' no flag.
                Return Me.sOE_MatriculaField
            End Get
            Set(ByVal value As Long)
                Me.sOE_MatriculaField = value
                Me.RaisePropertyChanged("SOE_Matricula")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)> _
        Public Property SOE_MsgPrazoOpe() As String
            Get
                Return Me.sOE_MsgPrazoOpeField
            End Get
            Set(ByVal value As String)
                Me.sOE_MsgPrazoOpeField = value
                Me.RaisePropertyChanged("SOE_MsgPrazoOpe")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)> _
        Public Property SOE_Nome_Usuario() As String
            Get
                Return Me.sOE_Nome_UsuarioField
            End Get
            Set(ByVal value As String)
                Me.sOE_Nome_UsuarioField = value
                Me.RaisePropertyChanged("SOE_Nome_Usuario")
            End Set
        End Property

        ''' <summary>
        ''' Same rule as the other flagged members: without SOE_NrDiasPrazoOpeSpecified set, the day
        ''' count is not sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)> _
        Public Property SOE_NrDiasPrazoOpe() As Integer
            Get
                ' Returns 0 when the element was absent. SOE_NrDiasPrazoOpeSpecified tells whether
                ' that 0 came from the wire.
                Return Me.sOE_NrDiasPrazoOpeField
            End Get
            Set(ByVal value As Integer)
                Me.sOE_NrDiasPrazoOpeField = value
                Me.RaisePropertyChanged("SOE_NrDiasPrazoOpe")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SOE_NrDiasPrazoOpeSpecified() As Boolean
            Get
                ' True after a read only if the reply contained SOE_NrDiasPrazoOpe.
                Return Me.sOE_NrDiasPrazoOpeFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.sOE_NrDiasPrazoOpeFieldSpecified = value
                Me.RaisePropertyChanged("SOE_NrDiasPrazoOpeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so it is never sent unless SOE_PrazoSisSpecified is True. On
        ''' reading, a missing element leaves the default Date and the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)> _
        Public Property SOE_PrazoSis() As Date
            Get
                ' Returns the default Date when no value has been set or read, so test
                ' SOE_PrazoSisSpecified before using it.
                Return Me.sOE_PrazoSisField
            End Get
            Set(ByVal value As Date)
                ' The Kind of the assigned Date decides whether an offset is written with it, so
                ' Local and Unspecified values of the same clock time produce different text.
                Me.sOE_PrazoSisField = value
                Me.RaisePropertyChanged("SOE_PrazoSis")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SOE_PrazoSisSpecified() As Boolean
            Get
                ' A reader sets this True only when the date element was present.
                Return Me.sOE_PrazoSisFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.sOE_PrazoSisFieldSpecified = value
                Me.RaisePropertyChanged("SOE_PrazoSisSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Strings from Order 13 to 16 follow the shared rule: Nothing omits the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)> _
        Public Property SOE_Setor() As String
            Get
                Return Me.sOE_SetorField
            End Get
            Set(ByVal value As String)
                Me.sOE_SetorField = value
                Me.RaisePropertyChanged("SOE_Setor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)> _
        Public Property SOE_SiglaOrganizacao() As String
            Get
                Return Me.sOE_SiglaOrganizacaoField
            End Get
            Set(ByVal value As String)
                Me.sOE_SiglaOrganizacaoField = value
                Me.RaisePropertyChanged("SOE_SiglaOrganizacao")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)> _
        Public Property SOE_Sistema() As String
            Get
                Return Me.sOE_SistemaField
            End Get
            Set(ByVal value As String)
                Me.sOE_SistemaField = value
                Me.RaisePropertyChanged("SOE_Sistema")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)> _
        Public Property SOE_Ticket() As String
            Get
                Return Me.sOE_TicketField
            End Get
            Set(ByVal value As String)
                Me.sOE_TicketField = value
                Me.RaisePropertyChanged("SOE_Ticket")
            End Set
        End Property

        ''' <summary>
        ''' Order 17. With no flag, 0 is sent when nothing has been assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)> _
        Public Property SOE_TipoAutenticacao() As Integer
            Get
                Return Me.sOE_TipoAutenticacaoField
            End Get
            Set(ByVal value As Integer)
                Me.sOE_TipoAutenticacaoField = value
                Me.RaisePropertyChanged("SOE_TipoAutenticacao")
            End Set
        End Property

        ''' <summary>
        ''' Order 18, written just before SOE_Usuario.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)> _
        Public Property SOE_TipoDocLogon() As String
            Get
                Return Me.sOE_TipoDocLogonField
            End Get
            Set(ByVal value As String)
                Me.sOE_TipoDocLogonField = value
                Me.RaisePropertyChanged("SOE_TipoDocLogon")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)> _
        Public Property SOE_Usuario() As Integer
            Get
                ' Returns 0 when absent. Check SOE_UsuarioSpecified to tell it from a sent 0.
                Return Me.sOE_UsuarioField
            End Get
            Set(ByVal value As Integer)
                Me.sOE_UsuarioField = value
                Me.RaisePropertyChanged("SOE_Usuario")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SOE_UsuarioSpecified() As Boolean
            Get
                ' Controls only SOE_Usuario at Order 19.
                Return Me.sOE_UsuarioFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.sOE_UsuarioFieldSpecified = value
                Me.RaisePropertyChanged("SOE_UsuarioSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Order 20 is the highest in this class, so a new member would take Order 21.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)> _
        Public Property SOE_VerificaAutorizacao() As Boolean
            Get
                Return Me.sOE_VerificaAutorizacaoField
            End Get
            Set(ByVal value As Boolean)
                Me.sOE_VerificaAutorizacaoField = value
                Me.RaisePropertyChanged("SOE_VerificaAutorizacao")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same behaviour as the record's RaisePropertyChanged: synchronous, and a no-op when
            ' nothing is attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Reply wrapper for validaExclui. The single return element carries the service's answer as
    ''' text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")> _
    Public Class validaExcluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing if the reply lacks the return element. An empty return element reads as an
        ''' empty string instead.
        ''' </summary>
        Private returnField As String

        ''' <summary>
        ''' Each reply object raises its own events, so listeners need to attach to this instance.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The change event uses the name "return" without brackets, because that is the property
        ''' name binding sees.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property [return]() As String
            Get
                ' Returns the reply text unchanged. Any interpretation of it is left to the
                ' caller.
                Return Me.returnField
            End Get
            Set(ByVal value As String)
                Me.returnField = value
                Me.RaisePropertyChanged("return")
            End Set
        End Property

        ''' <summary>
        ''' Raised by the single setter with the unbracketed name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request wrapper for validaExclui. The record to check goes in the arg0 element, whose name
    ''' must match the operation's parameter name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")> _
    Public Class validaExclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the record sent as arg0. If it is Nothing, the request carries no arg0 element.
        ''' </summary>
        Private arg0Field As regiaoEquipeED

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Order 0 with a single member. The Order still has to be present if more members are ever
        ''' added, as the record's class notes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property arg0() As regiaoEquipeED
            Get
                ' Returns the stored record itself, so changes to it after assignment go out with
                ' the request and raise no event on this wrapper.
                Return Me.arg0Field
            End Get
            Set(ByVal value As regiaoEquipeED)
                ' The record is not copied. The wrapper and the caller share one instance.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Reply wrapper for getNomeMunicipioSede. The return property stays Nothing when the element
    ''' is missing from the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")> _
    Public Class getNomeMunicipioSedeResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing when the reply lacks the element, and becomes an empty string when the
        ''' element is present but empty.
        ''' </summary>
        Private returnField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Unqualified, like every child element in these classes, so the return element carries no
        ''' namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property [return]() As String
            Get
                Return Me.returnField
            End Get
            Set(ByVal value As String)
                ' Set by the serializer while a reply is read, which also raises PropertyChanged
                ' with the name "return".
                Me.returnField = value
                Me.RaisePropertyChanged("return")
            End Set
        End Property

        ''' <summary>
        ''' Same synchronous, handler-optional raise as in the other reply wrapper.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
