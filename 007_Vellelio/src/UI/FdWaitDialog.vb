' Wraps a non-modal progress form so code can show it, report progress, and optionally run work on
' a background thread while the form stays responsive. Most members that reach the controls check
' InvokeRequired and marshal through Invoke with a private typed delegate, while the private get
' and set helpers do the actual control access on the form's thread. FdStart shows the form and
' runs the task on a new thread, then either pumps messages until that thread stops or returns at
' once. The thread closes the form, raises FdStop on the form's thread and passes on any exception
' the task threw. The Abort button sets a flag that FdIsAborted reports and FdShow clears.
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Vellelio.ComponentModel


Namespace UI
    <PropertyTab(GetType(PropertyGridInternal.FdVellelioPropertiesTab))>
    <ToolboxBitmap(GetType(FdWaitDialog))>
    Public Class FdWaitDialog
        Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Me.New()

            'Required for Windows.Forms Class Composition Designer support
            Container.Add(Me)
        End Sub

        ''' <summary>
        ''' FdForm is created by its field initializer before this body runs, so the title, label
        ''' and handler setup below can reach its controls.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()

            FdTitle = _FdTitleDefault

            FdForm.lblValue.Text = "0%"

            AddHandler FdForm.btnAbort.Click, AddressOf FdButtonAbortClick
        End Sub


        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The Abort handler is detached before the form is disposed, and the field is set to
            ' Nothing so a second Dispose skips it.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If

                If FdForm IsNot Nothing Then
                    RemoveHandler FdForm.btnAbort.Click, AddressOf FdButtonAbortClick

                    FdForm.Dispose()
                    FdForm = Nothing
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Component Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Component Designer
        'It can be modified using the Component Designer.  Do not modify it
        'using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            components = New System.ComponentModel.Container()
        End Sub

#End Region

#Region " Form dialog "
        ''' <summary>
        ''' One form serves every show; closing only hides it, and it is disposed only in Dispose.
        ''' </summary>
        Public FdForm As FdWaitForm = New FdWaitForm()
#End Region

#Region " Properties "
        Private _fdShowPercent As Boolean = True
        ''' <summary>
        ''' Records that the progress bar has already taken the percent label's space, so repeated
        ''' FdShow calls widen it only once.
        ''' </summary>
        Private _fdPercentWidened As Boolean = False
#End Region

#Region " Title & Message "
        ''' <summary>
        ''' Raised from the Abort click before the aborted flag is set and the form is closed.
        ''' </summary>
        Public Event FdBeforeAbortClick()

        ''' <summary>
        ''' Unlike most properties below, the size properties do not marshal, so they touch the form
        ''' on whatever thread calls them.
        ''' </summary>
        Public Property FdFormWidth() As Integer
            Get
                Return FdForm.Width
            End Get

            Set(ByVal value As Integer)
                FdForm.Width = value
            End Set
        End Property

        Public Property FdFormHeight() As Integer
            Get
                Return FdForm.Height
            End Get

            Set(ByVal value As Integer)
                FdForm.Height = value
            End Set
        End Property

        ''' <summary>
        ''' Abilita o disabilita la % nel titolo in modo da distribuire tutto lo spazio del form per il titolo stesso
        ''' </summary>
        Public Property FdShowPercent() As Boolean
            Get
                Return _fdShowPercent
            End Get
            Set(ByVal Value As Boolean)
                _fdShowPercent = Value
            End Set
        End Property

        Private Const _FdTitleDefault As String = "Elaborazione in corso ..."

        <DefaultValue(_FdTitleDefault), FdCategory(), Description("Titolo wait dialog.")> _
        Public Property FdTitle() As String

            Get
                ' Invoke blocks the calling thread until the form's thread runs the delegate and
                ' returns its result as Object, hence ToString; it returns only if the form's
                ' thread is processing messages.
                If Not FdForm.InvokeRequired Then
                    Return FdGetTitle()
                Else
                    Return FdForm.Invoke(New FdGetTitleInvoker(AddressOf FdGetTitle)).ToString()
                End If
            End Get

            Set(ByVal Value As String)
                If Not FdForm.InvokeRequired Then
                    FdSetTitle(Value)
                Else
                    FdForm.Invoke(New FdSetTitleInvoker(AddressOf FdSetTitle), Value)
                End If
            End Set

        End Property

        Private Function FdGetTitle() As String
            Return FdForm.Text
        End Function

        Private Sub FdSetTitle(ByVal title As String)
            FdForm.Text = title
        End Sub

        <DefaultValue(""), FdCategory(), Description("Messaggio wait dialog.")> _
        Public Property FdMessage() As String
            Get
                If Not FdForm.InvokeRequired Then
                    Return FdGetMessage()
                Else
                    Return FdForm.Invoke(New FdGetMessageInvoker(AddressOf FdGetMessage)).ToString()
                End If
            End Get

            Set(ByVal Value As String)
                If Not FdForm.InvokeRequired Then
                    FdSetMessage(Value)
                Else
                    FdForm.Invoke(New FdSetMessageInvoker(AddressOf FdSetMessage), Value)
                End If
            End Set
        End Property

        Private Function FdGetMessage() As String
            Return FdForm.lblMessage.Text
        End Function

        Private Sub FdSetMessage(ByVal text As String)
            FdForm.lblMessage.Text = text
            ' Refresh repaints the label at once, so new text shows even while the form's thread
            ' is busy between DoEvents calls.
            FdForm.lblMessage.Refresh()
        End Sub
