' Stands in for Crystal Reports for .NET: printing of the stand-in. The report's pages (ReportPages)
' are drawn as Courier text through System.Drawing.Printing on the printer the report names (under
' Mono this reaches CUPS). Copies are laid out in the job itself, collated or not.
Option Strict On

Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Friend NotInheritable Class ReportPrinter

        Private Sub New()
        End Sub

        Friend Shared Sub Print(ByVal report As ReportDocument, ByVal copies As Integer, ByVal collated As Boolean, ByVal startPage As Integer, ByVal endPage As Integer)
            Dim pages = report.Pages()
            Dim first = If(startPage > 0, startPage, 1)
            Dim last = If(endPage > 0, Math.Min(endPage, pages.Count), pages.Count)
            ' The sequence of pages sent: 1 2 3 1 2 3 collated, 1 1 2 2 3 3 not.
            Dim sequence As New List(Of List(Of String))()
            If collated Then
                For c = 1 To Math.Max(1, copies)
                    For p = first To last
                        sequence.Add(pages(p - 1))
                    Next
                Next
            Else
                For p = first To last
                    For c = 1 To Math.Max(1, copies)
                        sequence.Add(pages(p - 1))
                    Next
                Next
            End If
            If sequence.Count = 0 Then Return

            Dim options = report.PrintOptions
            Using doc As New PrintDocument(), font As New Font(FontFamily.GenericMonospace, ReportPages.FontSize, GraphicsUnit.Point)
                doc.DocumentName = report.Title()
                doc.PrintController = New StandardPrintController()
                If Not String.IsNullOrEmpty(options.PrinterName) Then doc.PrinterSettings.PrinterName = options.PrinterName
                doc.DefaultPageSettings.Landscape = (options.PaperOrientation = PaperOrientation.Landscape)
                For Each size As System.Drawing.Printing.PaperSize In doc.PrinterSettings.PaperSizes
                    If size.Kind = PaperKind.A4 Then
                        doc.DefaultPageSettings.PaperSize = size
                        Exit For
                    End If
                Next
                ' Points to hundredths of an inch.
                Dim m = ReportPages.Margins(options)
                doc.DefaultPageSettings.Margins = New Margins(CInt(m(0) * 100 / 72), CInt(m(2) * 100 / 72), CInt(m(1) * 100 / 72), CInt(m(3) * 100 / 72))
                Dim index = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' Drawn in points, as laid out (margins are in hundredths of an inch).
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        Dim x As Single = e.MarginBounds.Left * 72.0F / 100
                        Dim y As Single = e.MarginBounds.Top * 72.0F / 100
                        For Each line In sequence(index)
                            e.Graphics.DrawString(line, font, Brushes.Black, x, y)
                            y += ReportPages.LineHeight
                        Next
                        index += 1
                        e.HasMorePages = index < sequence.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

    End Class

End Namespace
