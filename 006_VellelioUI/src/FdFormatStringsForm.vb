' Fills three list views with sample numeric and date/time format strings next to the text each
' one produces, and lets the user copy a chosen format or pattern to the clipboard. The Load
' handler first copies the column headers of lsvNumericStandard into the other two lists (the date
' list without clhValue), then fills each list. Numeric rows go through FdAddListViewItemNumber,
' which formats the value with String.Format. Pressing btnCopia or double-clicking any list ends
' in copiaInClipboard, which reads the selected row of the list on the active tab and sets
' DialogResult to OK on success or None on failure.
Imports System.Globalization
Imports System.Collections.Specialized


Public Class FdFormatStringsForm
    Inherits FdExtensionBaseForm

    'Formattazione data ora
    ' http://www.codeproject.com/KB/applications/FormattingGlobalization.aspx

    Private Sub FdFormDateTimePattern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clh As ColumnHeader
        ' A fresh clone is made for each target list, so no header object is shared between two
        ' lists; the date list skips clhValue, so its rows hold only the pattern and the current
        ' time.
        For index As Integer = 0 To lsvNumericStandard.Columns.Count - 1
            clh = lsvNumericStandard.Columns(index).Clone
            lsvNumericCustom.Columns.Add(clh)
            If lsvNumericStandard.Columns(index) IsNot clhValue Then
                clh = lsvNumericStandard.Columns(index).Clone
                lsvDateTime.Columns.Add(clh)
            End If
        Next
        ' Filling runs only after the columns exist, so the sub-items added below line up with the
        ' copied headers.
        FdFillListViewNumberStandard()
        FdFillListViewNumberCustom()
        FdFillListViewDateTime()
    End Sub


    Private Sub FdFillListViewNumberStandard()

        ' The standard numeric format specifiers are C, D, E, F, G, N, P, and X. Each is discussed in a separate topic in the Numeric Format Strings topics. 
        ' Any other single letter (case insensitive) is interpreted as an unknown specifier.
        FdAddListViewItemNumber(lsvNumericStandard, "C", 12345.6789)  'Currency
        FdAddListViewItemNumber(lsvNumericStandard, "E", 12345.6789)  'Scientific (exponential)
        FdAddListViewItemNumber(lsvNumericStandard, "E10", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "e4", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "F", 12345.6789)  'Fixed point
        FdAddListViewItemNumber(lsvNumericStandard, "F0", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "F6", 12345.6789)
        FdAddListViewItemNumber(lsvNumericStandard, "G", 12345.6789)  'General
        FdAddListViewItemNumber(lsvNumericStandard, "G7", 12345.6789)
        ' G switches to scientific notation when the exponent is below -5, so 0.0000023 gives
        ' 2.3E-06, while 0.0023 stays fixed-point.
        FdAddListViewItemNumber(lsvNumericStandard, "G", 0.0000023)
        FdAddListViewItemNumber(lsvNumericStandard, "G", 0.0023)
        ' G2 keeps two significant digits, so 1234 becomes 1.2E+03.
        FdAddListViewItemNumber(lsvNumericStandard, "G2", 1234)
        FdAddListViewItemNumber(lsvNumericStandard, "G", Math.PI)
        FdAddListViewItemNumber(lsvNumericStandard, "N", 12345.6789)  'Number
        FdAddListViewItemNumber(lsvNumericStandard, "N4", 123456789)
        FdAddListViewItemNumber(lsvNumericStandard, "P", 0.126)  'Percent
        FdAddListViewItemNumber(lsvNumericStandard, "r", Math.PI)
        ' The explicit text shows 181342 as a VB hex literal in the first column; "x" gives 2c45e
        ' and "X8" pads to 0002C45E.
        FdAddListViewItemNumber(lsvNumericStandard, "x", 181342, "&H2C45E")  'Hexadecimal
        FdAddListViewItemNumber(lsvNumericStandard, "X", 181342, "&H2C45E")
        FdAddListViewItemNumber(lsvNumericStandard, "X8", 181342, "&H2C45E")
        FdAddListViewItemNumber(lsvNumericStandard, "x", 123456789)

    End Sub

    Private Sub FdFillListViewNumberCustom()

        ' http://msdn.microsoft.com/en-us/library/0c899ak8.aspx

        FdAddListViewItemNumber(lsvNumericCustom, "#,##0.00", "1.234,56", True)
        FdAddListViewItemNumber(lsvNumericCustom, "#,###", "1.234", True)
        FdAddListViewItemNumber(lsvNumericCustom, "#,##0", "1", True)
        FdAddListViewItemNumber(lsvNumericCustom, "#0", "1", True)

        FdAddListViewItemNumber(lsvNumericCustom, "#####", 123) 'Digit placeholder
        FdAddListViewItemNumber(lsvNumericCustom, "00000", 123)
        FdAddListViewItemNumber(lsvNumericCustom, "(###) ### - ####", 1234567890)

        FdAddListViewItemNumber(lsvNumericCustom, "#.##", 1.2) 'Decimal point
        FdAddListViewItemNumber(lsvNumericCustom, "0.00", 1.2, True)
        FdAddListViewItemNumber(lsvNumericCustom, "00.00", 1.2)

        FdAddListViewItemNumber(lsvNumericCustom, "#,#", 1234567890)  'group sepatattor
        ' Each comma just before the end of the integer part divides by 1000, so "#,," turns
        ' 1234567890 into 1235 and "#,,," into 1.
        FdAddListViewItemNumber(lsvNumericCustom, "#,,", 1234567890)
        FdAddListViewItemNumber(lsvNumericCustom, "#,,,", 1234567890)
        FdAddListViewItemNumber(lsvNumericCustom, "#,##0,,", 1234567890)

        FdAddListViewItemNumber(lsvNumericCustom, "#0.##%", 0.086) 'percent placeholder

        ' 86000 becomes 8.6E+4; "E+000" pads the exponent to three digits (8.6E+004), and "E-"
        ' shows a sign only for negative exponents.
        FdAddListViewItemNumber(lsvNumericCustom, "0.###E+0", 86000)  'exponent placeeholder
        FdAddListViewItemNumber(lsvNumericCustom, "0.###E+000", 86000)
        FdAddListViewItemNumber(lsvNumericCustom, "0.###E-000", 86000)

        FdAddListViewItemNumber(lsvNumericCustom, "[##-##-##]", 123456)  'literal string

        ' The section after the semicolon applies to negative values and replaces the minus sign,
        ' so -1234 shows as (1234).
        FdAddListViewItemNumber(lsvNumericCustom, "##;(##)", 1234) 'section separator
        FdAddListViewItemNumber(lsvNumericCustom, "##;(##)", -1234)

        ' The value is again a string, so the result column echoes it unchanged.
        FdAddListViewItemNumber(lsvNumericCustom, "#,##0.0..", "123.456,7..")  'qualsiasi altro carattere


    End Sub

    Private Sub FdFillListViewDateTime()

        'The standard date and time format specifiers are:
        'd ,D , f, F, g, G, m, M, o, c, r, s, t, T, u, U, y, Y.
        'Any other single alphabetic character is interpreted as a custom format specifier.

        Dim dtifo As New DateTimeFormatInfo()
        ' col records every pattern already listed, so a pattern that several standard specifiers
        ' share appears once, and a swapped pattern is never added twice.
        Dim col As New StringCollection
        Dim lvitem As ListViewItem
        Dim pattern As String
        Dim patternReplace As String

        Dim patternAll() As String
        ' A DateTimeFormatInfo built with New is culture-invariant, so these are the invariant
        ' patterns, such as MM/dd/yyyy, whatever the machine culture.
        patternAll = dtifo.GetAllDateTimePatterns()

        For index As Integer = 0 To patternAll.Length() - 1
            pattern = patternAll(index)
            If col.IndexOf(pattern) = -1 Then
                lvitem = lsvDateTime.Items.Add(pattern)
                ' The sample is the current time formatted with the current culture's month names
                ' and separators.
                lvitem.SubItems.Add(Now.ToString(pattern))
                col.Add(pattern)
                ' http://msdn.microsoft.com/en-us/library/8s4e11a5.aspx
                If pattern.IndexOf("MM/dd") <> -1 Then
                    ' Each month-first pattern also gets a day-first variant; for example
                    ' MM/dd/yyyy HH:mm becomes dd/MM/yyyy HH:mm, which the check below highlights.
                    patternReplace = pattern.Replace("MM/dd", "dd/MM")
                    If col.IndexOf(patternReplace) = -1 Then
                        lvitem = lsvDateTime.Items.Add(patternReplace)
                        lvitem.SubItems.Add(Now.ToString(patternReplace))
                        If patternReplace = "dd/MM/yyyy" Or patternReplace = "dd/MM/yyyy HH:mm" Or patternReplace = "dd/MM/yyyy HH:mm:ss" Then
                            lvitem.BackColor = Color.PeachPuff
                        End If
                        col.Add(patternReplace)
                    End If
                End If
            End If
        Next


    End Sub


    Private Sub FdAddListViewItemNumber(ByVal listView As ListView, ByVal format As String, ByVal value As Object, Optional ByVal colorato As Boolean = False)
        ' The default display text is the value's own ToString, so value must not be Nothing.
        FdAddListViewItemNumber(listView, format, value, value.ToString, colorato)
    End Sub

    Private Sub FdAddListViewItemNumber(ByVal listView As ListView, ByVal format As String, ByVal value As Object, ByVal textValue As String, Optional ByVal colorato As Boolean = False)
        Dim lvitem As ListViewItem
        lvitem = listView.Items.Add(textValue)
        lvitem.SubItems.Add(format)
        ' The format is placed inside a composite item, so the result equals formatting value with
        ' that specifier under the current culture.
        lvitem.SubItems.Add(String.Format("{0:" & format & "}", value))
        If colorato Then
            lvitem.BackColor = Color.PeachPuff
        End If
    End Sub

    Private Sub btnCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopia.Click
        copiaInClipboard()
    End Sub

    Private Sub lsvNumericCustom_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvNumericCustom.DoubleClick
        copiaInClipboard()
    End Sub

    Private Sub lsvNumericStandard_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvNumericStandard.DoubleClick
        copiaInClipboard()
    End Sub

    Private Sub lsvDateTime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvDateTime.DoubleClick
        copiaInClipboard()
    End Sub

    Private Sub copiaInClipboard()
        Try
            ' Numeric tabs copy sub-item 1, the format string; the date tab copies sub-item 0, the
            ' pattern, since that list has no value column.
            If tbcStringFormats.SelectedTab Is tbpNumericStandard Then
                Clipboard.SetDataObject(lsvNumericStandard.SelectedItems.Item(0).SubItems.Item(1).Text)
            ElseIf tbcStringFormats.SelectedTab Is tbpNumericCustom Then
                Clipboard.SetDataObject(lsvNumericCustom.SelectedItems.Item(0).SubItems.Item(1).Text)
            ElseIf tbcStringFormats.SelectedTab Is tbpDateTime Then
                Clipboard.SetDataObject(lsvDateTime.SelectedItems.Item(0).SubItems.Item(0).Text)
            End If
            ' When the form is shown as a dialog, setting OK closes it after a successful copy.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            ' With no selected row, SelectedItems.Item(0) throws and lands here together with
            ' clipboard failures; setting None keeps the form open so the user can retry.
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Information(Me, Traduci("Non è stata selezionata la riga da cui copiare") & CrLf() & _
                                  Traduci("Oppure è fallita la copia del contenuto del campo negli 'Appunti'") & CrLfDoppio() & _
                                  Traduci("Il testo dell'errore è:") & CrLf() & _
                                  ex.Message)
            DialogResult = DialogResult.None

        End Try
    End Sub
End Class
