' Stands in for Crystal Reports for .NET: the export formats of the stand-in, each in its plainest
' form. PDF: the report's pages as Courier text; Excel: an XML spreadsheet, one sheet a table;
' Word and RTF: RTF tables; HTML: HTML tables; CrystalReport (.rpt): the data as XML with schema.
Option Strict On

Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Friend NotInheritable Class ReportWriter

        Private Sub New()
        End Sub

        Friend Shared Sub Write(ByVal report As ReportDocument, ByVal format As ExportFormatType, ByVal fileName As String)
            Select Case format
                Case ExportFormatType.PortableDocFormat
                    File.WriteAllBytes(fileName, Pdf(report))
                Case ExportFormatType.Excel
                    Spreadsheet(report, fileName)
                Case ExportFormatType.WordForWindows, ExportFormatType.RichText
                    File.WriteAllText(fileName, Rtf(report), Encoding.ASCII)
                Case ExportFormatType.HTML32, ExportFormatType.HTML40
                    File.WriteAllText(fileName, Html(report, format), New UTF8Encoding(False))
                Case ExportFormatType.CrystalReport
                    ' The file is the report's tables as DataSet XML with schema, named after the
                    ' report title, not an .rpt report file that the Crystal Reports engine or
                    ' designer could open.
                    Dim ds As New DataSet(report.Title())
                    For Each table In report.Tables()
                        ds.Tables.Add(table.Copy())
                    Next
                    ds.WriteXml(fileName, XmlWriteMode.WriteSchema)
                Case Else
                    Throw New ArgumentException("Export format not supported: " & format.ToString(), "formatType")
            End Select
        End Sub

