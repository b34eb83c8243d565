Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The message boxes of MsgBox and MsgBox_Fatto open under Xvfb and give back the button pressed.
''' </summary>
Public Class MessageBoxTests

    ''' <summary>
    ''' While show runs, presses the button captioned press on the message box that opens, and
    ''' gives the result with the box's title and button captions.
    ''' </summary>
    Private Shared Function ShowAndPress(ByVal show As Func(Of DialogResult), ByVal press As String) As Tuple(Of DialogResult, String, String)
        ' Both are set by the timer's Tick handler on this thread while show() waits in the
        ' message box's modal loop; they stay Nothing if no matching box turns up.
        Dim title As String = Nothing
        Dim captions As String = Nothing
        ' A Windows Forms timer ticks through this thread's message loop, so it still fires while
        ' show() is blocked in the modal box it opened.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms
                    ' The StartsWith match covers both FdMessageBoxForm and
                    ' FdMessageBoxForm_Fatto, so one helper serves MsgBox and MsgBox_Fatto; the
                    ' Visible check skips a box that exists but is not yet on screen.
                    If form.GetType.Name.StartsWith("FdMessageBoxForm") AndAlso form.Visible Then
                        ' The timer stops before the click, so a later tick cannot press again
                        ' while the box is closing.
                        timer.Stop()
                        title = form.Text
                        ' The buttons are sorted by Left, so the captions come in screen order
                        ' from left to right, e.g. "Sì|No|Interrompi" for the Question case.
                        Dim buttons = form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).OrderBy(Function(b) b.Left).ToList
                        captions = String.Join("|", buttons.Select(Function(b) b.Text))
                        ' The click closes the box with that button's result, which lets show()
                        ' return.
                        buttons.First(Function(b) b.Text = press).PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            ' Tuple.Create evaluates its arguments from left to right, so show() finishes before
            ' title and captions are read, and they already hold what the tick stored.
            Return Tuple.Create(show(), title, captions)
        Finally
            ' The timer is disposed in Finally, even when show() throws, so it cannot press boxes
            ' opened by later tests.
            timer.Dispose()
        End Try
    End Function

    <Theory>
    <InlineData("Information", "Informazione (Doppio click per catturare il messaggio)", "OK", "OK", DialogResult.OK)>
    <InlineData("Question", "Domanda", "Sì|No|Interrompi", "No", DialogResult.No)>
    <InlineData("Warning", "Avvertimento", "OK", "OK", DialogResult.OK)>
    <InlineData("Error", "Errore", "OK", "OK", DialogResult.OK)>
    <InlineData("Stop", "Stop", "OK", "OK", DialogResult.OK)>
    Public Sub MsgBoxOfEachKindReturnsThePressedButton(ByVal kind As String, ByVal title As String, ByVal captions As String, ByVal press As String, ByVal expected As DialogResult)
        ' Each kind only builds a lambda here; nothing opens until ShowAndPress calls it, after
        ' its timer has started.
        Dim show As Func(Of DialogResult)
        Select Case kind
            Case "Information" : show = Function() MsgBox.Information(Nothing, "Testo")
            Case "Question" : show = Function() MsgBox.Question(Nothing, "Testo", MsgBox.QuestionBoxDefaultButton.Yes, True)
            Case "Warning" : show = Function() MsgBox.Warning(Nothing, "Testo")
            Case "Error" : show = Function() MsgBox.Error(Nothing, "Testo")
            ' Case Else takes "Stop", the last kind in the InlineData.
            Case Else : show = Function() MsgBox.Stop(Nothing, "Testo", False)
        End Select

        Dim shown = ShowAndPress(show, press)

        Assert.Equal(expected, shown.Item1)
        Assert.Equal(title, shown.Item2)
        Assert.Equal(captions, shown.Item3)
    End Sub

    <Theory>
    <InlineData("Information", "OK", DialogResult.OK)>
    <InlineData("Question", "Sì", DialogResult.Yes)>
    <InlineData("Warning", "OK", DialogResult.OK)>
    <InlineData("Error", "OK", DialogResult.OK)>
    <InlineData("Stop", "OK", DialogResult.OK)>
    Public Sub MsgBoxFattoOfEachKindReturnsThePressedButton(ByVal kind As String, ByVal press As String, ByVal expected As DialogResult)
        Dim show As Func(Of DialogResult)
        Select Case kind
            Case "Information" : show = Function() MsgBox_Fatto.Information(Nothing, "Testo")
            Case "Question" : show = Function() MsgBox_Fatto.Question(Nothing, "Testo")
            Case "Warning" : show = Function() MsgBox_Fatto.Warning(Nothing, "Testo")
            Case "Error" : show = Function() MsgBox_Fatto.Error(Nothing, "Testo")
            Case Else : show = Function() MsgBox_Fatto.Stop(Nothing, "Testo", False)
        End Select

        ' For MsgBox_Fatto only the result is compared; the title and captions are not checked.
        Assert.Equal(expected, ShowAndPress(show, press).Item1)
    End Sub

    ''' <summary>The auto-push setting presses the named button by itself once the wait is over.</summary>
    <Fact>
    Public Sub MsgBoxFattoPressesTheAutoPushButtonAfterTheWait()
        ' These are shared settings. The assembly-level CollectionBehavior turns off parallel
        ' tests, so no other test shows a box while they are set.
        MsgBox_Fatto.AutoPushButtonText = "No"
        MsgBox_Fatto.AutoPushButtonWaitMilliseconds = 500
        Try
            Dim clock = Stopwatch.StartNew
            ' No timer answers this box. It returns No only through the auto-push, even though Yes
            ' is the default button.
            Assert.Equal(DialogResult.No, MsgBox_Fatto.Question(Nothing, "Testo", MsgBox_Fatto.QuestionBoxDefaultButton.Yes))
            ' The 500 ms lower bound shows that the box waited. The 20000 ms upper bound only
            ' limits how long a slow run may take.
            Assert.InRange(clock.ElapsedMilliseconds, 500, 20000)
        Finally
            ' Only the button text is put back here; the wait stays at 500 ms for later tests.
            MsgBox_Fatto.AutoPushButtonText = ""
        End Try
    End Sub

End Class
