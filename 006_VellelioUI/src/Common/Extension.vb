' Turns shorthand typed into date and time fields into culture-formatted strings, fills new
' DataRows with per-type defaults, renders elapsed time spans as text in three styles, matches
' free text against a quote-aware search filter, and raises a form's window through a native call.
' FdParseDate splits off an optional time part and hands it to FdParseTime, so both follow one
' convention: a rejected input yields String.Empty rather than an exception. The date shortcuts
' read either the current day or the Env work date. Beyond that, the only module-level state is
' two Friend fields.
Imports System.Web.UI
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.ComponentModel

Imports Vellelio.Configuration
Imports DB.SelveLia
Imports Vellelio.UI.WinForms
Imports Vellelio.UI.Common

Namespace Common
	''' <summary>
	''' As a Module, its members are shared, and the ones marked Extension can be called as methods
	''' on String and Form values wherever the Common namespace is imported.
	''' </summary>
	Public Module Extension

        ''' <summary>
        ''' Native user32 entry point used only by FdBringWindowToTop; SetLastError lets a caller
        ''' read the Win32 error after a failed call.
        ''' </summary>
        <DllImport("user32", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
      Private Function BringWindowToTop(ByVal hwnd As IntPtr) As Long
        End Function

        Friend DeleteConfigurationHeader As String = "*DELETE* "
        ''' <summary>
        ''' A single Font instance created once and shared by every user of the field, so disposing
        ''' or altering it in one place affects all of them.
        ''' </summary>
        Friend MultilineEditorFont As New Font("Verdana", 14, FontStyle.Regular)

        ''' <summary>
        ''' Accepts a full date, a numeric shorthand (d, dd, ddmm, ddmmyy, ddmmyyyy) or a one-letter
        ''' keyword. When timeAllowed is true, one space and a time may follow. Returns the short
        ''' date string, plus the time when one was given, or String.Empty when any part cannot be
        ''' read. dateString must not be Nothing.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension()> Public Function FdParseDate(ByVal dateString As String, ByVal timeAllowed As Boolean) As String
            Dim TimeExclusion As String = ""
            If timeAllowed Then
                ' Only a single space is accepted as the date/time separator; a double space, or
                ' more than two space-separated parts, rejects the whole input.
                If dateString.IndexOf("  ") <> -1 Then Return String.Empty
                Dim temp() As String = dateString.Split(" ")
                If temp.Length > 2 Then Return String.Empty
                dateString = temp(0)
                TimeExclusion = ""
                If temp.Length > 1 Then TimeExclusion = temp(1)
            End If

            Dim oggi As Date
            ' Numeric shortcuts are resolved against oggi: the Env work date when the work date
            ' may be changed, otherwise the real current day. The "w" keyword below uses the work
            ' date in either case.
            If Not Env.WorkdateAllowChange Then
                oggi = Today
            Else
                oggi = Env.Workdate
            End If

            Dim newDate As Date
            If dateString.ToLower = "w" Then
                newDate = Env.Workdate
            ElseIf dateString.ToLower = "o" OrElse dateString.ToLower = "t" Then
                newDate = Today
            ElseIf dateString.ToLower = "a" OrElse dateString.ToLower = "n" Then
                newDate = Now
                ' With times allowed, any typed time is replaced by the clock time, so "n 10"
                ' still returns the present moment.
                If timeAllowed Then TimeExclusion = newDate.ToString("HH:mm:ss")
            ElseIf (IsNumeric(dateString) AndAlso (dateString.Length = 1 OrElse dateString.Length = 2)) Then
                ' Day-only form: subtracting oggi.Day gives the last day of the previous month,
                ' and the typed day counts forward from there. With oggi on the 20th, "5" lands on
                ' the 5th of the same month. "0" gives the previous month's last day, and a day
                ' past the month's end rolls over, so "31" in a 30-day month gives the 1st of the
                ' next month.
                Dim day As Integer = dateString
                Dim firstDayOfMonth As Date = oggi.AddDays(-oggi.Day)
                newDate = firstDayOfMonth.AddDays(day)
            ElseIf (IsNumeric(dateString) AndAlso dateString.Length = 4) Then
                ' ddmm form: the anchor is the 31st of the previous year's last month.
                ' AddMonths(month - 1) clamps that 31st to the last day of month - 1, so adding
                ' day lands on that day of the typed month. For example, "0503" becomes the 5th of
                ' the third month of oggi's year, in leap and common years alike.
                Dim day As Integer = dateString.Substring(0, 2)
                Dim month As Integer = dateString.Substring(2, 2)
                Dim firstDayOfYear As Date = oggi.AddDays(-oggi.DayOfYear)
                newDate = firstDayOfYear.AddMonths(month - 1).AddDays(day)
            ElseIf (IsNumeric(dateString) AndAlso dateString.Length = 6) Then
                Dim day As Integer = dateString.Substring(0, 2)
                Dim month As Integer = dateString.Substring(2, 2)
                ' Two-digit years pivot at 30: "29" means 2029 and "30" means 1930.
                Dim year As Integer = dateString.Substring(4, 2)
                If year < 30 Then
                    year = year + 2000
                Else
                    year = year + 1900
                End If
                Dim firstDayOfYear As Date = oggi.AddDays(-oggi.DayOfYear)
                ' Shifting the previous-year anchor by year - oggi.Year moves it to the last day
                ' before the typed year; months and days are then added as in the ddmm case. So
                ' "010295" gives the 1st of the second month of 1995.
                newDate = firstDayOfYear.AddYears(year - oggi.Year).AddMonths(month - 1).AddDays(day)
            ElseIf (IsNumeric(dateString) AndAlso dateString.Length = 8) Then
                Dim day As Integer = dateString.Substring(0, 2)
                Dim month As Integer = dateString.Substring(2, 2)
                ' Same as the six-digit form, except the year is taken whole from the last four
                ' digits, with no century pivot.
                Dim year As Integer = dateString.Substring(4, 4)
                Dim firstDayOfYear As Date = oggi.AddDays(-oggi.DayOfYear)
                newDate = firstDayOfYear.AddYears(year - oggi.Year).AddMonths(month - 1).AddDays(day)
            ElseIf IsDate(dateString) Then
                ' Any other text is left to the VB conversion, which reads it with the current
                ' culture's date format.
                newDate = dateString
            Else
                newDate = Nothing
            End If

            ' An unrecognised input leaves newDate at Nothing, which for Date is its minimum
            ' value; any branch that produces that value is treated as a failure too.
            If newDate = Nothing Then
                Return String.Empty
            End If

            If timeAllowed Then
                If TimeExclusion <> String.Empty Then
                    ' The time part is validated on its own; an unreadable time rejects the whole
                    ' entry rather than returning the date alone.
                    Dim timeString As String = FdParseTime(TimeExclusion)
                    If timeString = String.Empty Then
                        Return String.Empty
                    End If
                    Return newDate.ToShortDateString & " " & timeString
                Else
                    Return newDate.ToShortDateString
                End If
            End If
            Return newDate.ToShortDateString
        End Function

        ''' <summary>
        ''' Normalises a typed time to hours, minutes and optional seconds, joined by the culture's
        ''' time separator, or returns String.Empty. Input is "n" for now, separator-free digits, or
        ''' separator-delimited numeric parts. timeString must not be Nothing.
        ''' </summary>
        Public Function FdParseTime(ByVal timeString As String, Optional ByVal visualizeSeconds As Boolean = True) As String
            Dim cultureTimeSeparator As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator
            Dim ritorno As String = String.Empty

            If timeString.ToLower = "n" Then
                If visualizeSeconds Then
                    ' The keyword uses the culture's long or short time pattern rather than the
                    ' zero-padded form built for the other inputs.
                    ritorno = Now.ToLongTimeString
                Else
                    ritorno = Now.ToShortTimeString
                End If
            ElseIf IsNumeric(timeString.Replace(cultureTimeSeparator, "")) Then
                ' The numeric test above ignores separators, so "9:30" passes it; this check then
                ' routes input with and without a separator to different parsers.
                If timeString.IndexOf(cultureTimeSeparator.ToCharArray) = -1 Then
                    ' Separator-free input of up to six digits is expanded to exactly six digits,
                    ' HHMMSS. A leading pair above 23 is read as minutes rather than hours. Longer
                    ' digit strings produce nothing.
                    If timeString.Length <= 6 Then
                        ' "9" becomes "09" and then "090000", i.e. 09:00:00.
                        If timeString.Length = 1 Then
                            timeString = timeString.PadLeft(2, "0")
                            timeString = timeString.PadRight(6, "0")
                        ElseIf timeString.Length = 2 Then
                            ' "14" is taken as hours ("140000"). "45" cannot be an hour, so it
                            ' becomes "004500", i.e. 00:45:00.
                            If CInt(timeString.Substring(0, 2)) <= 23 Then
                                timeString = timeString.PadLeft(2, "0")
                                timeString = timeString.PadRight(6, "0")
                            Else
                                timeString = timeString.PadLeft(4, "0")
                                timeString = timeString.PadRight(6, "0")
                            End If
                        ElseIf timeString.Length = 3 Then
                            ' "145" starts with a valid hour, so its last digit is a one-digit
                            ' minute: "1405", then "140500". "930" does not, and becomes "093000",
                            ' i.e. 09:30:00.
                            If CInt(timeString.Substring(0, 2)) <= 23 Then
                                timeString = timeString.Substring(0, 2) & "0" & timeString.Substring(2, 1)
                                timeString = timeString.PadRight(6, "0")
                            Else
                                timeString = timeString.PadLeft(4, "0")
                                timeString = timeString.PadRight(6, "0")
                            End If
                        ElseIf timeString.Length = 4 Then
                            ' "1430" becomes "143000"; "4530" is padded on the left to "004530",
                            ' i.e. 00:45:30.
                            If CInt(timeString.Substring(0, 2)) <= 23 Then
                                timeString = timeString.PadRight(6, "0")
                            Else
                                timeString = timeString.PadLeft(6, "0")
                            End If
                        ElseIf timeString.Length = 5 Then
                            ' With a valid hour, a minute pair up to 59 leaves a one-digit second
                            ' ("14305" becomes "143005"). A larger pair means a one-digit minute
                            ' ("14605" becomes "140605", i.e. 14:06:05). An invalid hour pads on
                            ' the left: "93015" becomes "093015".
                            If CInt(timeString.Substring(0, 2)) <= 23 Then
                                If CInt(timeString.Substring(2, 2)) <= 59 Then
                                    timeString = timeString.Substring(0, 4) & "0" & timeString.Substring(4, 1)
                                Else
                                    timeString = timeString.Substring(0, 2) & "0" & timeString.Substring(2, 3)
                                    timeString = timeString.PadRight(6, "0")
                                End If
                            Else
                                timeString = timeString.PadLeft(6, "0")
                            End If
                        End If

                        If IsNumeric(timeString.Substring(0, 2)) AndAlso IsNumeric(timeString.Substring(2, 2)) AndAlso IsNumeric(timeString.Substring(4, 2)) Then
                            Dim hh As Integer = timeString.Substring(0, 2)
                            Dim mm As Integer = timeString.Substring(2, 2)
                            Dim ss As Integer = timeString.Substring(4, 2)

                            ' Any field out of range after expansion yields String.Empty. For
                            ' example, "2560" pads to "002560", and 60 seconds fails the check.
                            If hh <= 23 AndAlso mm <= 59 AndAlso ss <= 59 Then
                                ritorno = hh.ToString("00") & cultureTimeSeparator & mm.ToString("00")
                                If visualizeSeconds Then
                                    ritorno &= cultureTimeSeparator & ss.ToString("00")
                                End If
                            End If
                        End If
                    End If
                ElseIf timeString.Length >= 4 AndAlso timeString.Length <= 9 Then
                    ' With a separator, only four to nine characters are accepted, so short forms
                    ' such as "9:5" return String.Empty.
                    Dim temp() As String = timeString.Split(cultureTimeSeparator.ToCharArray)
                    ' Every part must be numeric, and hours and minutes are bounds-checked. "9:05"
                    ' gives "09:05:00", while "24:00" gives String.Empty.
                    If temp.Length > 1 Then
                        Dim timeIsNumeric As Boolean = True
                        For i As Integer = 0 To temp.Length - 1
                            If Not IsNumeric(temp(i)) Then
                                timeIsNumeric = False
                                Exit For
                            End If
                        Next

                        If timeIsNumeric Then
                            Dim hh As Integer = temp(0)
                            Dim mm As Integer = temp(1)

                            If hh <= 23 AndAlso mm <= 59 Then
                                ritorno = hh.ToString("00") & cultureTimeSeparator & mm.ToString("00")
                                If visualizeSeconds Then
                                    Dim ss As Integer
                                    ' Seconds come from the third part only. A value above 59
                                    ' becomes 0 instead of rejecting the time, and parts after the
                                    ' third are ignored.
                                    If temp.Length >= 3 Then
                                        If CInt(temp(2)) <= 59 Then
                                            ss = temp(2)
                                        Else
                                            ss = 0
                                        End If
                                    Else
                                        ss = 0
                                    End If
                                    ritorno &= cultureTimeSeparator & ss.ToString("00")
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            If ritorno = String.Empty Then
                Return String.Empty
            End If
            Return ritorno
        End Function

        ''' <summary>
        ''' Raises the form's window through the native call; any exception is discarded, so the
        ''' caller never sees a failure.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension()> Public Sub FdBringWindowToTop(ByVal frm As Form)
            Try
                BringWindowToTop(frm.Handle)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Creates a row with the table's schema via NewRow, without adding it to the table, and
        ''' gives each column a type default: "" for strings, 0 for numerics, Date.MinValue for
        ''' dates, a fresh Guid, and False for Booleans. When the flag is true, only columns with
        ''' AllowDBNull false are set; the rest keep their column default.
        ''' </summary>
        Public Function FdTable_ReturnRow_WithAllFieldsFilled(ByVal tabella As DataTable, Optional ByVal soloCampiCheNonAmmettonoNULL As Boolean = False) As DataRow
            Dim riga As DataRow = tabella.NewRow
            Dim insertCampoInScrittura As Boolean
            For Each campo As DataColumn In tabella.Columns
                insertCampoInScrittura = True
                If soloCampiCheNonAmmettonoNULL Then
                    If campo.AllowDBNull Then insertCampoInScrittura = False
                End If

                If insertCampoInScrittura Then
                    If campo.DataType Is GetType(String) Then
                        riga(campo.ColumnName) = ""
                    ElseIf campo.DataType Is GetType(Int32) Then
                        riga(campo.ColumnName) = 0
                    ElseIf campo.DataType Is GetType(Short) Then
                        riga(campo.ColumnName) = 0
                    ElseIf campo.DataType Is GetType(Integer) Then
                        riga(campo.ColumnName) = 0
                    ElseIf campo.DataType Is GetType(Long) Then
                        riga(campo.ColumnName) = 0
                    ElseIf campo.DataType Is GetType(Decimal) Then
                        riga(campo.ColumnName) = 0
                    ElseIf campo.DataType Is GetType(Double) Then
                        riga(campo.ColumnName) = 0
                    ElseIf campo.DataType Is GetType(DateTime) Then
                        riga(campo.ColumnName) = Date.MinValue
                    ElseIf campo.DataType Is GetType(Date) Then
                        riga(campo.ColumnName) = Date.MinValue
                    ElseIf campo.DataType Is GetType(Guid) Then
                        ' Each call generates a new Guid, so rows built this way never share a
                        ' value in that column.
                        riga(campo.ColumnName) = Guid.NewGuid
                    ElseIf campo.DataType Is GetType(Boolean) Then
                        riga(campo.ColumnName) = False
                    Else
                        ' For an unlisted type such as Byte(), the message is shown and the loop
                        ' goes on, so the row is still returned with that column left at its
                        ' default.
                        MsgBox_Fatto.Stop(Nothing, Traduci("Errore in funzione 'FdTable_ReturnRow_WithAllFieldsFilled' tipo di dato non gestito"), True)
                    End If
                End If
            Next
            Return riga
        End Function

        ''' <summary>
        ''' Subtracts dtInizio from dtFine and returns the translated notice only when the span
        ''' exceeds 24 hours; exactly 24 hours, shorter spans and negative spans all give "".
        ''' </summary>
        Public Function FdGetTimeBetweenDateOLD(ByVal dtInizio As Date, ByVal dtFine As Date) As String
            Dim periodoConsiderato As New TimeSpan(dtFine.Ticks - dtInizio.Ticks)

            If periodoConsiderato.Ticks > TimeSpan.FromHours(24).Ticks Then
                Return Traduci("Superiore a 24 ore")
            Else
                Return ""
            End If
        End Function

        ''' <summary>
        ''' Each Description shows what the format produces for 1 day, 2 hours, 3 minutes, 4 seconds
        ''' and 567 ms, with seconds and milliseconds shown.
        ''' </summary>
        Public Enum TimeFormatEnum
            <Description("1 giorno, 2 ore, 3 minuti, 4 secondi e 567 millisecondi")> LetteraleEsteso = 0
            <Description("1g 2h 3m 4s 567 ms")> LetteraleRidotto = 1
            <Description("1.2:3:4.567")> Numerico = 2
        End Enum

        ''' <summary>
        ''' Builds the text unit by unit, from days down to milliseconds. Leading zero units are
        ''' omitted until the first non-zero unit; after that every unit is written even when zero,
        ''' and trailing separators are trimmed at the end. For 5 minutes exactly in
        ''' LetteraleRidotto with default flags, hours are skipped, "5m " and "0s " are added, and
        ''' the trim gives "5m 0s".
        ''' </summary>
        Public Function FdGetTimeElapsedInString(ByVal startDate As DateTime, _
                                                        ByVal endDate As DateTime, _
                                                        ByVal format As Common.Extension.TimeFormatEnum, _
                                                        Optional ByVal showSeconds As Boolean = True, _
                                                        Optional ByVal showMilliseconds As Boolean = False) As String
            Dim ritorno As String = ""
            Dim diffTimespan As TimeSpan = TimeSpan.FromTicks(endDate.Ticks - startDate.Ticks)


            ' The singular word is used only for exactly one day, any larger count takes the
            ' plural, and TimeSpan.Days counts whole days, so long spans still print as a day
            ' count.
            If diffTimespan.Days = 1 Then
                ritorno = diffTimespan.Days.ToString
                Select Case format
                    Case TimeFormatEnum.LetteraleEsteso
                        ritorno &= " giorno, "
                    Case TimeFormatEnum.LetteraleRidotto
                        ritorno &= "g "
                    Case TimeFormatEnum.Numerico
                        ritorno &= "."
                End Select
            ElseIf diffTimespan.Days > 1 Then
                ritorno = diffTimespan.Days.ToString
                Select Case format
                    Case TimeFormatEnum.LetteraleEsteso
                        ritorno &= " giorni, "
                    Case TimeFormatEnum.LetteraleRidotto
                        ritorno &= "g "
                    Case TimeFormatEnum.Numerico
                        ritorno &= "."
                End Select
            End If
            If diffTimespan.Hours = 1 Then
                ritorno &= diffTimespan.Hours.ToString
                Select Case format
                    Case TimeFormatEnum.LetteraleEsteso
                        ritorno &= " ora, "
                    Case TimeFormatEnum.LetteraleRidotto
                        ritorno &= "h "
                    Case TimeFormatEnum.Numerico
                        ritorno &= ":"
                End Select
            ElseIf diffTimespan.Hours <> 0 Or ritorno <> "" Then
                ' The ritorno test keeps a zero hour once days were written: 1 day and 3 minutes
                ' in LetteraleEsteso with default flags prints "1 giorno, 0 ore, 3 minuti e 0
                ' secondi".
                ritorno &= diffTimespan.Hours.ToString
                Select Case format
                    Case TimeFormatEnum.LetteraleEsteso
                        ritorno &= " ore, "
                    Case TimeFormatEnum.LetteraleRidotto
                        ritorno &= "h "
                    Case TimeFormatEnum.Numerico
                        ritorno &= ":"
                End Select
            End If
            ' When minutes are the last unit shown, the trailing ", " is swapped for " e " so the
            ' final unit is joined that way: 2 h 3 m gives "2 ore e 3 minuti" after the final
            ' trim.
            If Not showSeconds AndAlso ritorno <> "" AndAlso format = TimeFormatEnum.LetteraleEsteso Then
                ritorno = ritorno.TrimEnd(", ".ToCharArray)
                ritorno &= " e "
            End If
            If diffTimespan.Minutes = 1 Then
                ritorno &= diffTimespan.Minutes.ToString
                Select Case format
                    Case TimeFormatEnum.LetteraleEsteso
                        ritorno &= " minuto, "
                    Case TimeFormatEnum.LetteraleRidotto
                        ritorno &= "m "
                    Case TimeFormatEnum.Numerico
                        ritorno &= ":"
                End Select
            ElseIf diffTimespan.Minutes <> 0 Or ritorno <> "" Then
                ritorno &= diffTimespan.Minutes.ToString
                Select Case format
                    Case TimeFormatEnum.LetteraleEsteso
                        ritorno &= " minuti, "
                    Case TimeFormatEnum.LetteraleRidotto
                        ritorno &= "m "
                    Case TimeFormatEnum.Numerico
                        ritorno &= ":"
                End Select
            End If
            ' The same join is placed before seconds when they close the text, i.e. when
            ' milliseconds are not shown.
            If showSeconds And Not showMilliseconds AndAlso ritorno <> "" AndAlso format = TimeFormatEnum.LetteraleEsteso Then
                ritorno = ritorno.TrimEnd(", ".ToCharArray)
                ritorno &= " e "
            End If
            If showSeconds Then
                If diffTimespan.Seconds = 1 Then
                    ritorno &= diffTimespan.Seconds.ToString
                    Select Case format
                        Case TimeFormatEnum.LetteraleEsteso
                            ritorno &= " secondo, "
                        Case TimeFormatEnum.LetteraleRidotto
                            ritorno &= "s "
                        Case TimeFormatEnum.Numerico
                            ritorno &= "."
                    End Select
                ElseIf diffTimespan.Seconds <> 0 Or ritorno <> "" Then
                    ritorno &= diffTimespan.Seconds.ToString
                    Select Case format
                        Case TimeFormatEnum.LetteraleEsteso
                            ritorno &= " secondi, "
                        Case TimeFormatEnum.LetteraleRidotto
                            ritorno &= "s "
                        Case TimeFormatEnum.Numerico
                            ritorno &= "."
                    End Select
                End If
            End If
            ' Milliseconds are always the last unit when shown, so the join goes before them; this
            ' yields the LetteraleEsteso sample in the Description.
            If showMilliseconds AndAlso ritorno <> "" AndAlso format = TimeFormatEnum.LetteraleEsteso Then
                ritorno = ritorno.TrimEnd(", ".ToCharArray)
                ritorno &= " e "
            End If
            ' Milliseconds are appended even when zero, so with showMilliseconds the text is never
            ' empty. Numerico adds no suffix here, giving "1.2:3:4.567".
            If showMilliseconds Then
                If diffTimespan.Milliseconds = 1 Then
                    ritorno &= diffTimespan.Milliseconds.ToString
                    Select Case format
                        Case TimeFormatEnum.LetteraleEsteso
                            ritorno &= " millisecondo"
                        Case TimeFormatEnum.LetteraleRidotto
                            ritorno &= "ms"
                        Case TimeFormatEnum.Numerico
                    End Select
                Else
                    ritorno &= diffTimespan.Milliseconds.ToString
                    Select Case format
                        Case TimeFormatEnum.LetteraleEsteso
                            ritorno &= " millisecondi"
                        Case TimeFormatEnum.LetteraleRidotto
                            ritorno &= "ms"
                        Case TimeFormatEnum.Numerico
                    End Select
                End If
            ElseIf ritorno = "" Then
            End If

            ' Empty text means every unit that could print was zero; the result is then the fixed
            ' below-one-second or below-one-minute wording, depending on whether seconds were
            ' shown.
            If ritorno = "" Then
                If showSeconds And Not showMilliseconds Then
                    Select Case format
                        Case TimeFormatEnum.LetteraleEsteso
                            ritorno &= "meno di 1 secondo"
                        Case TimeFormatEnum.LetteraleRidotto
                            ritorno &= "<1s"
                        Case TimeFormatEnum.Numerico
                            ritorno &= "<1s"
                    End Select
                ElseIf Not showSeconds And Not showMilliseconds Then
                    Select Case format
                        Case TimeFormatEnum.LetteraleEsteso
                            ritorno &= "meno di 1 minuto"
                        Case TimeFormatEnum.LetteraleRidotto
                            ritorno &= "<1m"
                        Case TimeFormatEnum.Numerico
                            ritorno &= "<1m"
                    End Select
                Else
                    ritorno &= Shortcut.CrLfDoppio
                    ritorno &= "".PadLeft(50, "*"c) & Shortcut.CrLf
                    ritorno &= "ATTENZIONE: formato richiesto non corretto per l'arco di tempo considerato." & Shortcut.CrLf
                    ritorno &= "Provare a visualizzare anche i secondi e\o i millisecondi" & Shortcut.CrLf
                    ritorno &= "".PadLeft(50, "*"c) & Shortcut.CrLfDoppio
                End If
            End If
            ' Removes whatever separator the last unit left: ", " in LetteraleEsteso, the trailing
            ' space in LetteraleRidotto, or ":" and "." in Numerico.
            ritorno = ritorno.TrimEnd(":, .".ToCharArray)

            Return ritorno
        End Function

        ''' <summary>
        ''' Returns True when the filter is empty or equals the given default phrase. Otherwise it
        ''' returns True only if testo contains at least one word or quoted phrase of the filter,
        ''' ignoring case. Matching is by substring, so "CAR" also matches "CARTON".
        ''' </summary>
        Public Function FdCheckFiltroSuTesto(ByVal testo As String, ByVal filtro As String, ByVal fraseDiDefaultDaConsiderareComeAssenzaDelFiltro As String) As Boolean
            If filtro = fraseDiDefaultDaConsiderareComeAssenzaDelFiltro Then Return True
            If filtro <> "" Then

                Dim espressione__parolaDopoParola As String = ""
                Dim parola() As String = {}
                Dim frase() As String = {}
                ' A doubled apostrophe stands for a literal one. It is swapped for a placeholder
                ' character so the quote scan does not take it as a delimiter, and quoted phrases
                ' get the apostrophe back.
                Dim espressione As String = filtro.ToUpper.Replace("''", "ï")
                ' Each pass moves the text before an opening apostrophe into the word list and the
                ' text up to the closing apostrophe into frase. For "red 'dark blue' car", the
                ' words are RED and CAR and the phrase is DARK BLUE. An unclosed quote such as
                ' "'abc" has its text treated as words.
                Do While espressione <> ""
                    Dim prossimoApice As Integer = espressione.IndexOf("'")
                    If prossimoApice = -1 Then
                        espressione__parolaDopoParola &= espressione
                        Exit Do
                    ElseIf prossimoApice = 0 Then
                        espressione = espressione.Substring(1)
                    Else
                        espressione__parolaDopoParola &= " " & espressione.Substring(0, prossimoApice) & " "
                        espressione = espressione.Substring(prossimoApice + 1)
                    End If

                    prossimoApice = espressione.IndexOf("'")
                    If prossimoApice = -1 Then
                        espressione__parolaDopoParola &= " " & espressione
                        Exit Do
                    End If
                    ' ReDim Preserve grows frase by one slot per phrase and keeps the earlier
                    ' entries.
                    ReDim Preserve frase(frase.Length)
                    frase(frase.Length - 1) = espressione.Substring(0, prossimoApice).Replace("ï", "'")
                    espressione = espressione.Substring(prossimoApice + 1)
                Loop

                espressione__parolaDopoParola = espressione__parolaDopoParola.Trim

                ' Collapsing runs of spaces before the split keeps empty entries to a minimum; the
                ' check below still skips any that remain.
                Do While espressione__parolaDopoParola.IndexOf("  ") <> -1
                    espressione__parolaDopoParola = espressione__parolaDopoParola.Replace("  ", " ")
                Loop

                parola = espressione__parolaDopoParola.Split(" ")
                For indice As Integer = 0 To parola.Length - 1
                    If parola(indice) <> "" AndAlso parola(indice) <> " " Then
                        If testo.ToUpper.IndexOf(parola(indice).ToUpper) <> -1 Then Return True
                    End If
                Next
                For indice As Integer = 0 To frase.Length - 1
                    If testo.ToUpper.IndexOf(frase(indice).ToUpper) <> -1 Then Return True
                Next

                ' Neither any word nor any phrase was found in testo.
                Return False
            End If

            Return True
        End Function

	End Module
End Namespace
