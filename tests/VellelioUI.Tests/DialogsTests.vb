Imports Vellelio.UI.TouchScreen
Imports Xunit

''' <summary>
''' The dialogs and helpers of 006 that need no database, each opened as its callers open it and
''' answered as a user would.
''' </summary>
Public Class DialogsTests
    Implements IDisposable

    Private ReadOnly _messages As New MessageBoxes

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
    End Sub

    ''' <summary>The programming error dialog shows the message, the function and the stack.</summary>
    <Fact>
    Public Sub ProgrammingErrorIsShown()
        Dim shown As String() = Nothing
        Dim ex As SystemException = Nothing
        Try
            Dim values As New List(Of Integer)
            Dim unused = values(3)
        Catch e As ArgumentOutOfRangeException
            ex = e
        End Try
        Using Answer(Of FdErroreDiProgrammazioneForm)(
            Sub(f)
                shown = {f.txtMessaggio.Text, f.txtFunzione.Text, f.txtStack.Text}
                f.Close()
            End Sub)
            FdErroreDiProgrammazione(ex)
        End Using
        Assert.Equal(ex.Message, shown(0))
        Assert.Equal(ex.TargetSite.Name, shown(1))
        Assert.Contains("ProgrammingErrorIsShown", shown(2))
    End Sub

    ''' <summary>The wait dialog runs on its own thread, takes steps and messages and closes.</summary>
    <Fact>
    Public Sub WaitDialogRunsOnItsOwnThread()
        Dim wait As New WaitStandaloneClass
        ' Show returns while the dialog is up: it is shown modally on the wait class's own thread.
        Assert.True(wait.Show(Nothing, "Attendere", "Elaborazione", 0, 10, True, False))
        Try
            Assert.True(wait.IsAlive)
            wait.PerformStep()
            wait.SetMessage("Passo 2")
            Assert.Equal("Passo 2", wait.WaitDialog.FdMessage)
        Finally
            wait.Close()
        End Try
        Dim until = Now.AddSeconds(5)
        Do While wait.IsAlive AndAlso Now < until
            Threading.Thread.Sleep(50)
        Loop
        Assert.False(wait.IsAlive)
    End Sub

    ''' <summary>A call made on the wait dialog once it has been closed returns (it waited for the dialog for ever).</summary>
    <Fact>
    Public Sub ACallAfterTheWaitDialogClosedReturns()
        Dim wait As New WaitStandaloneClass
        Assert.True(wait.Show(Nothing, "Attendere", "Elaborazione", 0, 10, True, False))
        wait.Close()
        Dim chiamata = Threading.Tasks.Task.Run(Sub() wait.ProgressBarAutomaticStepStop())
        Assert.True(chiamata.Wait(10000))
        Assert.False(wait.IsAlive)
    End Sub

    ''' <summary>The touch keyboard writes what was typed on its keys into the control.</summary>
    <Fact>
    Public Sub TouchKeyboardWritesTheTypedText()
        Dim box As New TextBox
        Using Answer(Of FdTouchScreenKeyboardForm)(
            Sub(f)
                Raise(f.btnA, "OnClick", EventArgs.Empty)
                Raise(f.btn1, "OnClick", EventArgs.Empty)
                Raise(f.btnOK, "OnClick", EventArgs.Empty)
            End Sub)
            Assert.True(FdSearchTouchScreenClass.ApriTastiera(box, "xy", "Nome"))
        End Using
        Assert.Equal("xy" & FdTouchScreenKeyboardForm_Values(), box.Text)
    End Sub

    Private Shared Function FdTouchScreenKeyboardForm_Values() As String
        Using f As New FdTouchScreenKeyboardForm
            Return f.btnA.UserValue & f.btn1.UserValue
        End Using
    End Function

    ''' <summary>The middle button of a text box opens the multiline editor, whose text comes back on OK.</summary>
    <Fact>
    Public Sub MultilineEditorEditsTheTextOfABox()
        Dim form As New Form
        Dim box As New FdTextBoxExt With {.Name = "txtNote", .MaxLength = 200, .FdMaxLengthManualSet = True}
        form.Controls.Add(box)
        form.Show()
        Try
            box.Text = "prima riga"
            Using Answer(Of FdMultilineEditorForm)(
                Sub(f)
                    f.txtNote.Text = f.txtNote.Text & vbCrLf & "seconda riga"
                    f.btnConferma.PerformClick()
                End Sub)
                Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Middle, 1, 2, 2, 0))
            End Using
            Assert.Equal("prima riga" & vbCrLf & "seconda riga", box.Text)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The MDI shell opens a form from its toolbar button, and with one instance allowed a
    ''' second click brings back the same one.
    ''' </summary>
    <Fact>
    Public Sub MdiShellOpensAFormOnceFromItsButton()
        Dim shell As New Vellelio.MDIEnv.FdMDIContainerForm
        shell.FdAddElement(GetType(ShopListForm).FullName, 1, 0, 1, 0, "Negozi")
        shell.Show()
        Try
            shell.FdPerformClick("ShopListForm")
            Application.DoEvents()
            Assert.Single(shell.MdiChildren)
            Dim first = shell.MdiChildren(0)
            Assert.IsType(Of ShopListForm)(first)
            shell.FdPerformClick("ShopListForm")
            Application.DoEvents()
            Assert.Single(shell.MdiChildren)
            Assert.Same(first, shell.MdiChildren(0))
        Finally
            shell.Close()
        End Try
    End Sub

    ''' <summary>A form's button placed first, before the exit button, still opens that form by name.</summary>
    <Fact>
    Public Sub MdiShellOpensByNameAFormWhoseButtonIsFirst()
        Dim shell As New Vellelio.MDIEnv.FdMDIContainerForm
        shell.FdAddElement(GetType(ShopListForm).FullName, 1, 0, 0, 0, "Negozi")
        shell.Show()
        Try
            shell.FdPerformClick("ShopListForm")
            Application.DoEvents()
            Assert.IsType(Of ShopListForm)(Assert.Single(shell.MdiChildren))
        Finally
            shell.Close()
        End Try
    End Sub

End Class

''' <summary>A program form the MDI shell opens by type name.</summary>
Public Class ShopListForm
    Inherits Form
End Class
