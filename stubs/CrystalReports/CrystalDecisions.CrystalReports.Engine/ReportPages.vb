' Stands in for Crystal Reports for .NET: the plain page layout of the stand-in (no .rpt layout is
' read). A report is its title, then each table as a name, a header of column names and one line
' a row; lines wider than the page wrap, and the lines fill A4 pages in Courier 8 pt.
Option Strict On

Imports System.Globalization
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Friend NotInheritable Class ReportPages

        Friend Const FontSize As Single = 8        ' points
        Friend Const CharWidth As Single = 4.8     ' points: Courier is 0.6 em wide
        Friend Const LineHeight As Single = 10     ' points
        Private Const MaxColumnWidth As Integer = 40

        Private Sub New()
        End Sub

        ''' <summary>Page width and height in points (A4), turned for landscape.</summary>
        Friend Shared Function PageSize(ByVal options As PrintOptions) As SizeF
            If options.PaperOrientation = PaperOrientation.Landscape Then Return New SizeF(842, 595)
            Return New SizeF(595, 842)
        End Function

        ''' <summary>Left, top, right, bottom margins in points (twips / 20; half an inch when none are set).</summary>
        Friend Shared Function Margins(ByVal options As PrintOptions) As Single()
            Dim m = options.PageMargins
            If m.leftMargin = 0 AndAlso m.rightMargin = 0 AndAlso m.topMargin = 0 AndAlso m.bottomMargin = 0 Then
                Return New Single() {36, 36, 36, 36}
            End If
            Return New Single() {m.leftMargin / 20.0F, m.topMargin / 20.0F, m.rightMargin / 20.0F, m.bottomMargin / 20.0F}
        End Function

        Friend Shared Function Build(ByVal report As ReportDocument) As List(Of List(Of String))
            Dim size = PageSize(report.PrintOptions)
            Dim m = Margins(report.PrintOptions)
            Dim charsPerLine = Math.Max(20, CInt(Math.Floor((size.Width - m(0) - m(2)) / CharWidth)))
            Dim linesPerPage = Math.Max(5, CInt(Math.Floor((size.Height - m(1) - m(3)) / LineHeight)))

            Dim pages As New List(Of List(Of String))()
            Dim page As New List(Of String)()
            For Each source In Lines(report)
                Dim line As String = source
                Do
                    If page.Count = linesPerPage Then
                        pages.Add(page)
                        page = New List(Of String)()
                    End If
                    page.Add(If(line.Length > charsPerLine, line.Substring(0, charsPerLine), line))
                    line = If(line.Length > charsPerLine, line.Substring(charsPerLine), Nothing)
                Loop While line IsNot Nothing
            Next
            pages.Add(page)
            Return pages
        End Function

        ''' <summary>The report as text lines, before wrapping.</summary>
        Friend Shared Function Lines(ByVal report As ReportDocument) As List(Of String)
            Dim result As New List(Of String)()
            result.Add(report.Title())
            Dim tables = report.Tables()
            If tables.Length = 0 Then result.Add("(no data)")
            For Each table In tables
                result.Add("")
                result.Add(table.TableName)
                Dim rows = CurrentRows(table)
                Dim widths(table.Columns.Count - 1) As Integer
                For c = 0 To table.Columns.Count - 1
                    widths(c) = table.Columns(c).ColumnName.Length
                    For Each row In rows
                        widths(c) = Math.Max(widths(c), CellText(row(c)).Length)
                    Next
                    widths(c) = Math.Min(widths(c), MaxColumnWidth)
                Next
                Dim header As New List(Of String)()
                For c = 0 To table.Columns.Count - 1
                    header.Add(table.Columns(c).ColumnName.PadRight(widths(c)))
                Next
                result.Add(String.Join(" ", header).TrimEnd())
                result.Add(New String("-"c, Math.Max(1, result(result.Count - 1).Length)))
                For Each row In rows
                    Dim cells As New List(Of String)()
                    For c = 0 To table.Columns.Count - 1
                        cells.Add(CellText(row(c)).Replace(vbCr, " ").Replace(vbLf, " ").PadRight(widths(c)))
                    Next
                    result.Add(String.Join(" ", cells).TrimEnd())
                Next
            Next
            Return result
        End Function

        ''' <summary>The rows a report shows: all but deleted ones.</summary>
        Friend Shared Function CurrentRows(ByVal table As DataTable) As List(Of DataRow)
            Dim rows As New List(Of DataRow)()
            For Each row As DataRow In table.Rows
                If row.RowState <> DataRowState.Deleted Then rows.Add(row)
            Next
            Return rows
        End Function

        ''' <summary>A value as the report shows it.</summary>
        Friend Shared Function CellText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim bytes = TryCast(value, Byte())
            If bytes IsNot Nothing Then Return "(" & bytes.Length.ToString(CultureInfo.InvariantCulture) & " bytes)"
            If TypeOf value Is Date Then
                Dim d = DirectCast(value, Date)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString(CultureInfo.CurrentCulture))
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

    End Class

End Namespace
