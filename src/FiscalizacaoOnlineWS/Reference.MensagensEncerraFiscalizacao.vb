' Declares wrapped SOAP message contracts for a WCF client: a list reply carrying responsible
' professionals, and request/reply pairs for closing an inspection as coordinator or as inspector.
' Each closing request sends two body parts, a fiscalizacaoED then a credenciadoProfissionalED, as
' unqualified elements arg0 and arg1. The closing replies declare no body members, so they hold no
' data. Callers either fill fields through the parameterised constructors or set the public fields
' after using the empty ones.
Option Strict On
Option Explicit On


Namespace FiscalizacaoOnlineWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaProfissionalResponsavelResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true)>  _
    Partial Public Class listaProfissionalResponsavelResponse
        
        ''' <summary>
        ''' The brackets let a VB keyword serve as the field name, and XmlElement maps it to the
        ''' "return" element. As the only body member, it holds every profissionalED in the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public [return]() As profissionalED
        
        ''' <summary>
        ''' The XML serializer needs this public parameterless constructor to create the object
        ''' before it assigns fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As profissionalED)
            MyBase.New
            ' This is a plain reference assignment, so later changes to the caller's array show up
            ' in this message.
            Me.[return] = [return]
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="encerraFiscalizacaoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Partial Public Class encerraFiscalizacaoCoordenadorRequest
        
        ''' <summary>
        ''' Order 0 and 1 fix the wire sequence as arg0 and then arg1. Swapping them changes the
        ''' element order the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public arg0 As fiscalizacaoED
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public arg1 As credenciadoProfissionalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Neither argument is checked, so Nothing is stored as given.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED, ByVal arg1 As credenciadoProfissionalED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="encerraFiscalizacaoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Partial Public Class encerraFiscalizacaoCoordenadorResponse1
        
        ''' <summary>
        ''' The reply has no fields, so a caller receives no value back from the coordinator closing
        ''' call.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="encerraFiscalizacaoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Partial Public Class encerraFiscalizacaoFiscalRequest
        
        ''' <summary>
        ''' This request has the same two-part shape as the coordinator request and differs only in
        ''' its wrapper element name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public arg0 As fiscalizacaoED
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://fiscalizacao.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public arg1 As credenciadoProfissionalED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' As with the coordinator request, both arguments are stored without validation.
        ''' </summary>
        Public Sub New(ByVal arg0 As fiscalizacaoED, ByVal arg1 As credenciadoProfissionalED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    <System.ServiceModel.MessageContractAttribute(WrapperName:="encerraFiscalizacaoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=true),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Partial Public Class encerraFiscalizacaoFiscalResponse1
        
        ''' <summary>
        ''' Like the coordinator reply, this one is an empty wrapper with nothing to read.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
End Namespace
