' Holds the data shapes exchanged as XML with a remote service: a region record, its municipality
' links, a delete request and its empty response, and a list-request descriptor with sort entries.
' XmlSerializer maps each public property to an unqualified child element, in the sequence its
' Order value gives, under the namespace set by each class's XmlType attribute. Every setter
' stores into a private backing field and then raises PropertyChanged with the property's name, so
' bound views see each assignment. Most Integer, Boolean and Date elements are paired with an
' XmlIgnore'd Specified flag that decides whether the element is written at all. regiaoED nests
' arrays of municipioRegiaoEquipeED and regiaoMunicipioED, exclui wraps a single argument, and
' propertiesLista-style paging data lives in propriedadesLista with its ordem array.
Option Strict On
Option Explicit On


Namespace RegiaoEquipeWS
    
    ''' <summary>
    ''' XmlSerializer requires that, when any member of a class has an Order, every serialized
    ''' member has one, so a new property here must get an Order too. Elements are emitted in
    ''' ascending Order, 0 through 13 for this class, and that sequence must match what the
    ''' service's schema expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class regiaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type backing fields default to 0, False or Date.MinValue, so a value read from
        ''' this field alone cannot tell "sent as 0" apart from "not sent"; the paired Specified
        ''' flag makes that distinction.
        ''' </summary>
        Private anoReferenciaField As Integer
        
        ''' <summary>
        ''' False by default. XmlSerializer writes anoReferencia only while this flag is True, and
        ''' sets it to True itself when it reads an anoReferencia element from incoming XML.
        ''' </summary>
        Private anoReferenciaFieldSpecified As Boolean
        
        Private anoRegiaoField As Integer
        
        Private anoRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean element that is False and a missing element look the same here; only
        ''' cargaRegiaoFieldSpecified tells them apart.
        ''' </summary>
        Private cargaRegiaoField As Boolean
        
        Private cargaRegiaoFieldSpecified As Boolean
        
        Private codMunicSedeField As Integer
        
        Private codMunicSedeFieldSpecified As Boolean
        
        Private codRegiaoField As Integer
        
        Private codRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed fields such as this one have no Specified flag: a Nothing value is
        ''' simply left out of the XML, because the element is not marked nullable.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Serialized by XmlSerializer as an xs:dateTime value; while
        ''' hsDeslocDentroRegiaoFieldSpecified is False the element is omitted, and after a read
        ''' that lacked it the field stays Date.MinValue.
        ''' </summary>
        Private hsDeslocDentroRegiaoField As Date
        
        Private hsDeslocDentroRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Each array item becomes its own repeated municipioRegiaoEquipeLista element directly
        ''' under the region, with no wrapping list element. Because IsNullable is True, a Nothing
        ''' item inside the array is written as an element marked xsi:nil rather than being skipped.
        ''' </summary>
        Private municipioRegiaoEquipeListaField() As municipioRegiaoEquipeED
        
        ''' <summary>
        ''' Uses the same item type as municipioRegiaoEquipeLista; the two lists are kept apart only
        ''' by their element names, so items must be placed in the right array before sending.
        ''' </summary>
        Private municipiosDesassociadosField() As municipioRegiaoEquipeED
        
        Private nomeMunicSedeECodRegiaoField As String
        
        Private nroDistanciaKmPoaField As Integer
        
        Private nroDistanciaKmPoaFieldSpecified As Boolean
        
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Items are written as repeated regiaoMunicipioList elements at position 13, the last in
        ''' this class's sequence.
        ''' </summary>
        Private regiaoMunicipioListField() As regiaoMunicipioED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property anoReferencia() As Integer
            Get
                Return Me.anoReferenciaField
            End Get
            Set
                ' Assigning a value does not set anoReferenciaSpecified. For example, setting
                ' anoReferencia = 5 while the flag is still False sends no anoReferencia element;
                ' the caller must also set anoReferenciaSpecified = True.
                Me.anoReferenciaField = value
                ' The event carries the name as a literal string, so renaming the property without
                ' changing this text leaves listeners watching a name that is never raised. The
                ' event fires on every assignment, even when the new value equals the old one.
                Me.RaisePropertyChanged("anoReferencia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property anoReferenciaSpecified() As Boolean
            Get
                Return Me.anoReferenciaFieldSpecified
            End Get
            Set
                ' The flag change raises its own notification under the Specified name, separate
                ' from the one for the value itself.
                Me.anoReferenciaFieldSpecified = value
                Me.RaisePropertyChanged("anoReferenciaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property anoRegiao() As Integer
            Get
                Return Me.anoRegiaoField
            End Get
            Set
                ' Like every setter here, this one neither validates nor range-checks; any
                ' Integer, including 0 or a negative number, is stored and later sent as is.
                Me.anoRegiaoField = value
                Me.RaisePropertyChanged("anoRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property anoRegiaoSpecified() As Boolean
            Get
                Return Me.anoRegiaoFieldSpecified
            End Get
            Set
                Me.anoRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("anoRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property cargaRegiao() As Boolean
            Get
                Return Me.cargaRegiaoField
            End Get
            Set
                ' Stores only the value; cargaRegiaoSpecified stays as it was, so a True set here
                ' is still dropped from outgoing XML until that flag is True.
                Me.cargaRegiaoField = value
                Me.RaisePropertyChanged("cargaRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cargaRegiaoSpecified() As Boolean
            Get
                Return Me.cargaRegiaoFieldSpecified
            End Get
            Set
                Me.cargaRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("cargaRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property codMunicSede() As Integer
            Get
                Return Me.codMunicSedeField
            End Get
            Set
                ' Assigning a new code here does not flip codMunicSedeSpecified; both must be set
                ' for the code to reach the service.
                Me.codMunicSedeField = value
                Me.RaisePropertyChanged("codMunicSede")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codMunicSedeSpecified() As Boolean
            Get
                Return Me.codMunicSedeFieldSpecified
            End Get
            Set
                Me.codMunicSedeFieldSpecified = value
                Me.RaisePropertyChanged("codMunicSedeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property codRegiao() As Integer
            Get
                Return Me.codRegiaoField
            End Get
            Set
                ' A region read back from XML that lacked codRegiao keeps 0 here with
                ' codRegiaoSpecified False, so callers should test that flag before treating 0 as
                ' a real code.
                Me.codRegiaoField = value
                Me.RaisePropertyChanged("codRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codRegiaoSpecified() As Boolean
            Get
                Return Me.codRegiaoFieldSpecified
            End Get
            Set
                Me.codRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("codRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' Stores the reference itself; later changes made inside the assigned sessionED
                ' object raise nothing on this region.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                ' A Nothing description is omitted from the XML, while an empty string is written
                ' as an empty descricao element.
                Me.descricaoField = value
                Me.RaisePropertyChanged("descricao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property hsDeslocDentroRegiao() As Date
            Get
                Return Me.hsDeslocDentroRegiaoField
            End Get
            Set
                ' The flag hsDeslocDentroRegiaoSpecified must also be True for this Date to be
                ' sent.
                Me.hsDeslocDentroRegiaoField = value
                Me.RaisePropertyChanged("hsDeslocDentroRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property hsDeslocDentroRegiaoSpecified() As Boolean
            Get
                Return Me.hsDeslocDentroRegiaoFieldSpecified
            End Get
            Set
                Me.hsDeslocDentroRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("hsDeslocDentroRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("municipioRegiaoEquipeLista", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
        Public Property municipioRegiaoEquipeLista() As municipioRegiaoEquipeED()
            Get
                ' Returns the stored array reference, not a copy, so editing its items or slots
                ' changes this object directly and raises no PropertyChanged; only assigning a new
                ' array through the setter notifies listeners.
                Return Me.municipioRegiaoEquipeListaField
            End Get
            Set
                ' Assigning Nothing means no municipioRegiaoEquipeLista elements are written at
                ' all, whereas an array holding Nothing items produces nil-marked elements.
                Me.municipioRegiaoEquipeListaField = value
                Me.RaisePropertyChanged("municipioRegiaoEquipeLista")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("municipiosDesassociados", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property municipiosDesassociados() As municipioRegiaoEquipeED()
            Get
                Return Me.municipiosDesassociadosField
            End Get
            Set
                ' Replacing this array raises a single notification for the whole list, not one
                ' per item.
                Me.municipiosDesassociadosField = value
                Me.RaisePropertyChanged("municipiosDesassociados")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property nomeMunicSedeECodRegiao() As String
            Get
                Return Me.nomeMunicSedeECodRegiaoField
            End Get
            Set
                ' Plain string element with no Specified flag; Nothing omits it, any other value
                ' is written at position 10.
                Me.nomeMunicSedeECodRegiaoField = value
                Me.RaisePropertyChanged("nomeMunicSedeECodRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nroDistanciaKmPoa() As Integer
            Get
                Return Me.nroDistanciaKmPoaField
            End Get
            Set
                ' Needs nroDistanciaKmPoaSpecified = True as well, or the distance is left out of
                ' the request.
                Me.nroDistanciaKmPoaField = value
                Me.RaisePropertyChanged("nroDistanciaKmPoa")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroDistanciaKmPoaSpecified() As Boolean
            Get
                Return Me.nroDistanciaKmPoaFieldSpecified
            End Get
            Set
                Me.nroDistanciaKmPoaFieldSpecified = value
                Me.RaisePropertyChanged("nroDistanciaKmPoaSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property nroIntRegiao() As Integer
            Get
                Return Me.nroIntRegiaoField
            End Get
            Set
                ' As with the other Integer elements, a read that lacked nroIntRegiao leaves 0
                ' here and the Specified flag False.
                Me.nroIntRegiaoField = value
                Me.RaisePropertyChanged("nroIntRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntRegiaoSpecified() As Boolean
            Get
                Return Me.nroIntRegiaoFieldSpecified
            End Get
            Set
                Me.nroIntRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("regiaoMunicipioList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=13)>  _
        Public Property regiaoMunicipioList() As regiaoMunicipioED()
            Get
                Return Me.regiaoMunicipioListField
            End Get
            Set
                ' Same nullable repeated-element rules as the other two arrays in this class.
                Me.regiaoMunicipioListField = value
                Me.RaisePropertyChanged("regiaoMunicipioList")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this regiaoED instance as sender and the changed property's name in the
        ''' event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise notifications for its own members.
        ''' RaiseEvent does nothing when no handler is attached, so setters work the same on objects
        ''' nobody listens to, such as ones being filled during deserialization.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class municipioRegiaoEquipeED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Describes one municipality's link to a region team, carried inside regiaoED's
        ''' municipioRegiaoEquipeLista and municipiosDesassociados arrays. This string has no
        ''' Specified flag; Nothing omits it from the XML.
        ''' </summary>
        Private codMunicENomeMunicField As String
        
        ''' <summary>
        ''' Paired with codMunicKgid32FieldSpecified below; 0 with the flag False means the element
        ''' was absent or never set.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        Private codMunicKgid32FieldSpecified As Boolean
        
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Boolean element whose False value is ambiguous unless
        ''' municipioFiscalizacaoAbertaFieldSpecified is checked.
        ''' </summary>
        Private municipioFiscalizacaoAbertaField As Boolean
        
        Private municipioFiscalizacaoAbertaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same Boolean-plus-flag pairing as municipioFiscalizacaoAberta; both fields must be set
        ''' for a True to be sent.
        ''' </summary>
        Private municipioRegiaoEquipeField As Boolean
        
        Private municipioRegiaoEquipeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer element at Order 5, sent only when nroIntMunRegiaoEquFieldSpecified is True.
        ''' </summary>
        Private nroIntMunRegiaoEquField As Integer
        
        Private nroIntMunRegiaoEquFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer element at Order 6, the last element of this type.
        ''' </summary>
        Private nroIntRegiaoEquipeField As Integer
        
        Private nroIntRegiaoEquipeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunicENomeMunic() As String
            Get
                Return Me.codMunicENomeMunicField
            End Get
            Set
                Me.codMunicENomeMunicField = value
                Me.RaisePropertyChanged("codMunicENomeMunic")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                ' Setting the code leaves codMunicKgid32Specified unchanged; set both before
                ' sending.
                Me.codMunicKgid32Field = value
                Me.RaisePropertyChanged("codMunicKgid32")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                ' Stores the reference as given; a Nothing value omits the dadosSessao element.
                Me.dadosSessaoField = value
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property municipioFiscalizacaoAberta() As Boolean
            Get
                Return Me.municipioFiscalizacaoAbertaField
            End Get
            Set
                ' Raises the notification whether or not the value changed.
                Me.municipioFiscalizacaoAbertaField = value
                Me.RaisePropertyChanged("municipioFiscalizacaoAberta")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property municipioRegiaoEquipe() As Boolean
            Get
                Return Me.municipioRegiaoEquipeField
            End Get
            Set
                ' Needs municipioRegiaoEquipeSpecified = True for the element to appear in
                ' outgoing XML.
                Me.municipioRegiaoEquipeField = value
                Me.RaisePropertyChanged("municipioRegiaoEquipe")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntMunRegiaoEqu() As Integer
            Get
                Return Me.nroIntMunRegiaoEquField
            End Get
            Set
                ' No range check; whatever Integer is assigned is what gets serialized.
                Me.nroIntMunRegiaoEquField = value
                Me.RaisePropertyChanged("nroIntMunRegiaoEqu")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntRegiaoEquipe() As Integer
            Get
                Return Me.nroIntRegiaoEquipeField
            End Get
            Set
                ' The paired flag nroIntRegiaoEquipeSpecified must be set separately.
                Me.nroIntRegiaoEquipeField = value
                Me.RaisePropertyChanged("nroIntRegiaoEquipe")
            End Set
        End Property
        
        '''<remarks/>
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
        ''' Listeners get this municipioRegiaoEquipeED as sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in regiaoED; each class keeps its own copy because the
        ''' classes share no base type beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class regiaoMunicipioED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Links one municipality code to a region, carried in regiaoED's regiaoMunicipioList
        ''' array; its four elements run in Order 0 to 3.
        ''' </summary>
        Private codMunicKgid32Field As Integer
        
        Private codMunicKgid32FieldSpecified As Boolean
        
        ''' <summary>
        ''' No Specified flag; Nothing leaves dadosSessao out of the XML.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' Paired with nroIntRegiaoFieldSpecified; 0 alone does not mean a region number was sent.
        ''' </summary>
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Paired with nroIntRegiaoMunicipioFieldSpecified like the other Integer fields in this
        ''' class.
        ''' </summary>
        Private nroIntRegiaoMunicipioField As Integer
        
        Private nroIntRegiaoMunicipioFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codMunicKgid32() As Integer
            Get
                Return Me.codMunicKgid32Field
            End Get
            Set
                ' Assigning a code does not set codMunicKgid32Specified; both are needed for the
                ' element to be written.
                Me.codMunicKgid32Field = value
                Me.RaisePropertyChanged("codMunicKgid32")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntRegiao() As Integer
            Get
                Return Me.nroIntRegiaoField
            End Get
            Set
                ' A region number stored here is only sent when nroIntRegiaoSpecified is also
                ' True.
                Me.nroIntRegiaoField = value
                Me.RaisePropertyChanged("nroIntRegiao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntRegiaoSpecified() As Boolean
            Get
                Return Me.nroIntRegiaoFieldSpecified
            End Get
            Set
                Me.nroIntRegiaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntRegiaoMunicipio() As Integer
            Get
                Return Me.nroIntRegiaoMunicipioField
            End Get
            Set
                ' Like every setter in this file, raises PropertyChanged even for an unchanged
                ' value.
                Me.nroIntRegiaoMunicipioField = value
                Me.RaisePropertyChanged("nroIntRegiaoMunicipio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntRegiaoMunicipioSpecified() As Boolean
            Get
                Return Me.nroIntRegiaoMunicipioFieldSpecified
            End Get
            Set
                Me.nroIntRegiaoMunicipioFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoMunicipioSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this regiaoMunicipioED as sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class excluiResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has no properties, so it serializes as an empty element and nothing in the class ever
        ''' calls RaisePropertyChanged; it exists only so the event and notification helper match
        ''' the other types.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class exclui
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the single element of this request. Its type, regiaoEquipeED, is declared
        ''' elsewhere in the namespace; a Nothing value omits arg0 from the XML.
        ''' </summary>
        Private arg0Field As regiaoEquipeED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arg0() As regiaoEquipeED
            Get
                Return Me.arg0Field
            End Get
            Set
                ' Stores the reference as given, so later edits to the assigned object are not
                ' reported through this wrapper's event.
                Me.arg0Field = value
                Me.RaisePropertyChanged("arg0")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class ordem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One sort entry: a direction flag and the name of the property to sort by. This Boolean
        ''' has no Specified flag, so it is always written, as False when never assigned.
        ''' </summary>
        Private crescenteField As Boolean
        
        ''' <summary>
        ''' Nothing omits the propriedade element; the text is passed through unchecked, so it must
        ''' name something the receiving side recognises.
        ''' </summary>
        Private propriedadeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property crescente() As Boolean
            Get
                Return Me.crescenteField
            End Get
            Set
                ' Raises a notification on every assignment, including repeats of the same value.
                Me.crescenteField = value
                Me.RaisePropertyChanged("crescente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property propriedade() As String
            Get
                Return Me.propriedadeField
            End Get
            Set
                ' No trimming or validation; the exact string assigned is what gets serialized.
                Me.propriedadeField = value
                Me.RaisePropertyChanged("propriedade")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this ordem instance as sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://regiaoequipe.caf.teltalix.com/")>  _
    Public Class propriedadesLista
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sort entries are written as repeated ordenacao elements in array order, so the array's
        ''' order is the order the entries reach the service. IsNullable makes Nothing items appear
        ''' as nil-marked elements; a Nothing array writes none.
        ''' </summary>
        Private ordenacaoField() As ordem
        
        ''' <summary>
        ''' No Specified flag, so primeiro is always written, as 0 when never set.
        ''' </summary>
        Private primeiroField As Integer
        
        ''' <summary>
        ''' Likewise always written; an instance left at defaults sends quantidade as 0 alongside
        ''' primeiro 0.
        ''' </summary>
        Private quantidadeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ordenacao", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property ordenacao() As ordem()
            Get
                Return Me.ordenacaoField
            End Get
            Set
                ' Returns and stores the array reference itself, so editing entries in place
                ' raises no PropertyChanged; only replacing the array does.
                Me.ordenacaoField = value
                Me.RaisePropertyChanged("ordenacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property primeiro() As Integer
            Get
                Return Me.primeiroField
            End Get
            Set
                ' No bounds check; negative values are stored and sent unchanged.
                Me.primeiroField = value
                Me.RaisePropertyChanged("primeiro")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property quantidade() As Integer
            Get
                Return Me.quantidadeField
            End Get
            Set
                ' Any Integer is accepted here and serialized as is.
                Me.quantidadeField = value
                Me.RaisePropertyChanged("quantidade")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this propriedadesLista as sender.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the other classes; raising works even when no listener is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
