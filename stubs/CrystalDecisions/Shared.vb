' Stand-in for Crystal Reports' CrystalDecisions.Shared namespace: the export kinds and options and the
' parameter value types that the module and the CAF library stand-in use. No renderer behind them.

Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        HTML32 = 6
        HTML40 = 7
        ExcelRecord = 8
        Text = 9
        CharacterSeparatedValues = 10
        TabSeperatedText = 11
        EditableRTF = 12
        Xml = 13
    End Enum

    ''' <summary>
    ''' Only the disk file destination exists here; Crystal Reports' ExportDestinationType also
    ''' lists mail and Exchange folder destinations.
    ''' </summary>
    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    Public Enum OpenReportMethod
        OpenReportByDefault = 0
        OpenReportByTempCopy = 1
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType = ExportFormatType.NoFormat
        Public Property ExportDestinationType As ExportDestinationType = ExportDestinationType.NoDestination
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Sub AddValue(ByVal value As Object)
            Dim v As New ParameterDiscreteValue
            v.Value = value
            Add(v)
        End Sub
    End Class

    Public Class ParameterField
        Public Property Name As String
        Public Property ParameterFieldName As String
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property
        Public Property CurrentValues As New ParameterValues
    End Class

    ''' <summary>The parameters set on a report, in the order they were first set; found by name, case-insensitive.</summary>
    Public Class ParameterFields
        Inherits System.Collections.ObjectModel.Collection(Of ParameterField)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ParameterField
            Get
                For Each p As ParameterField In Me
                    If String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Dim novo As New ParameterField
                novo.Name = name
                Add(novo)
                Return novo
            End Get
        End Property
    End Class

End Namespace
