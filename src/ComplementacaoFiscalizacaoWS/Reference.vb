' Data classes exchanged with a remote service as XML, each keeping its state in private fields
' behind public properties. complementacaoFiscED holds one record, with its control data in a
' nested controlePropriedadesOrg, and consultaSimplesResponse wraps one such record as return.
' Every setter stores the value first and then raises PropertyChanged with the property's name, so
' bound views refresh. Each value-type member has an xxxSpecified flag that XmlSerializer reads to
' decide whether to write the element and sets to True when it reads one. The Order numbers fix
' the element sequence, and XmlSerializer demands an Order on every element member once any member
' has one.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ComplementacaoFiscalizacaoWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class complementacaoFiscED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested control block; when it is Nothing, no controlePropriedades element is written.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedadesOrg
        
        ''' <summary>
        ''' Carried as the dadosSessao element, and left out of the XML while it is Nothing.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' This value and its flag below travel together: setting desativarEncaminhamento alone
        ''' leaves the flag False, so the element is missing from the outgoing XML.
        ''' </summary>
        Private desativarEncaminhamentoField As Boolean
        
        Private desativarEncaminhamentoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Holds Date.MinValue until it is set, and it is meaningful only while
        ''' dthInclusaoFieldSpecified is True.
        ''' </summary>
        Private dthInclusaoField As Date
        
        Private dthInclusaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' An SByte holds only -128 to 127, so a larger number fails when assigned through implicit
        ''' conversion or when read from XML.
        ''' </summary>
        Private inclusaoCoordenadorField As SByte
        
        Private inclusaoCoordenadorFieldSpecified As Boolean
        
        ''' <summary>
        ''' May be Nothing or empty, and neither case writes any midia elements, so the two differ
        ''' only in code.
        ''' </summary>
        Private midiaField() As midiaED
        
        Private nomeUsuarioField As String
        
        ''' <summary>
        ''' Integers start at 0, and a reply without the element leaves 0 with the flag False, so
        ''' only the flag tells an absent value from a real zero.
        ''' </summary>
        Private nroIntComplementacaoFiscField As Integer
        
        Private nroIntComplementacaoFiscFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Nothing string omits the element, while an empty string writes an empty observacao
        ''' element.
        ''' </summary>
        Private observacaoField As String
        
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property controlePropriedades() As controlePropriedadesOrg
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                ' The event fires after the field is stored, so a handler reading the property
                ' sees the new value; it fires even when the value has not changed.
                Me.RaisePropertyChanged("controlePropriedades")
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
        Public Property desativarEncaminhamento() As Boolean
            Get
                Return Me.desativarEncaminhamentoField
            End Get
            Set
                Me.desativarEncaminhamentoField = value
                Me.RaisePropertyChanged("desativarEncaminhamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property desativarEncaminhamentoSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML, and XmlSerializer pairs it with
                ' desativarEncaminhamento by name, so renaming one without the other breaks the
                ' pairing.
                Return Me.desativarEncaminhamentoFieldSpecified
            End Get
            Set
                Me.desativarEncaminhamentoFieldSpecified = value
                Me.RaisePropertyChanged("desativarEncaminhamentoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property dthInclusao() As Date
            Get
                Return Me.dthInclusaoField
            End Get
            Set
                ' For example, setting a date while dthInclusaoSpecified is still False sends no
                ' dthInclusao element, and setting the flag True writes it as an xs:dateTime
                ' value.
                Me.dthInclusaoField = value
                Me.RaisePropertyChanged("dthInclusao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInclusaoSpecified() As Boolean
            Get
                Return Me.dthInclusaoFieldSpecified
            End Get
            Set
                ' Deserialization sets this flag to True whenever a dthInclusao element is
                ' present, so after a read it reports whether the service sent a date.
                Me.dthInclusaoFieldSpecified = value
                Me.RaisePropertyChanged("dthInclusaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property inclusaoCoordenador() As SByte
            Get
                Return Me.inclusaoCoordenadorField
            End Get
            Set
                ' Setting inclusaoCoordenador to 0 still needs inclusaoCoordenadorSpecified set to
                ' True, or the value is never sent.
                Me.inclusaoCoordenadorField = value
                Me.RaisePropertyChanged("inclusaoCoordenador")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property inclusaoCoordenadorSpecified() As Boolean
            Get
                Return Me.inclusaoCoordenadorFieldSpecified
            End Get
            Set
                Me.inclusaoCoordenadorFieldSpecified = value
                Me.RaisePropertyChanged("inclusaoCoordenadorSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("midia", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property midia() As midiaED()
            Get
                ' With IsNullable, an item that is Nothing is written as an empty midia element
                ' marked xsi:nil, so a two-item array with one Nothing item still sends two midia
                ' elements.
                Return Me.midiaField
            End Get
            Set
                ' The array reference is stored as given, so later changes to its items raise no
                ' PropertyChanged, because only this setter raises it.
                Me.midiaField = value
                Me.RaisePropertyChanged("midia")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property nomeUsuario() As String
            Get
                Return Me.nomeUsuarioField
            End Get
            Set
                ' A reference-type member has no Specified flag; whether its element appears
                ' depends only on whether the value is Nothing.
                Me.nomeUsuarioField = value
                Me.RaisePropertyChanged("nomeUsuario")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntComplementacaoFisc() As Integer
            Get
                Return Me.nroIntComplementacaoFiscField
            End Get
            Set
                ' Identifier of this complementacaoFisc record; it is sent only together with
                ' nroIntComplementacaoFiscSpecified set to True.
                Me.nroIntComplementacaoFiscField = value
                Me.RaisePropertyChanged("nroIntComplementacaoFisc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntComplementacaoFiscSpecified() As Boolean
            Get
                Return Me.nroIntComplementacaoFiscFieldSpecified
            End Get
            Set
                Me.nroIntComplementacaoFiscFieldSpecified = value
                Me.RaisePropertyChanged("nroIntComplementacaoFiscSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                ' Works the same way as nroIntComplementacaoFisc: the value and its flag must both
                ' be set for the element to be written.
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalizacaoSpecified() As Boolean
            Get
                Return Me.nroIntFiscalizacaoFieldSpecified
            End Get
            Set
                Me.nroIntFiscalizacaoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalizacaoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property observacao() As String
            Get
                Return Me.observacaoField
            End Get
            Set
                Me.observacaoField = value
                Me.RaisePropertyChanged("observacao")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' Like inclusaoCoordenador, this is limited to the SByte range and needs its flag
                ' to be sent.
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
                ' Sets the flag and raises PropertyChanged under the name tpSituacaoSpecified,
                ' separate from the event for tpSituacao itself.
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' One event is shared by all setters, and subscribers tell the changes apart by the
        ''' property name string they receive.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can notify too; RaiseEvent does nothing when no handler is
        ''' attached, so no null check is needed.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class controlePropriedadesOrg
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ctrDthAtu and ctrDthInc are two independent date members, each with its own Specified
        ''' flag.
        ''' </summary>
        Private ctrDthAtuField As Date
        
        Private ctrDthAtuFieldSpecified As Boolean
        
        Private ctrDthIncField As Date
        
        Private ctrDthIncFieldSpecified As Boolean
        
        ''' <summary>
        ''' The four string members below have no flags; each is written only when it is not
        ''' Nothing.
        ''' </summary>
        Private ctrNroIpAtuField As String
        
        Private ctrNroIpIncField As String
        
        Private ctrOrgAtuField As String
        
        Private ctrOrgIncField As String
        
        ''' <summary>
        ''' With ctrUsuAtuFieldSpecified False this Long is dropped, so a value such as 0 reaches
        ''' the service only after the flag is set.
        ''' </summary>
        Private ctrUsuAtuField As Long
        
        Private ctrUsuAtuFieldSpecified As Boolean
        
        Private ctrUsuIncField As Long
        
        Private ctrUsuIncFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ctrDthAtu() As Date
            Get
                Return Me.ctrDthAtuField
            End Get
            Set
                Me.ctrDthAtuField = value
                ' Raised after storing, as in complementacaoFiscED, so handlers see the updated
                ' date.
                Me.RaisePropertyChanged("ctrDthAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthAtuSpecified() As Boolean
            Get
                Return Me.ctrDthAtuFieldSpecified
            End Get
            Set
                Me.ctrDthAtuFieldSpecified = value
                ' The serializer finds this flag through the name ctrDthAtuSpecified, so the two
                ' names must stay matched.
                Me.RaisePropertyChanged("ctrDthAtuSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ctrDthInc() As Date
            Get
                Return Me.ctrDthIncField
            End Get
            Set
                Me.ctrDthIncField = value
                ' A reply without ctrDthInc leaves Date.MinValue here and ctrDthIncSpecified
                ' False.
                Me.RaisePropertyChanged("ctrDthInc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthIncSpecified() As Boolean
            Get
                Return Me.ctrDthIncFieldSpecified
            End Get
            Set
                Me.ctrDthIncFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthIncSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ctrNroIpAtu() As String
            Get
                Return Me.ctrNroIpAtuField
            End Get
            Set
                Me.ctrNroIpAtuField = value
                ' Set to an empty string, this still writes an empty ctrNroIpAtu element; only
                ' Nothing leaves it out.
                Me.RaisePropertyChanged("ctrNroIpAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ctrNroIpInc() As String
            Get
                Return Me.ctrNroIpIncField
            End Get
            Set
                Me.ctrNroIpIncField = value
                Me.RaisePropertyChanged("ctrNroIpInc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property ctrOrgAtu() As String
            Get
                Return Me.ctrOrgAtuField
            End Get
            Set
                Me.ctrOrgAtuField = value
                Me.RaisePropertyChanged("ctrOrgAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ctrOrgInc() As String
            Get
                Return Me.ctrOrgIncField
            End Get
            Set
                Me.ctrOrgIncField = value
                ' Each setter raises the event under its own name, so a binding on ctrOrgInc
                ' refreshes only for this member.
                Me.RaisePropertyChanged("ctrOrgInc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property ctrUsuAtu() As Long
            Get
                Return Me.ctrUsuAtuField
            End Get
            Set
                Me.ctrUsuAtuField = value
                ' xs:long covers the full Long range, so no value is lost in the XML round trip.
                Me.RaisePropertyChanged("ctrUsuAtu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuAtuSpecified() As Boolean
            Get
                Return Me.ctrUsuAtuFieldSpecified
            End Get
            Set
                Me.ctrUsuAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrUsuAtuSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property ctrUsuInc() As Long
            Get
                Return Me.ctrUsuIncField
            End Get
            Set
                Me.ctrUsuIncField = value
                Me.RaisePropertyChanged("ctrUsuInc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrUsuIncSpecified() As Boolean
            Get
                Return Me.ctrUsuIncFieldSpecified
            End Get
            Set
                Me.ctrUsuIncFieldSpecified = value
                ' Flag for ctrUsuInc, cleared by default, which keeps ctrUsuInc out of the XML
                ' until it is set.
                Me.RaisePropertyChanged("ctrUsuIncSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same notification helper as in complementacaoFiscED, kept per class because each
        ''' class raises its own event.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class consultaSimplesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the single record of the reply as the return element, and stays Nothing when the
        ''' reply carries none.
        ''' </summary>
        Private returnField As complementacaoFiscED
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property [return]() As complementacaoFiscED
            Get
                Return Me.returnField
            End Get
            Set
                Me.returnField = value
                ' The event name is return without brackets, which matches the property name that
                ' bindings see.
                Me.RaisePropertyChanged("return")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the change for return to any handler attached to this response object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
