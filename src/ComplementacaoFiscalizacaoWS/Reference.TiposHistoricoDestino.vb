' Defines two data classes that carry records to and from a SOAP web service through
' XmlSerializer. Each public property stores its value in a private backing field, then raises
' PropertyChanged with its own name, so observers hear about every assignment. Each Integer, Short
' or Date element is paired with a Boolean "Specified" property that XML ignores. XmlSerializer
' writes that element only while its flag is True, and sets the flag to True when it reads the
' element back. Callers must therefore set both the value and its flag, or the value never reaches
' the service. String and object properties have no flag; Nothing simply leaves their element out.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ComplementacaoFiscalizacaoWS
    
    ''' <summary>
    ''' The XmlType namespace puts this type's XML in one fixed namespace, while the Unqualified
    ''' form on every member writes the child elements without a namespace. Serializable also allows
    ''' runtime binary serialization, and DebuggerStepThrough makes the debugger step over these
    ''' accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class historicoAvaliacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to 0. Because anoCodFiscOrigemFieldSpecified defaults to False, that 0 is never
        ''' sent unless the caller sets the flag.
        ''' </summary>
        Private anoCodFiscOrigemField As Integer
        
        ''' <summary>
        ''' Backs anoCodFiscOrigemSpecified, the flag that decides whether anoCodFiscOrigem is
        ''' written to XML.
        ''' </summary>
        Private anoCodFiscOrigemFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing by default. The dadosSessao element is omitted while this stays Nothing, because
        ''' the member has no Specified companion.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private nroIntAvaliacaoField As Integer
        
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        Private nroIntAvaliacaoOrigemField As Integer
        
        Private nroIntAvaliacaoOrigemFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoOrigemField As Integer
        
        Private nroIntFiscalizacaoOrigemFieldSpecified As Boolean
        
        Private nroIntHistoricoAvaliacaoField As Integer
        
        Private nroIntHistoricoAvaliacaoFieldSpecified As Boolean
        
        Private seqCodFiscOrigemField As Integer
        
        Private seqCodFiscOrigemFieldSpecified As Boolean
        
        ''' <summary>
        ''' The Order values 0 to 6 fix the element sequence in the XML. XmlSerializer rejects the
        ''' type if any serialized member lacks Order once one member has it, so a new member needs
        ''' the next free number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property anoCodFiscOrigem() As Integer
            Get
                Return Me.anoCodFiscOrigemField
            End Get
            Set
                ' The setter stores and notifies even when the new value equals the old one, so
                ' observers may get events that change nothing.
                Me.anoCodFiscOrigemField = value
                Me.RaisePropertyChanged("anoCodFiscOrigem")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it only through the
        ''' naming pattern of the element's name plus "Specified", so renaming either member
        ''' silently breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property anoCodFiscOrigemSpecified() As Boolean
            Get
                Return Me.anoCodFiscOrigemFieldSpecified
            End Get
            Set
                ' Setting this to False removes anoCodFiscOrigem from the next serialization
                ' without clearing the stored number.
                Me.anoCodFiscOrigemFieldSpecified = value
                Me.RaisePropertyChanged("anoCodFiscOrigemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Object-typed element at position 1. XmlSerializer writes its contents through
        ''' sessionED's own mapping, and leaves the element out when the property is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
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
        ''' Worked case: with nroIntAvaliacao = 42 and nroIntAvaliacaoSpecified False, nothing is
        ''' written. After setting the flag to True, the output gains
        ''' &lt;nroIntAvaliacao&gt;42&lt;/nroIntAvaliacao&gt; in third position.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntAvaliacao() As Integer
            Get
                Return Me.nroIntAvaliacaoField
            End Get
            Set
                Me.nroIntAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' When a response is read, XmlSerializer sets this to True only if the nroIntAvaliacao
        ''' element was present. Callers can use it to tell a real 0 from a missing value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoSpecified() As Boolean
            Get
                Return Me.nroIntAvaliacaoFieldSpecified
            End Get
            Set
                Me.nroIntAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same value-and-flag pattern as the members above, at position 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntAvaliacaoOrigem() As Integer
            Get
                Return Me.nroIntAvaliacaoOrigemField
            End Get
            Set
                Me.nroIntAvaliacaoOrigemField = value
                Me.RaisePropertyChanged("nroIntAvaliacaoOrigem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoOrigemSpecified() As Boolean
            Get
                Return Me.nroIntAvaliacaoOrigemFieldSpecified
            End Get
            Set
                Me.nroIntAvaliacaoOrigemFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoOrigemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Position 4. If the flag is False, a nonzero value here is dropped just as silently as a
        ''' zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntFiscalizacaoOrigem() As Integer
            Get
                Return Me.nroIntFiscalizacaoOrigemField
            End Get
            Set
                Me.nroIntFiscalizacaoOrigemField = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoOrigem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoOrigemSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoOrigemFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoOrigemFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoOrigemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Position 5. Like every Integer here, it can hold any Int32, and out-of-range text in a
        ''' response makes deserialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntHistoricoAvaliacao() As Integer
            Get
                Return Me.nroIntHistoricoAvaliacaoField
            End Get
            Set
                Me.nroIntHistoricoAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntHistoricoAvaliacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntHistoricoAvaliacaoSpecified() As Boolean
            Get
                Return Me.nroIntHistoricoAvaliacaoFieldSpecified
            End Get
            Set
                Me.nroIntHistoricoAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntHistoricoAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of the sequence, Order 6. A property added after it needs Order 7 and, if
        ''' it is a value type, its own Specified flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property seqCodFiscOrigem() As Integer
            Get
                Return Me.seqCodFiscOrigemField
            End Get
            Set
                Me.seqCodFiscOrigemField = value
                Me.RaisePropertyChanged("seqCodFiscOrigem")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with seqCodFiscOrigem through the "Specified" suffix and kept out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seqCodFiscOrigemSpecified() As Boolean
            Get
                Return Me.seqCodFiscOrigemFieldSpecified
            End Get
            Set
                Me.seqCodFiscOrigemFieldSpecified = value
                Me.RaisePropertyChanged("seqCodFiscOrigemSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' With no subscribers, RaiseEvent does nothing, so setters work the same whether or not
        ''' anything is bound.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so derived classes can raise notifications for their own properties. The event
        ''' fires synchronously on the setter's thread, so an exception thrown by a handler reaches
        ''' the code that assigned the property, after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same serialization and notification rules as historicoAvaliacaoED, in the same XML
    ''' namespace. Here nested objects and strings make up most of the thirteen serialized elements,
    ''' and only four value types carry Specified flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class destinoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested object element at position 0, omitted while Nothing. This class relies on
        ''' avaliacaoED's own XML mapping for its contents.
        ''' </summary>
        Private avaliacaoEDField As avaliacaoED
        
        ''' <summary>
        ''' A Short, so it only accepts values from -32768 to 32767, both from callers and from
        ''' deserialized responses.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' Without this flag set to True, codGddTipoDestino is never sent, whatever its value.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested object element at position 2, with no Specified companion, so it is omitted only
        ''' when Nothing.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Strings need no Specified flag. Nothing omits the element, while an empty string is
        ''' written as an empty element that reads back as an empty string, so the two cases stay
        ''' different.
        ''' </summary>
        Private descricaoField As String
        
        Private descricaoCriterioField As String
        
        Private descricaoGrupoFiscalizadoField As String
        
        Private descricaoItemFiscalizadoField As String
        
        Private descricaoProcessoField As String
        
        ''' <summary>
        ''' Defaults to Date.MinValue. It is serialized as an xs:dateTime only when
        ''' dthLimitePendenciaFieldSpecified is True.
        ''' </summary>
        Private dthLimitePendenciaField As Date
        
        Private dthLimitePendenciaFieldSpecified As Boolean
        
        Private midiaEDField As midiaED
        
        Private nroIntAvaliacaoField As Integer
        
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        Private nroIntDestinoField As Integer
        
        Private nroIntDestinoFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property avaliacaoED() As avaliacaoED
            Get
                Return Me.avaliacaoEDField
            End Get
            Set
                Me.avaliacaoEDField = value
                Me.RaisePropertyChanged("avaliacaoED")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoDestinoSpecified() As Boolean
            Get
                Return Me.codGddTipoDestinoFieldSpecified
            End Get
            Set
                Me.codGddTipoDestinoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoDestinoSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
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
        ''' The descricao, descricaoCriterio, descricaoGrupoFiscalizado, descricaoItemFiscalizado
        ''' and descricaoProcesso elements occupy positions 4 to 8, in that order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property descricaoCriterio() As String
            Get
                Return Me.descricaoCriterioField
            End Get
            Set
                Me.descricaoCriterioField = value
                Me.RaisePropertyChanged("descricaoCriterio")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property descricaoGrupoFiscalizado() As String
            Get
                Return Me.descricaoGrupoFiscalizadoField
            End Get
            Set
                Me.descricaoGrupoFiscalizadoField = value
                Me.RaisePropertyChanged("descricaoGrupoFiscalizado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property descricaoItemFiscalizado() As String
            Get
                Return Me.descricaoItemFiscalizadoField
            End Get
            Set
                Me.descricaoItemFiscalizadoField = value
                Me.RaisePropertyChanged("descricaoItemFiscalizado")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property descricaoProcesso() As String
            Get
                Return Me.descricaoProcessoField
            End Get
            Set
                Me.descricaoProcessoField = value
                Me.RaisePropertyChanged("descricaoProcesso")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer writes the date with its time part. The Kind of the assigned Date controls
        ''' whether an offset appears, so a Local value and a Utc value for the same moment produce
        ''' different text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property dthLimitePendencia() As Date
            Get
                Return Me.dthLimitePendenciaField
            End Get
            Set
                Me.dthLimitePendenciaField = value
                Me.RaisePropertyChanged("dthLimitePendencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True together with dthLimitePendencia. Otherwise the service receives no
        ''' date at all, not a default date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthLimitePendenciaSpecified() As Boolean
            Get
                Return Me.dthLimitePendenciaFieldSpecified
            End Get
            Set
                Me.dthLimitePendenciaFieldSpecified = value
                Me.RaisePropertyChanged("dthLimitePendenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Nested object element at position 10, omitted while Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property midiaED() As midiaED
            Get
                Return Me.midiaEDField
            End Get
            Set
                Me.midiaEDField = value
                Me.RaisePropertyChanged("midiaED")
            End Set
        End Property
        
        ''' <summary>
        ''' In this type the element sits at position 11, not at 2 as in historicoAvaliacaoED, so
        ''' each class keeps its own order even for members with the same name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroIntAvaliacao() As Integer
            Get
                Return Me.nroIntAvaliacaoField
            End Get
            Set
                Me.nroIntAvaliacaoField = value
                Me.RaisePropertyChanged("nroIntAvaliacao")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAvaliacaoSpecified() As Boolean
            Get
                Return Me.nroIntAvaliacaoFieldSpecified
            End Get
            Set
                Me.nroIntAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Final element, Order 12. A property added to this class needs Order 13.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntDestino() As Integer
            Get
                Return Me.nroIntDestinoField
            End Get
            Set
                Me.nroIntDestinoField = value
                Me.RaisePropertyChanged("nroIntDestino")
            End Set
        End Property
        
        ''' <summary>
        ''' Read back as True only when a response carried nroIntDestino, which separates an absent
        ''' identifier from 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntDestinoSpecified() As Boolean
            Get
                Return Me.nroIntDestinoFieldSpecified
            End Get
            Set
                Me.nroIntDestinoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntDestinoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The one notification channel for every property of destinoED. Each setter raises it
        ''' right after storing the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same behaviour as in historicoAvaliacaoED: it runs synchronously, is a no-op without
        ''' handlers, and passes on any exception a handler throws.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
