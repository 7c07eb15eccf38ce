Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' Declares an XML-serializable type with no members. XmlTypeAttribute has no TypeName, so the
    ''' class name itself becomes the XML type name in the service's namespace, and renaming the
    ''' class changes what goes on the wire. With nothing declared, XmlSerializer writes an instance
    ''' as an empty element. On reading, it skips any child elements the server sends and raises
    ''' only its UnknownElement event. DebuggerStepThrough makes the debugger step over this type,
    ''' and DesignerCategory("code") opens it in the code editor rather than a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Like sessionED, this type carries no data, so an autorizacaoED element that is received is
    ''' read as an empty object. If members are added, each needs an XmlElement Order: once one
    ''' serialized member of a type has an Order, XmlSerializer requires every serialized member to
    ''' have one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class autorizacaoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Declares no members. Any properties added must use the element names and types the service
    ''' sends, because XmlSerializer matches child elements to members by name within the namespace
    ''' set on this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class crdProcessoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Round-trips as an empty element, so code that expects values inside a
    ''' crdMotivoRetencaoCriterioED element gets an object with nothing to read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class crdMotivoRetencaoCriterioED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Member-less. SerializableAttribute lets instances also pass through the runtime's binary
    ''' serialization; that path does not affect the XML shape set by the Xml attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class habRenachED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Another empty shape in the same XML namespace; an instance contributes only its element name
    ''' to a message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class subCriterioFiscED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The first of three empty tipoProcessoCriterio types. Each is its own class inheriting only
    ''' from Object, so an instance of one cannot be assigned where another is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Separate from tipoProcessoCriterioED and tipoProcessoCriterioFptED despite the shared stem;
    ''' declares no members, so any content received for it is skipped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioCdvED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Third of the tipoProcessoCriterio group, equally empty; its XML type name is the class name
    ''' as written, including its casing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' This is the type of the [return] member of alteraListaTipoGrauTipoResultadoFiscalResponse1,
    ''' so the public alteraListaTipoGrauTipoResultadoFiscal method hands callers an instance of it.
    ''' With no members, whatever the server places inside the return element is skipped. Callers
    ''' get an empty object, or Nothing when the element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class retornoAlteraListaTipoGrauTipoResultadoFiscalED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Shares its name with a client operation. The client sends the fiscalizacaoED argument
    ''' through the operation's Request message type, not through this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDataInicioDaFiscalizacaoCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Member-less reply shape. The matching client Sub discards its reply, so no value from this
    ''' operation's response reaches callers of the convenience method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDataInicioDaFiscalizacaoCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of the Coordenador type above. The client exposes both operations
    ''' with the same fiscalizacaoED argument and the same discard-the-reply shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDataInicioDaFiscalizacaoFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for the Fiscal variant of the start-date operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDataInicioDaFiscalizacaoFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty type named after the alteraDestinoCoordenador operation. The client's method for that
    ''' operation takes and returns a destinoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDestinoCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Reply-side empty type. The client's alteraDestinoCoordenador unwraps a destinoED from its
    ''' Response1 message instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDestinoCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of alteraDestinoCoordenador; member-less, in the same XML namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDestinoFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply shape for alteraDestinoFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDestinoFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after the operation that takes a fiscalizacaoED and returns nothing to the caller;
    ''' declares no members itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDestinosParaInfracao
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for alteraDestinosParaInfracao.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraDestinosParaInfracaoResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after an operation for which the client offers only the request-message form. Callers
    ''' build that request themselves and read the response object directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraIndRelatorioMidiaCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply shape for alteraIndRelatorioMidiaCoordenador.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraIndRelatorioMidiaCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of the single-media report flag operation. It likewise has only the
    ''' request-message form on the client.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraIndRelatorioMidiaFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply shape for alteraIndRelatorioMidiaFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraIndRelatorioMidiaFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Reply type named after the list form of the report-flag change. On the client, that
    ''' operation takes a midiaED array and returns nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaIndRelatorioMidiaCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for the Fiscal list variant. Its client Sub also discards the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaIndRelatorioMidiaFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Member-less reply type for the Coordenador grade/result list update. The client's Sub for
    ''' that operation returns nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaTipoGrauTipoResultadoCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Shares its name with the wrapper element of alteraListaTipoGrauTipoResultadoFiscalResponse1.
    ''' The "1" suffix on that message class keeps the two .NET names distinct in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class alteraListaTipoGrauTipoResultadoFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after an operation exposed on the client only in request-message form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class encerraFiscalizacaoCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for encerraFiscalizacaoCoordenador.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class encerraFiscalizacaoCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of the closing operation; member-less.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class encerraFiscalizacaoFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for encerraFiscalizacaoFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class encerraFiscalizacaoFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Reply type named after the bulk destinoED removal. The client Sub for it returns nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class excluiListaDestinoCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for the Fiscal bulk destinoED removal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class excluiListaDestinoFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Reply type named after the bulk midiaED removal; member-less.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class excluiListaMidiaCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for excluiListaMidiaFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class excluiListaMidiaFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after the operation that sends one destinoED and receives one back; declares no
    ''' members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiDestinoCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for incluiDestinoCoordenador. The client's method returns the destinoED
    ''' carried in its Response1 message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiDestinoCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of incluiDestinoCoordenador; member-less.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiDestinoFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for incluiDestinoFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiDestinoFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after the operation that sends one midiaED and returns one; empty itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiMidiaCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for incluiMidiaCoordenador.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiMidiaCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of incluiMidiaCoordenador; member-less.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiMidiaFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for incluiMidiaFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class incluiMidiaFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after an operation the client exposes only in request-message form, whose reply type
    ''' has no "1" suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class listaMidiasIndRelatorioS
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty type named after the operation that, on the client, returns a profissionalED array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class listaProfissionalResponsavel
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Named after the operation that sends a fiscalizacaoED and returns a fiscalizacaoED; declares
    ''' no members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class validaPreenchimentoFormularioCoordenador
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for validaPreenchimentoFormularioCoordenador.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class validaPreenchimentoFormularioCoordenadorResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The Fiscal counterpart of the form validation operation; member-less.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class validaPreenchimentoFormularioFiscal
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Empty reply type for validaPreenchimentoFormularioFiscal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class validaPreenchimentoFormularioFiscalResponse
        Inherits Object
    End Class
    
    ''' <summary>
    ''' A small nested record holding one optional timestamp. avaliacaoED, destinoED, midiaED and
    ''' fiscalizacaoED each embed it through a property named controlePropriedades. It implements
    ''' INotifyPropertyChanged, and every setter raises PropertyChanged, so bound UI or listeners
    ''' see each assignment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class controlePropriedades
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to Date.MinValue until assigned or read from XML. That value is still sent if
        ''' ctrDthAtuSpecified is True, so the flag, not the value, decides presence.
        ''' </summary>
        Private ctrDthAtuField As Date
        
        ''' <summary>
        ''' Defaults to False, so a fresh controlePropriedades serializes with no ctrDthAtu element
        ''' at all.
        ''' </summary>
        Private ctrDthAtuFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 is the only position in this type. Form Unqualified writes the child element
        ''' without the namespace prefix, while the enclosing type stays in the service namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ctrDthAtu() As Date
            Get
                Return Me.ctrDthAtuField
            End Get
            Set
                ' Stores the value with no equality check. The event below fires even when the
                ' same value is assigned again.
                Me.ctrDthAtuField = value
                ' The string must match the property name exactly. Listeners filter on it, and a
                ' mismatch would silently stop updates for this property.
                Me.RaisePropertyChanged("ctrDthAtu")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer treats a Boolean named &lt;member&gt;Specified as the presence switch for
        ''' &lt;member&gt;. XmlIgnore keeps the switch from becoming an element itself. On writing,
        ''' ctrDthAtu is emitted only when this is True; on reading, the serializer sets it True
        ''' when the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ctrDthAtuSpecified() As Boolean
            Get
                Return Me.ctrDthAtuFieldSpecified
            End Get
            Set
                ' Setting this alone does not change ctrDthAtu. A caller who wants to send a
                ' timestamp must set both properties.
                Me.ctrDthAtuFieldSpecified = value
                Me.RaisePropertyChanged("ctrDthAtuSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared on each class separately, since none of these types share a base beyond Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event synchronously on the caller's thread, including during deserialization,
        ''' when the serializer assigns each property. With no handlers attached, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built per call, so each setter invocation
            ' allocates one.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries one evaluation's identifiers and chosen grade and result. An array of these is the
    ''' arg0 of both alteraListaTipoGrauTipoResultado operations. Each value-type element has a
    ''' Specified partner, and the Order values 0 to 3 fix the element sequence that serialization
    ''' writes and expects. Example: setting nroIntTipoGrau = 3 while leaving
    ''' nroIntTipoGrauSpecified False sends no grade element at all. The server sees the grade as
    ''' absent, not as 3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class avaliacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A reference type, so it needs no Specified flag. When it is Nothing the element is left
        ''' out. The setter stores the given reference, so two parents assigned the same instance
        ''' share it.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' Integer defaults to 0. A 0 that should be sent still needs nroIntAvaliacaoSpecified set
        ''' True.
        ''' </summary>
        Private nroIntAvaliacaoField As Integer
        
        ''' <summary>
        ''' False on a new instance, so the evaluation number is omitted until flagged.
        ''' </summary>
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like the other Integer fields, it is sent only together with its Specified flag.
        ''' </summary>
        Private nroIntTipoGrauField As Integer
        
        ''' <summary>
        ''' The presence switch for nroIntTipoGrau.
        ''' </summary>
        Private nroIntTipoGrauFieldSpecified As Boolean
        
        ''' <summary>
        ''' Sent only when nroIntTipoResultadoSpecified is True; otherwise it keeps whatever value
        ''' was last assigned locally.
        ''' </summary>
        Private nroIntTipoResultadoField As Integer
        
        ''' <summary>
        ''' The presence switch for nroIntTipoResultado; the serializer sets it True when it reads
        ''' that element.
        ''' </summary>
        Private nroIntTipoResultadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0. The nested object's own PropertyChanged events do not bubble up; this object
        ''' raises only when the reference itself is replaced.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 keeps this element right after controlePropriedades. Changing Order values
        ''' reorders the XML, which must still match the sequence the service expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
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
        ''' Not an element itself. It only decides whether nroIntAvaliacao is written.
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
        ''' Order 2. A value outside what the service accepts is not checked here; only the Integer
        ''' range limits it locally.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property nroIntTipoGrau() As Integer
            Get
                Return Me.nroIntTipoGrauField
            End Get
            Set
                Me.nroIntTipoGrauField = value
                Me.RaisePropertyChanged("nroIntTipoGrau")
            End Set
        End Property
        
        ''' <summary>
        ''' Without this set True, a grade change carried in an avaliacaoED never reaches the
        ''' server.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoGrauSpecified() As Boolean
            Get
                Return Me.nroIntTipoGrauFieldSpecified
            End Get
            Set
                Me.nroIntTipoGrauFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoGrauSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3, the last element of this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property nroIntTipoResultado() As Integer
            Get
                Return Me.nroIntTipoResultadoField
            End Get
            Set
                Me.nroIntTipoResultadoField = value
                Me.RaisePropertyChanged("nroIntTipoResultado")
            End Set
        End Property
        
        ''' <summary>
        ''' The presence switch for nroIntTipoResultado. Assigning the property does not set this
        ''' flag automatically.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntTipoResultadoSpecified() As Boolean
            Get
                Return Me.nroIntTipoResultadoFieldSpecified
            End Get
            Set
                Me.nroIntTipoResultadoFieldSpecified = value
                Me.RaisePropertyChanged("nroIntTipoResultadoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Fires for both value properties and their Specified switches, each under its own name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical in behavior to the helper in controlePropriedades: synchronous, and a no-op
        ''' without handlers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one destination record. It is sent and returned singly by incluiDestino and
    ''' alteraDestino, and sent as an array by excluiListaDestino. Its six elements, Order 0 to 5,
    ''' follow the property names alphabetically. Short, Date and Integer members have Specified
    ''' partners. descricao, a String, does not, because Nothing already means the element is
    ''' omitted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class destinoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Short, so a received value outside -32768 to 32767 makes deserialization fail instead of
        ''' truncating.
        ''' </summary>
        Private codGddTipoDestinoField As Short
        
        ''' <summary>
        ''' Must be True for codGddTipoDestino to be sent, including when the code is 0.
        ''' </summary>
        Private codGddTipoDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested change-tracking record; left out of the XML when Nothing.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' Nothing omits the element. An empty string is still written as an empty element, so the
        ''' two are not interchangeable.
        ''' </summary>
        Private descricaoField As String
        
        ''' <summary>
        ''' Defaults to Date.MinValue and is meaningful only when dthLimitePendenciaSpecified is
        ''' True.
        ''' </summary>
        Private dthLimitePendenciaField As Date
        
        ''' <summary>
        ''' False on a new destinoED, so no limit date is sent unless flagged.
        ''' </summary>
        Private dthLimitePendenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Links the destination to an evaluation number. It is sent only with its Specified flag.
        ''' </summary>
        Private nroIntAvaliacaoField As Integer
        
        ''' <summary>
        ''' The presence switch for nroIntAvaliacao in this type; independent of the flag of the
        ''' same name in avaliacaoED.
        ''' </summary>
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' On a destinoED returned by incluiDestino, this holds whatever number the server filled
        ''' in. The argument object is not updated.
        ''' </summary>
        Private nroIntDestinoField As Integer
        
        ''' <summary>
        ''' The presence switch for nroIntDestino. After a reply is read, True means the server sent
        ''' the element.
        ''' </summary>
        Private nroIntDestinoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0 of six in this type.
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
        ''' Ignored as an element; it only decides whether codGddTipoDestino appears.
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
        ''' Order 1. Replacing the reference raises this object's event, while edits inside the
        ''' nested object raise only that object's.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2, with no Specified partner.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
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
        ''' Order 3. The presence of the date depends on dthLimitePendenciaSpecified, not on the
        ''' stored value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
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
        ''' The serializer sets this True when it reads a dthLimitePendencia element.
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
        ''' Order 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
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
        ''' Must be set alongside nroIntAvaliacao when sending an evaluation link.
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
        ''' Order 5, the last element in this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
        ''' Presence switch for nroIntDestino. When a destinoED is built for an update, leaving it
        ''' False sends no destination number.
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
        ''' Raised by every setter in this class, including the Specified switches.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same synchronous, handler-optional raise as the other types.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one media item and its report flag. It is sent and returned singly by incluiMidia,
    ''' and sent as an array by alteraListaIndRelatorioMidia and excluiListaMidia. Nine elements,
    ''' Order 0 to 8, follow the property names alphabetically. The four String members have no
    ''' Specified partner and are omitted when Nothing. The Short and Integer members each pair with
    ''' a Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class midiaED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Held and sent as a plain String. This class neither encodes nor checks its content.
        ''' </summary>
        Private blobMidiaWField As String
        
        ''' <summary>
        ''' A String element. Nothing omits it and an empty string sends an empty element.
        ''' </summary>
        Private caminhoArquivoField As String
        
        ''' <summary>
        ''' A Short code; a received value outside Short's range fails deserialization.
        ''' </summary>
        Private codGddTipoMidiaField As Short
        
        ''' <summary>
        ''' Presence switch for codGddTipoMidia.
        ''' </summary>
        Private codGddTipoMidiaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested change-tracking record, omitted when Nothing.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' A String flag value sent as-is. This class places no restriction on its content.
        ''' </summary>
        Private indRelatorioField As String
        
        ''' <summary>
        ''' Omitted from the XML when Nothing.
        ''' </summary>
        Private nomeArquivoField As String
        
        ''' <summary>
        ''' Sent only when nroIntAvaliacaoSpecified is True.
        ''' </summary>
        Private nroIntAvaliacaoField As Integer
        
        ''' <summary>
        ''' False by default.
        ''' </summary>
        Private nroIntAvaliacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Sent only when nroIntFiscalizacaoSpecified is True.
        ''' </summary>
        Private nroIntFiscalizacaoField As Integer
        
        ''' <summary>
        ''' Presence switch for nroIntFiscalizacao.
        ''' </summary>
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' On a midiaED returned by incluiMidia, this carries the server's value. The argument
        ''' passed in is not changed.
        ''' </summary>
        Private nroIntMidiaField As Integer
        
        ''' <summary>
        ''' Presence switch for nroIntMidia. Bulk operations that identify items by this number need
        ''' it set True on each array element.
        ''' </summary>
        Private nroIntMidiaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0, the first element written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property blobMidiaW() As String
            Get
                Return Me.blobMidiaWField
            End Get
            Set
                Me.blobMidiaWField = value
                Me.RaisePropertyChanged("blobMidiaW")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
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
        
        ''' <summary>
        ''' Order 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoMidia() As Short
            Get
                Return Me.codGddTipoMidiaField
            End Get
            Set
                Me.codGddTipoMidiaField = value
                Me.RaisePropertyChanged("codGddTipoMidia")
            End Set
        End Property
        
        ''' <summary>
        ''' Ignored as an element; governs codGddTipoMidia only.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoMidiaSpecified() As Boolean
            Get
                Return Me.codGddTipoMidiaFieldSpecified
            End Get
            Set
                Me.codGddTipoMidiaFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoMidiaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4. alteraListaIndRelatorioMidia sends this property inside each midiaED of its
        ''' array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property indRelatorio() As String
            Get
                Return Me.indRelatorioField
            End Get
            Set
                Me.indRelatorioField = value
                Me.RaisePropertyChanged("indRelatorio")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
        ''' Order 6.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
        ''' Must be True for nroIntAvaliacao to be written.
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
        ''' Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for nroIntFiscalizacao to be written.
        ''' </summary>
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
        ''' Order 8, the last element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntMidia() As Integer
            Get
                Return Me.nroIntMidiaField
            End Get
            Set
                Me.nroIntMidiaField = value
                Me.RaisePropertyChanged("nroIntMidia")
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this True on read when nroIntMidia is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntMidiaSpecified() As Boolean
            Get
                Return Me.nroIntMidiaFieldSpecified
            End Get
            Set
                Me.nroIntMidiaFieldSpecified = value
                Me.RaisePropertyChanged("nroIntMidiaSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised for each of the nine elements and their flags.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Runs handlers on the setter's thread, so a handler that touches UI must be on the right
        ''' thread when a reply is deserialized there.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The main record for one fiscalizacao. It is the argument of the start-date, form-validation,
    ''' destination-infraction and professional-list operations, and the return value of
    ''' validaPreenchimentoFormulario. Eleven elements, Order 0 to 10, follow the property names
    ''' alphabetically. Only codClienteKgid200 (String) and controlePropriedades (reference) lack a
    ''' Specified flag. Example: to change a start date, set dthInicio and dthInicioSpecified =
    ''' True; otherwise the request carries no dthInicio element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class fiscalizacaoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A String, so it is omitted when Nothing and has no Specified partner.
        ''' </summary>
        Private codClienteKgid200Field As String
        
        ''' <summary>
        ''' A Short code, sent with codGddSituacaoFiscalizSpecified.
        ''' </summary>
        Private codGddSituacaoFiscalizField As Short
        
        ''' <summary>
        ''' Presence switch for codGddSituacaoFiscaliz.
        ''' </summary>
        Private codGddSituacaoFiscalizFieldSpecified As Boolean
        
        ''' <summary>
        ''' Another Short code with its own presence switch below.
        ''' </summary>
        Private codGddTipoFiscalizacaoField As Short
        
        ''' <summary>
        ''' False by default, so the type code is omitted until flagged.
        ''' </summary>
        Private codGddTipoFiscalizacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nested change-tracking record.
        ''' </summary>
        Private controlePropriedadesField As controlePropriedades
        
        ''' <summary>
        ''' Defaults to Date.MinValue. It is only sent when dthEncerramentoSpecified is True.
        ''' </summary>
        Private dthEncerramentoField As Date
        
        ''' <summary>
        ''' Presence switch for dthEncerramento.
        ''' </summary>
        Private dthEncerramentoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Read by alteraDataInicioDaFiscalizacao only if dthInicioSpecified allows it onto the
        ''' wire.
        ''' </summary>
        Private dthInicioField As Date
        
        ''' <summary>
        ''' Presence switch for dthInicio; False on a new object.
        ''' </summary>
        Private dthInicioFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer sent only when flagged.
        ''' </summary>
        Private nroIntEquipeField As Integer
        
        ''' <summary>
        ''' Presence switch for nroIntEquipe.
        ''' </summary>
        Private nroIntEquipeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Integer sent only when flagged.
        ''' </summary>
        Private nroIntFiscalAuxiliarField As Integer
        
        ''' <summary>
        ''' Presence switch for nroIntFiscalAuxiliar.
        ''' </summary>
        Private nroIntFiscalAuxiliarFieldSpecified As Boolean
        
        ''' <summary>
        ''' The number a caller will usually need to identify the record; it, too, is omitted unless
        ''' nroIntFiscalizacaoSpecified is True.
        ''' </summary>
        Private nroIntFiscalizacaoField As Integer
        
        ''' <summary>
        ''' Presence switch for nroIntFiscalizacao.
        ''' </summary>
        Private nroIntFiscalizacaoFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean with its own Specified partner, so False is sent as an explicit value only
        ''' when flagged. Otherwise the element is absent.
        ''' </summary>
        Private possuiDestinoInfrPendApontSimultField As Boolean
        
        ''' <summary>
        ''' Presence switch for possuiDestinoInfrPendApontSimult. After a reply, it tells apart an
        ''' absent element and an explicit False.
        ''' </summary>
        Private possuiDestinoInfrPendApontSimultFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Short, sent with tpCredenKgid213Specified.
        ''' </summary>
        Private tpCredenKgid213Field As Short
        
        ''' <summary>
        ''' Presence switch for tpCredenKgid213.
        ''' </summary>
        Private tpCredenKgid213FieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property codClienteKgid200() As String
            Get
                Return Me.codClienteKgid200Field
            End Get
            Set
                Me.codClienteKgid200Field = value
                Me.RaisePropertyChanged("codClienteKgid200")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property codGddSituacaoFiscaliz() As Short
            Get
                Return Me.codGddSituacaoFiscalizField
            End Get
            Set
                Me.codGddSituacaoFiscalizField = value
                Me.RaisePropertyChanged("codGddSituacaoFiscaliz")
            End Set
        End Property
        
        ''' <summary>
        ''' Ignored as an element; governs codGddSituacaoFiscaliz.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddSituacaoFiscalizSpecified() As Boolean
            Get
                Return Me.codGddSituacaoFiscalizFieldSpecified
            End Get
            Set
                Me.codGddSituacaoFiscalizFieldSpecified = value
                Me.RaisePropertyChanged("codGddSituacaoFiscalizSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property codGddTipoFiscalizacao() As Short
            Get
                Return Me.codGddTipoFiscalizacaoField
            End Get
            Set
                Me.codGddTipoFiscalizacaoField = value
                Me.RaisePropertyChanged("codGddTipoFiscalizacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Governs whether codGddTipoFiscalizacao is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codGddTipoFiscalizacaoSpecified() As Boolean
            Get
                Return Me.codGddTipoFiscalizacaoFieldSpecified
            End Get
            Set
                Me.codGddTipoFiscalizacaoFieldSpecified = value
                Me.RaisePropertyChanged("codGddTipoFiscalizacaoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3. Only replacing the reference raises this object's event.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property controlePropriedades() As controlePropriedades
            Get
                Return Me.controlePropriedadesField
            End Get
            Set
                Me.controlePropriedadesField = value
                Me.RaisePropertyChanged("controlePropriedades")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property dthEncerramento() As Date
            Get
                Return Me.dthEncerramentoField
            End Get
            Set
                Me.dthEncerramentoField = value
                Me.RaisePropertyChanged("dthEncerramento")
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer sets this True when a closing date arrives.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthEncerramentoSpecified() As Boolean
            Get
                Return Me.dthEncerramentoFieldSpecified
            End Get
            Set
                Me.dthEncerramentoFieldSpecified = value
                Me.RaisePropertyChanged("dthEncerramentoSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property dthInicio() As Date
            Get
                Return Me.dthInicioField
            End Get
            Set
                Me.dthInicioField = value
                Me.RaisePropertyChanged("dthInicio")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True when sending a start date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dthInicioSpecified() As Boolean
            Get
                Return Me.dthInicioFieldSpecified
            End Get
            Set
                Me.dthInicioFieldSpecified = value
                Me.RaisePropertyChanged("dthInicioSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 6.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
        ''' Presence switch for nroIntEquipe.
        ''' </summary>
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
        ''' Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property nroIntFiscalAuxiliar() As Integer
            Get
                Return Me.nroIntFiscalAuxiliarField
            End Get
            Set
                Me.nroIntFiscalAuxiliarField = value
                Me.RaisePropertyChanged("nroIntFiscalAuxiliar")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence switch for nroIntFiscalAuxiliar.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nroIntFiscalAuxiliarSpecified() As Boolean
            Get
                Return Me.nroIntFiscalAuxiliarFieldSpecified
            End Get
            Set
                Me.nroIntFiscalAuxiliarFieldSpecified = value
                Me.RaisePropertyChanged("nroIntFiscalAuxiliarSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 8.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property nroIntFiscalizacao() As Integer
            Get
                Return Me.nroIntFiscalizacaoField
            End Get
            Set
                Me.nroIntFiscalizacaoField = value
                Me.RaisePropertyChanged("nroIntFiscalizacao")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence switch for nroIntFiscalizacao; needed whenever the server must know which
        ''' record is meant.
        ''' </summary>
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
        ''' Order 9.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property possuiDestinoInfrPendApontSimult() As Boolean
            Get
                Return Me.possuiDestinoInfrPendApontSimultField
            End Get
            Set
                Me.possuiDestinoInfrPendApontSimultField = value
                Me.RaisePropertyChanged("possuiDestinoInfrPendApontSimult")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence switch for the Boolean above.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property possuiDestinoInfrPendApontSimultSpecified() As Boolean
            Get
                Return Me.possuiDestinoInfrPendApontSimultFieldSpecified
            End Get
            Set
                Me.possuiDestinoInfrPendApontSimultFieldSpecified = value
                Me.RaisePropertyChanged("possuiDestinoInfrPendApontSimultSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 10, the last element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property tpCredenKgid213() As Short
            Get
                Return Me.tpCredenKgid213Field
            End Get
            Set
                Me.tpCredenKgid213Field = value
                Me.RaisePropertyChanged("tpCredenKgid213")
            End Set
        End Property
        
        ''' <summary>
        ''' Presence switch for tpCredenKgid213.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tpCredenKgid213Specified() As Boolean
            Get
                Return Me.tpCredenKgid213FieldSpecified
            End Get
            Set
                Me.tpCredenKgid213FieldSpecified = value
                Me.RaisePropertyChanged("tpCredenKgid213Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by each of the twenty-one property setters of this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same synchronous helper as in the other data types.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a single String element. It is nested in profissionalED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class credenciadoProfissionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing omits the element and an empty string sends it empty; there is no Specified
        ''' partner.
        ''' </summary>
        Private k205NomeField As String
        
        ''' <summary>
        ''' Order 0, the only element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property k205Nome() As String
            Get
                Return Me.k205NomeField
            End Get
            Set
                Me.k205NomeField = value
                Me.RaisePropertyChanged("k205Nome")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for k205Nome.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper pattern as the other types.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the array returned by listaProfissionalResponsavel. It holds a nested
    ''' credenciadoProfissionalED, a Short code and a nested tipoProfissionalED, in Order 0 to 2.
    ''' The property names repeat their type names, which VB allows. Inside the class, the member
    ''' name refers to the property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/")>  _
    Public Class profissionalED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A reference; it stays Nothing when the reply has no such element.
        ''' </summary>
        Private credenciadoProfissionalEDField As credenciadoProfissionalED
        
        ''' <summary>
        ''' A Short; a received value outside Short's range fails deserialization.
        ''' </summary>
        Private k228TpProfisField As Short
        
        ''' <summary>
        ''' Set True by the serializer when k228TpProfis is present in a reply.
        ''' </summary>
        Private k228TpProfisFieldSpecified As Boolean
        
        ''' <summary>
        ''' A reference to the nested type of the same name; Nothing when absent.
        ''' </summary>
        Private tipoProfissionalEDField As tipoProfissionalED
        
        ''' <summary>
        ''' Order 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property credenciadoProfissionalED() As credenciadoProfissionalED
            Get
                Return Me.credenciadoProfissionalEDField
            End Get
            Set
                Me.credenciadoProfissionalEDField = value
                Me.RaisePropertyChanged("credenciadoProfissionalED")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property k228TpProfis() As Short
            Get
                Return Me.k228TpProfisField
            End Get
            Set
                Me.k228TpProfisField = value
                Me.RaisePropertyChanged("k228TpProfis")
            End Set
        End Property
        
        ''' <summary>
        ''' After deserialization, False means the server sent no k228TpProfis, and the property
        ''' then holds 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property k228TpProfisSpecified() As Boolean
            Get
                Return Me.k228TpProfisFieldSpecified
            End Get
            Set
                Me.k228TpProfisFieldSpecified = value
                Me.RaisePropertyChanged("k228TpProfisSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property tipoProfissionalED() As tipoProfissionalED
            Get
                Return Me.tipoProfissionalEDField
            End Get
            Set
                Me.tipoProfissionalEDField = value
                Me.RaisePropertyChanged("tipoProfissionalED")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised for the three properties and the Specified switch.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same synchronous helper.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A WCF message contract for one operation's reply. IsWrapped True with WrapperName puts the
    ''' body inside an element of that name in the service namespace. The body member below is read
    ''' from that wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraListaTipoGrauTipoResultadoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraListaTipoGrauTipoResultadoFiscalResponse1
        
        ''' <summary>
        ''' Order 0 is the only body member. Form Unqualified reads the child element without a
        ''' namespace prefix. If the element is missing, the field stays Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As retornoAlteraListaTipoGrauTipoResultadoFiscalED
        
        ''' <summary>
        ''' Lets the serializer create an instance before it fills [return].
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets code build a reply directly with its body.
        ''' </summary>
        Public Sub New(ByVal [return] As retornoAlteraListaTipoGrauTipoResultadoFiscalED)
            MyBase.New
            ' The brackets escape the Return keyword, so the field is named "return" both in code
            ' and in the XML.
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' A typed WCF client for the fiscalizacao service. ClientBase owns the channel, and each call
    ''' goes out through MyBase.Channel. Most operations appear twice: a function taking the Request
    ''' message, which implements the contract by forwarding to the channel, and a public overload
    ''' taking arg0. That overload builds the request, calls the first through the contract
    ''' interface and unwraps [return]. Transport errors and SOAP faults surface as exceptions from
    ''' those calls. After a communication failure, ClientBase is Faulted and must be aborted and
    ''' replaced.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class FiscalizacaoOnlineRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl)
        Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl
        
        ''' <summary>
        ''' Reads the endpoint for this contract from the application configuration. If none, or
        ''' more than one, is configured for it, construction throws InvalidOperationException.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the binding and address given in code, so no endpoint configuration is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this message-level form from IntelliSense by default; it
        ''' remains callable. It implements the contract member, so calls through the interface
        ''' reach it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraListaTipoGrauTipoResultadoCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraListaTipoGrauTipoResultadoCoordenador
            ' Channel is created and opened on first use. Any exception from the remote call
            ' propagates unchanged.
            Return MyBase.Channel.alteraListaTipoGrauTipoResultadoCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Wraps the evaluation array as the request's arg0. Nothing or an empty array is passed
        ''' along without checks, and the reply message is discarded.
        ''' </summary>
        Public Sub alteraListaTipoGrauTipoResultadoCoordenador(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.avaliacaoED)
            ' A fresh request per call, so concurrent callers do not share message state.
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoCoordenadorRequest()
            inValue.arg0 = arg0
            ' The cast routes the call through the contract interface to the message-level
            ' function above, which has the same name.
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraListaTipoGrauTipoResultadoCoordenador(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Fiscal grade/result update. Its reply type is
        ''' alteraListaTipoGrauTipoResultadoFiscalResponse1, declared above.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraListaTipoGrauTipoResultadoFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraListaTipoGrauTipoResultadoFiscal
            Return MyBase.Channel.alteraListaTipoGrauTipoResultadoFiscal(request)
        End Function
        
        ''' <summary>
        ''' Unlike the Coordenador overload, this returns a value: the [return] member of the reply.
        ''' </summary>
        Public Function alteraListaTipoGrauTipoResultadoFiscal(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.avaliacaoED) As TELLEREN.FiscalizacaoOnlineWS.retornoAlteraListaTipoGrauTipoResultadoFiscalED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoFiscalRequest()
            inValue.arg0 = arg0
            ' Sends the request and waits for the deserialized reply message.
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraListaTipoGrauTipoResultadoFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraListaTipoGrauTipoResultadoFiscal(inValue)
            ' A retornoAlteraListaTipoGrauTipoResultadoFiscalED with no members, or Nothing when
            ' the reply lacks the return element.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of incluiDestinoCoordenador.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function incluiDestinoCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.incluiDestinoCoordenador
            Return MyBase.Channel.incluiDestinoCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends one destinoED and returns the destinoED read from the reply. The result is a new
        ''' object, so values the server fills in, such as nroIntDestino, appear only there. arg0
        ''' keeps its original values.
        ''' </summary>
        Public Function incluiDestinoCoordenador(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.destinoED) As TELLEREN.FiscalizacaoOnlineWS.destinoED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.incluiDestinoCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).incluiDestinoCoordenador(inValue)
            ' Nothing when the reply has no return element.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of incluiDestinoFiscal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function incluiDestinoFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.incluiDestinoFiscal
            Return MyBase.Channel.incluiDestinoFiscal(request)
        End Function
        
        ''' <summary>
        ''' Same request-and-reply flow as incluiDestinoCoordenador, against the Fiscal operation.
        ''' </summary>
        Public Function incluiDestinoFiscal(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.destinoED) As TELLEREN.FiscalizacaoOnlineWS.destinoED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.incluiDestinoFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.incluiDestinoFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).incluiDestinoFiscal(inValue)
            ' Returns the server's destinoED, separate from the one sent.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of alteraDestinoCoordenador.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraDestinoCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraDestinoCoordenador
            Return MyBase.Channel.alteraDestinoCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends an edited destinoED. Only members with their Specified flag set, plus non-Nothing
        ''' strings and references, go on the wire; the reply's destinoED is returned.
        ''' </summary>
        Public Function alteraDestinoCoordenador(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.destinoED) As TELLEREN.FiscalizacaoOnlineWS.destinoED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraDestinoCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraDestinoCoordenador(inValue)
            ' Returns the reply's destinoED, or Nothing when absent.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of alteraDestinoFiscal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraDestinoFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraDestinoFiscal
            Return MyBase.Channel.alteraDestinoFiscal(request)
        End Function
        
        ''' <summary>
        ''' The Fiscal counterpart of alteraDestinoCoordenador, with the same omission rules for
        ''' unflagged members.
        ''' </summary>
        Public Function alteraDestinoFiscal(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.destinoED) As TELLEREN.FiscalizacaoOnlineWS.destinoED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraDestinoFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraDestinoFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraDestinoFiscal(inValue)
            ' Returns the destinoED from the reply.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of the Coordenador bulk removal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function excluiListaDestinoCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.excluiListaDestinoCoordenador
            Return MyBase.Channel.excluiListaDestinoCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends the destinoED array as one request, not one call per element. The reply is read
        ''' and then discarded.
        ''' </summary>
        Public Sub excluiListaDestinoCoordenador(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.destinoED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoCoordenadorRequest()
            inValue.arg0 = arg0
            ' An exception here means the whole request failed. No per-element result is returned.
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).excluiListaDestinoCoordenador(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Fiscal bulk removal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function excluiListaDestinoFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.excluiListaDestinoFiscal
            Return MyBase.Channel.excluiListaDestinoFiscal(request)
        End Function
        
        ''' <summary>
        ''' Same single-request array flow as the Coordenador variant.
        ''' </summary>
        Public Sub excluiListaDestinoFiscal(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.destinoED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.excluiListaDestinoFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).excluiListaDestinoFiscal(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of incluiMidiaCoordenador.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function incluiMidiaCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.incluiMidiaCoordenador
            Return MyBase.Channel.incluiMidiaCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends one midiaED, including its String payload when not Nothing, and returns the
        ''' midiaED built from the reply.
        ''' </summary>
        Public Function incluiMidiaCoordenador(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.midiaED) As TELLEREN.FiscalizacaoOnlineWS.midiaED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.incluiMidiaCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).incluiMidiaCoordenador(inValue)
            ' The returned object is new; arg0 is not updated with server values.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of the Coordenador list report-flag change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraListaIndRelatorioMidiaCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraListaIndRelatorioMidiaCoordenador
            Return MyBase.Channel.alteraListaIndRelatorioMidiaCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends the midiaED array, typically with indRelatorio set on each element. Nothing comes
        ''' back to the caller.
        ''' </summary>
        Public Sub alteraListaIndRelatorioMidiaCoordenador(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.midiaED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraListaIndRelatorioMidiaCoordenador(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Fiscal list report-flag change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraListaIndRelatorioMidiaFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraListaIndRelatorioMidiaFiscal
            Return MyBase.Channel.alteraListaIndRelatorioMidiaFiscal(request)
        End Function
        
        ''' <summary>
        ''' The Fiscal counterpart of the list update above; the reply is discarded.
        ''' </summary>
        Public Sub alteraListaIndRelatorioMidiaFiscal(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.midiaED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraListaIndRelatorioMidiaFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraListaIndRelatorioMidiaFiscal(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of incluiMidiaFiscal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function incluiMidiaFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.incluiMidiaFiscal
            Return MyBase.Channel.incluiMidiaFiscal(request)
        End Function
        
        ''' <summary>
        ''' Same single-item send-and-return flow as incluiMidiaCoordenador.
        ''' </summary>
        Public Function incluiMidiaFiscal(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.midiaED) As TELLEREN.FiscalizacaoOnlineWS.midiaED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.incluiMidiaFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.incluiMidiaFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).incluiMidiaFiscal(inValue)
            ' Nothing when the reply has no return element.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Only the message-level form exists for this operation. Callers construct its Request
        ''' type and read its Response1 object themselves.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraIndRelatorioMidiaCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraIndRelatorioMidiaCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraIndRelatorioMidiaCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraIndRelatorioMidiaCoordenador
            Return MyBase.Channel.alteraIndRelatorioMidiaCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Fiscal counterpart, likewise offered only in message-level form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraIndRelatorioMidiaFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraIndRelatorioMidiaFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraIndRelatorioMidiaFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraIndRelatorioMidiaFiscal
            Return MyBase.Channel.alteraIndRelatorioMidiaFiscal(request)
        End Function
        
        ''' <summary>
        ''' Message-level only. Its reply type carries no "1" suffix, and callers read that object
        ''' directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMidiasIndRelatorioS(ByVal request As TELLEREN.FiscalizacaoOnlineWS.listaMidiasIndRelatorioSRequest) As TELLEREN.FiscalizacaoOnlineWS.listaMidiasIndRelatorioSResponse Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.listaMidiasIndRelatorioS
            Return MyBase.Channel.listaMidiasIndRelatorioS(request)
        End Function
        
        ''' <summary>
        ''' Message-level form of the Coordenador media bulk removal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function excluiListaMidiaCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.excluiListaMidiaCoordenador
            Return MyBase.Channel.excluiListaMidiaCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends the midiaED array in one request and discards the reply.
        ''' </summary>
        Public Sub excluiListaMidiaCoordenador(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.midiaED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).excluiListaMidiaCoordenador(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Fiscal media bulk removal.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function excluiListaMidiaFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.excluiListaMidiaFiscal
            Return MyBase.Channel.excluiListaMidiaFiscal(request)
        End Function

        ''' <summary>
        ''' Same single-request array flow as excluiListaMidiaCoordenador.
        ''' </summary>
        Public Sub excluiListaMidiaFiscal(ByVal arg0() As TELLEREN.FiscalizacaoOnlineWS.midiaED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.excluiListaMidiaFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).excluiListaMidiaFiscal(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Coordenador start-date change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraDataInicioDaFiscalizacaoCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraDataInicioDaFiscalizacaoCoordenador
            Return MyBase.Channel.alteraDataInicioDaFiscalizacaoCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends the fiscalizacaoED and discards the reply. For the date to reach the server,
        ''' dthInicio needs dthInicioSpecified = True.
        ''' </summary>
        Public Sub alteraDataInicioDaFiscalizacaoCoordenador(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraDataInicioDaFiscalizacaoCoordenador(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Fiscal start-date change.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraDataInicioDaFiscalizacaoFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraDataInicioDaFiscalizacaoFiscal
            Return MyBase.Channel.alteraDataInicioDaFiscalizacaoFiscal(request)
        End Function
        
        ''' <summary>
        ''' Same flow as the Coordenador variant, against the Fiscal operation.
        ''' </summary>
        Public Sub alteraDataInicioDaFiscalizacaoFiscal(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraDataInicioDaFiscalizacaoFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraDataInicioDaFiscalizacaoFiscal(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of the Coordenador form validation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function validaPreenchimentoFormularioCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.validaPreenchimentoFormularioCoordenador
            Return MyBase.Channel.validaPreenchimentoFormularioCoordenador(request)
        End Function
        
        ''' <summary>
        ''' Sends a fiscalizacaoED and returns the one in the reply. Flags and values the server
        ''' sets, such as possuiDestinoInfrPendApontSimult with its Specified switch, appear only on
        ''' the returned object.
        ''' </summary>
        Public Function validaPreenchimentoFormularioCoordenador(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED) As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioCoordenadorRequest = New TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioCoordenadorRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioCoordenadorResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).validaPreenchimentoFormularioCoordenador(inValue)
            ' Nothing when the reply lacks the return element.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of the Fiscal form validation.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function validaPreenchimentoFormularioFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.validaPreenchimentoFormularioFiscal
            Return MyBase.Channel.validaPreenchimentoFormularioFiscal(request)
        End Function
        
        ''' <summary>
        ''' The Fiscal counterpart; returns a new fiscalizacaoED read from the reply.
        ''' </summary>
        Public Function validaPreenchimentoFormularioFiscal(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED) As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioFiscalRequest = New TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioFiscalRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.validaPreenchimentoFormularioFiscalResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).validaPreenchimentoFormularioFiscal(inValue)
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Message-level form of alteraDestinosParaInfracao.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function alteraDestinosParaInfracao(ByVal request As TELLEREN.FiscalizacaoOnlineWS.alteraDestinosParaInfracaoRequest) As TELLEREN.FiscalizacaoOnlineWS.alteraDestinosParaInfracaoResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.alteraDestinosParaInfracao
            Return MyBase.Channel.alteraDestinosParaInfracao(request)
        End Function
        
        ''' <summary>
        ''' Sends the fiscalizacaoED and returns nothing to the caller.
        ''' </summary>
        Public Sub alteraDestinosParaInfracao(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED)
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.alteraDestinosParaInfracaoRequest = New TELLEREN.FiscalizacaoOnlineWS.alteraDestinosParaInfracaoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.alteraDestinosParaInfracaoResponse1 = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).alteraDestinosParaInfracao(inValue)
        End Sub
        
        ''' <summary>
        ''' Message-level form of listaProfissionalResponsavel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaProfissionalResponsavel(ByVal request As TELLEREN.FiscalizacaoOnlineWS.listaProfissionalResponsavelRequest) As TELLEREN.FiscalizacaoOnlineWS.listaProfissionalResponsavelResponse Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.listaProfissionalResponsavel
            Return MyBase.Channel.listaProfissionalResponsavel(request)
        End Function
        
        ''' <summary>
        ''' Returns the profissionalED array from the reply. Callers should expect Nothing when the
        ''' reply holds no return element, since the serializer then leaves the array unset.
        ''' </summary>
        Public Function listaProfissionalResponsavel(ByVal arg0 As TELLEREN.FiscalizacaoOnlineWS.fiscalizacaoED) As TELLEREN.FiscalizacaoOnlineWS.profissionalED()
            Dim inValue As TELLEREN.FiscalizacaoOnlineWS.listaProfissionalResponsavelRequest = New TELLEREN.FiscalizacaoOnlineWS.listaProfissionalResponsavelRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.FiscalizacaoOnlineWS.listaProfissionalResponsavelResponse = CType(Me,TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl).listaProfissionalResponsavel(inValue)
            ' Each element is a fresh profissionalED with its nested objects, as read from the
            ' XML.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Only the message-level form exists for closing a fiscalizacao as Coordenador. Callers
        ''' build the Request themselves.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function encerraFiscalizacaoCoordenador(ByVal request As TELLEREN.FiscalizacaoOnlineWS.encerraFiscalizacaoCoordenadorRequest) As TELLEREN.FiscalizacaoOnlineWS.encerraFiscalizacaoCoordenadorResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.encerraFiscalizacaoCoordenador
            Return MyBase.Channel.encerraFiscalizacaoCoordenador(request)
        End Function
        
        ''' <summary>
        ''' The Fiscal closing operation, also message-level only. Exceptions from the channel reach
        ''' the caller directly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function encerraFiscalizacaoFiscal(ByVal request As TELLEREN.FiscalizacaoOnlineWS.encerraFiscalizacaoFiscalRequest) As TELLEREN.FiscalizacaoOnlineWS.encerraFiscalizacaoFiscalResponse1 Implements TELLEREN.FiscalizacaoOnlineWS.FiscalizacaoOnlineRNImpl.encerraFiscalizacaoFiscal
            Return MyBase.Channel.encerraFiscalizacaoFiscal(request)
        End Function
        
    End Class
    
End Namespace