#Region " PDF "

        Private Shared Function Pdf(ByVal report As ReportDocument) As Byte()
            Dim size = ReportPages.PageSize(report.PrintOptions)
            Dim m = ReportPages.Margins(report.PrintOptions)
            Dim pages = report.Pages()
            ' Objects: 1 catalog, 2 page tree, 3 font, then a page and its content for each page.
            Dim objects As New List(Of String)()
            Dim kids As New List(Of String)()
            For i = 0 To pages.Count - 1
                kids.Add((4 + 2 * i).ToString(CultureInfo.InvariantCulture) & " 0 R")
            Next
            objects.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objects.Add("<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & pages.Count.ToString(CultureInfo.InvariantCulture) & " >>")
            objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            For i = 0 To pages.Count - 1
                Dim content As New StringBuilder()
                content.Append("BT /F1 ").Append(Num(ReportPages.FontSize)).Append(" Tf ").Append(Num(ReportPages.LineHeight)).Append(" TL ")
                content.Append(Num(m(0))).Append(" "c).Append(Num(size.Height - m(1) - ReportPages.FontSize)).Append(" Td").Append(vbLf)
                For Each line In pages(i)
                    content.Append("("c).Append(PdfText(line)).Append(") Tj T*").Append(vbLf)
                Next
                content.Append("ET")
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & Num(size.Width) & " " & Num(size.Height) & "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * i).ToString(CultureInfo.InvariantCulture) & " 0 R >>")
                objects.Add("<< /Length " & content.Length.ToString(CultureInfo.InvariantCulture) & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream")
            Next

            Dim doc As New StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)()
            For i = 0 To objects.Count - 1
                offsets.Add(doc.Length)
                doc.Append(i + 1).Append(" 0 obj").Append(vbLf).Append(objects(i)).Append(vbLf).Append("endobj").Append(vbLf)
            Next
            Dim xref = doc.Length
            doc.Append("xref").Append(vbLf).Append("0 ").Append(objects.Count + 1).Append(vbLf)
            doc.Append("0000000000 65535 f ").Append(vbLf)
            For Each offset In offsets
                doc.Append(offset.ToString("0000000000", CultureInfo.InvariantCulture)).Append(" 00000 n ").Append(vbLf)
            Next
            doc.Append("trailer").Append(vbLf).Append("<< /Size ").Append(objects.Count + 1).Append(" /Root 1 0 R >>").Append(vbLf)
            doc.Append("startxref").Append(vbLf).Append(xref).Append(vbLf).Append("%%EOF").Append(vbLf)
            ' Every character written is ASCII (PdfText escapes the rest), so lengths are byte counts.
            Return Encoding.ASCII.GetBytes(doc.ToString())
        End Function

        Private Shared Function Num(ByVal value As Single) As String
            Return value.ToString("0.##", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A PDF string literal body in WinAnsi: Latin-1 characters as octal escapes, others as '?'.</summary>
        Private Shared Function PdfText(ByVal text As String) As String
            Dim sb As New StringBuilder()
            For Each ch In text
                Dim code = AscW(ch)
                If ch = "\"c OrElse ch = "("c OrElse ch = ")"c Then
                    sb.Append("\"c).Append(ch)
                ElseIf code >= 32 AndAlso code < 127 Then
                    sb.Append(ch)
                ElseIf code >= 160 AndAlso code < 256 Then
                    sb.Append("\"c).Append(Convert.ToString(code, 8))
                ElseIf code < 32 Then
                    sb.Append(" "c)
                Else
                    sb.Append("?"c)
                End If
            Next
            Return sb.ToString()
        End Function

#End Region

#Region " Excel (XML spreadsheet) "

        Private Shared Sub Spreadsheet(ByVal report As ReportDocument, ByVal fileName As String)
            Const ns As String = "urn:schemas-microsoft-com:office:spreadsheet"
            Using w = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)})
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("Workbook", ns)
                w.WriteAttributeString("xmlns", "ss", Nothing, ns)
                Dim names As New List(Of String)()
                For Each table In report.Tables()
                    w.WriteStartElement("Worksheet", ns)
                    w.WriteAttributeString("Name", ns, SheetName(table.TableName, names))
                    w.WriteStartElement("Table", ns)
                    w.WriteStartElement("Row", ns)
                    For Each column As DataColumn In table.Columns
                        Cell(w, ns, "String", column.ColumnName)
                    Next
                    w.WriteEndElement()
                    For Each row In ReportPages.CurrentRows(table)
                        w.WriteStartElement("Row", ns)
                        For Each column As DataColumn In table.Columns
                            Dim value = row(column)
                            If value IsNot DBNull.Value AndAlso IsNumber(value) Then
                                Cell(w, ns, "Number", Convert.ToString(value, CultureInfo.InvariantCulture))
                            Else
                                Cell(w, ns, "String", ReportPages.CellText(value))
                            End If
                        Next
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    w.WriteEndElement()
                Next
                If names.Count = 0 Then
                    ' A workbook needs a sheet.
                    w.WriteStartElement("Worksheet", ns)
                    w.WriteAttributeString("Name", ns, "Report")
                    w.WriteElementString("Table", ns, "")
                    w.WriteEndElement()
                End If
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub Cell(ByVal w As XmlWriter, ByVal ns As String, ByVal type As String, ByVal text As String)
            w.WriteStartElement("Cell", ns)
            w.WriteStartElement("Data", ns)
            w.WriteAttributeString("Type", ns, type)
            w.WriteString(XmlText(text))
            w.WriteEndElement()
            w.WriteEndElement()
        End Sub

        Private Shared Function IsNumber(ByVal value As Object) As Boolean
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>A unique sheet name of at most 31 characters, without the characters Excel refuses.</summary>
        Private Shared Function SheetName(ByVal tableName As String, ByVal used As List(Of String)) As String
            Dim name As New StringBuilder()
            For Each ch In If(tableName, "")
                name.Append(If(":\/?*[]".IndexOf(ch) >= 0, "_"c, ch))
            Next
            Dim baseName = If(name.Length = 0, "Report", name.ToString())
            If baseName.Length > 28 Then baseName = baseName.Substring(0, 28)
            Dim result = baseName
            Dim n = 1
            While used.Contains(result.ToUpperInvariant())
                n += 1
                result = baseName & "_" & n.ToString(CultureInfo.InvariantCulture)
            End While
            used.Add(result.ToUpperInvariant())
            Return result
        End Function

        ''' <summary>Drops the control characters XML cannot hold.</summary>
        Private Shared Function XmlText(ByVal text As String) As String
            Dim sb As New StringBuilder(text.Length)
            For Each ch In text
                If AscW(ch) >= 32 OrElse ch = vbTab OrElse ch = vbCr OrElse ch = vbLf Then sb.Append(ch)
            Next
            Return sb.ToString()
        End Function

#End Region

#Region " RTF "

        Private Shared Function Rtf(ByVal report As ReportDocument) As String
            Dim width = If(report.PrintOptions.PaperOrientation = PaperOrientation.Landscape, 14000, 9600)
            Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs18" & vbCrLf)
            sb.Append("{\b\fs24 ").Append(RtfText(report.Title())).Append("}\par" & vbCrLf)
            For Each table In report.Tables()
                sb.Append("\par{\b ").Append(RtfText(table.TableName)).Append("}\par" & vbCrLf)
                Dim columns = table.Columns.Count
                If columns = 0 Then Continue For
                Dim rowDef As New StringBuilder("\trowd\trgaph60")
                For c = 1 To columns
                    rowDef.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx").Append(width * c \ columns)
                Next
                sb.Append(rowDef.ToString())
                For Each column As DataColumn In table.Columns
                    sb.Append("\pard\intbl{\b ").Append(RtfText(column.ColumnName)).Append("}\cell")
                Next
                sb.Append("\row" & vbCrLf)
                For Each row In ReportPages.CurrentRows(table)
                    sb.Append(rowDef.ToString())
                    For c = 0 To columns - 1
                        sb.Append("\pard\intbl ").Append(RtfText(ReportPages.CellText(row(c)))).Append("\cell")
                    Next
                    sb.Append("\row" & vbCrLf)
                Next
                sb.Append("\pard" & vbCrLf)
            Next
            sb.Append("}")
            Return sb.ToString()
        End Function

        Private Shared Function RtfText(ByVal text As String) As String
            Dim sb As New StringBuilder()
            For Each ch In text.Replace(vbCrLf, vbLf)
                Dim code = AscW(ch)
                If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    sb.Append("\"c).Append(ch)
                ElseIf ch = vbLf OrElse ch = vbCr Then
                    sb.Append("\line ")
                ElseIf code >= 32 AndAlso code < 128 Then
                    sb.Append(ch)
                ElseIf code >= 128 Then
                    ' \uN takes a signed 16-bit number, followed by the fallback character.
                    sb.Append("\u").Append(CShort(If(code > 32767, code - 65536, code))).Append("?"c)
                End If
            Next
            Return sb.ToString()
        End Function

#End Region

#Region " HTML "

        Private Shared Function Html(ByVal report As ReportDocument, ByVal format As ExportFormatType) As String
            Dim sb As New StringBuilder()
            If format = ExportFormatType.HTML32 Then
                sb.Append("<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 3.2 Final//EN"">")
            Else
                sb.Append("<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.01//EN"">")
            End If
            sb.Append(vbCrLf).Append("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""><title>")
            sb.Append(WebUtility.HtmlEncode(report.Title())).Append("</title></head><body>").Append(vbCrLf)
            sb.Append("<h1>").Append(WebUtility.HtmlEncode(report.Title())).Append("</h1>").Append(vbCrLf)
            For Each table In report.Tables()
                sb.Append("<h2>").Append(WebUtility.HtmlEncode(table.TableName)).Append("</h2>").Append(vbCrLf)
                sb.Append("<table border=""1""><tr>")
                For Each column As DataColumn In table.Columns
                    sb.Append("<th>").Append(WebUtility.HtmlEncode(column.ColumnName)).Append("</th>")
                Next
                sb.Append("</tr>").Append(vbCrLf)
                For Each row In ReportPages.CurrentRows(table)
                    sb.Append("<tr>")
                    For c = 0 To table.Columns.Count - 1
                        sb.Append("<td>").Append(WebUtility.HtmlEncode(ReportPages.CellText(row(c)))).Append("</td>")
                    Next
                    sb.Append("</tr>").Append(vbCrLf)
                Next
                sb.Append("</table>").Append(vbCrLf)
            Next
            sb.Append("</body></html>").Append(vbCrLf)
            Return sb.ToString()
        End Function

#End Region

    End Class

End Namespace
