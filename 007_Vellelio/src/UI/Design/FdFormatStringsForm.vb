' Shows a reference of .NET format strings with live sample output. On load, the column headers of
' lsvNumericStandard are copied into the other two list views. Three lists are then filled:
' standard numeric formats, custom numeric formats, and every date/time pattern applied to the
' current time. Each numeric row holds the sample value's text, the format string, and the
' String.Format result, so the output follows the current culture.
Imports System.Globalization
Imports Microsoft.VisualBasic

Namespace UI.Design
Partial Friend Class FdFormatStringsForm

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub FdFormDateTimePattern_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ColHeader As ColumnHeader

        'Llena los encabezados de columna para los listview
        For i As Integer = 0 To lsvNumericStandard.Columns.Count - 1
            ' Each header is cloned again for each target list, so no list shares header objects
            ' with lsvNumericStandard.
            ColHeader = CType(lsvNumericStandard.Columns.Item(i).Clone(), ColumnHeader)
            lsvNumericCustom.Columns.Add(ColHeader)
            ' The date/time list leaves out clhValue, because its rows carry only a pattern and
            ' its result.
            If lsvNumericStandard.Columns.Item(i) IsNot clhValue Then
                ColHeader = CType(lsvNumericStandard.Columns.Item(i).Clone(), ColumnHeader)
                lsvDateTime.Columns.Add(ColHeader)
            End If
        Next

        'Llena los listview
        FdFillListViewNumberStandard()
        FdFillListViewNumberCustom()
        FdFillListViewDateTime()

    End Sub

    Private Sub FdFillListViewNumberStandard()
        ' Values are passed as Object, so they keep their literal types. "D" accepts only integral
        ' types, which is why its rows use 12345 and not 12345.6789.
        FdAddListViewItemNumber(lsvNumericStandard, "C", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "D", 12345)
        FdAddListViewItemNumber(lsvNumericStandard, "D8", 12345)
        FdAddListViewItemNumber(lsvNumericStandard, "E", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "E10", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "e4", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "F", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "F0", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "F6", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "G", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "G7", 12345.6789)
        ' G switches to scientific notation for small values, so 0.0000023 shows as 2.3E-06 while
        ' 0.0023 stays 0.0023.
        FdAddListViewItemNumber(lsvNumericStandard, "G", 0.0000023)
        FdAddListViewItemNumber(lsvNumericStandard, "G", 0.0023)
        FdAddListViewItemNumber(lsvNumericStandard, "G2", 1234)
        FdAddListViewItemNumber(lsvNumericStandard, "G", Math.PI)
        FdAddListViewItemNumber(lsvNumericStandard, "N", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "N4", 123456789)
        FdAddListViewItemNumber(lsvNumericStandard, "P", 0.126)
        FdAddListViewItemNumber(lsvNumericStandard, "r", Math.PI)
        ' The value column shows VB hex text. 181342 is 0x2C45E, so "X" gives 2C45E and "X8" gives
        ' 0002C45E.
        FdAddListViewItemNumber(lsvNumericStandard, "x", 181342, "&H2C45E")
        FdAddListViewItemNumber(lsvNumericStandard, "X", 181342, "&H2C45E")
        FdAddListViewItemNumber(lsvNumericStandard, "X8", 181342, "&H2C45E")
        ' With no text given, the value column shows decimal 123456789, and the result is 75bcd15.
        FdAddListViewItemNumber(lsvNumericStandard, "x", 123456789)
    End Sub

    Private Sub FdFillListViewNumberCustom()
        FdAddListViewItemNumber(lsvNumericCustom, "#####", 123)
        FdAddListViewItemNumber(lsvNumericCustom, "00000", 123)
        FdAddListViewItemNumber(lsvNumericCustom, "(###) ### - ####", 1234567890)
        FdAddListViewItemNumber(lsvNumericCustom, "#.##", 1.2)
        FdAddListViewItemNumber(lsvNumericCustom, "0.00", 1.2)
        FdAddListViewItemNumber(lsvNumericCustom, "00.00", 1.2)
        FdAddListViewItemNumber(lsvNumericCustom, "#,#", 1234567890)
        ' Each comma before the decimal point divides by 1000. "#,," gives 1235 and "#,,," gives
        ' 1.
        FdAddListViewItemNumber(lsvNumericCustom, "#,,", 1234567890)
        FdAddListViewItemNumber(lsvNumericCustom, "#,,,", 1234567890)
        FdAddListViewItemNumber(lsvNumericCustom, "#,##0,,", 1234567890)
        FdAddListViewItemNumber(lsvNumericCustom, "#0.##%", 0.086)
        FdAddListViewItemNumber(lsvNumericCustom, "0.###E+0", 86000)
        FdAddListViewItemNumber(lsvNumericCustom, "0.###E+000", 86000)
        FdAddListViewItemNumber(lsvNumericCustom, "0.###E-000", 86000)
        FdAddListViewItemNumber(lsvNumericCustom, "[##-##-##]", 123456)
        ' With the section separator, 1234 prints as 1234 and -1234 prints as (1234), with no
        ' minus sign.
        FdAddListViewItemNumber(lsvNumericCustom, "##;(##)", 1234)
        FdAddListViewItemNumber(lsvNumericCustom, "##;(##)", -1234)
    End Sub

    Private Sub FdAddListViewItemNumber(ByVal listView As ListView, ByVal format As String, ByVal value As Object)
        ' The value column shows value.ToString() with the current culture.
        FdAddListViewItemNumber(listView, format, value, value.ToString())
    End Sub

    Private Sub FdAddListViewItemNumber(ByVal listView As ListView, ByVal format As String, ByVal value As Object, ByVal textValue As String)
        Dim Item As ListViewItem = listView.Items.Add(textValue)
        Item.SubItems.Add(format)
        ' The format is spliced into a {0:...} item, so "N4" on 123456789 gives 123,456,789.0000
        ' under en-US.
        Item.SubItems.Add(String.Format("{0:" & format & "}", value))
    End Sub

    Private Sub FdFillListViewDateTime()
        ' A new DateTimeFormatInfo is culture-independent, so the listed patterns are the
        ' invariant ones, while Now.ToString renders them with the current culture.
        Dim formatInfo As DateTimeFormatInfo = New DateTimeFormatInfo()
        Dim Item As ListViewItem
        For Each pattern As String In formatInfo.GetAllDateTimePatterns()
            Item = lsvDateTime.Items.Add(pattern)
            Item.SubItems.Add(Now.ToString(pattern))
        Next
    End Sub

End Class
End Namespace