#End Region

#Region " Value "
        <DefaultValue(100), FdCategory(), Description("Valore massimo progressbar.")> _
        Public Property FdMaximum() As Integer
            Get
                If Not FdForm.InvokeRequired Then
                    Return FdGetMaximum()
                Else
                    ' Invoke returns the Integer boxed as Object, which Convert.ToInt32 turns back
                    ' into a number.
                    Return Convert.ToInt32(FdForm.Invoke(New FdGetMaximumInvoker(AddressOf FdGetMaximum)))
                End If
            End Get

            Set(ByVal Value As Integer)
                If Not FdForm.InvokeRequired Then
                    FdSetMaximum(Value)
                Else
                    FdForm.Invoke(New FdSetMaximumInvoker(AddressOf FdSetMaximum), Value)
                End If
            End Set
        End Property

        Private Function FdGetMaximum() As Integer
            Return FdForm.prbProgress.Maximum
        End Function

        Private Sub FdSetMaximum(ByVal value As Integer)
            FdForm.prbProgress.Maximum = value
        End Sub

        <DefaultValue(0), FdCategory(), Description("Valore minimo progressbar.")> _
        Public Property FdMinimum() As Integer
            Get
                If Not FdForm.InvokeRequired Then
                    Return FdGetMinimum()
                Else
                    Return Convert.ToInt32(FdForm.Invoke(New FdGetMinimumInvoker(AddressOf FdGetMinimum)))
                End If
            End Get

            Set(ByVal Value As Integer)
                If Not FdForm.InvokeRequired Then
                    FdSetMinimum(Value)
                Else
                    FdForm.Invoke(New FdSetMinimumInvoker(AddressOf FdSetMinimum), Value)
                End If
            End Set
        End Property

        Private Function FdGetMinimum() As Integer
            Return FdForm.prbProgress.Minimum
        End Function

        Private Sub FdSetMinimum(ByVal value As Integer)
            FdForm.prbProgress.Minimum = value
        End Sub

        <DefaultValue(1), FdCategory(), Description("Step progressbar.")> _
        Public Property FdStep() As Integer
            Get
                If Not FdForm.InvokeRequired Then
                    Return FdGetStep()
                Else
                    Return Convert.ToInt32(FdForm.Invoke(New FdGetStepInvoker(AddressOf FdGetStep)))
                End If
            End Get

            Set(ByVal Value As Integer)
                If Not FdForm.InvokeRequired Then
                    FdSetStep(Value)
                Else
                    FdForm.Invoke(New FdSetStepInvoker(AddressOf FdSetStep), Value)
                End If
            End Set
        End Property

        Private Function FdGetStep() As Integer
            Return FdForm.prbProgress.Step
        End Function

        Private Sub FdSetStep(ByVal value As Integer)
            FdForm.prbProgress.Step = value
        End Sub

        ''' <summary>
        ''' Holds the requested value after clamping; the bar itself can lag behind it, because
        ''' FdSetProgressBarValue skips small changes.
        ''' </summary>
        Private _FdValue As Integer = 0

        <DefaultValue(0), FdCategory(), Description("Valore progressbar.")> _
        Public Property FdValue() As Integer
            Get
                Return _FdValue
            End Get
            Set(ByVal Value As Integer)
                ' With a range of 0..100, a value of 150 is stored as 100 and -5 as 0.
                If Value > FdGetMaximum() Then
                    _FdValue = FdGetMaximum()
                ElseIf Value < FdGetMinimum() Then
                    _FdValue = FdGetMinimum()
                Else
                    _FdValue = Value
                End If

                If Me.FdForm.InvokeRequired Then
                    Me.FdForm.Invoke(New MethodInvoker(AddressOf Me.FdSetProgressBarValue))
                Else
                    Me.FdSetProgressBarValue()
                End If
            End Set
        End Property

        Private _FdShowProgressBar As Boolean = True
        <DefaultValue(True), FdCategory(), Description("Abilitazione visualizzazione ProgressBar.")> _
        Public Property FdShowProgressBar() As Boolean
            Get
                Return _FdShowProgressBar
            End Get

            Set(ByVal Value As Boolean)
                If Not FdForm.InvokeRequired Then
                    FdSetShowProgressBar(Value)
                Else
                    FdForm.Invoke(New FdSetShowProgressBarInvoker(AddressOf FdSetShowProgressBar), Value)
                End If
            End Set
        End Property

        Private Sub FdSetShowProgressBar(ByVal value As Boolean)
            ' Comparison binds tighter than Xor, so this reads as current Xor (value = False),
            ' which is True exactly when the value is unchanged; the early return keeps the layout
            ' from being shifted twice.
            If _FdShowProgressBar Xor value = False Then
                Return
            End If

            If value = True Then
                ' Showing the bar takes its height plus 8 pixels from the message label, and
                ' hiding it gives that space back.
                FdForm.lblMessage.Height -= FdForm.prbProgress.Height + 8
            Else
                FdForm.lblMessage.Height += FdForm.prbProgress.Height + 8
            End If

            FdForm.prbProgress.Visible = value
            FdForm.lblValue.Visible = value

            _FdShowProgressBar = value
        End Sub
