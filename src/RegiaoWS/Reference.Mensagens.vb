' Defines the message shapes exchanged with a SOAP region service: each Request class carries the
' arguments of one operation, and each Response class carries its result. Every class is a wrapped
' message contract, so its public fields become child elements of a single wrapper element named
' by WrapperName, in the order set by each field's Order value. Region data travels as regiaoED
' and list settings as propriedadesLista. Results come back either as one value or as a run of
' repeated return elements. Each class pairs a parameterless constructor, used when a message is
' read, with one that fills every field so a caller can build the message in one step.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace RegiaoWS
    
    ''' <summary>
    ''' Reply to inclui. The wrapper element is incluiResponse while the class name ends in 1, so
    ''' renaming the class leaves the XML unchanged, whereas editing WrapperName or WrapperNamespace
    ''' changes what the reply must look like.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        ''' <summary>
        ''' The brackets let the keyword Return serve as a field name. Since XmlElementAttribute
        ''' gives no name, the element is still called return. Unqualified means it is written
        ''' without the service namespace, for example a bare return element inside the namespaced
        ''' incluiResponse wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As regiaoED
        
        ''' <summary>
        ''' The serializer needs a public parameterless constructor to create the object before it
        ''' fills the fields from the incoming body. Until then the field is Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Me. is required because the parameter shares the field's name. Without it the assignment
        ''' would set the parameter to itself and leave the field Nothing.
        ''' </summary>
        Public Sub New(ByVal [return] As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for lista. The wrapper element takes the name lista and holds arg0 followed by arg1,
    ''' and that wrapper name is what identifies the operation in the body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        ''' <summary>
        ''' Order 0 puts arg0 first in the body. The field names arg0 and arg1 are also the element
        ''' names written, so renaming either field changes the XML.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        ''' <summary>
        ''' Order 1 puts the list settings after the region in arg0. Swapping the two Order values
        ''' would reverse the elements on the wire.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills both body members at once. Neither argument is checked here, so Nothing is
        ''' accepted for either.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to lista. Its result is a list of regiaoED records rather than a single value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Naming the element return on an array field writes each regiaoED as its own sibling
        ''' return element with no enclosing array element. A reply with three regions therefore
        ''' carries three return elements directly under listaResponse, and a Nothing array writes
        ''' none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's array reference as given. Changes the caller later makes to that
        ''' array's items show up in this message.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for conta. It carries only the region in arg0 and has no list settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="conta", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class contaRequest
        
        ''' <summary>
        ''' The single body member, written as an unqualified arg0 element inside the conta wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to conta, wrapped as contaResponse. The result is a single number rather than a set of
    ''' records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="contaResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class contaResponse1
        
        ''' <summary>
        ''' Long is a 64-bit value type, so it can never be Nothing. A reply built with the
        ''' parameterless constructor reads 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As Long
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the count in one step, for example New contaResponse1(12) yields a return element
        ''' holding 12.
        ''' </summary>
        Public Sub New(ByVal [return] As Long)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same two-argument body as listaRequest, with region first and list settings second.
    ''' Only the wrapper element name tells the two requests apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarRegiaoAnoAtualeAnoPosterior", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarRegiaoAnoAtualeAnoPosteriorRequest
        
        ''' <summary>
        ''' Region argument, placed first by Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        ''' <summary>
        ''' List settings, placed second by Order 1.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Both arguments are stored without checks, in the same order as the body members.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapper for listarRegiaoAnoAtualeAnoPosterior. It returns regiaoED records in the same
    ''' repeated return layout as listaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarRegiaoAnoAtualeAnoPosteriorResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarRegiaoAnoAtualeAnoPosteriorResponse
        
        ''' <summary>
        ''' Each region becomes its own return element. A Nothing array produces a wrapper with no
        ''' children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The array reference is kept, not copied.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Uses the same argument layout as the previous request, under the wrapper
    ''' listarRegiaoAnoAtualeAnoAnterior.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarRegiaoAnoAtualeAnoAnterior", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarRegiaoAnoAtualeAnoAnteriorRequest
        
        ''' <summary>
        ''' Region argument at Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        ''' <summary>
        ''' List settings at Order 1. They must stay after arg0 to keep the element order the
        ''' service reads.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns both arguments. Either may be Nothing.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Result of listarRegiaoAnoAtualeAnoAnterior as repeated regiaoED return elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarRegiaoAnoAtualeAnoAnteriorResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarRegiaoAnoAtualeAnoAnteriorResponse
        
        ''' <summary>
        ''' The explicit name "return" matters for arrays. It makes the items flat siblings named
        ''' return, not children of a container element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the given array as is.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for listarMunicipiosDisponiveis. It takes the usual region plus list settings pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarMunicipiosDisponiveis", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarMunicipiosDisponiveisRequest
        
        ''' <summary>
        ''' Region argument, first in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        ''' <summary>
        ''' List settings, second in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns region then list settings. Neither is checked.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for listarMunicipiosDisponiveis. Unlike the region lists, its items are municipioED
    ''' records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarMunicipiosDisponiveisResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarMunicipiosDisponiveisResponse
        
        ''' <summary>
        ''' Each municipioED is written as a separate return element. Two municipalities give two
        ''' return siblings.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As municipioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's municipioED array reference.
        ''' </summary>
        Public Sub New(ByVal [return]() As municipioED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for listaAnoReferencia. It sends only the region, with no list settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAnoReferencia", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAnoReferenciaRequest
        
        ''' <summary>
        ''' Only body member, at Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills the single argument.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for listaAnoReferencia. It carries plain integers instead of records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaAnoReferenciaResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaAnoReferenciaResponse
        
        ''' <summary>
        ''' Each Integer becomes its own return element, so the array {2, 5} is written as two
        ''' return elements holding 2 and 5. Integer items cannot be Nothing, but the array itself
        ''' can.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The array reference is stored as given.
        ''' </summary>
        Public Sub New(ByVal [return]() As Integer)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for geraRegioes. The body carries just the region in arg0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="geraRegioes", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class geraRegioesRequest
        
        ''' <summary>
        ''' Region argument, the only member of the geraRegioes wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the single argument.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for listaHistorico, carrying only the region.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaHistorico", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaHistoricoRequest
        
        ''' <summary>
        ''' Region argument at Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills the region argument.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for listaHistorico. Its items are regiaoED records in repeated return elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaHistoricoResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaHistoricoResponse
        
        ''' <summary>
        ''' Flat list of return elements, one per regiaoED. A Nothing array writes none.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's array reference.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for validaExclusao. It sends only the region to be checked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="validaExclusao", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaExclusaoRequest
        
        ''' <summary>
        ''' Region argument, the sole body member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the region argument.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to validaExclusao under the wrapper validaExclusaoResponse. Its result is a single
    ''' String rather than a list or number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="validaExclusaoResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class validaExclusaoResponse1
        
        ''' <summary>
        ''' Being a reference type, the String may be Nothing. In that case no return element is
        ''' written inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given text unchanged.
        ''' </summary>
        Public Sub New(ByVal [return] As String)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for listaMunicipioEquipeDisponiveis. It is the only request here whose second
    ''' argument is an equipeED instead of propriedadesLista.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMunicipioEquipeDisponiveis", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMunicipioEquipeDisponiveisRequest
        
        ''' <summary>
        ''' Region argument, first by Order 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        ''' <summary>
        ''' Team argument of type equipeED, second by Order 1. Swapping the Order values would
        ''' reverse the two elements.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As equipeED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes the region and the team in body order. Neither is checked.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED, ByVal arg1 As equipeED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for listaMunicipioEquipeDisponiveis. It carries regiaoMunicipioED records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMunicipioEquipeDisponiveisResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMunicipioEquipeDisponiveisResponse
        
        ''' <summary>
        ''' Each regiaoMunicipioED is written as a separate return element directly under the
        ''' wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoMunicipioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the supplied array reference.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoMunicipioED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for getDescrRegiao. It carries the region alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getDescrRegiao", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class getDescrRegiaoRequest
        
        ''' <summary>
        ''' Region argument, the only body member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills the region argument.
        ''' </summary>
        Public Sub New(ByVal arg0 As regiaoED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply wrapped as listarRegiaoDisponivelPorAnoResponse. It returns regiaoED records in the
    ''' repeated return layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listarRegiaoDisponivelPorAnoResponse", WrapperNamespace:="http://regiao.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listarRegiaoDisponivelPorAnoResponse
        
        ''' <summary>
        ''' One return element per regiaoED, with no enclosing array element. An empty reply may
        ''' arrive as no return elements at all.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://regiao.caf.teltalix.com/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As regiaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given array without copying it.
        ''' </summary>
        Public Sub New(ByVal [return]() As regiaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
