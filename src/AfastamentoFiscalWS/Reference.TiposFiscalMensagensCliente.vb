' Defines the SOAP client for the afastamento service as three kinds of types: XML-serializable
' data classes, wrapped request and reply message classes, and a WCF client. A caller fills a
' fiscalED or afastamentoFiscalED and passes it to one of the client's plain overloads, such as
' inclui or lista. That overload packs the argument into the matching request message, sends it
' through the ClientBase channel and unpacks the return member of the reply. In the data classes,
' each numeric member is paired with a Specified flag that decides whether its element is written
' at all. Every setter raises PropertyChanged, so bound views follow edits. The Order values fix
' the element sequence on the wire, and each type belongs to the service namespace declared in its
' attributes.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AfastamentoFiscalWS
    
    ''' <summary>
    ''' Data class for the fiscalED XML type, used as both the argument and the result of
    ''' verificaFiscalAfastado. Each public property wraps a private backing field, and its setter
    ''' stores the value before raising PropertyChanged. The Order values 0 to 15 fix the sequence
    ''' XmlSerializer writes and expects, so a new member needs its own Order value and must match
    ''' the service schema. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' Serializable allows the object to be copied by .NET serialization as well as XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Public Class fiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing array for afastamentoFiscalList. Each entry becomes one repeated
        ''' afastamentoFiscalList element directly under fiscalED, with no container element around
        ''' them. Nothing means none are written.
        ''' </summary>
        Private afastamentoFiscalListField() As afastamentoFiscalED
        
        ''' <summary>
        ''' Numeric fields cannot be Nothing, so XmlSerializer checks the matching Specified field.
        ''' This value is written only when that flag is True, so a bare default of 0 is never sent.
        ''' </summary>
        Private codOperSCAField As Long
        
        ''' <summary>
        ''' Companion flag of codOperSCAField. It starts False, and assigning codOperSCA does not
        ''' touch it, so a caller must also set codOperSCASpecified to True to send the number. When
        ''' reading a reply, XmlSerializer sets it True only if the element was present, which tells
        ''' a missing value apart from a real 0.
        ''' </summary>
        Private codOperSCAFieldSpecified As Boolean
        
        Private cpfFiscalField As Long
        
        Private cpfFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-type members such as this one, emailField and nomeFiscalField have no
        ''' Specified flag; a value of Nothing is simply left out of the XML.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private emailField As String
        
        Private nomeFiscalField As String
        
        Private nroCelularField As Long
        
        Private nroCelularFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        Private nroMatriculaIdField As Long
        
        Private nroMatriculaIdFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        Private siglaClienteSCAField As String
        
        ''' <summary>
        ''' Each totDistribExpTipo counter has its own flag, so one counter can be sent while the
        ''' others are omitted.
        ''' </summary>
        Private totDistribExpTipoCriterioSuspField As Integer
        
        Private totDistribExpTipoCriterioSuspFieldSpecified As Boolean
        
        Private totDistribExpTipoDenunciaField As Integer
        
        Private totDistribExpTipoDenunciaFieldSpecified As Boolean
        
        Private totDistribExpTipoFiscalComplemField As Integer
        
        Private totDistribExpTipoFiscalComplemFieldSpecified As Boolean
        
        Private totDistribExpTipoPendenciaField As Integer
        
        Private totDistribExpTipoPendenciaFieldSpecified As Boolean
        
        Private totDistribExpTipoTotGeralField As Integer
        
        Private totDistribExpTipoTotGeralFieldSpecified As Boolean
        
        ''' <summary>
        ''' IsNullable lets a Nothing entry inside the array be written as an xsi:nil element rather
        ''' than being skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("afastamentoFiscalList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property afastamentoFiscalList() As afastamentoFiscalED()
            Get
                Return Me.afastamentoFiscalListField
            End Get
            Set
                ' Only replacing the whole array reaches this setter. Changing an entry inside the
                ' array afterwards raises no PropertyChanged.
                Me.afastamentoFiscalListField = value
                Me.RaisePropertyChanged("afastamentoFiscalList")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places codOperSCA right after the last afastamentoFiscalList element. Form
        ''' Unqualified writes the child element without a namespace, unlike the fiscalED type
        ''' itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codOperSCA() As Long
            Get
                Return Me.codOperSCAField
            End Get
            Set
                Me.codOperSCAField = value
                ' Raised on every assignment, even when the value is unchanged. Listeners receive
                ' the name as a string literal, so renaming the property also means changing this
                ' text.
                Me.RaisePropertyChanged("codOperSCA")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. XmlSerializer links it to codOperSCA only
        ''' through the name pattern property name plus Specified, so renaming either member breaks
        ''' the link without any error.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codOperSCASpecified() As Boolean
            Get
                Return Me.codOperSCAFieldSpecified
            End Get
            Set
                Me.codOperSCAFieldSpecified = value
                Me.RaisePropertyChanged("codOperSCASpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-plus-flag rule as codOperSCA: setting cpfFiscal alone sends no cpfFiscal
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property cpfFiscal() As Long
            Get
                Return Me.cpfFiscalField
            End Get
            Set
                Me.cpfFiscalField = value
                Me.RaisePropertyChanged("cpfFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cpfFiscalSpecified() As Boolean
            Get
                Return Me.cpfFiscalFieldSpecified
            End Get
            Set
                Me.cpfFiscalFieldSpecified = value
                Me.RaisePropertyChanged("cpfFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 keeps dadosSessao between cpfFiscal and email. Edits made to the sessionED
        ''' object after assignment raise no event here, because only this setter notifies.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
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
        ''' For string members, Nothing and an empty string differ on the wire. Nothing is omitted,
        ''' while an empty string is written as an empty email element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nomeFiscal() As String
            Get
                Return Me.nomeFiscalField
            End Get
            Set
                Me.nomeFiscalField = value
                Me.RaisePropertyChanged("nomeFiscal")
            End Set
        End Property
        
        ''' <summary>
        ''' Held as Long and sent only when nroCelularSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroCelular() As Long
            Get
                Return Me.nroCelularField
            End Get
            Set
                Me.nroCelularField = value
                Me.RaisePropertyChanged("nroCelular")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroCelularSpecified() As Boolean
            Get
                Return Me.nroCelularFieldSpecified
            End Get
            Set
                Me.nroCelularFieldSpecified = value
                Me.RaisePropertyChanged("nroCelularSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer member with the same flag rule. For example, setting nroIntFiscal to 12 and
        ''' nroIntFiscalSpecified to True sends an nroIntFiscal element containing 12; leaving the
        ''' flag False sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                Me.nroIntFiscalField = value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalSpecified() As Boolean
            Get
                Return Me.nroIntFiscalFieldSpecified
            End Get
            Set
                Me.nroIntFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 8; the value is written only together with nroMatriculaIdSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroMatriculaId() As Long
            Get
                Return Me.nroMatriculaIdField
            End Get
            Set
                Me.nroMatriculaIdField = value
                Me.RaisePropertyChanged("nroMatriculaId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroMatriculaIdSpecified() As Boolean
            Get
                Return Me.nroMatriculaIdFieldSpecified
            End Get
            Set
                Me.nroMatriculaIdFieldSpecified = value
                Me.RaisePropertyChanged("nroMatriculaIdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 9. Like every integer here, it is sent only when seqAtuSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqAtuSpecified() As Boolean
            Get
                Return Me.seqAtuFieldSpecified
            End Get
            Set
                Me.seqAtuFieldSpecified = value
                Me.RaisePropertyChanged("seqAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' String member at Order 10, between seqAtu and the counters; it needs no flag because
        ''' Nothing already means absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property siglaClienteSCA() As String
            Get
                Return Me.siglaClienteSCAField
            End Get
            Set
                Me.siglaClienteSCAField = value
                Me.RaisePropertyChanged("siglaClienteSCA")
            End Set
        End Property
        
        ''' <summary>
        ''' First of five counters at Orders 11 to 15, each gated by its own Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property totDistribExpTipoCriterioSusp() As Integer
            Get
                Return Me.totDistribExpTipoCriterioSuspField
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspField = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSusp")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoCriterioSuspSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoCriterioSuspFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSuspSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property totDistribExpTipoDenuncia() As Integer
            Get
                Return Me.totDistribExpTipoDenunciaField
            End Get
            Set
                Me.totDistribExpTipoDenunciaField = value
                Me.RaisePropertyChanged("totDistribExpTipoDenuncia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoDenunciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoDenunciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoDenunciaFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoDenunciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 13 puts this counter after totDistribExpTipoDenuncia and before
        ''' totDistribExpTipoPendencia.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property totDistribExpTipoFiscalComplem() As Integer
            Get
                Return Me.totDistribExpTipoFiscalComplemField
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemField = value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoFiscalComplemSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoFiscalComplemFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoFiscalComplemFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoFiscalComplemSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property totDistribExpTipoPendencia() As Integer
            Get
                Return Me.totDistribExpTipoPendenciaField
            End Get
            Set
                Me.totDistribExpTipoPendenciaField = value
                Me.RaisePropertyChanged("totDistribExpTipoPendencia")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoPendenciaSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoPendenciaFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoPendenciaFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoPendenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of fiscalED. Nothing in this class derives it from the other four counters,
        ''' so whoever fills the object sets each one separately.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property totDistribExpTipoTotGeral() As Integer
            Get
                Return Me.totDistribExpTipoTotGeralField
            End Get
            Set
                Me.totDistribExpTipoTotGeralField = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeral")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totDistribExpTipoTotGeralSpecified() As Boolean
            Get
                Return Me.totDistribExpTipoTotGeralFieldSpecified
            End Get
            Set
                Me.totDistribExpTipoTotGeralFieldSpecified = value
                Me.RaisePropertyChanged("totDistribExpTipoTotGeralSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Event required by INotifyPropertyChanged. Handlers run synchronously on the thread that
        ''' calls the setter, including XmlSerializer while it fills a received object.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by every setter. RaiseEvent does nothing when no handler is attached, so objects
        ''' without subscribers behave as plain data holders.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data class for the motivoAfastamentoFiscalED XML type, using the same backing-field and
    ''' notification pattern as fiscalED. Only nroIntMotAfastFiscal is numeric and so has a
    ''' Specified flag; the other four members are omitted when they are Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Public Class motivoAfastamentoFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoObrigaDthFimField As String
        
        ''' <summary>
        ''' Held as String rather than Boolean, so whatever text the service sends passes through
        ''' unchanged, with no conversion or check in this class.
        ''' </summary>
        Private indObrigaDthFimField As String
        
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes dadosSessao the first child element of motivoAfastamentoFiscalED.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property descricaoObrigaDthFim() As String
            Get
                Return Me.descricaoObrigaDthFimField
            End Get
            Set
                Me.descricaoObrigaDthFimField = value
                Me.RaisePropertyChanged("descricaoObrigaDthFim")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property indObrigaDthFim() As String
            Get
                Return Me.indObrigaDthFimField
            End Get
            Set
                Me.indObrigaDthFimField = value
                Me.RaisePropertyChanged("indObrigaDthFim")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this to 7 alone sends no nroIntMotAfastFiscal element. The element containing 7
        ''' appears only once nroIntMotAfastFiscalSpecified is also True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                Me.nroIntMotAfastFiscalField = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        ''' <summary>
        ''' Found by XmlSerializer through its name, not through any reference in the code.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntMotAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntMotAfastFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same synchronous event contract as in fiscalED.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called from each setter after the field is stored, so handlers already see the new
        ''' value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' XML type whose only element is a fiscalED named arg0, the same element shape as the input of
    ''' the verificaFiscalAfastado operation. The client below builds its calls with
    ''' verificaFiscalAfastadoRequest, which has a wrapper and arg0 child with the same names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Public Class verificaFiscalAfastado
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No Specified flag; a Nothing arg0 is simply not written.
        ''' </summary>
        Private arg0Field As fiscalED
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As fiscalED
            Get
                Return Me.arg0Field
            End Get
            Set
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for altera. IsWrapped makes WCF place the body members inside an altera
    ''' element in the service namespace, with arg0 as its only child. Unlike the data classes,
    ''' message classes expose public fields and raise no change notifications.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRequest
        
        ''' <summary>
        ''' Order 0 sets the position among body parts. The XmlElement attribute sets the element
        ''' form when the contract uses the XmlSerializer formatter.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As afastamentoFiscalED
        
        ''' <summary>
        ''' Parameterless constructor the formatter needs to create the message; arg0 stays Nothing
        ''' until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills arg0 in one step, for callers that build the message directly.
        ''' </summary>
        Public Sub New(ByVal arg0 As afastamentoFiscalED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for altera, named alteraResponse on the wire. It has no body members, so a
    ''' successful reply carries only the empty wrapper. The caller learns only that no fault came
    ''' back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for inclui, with the same single arg0 layout as alteraRequest but the wrapper name
    ''' inclui.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As afastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As afastamentoFiscalED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for inclui. Its one member holds the afastamentoFiscalED that the service
    ''' sends back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        ''' <summary>
        ''' The brackets let the VB keyword Return serve as the member name, so it maps to the
        ''' return element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As afastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As afastamentoFiscalED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for lista with two body parts: arg0 at Order 0 and arg1 at Order 1. They are written
    ''' in that order inside the lista wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As afastamentoFiscalED
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As afastamentoFiscalED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for lista, named listaResponse on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' An array with an explicit element name. Each entry arrives as a separate return element
        ''' directly inside listaResponse, so three sibling return elements become an array of
        ''' length 3.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As afastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As afastamentoFiscalED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for verificaFiscalAfastado; its single arg0 is a fiscalED, not an
    ''' afastamentoFiscalED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="verificaFiscalAfastado", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class verificaFiscalAfastadoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As fiscalED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper whose return member is also a fiscalED. The answer therefore has the same
    ''' element layout as the argument, and its Specified flags show which numeric elements arrived.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="verificaFiscalAfastadoResponse", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class verificaFiscalAfastadoResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As fiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As fiscalED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for cancelaAfastamento, with the same single arg0 layout as alteraRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cancelaAfastamento", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class cancelaAfastamentoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://afastamentofiscal.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As afastamentoFiscalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As afastamentoFiscalED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper, like alteraResponse1. A normal return means the service answered
    ''' without a fault.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cancelaAfastamentoResponse", WrapperNamespace:="http://afastamentofiscal.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class cancelaAfastamentoResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF proxy for the AfastamentoFiscalRNImpl contract. Each operation appears twice. One form
    ''' is an interface implementation that takes and returns message classes and forwards them to
    ''' ClientBase.Channel. The other is a public overload that takes plain arguments, builds the
    ''' request, calls through the interface and unwraps the reply. Faults and transport errors
    ''' surface as exceptions. After a communication failure the client is faulted and cannot be
    ''' used for further calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class AfastamentoFiscalRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl)
        Implements TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl
        
        ''' <summary>
        ''' Reads the endpoint for this contract from the application configuration. ClientBase
        ''' throws if the configuration has no endpoint for the contract or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the configured endpoint whose name matches endpointConfigurationName.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named configuration but sends to remoteAddress
        ''' instead of the configured address. The string is turned into an EndpointAddress, so it
        ''' must be a valid absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration; the binding and address both come from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level form of altera. EditorBrowsable Advanced can hide it from code completion,
        ''' which steers callers to the plain overload. It passes the request unchanged to the
        ''' channel, which serializes it and blocks until the reply or a fault arrives.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfastamentoFiscalWS_AfastamentoFiscalRNImpl_altera(ByVal request As TELLEREN.AfastamentoFiscalWS.alteraRequest) As TELLEREN.AfastamentoFiscalWS.alteraResponse1 Implements TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl.altera
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Plain overload for altera; it returns nothing because the reply has no content.
        ''' </summary>
        Public Overloads Sub altera(ByVal arg0 As TELLEREN.AfastamentoFiscalWS.afastamentoFiscalED)
            Dim inValue As TELLEREN.AfastamentoFiscalWS.alteraRequest = New TELLEREN.AfastamentoFiscalWS.alteraRequest
            inValue.arg0 = arg0
            ' Casting Me to the contract interface reaches the implementation above, which is
            ' public only under a longer name. The empty reply is kept in a local and discarded.
            Dim retVal As TELLEREN.AfastamentoFiscalWS.alteraResponse1 = CType(Me,TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfastamentoFiscalWS_AfastamentoFiscalRNImpl_inclui(ByVal request As TELLEREN.AfastamentoFiscalWS.incluiRequest) As TELLEREN.AfastamentoFiscalWS.incluiResponse1 Implements TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl.inclui
            ' Blocking forward to the channel for inclui.
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Plain overload for inclui; it takes one afastamentoFiscalED and returns the one that the
        ''' service sent back.
        ''' </summary>
        Public Overloads Function inclui(ByVal arg0 As TELLEREN.AfastamentoFiscalWS.afastamentoFiscalED) As TELLEREN.AfastamentoFiscalWS.afastamentoFiscalED
            Dim inValue As TELLEREN.AfastamentoFiscalWS.incluiRequest = New TELLEREN.AfastamentoFiscalWS.incluiRequest
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.AfastamentoFiscalWS.incluiResponse1 = CType(Me,TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl).inclui(inValue)
            ' Returns only the return member. If the reply lacked a return element, this is
            ' Nothing, so callers should check before use.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, the message-level lista shares its public name with the
        ''' plain overload. The two are told apart by parameter types: a listaRequest, or an
        ''' afastamentoFiscalED together with a propriedadesLista.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Overloads Function lista(ByVal request As TELLEREN.AfastamentoFiscalWS.listaRequest) As TELLEREN.AfastamentoFiscalWS.listaResponse Implements TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Plain overload for lista; both arguments are passed as given, and either may be Nothing,
        ''' in which case its element is omitted.
        ''' </summary>
        Public Overloads Function lista(ByVal arg0 As TELLEREN.AfastamentoFiscalWS.afastamentoFiscalED, ByVal arg1 As TELLEREN.AfastamentoFiscalWS.propriedadesLista) As TELLEREN.AfastamentoFiscalWS.afastamentoFiscalED()
            Dim inValue As TELLEREN.AfastamentoFiscalWS.listaRequest = New TELLEREN.AfastamentoFiscalWS.listaRequest
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.AfastamentoFiscalWS.listaResponse = CType(Me,TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl).lista(inValue)
            ' Returns the array exactly as the reply produced it. When the reply holds no return
            ' elements, the array may be Nothing rather than empty, so callers should handle both
            ' cases.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfastamentoFiscalWS_AfastamentoFiscalRNImpl_verificaFiscalAfastado(ByVal request As TELLEREN.AfastamentoFiscalWS.verificaFiscalAfastadoRequest) As TELLEREN.AfastamentoFiscalWS.verificaFiscalAfastadoResponse1 Implements TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl.verificaFiscalAfastado
            Return MyBase.Channel.verificaFiscalAfastado(request)
        End Function
        
        ''' <summary>
        ''' Plain overload; it sends one fiscalED and gets a fiscalED back. Numeric members are sent
        ''' only where the caller set their Specified flags.
        ''' </summary>
        Public Overloads Function verificaFiscalAfastado(ByVal arg0 As TELLEREN.AfastamentoFiscalWS.fiscalED) As TELLEREN.AfastamentoFiscalWS.fiscalED
            Dim inValue As TELLEREN.AfastamentoFiscalWS.verificaFiscalAfastadoRequest = New TELLEREN.AfastamentoFiscalWS.verificaFiscalAfastadoRequest
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.AfastamentoFiscalWS.verificaFiscalAfastadoResponse1 = CType(Me,TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl).verificaFiscalAfastado(inValue)
            ' Nothing here if the reply carried no return element.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AfastamentoFiscalWS_AfastamentoFiscalRNImpl_cancelaAfastamento(ByVal request As TELLEREN.AfastamentoFiscalWS.cancelaAfastamentoRequest) As TELLEREN.AfastamentoFiscalWS.cancelaAfastamentoResponse1 Implements TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl.cancelaAfastamento
            Return MyBase.Channel.cancelaAfastamento(request)
        End Function
        
        ''' <summary>
        ''' Plain overload for cancelaAfastamento. Like altera, it returns nothing, and any failure
        ''' reaches the caller as an exception.
        ''' </summary>
        Public Overloads Sub cancelaAfastamento(ByVal arg0 As TELLEREN.AfastamentoFiscalWS.afastamentoFiscalED)
            Dim inValue As TELLEREN.AfastamentoFiscalWS.cancelaAfastamentoRequest = New TELLEREN.AfastamentoFiscalWS.cancelaAfastamentoRequest
            inValue.arg0 = arg0
            ' The empty reply is kept only as a local; reaching the end of this method means the
            ' service answered without a fault.
            Dim retVal As TELLEREN.AfastamentoFiscalWS.cancelaAfastamentoResponse1 = CType(Me,TELLEREN.AfastamentoFiscalWS.AfastamentoFiscalRNImpl).cancelaAfastamento(inValue)
        End Sub
    End Class
End Namespace
