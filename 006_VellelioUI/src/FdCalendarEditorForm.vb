''' <summary>
''' Modal date picker. FdValue sets the initial date and returns the pick. Choosing a date closes
''' with OK, and btnAnnulla closes with Cancel.
''' </summary>
Public Class FdCalendarEditorForm

    Private _value As Date
    Public Property FdValue() As Date
        Get
            Return _value
        End Get
        Set(ByVal Value As Date)
            _value = Value
        End Set
    End Property

    Private _isLoading As Boolean

    Private Sub FdCalendarEditorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not (Me.DesignMode) Then
            ' Setting SelectionStart raises DateSelected, and this flag keeps that from closing
            ' the form.
            _isLoading = True

            'Metto il titolo nella lingua corretta
            If Me.Text = String.Empty Then
                Me.Text = Shortcut.Traduci("Calendario")
            End If

            'Aggiusto il controllo del calendario con il valore selezionato
            Try

                ' A value outside MinDate..MaxDate, such as an unset Date, throws. The exception
                ' is ignored and the calendar keeps its own default.
                cntCalendar.SelectionStart = Me._value
            Catch ex As Exception

            End Try

            _isLoading = False

            ' Mono's MonthCalendar makes a day's cell one Font.Height tall and draws days and day names with
            ' its format's LineLimit, under which libgdiplus draws no line taller than its box: the default
            ' font's line is a pixel taller, so the month grids showed empty. Without it they are drawn clipped
            ' to their cells, as on Windows (.NET has no such field).
            Dim format = TryCast(GetType(MonthCalendar).GetField("centered_format", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(cntCalendar), StringFormat)
            If format IsNot Nothing Then format.FormatFlags = format.FormatFlags And Not StringFormatFlags.LineLimit
        End If
    End Sub

    Private Sub cntCalendar_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles cntCalendar.DateSelected
        'Per non avere l'effetto pasticcio di prima posso gestire il comportamento solo se ho già concluso il load del form
        'perché il cntCalendar.DateSelected dà il via ad eventi quando piazzo il valore iniziale e non è proprio utile
        If Not (_isLoading) Then
            _value = e.Start
            ' On a modal form this closes it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Protected Overloads Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' MyBase.OnLoad raises Load, so the Load handler runs before this resizing.
        MyBase.OnLoad(e)

        'Mi faccio coerentemente un form della stessa dimensione del calendario
        Me.Width = cntCalendar.Width + 10
        ' The extra height leaves room for btnAnnulla, which is anchored bottom-right and follows
        ' the resize.
        Me.Height = cntCalendar.Height + 60

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
    End Sub

End Class