#End Region

#Region " Abort "
        Private _FdShowButtonAbort As Boolean = True
        <DefaultValue(True), FdCategory(), Description("Abilitazione visualizzazione bottone d'interruzione.")> _
        Public Property FdShowButtonAbort() As Boolean
            Get
                Return _FdShowButtonAbort
            End Get

            Set(ByVal Value As Boolean)
                ' The same unchanged-value test as in FdSetShowProgressBar, done before
                ' marshalling so no Invoke happens for a no-op.
                If _FdShowButtonAbort Xor Value = False Then
                    Return
                End If
                If Not FdForm.InvokeRequired Then
                    FdSetShowButtonAbort(Value)
                Else
                    FdForm.Invoke(New FdSetShowButtonAbortInvoker(AddressOf FdSetShowButtonAbort), Value)
                End If
            End Set
        End Property

        Private Sub FdSetShowButtonAbort(ByVal value As Boolean)
            If value = True Then
                ' Showing the button shrinks the label and moves the bar and percent label up by
                ' the button height plus 8, leaving room below them; hiding it reverses each move.
                FdForm.lblMessage.Height -= FdForm.btnAbort.Height + 8
                FdForm.prbProgress.Top -= FdForm.btnAbort.Height + 8
                FdForm.lblValue.Top -= FdForm.btnAbort.Height + 8
            Else
                FdForm.lblMessage.Height += FdForm.btnAbort.Height + 8
                FdForm.prbProgress.Top += FdForm.btnAbort.Height + 8
                FdForm.lblValue.Top += FdForm.btnAbort.Height + 8
            End If

            FdForm.btnAbort.Visible = value

            _FdShowButtonAbort = value
        End Sub

        ''' <summary>
        ''' Reset by FdShow and set by the Abort click; being Protected, it can also be set by
        ''' subclasses.
        ''' </summary>
        Protected _FdIsAborted As Boolean = False
        <Browsable(False)> _
        Public ReadOnly Property FdIsAborted() As Boolean
            Get
                If Not FdForm.InvokeRequired Then
                    ' On the form's thread, DoEvents first handles a pending Abort click, so a
                    ' loop running there can poll this property and see the abort; from another
                    ' thread the field is read directly.
                    Application.DoEvents()
                End If
                Return _FdIsAborted
            End Get
        End Property

