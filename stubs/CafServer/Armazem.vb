' Stand-in for the CAF web services: the one record store of the run, shared by every service.
' A record is kept as its XML element (children by name, no namespace); a kind is named by its key
' field (e.g. "nroIntFiscalizacao"), so every service that sends or asks for that key sees the same records.
Imports System.Globalization

Public Module Armazem

    Private ReadOnly Tabelas As New Dictionary(Of String, List(Of XElement))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Contadores As New Dictionary(Of String, Long)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>Seed file: &lt;Seed&gt;&lt;Kind chave="keyField"&gt;&lt;r&gt;fields…&lt;/r&gt;…&lt;/Kind&gt;…</summary>
    Public Sub CarregaSeed(ByVal arquivo As String)
        If Not File.Exists(arquivo) Then
            Console.WriteLine("CafServer: no seed file " & arquivo)
            Exit Sub
        End If
        For Each grupo In XDocument.Load(arquivo).Root.Elements()
            Dim chave As String = If(CStr(grupo.Attribute("chave")), grupo.Name.LocalName)
            For Each r In grupo.Elements()
                Dim reg As New XElement("r", r.Nodes())
                ' {ANO} stands for the current year (regions are kept per year)
                For Each e In reg.Descendants().Where(Function(x) Not x.HasElements AndAlso x.Value = "{ANO}").ToList()
                    e.Value = Now.Year.ToString()
                Next
                Tabela(chave).Add(reg)
            Next
        Next
    End Sub

    Public Function Tabela(ByVal chave As String) As List(Of XElement)
        Dim t As List(Of XElement) = Nothing
        If Not Tabelas.TryGetValue(chave, t) Then
            t = New List(Of XElement)
            Tabelas(chave) = t
        End If
        Return t
    End Function

    ''' <summary>Next internal number of a kind: one past the highest stored or seeded.</summary>
    Public Function ProximoNumero(ByVal chave As String) As Long
        Dim atual As Long = 0
        Contadores.TryGetValue(chave, atual)
        For Each r In Tabela(chave)
            atual = Math.Max(atual, Numero(r, chave))
        Next
        atual += 1
        Contadores(chave) = atual
        Return atual
    End Function

    ''' <summary>A copy of a record as sent, without the session data.</summary>
    Public Function Limpa(ByVal arg As XElement) As XElement
        Dim r As New XElement("r", arg.Nodes())
        r.Elements("dadosSessao").Remove()
        Return r
    End Function

    Public Function Valor(ByVal r As XElement, ByVal campo As String) As String
        If r Is Nothing Then Return Nothing
        Dim e As XElement = r.Element(campo)
        Return If(e Is Nothing, Nothing, e.Value)
    End Function

    Public Function Numero(ByVal r As XElement, ByVal campo As String) As Long
        Dim n As Long = 0
        Long.TryParse(Valor(r, campo), n)
        Return n
    End Function

    ''' <summary>Sets (or adds) a child field.</summary>
    Public Sub Define(ByVal r As XElement, ByVal campo As String, ByVal v As Object)
        Dim e As XElement = r.Element(campo)
        If v Is Nothing Then
            If e IsNot Nothing Then e.Remove()
        ElseIf TypeOf v Is XElement Then
            If e IsNot Nothing Then e.Remove()
            r.Add(New XElement(campo, DirectCast(v, XElement).Nodes()))
        ElseIf e Is Nothing Then
            r.Add(New XElement(campo, Texto(v)))
        Else
            e.Value = Texto(v)
        End If
    End Sub

    Public Function Texto(ByVal v As Object) As String
        If v Is Nothing Then Return ""
        If TypeOf v Is Boolean Then Return If(CBool(v), "true", "false")
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd\THH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    ''' <summary>Fields sent in an altera replace the stored ones; the others stay.</summary>
    Public Sub Mescla(ByVal destino As XElement, ByVal origem As XElement)
        For Each nome In origem.Elements().Select(Function(e) e.Name).Distinct().ToList()
            destino.Elements(nome).Remove()
            For Each e In origem.Elements(nome)
                destino.Add(New XElement(e))
            Next
        Next
    End Sub

    Public Function Busca(ByVal chave As String, ByVal n As Long) As XElement
        Return Tabela(chave).FirstOrDefault(Function(r) Numero(r, chave) = n)
    End Function

    ''' <summary>A value that says "not filled": absent, empty, 0, false or the empty date.</summary>
    Public Function Vazio(ByVal v As String) As Boolean
        If String.IsNullOrEmpty(v) Then Return True
        v = v.Trim()
        Dim d As Double
        If Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d = 0
        Return v = "" OrElse v = "false" OrElse v.StartsWith("0001-01-01")
    End Function

    ''' <summary>True when every filled field of the filter has the same value in the record
    ''' (text: the record's value contains it, case ignored; nested records: the same rule inside).</summary>
    Public Function Confere(ByVal r As XElement, ByVal filtro As XElement) As Boolean
        If filtro Is Nothing Then Return True
        For Each grupo In filtro.Elements().GroupBy(Function(e) e.Name)
            If grupo.Key.LocalName = "dadosSessao" OrElse grupo.Count() > 1 Then Continue For
            Dim f As XElement = grupo.First()
            Dim campo As XElement = r.Element(grupo.Key)
            If f.HasElements Then
                If campo Is Nothing Then
                    If TemPreenchido(f) Then Return False
                ElseIf Not Confere(campo, f) Then
                    Return False
                End If
                Continue For
            End If
            Dim v As String = f.Value
            If Vazio(v) OrElse v.Length >= 19 AndAlso v(4) = "-"c AndAlso v(10) = "T"c Then Continue For
            If campo Is Nothing Then Return False
            Dim rv As String = campo.Value
            Dim a, b As Double
            If Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, a) Then
                If Not (Double.TryParse(rv, NumberStyles.Float, CultureInfo.InvariantCulture, b) AndAlso a = b) Then Return False
            ElseIf rv.IndexOf(v.Trim(), StringComparison.OrdinalIgnoreCase) < 0 Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Function TemPreenchido(ByVal f As XElement) As Boolean
        For Each e In f.Elements()
            If e.Name.LocalName = "dadosSessao" Then Continue For
            If e.HasElements Then
                If TemPreenchido(e) Then Return True
            ElseIf Not Vazio(e.Value) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Sort and page a list as a propriedadesLista asks (ordenacao, primeiro, quantidade).</summary>
    Public Function Pagina(ByVal lista As IEnumerable(Of XElement), ByVal prop As XElement) As List(Of XElement)
        Dim res As List(Of XElement) = lista.ToList()
        If prop Is Nothing Then Return res
        Dim ordens = prop.Elements("ordenacao").Where(Function(o) Not String.IsNullOrEmpty(CStr(o.Element("propriedade")))).ToList()
        If ordens.Count > 0 Then res = res.OrderBy(Function(x) x, New Ordem(ordens)).ToList()
        Dim primeiro As Integer = CInt(Math.Max(0, Val(CStr(prop.Element("primeiro")))))
        Dim quantidade As Integer = CInt(Val(CStr(prop.Element("quantidade"))))
        Dim pag = res.Skip(primeiro)
        If quantidade > 0 Then pag = pag.Take(quantidade)
        Return pag.ToList()
    End Function

End Module

''' <summary>Compares two records by the ordenacao entries of a propriedadesLista.</summary>
Friend Class Ordem
    Implements IComparer(Of XElement)

    Private ReadOnly ordens As List(Of XElement)

    Public Sub New(ByVal ordens As List(Of XElement))
        Me.ordens = ordens
    End Sub

    Public Function Compare(ByVal x As XElement, ByVal y As XElement) As Integer Implements IComparer(Of XElement).Compare
        For Each o In ordens
            Dim campo As String = CStr(o.Element("propriedade"))
            Dim vx As String = If(Valor(x, campo), ""), vy As String = If(Valor(y, campo), "")
            Dim nx, ny As Double
            Dim c As Integer
            If Double.TryParse(vx, NumberStyles.Float, CultureInfo.InvariantCulture, nx) AndAlso Double.TryParse(vy, NumberStyles.Float, CultureInfo.InvariantCulture, ny) Then
                c = nx.CompareTo(ny)
            Else
                c = String.Compare(vx, vy, StringComparison.OrdinalIgnoreCase)
            End If
            If CStr(o.Element("crescente")) = "false" Then c = -c
            If c <> 0 Then Return c
        Next
        Return 0
    End Function
End Class

