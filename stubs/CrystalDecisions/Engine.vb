' Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine namespace. There is no layout
' (.rpt) and no renderer: a ReportDocument keeps the report name it loads, the data it is given (tables,
' subreports), its formula values and parameters, and exports them as a plain listing (PDF or text).
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Implements IDisposable

        Private ReadOnly m_Database As New Database
        Private ReadOnly m_DataDefinition As New DataDefinition
        Private ReadOnly m_Subreports As New Subreports
        Private ReadOnly m_ParameterFields As New ParameterFields

        Public Property FileName As String = ""
        Public Property Name As String = ""
        Public Property IsSubreport As Boolean
        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return FileName <> ""
            End Get
        End Property

        Public Property ExportOptions As New ExportOptions

        Public ReadOnly Property Database As Database
            Get
                Return m_Database
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return m_DataDefinition
            End Get
        End Property

        Public ReadOnly Property Subreports As Subreports
            Get
                Return m_Subreports
            End Get
        End Property

        Public ReadOnly Property ParameterFields As ParameterFields
            Get
                Return m_ParameterFields
            End Get
        End Property

        ''' <summary>Keeps the report's name; the layout file itself is not read (there is no renderer).</summary>
        Public Sub Load(ByVal filename As String)
            ' Only the name is kept and the file is never opened, so a missing or invalid .rpt
            ' path raises nothing here, whereas Crystal Reports' Load reads the layout and throws
            ' when it cannot.
            Me.FileName = filename
            Me.Name = IO.Path.GetFileNameWithoutExtension(filename.Replace("\", "/"))
        End Sub

        Public Sub Load(ByVal filename As String, ByVal openMethod As OpenReportMethod)
            Load(filename)
        End Sub

        Public Sub SetDataSource(ByVal dataSource As Object)
            m_Database.Tables.SetDataSource(dataSource)
        End Sub

        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            Return m_Subreports(subreportName)
        End Function

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Dim p As ParameterField = m_ParameterFields(name)
            p.CurrentValues.Clear()
            p.CurrentValues.AddValue(val)
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object, ByVal subreport As String)
            m_Subreports(subreport).SetParameterValue(name, val)
        End Sub

        Public Sub Refresh()
        End Sub

        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            Dim bytes As Byte() = Exporta(formatType)
            Dim pasta As String = IO.Path.GetDirectoryName(fileName)
            If pasta <> "" AndAlso Not IO.Directory.Exists(pasta) Then IO.Directory.CreateDirectory(pasta)
            IO.File.WriteAllBytes(fileName, bytes)
        End Sub

        Public Function ExportToStream(ByVal formatType As ExportFormatType) As IO.Stream
            Return New IO.MemoryStream(Exporta(formatType), False)
        End Function

        Public Sub Export()
            Export(ExportOptions)
        End Sub

        Public Sub Export(ByVal options As ExportOptions)
            Dim destino As DiskFileDestinationOptions = TryCast(options.DestinationOptions, DiskFileDestinationOptions)
            ' Any destination other than a disk file throws in this stub, while Crystal Reports'
            ' Export also serves its other destination types.
            If options.ExportDestinationType <> ExportDestinationType.DiskFile OrElse destino Is Nothing Then
                Throw New NotSupportedException("Only export to a disk file is available in this stand-in.")
            End If
            ExportToDisk(options.ExportFormatType, destino.DiskFileName)
        End Sub

        ''' <summary>
        ''' Close and Dispose do nothing in this stub; in Crystal Reports they close the loaded
        ''' report and release the resources it holds.
        ''' </summary>
        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function Exporta(ByVal formatType As ExportFormatType) As Byte()
            ' Only PDF and Text are produced, and the PDF is a plain listing of the data, not a
            ' rendered layout; Crystal Reports also exports formats such as Word, Excel and RTF,
            ' laid out by the report.
            Select Case formatType
                Case ExportFormatType.PortableDocFormat
                    Return PdfSimples.Gera(Listagem())
                Case ExportFormatType.Text
                    Return System.Text.Encoding.UTF8.GetBytes(String.Join(Environment.NewLine, Listagem()))
                Case Else
                    Throw New NotSupportedException("Export format " & formatType.ToString & " is not available in this stand-in (PDF and Text are).")
            End Select
        End Function

        ''' <summary>The plain listing of the report: name, formula values, parameters, each table's rows, then each subreport the same way.</summary>
        Friend Function Listagem() As List(Of String)
            Dim linhas As New List(Of String)
            linhas.Add("Relatório: " & IIf(FileName = "", "(sem nome)", FileName))
            linhas.Add("Gerado em: " & Now.ToString("dd/MM/yyyy HH:mm:ss"))
            AdicionaConteudo(linhas, "")
            Return linhas
        End Function

        Private Sub AdicionaConteudo(ByVal linhas As List(Of String), ByVal recuo As String)
            If m_DataDefinition.FormulaFields.Count > 0 Then
                linhas.Add(recuo & "Fórmulas:")
                For Each f As FormulaFieldDefinition In m_DataDefinition.FormulaFields
                    linhas.Add(recuo & "  " & f.Name & " = " & f.Valor)
                Next
            End If
            If m_ParameterFields.Count > 0 Then
                linhas.Add(recuo & "Parâmetros:")
                For Each p As ParameterField In m_ParameterFields
                    Dim valores As New List(Of String)
                    For Each v As Object In p.CurrentValues
                        If TypeOf v Is ParameterDiscreteValue Then v = CType(v, ParameterDiscreteValue).Value
                        valores.Add(Texto(v))
                    Next
                    linhas.Add(recuo & "  " & p.Name & " = " & String.Join(", ", valores))
                Next
            End If
            For Each t As Table In m_Database.Tables
                Dim dt As DataTable = t.Dados
                Dim nLinhas As Integer = If(dt Is Nothing, 0, dt.Rows.Count)
                linhas.Add(recuo & "Tabela " & t.Name & " (" & nLinhas & " registro(s)):")
                If dt Is Nothing Then Continue For
                Dim i As Integer = 0
                For Each r As DataRow In dt.Rows
                    i += 1
                    Dim campos As New List(Of String)
                    For Each c As DataColumn In dt.Columns
                        campos.Add(c.ColumnName & "=" & Texto(r(c)))
                    Next
                    linhas.Add(recuo & "  " & i & ": " & String.Join("; ", campos))
                Next
            Next
            For Each s As ReportDocument In m_Subreports
                linhas.Add(recuo & "Sub-relatório: " & s.Name)
                s.AdicionaConteudo(linhas, recuo & "  ")
            Next
        End Sub

        Friend Shared Function Texto(ByVal valor As Object) As String
            If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
            If TypeOf valor Is Date Then
                Dim d As Date = CDate(valor)
                Return IIf(d.TimeOfDay = TimeSpan.Zero, d.ToString("dd/MM/yyyy"), d.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
            If TypeOf valor Is Byte() Then Return "(" & CType(valor, Byte()).Length & " bytes)"
            If TypeOf valor Is IEnumerable AndAlso Not TypeOf valor Is String Then Return "(" & CType(valor, IEnumerable).Cast(Of Object)().Count() & " item(ns))"
            Return valor.ToString()
        End Function
    End Class

    Public Class Database
        Private ReadOnly m_Tables As New Tables
        Public ReadOnly Property Tables As Tables
            Get
                Return m_Tables
            End Get
        End Property
    End Class

    ''' <summary>The report's tables, found by name (case-insensitive) or position; a name not yet seen adds a table.</summary>
    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Table
            Get
                For Each t As Table In Me
                    If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                ' A table name not yet seen adds an empty table in this stub, where Crystal
                ' Reports throws for a name the report does not define.
                Dim nova As New Table(name)
                Add(nova)
                Return nova
            End Get
        End Property

        ''' <summary>A data set gives one table per DataTable (by name); anything else goes to the first table.</summary>
        Friend Sub SetDataSource(ByVal dataSource As Object)
            If TypeOf dataSource Is DataSet Then
                For Each dt As DataTable In CType(dataSource, DataSet).Tables
                    Me.Item(dt.TableName).SetDataSource(dt)
                Next
            ElseIf Count > 0 Then
                MyBase.Item(0).SetDataSource(dataSource)
            Else
                Dim nome As String = "Tabela"
                If TypeOf dataSource Is DataTable AndAlso CType(dataSource, DataTable).TableName <> "" Then nome = CType(dataSource, DataTable).TableName
                Me.Item(nome).SetDataSource(dataSource)
            End If
        End Sub
    End Class

    Public Class Table
        Public Property Name As String
        Public Property Location As String
        Friend Dados As DataTable

        Friend Sub New(ByVal nome As String)
            Name = nome
            Location = nome
        End Sub

        ''' <summary>Takes a DataTable, a DataView, a data reader, or a list/array of objects (one row per object, one column per public property).</summary>
        Public Sub SetDataSource(ByVal val As Object)
            If val Is Nothing Then
                Dados = Nothing
            ElseIf TypeOf val Is DataTable Then
                Dados = CType(val, DataTable)
            ElseIf TypeOf val Is DataView Then
                Dados = CType(val, DataView).ToTable()
            ElseIf TypeOf val Is IDataReader Then
                Dados = New DataTable(Name)
                Dados.Load(CType(val, IDataReader))
            ElseIf TypeOf val Is DataSet Then
                Dim ds As DataSet = CType(val, DataSet)
                Dados = If(ds.Tables.Contains(Name), ds.Tables(Name), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
            ElseIf TypeOf val Is IEnumerable AndAlso Not TypeOf val Is String Then
                Dados = DeObjetos(CType(val, IEnumerable))
            Else
                Dados = DeObjetos(New Object() {val})
            End If
        End Sub

        Private Function DeObjetos(ByVal itens As IEnumerable) As DataTable
            Dim dt As New DataTable(Name)
            Dim props As Reflection.PropertyInfo() = Nothing
            For Each o As Object In itens
                If o Is Nothing Then Continue For
                If props Is Nothing Then
                    props = o.GetType().GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Where(Function(p) p.CanRead AndAlso p.GetIndexParameters().Length = 0 AndAlso Not p.Name.EndsWith("Specified")).ToArray()
                    For Each p As Reflection.PropertyInfo In props
                        dt.Columns.Add(p.Name, GetType(Object))
                    Next
                End If
                Dim r As DataRow = dt.NewRow()
                For Each p As Reflection.PropertyInfo In props
                    If p.DeclaringType.IsAssignableFrom(o.GetType()) Then r(p.Name) = If(p.GetValue(o, Nothing), DBNull.Value)
                Next
                dt.Rows.Add(r)
            Next
            Return dt
        End Function
    End Class

    Public Class DataDefinition
        Private ReadOnly m_FormulaFields As New FormulaFieldDefinitions
        Public ReadOnly Property FormulaFields As FormulaFieldDefinitions
            Get
                Return m_FormulaFields
            End Get
        End Property
    End Class

    ''' <summary>The report's formulas, found by name (case-insensitive) or position; a name not yet seen adds a formula.</summary>
    Public Class FormulaFieldDefinitions
        Inherits System.Collections.ObjectModel.Collection(Of FormulaFieldDefinition)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As FormulaFieldDefinition
            Get
                Dim nome As String = name.Trim().TrimStart("{"c).TrimStart("@"c).TrimEnd("}"c)
                For Each f As FormulaFieldDefinition In Me
                    If String.Equals(f.Name, nome, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                ' An unknown formula name creates the formula here, unlike Crystal Reports, which
                ' throws when the report has no formula of that name.
                Dim nova As New FormulaFieldDefinition(nome)
                Add(nova)
                Return nova
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String = ""

        Friend Sub New(ByVal nome As String)
            Name = nome
        End Sub

        Public ReadOnly Property FormulaName As String
            Get
                Return "{@" & Name & "}"
            End Get
        End Property

        ''' <summary>The formula's value as listed: a quoted string literal ('x' or "x") is shown without its quotes.</summary>
        Friend ReadOnly Property Valor As String
            Get
                Dim t As String = If(Text, "")
                If t.Length >= 2 AndAlso (t(0) = "'"c OrElse t(0) = """"c) AndAlso t(t.Length - 1) = t(0) Then
                    Return t.Substring(1, t.Length - 2).Replace(New String(t(0), 2), t(0))
                End If
                Return t
            End Get
        End Property
    End Class

    ''' <summary>The subreports of a report, found by name (case-insensitive) or position; a name not yet seen adds one.</summary>
    Public Class Subreports
        Inherits System.Collections.ObjectModel.Collection(Of ReportDocument)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportDocument
            Get
                For Each s As ReportDocument In Me
                    If String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase) Then Return s
                Next
                ' An unknown subreport name, whether through this indexer or OpenSubreport, adds a
                ' new empty subreport in this stub; Crystal Reports throws when the report
                ' contains no subreport of that name.
                Dim novo As New ReportDocument
                novo.Name = name
                novo.IsSubreport = True
                Add(novo)
                Return novo
            End Get
        End Property
    End Class

End Namespace