#End Region

#Region " Visibility "
        <Browsable(False)> _
        Public ReadOnly Property FdIsVisible() As Boolean
            Get
                If FdForm.InvokeRequired Then
                    Return Convert.ToBoolean(FdForm.Invoke(New FdGetVisibleInvoker(AddressOf FdGetVisible)))
                Else
                    Return FdGetVisible()
                End If
            End Get
        End Property

        Private Function FdGetVisible() As Boolean
            Return FdForm.Visible
        End Function
#End Region

#Region " Run & Exec "
        ''' <summary>
        ''' These fields hold one task at a time: a second FdStart overwrites them, and the worker
        ''' thread reads them.
        ''' </summary>
        Private _FdThreadStart As ThreadStart
        ''' <summary>
        ''' The exception the last task ended with (Nothing if none), and whether its FdStart waits.
        ''' </summary>
        Private _FdTaskException As Exception
        Private _FdTaskWait As Boolean

        Public Sub FdPerformStep()
            If FdForm.InvokeRequired Then
                FdForm.Invoke(New MethodInvoker(AddressOf FdInvokePerformStep))
            Else
                FdInvokePerformStep()
            End If
        End Sub

        Private Sub FdInvokePerformStep()
            ' The step goes through FdValue, so it is clamped and subject to the 1 % skip: with
            ' step 1 over 0..1000, the bar moves only every tenth step, once the difference from
            ' its shown value reaches 1 %.
            FdValue += FdForm.prbProgress.Step
            ' The setter has already applied any change on this thread, so this repeat call finds
            ' no difference and returns, except at the maximum, where it redraws the bar and label
            ' again.
            FdSetProgressBarValue()
            FdForm.Invalidate()
        End Sub

        Public Sub FdShow()
            FdShow(Nothing)
        End Sub

        ''' <summary>
        ''' The form is shown non-modally, and disabling the owner after the show blocks input to
        ''' the owner while its message loop keeps running; FdInvokeClose re-enables it.
        ''' </summary>
        Public Sub FdShow(ByVal owner As Form)
            _FdIsAborted = False

            If owner IsNot Nothing Then
                FdForm.Owner = owner
            End If

            ' Elimina lo spazio della percentuale nel caso sia settato a falso
            If Not FdShowPercent AndAlso Not _fdPercentWidened Then
                ' Widens the bar by 44 pixels into the percent label's space, at most once per
                ' instance.
                FdForm.prbProgress.Width += 44
                _fdPercentWidened = True
            End If

            FdForm.Show()

            If owner IsNot Nothing Then
                owner.Enabled = False
            End If

            ' Lets the form paint before the caller continues with work on this same thread.
            Application.DoEvents()
        End Sub

        Public Sub FdStart(ByVal task As ThreadStart, ByVal wait As Boolean)
            FdStart(Nothing, task, wait)
        End Sub

        Public Sub FdStart(ByVal owner As Form, ByVal startTask As ThreadStart, ByVal wait As Boolean)
            ' The form is shown before the thread exists, so the thread's FdClose can never run
            ' before the show.
            FdShow(owner)

            Dim t As New Thread(New ThreadStart(AddressOf FdThreadTask))
            t.Name = "WaitDialogStart"
            ' As a background thread it does not keep the process alive once the foreground
            ' threads end.
            t.IsBackground = True

            ' The task, a cleared exception and the wait flag are stored before Start, so the new
            ' thread reads this call's values.
            _FdThreadStart = startTask
            _FdTaskException = Nothing
            _FdTaskWait = wait
            t.Start()

            ' Thread.Join would stop message processing, and the worker's Invoke calls for FdClose
            ' and FdStop would then never run; DoEvents serves them instead. The thread stops only
            ' after FdThreadTask returns, so FdStop has already been raised when the loop ends,
            ' and ExceptionDispatchInfo rethrows the task's exception with its original stack
            ' trace.
            If wait Then
                Do
                    Application.DoEvents()
                Loop Until (t.ThreadState And System.Threading.ThreadState.Stopped) <> 0
                t = Nothing
                ' A task that threw has ended as any other, then its exception is thrown here.
                If _FdTaskException IsNot Nothing Then ExceptionDispatchInfo.Capture(_FdTaskException).Throw()
            End If
        End Sub

        Private Sub FdThreadTask()
            ' If the task throws, the dialog still closes and FdStop is still raised; the exception
            ' then reaches the caller on the form's thread.
            Try
                _FdThreadStart.Invoke()
            Catch ex As Exception
                _FdTaskException = ex
            End Try

            ' Called from this worker thread, so FdClose marshals the hide to the form's thread.
            FdClose()

            Dim e As New EventArgs()

            ' Invoke is synchronous, so every FdStop handler has finished before this thread goes
            ' on; with wait True, FdStart's DoEvents loop is what runs it.
            FdForm.Invoke(New FdWaitDialogStopEventHandler(AddressOf FdInvokeOnStop), Me, e)

            ' A waiting FdStart throws it itself; otherwise it goes to the form's thread as an
            ' unhandled exception of one of its event handlers does (Application.ThreadException).
            Dim taskException As Exception = _FdTaskException
            ' The exception is copied to a local so the posted lambda keeps it even if a later
            ' FdStart clears the field; BeginInvoke posts it without waiting.
            If taskException IsNot Nothing AndAlso Not _FdTaskWait Then FdForm.BeginInvoke(New MethodInvoker(Sub() Application.OnThreadException(taskException)))
        End Sub
#End Region

#Region " Events "
        Public Event FdStop(ByVal sender As Object, ByVal e As EventArgs)
#End Region

#Region " Event call "
        ''' <summary>
        ''' Overrides should call this base method, or FdStop is no longer raised.
        ''' </summary>
        Protected Overridable Sub FdOnStop(ByVal e As System.EventArgs)
            RaiseEvent FdStop(Me, e)
        End Sub

        ''' <summary>
        ''' Its signature matches FdWaitDialogStopEventHandler so it can be passed to Invoke with
        ''' its sender and arguments; sender is ignored and the event always reports this instance.
        ''' </summary>
        Protected Sub FdInvokeOnStop(ByVal sender As Object, ByVal e As EventArgs)
            FdOnStop(e)
        End Sub
