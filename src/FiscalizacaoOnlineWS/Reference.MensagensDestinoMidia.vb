Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace FiscalizacaoOnlineWS
    
    ''' <summary>
    ''' WCF writes this message's body inside an incluiDestinoCoordenador element in the service
    ''' namespace, because IsWrapped is true. The class name never appears in the XML, so a rename
    ''' leaves the wire format unchanged. Editing WrapperName or WrapperNamespace changes the XML
    ''' that every receiver sees. The DebuggerStepThrough attribute makes the debugger step over
    ''' these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiDestinoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiDestinoCoordenadorRequest
        
        ''' <summary>
        ''' This is the only body member, so Order 0 simply makes it the first child of the wrapper.
        ''' Form Unqualified writes the element as a plain arg0 with no namespace of its own when
        ''' the XmlSerializer formats the body. If the field is Nothing, no arg0 element is written.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As destinoED
        
        ''' <summary>
        ''' WCF needs a parameterless constructor so it can create an instance while reading a
        ''' message. When it is used, arg0 stays Nothing until it is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The constructor stores the caller's destinoED as a reference, without copying or
        ''' validating it. Later changes to that object before the message is sent therefore show up
        ''' in the XML.
        ''' </summary>
        Public Sub New(ByVal arg0 As destinoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply travels in an incluiDestinoCoordenadorResponse wrapper. The extra 1 in the class
    ''' name has no effect on the wire, because only WrapperName decides the element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiDestinoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiDestinoCoordenadorResponse1
        
        ''' <summary>
        ''' Return is a Visual Basic keyword, so the field name needs brackets, but the element is
        ''' still named return. Listing XmlElement before MessageBodyMember, the reverse of the
        ''' request, changes nothing. Attribute order has no meaning here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As destinoED
        
        ''' <summary>
        ''' This constructor is used when WCF deserializes the reply. [return] remains Nothing if
        ''' the reply has no return element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps an existing destinoED as the reply value, for example when building a response by
        ''' hand in a test.
        ''' </summary>
        Public Sub New(ByVal [return] As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' This class has the same shape as incluiDestinoCoordenadorRequest and differs only in its
    ''' wrapper, incluiDestinoFiscal. The two classes are therefore not interchangeable, because the
    ''' wrapper element is what selects the role-specific operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiDestinoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiDestinoFiscalRequest
        
        ''' <summary>
        ''' A single destinoED sent as an unqualified arg0 element. A Nothing value leaves the
        ''' wrapper empty.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As destinoED
        
        ''' <summary>
        ''' Needed by WCF to create the request on the receiving side.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given destinoED by reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As destinoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper incluiDestinoFiscalResponse, which carries one destinoED back to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiDestinoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiDestinoFiscalResponse1
        
        ''' <summary>
        ''' The returned destinoED is a fresh object built from the reply XML, separate from the
        ''' arg0 instance that was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As destinoED
        
        ''' <summary>
        ''' Used during deserialization of the reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the reply value directly.
        ''' </summary>
        Public Sub New(ByVal [return] As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraDestinoCoordenador, which carries one destinoED in the coordinator role. Its
    ''' layout matches the inclusion request, so only the wrapper name tells the two operations
    ''' apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDestinoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDestinoCoordenadorRequest
        
        ''' <summary>
        ''' One unqualified arg0 element holding the destinoED.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As destinoED
        
        ''' <summary>
        ''' Parameterless constructor for WCF instantiation.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's reference and makes no copy.
        ''' </summary>
        Public Sub New(ByVal arg0 As destinoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply to alteraDestinoCoordenador, wrapped as alteraDestinoCoordenadorResponse, returns
    ''' one destinoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDestinoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDestinoCoordenadorResponse1
        
        ''' <summary>
        ''' The destinoED comes back as an unqualified return element. If the element is missing,
        ''' the field stays Nothing, so callers should check before using it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the reply value.
        ''' </summary>
        Public Sub New(ByVal [return] As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraDestinoFiscal is the Fiscal-role counterpart of
    ''' alteraDestinoCoordenadorRequest, with an identical body layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDestinoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDestinoFiscalRequest
        
        ''' <summary>
        ''' Single destinoED written as arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference as given.
        ''' </summary>
        Public Sub New(ByVal arg0 As destinoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper alteraDestinoFiscalResponse, which holds the resulting destinoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDestinoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDestinoFiscalResponse1
        
        ''' <summary>
        ''' A separately deserialized destinoED, so edits to it do not affect the object that was
        ''' sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As destinoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper excluiListaDestinoCoordenador. Unlike the single-record requests, this one carries
    ''' an array of destinoED in one message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaDestinoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaDestinoCoordenadorRequest
        
        ''' <summary>
        ''' Naming the XmlElement on an array flattens it. Each destinoED becomes its own sibling
        ''' arg0 element, with no enclosing list element. For example, a three-item array produces
        ''' three arg0 elements directly inside the wrapper. Both Nothing and a zero-length array
        ''' produce none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As destinoED
        
        ''' <summary>
        ''' Parameterless constructor used by WCF when reading the message.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The array reference is stored without copying. Replacing or changing its items before
        ''' the call is sent changes what is serialized.
        ''' </summary>
        Public Sub New(ByVal arg0() As destinoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' This response declares no body members, so its wrapper element is empty. The class only
    ''' marks that the exclusion call completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaDestinoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaDestinoCoordenadorResponse1
        
        ''' <summary>
        ''' Only a parameterless constructor exists, because there is nothing to carry.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper excluiListaDestinoFiscal, the Fiscal-role version of the list exclusion, with the
    ''' same flattened array layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaDestinoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaDestinoFiscalRequest
        
        ''' <summary>
        ''' Each array item becomes a separate arg0 element. An empty or Nothing array sends an
        ''' empty wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As destinoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference as passed.
        ''' </summary>
        Public Sub New(ByVal arg0() As destinoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper excluiListaDestinoFiscalResponse, which carries no data back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaDestinoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaDestinoFiscalResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper incluiMidiaCoordenador. The same pattern as the destination requests now carries a
    ''' midiaED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiMidiaCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiMidiaCoordenadorRequest
        
        ''' <summary>
        ''' One midiaED as an unqualified arg0 element, omitted when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As midiaED
        
        ''' <summary>
        ''' Needed by WCF for instantiation.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds the caller's midiaED reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper incluiMidiaCoordenadorResponse, which returns one midiaED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiMidiaCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiMidiaCoordenadorResponse1
        
        ''' <summary>
        ''' The midiaED in the reply is a new object read from XML, not the instance that was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the reply midiaED.
        ''' </summary>
        Public Sub New(ByVal [return] As midiaED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraListaIndRelatorioMidiaCoordenador. This is the array form of
    ''' alteraIndRelatorioMidiaCoordenadorRequest further down, which sends only one midiaED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraListaIndRelatorioMidiaCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraListaIndRelatorioMidiaCoordenadorRequest
        
        ''' <summary>
        ''' Flattened array, where every midiaED is its own arg0 element. For example, two items
        ''' produce two arg0 siblings, and zero items produce none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The array is not copied, so the caller should not reuse or change it until the call has
        ''' been made.
        ''' </summary>
        Public Sub New(ByVal arg0() As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply for the list update, which returns no data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraListaIndRelatorioMidiaCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraListaIndRelatorioMidiaCoordenadorResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraListaIndRelatorioMidiaFiscal, the Fiscal-role list update with the same array
    ''' layout as the coordinator version.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraListaIndRelatorioMidiaFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraListaIndRelatorioMidiaFiscalRequest
        
        ''' <summary>
        ''' Repeated arg0 elements, one per midiaED, with no outer list element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference.
        ''' </summary>
        Public Sub New(ByVal arg0() As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper alteraListaIndRelatorioMidiaFiscalResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraListaIndRelatorioMidiaFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraListaIndRelatorioMidiaFiscalResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper incluiMidiaFiscal, which carries one midiaED in the Fiscal role.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiMidiaFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiMidiaFiscalRequest
        
        ''' <summary>
        ''' Single unqualified arg0 holding the midiaED.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the reference passed in.
        ''' </summary>
        Public Sub New(ByVal arg0 As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper incluiMidiaFiscalResponse, which returns one midiaED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiMidiaFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiMidiaFiscalResponse1
        
        ''' <summary>
        ''' Written and read as an unqualified return element, and Nothing when the reply lacks it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the reply midiaED.
        ''' </summary>
        Public Sub New(ByVal [return] As midiaED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraIndRelatorioMidiaCoordenador, the single-record counterpart of the list update
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraIndRelatorioMidiaCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraIndRelatorioMidiaCoordenadorRequest
        
        ''' <summary>
        ''' One midiaED sent as arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given midiaED by reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply. The single-record update returns nothing, just like its list form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraIndRelatorioMidiaCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraIndRelatorioMidiaCoordenadorResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraIndRelatorioMidiaFiscal, the Fiscal-role single-record update.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraIndRelatorioMidiaFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraIndRelatorioMidiaFiscalRequest
        
        ''' <summary>
        ''' Single midiaED written as arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the reference without copying.
        ''' </summary>
        Public Sub New(ByVal arg0 As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper alteraIndRelatorioMidiaFiscalResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraIndRelatorioMidiaFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraIndRelatorioMidiaFiscalResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper listaMidiasIndRelatorioS. One midiaED goes out and an array of midiaED comes back in
    ''' listaMidiasIndRelatorioSResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMidiasIndRelatorioS", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMidiasIndRelatorioSRequest
        
        ''' <summary>
        ''' The single midiaED sent as arg0, the only input of the listing call.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the midiaED reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' This response class has no 1 suffix, unlike the others, but its wire name still comes only
    ''' from WrapperName listaMidiasIndRelatorioSResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMidiasIndRelatorioSResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMidiasIndRelatorioSResponse
        
        ''' <summary>
        ''' The array is flattened into repeated return elements, one per midiaED. A reply with no
        ''' return elements carries no items, so callers should handle both Nothing and a
        ''' zero-length array before iterating.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the returned array by reference.
        ''' </summary>
        Public Sub New(ByVal [return]() As midiaED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper excluiListaMidiaCoordenador, which deletes a list of midiaED in the coordinator
    ''' role.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaMidiaCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaMidiaCoordenadorRequest
        
        ''' <summary>
        ''' Each midiaED becomes a separate arg0 element inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The array reference is stored as given.
        ''' </summary>
        Public Sub New(ByVal arg0() As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper that signals completion only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaMidiaCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaMidiaCoordenadorResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper excluiListaMidiaFiscal, the Fiscal-role media list exclusion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaMidiaFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaMidiaFiscalRequest
        
        ''' <summary>
        ''' Flattened array of arg0 elements. An empty array sends an empty wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("arg0", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0() As midiaED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's array without copying.
        ''' </summary>
        Public Sub New(ByVal arg0() As midiaED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper excluiListaMidiaFiscalResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiListaMidiaFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiListaMidiaFiscalResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraDataInicioDaFiscalizacaoCoordenador. The body switches to a fiscalizacaoED
    ''' record, and the reply is empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDataInicioDaFiscalizacaoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDataInicioDaFiscalizacaoCoordenadorRequest
        
        ''' <summary>
        ''' One fiscalizacaoED written as an unqualified arg0 element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the fiscalizacaoED reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' No body members, so no data returns from this call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDataInicioDaFiscalizacaoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDataInicioDaFiscalizacaoCoordenadorResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraDataInicioDaFiscalizacaoFiscal, the Fiscal-role version with the same layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDataInicioDaFiscalizacaoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDataInicioDaFiscalizacaoFiscalRequest
        
        ''' <summary>
        ''' Single fiscalizacaoED as arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds the reference passed in.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper alteraDataInicioDaFiscalizacaoFiscalResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDataInicioDaFiscalizacaoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDataInicioDaFiscalizacaoFiscalResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper validaPreenchimentoFormularioCoordenador. A fiscalizacaoED goes out and another
    ''' comes back in the matching response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="validaPreenchimentoFormularioCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaPreenchimentoFormularioCoordenadorRequest
        
        ''' <summary>
        ''' The fiscalizacaoED sent as arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference, so the object the caller keeps is the one that was serialized.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper validaPreenchimentoFormularioCoordenadorResponse, which carries a
    ''' fiscalizacaoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="validaPreenchimentoFormularioCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaPreenchimentoFormularioCoordenadorResponse1
        
        ''' <summary>
        ''' Deserialization builds a new fiscalizacaoED here. Any changes the service applies appear
        ''' only in this object, not in the instance the caller sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the reply fiscalizacaoED.
        ''' </summary>
        Public Sub New(ByVal [return] As fiscalizacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper validaPreenchimentoFormularioFiscal, the Fiscal-role form check with the same
    ''' request and reply shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="validaPreenchimentoFormularioFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaPreenchimentoFormularioFiscalRequest
        
        ''' <summary>
        ''' Single fiscalizacaoED written as arg0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the given reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper validaPreenchimentoFormularioFiscalResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="validaPreenchimentoFormularioFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaPreenchimentoFormularioFiscalResponse1
        
        ''' <summary>
        ''' A separate fiscalizacaoED read from the reply. It is Nothing if the return element is
        ''' absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public [return] As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the reply value.
        ''' </summary>
        Public Sub New(ByVal [return] As fiscalizacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper alteraDestinosParaInfracao, which sends one fiscalizacaoED and receives an empty
    ''' reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDestinosParaInfracao", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDestinosParaInfracaoRequest
        
        ''' <summary>
        ''' Listing the attributes in the reverse order of the neighbouring requests has no effect,
        ''' and the element is still an unqualified arg0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0)>  _
        Public arg0 As fiscalizacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the fiscalizacaoED reference.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply wrapper alteraDestinosParaInfracaoResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraDestinosParaInfracaoResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraDestinosParaInfracaoResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Despite the Response in its name, this is a request. Its wrapper is
    ''' listaProfissionalResponsavel, and it carries one fiscalizacaoED.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaProfissionalResponsavel", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaProfissionalResponsavelRequest
        
        ''' <summary>
        ''' Single fiscalizacaoED sent as an unqualified arg0 element, omitted when Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As fiscalizacaoED
        
        ''' <summary>
        ''' Parameterless constructor for WCF instantiation. arg0 starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's fiscalizacaoED by reference, without copying it.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
End Namespace
