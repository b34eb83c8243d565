Imports System.Globalization
Imports System.Threading
Imports Vellelio.UI.Common
Imports Xunit

''' <summary>
''' What the data-entry controls make of what the user types (date shortcuts, decimals, times),
''' in the Italian culture the programs run in.
''' </summary>
Public Class ControlsTests
    Implements IDisposable

    ''' <summary>
    ''' The field initializer runs before the constructor body, so this holds the culture from
    ''' before the switch to it-IT, and Dispose puts it back after each test.
    ''' </summary>
    Private ReadOnly _culture As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' Every expected string below relies on it-IT: a comma for decimals, a dot for thousands,
        ' and dd/MM/yyyy dates.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = _culture
    End Sub

    <Fact>
    Public Sub DateShortcutsBecomeDates()
        ' The shortcut "o" gives today's date.
        Assert.Equal(Today.ToShortDateString, Extension.FdParseDate("o", False))
        ' A day alone is that day of the current month; day and month are of the current year.
        Assert.Equal(New Date(Today.Year, Today.Month, 5).ToShortDateString, Extension.FdParseDate("5", False))
        Assert.Equal(New Date(Today.Year, 3, 5).ToShortDateString, Extension.FdParseDate("0503", False))
        ' Two-digit years pivot at 30.
        Assert.Equal("05/03/2029", Extension.FdParseDate("050329", False))
        Assert.Equal("05/03/1930", Extension.FdParseDate("050330", False))
        ' When the second argument is True, "ddMMyyyy HHmm" gives a date and a time with zero
        ' seconds.
        Assert.Equal("05/03/2024 12:30:00", Extension.FdParseDate("05032024 1230", True))
        Assert.Equal("", Extension.FdParseDate("zz", False))
        ' A second space between date and time makes the input unreadable, which gives the same
        ' empty result as "zz".
        Assert.Equal("", Extension.FdParseDate("05032024  1230", True))
    End Sub

    <Fact>
    Public Sub TimesAreReadFromDigits()
        ' Four digits can be read either way: "1230" becomes hours and minutes, but "4512" becomes
        ' 00:45:12, as minutes and seconds. Three digits, as in "930", take a one-digit hour.
        Assert.Equal("12:30:00", Extension.FdParseTime("1230"))
        Assert.Equal("00:45:12", Extension.FdParseTime("4512"))
        Assert.Equal("09:30:00", Extension.FdParseTime("930"))
        Dim box As New FdTimeBoxExt
        box.FdValue = New Date(2024, 1, 1, 8, 5, 9)
        Assert.Equal(8, box.FdHours)
        Assert.Equal(5, box.FdMinutes)
    End Sub

    <Fact>
    Public Sub DecimalsAreFormattedAndKeptInRange()
        ' The two asserts show the flags: the third argument adds the thousands dot, and the
        ' fourth pads the decimals to the scale (2).
        Assert.Equal("1.234,5", FdDecimalBoxExt.FdFormatText("1234,5", 2, True, False))
        Assert.Equal("1234,50", FdDecimalBoxExt.FdFormatText("1234,5", 2, False, True))
        Assert.Equal("", FdDecimalBoxExt.FdFormatText("abc", 2, False, False))
        ' With scale 2, "1,505" is over range because of its third decimal. "1000" is over range
        ' when the last argument is 5 but not when it is 18.
        Assert.False(FdDecimalBoxExt.FdIsOverRange("1,50", 2, 18))
        Assert.True(FdDecimalBoxExt.FdIsOverRange("1,505", 2, 18))
        Assert.True(FdDecimalBoxExt.FdIsOverRange("1000", 2, 5))

        Dim box As New FdDecimalBoxExt With {.FdScale = 2, .FdThousandsSeparator = True}
        ' With scale 2 the box rounds 1234.567 to 1234.57, and FdValue then returns the rounded
        ' value rather than the one assigned.
        box.FdValue = 1234.567D
        Assert.Equal("1.234,57", box.Text)
        Assert.Equal(1234.57D, box.FdValue)
    End Sub

    ''' <summary>A refused key over the whole selected value leaves the value.</summary>
    <Fact>
    Public Sub DecimalBoxKeepsItsValueOnARefusedKey()
        Using form As New Form
            Dim box As New FdDecimalBoxExt With {.FdScale = 2}
            form.Controls.Add(box)
            form.Show()
            box.FdValue = 12.5D
            box.SelectAll()
            Dim letter As New KeyPressEventArgs("a"c)
            ' Raise calls the protected OnKeyPress. The letter is marked handled, and the selected
            ' 12.5 stays in place.
            Raise(box, "OnKeyPress", letter)
            Assert.True(letter.Handled)
            Assert.Equal(12.5D, box.FdValue)
        End Using
    End Sub

    <Fact>
    Public Sub IntegerBoxReadsWholeNumbersOnly()
        Dim box As New FdIntegerBoxExt
        ' 42.9 is shown as "42", so the integer box truncates instead of rounding.
        box.FdValue = 42.9D
        Assert.Equal("42", box.Text)
        box.Text = "abc"
        ' Text that is not a number reads back as 0.
        Assert.Equal(0D, box.FdValue)
    End Sub

    ''' <summary>
    ''' The drop-down list of a text box under a saved layout that hides a column: each list column
    ''' shows its own column's values, and the up arrow on a list with no row selected does nothing.
    ''' </summary>
    <Fact>
    Public Sub DropDownListShowsTheColumnsOfItsLayout()
        Dim table As New DataTable("Negozi")
        table.Columns.Add("Negozio", GetType(Integer))
        table.Columns.Add("Descrizione", GetType(String))
        table.Rows.Add(7, "Centro")
        Dim config As New FdSearchConfiguration
        ' Only Descrizione is in the layout, so the list's first column must show "Centro" and not
        ' the Negozio value 7.
        config.ColumnConfigs.Add(New FdSearchConfiguration.ColumnConfig("Descrizione", "Descrizione", 120, 0))
        Using list As New FdDropDownTextBoxForm
            list.FdFill(table, config)
            Assert.Equal("Centro", list.lsvMain.Items(0).Text)
            ' Refilling with an empty clone leaves no rows. The up arrow that follows must only do
            ' nothing, so the test passes as long as nothing throws.
            list.FdFillTable(table.Clone)
            UIStandIn.Raise(list.lsvMain, "OnKeyUp", New KeyEventArgs(Keys.Up))
        End Using
    End Sub

    ''' <summary>Row fields to controls and back, and the rounding 009's timesheets use.</summary>
    <Fact>
    Public Sub RowFieldsMoveToControlsAndBack()
        Dim table As New DataTable
        table.Columns.Add("Attivo", GetType(Boolean))
        table.Columns.Add("Data", GetType(Date))
        Dim row = table.Rows.Add(True, New Date(2024, 3, 5))
        Dim check As New CheckBox
        Dim picker As New DateTimePicker
        Base.CheckBoxMoveValue(Base.DirectionEnum.FromRow, "Attivo", row, check)
        Base.DateTimePickerMoveValue(Base.DirectionEnum.FromRow, "Data", row, picker)
        Assert.True(check.Checked)
        Assert.Equal(New Date(2024, 3, 5), picker.Value.Date)
        check.Checked = False
        picker.Value = New Date(2025, 1, 2)
        Base.CheckBoxMoveValue(Base.DirectionEnum.ToRow, "Attivo", row, check)
        Base.DateTimePickerMoveValue(Base.DirectionEnum.ToRow, "Data", row, picker, True)
        Assert.False(CBool(row("Attivo")))
        Assert.Equal(New Date(2025, 1, 2), CDate(row("Data")))

        ' Zero cuts off extra digits (1.239 → 1.23, and 13/6 = 2.1666… → 2). Nove raises any
        ' remainder (1.231 → 1.24). Cinque rounds halves away from zero (1.235 → 1.24, −2.5 → −3).
        Assert.Equal(1.23D, MathClass.Arrotonda(1.239D, 2, MathClass.TipoArrotondamentoEnum.Zero))
        Assert.Equal(1.24D, MathClass.Arrotonda(1.231D, 2, MathClass.TipoArrotondamentoEnum.Nove))
        Assert.Equal(1.24D, MathClass.Arrotonda(1.235D, 2, MathClass.TipoArrotondamentoEnum.Cinque))
        Assert.Equal(-3D, MathClass.Arrotonda(-2.5D, 0, MathClass.TipoArrotondamentoEnum.Cinque))
        Assert.Equal(2D, MathClass.Arrotonda(13D / 6D, 0, MathClass.TipoArrotondamentoEnum.Zero))
    End Sub

End Class
