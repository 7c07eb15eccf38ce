' Holds the XML data objects for one web service namespace, in three levels: an equipeED carries
' an array of equipeFiscalED entries, and each entry can carry one fiscalED, which in turn carries
' an array of afastamentoFiscalED items. XmlSerializer reads and writes these objects, so element
' names, element order and the presence of optional values all follow from the attributes on each
' property. Each property setter stores its value and then raises PropertyChanged with the
' property's name, so bound views see every assignment. Value-type properties come in pairs with a
' Boolean "Specified" flag, and that flag decides whether the value is sent.
Namespace MunicipioRegiaoEquipeWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Partial Public Class equipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Element Order 0 of equipeED; its value is whatever sessionED instance the caller
        ''' assigns, and nothing in this class builds or checks it.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Backs the nested list of equipeFiscalED entries. The array is stored as given, with no
        ''' copy, so changes a caller later makes to the array's items bypass PropertyChanged.
        ''' </summary>
        Private equipeFiscalField() As equipeFiscalED
        
        ''' <summary>
        ''' Each value-type field has a matching Boolean; the value alone cannot tell "zero" from
        ''' "absent", because an Integer left unset reads as 0.
        ''' </summary>
        Private nroIntEquipeField As Integer
        
        Private nroIntEquipeFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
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
        ''' SByte limits tpSituacao to -128 through 127; XmlSerializer maps it to xs:byte, so
        ''' incoming text outside that range fails on read.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order fixes the position of each element in the written XML, ascending from 0.
        ''' XmlSerializer requires Order on every serialized element member once any member uses it,
        ''' so a new property here needs its own Order number or serialization throws.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads
                ' dadosSessao already sees the new value; if a handler throws, the new value stays
                ' stored and the exception leaves the setter.
                Me.dadosSessaoField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because the setter does no comparison.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        ''' <summary>
        ''' Reference-type members such as this String have no Specified flag: when the value is
        ''' Nothing the element is simply left out, and an absent element on read leaves the
        ''' property Nothing.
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
        ''' XmlElement on an array writes one sibling equipeFiscal element per item, with no
        ''' wrapping element. IsNullable True means a Nothing item is still written, with
        ''' xsi:nil="true"; for example, an array of two entries whose second is Nothing yields two
        ''' equipeFiscal elements, the second one nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("equipeFiscal", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property equipeFiscal() As equipeFiscalED()
            Get
                Return Me.equipeFiscalField
            End Get
            Set
                ' Assigning a new array raises one notification; replacing a single slot of the
                ' existing array raises none.
                Me.equipeFiscalField = value
                Me.RaisePropertyChanged("equipeFiscal")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when nroIntEquipeSpecified is True. Setting nroIntEquipe to 42 while
        ''' leaving the flag False sends no nroIntEquipe element at all, so the receiver sees the
        ''' value as missing rather than 42.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntEquipe() As Integer
            Get
                Return Me.nroIntEquipeField
            End Get
            Set
                Me.nroIntEquipeField = value
                Me.RaisePropertyChanged("nroIntEquipe")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; XmlSerializer pairs a
        ''' "&lt;name&gt;Specified" member with "&lt;name&gt;" by naming convention, checking it
        ''' before writing and setting it True when the element is read. Renaming either member
        ''' breaks the pairing silently.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set
                ' Setting the flag raises its own notification, so a caller that sets both the
                ' value and its flag produces two PropertyChanged events, in the order of the two
                ' assignments.
                Me.nroIntEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' seqAtu is written at Order 4 and, like the other Integer members, only when
        ''' seqAtuSpecified is True; on read an absent element leaves 0 with the flag False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' The five totDistribExp counters (Orders 5 to 9) each stand alone; nothing here adds them
        ''' up or checks totDistribExpTipoTotGeral against the other four, so any such total must be
        ''' set by the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property totDistribExpTipoCriterioSusp() As Integer
            Get
                Return Me.totDistribExpTipoCriterioSuspField
            End Get
            Set
                Me.totDistribExpTipoCriterioSuspField = value
                Me.RaisePropertyChanged("totDistribExpTipoCriterioSusp")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing rule as the other Specified flags: a counter of 0 with this flag True is
        ''' written as 0, while the flag False leaves the element out.
        ''' </summary>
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
        
        ''' <summary>
        ''' Written at Order 6, between the suspension and complement counters; swapping Order
        ''' numbers would change the element sequence other parties receive.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
        ''' Order 7 counter; the setter raises the event under the property name, not the field
        ''' name, so bindings use "totDistribExpTipoFiscalComplem".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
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
        
        ''' <summary>
        ''' Order 8 counter; its flag must be set separately for the value to leave this object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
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
        ''' Order 9 counter; it is stored and sent like the others, with no computation from them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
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
        ''' Last element of equipeED at Order 10; as with the other value members, the default 0 is
        ''' indistinguishable from unset without tpSituacaoSpecified.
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
        ''' Controls whether tpSituacao is emitted; on read it becomes True only when a tpSituacao
        ''' element was present.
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
        ''' Handlers run synchronously inside each setter, on the calling thread, after the field is
        ''' already updated.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that other declarations of this partial class, and derived classes, can
        ''' raise notifications for members they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters work the same with
            ' or without subscribers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Partial Public Class equipeFiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' equipeFiscalED opens with dadosSessao at Order 0, the same position it has in equipeED,
        ''' and holds its own reference independent of the parent's.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Date fields carry no null state of their own; dthFinalVigenciaSpecified decides whether
        ''' the date is written, and an unset Date reads as Date.MinValue.
        ''' </summary>
        Private dthFinalVigenciaField As Date
        
        Private dthFinalVigenciaFieldSpecified As Boolean
        
        Private dthInicioVigenciaField As Date
        
        Private dthInicioVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds one nested fiscalED object, written as a single element at Order 3 and left out
        ''' when Nothing.
        ''' </summary>
        Private fiscalEDField As fiscalED
        
        ''' <summary>
        ''' nroIntEquipe here repeats the number held by equipeED, and nroIntFiscal repeats the one
        ''' held by fiscalED; the code links none of these, so a caller must set each copy.
        ''' </summary>
        Private nroIntEquipeField As Integer
        
        Private nroIntEquipeFieldSpecified As Boolean
        
        Private nroIntEquipeFiscalField As Integer
        
        Private nroIntEquipeFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' seqAtu appears again at this level with its own flag, separate from the parent's and the
        ''' nested fiscalED's seqAtu.
        ''' </summary>
        Private seqAtuField As Integer
        
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 element of equipeFiscalED; like other reference members, it is omitted when
        ''' Nothing.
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
        ''' Written as xs:dateTime, the default mapping for Date; the Kind of the value decides
        ''' whether an offset, a Z or no zone marker appears in the text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dthFinalVigencia() As Date
            Get
                Return Me.dthFinalVigenciaField
            End Get
            Set
                ' Storing the date does not set dthFinalVigenciaSpecified, so a date assigned
                ' alone is never sent.
                Me.dthFinalVigenciaField = value
                Me.RaisePropertyChanged("dthFinalVigencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Flag for dthFinalVigencia; on read it turns True only when the element is present,
        ''' letting the caller tell a missing date from Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthFinalVigenciaSpecified() As Boolean
            Get
                Return Me.dthFinalVigenciaFieldSpecified
            End Get
            Set
                Me.dthFinalVigenciaFieldSpecified = value
                Me.RaisePropertyChanged("dthFinalVigenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written at Order 2, right after dthFinalVigencia, although the two dates are stored and
        ''' checked separately; nothing compares their values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dthInicioVigencia() As Date
            Get
                Return Me.dthInicioVigenciaField
            End Get
            Set
                Me.dthInicioVigenciaField = value
                Me.RaisePropertyChanged("dthInicioVigencia")
            End Set
        End Property
        
        ''' <summary>
        ''' Flag for dthInicioVigencia, with the same write and read rules as the other Specified
        ''' members.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioVigenciaSpecified() As Boolean
            Get
                Return Me.dthInicioVigenciaFieldSpecified
            End Get
            Set
                Me.dthInicioVigenciaFieldSpecified = value
                Me.RaisePropertyChanged("dthInicioVigenciaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The property and its type share the name fiscalED; inside this class the name refers to
        ''' the property, and the return type is resolved as the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property fiscalED() As fiscalED
            Get
                Return Me.fiscalEDField
            End Get
            Set
                ' The nested object is stored by reference; later changes to its own properties
                ' raise events on that object, not on this one.
                Me.fiscalEDField = value
                Me.RaisePropertyChanged("fiscalED")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4 copy of the team number; written only with nroIntEquipeSpecified True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntEquipe() As Integer
            Get
                Return Me.nroIntEquipeField
            End Get
            Set
                Me.nroIntEquipeField = value
                Me.RaisePropertyChanged("nroIntEquipe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set
                Me.nroIntEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5 value; its flag governs whether it is sent, so a 0 here means nothing unless
        ''' nroIntEquipeFiscalSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntEquipeFiscal() As Integer
            Get
                Return Me.nroIntEquipeFiscalField
            End Get
            Set
                Me.nroIntEquipeFiscalField = value
                Me.RaisePropertyChanged("nroIntEquipeFiscal")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeFiscalSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFiscalFieldSpecified
            End Get
            Set
                Me.nroIntEquipeFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntEquipeFiscalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 6 value, written after nroIntEquipeFiscal; a value matching fiscalED.nroIntFiscal
        ''' is not enforced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
        ''' Last element of equipeFiscalED at Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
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
        ''' Same event contract as in equipeED: one notification per setter call, raised after the
        ''' store.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own RaisePropertyChanged, since the three classes share no base
        ''' beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Partial Public Class fiscalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' fiscalED's first element is an array of afastamentoFiscalED items, stored without
        ''' copying.
        ''' </summary>
        Private afastamentoFiscalListField() As afastamentoFiscalED
        
        ''' <summary>
        ''' Long members hold 64-bit integers and, like the Integer ones, are paired with a
        ''' Specified flag.
        ''' </summary>
        Private codOperSCAField As Long
        
        Private codOperSCAFieldSpecified As Boolean
        
        Private cpfFiscalField As Long
        
        Private cpfFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' In fiscalED, dadosSessao sits at Order 3 rather than 0, so its element position differs
        ''' from the other two classes.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' email, nomeFiscal and siglaClienteSCA are Strings with no flags; they are written when
        ''' not Nothing, and an empty String is still written as an empty element.
        ''' </summary>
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
        ''' fiscalED keeps its own five totDistribExp counters, apart from the equipeED ones;
        ''' nothing here sums the fiscalED values into the team's counters.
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
        ''' Repeated afastamentoFiscalList elements, one per array item, with no wrapper; a Nothing
        ''' item is written as a nil element because IsNullable is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("afastamentoFiscalList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property afastamentoFiscalList() As afastamentoFiscalED()
            Get
                Return Me.afastamentoFiscalListField
            End Get
            Set
                Me.afastamentoFiscalListField = value
                Me.RaisePropertyChanged("afastamentoFiscalList")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 value; sent only when codOperSCASpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codOperSCA() As Long
            Get
                Return Me.codOperSCAField
            End Get
            Set
                Me.codOperSCAField = value
                Me.RaisePropertyChanged("codOperSCA")
            End Set
        End Property
        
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
        ''' Order 2 value held as a Long; only its numeric value is stored, so text formatting of
        ''' the incoming element is not kept.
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
        
        ''' <summary>
        ''' Flag for cpfFiscal; False means the element is left out even if cpfFiscal holds a
        ''' nonzero number.
        ''' </summary>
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
        ''' Reference member at Order 3; its element is omitted when Nothing.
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
        ''' Order 4; the setter stores the text as given, with no format check.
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
        
        ''' <summary>
        ''' Order 5 text element, stored and sent unchanged.
        ''' </summary>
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
        ''' Order 6 Long; written only with nroCelularSpecified True.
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
        ''' Order 7; this is the same number that equipeFiscalED carries, kept separately here.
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
        ''' Order 8 Long with its own flag; an unset value reads 0 with the flag False.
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
        ''' Order 9; this object's own seqAtu, independent of the wrapping entry's.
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
        ''' Order 10 text element with no flag, written whenever it is not Nothing.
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
        ''' The counters occupy Orders 11 to 15 in fiscalED, after the identifying fields, whereas
        ''' in equipeED they sit at Orders 5 to 9.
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
        ''' Order 15, the last element of fiscalED; it is not derived from the four counters before
        ''' it.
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
        ''' Raised by every setter of fiscalED, including the Specified flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a fresh PropertyChangedEventArgs on every call, carrying the property's public
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
