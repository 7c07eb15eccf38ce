Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace SubCriterioFiscWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class subCriterioFiscED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for dadosSessao. It is a reference, so a null value makes the serializer
        ''' leave the dadosSessao element out, and no Specified flag is needed.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Backing store for descricao. Null leaves the element out, while an empty string still
        ''' writes an empty descricao element.
        ''' </summary>
        Private descricaoField As String
        
        ''' <summary>
        ''' Holds the value of nroIntCriterio. A value type cannot be null, so the flag below, not
        ''' this number, decides whether the element is sent; 0 is a real value only when the flag
        ''' is True.
        ''' </summary>
        Private nroIntCriterioField As Integer
        
        ''' <summary>
        ''' Presence flag paired with nroIntCriterioField. Each value-type field in this class that
        ''' follows has its own flag of this kind, and all of them start as False.
        ''' </summary>
        Private nroIntCriterioFieldSpecified As Boolean
        
        Private nroIntCriterioFixoField As Integer
        
        Private nroIntCriterioFixoFieldSpecified As Boolean
        
        Private nroIntSubCriterioFiscField As Integer
        
        Private nroIntSubCriterioFiscFieldSpecified As Boolean
        
        Private possuiAssociacaoField As Boolean
        
        Private possuiAssociacaoFieldSpecified As Boolean
        
        Private possuiAssociacaoAtivaField As Boolean
        
        Private possuiAssociacaoAtivaFieldSpecified As Boolean
        
        Private possuiAvaliacaoField As Boolean
        
        Private possuiAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte holds -128 to 127. A wider value assigned to the property fails before it reaches
        ''' this field, as traced at the tipoAssociacao property.
        ''' </summary>
        Private tipoAssociacaoField As SByte
        
        Private tipoAssociacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer value paired with the flag below, the same way nroIntCriterioField is paired
        ''' with its flag.
        ''' </summary>
        Private tipoProcessoField As Integer
        
        Private tipoProcessoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same SByte range as tipoAssociacaoField: -128 to 127.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 makes dadosSessao the first child element. Once any serialized member of a class
        ''' has an Order, XmlSerializer requires one on every serialized member, so a new property
        ''' added here needs the next free Order value. Unqualified form writes the element name
        ''' without the type's namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the stored reference itself, so changes made through it go unnoticed by
                ' PropertyChanged, which fires only when the property is reassigned.
                Return Me.dadosSessaoField
            End Get
            Set
                ' The value is stored before the notification goes out, so a handler that reads
                ' dadosSessao back sees the new object.
                Me.dadosSessaoField = value
                ' Fires on every assignment, even when the same object is assigned again, and also
                ' when XmlSerializer fills the object through this setter during deserialization.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 puts descricao right after dadosSessao. It has no Specified companion, because
        ''' null alone leaves the element out.
        ''' </summary>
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
        
        ''' <summary>
        ''' nroIntCriterio is written only while nroIntCriterioSpecified is True. For example,
        ''' setting nroIntCriterio = 7 alone sends nothing; setting nroIntCriterioSpecified = True
        ''' as well sends 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCriterio() As Integer
            Get
                Return Me.nroIntCriterioField
            End Get
            Set
                Me.nroIntCriterioField = value
                Me.RaisePropertyChanged("nroIntCriterio")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. XmlSerializer pairs it with nroIntCriterio by
        ''' the name plus the Specified suffix, so renaming either one breaks the pairing. On
        ''' reading a reply, the flag becomes True when the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCriterioSpecified() As Boolean
            Get
                Return Me.nroIntCriterioFieldSpecified
            End Get
            Set
                ' Stores the flag before the notification below, the same order used by the value
                ' setters.
                Me.nroIntCriterioFieldSpecified = value
                ' Fires a separate notification from nroIntCriterio's own, so setting both value
                ' and flag raises two events.
                Me.RaisePropertyChanged("nroIntCriterioSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3. It is written only when nroIntCriterioFixoSpecified is True, following the same
        ''' rule as nroIntCriterio.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntCriterioFixo() As Integer
            Get
                Return Me.nroIntCriterioFixoField
            End Get
            Set
                Me.nroIntCriterioFixoField = value
                Me.RaisePropertyChanged("nroIntCriterioFixo")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for nroIntCriterioFixo. If it is False, the value is dropped from the XML
        ''' whatever it holds.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCriterioFixoSpecified() As Boolean
            Get
                Return Me.nroIntCriterioFixoFieldSpecified
            End Get
            Set
                Me.nroIntCriterioFixoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCriterioFixoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4. It is sent only with nroIntSubCriterioFiscSpecified set to True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntSubCriterioFisc() As Integer
            Get
                Return Me.nroIntSubCriterioFiscField
            End Get
            Set
                Me.nroIntSubCriterioFiscField = value
                Me.RaisePropertyChanged("nroIntSubCriterioFisc")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for nroIntSubCriterioFisc. After a reply is read, False means the element
        ''' was absent, not that the number is 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntSubCriterioFiscSpecified() As Boolean
            Get
                Return Me.nroIntSubCriterioFiscFieldSpecified
            End Get
            Set
                Me.nroIntSubCriterioFiscFieldSpecified = value
                Me.RaisePropertyChanged("nroIntSubCriterioFiscSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' With a Boolean, False and absent look alike, so possuiAssociacaoSpecified is what tells
        ''' the two apart. For example, value False with the flag True writes an element holding
        ''' false, and with the flag False writes nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property possuiAssociacao() As Boolean
            Get
                Return Me.possuiAssociacaoField
            End Get
            Set
                Me.possuiAssociacaoField = value
                Me.RaisePropertyChanged("possuiAssociacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for possuiAssociacao. Read it before trusting a False value taken from a
        ''' reply.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiAssociacaoSpecified() As Boolean
            Get
                Return Me.possuiAssociacaoFieldSpecified
            End Get
            Set
                Me.possuiAssociacaoFieldSpecified = value
                Me.RaisePropertyChanged("possuiAssociacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 6. Like possuiAssociacao, an unset flag hides both True and False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property possuiAssociacaoAtiva() As Boolean
            Get
                Return Me.possuiAssociacaoAtivaField
            End Get
            Set
                Me.possuiAssociacaoAtivaField = value
                Me.RaisePropertyChanged("possuiAssociacaoAtiva")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for possuiAssociacaoAtiva.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiAssociacaoAtivaSpecified() As Boolean
            Get
                Return Me.possuiAssociacaoAtivaFieldSpecified
            End Get
            Set
                Me.possuiAssociacaoAtivaFieldSpecified = value
                Me.RaisePropertyChanged("possuiAssociacaoAtivaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 7. It is written only when possuiAvaliacaoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property possuiAvaliacao() As Boolean
            Get
                Return Me.possuiAvaliacaoField
            End Get
            Set
                Me.possuiAvaliacaoField = value
                Me.RaisePropertyChanged("possuiAvaliacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for possuiAvaliacao.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiAvaliacaoSpecified() As Boolean
            Get
                Return Me.possuiAvaliacaoFieldSpecified
            End Get
            Set
                Me.possuiAvaliacaoFieldSpecified = value
                Me.RaisePropertyChanged("possuiAvaliacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' SByte range is -128 to 127. Under Option Strict Off, assigning an Integer such as 200
        ''' compiles but throws OverflowException in the conversion, before the setter runs, so no
        ''' event fires. Assigning 100 converts and is stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tipoAssociacao() As SByte
            Get
                Return Me.tipoAssociacaoField
            End Get
            Set
                Me.tipoAssociacaoField = value
                Me.RaisePropertyChanged("tipoAssociacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for tipoAssociacao. The default field value 0 goes out only if this flag
        ''' is True.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoAssociacaoSpecified() As Boolean
            Get
                Return Me.tipoAssociacaoFieldSpecified
            End Get
            Set
                Me.tipoAssociacaoFieldSpecified = value
                Me.RaisePropertyChanged("tipoAssociacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 9. It is written only when tipoProcessoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property tipoProcesso() As Integer
            Get
                Return Me.tipoProcessoField
            End Get
            Set
                Me.tipoProcessoField = value
                Me.RaisePropertyChanged("tipoProcesso")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for tipoProcesso.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tipoProcessoSpecified() As Boolean
            Get
                Return Me.tipoProcessoFieldSpecified
            End Get
            Set
                Me.tipoProcessoFieldSpecified = value
                Me.RaisePropertyChanged("tipoProcessoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element, Order 10. It has the same SByte range and overflow behaviour as
        ''' tipoAssociacao.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for tpSituacao.
        ''' </summary>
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
        
        ''' <summary>
        ''' Part of INotifyPropertyChanged. Binding code attaches here and receives the property
        ''' name passed by each setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in the class calls this with its own property name as a string literal, so
        ''' renaming a property means editing that literal too, or listeners watch the wrong name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' VB's RaiseEvent does nothing when no handler is attached, so objects created only
            ' for a service call pay no cost. A new args object is built on each call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no data members, so XmlSerializer writes it as an element with no children. It
    ''' still exposes the same notification plumbing as the other classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class subCritAssocCritED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has no raisers in this class beyond the helper below, since there are no properties to
        ''' call it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries no data members, so it serializes as an empty element within the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class habServicoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shares the notification helper pattern. With no properties it is only reachable from
        ''' derived classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Partial Public Class habTipoDestinoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short holds -32768 to 32767. A wider Integer assigned under Option Strict Off throws
        ''' OverflowException in the conversion.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' Presence flag for codGddTipoDestino. It starts False, so the code is not sent until the
        ''' flag is set.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Null reference means the dadosSessao element is omitted. Unlike subCriterioFiscED, this
        ''' class places it second.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Value paired with the flag below, which alone decides whether it is sent.
        ''' </summary>
        Private nroIntCritFiscHabField As Integer
        
        Private nroIntCritFiscHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Value paired with the flag below.
        ''' </summary>
        Private nroIntTipoDestinoCritHabField As Integer
        
        Private nroIntTipoDestinoCritHabFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 here goes to codGddTipoDestino, so this type's element sequence differs from
        ''' subCriterioFiscED, where dadosSessao comes first. Each type keeps its own Order
        ''' numbering.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codGddTipoDestino() As Short
            Get
                Return Me.codGddTipoDestinoField
            End Get
            Set
                Me.codGddTipoDestinoField = value
                Me.RaisePropertyChanged("codGddTipoDestino")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for codGddTipoDestino. It is kept out of the XML and set to True on
        ''' deserialization when the element appears.
        ''' </summary>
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
        
        ''' <summary>
        ''' Order 1. It has no Specified companion, so null alone suppresses it.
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
        ''' Order 2. It is written only when nroIntCritFiscHabSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntCritFiscHab() As Integer
            Get
                Return Me.nroIntCritFiscHabField
            End Get
            Set
                Me.nroIntCritFiscHabField = value
                Me.RaisePropertyChanged("nroIntCritFiscHab")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for nroIntCritFiscHab.
        ''' </summary>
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
        
        ''' <summary>
        ''' Order 3, the last element. It is written only when nroIntTipoDestinoCritHabSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoDestinoCritHab() As Integer
            Get
                Return Me.nroIntTipoDestinoCritHabField
            End Get
            Set
                Me.nroIntTipoDestinoCritHabField = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHab")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for nroIntTipoDestinoCritHab. Its own event is raised separately from the
        ''' value's.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoDestinoCritHabSpecified() As Boolean
            Get
                Return Me.nroIntTipoDestinoCritHabFieldSpecified
            End Get
            Set
                Me.nroIntTipoDestinoCritHabFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoDestinoCritHabSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members, so it serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://subcriteriofisc.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of sort entries. Null writes no ordenacao elements, and an empty array writes none
        ''' either.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' Has no Specified flag, so primeiro is always written, and 0 goes out as an explicit 0.
        ''' </summary>
        Private primeiroField As Integer
        
        ''' <summary>
        ''' Always written like primeiro. An unset instance sends 0 here.
        ''' </summary>
        Private quantidadeField As Integer
        
        ''' <summary>
        ''' XmlElement on an array writes each item as its own ordenacao element with no wrapper.
        ''' For two ordem items, two sibling ordenacao elements appear, in array order. IsNullable
        ''' lets a Nothing item go out as an element marked xsi:nil rather than being skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                ' Returns the stored array itself, so changing an item in place raises no
                ' PropertyChanged here.
                Return Me.ordenacaoField
            End Get
            Set
                ' Replacing the array is what fires the notification. Resizing or editing elements
                ' through the old reference does not.
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1, after all ordenacao elements. It is always present in the XML.
        ''' </summary>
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
        
        ''' <summary>
        ''' Order 2. It is always present, so leaving it unset sends 0.
        ''' </summary>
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
    
    <System.xml.serialization.XmlTypeAttribute(Namespace:="http://subcriteriofisc.caf.teltalix.com/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Always written because it has no Specified flag, so an unset entry sends false.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' Null omits the propriedade element. The string is sent exactly as set, with no check
        ''' against the listed type's property names.
        ''' </summary>
        Private propriedadeField As String
        
        ''' <summary>
        ''' Order 0 places crescente before propriedade inside each ordenacao element.
        ''' </summary>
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
        
        ''' <summary>
        ''' Order 1, the second child of each sort entry.
        ''' </summary>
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
    
    ''' <summary>
    ''' No data members, so it serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class crdMotivoLiberacaoCriterioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Declares no data members, so every dadosSessao element written from the classes above is
    ''' empty when set and absent when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No properties here raise it. It exists only to satisfy INotifyPropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members, so it serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class autorizacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No data members, so it serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class crdProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a session reference and one number, with the same ordering and presence rules as
    ''' habTipoDestinoCriterioED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioCdvED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Null omits the dadosSessao element, which is Order 0 in this type.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Value paired with the flag below.
        ''' </summary>
        Private nroIntCritFiscCdvField As Integer
        
        ''' <summary>
        ''' Starts False, so nroIntCritFiscCdv is not sent until this is set True.
        ''' </summary>
        Private nroIntCritFiscCdvFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0. It has no Specified flag, so null alone suppresses it.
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
        
        ''' <summary>
        ''' Order 1. It is written only when nroIntCritFiscCdvSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property nroIntCritFiscCdv() As Integer
            Get
                Return Me.nroIntCritFiscCdvField
            End Get
            Set
                Me.nroIntCritFiscCdvField = value
                Me.RaisePropertyChanged("nroIntCritFiscCdv")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence flag for nroIntCritFiscCdv, kept out of the XML by XmlIgnore.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntCritFiscCdvSpecified() As Boolean
            Get
                Return Me.nroIntCritFiscCdvFieldSpecified
            End Get
            Set
                Me.nroIntCritFiscCdvFieldSpecified = value
                Me.RaisePropertyChanged("nroIntCritFiscCdvSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped message contract. The SOAP body holds one altera element in the service namespace,
    ''' and the arg0 element sits inside it. The element name comes from WrapperName, not from the
    ''' class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="altera", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraRequest
        
        ''' <summary>
        ''' Public field rather than property, so assigning it raises no notification. A Nothing
        ''' value leaves arg0 out of the altera wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://subcriteriofisc.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As subCriterioFiscED
        
        ''' <summary>
        ''' Needed so the message can be built without arguments. It leaves arg0 as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's object reference as arg0. Later changes to that object before
        ''' sending show up in the request.
        ''' </summary>
        Public Sub New(ByVal arg0 As subCriterioFiscED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no body members, so the reply is just an empty excluiResponse wrapper. The class name
    ''' carries a 1 while the wire name does not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as excluiResponse1. It expects an empty associaResponse wrapper in the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaResponse", WrapperNamespace:="http://subcriteriofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' ConfigurationName is the contract name a client endpoint in configuration must use to be
    ''' matched to this interface. The Namespace matches the one used by the message types above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="SubCriterioFiscWS.SubCriterioFiscRNImpl", Namespace:="http://subcriteriofisc.caf.teltalix.com/")>  _
    Public Interface SubCriterioFiscRNImpl
        
        ''' <summary>
        ''' Action "" sends an empty SOAP action, and ReplyAction "*" accepts any reply action.
        ''' XmlSerializerFormat makes WCF use XmlSerializer, so the Order, Form and Specified rules
        ''' above decide the XML. The request wraps a subCriterioFiscED in arg0.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function altera(ByVal request As alteraRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> alteraResponse1
        
        ''' <summary>
        ''' Uses the same action settings and serializer as altera. Each call blocks until the reply
        ''' arrives or the channel fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        ''' <summary>
        ''' Unlike most operations here, no return parameter name is set, and the response type
        ''' carries a 1 suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function excluiLista(ByVal request As excluiListaRequest) As excluiListaResponse1
        
        ''' <summary>
        ''' Returns excluiResponse1, which has no body, so a successful call yields only an empty
        ''' object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        ''' <summary>
        ''' Uses the same Action, ReplyAction and XmlSerializer settings as the other operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        ''' <summary>
        ''' Returns listaResponse with no 1 suffix, unlike the altera and consulta replies.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        ''' <summary>
        ''' Uses the same synchronous request-reply shape as lista.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaAtivos(ByVal request As listaAtivosRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaAtivosResponse
        
        ''' <summary>
        ''' Uses the same Action and ReplyAction settings. Its reply type carries a 1 suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function incluiAssociacao(ByVal request As incluiAssociacaoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiAssociacaoResponse1
        
        ''' <summary>
        ''' Unlike incluiAssociacao, its reply type has no 1 suffix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function incluiAssociacaoLista(ByVal request As incluiAssociacaoListaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiAssociacaoListaResponse
        
        ''' <summary>
        ''' Returns associaResponse1, whose wrapper has no body members, so success carries no data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function associa(ByVal request As associaRequest) As associaResponse1
    End Interface

End Namespace
