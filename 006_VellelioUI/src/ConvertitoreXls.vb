Imports System.IO
Imports System.Text
Imports System.Globalization

''' <summary>
''' Converts a DataTable into an ".xls" file that Excel opens directly (the "Excel veloce" export
''' of FdSearchControl, FdVisualizzaDataset): an HTML table, one row per record under a header
''' row of column names. Like ConvertitoreCsv, Convert returns the full path written, "" when the
''' user declines to overwrite an existing file, or "-1" when the file cannot be created.
''' </summary>
Public Class ConvertitoreXls

    ''' <summary>Draws the cell borders of the table.</summary>
    Public ShowExcelTableBorder As Boolean = False

    ''' <summary>
    ''' pointAsDecimal writes numbers with "." as decimal separator, otherwise with the current
    ''' culture's.
    ''' </summary>
    Public Function Convert(ByVal oDataTable As DataTable, ByVal directoryPath As String, ByVal fileName As String, ByVal pointAsDecimal As Boolean) As String
        If Not fileName.ToUpper().EndsWith(".XLS") Then fileName += ".Xls"
        Dim filePathName As String = Path.Combine(directoryPath, fileName)
        If Not CheckEsistenzaFile.PossoScrivere(filePathName) Then Return ""
        Dim numberFormat As NumberFormatInfo = If(pointAsDecimal, CultureInfo.InvariantCulture.NumberFormat, CultureInfo.CurrentCulture.NumberFormat)
        Dim sb As New StringBuilder
        sb.AppendLine("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body>")
        sb.AppendLine(If(ShowExcelTableBorder, "<table border=""1"">", "<table>"))
        sb.Append("<tr>")
        For Each col As DataColumn In oDataTable.Columns
            sb.Append("<th>").Append(System.Net.WebUtility.HtmlEncode(col.ColumnName)).Append("</th>")
        Next
        sb.AppendLine("</tr>")
        For Each row As DataRow In oDataTable.Rows
            sb.Append("<tr>")
            For Each col As DataColumn In oDataTable.Columns
                Dim value As Object = row(col)
                Dim text As String
                If IsDBNull(value) Then
                    text = ""
                ElseIf TypeOf value Is IFormattable AndAlso (TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single) Then
                    text = CType(value, IFormattable).ToString(Nothing, numberFormat)
                Else
                    text = value.ToString
                End If
                sb.Append("<td>").Append(System.Net.WebUtility.HtmlEncode(text)).Append("</td>")
            Next
            sb.AppendLine("</tr>")
        Next
        sb.AppendLine("</table></body></html>")
        Try
            File.WriteAllText(filePathName, sb.ToString, Encoding.UTF8)
        Catch ex As Exception
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, ex.Message, False)
            Return "-1"
        End Try
        Return filePathName
    End Function

End Class
