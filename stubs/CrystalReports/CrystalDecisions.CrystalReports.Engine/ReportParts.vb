' Stands in for Crystal Reports for .NET (CrystalDecisions.CrystalReports.Engine: PrintOptions,
' FormatEngine, ReportDefinition, Sections, Section): only the members the project's code uses.
Option Strict On

Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>Printer, paper and margins the report is printed and paginated with.</summary>
    Public Class PrintOptions
        Private _pageMargins As PageMargins

        ''' <summary>Printer to print on; empty for the default printer.</summary>
        Public Property PrinterName As String = ""
        Public Property PaperSize As PaperSize = PaperSize.DefaultPaperSize
        Public Property PaperOrientation As PaperOrientation = PaperOrientation.DefaultPaperOrientation

        ''' <summary>Margins in twips; all zero means the default half inch.</summary>
        Public ReadOnly Property PageMargins() As PageMargins
            Get
                Return _pageMargins
            End Get
        End Property

        Public Sub ApplyPageMargins(ByVal margins As PageMargins)
            _pageMargins = margins
        End Sub
    End Class

    Public Class FormatEngine
        Private ReadOnly _report As ReportDocument

        Friend Sub New(ByVal report As ReportDocument)
            _report = report
        End Sub

        ''' <summary>Number of pages the report's data fills with its current print options.</summary>
        Public Function GetLastPageNumber(ByVal reqContext As ReportPageRequestContext) As Integer
            Return _report.Pages().Count
        End Function
    End Class

    Public Class ReportDefinition
        Private ReadOnly _sections As New Sections()

        Public ReadOnly Property Sections() As Sections
            Get
                Return _sections
            End Get
        End Property
    End Class

    ''' <summary>The layout's sections by position. Without a loaded .rpt layout there are none.</summary>
    Public Class Sections
        Private ReadOnly _list As New List(Of Section)()

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return _list.Count
            End Get
        End Property
    End Class

    Public Class Section
    End Class

End Namespace
