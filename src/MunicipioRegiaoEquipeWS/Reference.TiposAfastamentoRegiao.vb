' Defines the data objects exchanged with the region, team and municipality service: an absence
' record with its reason object, a region-to-team link, and a region with its municipality lists.
' XmlSerializer turns each class into XML and back. The XmlElement Order values fix the element
' sequence. Each value-type property paired with a ...Specified flag is written only while that
' flag is True, and the serializer sets the flag when it reads the element. Every setter stores
' the value first and then raises PropertyChanged with the property's name, so listeners see
' changes made by code and by deserialization alike. No setter validates or links values, so
' callers must keep ids, nested objects and flags consistent.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MunicipioRegiaoEquipeWS
    
    ''' <summary>
    ''' Holds dthInicio, dthFim, motivoCancelamento, tpSituacao, three integer ids and the nested
    ''' motivoAfastamentoFiscalED object. XmlType places the type in the service's XML namespace,
    ''' while the Unqualified element form writes child elements without a namespace prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class afastamentoFiscalED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Session object carried with the record; because it is not marked nullable, Nothing
        ''' leaves the dadosSessao element out of the XML entirely.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' A Date defaults to DateTime.MinValue, which cannot be told apart from a real value, so
        ''' dthFimFieldSpecified records whether dthFim should be sent.
        ''' </summary>
        Private dthFimField As Date
        
        ''' <summary>
        ''' False on a new object, so no dthFim element is written until a caller sets
        ''' dthFimSpecified to True.
        ''' </summary>
        Private dthFimFieldSpecified As Boolean
        
        Private dthInicioField As Date
        
        Private dthInicioFieldSpecified As Boolean
        
        Private motivoAfastamentoFiscalEDField As motivoAfastamentoFiscalED
        
        Private motivoCancelamentoField As String
        
        ''' <summary>
        ''' Integer ids default to 0; while the matching Specified flag stays False, that 0 is never
        ''' sent.
        ''' </summary>
        Private nroIntAfastFiscalField As Integer
        
        Private nroIntAfastFiscalFieldSpecified As Boolean
        
        Private nroIntFiscalField As Integer
        
        Private nroIntFiscalFieldSpecified As Boolean
        
        Private nroIntMotAfastFiscalField As Integer
        
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte maps to xs:byte, so only -128 to 127 fit; with Option Strict Off, assigning an
        ''' Integer variable holding 200 to tpSituacao compiles but throws OverflowException at run
        ''' time.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                ' Returns the stored reference itself, so changes made through it to the session
                ' object raise no PropertyChanged on this record.
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' Raised after the store, so a handler reading dadosSessao already sees the new
                ' value; it fires even when the same value is assigned again, since no equality
                ' check is made.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property dthFim() As Date
            Get
                Return Me.dthFimField
            End Get
            Set
                Me.dthFimField = value
                ' Setting dthFim leaves dthFimSpecified untouched: assigning a date while the flag
                ' is still False serializes no dthFim element.
                Me.RaisePropertyChanged("dthFim")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthFimSpecified() As Boolean
            Get
                Return Me.dthFimFieldSpecified
            End Get
            Set
                ' XmlIgnore keeps this flag out of the XML; XmlSerializer reads it when writing
                ' and assigns True when a dthFim element is read, so this notification also fires
                ' during deserialization.
                Me.dthFimFieldSpecified = value
                Me.RaisePropertyChanged("dthFimSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property dthInicio() As Date
            Get
                Return Me.dthInicioField
            End Get
            Set
                Me.dthInicioField = value
                ' Independent of dthFim: nothing here checks that dthInicio comes before dthFim.
                Me.RaisePropertyChanged("dthInicio")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioSpecified() As Boolean
            Get
                Return Me.dthInicioFieldSpecified
            End Get
            Set
                ' Must be set to True alongside dthInicio for the start date to reach the XML.
                Me.dthInicioFieldSpecified = value
                Me.RaisePropertyChanged("dthInicioSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property motivoAfastamentoFiscalED() As motivoAfastamentoFiscalED
            Get
                Return Me.motivoAfastamentoFiscalEDField
            End Get
            Set
                ' Replaces the nested reason object as a whole; nroIntMotAfastFiscal on this
                ' record is not updated to match, so the two ids can disagree.
                Me.motivoAfastamentoFiscalEDField = value
                Me.RaisePropertyChanged("motivoAfastamentoFiscalED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property motivoCancelamento() As String
            Get
                Return Me.motivoCancelamentoField
            End Get
            Set
                ' Nothing omits the element on output, while an empty string still writes an empty
                ' motivoCancelamento element.
                Me.motivoCancelamentoField = value
                Me.RaisePropertyChanged("motivoCancelamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntAfastFiscal() As Integer
            Get
                Return Me.nroIntAfastFiscalField
            End Get
            Set
                ' Storing an id does not mark it as specified; nroIntAfastFiscalSpecified must
                ' also be True for it to be serialized.
                Me.nroIntAfastFiscalField = value
                Me.RaisePropertyChanged("nroIntAfastFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntAfastFiscalFieldSpecified
            End Get
            Set
                Me.nroIntAfastFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntAfastFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntFiscal() As Integer
            Get
                Return Me.nroIntFiscalField
            End Get
            Set
                ' For example, nroIntFiscal = 5 with nroIntFiscalSpecified left False sends no
                ' nroIntFiscal element, and the receiver sees the field as absent.
                Me.nroIntFiscalField = value
                Me.RaisePropertyChanged("nroIntFiscal")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                ' Kept separately from motivoAfastamentoFiscalED.nroIntMotAfastFiscal; both are
                ' serialized, this one at Order 7 of the record and the other inside the nested
                ' element at Order 3.
                Me.nroIntMotAfastFiscalField = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMotAfastFiscalSpecified() As Boolean
            Get
                Return Me.nroIntMotAfastFiscalFieldSpecified
            End Get
            Set
                ' When reading, True here means the element was present, which is how a received 0
                ' is told apart from a missing id.
                Me.nroIntMotAfastFiscalFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMotAfastFiscalSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' Widening from SByte is implicit, but narrowing from Integer or Short into this
                ' property is checked at run time because Option Strict is Off.
                Me.tpSituacaoField = value
                Me.RaisePropertyChanged("tpSituacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpSituacaoSpecified() As Boolean
            Get
                Return Me.tpSituacaoFieldSpecified
            End Get
            Set
                ' Without this flag, a tpSituacao of 0 and a missing tpSituacao look identical to
                ' the caller.
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as the interface's event, so data binding that looks for INotifyPropertyChanged
        ''' receives every setter's notification.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise notifications for its own properties; the name
        ''' passed must match a property name exactly for bindings to react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters behave the same
            ' whether or not anything listens.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class motivoAfastamentoFiscalED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The reason record: two descriptions, an indicator and an id. Only the id needs a
        ''' Specified flag, because strings and object references are simply left out when they are
        ''' Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        Private descricaoObrigaDthFimField As String
        
        ''' <summary>
        ''' Held as a String rather than a Boolean, so whatever text arrives is kept as is; nothing
        ''' here relates it to dthFim on an absence record.
        ''' </summary>
        Private indObrigaDthFimField As String
        
        Private nroIntMotAfastFiscalField As Integer
        
        ''' <summary>
        ''' False until set; a reason object built in code sends no id until
        ''' nroIntMotAfastFiscalSpecified is True.
        ''' </summary>
        Private nroIntMotAfastFiscalFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property dadosSessao() As sessionED
            Get
                Return Me.dadosSessaoField
            End Get
            Set
                Me.dadosSessaoField = value
                ' Fires on every assignment, including the deserializer's, so handlers attached
                ' before reading receive one event per element read.
                Me.RaisePropertyChanged("dadosSessao")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property descricaoObrigaDthFim() As String
            Get
                Return Me.descricaoObrigaDthFimField
            End Get
            Set
                Me.descricaoObrigaDthFimField = value
                ' Unlike descricao, this text is at Order 2 and is serialized only when not
                ' Nothing.
                Me.RaisePropertyChanged("descricaoObrigaDthFim")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntMotAfastFiscal() As Integer
            Get
                Return Me.nroIntMotAfastFiscalField
            End Get
            Set
                Me.nroIntMotAfastFiscalField = value
                ' Changing the id here does not notify or update any afastamentoFiscalED that
                ' holds this object.
                Me.RaisePropertyChanged("nroIntMotAfastFiscal")
            End Set
        End Property
        
        '''<remarks/>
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same notification path as the other classes; each class raises only its own
            ' PropertyChanged, so changes inside a nested object do not bubble up to its owner.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class regiaoEquipeED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The link between a team and a region: both nested objects, their integer ids, the link's
        ''' own id and two arrays of municipioRegiaoEquipeED.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' nroIntEquipe is stored separately, and nothing here keeps it equal to the id inside this
        ''' object.
        ''' </summary>
        Private equipeEDField As equipeED
        
        ''' <summary>
        ''' XmlElement on an array writes one municipioRegiaoEquipeList element per item with no
        ''' wrapper element; IsNullable makes a Nothing item come out as an empty element marked
        ''' xsi:nil instead of being dropped.
        ''' </summary>
        Private municipioRegiaoEquipeListField() As municipioRegiaoEquipeED
        
        ''' <summary>
        ''' Same item type as the list above, kept apart so the two sets serialize under different
        ''' element names.
        ''' </summary>
        Private municipiosDesassociadosField() As municipioRegiaoEquipeED
        
        Private nroIntEquipeField As Integer
        
        Private nroIntEquipeFieldSpecified As Boolean
        
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        Private nroIntRegiaoEquipeField As Integer
        
        Private nroIntRegiaoEquipeFieldSpecified As Boolean
        
        Private regiaoEDField As regiaoED
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property equipeED() As equipeED
            Get
                Return Me.equipeEDField
            End Get
            Set
                Me.equipeEDField = value
                Me.RaisePropertyChanged("equipeED")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("municipioRegiaoEquipeList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property municipioRegiaoEquipeList() As municipioRegiaoEquipeED()
            Get
                ' Returns the array itself, so replacing an item in place raises no
                ' PropertyChanged; assign a new array to notify listeners.
                Return Me.municipioRegiaoEquipeListField
            End Get
            Set
                Me.municipioRegiaoEquipeListField = value
                Me.RaisePropertyChanged("municipioRegiaoEquipeList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("municipiosDesassociados", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property municipiosDesassociados() As municipioRegiaoEquipeED()
            Get
                Return Me.municipiosDesassociadosField
            End Get
            Set
                ' Assigning Nothing writes no municipiosDesassociados elements at all, which
                ' differs from an array containing Nothing items.
                Me.municipiosDesassociadosField = value
                Me.RaisePropertyChanged("municipiosDesassociados")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntEquipe() As Integer
            Get
                Return Me.nroIntEquipeField
            End Get
            Set
                ' Changing the team id alone leaves equipeED pointing at whatever object was last
                ' assigned.
                Me.nroIntEquipeField = value
                Me.RaisePropertyChanged("nroIntEquipe")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntEquipeSpecified() As Boolean
            Get
                Return Me.nroIntEquipeFieldSpecified
            End Get
            Set
                ' Must be True for nroIntEquipe to be sent, even when the id is nonzero.
                Me.nroIntEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntEquipeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nroIntRegiao() As Integer
            Get
                Return Me.nroIntRegiaoField
            End Get
            Set
                ' Independent of regiaoED.nroIntRegiao; both can be serialized with different
                ' values.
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
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nroIntRegiaoEquipe() As Integer
            Get
                Return Me.nroIntRegiaoEquipeField
            End Get
            Set
                ' The link's own id; a 0 here with the flag False means no id is sent.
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
                ' Set by the deserializer only when a nroIntRegiaoEquipe element is present in the
                ' XML.
                Me.nroIntRegiaoEquipeFieldSpecified = value
                Me.RaisePropertyChanged("nroIntRegiaoEquipeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property regiaoED() As regiaoED
            Get
                Return Me.regiaoEDField
            End Get
            Set
                ' Replaces the nested region object without touching nroIntRegiao on this link.
                Me.regiaoEDField = value
                Me.RaisePropertyChanged("regiaoED")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://municipioregiaoequipe.caf.teltalix.com/")>  _
    Public Class regiaoED
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The region record has numeric, Boolean and Date fields, each paired with a Specified
        ''' flag, plus three arrays of municipality entries and two strings.
        ''' </summary>
        Private anoReferenciaField As Integer
        
        Private anoReferenciaFieldSpecified As Boolean
        
        Private anoRegiaoField As Integer
        
        Private anoRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' False is both the default and a real value, so only cargaRegiaoSpecified shows whether
        ''' False was meant; with the flag False the element is omitted.
        ''' </summary>
        Private cargaRegiaoField As Boolean
        
        Private cargaRegiaoFieldSpecified As Boolean
        
        Private codMunicSedeField As Integer
        
        Private codMunicSedeFieldSpecified As Boolean
        
        Private codRegiaoField As Integer
        
        Private codRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike in the other classes, dadosSessao is at Order 5 here, after codRegiao, so its
        ''' position in the XML differs between types.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        Private descricaoField As String
        
        ''' <summary>
        ''' Held as a Date and serialized in xs:dateTime form, so its date part is written too.
        ''' </summary>
        Private hsDeslocDentroRegiaoField As Date
        
        Private hsDeslocDentroRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Named municipioRegiaoEquipeLista, while regiaoEquipeED uses municipioRegiaoEquipeList;
        ''' the element names differ, so the two arrays are not interchangeable in the XML.
        ''' </summary>
        Private municipioRegiaoEquipeListaField() As municipioRegiaoEquipeED
        
        Private municipiosDesassociadosField() As municipioRegiaoEquipeED
        
        ''' <summary>
        ''' A plain string with no Specified flag; it is sent whenever it is not Nothing.
        ''' </summary>
        Private nomeMunicSedeECodRegiaoField As String
        
        Private nroDistanciaKmPoaField As Integer
        
        Private nroDistanciaKmPoaFieldSpecified As Boolean
        
        Private nroIntRegiaoField As Integer
        
        Private nroIntRegiaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' A third array, of regiaoMunicipioED items, serialized after all the other elements at
        ''' Order 13.
        ''' </summary>
        Private regiaoMunicipioListField() As regiaoMunicipioED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property anoReferencia() As Integer
            Get
                Return Me.anoReferenciaField
            End Get
            Set
                ' Stored without any range check; any Integer is accepted and sent as is once
                ' anoReferenciaSpecified is True.
                Me.anoReferenciaField = value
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
                ' Separate from anoReferencia; no code here relates the two years.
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
                ' Assigning False here still needs cargaRegiaoSpecified True to be sent as an
                ' explicit false.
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
                ' Setting codMunicSede does not refresh nomeMunicSedeECodRegiao; that string
                ' changes only when assigned.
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
                ' codRegiao is separate from the internal id nroIntRegiao, and each has its own
                ' Specified flag.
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
                ' Because Order fixes positions, a reader expecting dadosSessao first in this type
                ' would not find it there; the sequence must match the schema on both ends.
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
                ' Setting the value without hsDeslocDentroRegiaoSpecified leaves the element out
                ' of the XML.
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
                Return Me.municipioRegiaoEquipeListaField
            End Get
            Set
                ' The same Nothing-item rule as the other arrays applies here: Nothing entries
                ' become xsi:nil elements.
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
                ' Shares the element name municipiosDesassociados with regiaoEquipeED, but belongs
                ' to this type's element sequence at Order 9.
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
                ' An empty string and Nothing serialize differently: the first writes an empty
                ' element, while the second writes no element at all.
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
                ' Stored as given with no sign or range check; it is sent only while
                ' nroDistanciaKmPoaSpecified is True.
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
                ' Matched by value to regiaoEquipeED.nroIntRegiao only by callers; nothing links
                ' the two objects.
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
                ' Replacing the array raises one notification; changing its items in place raises
                ' none.
                Me.regiaoMunicipioListField = value
                Me.RaisePropertyChanged("regiaoMunicipioList")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Any new property added to a class needs an Order value too, since XmlSerializer
            ' rejects a type that mixes ordered and unordered elements.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
