' Stand-in for the CAF web services: shapes each reply to the contract of the client that calls it.
' The clients (the module's proxies TELLEREN.<X>WS, the PRCAFLIB stand-in's PRCAFLIB.<X>WS) read a reply
' with XmlSerializer, and Mono's stops reading a type whose elements carry Order at an element the type
' does not declare or one out of that Order. The store is shared by every service, so a record may hold
' fields another service's type lacks: the reply holds only the declared elements, in the declared order.
Imports System.Reflection
Imports System.ServiceModel
Imports System.Xml.Serialization

Public Module Contratos

    ''' <summary>One element a type declares: its name, its type(s) (of the items, for an array) and
    ''' whether it repeats.</summary>
    Private Class Campo
        Public Nome As String
        Public Tipos As New List(Of Type)
        Public Lista As Boolean
        Public Ordem As Integer
    End Class

    ''' <summary>Service namespace|operation -> the contract methods (interface with ServiceContract).</summary>
    Private ReadOnly Operacoes As New Dictionary(Of String, List(Of MethodInfo))(StringComparer.Ordinal)
    Private ReadOnly Pastas As New List(Of String)
    Private ReadOnly Lidos As New HashSet(Of String)
    Private ReadOnly Membros As New Dictionary(Of Type, List(Of Campo))

    ''' <summary>Loads the contract assemblies (a ';' list of paths, relative to CafServer.exe).
    ''' Without them the replies keep every stored field.</summary>
    Public Sub Carrega(ByVal arquivos As String)
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf Resolve
        For Each arq In arquivos.Split(";"c).Select(Function(a) a.Trim()).Where(Function(a) a <> "")
            arq = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, arq))
            If Not File.Exists(arq) Then
                Console.WriteLine("CafServer: no contract assembly " & arq)
                Continue For
            End If
            Pastas.Add(Path.GetDirectoryName(arq))
            Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(arq)
            If Not Lidos.Add(asm.FullName) Then Continue For
            Dim tipos As Type()
            Try
                tipos = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                tipos = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
            End Try
            For Each i In tipos.Where(Function(t) t.IsInterface)
                Dim sc = i.GetCustomAttributes(GetType(ServiceContractAttribute), False).Cast(Of ServiceContractAttribute)().FirstOrDefault()
                If sc Is Nothing Then Continue For
                For Each m In i.GetMethods()
                    Dim oc = m.GetCustomAttributes(GetType(OperationContractAttribute), False).Cast(Of OperationContractAttribute)().FirstOrDefault()
                    If oc Is Nothing Then Continue For
                    Dim nome As String = If(oc.Name, m.Name)
                    Dim p = m.GetParameters()
                    If p.Length = 1 Then
                        Dim mc = p(0).ParameterType.GetCustomAttributes(GetType(MessageContractAttribute), False).Cast(Of MessageContractAttribute)().FirstOrDefault()
                        If mc IsNot Nothing AndAlso Not String.IsNullOrEmpty(mc.WrapperName) Then nome = mc.WrapperName
                    End If
                    Dim chave As String = sc.Namespace & "|" & nome
                    If Not Operacoes.ContainsKey(chave) Then Operacoes(chave) = New List(Of MethodInfo)
                    Operacoes(chave).Add(m)
                Next
            Next
            Console.WriteLine("CafServer: contracts of " & asm.GetName().Name & " loaded")
        Next
    End Sub

    Private Function Resolve(ByVal sender As Object, ByVal e As ResolveEventArgs) As Reflection.Assembly
        Dim nome As String = New AssemblyName(e.Name).Name & ".dll"
        For Each p In Pastas
            If File.Exists(Path.Combine(p, nome)) Then Return Reflection.Assembly.LoadFrom(Path.Combine(p, nome))
        Next
        Return Nothing
    End Function

    ''' <summary>The types the calling client declares for the reply's return element (items of an
    ''' array), by namespace and operation; when several contracts share them, those of the address
    ''' (tipoWS: namespace &lt;tipoWS&gt;WS or interface &lt;tipoWS&gt;RNImpl). Nothing when no contract
    ''' names the operation.</summary>
    Public Function TiposRetorno(ByVal tipoWS As String, ByVal ns As String, ByVal op As String) As List(Of Type)
        Dim ms As List(Of MethodInfo) = Nothing
        If Not Operacoes.TryGetValue(ns & "|" & op, ms) Then Return Nothing
        Dim daUrl = ms.Where(Function(m) m.DeclaringType.Namespace.Split("."c).Last().Equals(tipoWS & "WS", StringComparison.OrdinalIgnoreCase) OrElse
                                 m.DeclaringType.Name.Equals(tipoWS & "RNImpl", StringComparison.OrdinalIgnoreCase)).ToList()
        If daUrl.Count > 0 Then ms = daUrl
        Return ms.Select(AddressOf TipoRetorno).Where(Function(t) t IsNot Nothing).Distinct().ToList()
    End Function

    ''' <summary>The type of the return element: the response wrapper's body member "return" (or its
    ''' only one), else the method's own return type.</summary>
    Private Function TipoRetorno(ByVal m As MethodInfo) As Type
        Dim t As Type = m.ReturnType
        If t Is GetType(Void) Then Return Nothing
        If t.IsDefined(GetType(MessageContractAttribute), False) Then
            Dim corpo = t.GetMembers(BindingFlags.Public Or BindingFlags.Instance).Where(Function(x) x.IsDefined(GetType(MessageBodyMemberAttribute), False)).ToList()
            Dim ret = corpo.FirstOrDefault(Function(x) NomeElemento(x) = "return")
            If ret Is Nothing AndAlso corpo.Count = 1 Then ret = corpo(0)
            If ret Is Nothing Then Return Nothing
            t = If(TypeOf ret Is FieldInfo, DirectCast(ret, FieldInfo).FieldType, DirectCast(ret, PropertyInfo).PropertyType)
        End If
        Return If(t.IsArray AndAlso t IsNot GetType(Byte()), t.GetElementType(), t)
    End Function

    Private Function NomeElemento(ByVal x As MemberInfo) As String
        Dim mb = x.GetCustomAttributes(GetType(MessageBodyMemberAttribute), False).Cast(Of MessageBodyMemberAttribute)().FirstOrDefault()
        If mb IsNot Nothing AndAlso Not String.IsNullOrEmpty(mb.Name) Then Return mb.Name
        Dim xe = x.GetCustomAttributes(GetType(XmlElementAttribute), False).Cast(Of XmlElementAttribute)().FirstOrDefault()
        If xe IsNot Nothing AndAlso Not String.IsNullOrEmpty(xe.ElementName) Then Return xe.ElementName
        Return x.Name
    End Function

    ''' <summary>A reply element shaped to the declared types: a record keeps only the declared
    ''' elements, in Order, at every level; a plain value is its text.</summary>
    Public Function Molda(ByVal valor As Object, ByVal nome As XName, ByVal tipos As List(Of Type)) As XElement
        If TypeOf valor Is XElement Then Return If(MoldaElemento(DirectCast(valor, XElement), nome, tipos), New XElement(nome))
        Return New XElement(nome, Armazem.Texto(valor))
    End Function

    Private Function MoldaElemento(ByVal e As XElement, ByVal nome As XName, ByVal tipos As List(Of Type)) As XElement
        Dim atributos = e.Attributes().Where(Function(a) Not a.IsNamespaceDeclaration)
        Dim registros = tipos.Where(Function(t) Not Simples(t)).ToList()
        If registros.Count = 0 Then
            ' a plain value: no children, and a value type needs a value
            If e.HasElements OrElse e.Value = "" AndAlso Not tipos.Contains(GetType(String)) AndAlso atributos.Count() = 0 Then Return Nothing
            Return New XElement(nome, atributos, e.Value)
        End If
        If Not e.HasElements AndAlso e.Value.Trim() <> "" Then Return Nothing
        Dim r As New XElement(nome, atributos)
        For Each c In Campos(registros)
            Dim filhos = e.Elements(c.Nome).ToList()
            If Not c.Lista Then filhos = filhos.Take(1).ToList()
            For Each f In filhos
                Dim m As XElement = MoldaElemento(f, c.Nome, c.Tipos)
                If m IsNot Nothing Then r.Add(m)
            Next
        Next
        Return r
    End Function

    Private Function Simples(ByVal t As Type) As Boolean
        t = If(Nullable.GetUnderlyingType(t), t)
        Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date) OrElse
               t Is GetType(Byte()) OrElse t Is GetType(Object) OrElse t Is GetType(Guid) OrElse t Is GetType(TimeSpan)
    End Function

    ''' <summary>The elements of one or more types: those of the type that declares Order first, in
    ''' its Order (an element it does not know, after its own, does not stop the reader); the other
    ''' types' further elements after them.</summary>
    Private Function Campos(ByVal tipos As List(Of Type)) As List(Of Campo)
        Dim res As New List(Of Campo)
        For Each t In tipos.OrderBy(Function(x) If(CamposDe(x).Any(Function(c) c.Ordem >= 0), 0, 1))
            For Each c In CamposDe(t)
                Dim ja As Campo = res.FirstOrDefault(Function(x) x.Nome = c.Nome)
                If ja Is Nothing Then
                    ja = New Campo With {.Nome = c.Nome, .Lista = c.Lista, .Ordem = c.Ordem}
                    res.Add(ja)
                End If
                ja.Lista = ja.Lista OrElse c.Lista
                ja.Tipos.AddRange(c.Tipos.Except(ja.Tipos).ToList())
            Next
        Next
        Return res
    End Function

    ''' <summary>The elements XmlSerializer writes for a type: base type first, public read-write
    ''' properties and fields without XmlIgnore, named by XmlElement, sorted by its Order.</summary>
    Private Function CamposDe(ByVal t As Type) As List(Of Campo)
        Dim res As List(Of Campo) = Nothing
        If Membros.TryGetValue(t, res) Then Return res
        res = New List(Of Campo)
        If t.BaseType IsNot Nothing AndAlso t.BaseType IsNot GetType(Object) Then res.AddRange(CamposDe(t.BaseType))
        Dim proprios As New List(Of Campo)
        For Each mi In t.GetMembers(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            Dim tm As Type
            If TypeOf mi Is FieldInfo Then
                tm = DirectCast(mi, FieldInfo).FieldType
            ElseIf TypeOf mi Is PropertyInfo AndAlso DirectCast(mi, PropertyInfo).CanWrite AndAlso DirectCast(mi, PropertyInfo).GetIndexParameters().Length = 0 Then
                tm = DirectCast(mi, PropertyInfo).PropertyType
            Else
                Continue For
            End If
            If mi.IsDefined(GetType(XmlIgnoreAttribute), False) OrElse mi.IsDefined(GetType(XmlAttributeAttribute), False) Then Continue For
            Dim xe = mi.GetCustomAttributes(GetType(XmlElementAttribute), False).Cast(Of XmlElementAttribute)().FirstOrDefault()
            Dim c As New Campo With {.Nome = NomeElemento(mi), .Lista = tm.IsArray AndAlso tm IsNot GetType(Byte()), .Ordem = If(xe Is Nothing, -1, xe.Order)}
            c.Tipos.Add(If(c.Lista, tm.GetElementType(), tm))
            proprios.Add(c)
        Next
        res.AddRange(proprios.OrderBy(Function(c) c.Ordem))
        Membros(t) = res
        Return res
    End Function

End Module
