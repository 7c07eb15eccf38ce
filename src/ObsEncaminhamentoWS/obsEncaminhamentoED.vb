' obsEncaminhamentoED is an XmlSerializer data type in the ObsEncaminhamentoWS service namespace,
' carrying a session reference, a description and three value fields, written in Order 0 to 4.
' Each value field has an XmlIgnore Specified flag that decides whether its element is sent, and
' every setter raises PropertyChanged with its property's name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ObsEncaminhamentoWS
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://obsencaminhamento.caf.teltalix.com/")>  _
    Public Class obsEncaminhamentoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A reference field, so it needs no Specified flag: when it is Nothing, the dadosSessao
        ''' element is omitted.
        ''' </summary>
        Private dadosSessaoField As sessionED
        
        ''' <summary>
        ''' A string is a reference type, so Nothing leaves the descricao element out without
        ''' needing a flag.
        ''' </summary>
        Private descricaoField As String
        
        Private nroIntObsEncaminhamentoField As Integer
        
        ''' <summary>
        ''' XmlSerializer writes nroIntObsEncaminhamento only while this is True, and sets it to
        ''' True when the element is read.
        ''' </summary>
        Private nroIntObsEncaminhamentoFieldSpecified As Boolean
        
        Private seqAtuField As Integer
        
        ''' <summary>
        ''' Same Specified rule, for seqAtu.
        ''' </summary>
        Private seqAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' A signed byte, from -128 to 127. With Option Strict Off, assigning a wider Integer
        ''' converts implicitly, and a value such as 200 throws OverflowException.
        ''' </summary>
        Private tpSituacaoField As SByte
        
        Private tpSituacaoFieldSpecified As Boolean
        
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
        Public Property nroIntObsEncaminhamento() As Integer
            Get
                Return Me.nroIntObsEncaminhamentoField
            End Get
            Set
                ' Does not set nroIntObsEncaminhamentoSpecified. For example, assigning 7 while
                ' the flag stays False sends no element.
                Me.nroIntObsEncaminhamentoField = value
                Me.RaisePropertyChanged("nroIntObsEncaminhamento")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntObsEncaminhamentoSpecified() As Boolean
            Get
                Return Me.nroIntObsEncaminhamentoFieldSpecified
            End Get
            Set
                Me.nroIntObsEncaminhamentoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntObsEncaminhamentoSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property seqAtu() As Integer
            Get
                Return Me.seqAtuField
            End Get
            Set
                Me.seqAtuField = value
                Me.RaisePropertyChanged("seqAtu")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property tpSituacao() As SByte
            Get
                Return Me.tpSituacaoField
            End Get
            Set
                ' Like the other setters, this leaves tpSituacaoSpecified unchanged, so callers
                ' must set it too.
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
                Me.tpSituacaoFieldSpecified = value
                Me.RaisePropertyChanged("tpSituacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves every property, and each setter passes its own name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler  Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Runs synchronously for each attached handler and does nothing when there are none.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