#End Region

#Region " Close "
        Public Sub FdClose()
            If FdForm.InvokeRequired Then
                FdForm.Invoke(New MethodInvoker(AddressOf FdInvokeClose))
            Else
                FdInvokeClose()
            End If
        End Sub

        ''' <summary>
        ''' Acts only while the form is visible, so a second close (an Abort click followed by the
        ''' end of the task) does nothing; the owner is re-enabled and brought to the front, undoing
        ''' what FdShow did to it.
        ''' </summary>
        Private Sub FdInvokeClose()
            If FdForm.Visible Then
                Application.DoEvents()
                If FdForm.Owner IsNot Nothing Then
                    FdForm.Owner.Enabled = True
                    FdForm.Owner.BringToFront()
                End If
                FdForm.Hide()
            End If
        End Sub
#End Region

#Region " Utility "
        ''' <summary>
        ''' From another thread, this pumps the form thread's message queue through Invoke and
        ''' blocks until that pass is done.
        ''' </summary>
        Public Sub FdDoEvents()
            If FdForm.InvokeRequired Then
                FdForm.Invoke(New MethodInvoker(AddressOf FdInvokeDoEvents))
            Else
                Application.DoEvents()
            End If
        End Sub

        Private Sub FdInvokeDoEvents()
            Application.DoEvents()
        End Sub

        Private Sub FdSetProgressBarValue()
            ' Skip updates smaller than 1 % of the range, except one reaching the maximum, to limit repaints. With 0..1000, going
            ' from 500 to 505 is 0.5 % and is skipped, while 510 is applied.
            Dim percent As Double = _FdValue - FdForm.prbProgress.Value
            percent /= FdForm.prbProgress.Maximum - FdForm.prbProgress.Minimum

            percent = Math.Abs(100.0 * percent)
            If percent < 1.0 AndAlso _FdValue <> FdForm.prbProgress.Maximum Then
                Exit Sub
            End If

            FdForm.prbProgress.Value = _FdValue

            ' The label shows the position within the range, rounded by CInt half to even: over
            ' 0..200 a value of 51 gives 25.5, shown as 26%.
            percent = FdForm.prbProgress.Value - FdForm.prbProgress.Minimum
            percent /= Math.Abs(FdForm.prbProgress.Maximum - FdForm.prbProgress.Minimum)
            percent *= 100.0

            FdForm.lblValue.Text = String.Format("{0}%", CInt(percent))
            FdForm.lblValue.Refresh()

            FdForm.prbProgress.Refresh()
        End Sub
#End Region

#Region " Events procedures "
        ''' <summary>
        ''' Nothing here stops the worker thread; the task can read FdIsAborted to end early, and
        ''' FdStop is still raised when it returns.
        ''' </summary>
        Public Overridable Sub FdButtonAbortClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent FdBeforeAbortClick()
            _FdIsAborted = True
            FdClose()
        End Sub
#End Region

#Region " Delegates "
        ''' <summary>
        ''' Each delegate matches the signature of one helper, so Invoke can call that helper on the
        ''' form's thread with its argument and return its result.
        ''' </summary>
        Private Delegate Function FdGetMaximumInvoker() As Integer
        Private Delegate Function FdGetMessageInvoker() As String
        Private Delegate Function FdGetMinimumInvoker() As Integer
        Private Delegate Function FdGetStepInvoker() As Integer
        Private Delegate Function FdGetTitleInvoker() As String
        Private Delegate Function FdGetVisibleInvoker() As Boolean
        Private Delegate Sub FdSetMaximumInvoker(ByVal value As Integer)
        Private Delegate Sub FdSetMessageInvoker(ByVal title As String)
        Private Delegate Sub FdSetMinimumInvoker(ByVal value As Integer)
        Private Delegate Sub FdSetShowButtonAbortInvoker(ByVal value As Boolean)
        Private Delegate Sub FdSetShowProgressBarInvoker(ByVal value As Boolean)
        Private Delegate Sub FdSetStepInvoker(ByVal value As Integer)
        Private Delegate Sub FdSetTitleInvoker(ByVal title As String)
        Public Delegate Sub FdWaitDialogStopEventHandler(ByVal sender As Object, ByVal e As EventArgs)
#End Region
    End Class
End Namespace
