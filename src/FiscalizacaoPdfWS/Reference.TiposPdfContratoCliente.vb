Namespace FiscalizacaoPdfWS
    
    ''' <summary>
    ''' Plain record exchanged with the PDF service through XmlSerializer. Each property setter
    ''' stores the value and then raises PropertyChanged, even when the new value equals the old
    ''' one, so bound listeners are notified on every assignment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacaopdf.caf.teltalix.com/")>  _
    Public Class fiscalizacaoPdfED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for arquivoPdfW. It is written as the first child element, and a Nothing
        ''' value leaves that element out of the XML.
        ''' </summary>
        Private arquivoPdfWField As String
        
        Private caminhoArquivoField As String
        
        Private nomeArquivoField As String
        
        ''' <summary>
        ''' Backing field for nroIntFiscPdf. It only reaches the XML when its paired Specified flag
        ''' below is True.
        ''' </summary>
        Private nroIntFiscPdfField As Integer
        
        ''' <summary>
        ''' XmlSerializer pairs a Boolean named after a value-type property plus "Specified" with
        ''' that property. False omits the element on write, and reading a message sets the flag to
        ''' True when the element is present.
        ''' </summary>
        Private nroIntFiscPdfFieldSpecified As Boolean
        
        Private nroIntFiscalizacaoField As Integer
        
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' SByte limits the report type to the range -128 to 127. Like the two Integer fields, it
        ''' is sent only when its Specified flag is set.
        ''' </summary>
        Private tpRelatorioField As SByte
        
        Private tpRelatorioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order fixes the element sequence (0 to 5) that the service schema expects. Unqualified
        ''' form writes the child elements without the type's namespace prefix.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property arquivoPdfW() As String
            Get
                Return Me.arquivoPdfWField
            End Get
            Set
                Me.arquivoPdfWField = value
                ' The event is raised after the assignment, so a handler reading arquivoPdfW
                ' already sees the new value.
                Me.RaisePropertyChanged("arquivoPdfW")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property caminhoArquivo() As String
            Get
                Return Me.caminhoArquivoField
            End Get
            Set
                Me.caminhoArquivoField = value
                Me.RaisePropertyChanged("caminhoArquivo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nomeArquivo() As String
            Get
                Return Me.nomeArquivoField
            End Get
            Set
                Me.nomeArquivoField = value
                Me.RaisePropertyChanged("nomeArquivo")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a number here does not set nroIntFiscPdfSpecified. For example, setting
        ''' nroIntFiscPdf = 42 without also setting nroIntFiscPdfSpecified = True sends no
        ''' nroIntFiscPdf element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntFiscPdf() As Integer
            Get
                Return Me.nroIntFiscPdfField
            End Get
            Set
                Me.nroIntFiscPdfField = value
                Me.RaisePropertyChanged("nroIntFiscPdf")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the message. It only steers whether nroIntFiscPdf
        ''' is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscPdfSpecified() As Boolean
            Get
                Return Me.nroIntFiscPdfFieldSpecified
            End Get
            Set
                Me.nroIntFiscPdfFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscPdfSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as element Order 4 under the same rule as nroIntFiscPdf. The value is dropped
        ''' from the request unless nroIntFiscalizacaoSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Last element in the sequence. It needs tpRelatorioSpecified = True to be sent, otherwise
        ''' the service receives no report type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property tpRelatorio() As SByte
            Get
                Return Me.tpRelatorioField
            End Get
            Set
                Me.tpRelatorioField = value
                Me.RaisePropertyChanged("tpRelatorio")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpRelatorioSpecified() As Boolean
            Get
                Return Me.tpRelatorioFieldSpecified
            End Get
            Set
                Me.tpRelatorioFieldSpecified = value
                Me.RaisePropertyChanged("tpRelatorioSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Single notification event shared by all six serialized properties and the three
        ''' Specified flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is attached, so no Nothing check is needed
        ''' before raising.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF contract for the four remote operations. XmlSerializerFormat makes WCF use
    ''' XmlSerializer, which is what honours the Xml attributes and Specified flags on
    ''' fiscalizacaoPdfED. ServiceKnownType registers the listed wrapper types so they can be
    ''' recognised in messages. ConfigurationName is the contract name looked up in the client
    ''' endpoint configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://fiscalizacaopdf.caf.teltalix.com/", ConfigurationName:="FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl")>  _
    Public Interface FiscalizacaoPdfRNImpl
        
        ''' <summary>
        ''' An empty Action with ReplyAction "*" means no specific SOAP action is required for this
        ''' operation. The same applies to every operation in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse))>  _
        Function exclui(ByVal request As TELLEREN.FiscalizacaoPdfWS.excluiRequest) As TELLEREN.FiscalizacaoPdfWS.excluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse))>  _
        Function excluiPDFsFiscalizacao(ByVal request As TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoRequest) As TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoResponse1
        
        ''' <summary>
        ''' MessageParameter names the reply member "return", matching the element the service sends
        ''' back. The same holds for lista.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse))>  _
        Function inclui(ByVal request As TELLEREN.FiscalizacaoPdfWS.incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.FiscalizacaoPdfWS.incluiResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacao)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiPDFsFiscalizacaoResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse))>  _
        Function lista(ByVal request As TELLEREN.FiscalizacaoPdfWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.FiscalizacaoPdfWS.listaResponse
        
    End Interface
    
    ''' <summary>
    ''' Proxy built on ClientBase. Each operation appears twice: an interface form that passes a
    ''' whole request message to the channel, and a convenience overload that packs plain arguments
    ''' into that message and unpacks the reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class FiscalizacaoPdfRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl)
        Implements TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl
        
        ''' <summary>
        ''' With no arguments, ClientBase takes the binding and address from the application
        ''' configuration endpoint registered for this contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Supplies the binding and address in code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function exclui(ByVal request As TELLEREN.FiscalizacaoPdfWS.excluiRequest) As TELLEREN.FiscalizacaoPdfWS.excluiResponse1 Implements TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl.exclui
            ' The channel call is synchronous: it blocks until the reply arrives, and a SOAP fault
            ' or transport failure surfaces here as an exception.
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Wraps arg0 in an excluiRequest and sends it. The reply is received into retVal and then
        ''' discarded, so the caller learns of a failure only through an exception.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED)
            Dim inValue As TELLEREN.FiscalizacaoPdfWS.excluiRequest = New TELLEREN.FiscalizacaoPdfWS.excluiRequest()
            inValue.arg0 = arg0
            ' The cast dispatches to the interface implementation above, which forwards the
            ' request to the channel.
            Dim retVal As TELLEREN.FiscalizacaoPdfWS.excluiResponse1 = CType(Me,TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function excluiPDFsFiscalizacao(ByVal request As TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoRequest) As TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoResponse1 Implements TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl.excluiPDFsFiscalizacao
            Return MyBase.Channel.excluiPDFsFiscalizacao(request)
        End Function
        
        ''' <summary>
        ''' Same pattern as exclui, but through the excluiPDFsFiscalizacao operation. Nothing from
        ''' the reply is returned to the caller.
        ''' </summary>
        Public Sub excluiPDFsFiscalizacao(ByVal arg0 As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED)
            Dim inValue As TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoRequest = New TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoPdfWS.excluiPDFsFiscalizacaoResponse1 = CType(Me,TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl).excluiPDFsFiscalizacao(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function inclui(ByVal request As TELLEREN.FiscalizacaoPdfWS.incluiRequest) As TELLEREN.FiscalizacaoPdfWS.incluiResponse1 Implements TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl.inclui
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 for inclusion and returns the record read from the reply's return element.
        ''' That is a new instance built from the response, not arg0, so values filled in by the
        ''' service appear only on the returned object.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED) As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED
            Dim inValue As TELLEREN.FiscalizacaoPdfWS.incluiRequest = New TELLEREN.FiscalizacaoPdfWS.incluiRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoPdfWS.incluiResponse1 = CType(Me,TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl).inclui(inValue)
            ' Returns the member exactly as deserialized, with no check for Nothing, so an absent
            ' return element yields Nothing to the caller.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.FiscalizacaoPdfWS.listaRequest) As TELLEREN.FiscalizacaoPdfWS.listaResponse Implements TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl.lista
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' Sends arg0 together with arg1 in one listaRequest. The reply's return member comes back
        ''' as an array of records.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED, ByVal arg1 As TELLEREN.FiscalizacaoPdfWS.propriedadesLista) As TELLEREN.FiscalizacaoPdfWS.fiscalizacaoPdfED()
            Dim inValue As TELLEREN.FiscalizacaoPdfWS.listaRequest = New TELLEREN.FiscalizacaoPdfWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            Dim retVal As TELLEREN.FiscalizacaoPdfWS.listaResponse = CType(Me,TELLEREN.FiscalizacaoPdfWS.FiscalizacaoPdfRNImpl).lista(inValue)
            ' The array is passed through without any check, so callers should test for Nothing
            ' before iterating.
            Return retVal.[return]
        End Function
        
    End Class
    
End Namespace
