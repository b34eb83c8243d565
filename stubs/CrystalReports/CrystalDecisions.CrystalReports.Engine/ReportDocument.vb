' Stands in for Crystal Reports for .NET (CrystalDecisions.CrystalReports.Engine.ReportDocument):
' a plain replacement written from the project's callers. There is no layout engine: a report
' keeps the data it is given and the options set on it, and renders that data as plain tables
' (ReportPages) for the printer, the export formats (ReportWriter) and the viewer.
Option Strict On

Imports System.ComponentModel
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private _dataSource As Object
        Private ReadOnly _printOptions As New PrintOptions()
        Private ReadOnly _exportOptions As New ExportOptions()
        Private ReadOnly _formatEngine As FormatEngine
        Private ReadOnly _reportDefinition As New ReportDefinition()
        Friend _isLoaded As Boolean

        ''' <summary>Raised when the data or its content may have changed (SetDataSource, Refresh): the viewer shows it again.</summary>
        Friend Event DataChanged As EventHandler

        Public Sub New()
            MyBase.New()
            _formatEngine = New FormatEngine(Me)
        End Sub

#Region " Data "

        Public Overloads Sub SetDataSource(ByVal dataSet As DataSet)
            _dataSource = dataSet
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        Public Overloads Sub SetDataSource(ByVal dataTable As DataTable)
            _dataSource = dataTable
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The tables of the data source, in order (none before SetDataSource).</summary>
        Friend Function Tables() As DataTable()
            Dim ds = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing Then
                Dim list(ds.Tables.Count - 1) As DataTable
                ds.Tables.CopyTo(list, 0)
                Return list
            End If
            Dim dt = TryCast(_dataSource, DataTable)
            If dt IsNot Nothing Then Return New DataTable() {dt}
            Return New DataTable() {}
        End Function

        ''' <summary>Name shown as the title of what is rendered: the layout's file name without extension, else the class name.</summary>
        Friend Function Title() As String
            Dim name As String = Path.GetFileNameWithoutExtension(If(FilePath, ""))
            Return If(name = "", Me.GetType().Name, name)
        End Function

        ''' <summary>Reads the data source again: the viewer showing this report shows it anew.</summary>
        Public Sub Refresh()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Nothing is held open (no layout file, no print job): the data and the options stay, so a
        ''' viewer still showing the report keeps its rows.
        ''' </summary>
        Public Sub Close()
        End Sub

#End Region

#Region " Properties "

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        Public ReadOnly Property ExportOptions() As ExportOptions
            Get
                Return _exportOptions
            End Get
        End Property

        Public ReadOnly Property FormatEngine() As FormatEngine
            Get
                Return _formatEngine
            End Get
        End Property

        ''' <summary>The layout's sections: none, since no .rpt layout is loaded.</summary>
        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        ''' <summary>True when the report can render (a report class, whose layout is its data).</summary>
        Public ReadOnly Property IsLoaded() As Boolean
            Get
                Return _isLoaded
            End Get
        End Property

        ''' <summary>The report's layout file name (for a report class, its ResourceName).</summary>
        Public ReadOnly Property FilePath() As String
            Get
                Return LayoutFileName()
            End Get
        End Property

        Friend Overridable Function LayoutFileName() As String
            Return ""
        End Function

        ''' <summary>The pages the data fills with the current print options.</summary>
        Friend Function Pages() As List(Of List(Of String))
            Return ReportPages.Build(Me)
        End Function

#End Region

#Region " Print and export "

        ''' <summary>
        ''' Prints the pages from startPageN to endPageN (0 and 0: all) nCopies times, collated or
        ''' not, on PrintOptions.PrinterName (the default printer when empty).
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            ReportPrinter.Print(Me, nCopies, collated, startPageN, endPageN)
        End Sub

        ''' <summary>Writes the report as ExportOptions ask: format, disk file, HTML options.</summary>
        Public Sub Export()
            Dim disk = TryCast(_exportOptions.DestinationOptions, DiskFileDestinationOptions)
            If _exportOptions.ExportDestinationType <> ExportDestinationType.DiskFile OrElse disk Is Nothing OrElse String.IsNullOrEmpty(disk.DiskFileName) Then
                Throw New InvalidOperationException("Export: ExportDestinationType.DiskFile with a DiskFileDestinationOptions naming the file is required.")
            End If
            Dim file As String = disk.DiskFileName
            Dim html = TryCast(_exportOptions.FormatOptions, HTMLFormatOptions)
            Dim format = _exportOptions.ExportFormatType
            If html IsNot Nothing AndAlso (format = ExportFormatType.HTML32 OrElse format = ExportFormatType.HTML40) Then
                ' HTML goes into a folder named after the report under the base folder, beside an
                ' (here empty) images folder.
                Dim folder As String = Path.Combine(If(html.HTMLBaseFolderName, Path.GetDirectoryName(file)), Path.GetFileNameWithoutExtension(FilePath))
                Directory.CreateDirectory(Path.Combine(folder, "images"))
                file = Path.Combine(folder, Path.GetFileName(If(html.HTMLFileName, file)))
            End If
            ExportToDisk(format, file)
        End Sub

        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            ReportWriter.Write(Me, formatType, fileName)
        End Sub

#End Region

    End Class

End Namespace
