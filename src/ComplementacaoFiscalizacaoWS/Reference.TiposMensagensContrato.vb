Namespace ComplementacaoFiscalizacaoWS
    
    ''' <summary>
    ''' An empty type bound by XmlTypeAttribute to a schema type in the service's namespace. It has
    ''' no members, so XmlSerializer writes it as an empty element and drops any child content on
    ''' reading. SerializableAttribute also lets formatter-based serializers copy it, and
    ''' DebuggerStepThroughAttribute makes the debugger step over it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class sessionED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Another memberless serializable type, so any properties the service sends under it are
    ''' skipped when a message is read. DesignerCategoryAttribute "code" keeps Visual Studio from
    ''' opening it in a component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class controlePropriedades
        Inherits Object
    End Class
    
    ''' <summary>
    ''' This avaliacaoED is a separate CLR type from the PRCAFLIB.FiscalizacaoWS avaliacaoED walked
    ''' by the offline loader. The two cannot be assigned to each other even though they share a
    ''' name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class avaliacaoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' An empty type, mapped by name into the service namespace. A value of it round-trips only as
    ''' an empty element with no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class autorizacaoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Serializes as an empty element. Code that expects process fields here gets nothing after
    ''' deserialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class crdProcessoED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' An empty schema-bound type. Adding members would change what XmlSerializer reads and writes
    ''' for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' Differs from tipoProcessoCriterioED only in name and XML type name. Neither carries data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/")>  _
    Public Class tipoProcessoCriterioFptED
        Inherits Object
    End Class
    
    ''' <summary>
    ''' The reply of exclui. IsWrapped True puts the body inside an excluiResponse wrapper element.
    ''' With no body members, that wrapper is empty, and the suffix 1 keeps this type apart from the
    ''' known type excluiResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        ''' <summary>
        ''' This is the type's only constructor, and it sets no state.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply of incluiCoordenador, wrapped in an incluiCoordenadorResponse element whose single
    ''' body part is the field below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiCoordenadorResponse", WrapperNamespace:="http://complementacaofisc.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiCoordenadorResponse1
        
        ''' <summary>
        ''' Order 0 places this part first in the wrapper. The unqualified form writes its element
        ''' without the service namespace. The brackets are needed because Return is a Visual Basic
        ''' keyword, and the field stays Nothing when the reply has no such element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As complementacaoFiscED
        
        ''' <summary>
        ''' Leaves [return] as Nothing until it is assigned or deserialized.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds a reply that already holds a result.
        ''' </summary>
        Public Sub New(ByVal [return] As complementacaoFiscED)
            MyBase.New
            ' Me. is required because the parameter has the same name as the field and would
            ' otherwise shadow it.
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' The client contract for the complementation service. ConfigurationName is the name an
    ''' endpoint's contract setting must match, and all six operations share one attribute pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://complementacaofisc.caf.teltalix.com/", ConfigurationName:="ComplementacaoFiscalizacaoWS.ComplementacaoFiscRNImpl")>  _
    Public Interface ComplementacaoFiscRNImpl
        
        ''' <summary>
        ''' XmlSerializerFormatAttribute makes WCF use XmlSerializer, which matches the
        ''' Xml-attributed types. The same ten ServiceKnownType entries repeat on every operation so
        ''' that any of those types is accepted where a base type is declared. ReplyAction "*"
        ''' matches a reply with any action, and the return part is named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function consultaSimples(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.ComplementacaoFiscalizacaoWS.consultaSimplesResponse1
        
        ''' <summary>
        ''' Unlike consultaSimples, the return value here carries no MessageParameterAttribute. The
        ''' whole reply body is defined by excluiListaResponse1.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function excluiLista(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.excluiListaResponse1
        
        ''' <summary>
        ''' The reply type has no body members, so a completed call returns an object with nothing
        ''' to read. A service fault surfaces as an exception instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function exclui(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.excluiRequest) As TELLEREN.ComplementacaoFiscalizacaoWS.excluiResponse1
        
        ''' <summary>
        ''' The reply's content is read from incluiResponse1 rather than from a plain return value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function inclui(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.ComplementacaoFiscalizacaoWS.incluiResponse1
        
        ''' <summary>
        ''' Returns incluiCoordenadorResponse1, whose [return] field holds the complementacaoFiscED
        ''' sent back by the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function incluiCoordenador(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.ComplementacaoFiscalizacaoWS.incluiCoordenadorResponse1
        
        ''' <summary>
        ''' The result type is listaResponse, with no suffix, while the other replies use names
        ''' ending in 1. The naming pattern cannot be relied on when mapping an operation to its
        ''' reply type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimples)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(consultaSimplesResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(inclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenador)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(incluiCoordenadorResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(exclui)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(excluiListaResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(lista))>  _
        Function lista(ByVal request As TELLEREN.ComplementacaoFiscalizacaoWS.listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> TELLEREN.ComplementacaoFiscalizacaoWS.listaResponse
        
    End Interface
    
End Namespace
