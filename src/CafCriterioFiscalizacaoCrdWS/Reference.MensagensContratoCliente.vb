Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace CafCriterioFiscalizacaoCrdWS
    
    ''' <summary>
    ''' Serializable XML type bound to the service namespace by XmlType. XmlSerializer reads and
    ''' writes its elements under that namespace, so changing the namespace string means replies no
    ''' longer match this class. It implements INotifyPropertyChanged so that data-bound consumers
    ''' can observe changes, and those consumers hear about a change only when RaisePropertyChanged
    ''' is called.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.8009"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/")>  _
    Public Class crdProcessoED
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Handlers attached to this event run synchronously, on whichever thread calls
        ''' RaisePropertyChanged, before that call returns.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that subclasses can call it after storing a new value. The name passed must
        ''' match the property name exactly, because binding consumers match on that string. By the
        ''' INotifyPropertyChanged convention, an empty or Nothing name means that all properties
        ''' may have changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In VB, RaiseEvent does nothing when no handler is attached, so no null check is
            ' needed. The sender is always this instance, and a new event-args object is built on
            ' each call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the list operation. With IsWrapped set to true, WCF writes both body
    ''' members inside one element named by WrapperName in the wrapper namespace, so the outgoing
    ''' body is a single lista element holding arg0 and then arg1. If WrapperName or the namespace
    ''' stops matching the service's schema, the service will not recognise the message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="lista", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaRequest
        
        ''' <summary>
        ''' Order 0 places this element first inside the wrapper. Unqualified form writes the child
        ''' element without a namespace, even though the wrapper itself is qualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCrdED
        
        ''' <summary>
        ''' Order 1 places this element after arg0. Swapping the Order values reorders the XML,
        ''' which a service that parses by schema sequence can reject.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1 As propriedadesLista
        
        ''' <summary>
        ''' XmlSerializer needs this parameterless constructor to create the object before it fills
        ''' the fields. Both fields start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the references exactly as passed, with no check for Nothing. Because XmlElement
        ''' does not set IsNullable here, XmlSerializer leaves a member that is Nothing out of the
        ''' XML entirely.
        ''' </summary>
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCrdED, ByVal arg1 As propriedadesLista)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for lista. The serializer expects a listaResponse wrapper whose children are
    ''' the returned records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaResponse
        
        ''' <summary>
        ''' Naming an array field with XmlElement flattens it, so each record becomes its own return
        ''' element directly under the wrapper, with no container element. For example, a reply
        ''' holding three return elements becomes an array of length 3. The field name is bracketed
        ''' because return is a VB keyword.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As criterioFiscalizacaoCrdED
        
        ''' <summary>
        ''' Used by the serializer when it reads a reply. The field stays Nothing until elements are
        ''' read into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps a reference to the given array rather than copying it.
        ''' </summary>
        Public Sub New(ByVal [return]() As criterioFiscalizacaoCrdED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for the single-record query. The class name carries a suffix, but the XML
    ''' element name comes only from WrapperName, so the WrapperName value is what has to match the
    ''' service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="consultaResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class consultaResponse1
        
        ''' <summary>
        ''' This is a single element, not an array. If the reply contains no return element, the
        ''' field stays Nothing, and consulta passes that Nothing straight to its caller.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscalizacaoCrdED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscalizacaoCrdED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for including a record. It carries exactly one criterion record, as arg0,
    ''' inside an inclui wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="inclui", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiRequest
        
        ''' <summary>
        ''' This is the only body member, so the wrapper contains just this one unqualified element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCrdED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCrdED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for inclui. It carries one record back, and inclui returns this deserialized
    ''' object, which is a different instance from the argument the caller passed in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="incluiResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class incluiResponse1
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return] As criterioFiscalizacaoCrdED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return] As criterioFiscalizacaoCrdED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message with no body members. A successful altera call therefore only signals that it
    ''' completed; any failure reaches the caller as an exception from the channel, never through
    ''' this object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="alteraResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class alteraResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for exclusion. Its shape is identical to incluiRequest: one criterion record
    ''' as arg0, inside an exclui wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="exclui", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCrdED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCrdED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message with no members, like alteraResponse1. Receiving it only confirms that the
    ''' call finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="excluiResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class excluiResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message that pairs a criterion record (arg0) with a set of release-reason records
    ''' (arg1) in a single call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaMotivoLiberacaoAoCriterioDeposito", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaMotivoLiberacaoAoCriterioDepositoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCrdED
        
        ''' <summary>
        ''' The array is flattened, so if three reasons are given, the body holds arg0 followed by
        ''' three sibling arg1 elements. An empty array and Nothing both produce no arg1 elements,
        ''' so the service receives the same XML in either case.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1() As crdMotivoLiberacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCrdED, ByVal arg1() As crdMotivoLiberacaoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message with no members. The association call returns nothing, and the client discards
    ''' this object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaMotivoLiberacaoAoCriterioDepositoResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaMotivoLiberacaoAoCriterioDepositoResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Same layout as the release-reason association, except that arg1 holds retention-reason
    ''' records instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaMotivoRetencaoAoCriterioDeposito", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaMotivoRetencaoAoCriterioDepositoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As criterioFiscalizacaoCrdED
        
        ''' <summary>
        ''' Follows the same flattening rule: one arg1 element per array item, and none for an empty
        ''' array or Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute("arg1", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg1() As crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As criterioFiscalizacaoCrdED, ByVal arg1() As crdMotivoRetencaoED)
            MyBase.New
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message with no members, which only confirms that the retention association completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="associaMotivoRetencaoAoCriterioDepositoResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class associaMotivoRetencaoAoCriterioDepositoResponse1
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Query request that takes a reason-to-criterion link record rather than a plain criterion
    ''' record. The query for available reasons uses the same argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoLiberacaoAssociado", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoLiberacaoAssociadoRequest
        
        ''' <summary>
        ''' This is the only argument, written unqualified as arg0 inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoCriterioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoCriterioED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message listing the release reasons linked to the criterion described in the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoLiberacaoAssociadoResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoLiberacaoAssociadoResponse
        
        ''' <summary>
        ''' Flattened array of return elements. If the reply holds zero elements, nothing here turns
        ''' that into an empty array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As crdMotivoLiberacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As crdMotivoLiberacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Query request with the same argument type as the associated-reasons query, sent under a
    ''' different wrapper name, which is what tells the service which query to run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoLiberacaoDisponivel", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoLiberacaoDisponivelRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoLiberacaoCriterioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As crdMotivoLiberacaoCriterioED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for the available release reasons. Its XML shape is the same as the
    ''' associated-reasons reply, apart from the wrapper name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoLiberacaoDisponivelResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoLiberacaoDisponivelResponse
        
        ''' <summary>
        ''' One return element per reason, read into the array in document order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As crdMotivoLiberacaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As crdMotivoLiberacaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Retention-side counterpart of the associated release-reasons query. Its argument is a
    ''' retention link record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoRetencaoAssociado", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoRetencaoAssociadoRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoRetencaoCriterioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As crdMotivoRetencaoCriterioED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message carrying the retention reasons linked to the criterion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoRetencaoAssociadoResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoRetencaoAssociadoResponse
        
        ''' <summary>
        ''' Flattened array of retention records, with one return element per record.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As crdMotivoRetencaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Query request for the available retention reasons. It has the same argument type as the
    ''' associated retention query and is told apart only by its wrapper name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoRetencaoDisponivel", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoRetencaoDisponivelRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public arg0 As crdMotivoRetencaoCriterioED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal arg0 As crdMotivoRetencaoCriterioED)
            MyBase.New
            Me.arg0 = arg0
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message carrying the available retention reasons.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="listaMotivoRetencaoDisponivelResponse", WrapperNamespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", IsWrapped:=true)>  _
    Public Class listaMotivoRetencaoDisponivelResponse
        
        ''' <summary>
        ''' Same flattened layout as the other reason lists. The array stays Nothing if no elements
        ''' were read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public [return]() As crdMotivoRetencaoED
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As crdMotivoRetencaoED)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Service contract for the criterion operations. ConfigurationName is the string that a config
    ''' endpoint's contract attribute must equal, because the ClientBase constructors find endpoints
    ''' by it. Namespace sets the contract's XML namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl", Namespace:="http://cafcriteriofiscalizacaocrd.caf.teltalix.com/")>  _
    Public Interface CafCriterioFiscalizacaoCrdRNImpl
        
        ''' <summary>
        ''' Action set to "" sends an empty SOAP action for every operation in this contract, so the
        ''' service has to tell operations apart by the body wrapper element. ReplyAction set to "*"
        ''' accepts a reply with any action. XmlSerializerFormat makes WCF use XmlSerializer, which
        ''' is the serializer that honours the XmlElement and XmlType attributes on the message
        ''' classes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function lista(ByVal request As listaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaResponse
        
        ''' <summary>
        ''' The reply type carries a single record, unlike lista, which carries an array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function consulta(ByVal request As consultaRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> consultaResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function inclui(ByVal request As incluiRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> incluiResponse1
        
        ''' <summary>
        ''' The reply type for altera has no members, so callers have nothing to unwrap from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function altera(ByVal request As alteraRequest) As alteraResponse1
        
        ''' <summary>
        ''' Like altera, this operation returns only a completion signal.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function exclui(ByVal request As excluiRequest) As excluiResponse1
        
        ''' <summary>
        ''' The request bundles one criterion with many reasons, so the whole association travels in
        ''' a single round trip.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function associaMotivoLiberacaoAoCriterioDeposito(ByVal request As associaMotivoLiberacaoAoCriterioDepositoRequest) As associaMotivoLiberacaoAoCriterioDepositoResponse1
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function associaMotivoRetencaoAoCriterioDeposito(ByVal request As associaMotivoRetencaoAoCriterioDepositoRequest) As associaMotivoRetencaoAoCriterioDepositoResponse1
        
        ''' <summary>
        ''' The associated and available queries take the same argument type; only the operation,
        ''' and so the wrapper element, differs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaMotivoLiberacaoAssociado(ByVal request As listaMotivoLiberacaoAssociadoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMotivoLiberacaoAssociadoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaMotivoLiberacaoDisponivel(ByVal request As listaMotivoLiberacaoDisponivelRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMotivoLiberacaoDisponivelResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaMotivoRetencaoAssociado(ByVal request As listaMotivoRetencaoAssociadoRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMotivoRetencaoAssociadoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute()>  _
        Function listaMotivoRetencaoDisponivel(ByVal request As listaMotivoRetencaoDisponivelRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> listaMotivoRetencaoDisponivelResponse
    End Interface
    
    ''' <summary>
    ''' Client proxy for the contract above. Each operation appears twice. The first form implements
    ''' the interface, takes a message object, forwards it to Channel and is marked Advanced for
    ''' editors. The second form is public, takes plain arguments, builds the request, calls the
    ''' first form through the interface and unwraps the reply. After a communication failure the
    ''' client enters the Faulted state, and it must then be aborted and replaced instead of reused.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class CafCriterioFiscalizacaoCrdRNImplClient
        Inherits System.ServiceModel.ClientBase(Of TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl)
        Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl
        
        ''' <summary>
        ''' Uses the one endpoint in configuration whose contract equals the ConfigurationName.
        ''' ClientBase throws if there is no such endpoint or if there are several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element, which is needed when the configuration defines more
        ''' than one endpoint for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviours from the named endpoint but replaces its address with
        ''' the given URI string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, except that the address is given as an EndpointAddress,
        ''' which can also carry an identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, without reading any endpoint configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function lista(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaResponse Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.lista
            ' Channel is created from the client's factory when it is first accessed. The call
            ' blocks until a reply arrives or the binding's timeout expires, and faults surface as
            ' exceptions.
            Return MyBase.Channel.lista(request)
        End Function
        
        ''' <summary>
        ''' The public overload has the same name as the interface member and is told apart by its
        ''' parameters. It returns the record array instead of the wrapper.
        ''' </summary>
        Public Function lista(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED, ByVal arg1 As TELLEREN.CafCriterioFiscalizacaoCrdWS.propriedadesLista) As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED()
            ' Builds a new request object on every call, so concurrent callers do not share
            ' message state.
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.listaRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The cast to the interface sends the call through the interface implementation, and
            ' therefore through Channel, without depending on VB overload resolution.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).lista(inValue)
            ' Returns the array as it was deserialized. Nothing here replaces Nothing with an
            ' empty array, so callers should check for Nothing before iterating.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoCrdWS_CafCriterioFiscalizacaoCrdRNImpl_consulta(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.consultaRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.consultaResponse1 Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.consulta
            ' Sends the request unchanged and returns the wrapper without inspecting it.
            Return MyBase.Channel.consulta(request)
        End Function
        
        ''' <summary>
        ''' Wraps a single criterion record as arg0 and returns the record the service sent back.
        ''' </summary>
        Public Function consulta(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED) As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.consultaRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.consultaRequest()
            inValue.arg0 = arg0
            ' A plain call to consulta on Me would bind to this public method. Casting to the
            ' interface is what reaches the prefixed implementation that sends the message.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.consultaResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).consulta(inValue)
            ' Nothing if the reply had no return element; otherwise a new deserialized instance,
            ' never the argument object.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoCrdWS_CafCriterioFiscalizacaoCrdRNImpl_inclui(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.incluiRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.incluiResponse1 Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.inclui
            ' Forwards the request directly to the channel.
            Return MyBase.Channel.inclui(request)
        End Function
        
        ''' <summary>
        ''' Returns the record from the reply, which is a different object from arg0 even when the
        ''' content matches.
        ''' </summary>
        Public Function inclui(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED) As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.incluiRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.incluiRequest()
            inValue.arg0 = arg0
            ' Goes through the interface for the same reason as in consulta: it reaches the
            ' prefixed implementation and not this method.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.incluiResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).inclui(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoCrdWS_CafCriterioFiscalizacaoCrdRNImpl_altera(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.alteraRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.alteraResponse1 Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.altera
            ' Forwards the request directly to the channel.
            Return MyBase.Channel.altera(request)
        End Function
        
        ''' <summary>
        ''' Declared as a Sub because the reply carries no data. Success means that no exception was
        ''' thrown.
        ''' </summary>
        Public Sub altera(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.alteraRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.alteraRequest()
            inValue.arg0 = arg0
            ' The reply is assigned but never read. Only an exception from the channel tells the
            ' caller that the call failed.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.alteraResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).altera(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoCrdWS_CafCriterioFiscalizacaoCrdRNImpl_exclui(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.excluiRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.excluiResponse1 Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.exclui
            Return MyBase.Channel.exclui(request)
        End Function
        
        ''' <summary>
        ''' Returns nothing. A failure on the service side surfaces only as an exception thrown by
        ''' the call below.
        ''' </summary>
        Public Sub exclui(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.excluiRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.excluiRequest()
            inValue.arg0 = arg0
            ' Awaits the empty reply, so control returns to the caller only after the service has
            ' answered.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.excluiResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).exclui(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoCrdWS_CafCriterioFiscalizacaoCrdRNImpl_associaMotivoLiberacaoAoCriterioDeposito(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoLiberacaoAoCriterioDepositoRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoLiberacaoAoCriterioDepositoResponse1 Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.associaMotivoLiberacaoAoCriterioDeposito
            Return MyBase.Channel.associaMotivoLiberacaoAoCriterioDeposito(request)
        End Function
        
        ''' <summary>
        ''' Passes the reason array by reference into the request. Items changed between this call
        ''' and serialization would be sent with their changed values.
        ''' </summary>
        Public Sub associaMotivoLiberacaoAoCriterioDeposito(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED, ByVal arg1() As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoLiberacaoAoCriterioDepositoRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoLiberacaoAoCriterioDepositoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' The wrapper that comes back is empty and is discarded once the call returns.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoLiberacaoAoCriterioDepositoResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).associaMotivoLiberacaoAoCriterioDeposito(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CafCriterioFiscalizacaoCrdWS_CafCriterioFiscalizacaoCrdRNImpl_associaMotivoRetencaoAoCriterioDeposito(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoRetencaoAoCriterioDepositoRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoRetencaoAoCriterioDepositoResponse1 Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.associaMotivoRetencaoAoCriterioDeposito
            Return MyBase.Channel.associaMotivoRetencaoAoCriterioDeposito(request)
        End Function
        
        ''' <summary>
        ''' Same flow as the release association but typed for retention reasons. An empty or
        ''' Nothing array sends only arg0.
        ''' </summary>
        Public Sub associaMotivoRetencaoAoCriterioDeposito(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.criterioFiscalizacaoCrdED, ByVal arg1() As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED)
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoRetencaoAoCriterioDepositoRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoRetencaoAoCriterioDepositoRequest()
            inValue.arg0 = arg0
            inValue.arg1 = arg1
            ' Completes after the empty reply is received, and the reply itself is ignored.
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.associaMotivoRetencaoAoCriterioDepositoResponse1 = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).associaMotivoRetencaoAoCriterioDeposito(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMotivoLiberacaoAssociado(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoAssociadoRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoAssociadoResponse Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.listaMotivoLiberacaoAssociado
            Return MyBase.Channel.listaMotivoLiberacaoAssociado(request)
        End Function
        
        ''' <summary>
        ''' Takes a link record and returns the release reasons already associated, unwrapped from
        ''' the reply.
        ''' </summary>
        Public Function listaMotivoLiberacaoAssociado(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoCriterioED) As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED()
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoAssociadoRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoAssociadoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoAssociadoResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).listaMotivoLiberacaoAssociado(inValue)
            ' Possibly Nothing, because this method applies no default to the array.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMotivoLiberacaoDisponivel(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoDisponivelRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoDisponivelResponse Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.listaMotivoLiberacaoDisponivel
            Return MyBase.Channel.listaMotivoLiberacaoDisponivel(request)
        End Function
        
        ''' <summary>
        ''' Uses the same argument type as the associated query; the two are told apart only by the
        ''' operation they call.
        ''' </summary>
        Public Function listaMotivoLiberacaoDisponivel(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoCriterioED) As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoLiberacaoED()
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoDisponivelRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoDisponivelRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoLiberacaoDisponivelResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).listaMotivoLiberacaoDisponivel(inValue)
            ' Returns the array as it was deserialized, which is Nothing when the reply carries no
            ' elements.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMotivoRetencaoAssociado(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoAssociadoRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoAssociadoResponse Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.listaMotivoRetencaoAssociado
            Return MyBase.Channel.listaMotivoRetencaoAssociado(request)
        End Function
        
        ''' <summary>
        ''' Wraps the retention link record and returns the associated retention reasons.
        ''' </summary>
        Public Function listaMotivoRetencaoAssociado(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoCriterioED) As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED()
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoAssociadoRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoAssociadoRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoAssociadoResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).listaMotivoRetencaoAssociado(inValue)
            ' Callers should check for Nothing before iterating.
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function listaMotivoRetencaoDisponivel(ByVal request As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoDisponivelRequest) As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoDisponivelResponse Implements TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl.listaMotivoRetencaoDisponivel
            Return MyBase.Channel.listaMotivoRetencaoDisponivel(request)
        End Function
        
        ''' <summary>
        ''' Last of the query wrappers. It builds the request, sends it through the interface and
        ''' unwraps the reply.
        ''' </summary>
        Public Function listaMotivoRetencaoDisponivel(ByVal arg0 As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoCriterioED) As TELLEREN.CafCriterioFiscalizacaoCrdWS.crdMotivoRetencaoED()
            Dim inValue As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoDisponivelRequest = New TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoDisponivelRequest()
            inValue.arg0 = arg0
            Dim retVal As TELLEREN.CafCriterioFiscalizacaoCrdWS.listaMotivoRetencaoDisponivelResponse = CType(Me,TELLEREN.CafCriterioFiscalizacaoCrdWS.CafCriterioFiscalizacaoCrdRNImpl).listaMotivoRetencaoDisponivel(inValue)
            ' The array is handed over without a copy, so the caller owns the deserialized
            ' instance.
            Return retVal.[return]
        End Function
    End Class

End Namespace
