''' <summary>
''' Marks a method whose service calls may be traced (&lt;TraceExtension()&gt; on
''' CargaOnLineRN.ProcessaCargaOnLine). The calls go through WCF clients, which run no ASP.NET SOAP
''' extensions, so the mark itself changes nothing at run time.
''' </summary>
<AttributeUsage(AttributeTargets.Method)>
Public Class TraceExtensionAttribute
    Inherits Attribute
End Class
