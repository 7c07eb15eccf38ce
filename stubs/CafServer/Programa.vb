' Stand-in for the CAF web services: the HTTP/SOAP 1.1 listener (document/literal wrapped, as the
' generated proxies in src/*WS/ and the PRCAFLIB stand-in's clients call it).
Imports System.Configuration
Imports System.Net
Imports System.Text

Public Module Programa

    Private ReadOnly NsSoap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Sub Main()
        Dim base As String = ConfigurationManager.AppSettings("CafBaseAddress")
        If String.IsNullOrEmpty(base) Then
            Console.WriteLine("CafServer: setting CafBaseAddress missing in CafServer.exe.config")
            Environment.Exit(1)
        End If
        If Not base.EndsWith("/") Then base &= "/"
        Dim seed As String = If(ConfigurationManager.AppSettings("Seed"), "Seed.xml")
        If Not Path.IsPathRooted(seed) Then seed = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, seed)
        Armazem.CarregaSeed(seed)
        Contratos.Carrega(If(ConfigurationManager.AppSettings("Contratos"), "TELLEREN.dll;PRCAFLIB.dll"))

        Dim ouvinte As New HttpListener()
        ouvinte.Prefixes.Add(base)
        ouvinte.Start()
        Console.WriteLine("CafServer: listening on " & base)
        Dim caminhoBase As String = New Uri(base).AbsolutePath
        Do
            Dim ctx As HttpListenerContext = ouvinte.GetContext()
            Try
                Atende(ctx, caminhoBase)
            Catch ex As Exception
                Console.WriteLine("CafServer: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Atende(ByVal ctx As HttpListenerContext, ByVal caminhoBase As String)
        Dim servico As String = ctx.Request.Url.AbsolutePath
        If servico.StartsWith(caminhoBase, StringComparison.OrdinalIgnoreCase) Then servico = servico.Substring(caminhoBase.Length)
        servico = servico.Trim("/"c)
        Dim texto As String
        Using leitor As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
            texto = leitor.ReadToEnd()
        End Using
        Dim resposta As XDocument
        Dim status As Integer = 200
        Dim op As XElement = Nothing
        Try
            If ctx.Request.HttpMethod <> "POST" Then Throw New ApplicationException("Somente requisições SOAP (POST) são atendidas.")
            Dim corpo As XElement = XDocument.Parse(texto).Root.Element(NsSoap + "Body")
            If corpo Is Nothing Then Throw New ApplicationException("A requisição não tem Body SOAP 1.1.")
            op = corpo.Elements().FirstOrDefault()
            If op Is Nothing Then Throw New ApplicationException("O Body SOAP não indica a operação.")
            Servicos.Usuario = If(ctx.Request.Headers("CafUsuario"), "")
            Dim retorno As List(Of Object) = Servicos.Executa(servico, op.Name.NamespaceName, op.Name.LocalName, op.Elements().ToList())
            Dim r As New XElement(op.Name.Namespace + (op.Name.LocalName & "Response"))
            Dim tipos As List(Of Type) = Contratos.TiposRetorno(servico, op.Name.NamespaceName, op.Name.LocalName)
            ' a contract that declares no return gets none
            If retorno IsNot Nothing AndAlso (tipos Is Nothing OrElse tipos.Count > 0) Then
                For Each item In retorno
                    r.Add(If(tipos Is Nothing, ParaReturn(item), Contratos.Molda(item, "return", tipos)))
                Next
            End If
            resposta = Envelope(r)
            Console.WriteLine("CafServer: " & servico & "." & op.Name.LocalName & " -> " & If(retorno Is Nothing, 0, retorno.Count) & " return(s)")
        Catch ex As Exception
            status = 500
            resposta = Envelope(New XElement(NsSoap + "Fault",
                                             New XElement("faultcode", "soap:Server"),
                                             New XElement("faultstring", ex.Message)))
            Console.WriteLine("CafServer: " & servico & "." & If(op Is Nothing, "?", op.Name.LocalName) & " fault: " & ex.Message)
        End Try
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(resposta.Declaration.ToString() & resposta.Root.ToString(SaveOptions.DisableFormatting))
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ' One call a connection: the module never closes its clients, and a kept-alive connection
        ' they leave behind must not hold one of the client's few connections to this host.
        ctx.Response.KeepAlive = False
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
    End Sub

    Private Function Envelope(ByVal conteudo As XElement) As XDocument
        Return New XDocument(New XDeclaration("1.0", "utf-8", Nothing),
                             New XElement(NsSoap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", NsSoap.NamespaceName),
                                          New XElement(NsSoap + "Body", conteudo)))
    End Function

    ''' <summary>A record becomes a return element with its children; a plain value its text.</summary>
    Private Function ParaReturn(ByVal valor As Object) As XElement
        If TypeOf valor Is XElement Then Return Ordena(DirectCast(valor, XElement), "return")
        Return New XElement("return", Armazem.Texto(valor))
    End Function

    ''' <summary>Children in ordinal order of their names, at every level: the generated EDs list
    ''' their elements in that order (Order=0,1,…) and the XmlSerializer skips an element out of order.</summary>
    Private Function Ordena(ByVal e As XElement, ByVal nome As XName) As XElement
        If Not e.HasElements Then Return New XElement(nome, e.Attributes().Where(Function(a) Not a.IsNamespaceDeclaration), e.Nodes())
        Return New XElement(nome, e.Attributes().Where(Function(a) Not a.IsNamespaceDeclaration),
                            e.Elements().OrderBy(Function(c) c.Name.LocalName, StringComparer.Ordinal).Select(Function(c) Ordena(c, c.Name)))
    End Function

End Module

