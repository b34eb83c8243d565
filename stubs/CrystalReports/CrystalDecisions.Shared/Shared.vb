' Stands in for Crystal Reports for .NET (assembly CrystalDecisions.Shared): a plain replacement
' written from the project's callers, with only the types and members they use.
Namespace CrystalDecisions.[Shared]

    ''' <summary>Formats a report can be written to (see ReportDocument.ExportToDisk).</summary>
    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        HTML32 = 6
        HTML40 = 7
    End Enum

    Public Enum ExportDestinationType
        NoDestination = 0
        DiskFile = 1
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA4 = 9
    End Enum

    ''' <summary>Page margins in twips (1/1440 inch).</summary>
    Public Structure PageMargins
        Public leftMargin As Integer
        Public rightMargin As Integer
        Public topMargin As Integer
        Public bottomMargin As Integer
    End Structure

    ''' <summary>What ReportDocument.Export writes: format, destination and their options.</summary>
    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType = ExportFormatType.NoFormat
        Public Property ExportDestinationType As ExportDestinationType = ExportDestinationType.NoDestination
        ''' <summary>A DiskFileDestinationOptions for ExportDestinationType.DiskFile.</summary>
        Public Property DestinationOptions As Object
        ''' <summary>An HTMLFormatOptions for the HTML formats, else Nothing.</summary>
        Public Property FormatOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    ''' <summary>
    ''' HTML export: the page is written as HTMLBaseFolderName\&lt;report name&gt;\&lt;file name of
    ''' HTMLFileName&gt;, beside an images folder, where the report name is the report's FilePath
    ''' without folder and extension.
    ''' </summary>
    Public Class HTMLFormatOptions
        Public Property HTMLBaseFolderName As String
        Public Property HTMLFileName As String
        Public Property HTMLEnableSeparatedPages As Boolean
        Public Property HTMLHasPageNavigator As Boolean
    End Class

    Public Class RequestContext
    End Class

    Public Class ReportPageRequestContext
        Inherits RequestContext
    End Class

End Namespace
