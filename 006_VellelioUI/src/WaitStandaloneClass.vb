' Shows a modal wait dialog (FdWaitDialog) with a message, an optional progress bar and an
' optional abort button, and keeps the caller's owner form disabled or hidden until the dialog is
' closed. The public Show overloads save their settings in fields and in _managerOtherThread, then
' call ShowPrivate with a WaitDialogTypeEnum. The *_ToRunInOtherThread methods build, update and
' close the dialog, and they marshal control changes through Invoke whenever InvokeRequired.
' System.Timers timers drive the progress bar: one steps it up to _progressBarToValue, one bounces
' it between 0 and 100, and a one-second watchdog closes an ownerless dialog once _ownerThread
' stops. Most public calls act only while IsAlive is True, meaning _waitStandaloneThread is
' running and WaitDialog is set, and several first poll every 100 ms for that state.
Imports Vellelio.UI.Common.Extension

Partial Public Class WaitStandaloneClass

#Region "Declarations"
    ''' <summary>
    ''' Holds the title, message, progress settings and start/stop delegates. The public methods
    ''' pass their work through its RunDelegate_* members, and AbortThread clears it so that the
    ''' next Show creates a new one.
    ''' </summary>
    Private _managerOtherThread As WaitStandaloneOtherThread_Manager
    ''' <summary>
    ''' Its running state is half of the IsAlive test. AbortThread aborts it and then sets it to
    ''' Nothing.
    ''' </summary>
    Private _waitStandaloneThread As Threading.Thread
    ''' <summary>
    ''' TickTimerCloseAllThread polls this thread's state. ClosingEvent_OfOtherThread also hands it
    ''' to the manual-interruption dialog so that dialog watches the same thread.
    ''' </summary>
    Private _ownerThread As Threading.Thread
    Private _title As String = ""
    Private _message As String = ""
    ''' <summary>
    ''' ShowWithPreviousSettings reads this flag and _systemEnvironmentExitOnAbort back when it
    ''' replays the last Show.
    ''' </summary>
    Private _abortShow As Boolean = False
    Private _systemEnvironmentExitOnAbort As Boolean = False
    ''' <summary>
    ''' The two Show overloads with progress settings store these values so that
    ''' ShowWithPreviousSettings can repeat the same call.
    ''' </summary>
    Private _startValue As Int32
    Private _stepNumber As Int32
    Private _progressBarPercentShow As Boolean
    Private _automaticStep As Boolean = False
    Private _progressBarIntervalMs As Int32 = 1000
    Private _progressBarMinPercentValue As Int32
    Private _progressBarMaxPercentValue As Int32
    Private _progressBarPerCentStep As Int32
    ''' <summary>
    ''' Chooses the owner handling. OwnerSetHide hides the owner and its owned forms when this is
    ''' True and only disables the owner when it is False; OwnerSetVisible undoes whichever was
    ''' done.
    ''' </summary>
    Private _ownerHide As Boolean = False
    ''' <summary>
    ''' Show_ToRunInOtherThread resets this to True, and Close overwrites it. When it is False,
    ''' OwnerSetVisible skips re-showing the owner and its forms and only re-enables the owner.
    ''' </summary>
    Private _ownerShowAndTopMostOnClose As Boolean = True
    ''' <summary>
    ''' OwnerSetHide captures the owner's TopMost here before hiding it. The dialog is initialised
    ''' with this value, and OwnerSetVisible puts it back on the owner.
    ''' </summary>
    Private _ownerTopMostOriginal As Boolean = False
    Private _ownerDisabled As Boolean = True
    Private _showInTaskBar As Boolean = False
    ''' <summary>
    ''' Upper limit for checked steps in PerformStep_ToRunInOtherThread and the base of the
    ''' remaining-time estimate. The Show overloads and ParameterSet_ToRunInOtherThread overwrite
    ''' it.
    ''' </summary>
    Private _progressBarToValue As Int32 = 100
    Private _progressBarTimeRemainingShow As Boolean = False
    ''' <summary>
    ''' Set by Close. TimerWaitInterruptionTick polls it to decide when to dismiss the
    ''' manual-interruption dialog.
    ''' </summary>
    Private _closed As Boolean = False

    ''' <summary>
    ''' Starts as None, the first enum value, so ShowWithPreviousSettings refuses to run before any
    ''' Show.
    ''' </summary>
    Private _showTypePrevious As ShowTypeEnum

    ''' <summary>
    ''' System.Timers timers raise Elapsed on thread-pool threads, so every handler below runs off
    ''' the dialog's UI thread.
    ''' </summary>
    Private _timerProgressBarWithIntermittance As Timers.Timer
    Private _timerProgressBarShowAutomaticStep As Timers.Timer
    Private _timerWaitInterruption As Timers.Timer
    Private _timerCloseAllThread As Timers.Timer

    ''' <summary>
    ''' Second wait dialog shown after the abort button is used without process exit; at most one
    ''' exists at a time.
    ''' </summary>
    Private _waitInterruption As WaitStandaloneClass
    ''' <summary>
    ''' An upper bound of -1 makes this an empty array, so the loop in OwnerSetVisible runs zero
    ''' times before anything has been collected.
    ''' </summary>
    Private _ownerOfWaitDialog_VisibleOwnedForms(-1) As OwnedForm
#End Region

#Region "Property"
    Public WithEvents WaitDialog As FdWaitDialog

    Public WithEvents OwnerOfWaitDialog As System.Windows.Forms.Form

    ''' <summary>
    ''' When WaitDialog is Nothing, the getter ends without a Return, so it yields False.
    ''' </summary>
    Public ReadOnly Property IsAborted() As Boolean
        Get
            If Me.WaitDialog IsNot Nothing Then
                Return Me.WaitDialog.FdIsAborted()
            End If
        End Get
    End Property

    Dim _errorMessage As String
    Public ReadOnly Property ErrorMessage() As String
        Get
            Return _errorMessage
        End Get
    End Property

    ''' <summary>
    ''' Holds the interval exactly as the caller passed it, even when
    ''' ShowWithIntermittence_ToRunInOtherThread gives its timer the 1000 ms default instead.
    ''' </summary>
    Dim _progressBarIntermittanceMs As Int32 = 1000
    Public ReadOnly Property ProgressBarIntermittanceMs() As Int32
        Get
            Return _progressBarIntermittanceMs
        End Get
    End Property


#End Region

#Region "Show"

    ''' <summary>
    ''' Prepares the dialog and then blocks in ShowDialog until it is hidden or closed, returning
    ''' the DialogResult. The abort button ends the wait with Abort, and a hide through
    ''' FdInvokeWaitDialogClose ends it with Cancel.
    ''' </summary>
    Private Function Show_ToRunInOtherThread(title As String, message As String, progressBarShow As Boolean, progressBarMinValue As Int32, progressBarMaxValue As Int32, progressBarStep As Int32, progressBarPercentShow As Boolean, progressBarIntervalMs As Int32,
                            abortShow As Boolean, systemEnvironmentExitOnAbort As Boolean, Optional showInTaskBar As Boolean = False) As System.Windows.Forms.DialogResult

        If Me.WaitDialog Is Nothing Then
            Me.WaitDialog = New FdWaitDialog
        End If

        ' Resets the restore flag so each new show restores the owner on close, unless Close
        ' passes False.
        Me._ownerShowAndTopMostOnClose = True

        ' Applies the default title and message for empty strings, the progress range and the
        ' abort-button visibility before the form is shown.
        ParameterSet_ToRunInOtherThread(title, message, progressBarShow, progressBarMinValue, progressBarMaxValue, progressBarStep, _
                                   progressBarPercentShow, abortShow)

        ' The icon comes from the manifest resource "VellelioNet.ico" in this assembly. TopMost
        ' copies the owner's original TopMost, which OwnerSetHide recorded.
        Me.WaitDialogInitialize_ToRunInOtherThread(Me.WaitDialog, New System.Drawing.Icon(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("VellelioNet.ico")), Me._ownerTopMostOriginal, showInTaskBar, System.Windows.Forms.Cursors.WaitCursor)

        ' A button with a DialogResult inside a modal form closes that form with the same result,
        ' so clicking abort makes ShowDialog return Abort.
        Me.DialogResultSet_ToRunInOtherThread(Me.WaitDialog.FdForm.btnAbort, Windows.Forms.DialogResult.Abort)

        'Only if no owner is assigned to waitDialog
        If Me.OwnerOfWaitDialog Is Nothing Then
            ' With no owner form, nothing else would close the dialog when the caller's work ends.
            ' This one-second watchdog closes it once _ownerThread has stopped.
            Me._timerCloseAllThread = New System.Timers.Timer()
            Me._timerCloseAllThread.Interval = 1000
            AddHandler Me._timerCloseAllThread.Elapsed, AddressOf TickTimerCloseAllThread
            Me._timerCloseAllThread.Enabled = True
        End If

        Dim result As System.Windows.Forms.DialogResult

        ' ShowDialog blocks this thread in a message loop until the form is hidden or closed.
        Try
            result = Me.WaitDialog.FdForm.ShowDialog
        Catch exTAE As Exception
            ' A thread abort, such as the one from AbortThread, is not retried. Any other failure
            ' is retried once after 500 ms; if that also fails, a warning is shown and result
            ' keeps its default, DialogResult.None.
            If exTAE.GetType.FullName <> "System.Threading.ThreadAbortException" Then
                Try
                    ' come da: http://it.wikipedia.org/wiki/Gestione_delle_eccezioni#Catturare_le_eccezioni
                    Threading.Thread.Sleep(500)
                    result = Me.WaitDialog.FdForm.ShowDialog
                Catch ex As Exception
                    MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("ATTENZIONE!") & Shortcut.CrLf & Shortcut.Traduci("Impossibile avviare la finestra di informazione") & Shortcut.CrLfDoppio & ex.Message, False)
                End Try
            End If
        End Try

        Try
            ' Pumps the messages still queued after the dialog has ended, and ignores any
            ' exception this raises.
            System.Windows.Forms.Application.DoEvents()
        Catch exR As Exception
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Same as Show_ToRunInOtherThread, but a timer first calls TickTimerProgressBarAutomaticStep
    ''' every progressBarIntervalMs. System.Timers.Timer rejects an interval of zero or less with an
    ''' ArgumentException.
    ''' </summary>
    Private Function ShowAutomaticStep_ToRunInOtherThread(title As String, message As String, progressBarShow As Boolean, progressBarMinValue As Int32, progressBarMaxValue As Int32, progressBarStep As Int32, progressBarPercentShow As Boolean, Optional progressBarIntervalMs As Int32 = 1000,
                                 Optional abortShow As Boolean = False, Optional systemEnvironmentExitOnAbort As Boolean = False, Optional showInTaskBar As Boolean = False) As System.Windows.Forms.DialogResult

        If Me.WaitDialog Is Nothing Then
            Me.WaitDialog = New FdWaitDialog
        End If

        Me._timerProgressBarShowAutomaticStep = New System.Timers.Timer()
        Me._timerProgressBarShowAutomaticStep.Interval = progressBarIntervalMs
        AddHandler Me._timerProgressBarShowAutomaticStep.Elapsed, AddressOf TickTimerProgressBarAutomaticStep
        Me._timerProgressBarShowAutomaticStep.Enabled = True
        Return Me.Show_ToRunInOtherThread(title, message, progressBarShow, progressBarMinValue, progressBarMaxValue, progressBarStep, _
                                   progressBarPercentShow, progressBarIntervalMs, abortShow, systemEnvironmentExitOnAbort, showInTaskBar)
    End Function

    ''' <summary>
    ''' Same as Show_ToRunInOtherThread, but a timer makes the bar bounce back and forth between 0
    ''' and 100.
    ''' </summary>
    Private Function ShowWithIntermittence_ToRunInOtherThread(title As String, message As String, progressBarShow As Boolean, progressBarMinValue As Int32, progressBarMaxValue As Int32, progressBarStep As Int32, progressBarPercentShow As Boolean, progressBarIntervalMs As Int32,
                                 Optional abortShow As Boolean = False, Optional systemEnvironmentExitOnAbort As Boolean = False, Optional showInTaskBar As Boolean = False) As System.Windows.Forms.DialogResult

        If Me.WaitDialog Is Nothing Then
            Me.WaitDialog = New FdWaitDialog
        End If

        Me._timerProgressBarWithIntermittance = New System.Timers.Timer()
        ' An interval outside 500..5000 ms is replaced by 1000. For example, 200 gives a 1000 ms
        ' timer and 3000 is kept, while the ProgressBarIntermittanceMs property still reports 200.
        Me._timerProgressBarWithIntermittance.Interval = 1000
        If progressBarIntervalMs >= 500 And progressBarIntervalMs <= 5000 Then
            Me._timerProgressBarWithIntermittance.Interval = progressBarIntervalMs
        End If
        Me._timerProgressBarWithIntermittance.Enabled = True
        AddHandler Me._timerProgressBarWithIntermittance.Elapsed, AddressOf TickTimerProgressBarWithIntermittance
        Me._progressBarIntermittanceMs = progressBarIntervalMs
        Return Me.Show_ToRunInOtherThread(title, message, progressBarShow, progressBarMinValue, progressBarMaxValue, progressBarStep, _
                                   progressBarPercentShow, progressBarIntervalMs, abortShow, systemEnvironmentExitOnAbort, showInTaskBar)
    End Function

#End Region

#Region "Close"
    ''' <summary>
    ''' Stops and disposes the two progress timers, and the watchdog only if it was created (no
    ''' owner form). It then hides the dialog and drops WaitDialog, which makes IsAlive return
    ''' False.
    ''' </summary>
    Private Sub Close_ToRunInOtherThread(showAndTopMostOwner As Boolean)

        If Not Me._timerProgressBarWithIntermittance Is Nothing Then
            Me._timerProgressBarWithIntermittance.Enabled = False
            ' Detaching the handler before Dispose stops any later Elapsed event from reaching a
            ' dialog that is being dropped.
            RemoveHandler Me._timerProgressBarWithIntermittance.Elapsed, AddressOf TickTimerProgressBarWithIntermittance
            Me._timerProgressBarWithIntermittance.Dispose()
        End If

        If Not Me._timerProgressBarShowAutomaticStep Is Nothing Then
            Me._timerProgressBarShowAutomaticStep.Enabled = False
            RemoveHandler Me._timerProgressBarShowAutomaticStep.Elapsed, AddressOf TickTimerProgressBarAutomaticStep
            Me._timerProgressBarShowAutomaticStep.Dispose()
        End If

        'Only if no owner is assigned to waitDialog
        If Me.OwnerOfWaitDialog Is Nothing Then
            If Not Me._timerCloseAllThread Is Nothing Then
                Me._timerCloseAllThread.Enabled = False
                RemoveHandler Me._timerCloseAllThread.Elapsed, AddressOf TickTimerCloseAllThread
                Me._timerCloseAllThread.Dispose()
            End If
        End If

        If Not Me.WaitDialog Is Nothing Then
            FdWaitDialogClose()
            ' With WaitDialog set to Nothing, the timer handlers that may still fire see Nothing
            ' and do nothing.
            Me.WaitDialog = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs FdInvokeWaitDialogClose on the dialog's own thread when called from elsewhere. Any
    ''' Invoke failure, for example because the form's handle is already gone, is swallowed.
    ''' </summary>
    Private Sub FdWaitDialogClose()
        If Me.WaitDialog IsNot Nothing Then
            If Me.WaitDialog.FdForm IsNot Nothing AndAlso Not Me.WaitDialog.FdForm.Disposing Then
                If Me.WaitDialog.FdForm.InvokeRequired Then
                    Try
                        Me.WaitDialog.FdForm.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Me.FdInvokeWaitDialogClose))
                    Catch exInt As Exception
                    End Try
                Else
                    Me.FdInvokeWaitDialogClose()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only on a visible, non-disposing form. The owner is enabled and brought to the front
    ''' before the dialog hides, so focus goes back to it. Exceptions are swallowed because closing
    ''' must not fail.
    ''' </summary>
    Private Sub FdInvokeWaitDialogClose()
        Try
            If Me.WaitDialog IsNot Nothing Then
                If Me.WaitDialog.FdForm IsNot Nothing AndAlso Not Me.WaitDialog.FdForm.Disposing Then
                    If Me.WaitDialog.FdForm.Visible Then
                        ' Lets pending messages on the dialog's thread be processed before the
                        ' owner is changed and the dialog is hidden.
                        System.Windows.Forms.Application.DoEvents()
                        If Me.WaitDialog.FdForm.Owner IsNot Nothing Then
                            Me.WaitDialog.FdForm.Owner.Enabled = True
                            Me.WaitDialog.FdForm.Owner.BringToFront()
                        End If
                        ' A result ends the dialog as closed: Mono enables again the forms its ShowDialog disabled only then, not on Hide.
                        Me.WaitDialog.FdForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
                        Me.WaitDialog.FdForm.Hide()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "SetMessage and others"
    ''' <summary>
    ''' Goes through SetTimeRemainingMessage, so the remaining-time suffix is added when it is
    ''' turned on.
    ''' </summary>
    Private Sub SetMessage_ToRunInOtherThread(message As String, progressBarIntermittanceMs As Int32)
        Me.SetTimeRemainingMessage(message, progressBarIntermittanceMs)
    End Sub

    ''' <summary>
    ''' With controlProgressBarToValue True, a step happens only while FdValue is below
    ''' _progressBarToValue. For example, with a limit of 20, a value of 20 stops stepping. The
    ''' bouncing bar passes False so it can also move past that limit.
    ''' </summary>
    Private Sub PerformStep_ToRunInOtherThread(controlProgressBarToValue As Boolean)
        If Not Me.WaitDialog Is Nothing Then
            If Not controlProgressBarToValue Or (controlProgressBarToValue And Me.WaitDialog.FdValue < _progressBarToValue) Then
                Me.Refresh_ToRunInOtherThread()
                Me.WaitDialog.FdPerformStep()
                Me.Refresh_ToRunInOtherThread()
                Me.Refresh_ToRunInOtherThread()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When called off the form's thread, this method invokes itself on that thread and then
    ''' repaints there. FdForm must exist whenever WaitDialog is set.
    ''' </summary>
    Private Sub Refresh_ToRunInOtherThread()

        If Not Me.WaitDialog Is Nothing Then
            If Me.WaitDialog.FdForm.InvokeRequired Then
                Dim delFace As New DelegateForRefresh_ToRunInOtherThread(AddressOf Me.Refresh_ToRunInOtherThread)
                Try
                    Me.WaitDialog.FdForm.Invoke(delFace)
                Catch exInt As Exception
                End Try
            Else
                Me.WaitDialog.FdForm.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only toggles the timer created by ShowAutomaticStep_ToRunInOtherThread; it does nothing for
    ''' the other show types, where the timer is Nothing.
    ''' </summary>
    Private Sub ProgressBarAutomaticStepStart_ToRunInOtherThread()
        If Not Me._timerProgressBarShowAutomaticStep Is Nothing Then
            Me._timerProgressBarShowAutomaticStep.Enabled = True
        End If
    End Sub
    Private Sub ProgressBarAutomaticStepStop_ToRunInOtherThread()
        If Not Me._timerProgressBarShowAutomaticStep Is Nothing Then
            Me._timerProgressBarShowAutomaticStep.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only toggles the timer created by ShowWithIntermittence_ToRunInOtherThread; it does nothing
    ''' when that timer was never created.
    ''' </summary>
    Private Sub ProgressBarWithIntermittanceStart_ToRunInOtherThread()
        If Not Me._timerProgressBarWithIntermittance Is Nothing Then
            Me._timerProgressBarWithIntermittance.Enabled = True
        End If
    End Sub
    Private Sub ProgressBarWithIntermittanceStop_ToRunInOtherThread()
        If Not Me._timerProgressBarWithIntermittance Is Nothing Then
            Me._timerProgressBarWithIntermittance.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Raises the dialog through its form's FdBringWindowToTop.
    ''' </summary>
    Private Sub BringToTop_ToRunInOtherThread()
        If Not Me.WaitDialog Is Nothing Then
            Me.WaitDialog.FdForm.FdBringWindowToTop()
        End If
    End Sub

#End Region

#Region "ParameterSet ToRunInOtherThread"

    ''' <summary>
    ''' Returns False and sets ErrorMessage if the dialog has already been aborted. Otherwise it
    ''' fills an empty title or message with a default, sets the bar range, step and percent label,
    ''' and sets _progressBarToValue to the maximum.
    ''' </summary>
    Private Function ParameterSet_ToRunInOtherThread(initTitle As String, initMessage As String, initShowProgressBar As Boolean, initMinValue As Int32, initMaxValue As Int32, initStep As Int32, InitShowPercent As Boolean, initAbortShow As Boolean) As Boolean
        If Me.WaitDialog.FdIsAborted Then
            Me._errorMessage = "Installazione interrotta dal'utente"
            Return False
        End If

        If initTitle = "" Then
            Me.WaitDialog.FdTitle = "Elaborazione dati"
        Else
            Me.WaitDialog.FdTitle = initTitle
        End If
        If initMessage = "" Then
            Me.WaitDialog.FdMessage = "Elaborazione in corso... Attendere"
        Else
            Me.WaitDialog.FdMessage = initMessage
        End If
        Me.WaitDialog.FdShowButtonAbort = initAbortShow
        Me.WaitDialog.FdShowProgressBar = initShowProgressBar
        Me.WaitDialog.FdValue = initMinValue
        Me.WaitDialog.FdMinimum = initMinValue
        Me.WaitDialog.FdMaximum = initMaxValue
        Me.WaitDialog.FdStep = initStep
        Me.WaitDialog.FdShowPercent = InitShowPercent
        Me._progressBarToValue = initMaxValue
        ' Only the top-level Controls collection is searched, and only the first control named
        ' "prbProgress" is widened. The width is increased rather than set, so each call with the
        ' percent label hidden adds another 44 pixels.
        If Not Me.WaitDialog.FdShowPercent Then
            ' Aumento di circa 50 pixel la lunghezza della progress bar
            For controlCounter As Int32 = 0 To Me.WaitDialog.FdForm.Controls.Count - 1
                If Me.WaitDialog.FdForm.Controls(controlCounter).Name = "prbProgress" Then
                    Me.OffsetWidthSet_ToRunInOtherThread(Me.WaitDialog.FdForm.Controls(controlCounter), 44)
                    Exit For
                End If
            Next controlCounter
        End If

        Return True
    End Function

    ''' <summary>
    ''' Has effect only while IsAlive is True. Off the control's thread it re-invokes itself with
    ''' the same arguments; on that thread it adds offsetWidth to Width, so a negative value narrows
    ''' the control.
    ''' </summary>
    Private Sub OffsetWidthSet_ToRunInOtherThread(ByVal control As System.Windows.Forms.Control, ByVal offsetWidth As Integer)
        If Me.IsAlive Then
            If Not control Is Nothing Then
                If control.InvokeRequired Then
                    Dim delFace As New DelegateForOffsetWidthSet_ToRunInOtherThread(AddressOf Me.OffsetWidthSet_ToRunInOtherThread)
                    Try
                        control.Invoke(delFace, New Object() {control, offsetWidth})
                    Catch exInt As Exception
                    End Try
                Else
                    control.Width += offsetWidth
                End If
            End If
        End If
    End Sub
#End Region
#Region "Form Set... toRunInOtherThread"
    ''' <summary>
    ''' Follows the same pattern as OffsetWidthSet_ToRunInOtherThread. It is silently skipped when
    ''' IsAlive is False or the form is Nothing or disposing, and any Invoke failure is ignored.
    ''' </summary>
    Private Sub TopMostSet_ToRunInOtherThread(ByVal form As System.Windows.Forms.Form, ByVal topMost As Boolean)
        If Me.IsAlive Then
            If Not form Is Nothing AndAlso Not form.Disposing Then
                If form.InvokeRequired Then
                    Dim delFace As New DelegateForTopMostSet_ToRunInOtherThread(AddressOf Me.TopMostSet_ToRunInOtherThread)
                    Try
                        form.Invoke(delFace, New Object() {form, topMost})
                    Catch exInt As Exception
                    End Try
                Else
                    form.TopMost = topMost
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern for Enabled. Because of the IsAlive gate, the owner is disabled or
    ''' re-enabled only while the wait dialog is running.
    ''' </summary>
    Private Sub EnabledSet_ToRunInOtherThread(ByVal form As System.Windows.Forms.Form, ByVal enabled As Boolean)
        If Me.IsAlive Then
            If Not form Is Nothing AndAlso Not form.Disposing Then
                If form.InvokeRequired Then
                    Dim delFace As New DelegateForEnabledSet_ToRunInOtherThread(AddressOf Me.EnabledSet_ToRunInOtherThread)
                    Try
                        form.Invoke(delFace, New Object() {form, enabled})
                    Catch exInt As Exception
                    End Try
                Else
                    form.Enabled = enabled
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the icon, TopMost, taskbar visibility and cursor together on the form's thread, and
    ''' only while IsAlive is True.
    ''' </summary>
    Private Sub WaitDialogInitialize_ToRunInOtherThread(ByVal waitDialog As FdWaitDialog, ByVal icon As System.Drawing.Icon, ByVal topMost As Boolean, ByVal showInTaskBar As Boolean, ByVal cursor As System.Windows.Forms.Cursor)
        If Me.IsAlive Then
            If Not waitDialog Is Nothing Then
                If waitDialog.FdForm.InvokeRequired Then
                    Dim delFace As New DelegateForWaitDialogInitialize_ToRunInOtherThread(AddressOf Me.WaitDialogInitialize_ToRunInOtherThread)
                    Try
                        waitDialog.FdForm.Invoke(delFace, New Object() {waitDialog, icon, topMost, showInTaskBar, cursor})
                    Catch exInt As Exception
                    End Try
                Else
                    waitDialog.FdForm.Icon = icon
                    waitDialog.FdForm.TopMost = topMost
                    waitDialog.FdForm.ShowInTaskbar = showInTaskBar
                    waitDialog.FdForm.Cursor = cursor
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the button's DialogResult on its own thread, so that a click ends the modal dialog with
    ''' that result.
    ''' </summary>
    Private Sub DialogResultSet_ToRunInOtherThread(ByVal button As System.Windows.Forms.Button, ByVal dialogResult As System.Windows.Forms.DialogResult)
        If Me.IsAlive Then
            If Not button Is Nothing Then
                If button.InvokeRequired Then
                    Dim delFace As New DelegateForDialogResultSet_ToRunInOtherThread(AddressOf Me.DialogResultSet_ToRunInOtherThread)
                    Try
                        button.Invoke(delFace, New Object() {button, dialogResult})
                    Catch exInt As Exception
                    End Try
                Else
                    button.DialogResult = dialogResult
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disposes the dialog's form on its own thread, and only while IsAlive is True.
    ''' </summary>
    Private Sub Dispose_ToRunInOtherThread(ByVal waitDialog As FdWaitDialog)
        If Me.IsAlive Then
            If Not waitDialog Is Nothing Then
                If waitDialog.FdForm.InvokeRequired Then
                    Dim delFace As New DelegateForDispose_ToRunInOtherThread(AddressOf Me.Dispose_ToRunInOtherThread)
                    Try
                        waitDialog.FdForm.Invoke(delFace, New Object() {waitDialog})
                    Catch exInt As Exception
                    End Try
                Else
                    waitDialog.FdForm.Dispose()
                End If
            End If
        End If
    End Sub

#End Region
#Region "HANDLES and Subs"
    ''' <summary>
    ''' The timer is stopped during the tick so that ticks cannot overlap. The step turns to -25 at
    ''' 100 or more and to +25 at exactly 0, so the value runs 0, 25, 50, 75, 100, 75 and so on back
    ''' to 0.
    ''' </summary>
    Private Sub TickTimerProgressBarWithIntermittance(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        If Not Me.WaitDialog Is Nothing Then
            Me._timerProgressBarWithIntermittance.Enabled = False
            System.Windows.Forms.Application.DoEvents()

            If Me.WaitDialog.FdValue >= 100 Then
                Me.WaitDialog.FdStep = -25
            End If
            If Me.WaitDialog.FdValue = 0 Then
                Me.WaitDialog.FdStep = 25
            End If
            Me.PerformStep_ToRunInOtherThread(False)
            ' Wrapped in Try so that a failure here, such as Close having disposed the timer in
            ' the meantime, does not escape the tick.
            Try
                Me._timerProgressBarWithIntermittance.Enabled = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer during the tick, makes one checked step, and then rewrites the message with
    ''' the manager's stored Message plus the remaining time, estimated from this timer's interval.
    ''' </summary>
    Private Sub TickTimerProgressBarAutomaticStep(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        If Not Me.WaitDialog Is Nothing Then
            Me._timerProgressBarShowAutomaticStep.Enabled = False
            System.Windows.Forms.Application.DoEvents()
            Me.PerformStep_ToRunInOtherThread(True)
            Me.SetTimeRemainingMessage(Me._managerOtherThread.Message, CInt(Me._timerProgressBarShowAutomaticStep.Interval))
            Me._timerProgressBarShowAutomaticStep.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Exceptions are reported in a warning box instead of reaching the thread pool. Once the
    ''' dialog is closed, the timer stays off and Close_ToRunInOtherThread disposes it.
    ''' </summary>
    Private Sub TickTimerCloseAllThread(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Try
            If Not Me.WaitDialog Is Nothing And Not Me._timerCloseAllThread Is Nothing And Not Me._ownerThread Is Nothing Then
                Me._timerCloseAllThread.Enabled = False
                ' Closes once the owner thread's ThreadState includes Stopped. Every other state
                ' leaves the dialog open, and the timer is re-armed below for the next one-second
                ' check.
                If (Me._ownerThread.ThreadState And Threading.ThreadState.Stopped) = Threading.ThreadState.Stopped Then

                    Me.Close_ToRunInOtherThread(False)

                Else
                    Me._timerCloseAllThread.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Errore nella funzione WaitStandaloneClass.TickTimerCloseAllThread") & Shortcut.CrLfDoppio & ex.Message, False)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Remaining milliseconds are (_progressBarToValue - FdValue) * interval. For example, (100 -
    ''' 40) * 1000 = 60000 ms gives "1 minuto ", and 90000 ms gives "1 minuto   e  30 secondi ".
    ''' Seconds are listed only when days and hours are both zero.
    ''' </summary>
    Private Sub SetTimeRemainingMessage(message As String, progressBarIntermittanceMs As Int32)
        Dim messageTime As String
        Dim remainingTime As String

        If Not Me.WaitDialog Is Nothing Then
            messageTime = ""
            remainingTime = ""
            If Me._progressBarTimeRemainingShow Then

                ' If the product exceeds Int32.MaxValue, about 24.8 days in ms, VB's default
                ' overflow checking throws. A value at or past the limit gives zero or negative
                ' parts, leaving "Tempo rimanente: " with no time after it.
                Dim differenceTime As Int32 = (Me._progressBarToValue - Me.WaitDialog.FdValue) * progressBarIntermittanceMs
                Dim differenceTimeSpan As TimeSpan = TimeSpan.FromMilliseconds(differenceTime)

                messageTime = Shortcut.CrLfDoppio & "Tempo rimanente: "

                If differenceTimeSpan.Days = 1 Then
                    remainingTime &= differenceTimeSpan.Days & " giorno "
                ElseIf differenceTimeSpan.Days > 1 Then
                    remainingTime &= differenceTimeSpan.Days & " giorni "
                End If

                If differenceTimeSpan.Hours > 0 Then
                    If Not remainingTime = "" Then
                        remainingTime &= "  e  "
                    End If
                    If differenceTimeSpan.Hours = 1 Then
                        remainingTime &= differenceTimeSpan.Hours & " ora "
                    ElseIf differenceTimeSpan.Hours > 1 Then
                        remainingTime &= differenceTimeSpan.Hours & " ore "
                    End If
                End If

                If differenceTimeSpan.Minutes > 0 Then
                    If Not remainingTime = "" Then
                        remainingTime &= "  e  "
                    End If
                    If differenceTimeSpan.Minutes = 1 Then
                        remainingTime &= differenceTimeSpan.Minutes & " minuto "
                    ElseIf differenceTimeSpan.Minutes > 1 Then
                        remainingTime &= differenceTimeSpan.Minutes & " minuti "
                    End If
                End If

                If differenceTimeSpan.Days = 0 And differenceTimeSpan.Hours = 0 Then
                    If differenceTimeSpan.Seconds > 0 Then
                        If Not remainingTime = "" Then
                            remainingTime &= "  e  "
                        End If
                        If differenceTimeSpan.Seconds = 1 Then
                            remainingTime &= differenceTimeSpan.Seconds & " secondo "
                        ElseIf differenceTimeSpan.Seconds > 1 Then
                            remainingTime &= differenceTimeSpan.Seconds & " secondi "
                        End If
                    End If
                End If


            End If
            ' When the remaining time is turned off, both suffix strings stay empty and the
            ' message is shown unchanged.
            Me.SetMessageInternal(message & messageTime & remainingTime)
        End If
    End Sub

    ''' <summary>
    ''' Sets the dialog message between two repaints of the form.
    ''' </summary>
    Private Sub SetMessageInternal(message As String)
        If Not Me.WaitDialog Is Nothing Then

            Me.Refresh_ToRunInOtherThread()
            Me.WaitDialog.FdMessage = message
            Me.Refresh_ToRunInOtherThread()

        End If
    End Sub


#Region "My Public Functions in pratice"
    ''' <summary>
    ''' Repeats the last Show overload with the saved fields. It shows a stop message box if no Show
    ''' has been called yet.
    ''' </summary>
    Public Sub ShowWithPreviousSettings()
        Select Case Me._showTypePrevious
            Case ShowTypeEnum.None
                Vellelio.MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Chiamata alla funzione 'ShowWithPreviousSettings' in 'WaitStandaloneClass' senza aver precedentemente chiamato una 'Show'"), True)
            Case ShowTypeEnum.Normal
                Me.Show(Me.OwnerOfWaitDialog, _title, Me._message, Me._abortShow, Me._systemEnvironmentExitOnAbort, Me._ownerHide, Me._showInTaskBar)
            Case ShowTypeEnum.AutomaticStep_StartStep
                Me.Show(Me.OwnerOfWaitDialog, _title, Me._message, Me._startValue, Me._stepNumber, Me._progressBarPercentShow, Me._progressBarTimeRemainingShow, Me._automaticStep, Me._progressBarIntervalMs, Me._abortShow, Me._systemEnvironmentExitOnAbort, Me._ownerHide, Me._showInTaskBar)
            Case ShowTypeEnum.AutomaticStep_MinMaxPercentStep
                Me.Show(Me.OwnerOfWaitDialog, _title, Me._message, Me._progressBarMinPercentValue, Me._progressBarMaxPercentValue, Me._progressBarPerCentStep, Me._progressBarPercentShow, Me._progressBarTimeRemainingShow, Me._automaticStep, Me._progressBarIntervalMs, Me._abortShow, Me._systemEnvironmentExitOnAbort, Me._ownerHide, Me._showInTaskBar)
            Case ShowTypeEnum.WithIntermittance
                Me.Show(Me.OwnerOfWaitDialog, _title, Me._message, Me._progressBarIntermittanceMs, Me._abortShow, Me._systemEnvironmentExitOnAbort, Me._ownerHide, Me._showInTaskBar)
        End Select
    End Sub

    ''' <summary>
    ''' Tells ShowPrivate which flavour to run. Both progress overloads pass AutomaticStep only when
    ''' automaticStep is True and Normal otherwise.
    ''' </summary>
    Public Enum WaitDialogTypeEnum
        Normal
        WithIntermittance
        AutomaticStep
    End Enum
    Public Enum ShowTypeEnum
        None
        Normal
        WithIntermittance
        AutomaticStep_StartStep
        AutomaticStep_MinMaxPercentStep
    End Enum

    ''' <summary>
    ''' A plain message with no progress bar. Unlike the other overloads, it does not check IsAlive
    ''' here, and it touches the manager only if one already exists.
    ''' </summary>
    Public Function Show(ByVal owner As System.Windows.Forms.Form, ByVal title As String, ByVal message As String,
                         Optional ByVal abortShow As Boolean = False, Optional ByVal systemEnvironmentExitOnAbort As Boolean = False, Optional ByVal ownerHide As Boolean = False,
                         Optional ByVal showInTaskBar As Boolean = False) As Boolean

        Me._showTypePrevious = ShowTypeEnum.Normal
        If Me._managerOtherThread IsNot Nothing Then
            Me._managerOtherThread.ProgressBarShow = False
        End If
        Me._progressBarPercentShow = False
        Return Me.ShowPrivate(WaitDialogTypeEnum.Normal, owner, title, message, abortShow, systemEnvironmentExitOnAbort, ownerHide, showInTaskBar)
    End Function


    Public Function Show(ByVal owner As System.Windows.Forms.Form, ByVal title As String, ByVal message As String, ByVal startValue As Int32, ByVal stepNumber As Int32, ByVal progressBarPercentShow As Boolean, ByVal progressBarTimeRemainingShow As Boolean, Optional ByVal automaticStep As Boolean = False,
                         Optional ByVal progressBarIntervalMs As Int32 = 1000,
                         Optional ByVal abortShow As Boolean = False, Optional ByVal systemEnvironmentExitOnAbort As Boolean = False, Optional ByVal ownerHide As Boolean = False,
                         Optional ByVal showInTaskBar As Boolean = False) As Boolean

        ' Recorded before the IsAlive check, so a rejected call still changes what
        ' ShowWithPreviousSettings replays.
        Me._showTypePrevious = ShowTypeEnum.AutomaticStep_StartStep
        If Not Me.IsAlive Then
            If Me._managerOtherThread Is Nothing Then
                Me._managerOtherThread = New WaitStandaloneOtherThread_Manager()
            End If
            Me._managerOtherThread.ProgressBarShow = True
            Me._startValue = startValue
            Me._stepNumber = stepNumber
            Me._progressBarPercentShow = progressBarPercentShow
            Me._automaticStep = automaticStep
            Me._progressBarIntervalMs = progressBarIntervalMs
            Me._progressBarTimeRemainingShow = progressBarTimeRemainingShow

            Me._managerOtherThread.ProgressBarIntermittanceMs = progressBarIntervalMs
            Me._managerOtherThread.ProgressBarPercentShow = progressBarPercentShow
            ' The bar runs from startValue to stepNumber in steps of 1. For example, 0 and 20 fill
            ' after 20 steps, and automatic stepping halts at 20.
            Me._progressBarToValue = stepNumber
            Me._managerOtherThread.ProgressBarStep = 1
            Me._managerOtherThread.ProgressBarMinimum = startValue
            Me._managerOtherThread.ProgressBarMaximum = stepNumber
            Me._managerOtherThread.ProgressBarMaximum = stepNumber
            Me._managerOtherThread.delegate_ProgressBarAutomaticStepStart = AddressOf Me.ProgressBarAutomaticStepStart_ToRunInOtherThread
            Me._managerOtherThread.delegate_ProgressBarAutomaticStepStop = AddressOf Me.ProgressBarAutomaticStepStop_ToRunInOtherThread

            If automaticStep Then
                Return Me.ShowPrivate(WaitDialogTypeEnum.AutomaticStep, owner, title, message, abortShow, systemEnvironmentExitOnAbort, ownerHide, showInTaskBar)
            Else
                Return Me.ShowPrivate(WaitDialogTypeEnum.Normal, owner, title, message, abortShow, systemEnvironmentExitOnAbort, ownerHide, showInTaskBar)
            End If
        Else
            ' Returns False without changing settings while a dialog from this instance is still
            ' running.
            Return False
        End If
    End Function

    Public Function Show(ByVal owner As System.Windows.Forms.Form, ByVal title As String, ByVal message As String, ByVal progressBarMinPercentValue As Int32, ByVal progressBarMaxPercentValue As Int32, ByVal progressBarPerCentStep As Int32, ByVal progressBarPercentShow As Boolean, ByVal progressBarTimeRemainingShow As Boolean, Optional ByVal automaticStep As Boolean = False,
                         Optional ByVal progressBarIntervalMs As Int32 = 1000,
                         Optional ByVal abortShow As Boolean = False, Optional ByVal systemEnvironmentExitOnAbort As Boolean = False, Optional ByVal ownerHide As Boolean = False,
                         Optional ByVal showInTaskBar As Boolean = False) As Boolean

        ' As with the other overload, the show type is recorded even when the call is rejected.
        Me._showTypePrevious = ShowTypeEnum.AutomaticStep_MinMaxPercentStep
        If Not Me.IsAlive Then
            If Me._managerOtherThread Is Nothing Then
                Me._managerOtherThread = New WaitStandaloneOtherThread_Manager()
            End If
            Me._managerOtherThread.ProgressBarShow = True
            Me._progressBarMinPercentValue = progressBarMinPercentValue
            Me._progressBarMaxPercentValue = progressBarMaxPercentValue
            Me._progressBarPerCentStep = progressBarPerCentStep
            Me._progressBarPercentShow = progressBarPercentShow
            Me._automaticStep = automaticStep
            Me._progressBarIntervalMs = progressBarIntervalMs
            Me._progressBarTimeRemainingShow = progressBarTimeRemainingShow

            Me._managerOtherThread.ProgressBarIntermittanceMs = progressBarIntervalMs
            Me._managerOtherThread.ProgressBarPercentShow = progressBarPercentShow
            ' Checked stepping halts at the given maximum, but the manager's maximum is set to 100
            ' just below. For example, min 10, max 80, step 5 gives a 10..100 bar that automatic
            ' stepping stops at 80.
            Me._progressBarToValue = progressBarMaxPercentValue
            Me._managerOtherThread.ProgressBarStep = progressBarPerCentStep
            Me._managerOtherThread.ProgressBarMinimum = progressBarMinPercentValue
            Me._managerOtherThread.ProgressBarMaximum = progressBarMaxPercentValue
            Me._managerOtherThread.ProgressBarMaximum = 100
            Me._managerOtherThread.delegate_ProgressBarAutomaticStepStart = AddressOf Me.ProgressBarAutomaticStepStart_ToRunInOtherThread
            Me._managerOtherThread.delegate_ProgressBarAutomaticStepStop = AddressOf Me.ProgressBarAutomaticStepStop_ToRunInOtherThread

            If automaticStep Then
                Return Me.ShowPrivate(WaitDialogTypeEnum.AutomaticStep, owner, title, message, abortShow, systemEnvironmentExitOnAbort, ownerHide, showInTaskBar)
            Else
                Return Me.ShowPrivate(WaitDialogTypeEnum.Normal, owner, title, message, abortShow, systemEnvironmentExitOnAbort, ownerHide, showInTaskBar)
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Starts a bar that bounces 0..100 in steps of 25 at progressBarIntermittanceMs, with no
    ''' percent label and no remaining time.
    ''' </summary>
    Public Function Show(ByVal owner As System.Windows.Forms.Form, ByVal title As String, ByVal message As String, ByVal progressBarIntermittanceMs As Int32,
                        Optional ByVal abortShow As Boolean = False, Optional ByVal systemEnvironmentExitOnAbort As Boolean = False, Optional ByVal ownerHide As Boolean = False,
                        Optional ByVal showInTaskBar As Boolean = False) As Boolean

        Me._showTypePrevious = ShowTypeEnum.WithIntermittance
        If Not Me.IsAlive Then
            If Me._managerOtherThread Is Nothing Then
                Me._managerOtherThread = New WaitStandaloneOtherThread_Manager()
            End If
            Me._progressBarIntermittanceMs = progressBarIntermittanceMs
            Me._managerOtherThread.ProgressBarShow = True
            Me._managerOtherThread.ProgressBarIntermittanceMs = progressBarIntermittanceMs
            Me._managerOtherThread.ProgressBarMinimum = 0
            Me._managerOtherThread.ProgressBarMaximum = 100
            Me._managerOtherThread.ProgressBarStep = 25
            Me._managerOtherThread.ProgressBarPercentShow = False
            Me._progressBarToValue = 100
            Me._progressBarTimeRemainingShow = False

            Me._managerOtherThread.delegate_ProgressBarWithIntermittanceStart = AddressOf Me.ProgressBarWithIntermittanceStart_ToRunInOtherThread
            Me._managerOtherThread.delegate_ProgressBarWithIntermittanceStop = AddressOf Me.ProgressBarWithIntermittanceStop_ToRunInOtherThread
            Return Me.ShowPrivate(WaitDialogTypeEnum.WithIntermittance, owner, title, message, abortShow, systemEnvironmentExitOnAbort, ownerHide, showInTaskBar)
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Chiusura della finestra
    ''' </summary>
    ''' <param name="ownerShowAndTopMost">Indica se la finestra principale deve essere visibile e top most dopo la chiusura</param>
    Public Sub Close(Optional ownerShowAndTopMost As Boolean = True)
        ' Stored before OwnerSetVisible, which reads it to decide whether to re-show and raise the
        ' owner and its forms.
        Me._ownerShowAndTopMostOnClose = ownerShowAndTopMost
        ' The owner is restored before the manager is asked to close, while IsAlive can still be
        ' True. The TopMost and Enabled setters inside OwnerSetVisible do nothing once IsAlive is
        ' False.
        Me.OwnerSetVisible()
        If Not Me._managerOtherThread Is Nothing Then
            Me._managerOtherThread.RunDelegate_Close(ownerShowAndTopMost)
        End If
        ' Set even when there is no manager. TimerWaitInterruptionTick waits for this flag before
        ' dismissing the interruption dialog.
        Me._closed = True
    End Sub

    ''' <summary>
    ''' The message is also stored in the manager, because each automatic-step tick rewrites the
    ''' dialog text from Manager.Message.
    ''' </summary>
    Public Sub SetMessage(message As String, Optional waitDialogBringToTop As Boolean = False)
        If waitDialogBringToTop Then
            Me.BringToTop()
        End If
        If Me.IsAlive Then
            If Not Me._managerOtherThread Is Nothing Then
                Me._managerOtherThread.Message = message
                Me._managerOtherThread.RunDelegate_SetMessage(message)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless IsAlive is True. Each call is meant to advance the bar by its current
    ''' step.
    ''' </summary>
    Public Sub PerformStep()
        If Me.IsAlive() Then
            Me._managerOtherThread.RunDelegate_PerformStep()
        End If
    End Sub

    ''' <summary>
    ''' Set dei parametri: title e AbortShow rimangono inalterati
    ''' </summary>
    Public Function ParameterSet(message As String, progressBarMinValue As Int32, progressBarMaxValue As Int32, _
                                 progressBarStep As Int32, progressBarShowPercent As Boolean) As Boolean

        ' Reuses the manager's current title and abort setting, and always turns the progress bar
        ' on.
        If Me.IsAlive Then
            Me._managerOtherThread.ProgressBarShow = True
            Me._managerOtherThread.RunDelegate_ParameterSet(Me._managerOtherThread.Title, message, Me._managerOtherThread.ProgressBarShow, progressBarMinValue, progressBarMaxValue, _
                                                            progressBarStep, progressBarShowPercent, Me._managerOtherThread.AbortShow)
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The owner is refreshed on the caller's thread. DoEvents runs even when no dialog is alive.
    ''' </summary>
    Public Sub Refresh(Optional alsoOwner As Boolean = True, Optional doEvents As Boolean = False)
        If Me.IsAlive() Then
            If alsoOwner And Not Me.OwnerOfWaitDialog Is Nothing Then
                Me.OwnerOfWaitDialog.Refresh()
            End If
            Me._managerOtherThread.RunDelegate_Refresh()
        End If
        If doEvents Then
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    Public Sub ProgressBarAutomaticStepStart()
        ' Must only be called after a successful Show. The check is polled every 100 ms until
        ' IsAlive becomes True or the wait thread is no longer running.
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive() Then
            Me._managerOtherThread.RunDelegate_ProgressBarAutomaticStepStart()
        End If
    End Sub
    ''' <summary>
    ''' Waits the same way as ProgressBarAutomaticStepStart before forwarding to the manager.
    ''' </summary>
    Public Sub ProgressBarAutomaticStepStop()
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive() Then
            Me._managerOtherThread.RunDelegate_ProgressBarAutomaticStepStop()
        End If
    End Sub

    ''' <summary>
    ''' Polls every 100 ms while the wait thread is starting, and then forwards only if the dialog
    ''' is alive.
    ''' </summary>
    Public Sub ProgressBarWithIntermittanceStart()
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive() Then
            Me._managerOtherThread.RunDelegate_ProgressBarWithIntermittanceStart()
        End If
    End Sub
    Public Sub ProgressBarWithIntermittanceStop()
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive() Then
            Me._managerOtherThread.RunDelegate_ProgressBarWithIntermittanceStop()
        End If
    End Sub

    ''' <summary>
    ''' The owner is raised first and the dialog second, so the dialog ends up above its owner.
    ''' Refresh runs in every case but checks IsAlive itself.
    ''' </summary>
    Public Sub BringToTop()

        If Me.IsAlive() Then
            If Not Me.OwnerOfWaitDialog Is Nothing Then
                Me.OwnerOfWaitDialog.FdBringWindowToTop()
            End If
            Me._managerOtherThread.RunDelegate_BringToTop()
        End If

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Like the other forwarders below, it waits for the wait thread to be ready. The call is
    ''' dropped if the thread is not running.
    ''' </summary>
    Public Sub TopMostSet(ByVal form As System.Windows.Forms.Form, ByVal topMost As Boolean)
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive Then
            Me._managerOtherThread.RunDelegate_TopMostSet(form, topMost)
        End If
    End Sub

    Public Sub OffsetWidthSet(ByVal control As System.Windows.Forms.Control, ByVal offsetWidth As Integer)
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive Then
            Me._managerOtherThread.RunDelegate_OffsetWidthSet(control, offsetWidth)
        End If
    End Sub

    Public Sub EnabledSet(ByVal form As System.Windows.Forms.Form, ByVal enabled As Boolean)
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive Then
            Me._managerOtherThread.RunDelegate_EnabledSet(form, enabled)
        End If
    End Sub

    Public Sub WaitDialogInitialize(ByVal waitDialog As FdWaitDialog, ByVal icon As System.Drawing.Icon, ByVal topMost As Boolean, ByVal showInTaskBar As Boolean, ByVal cursor As System.Windows.Forms.Cursor)
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive Then
            Me._managerOtherThread.RunDelegate_WaitDialogInitialize(waitDialog, icon, topMost, showInTaskBar, cursor)
        End If
    End Sub

    Public Sub DialogResultSet(ByVal button As System.Windows.Forms.Button, ByVal dialogResult As System.Windows.Forms.DialogResult)
        Me.WaitUntilIsAlive(100)
        If Me.IsAlive Then
            Me._managerOtherThread.RunDelegate_DialogResultSet(button, dialogResult)
        End If
    End Sub

    ''' <summary>
    ''' Returns False once Close_ToRunInOtherThread has set WaitDialog to Nothing, even if the
    ''' thread is still finishing.
    ''' </summary>
    Public Function IsAlive() As Boolean
        If Me._waitStandaloneThread Is Nothing OrElse Not Me._waitStandaloneThread.IsAlive OrElse Me._waitStandaloneThread Is Nothing OrElse Me.WaitDialog Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the list from the owned forms visible right now, leaving out any named "fdwaitform"
    ''' in any letter case, each with its own TopMost.
    ''' </summary>
    Private Sub OwnedFormsVisibleCollect()
        Me._ownerOfWaitDialog_VisibleOwnedForms = New OwnedForm() {}
        If Me.OwnerOfWaitDialog Is Nothing Then Exit Sub
        For controlCounter As Int32 = 0 To Me.OwnerOfWaitDialog.OwnedForms.Length - 1
            If Me.OwnerOfWaitDialog.OwnedForms(controlCounter).Visible AndAlso Me.OwnerOfWaitDialog.OwnedForms(controlCounter).Name.ToLower <> "fdwaitform" Then
                ' The array grows by one element for each match. Because OwnedForm is a structure,
                ' the indexed assignments below write straight into the array element.
                ReDim Preserve Me._ownerOfWaitDialog_VisibleOwnedForms(Me._ownerOfWaitDialog_VisibleOwnedForms.Length)
                Me._ownerOfWaitDialog_VisibleOwnedForms(Me._ownerOfWaitDialog_VisibleOwnedForms.Length - 1).ownedForm = Me.OwnerOfWaitDialog.OwnedForms(controlCounter)
                Me._ownerOfWaitDialog_VisibleOwnedForms(Me._ownerOfWaitDialog_VisibleOwnedForms.Length - 1).topMost = Me.OwnerOfWaitDialog.OwnedForms(controlCounter).TopMost
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns at once when no wait thread exists or it has ended, so calling this before any Show
    ''' does not block. Reading the field into a local keeps both checks on the same thread object
    ''' even if AbortThread clears the field.
    ''' </summary>
    Private Sub WaitUntilIsAlive(ByVal milliseconds As Integer)
        While Not Me.IsAlive
            Dim waitThread As Threading.Thread = Me._waitStandaloneThread
            If waitThread Is Nothing OrElse Not waitThread.IsAlive Then
                Exit While
            End If
            Threading.Thread.Sleep(milliseconds)
        End While
    End Sub
    ''' <summary>
    ''' Has no exit besides IsAlive turning False, so it blocks until the thread ends or WaitDialog
    ''' becomes Nothing.
    ''' </summary>
    Private Sub WaitUntilIsNotAlive(ByVal milliseconds As Integer)
        While Me.IsAlive
            Threading.Thread.Sleep(milliseconds)
        End While
    End Sub

    ' In caso di abort di thread la finestra principale non viene ridisposta visibile (di solito perché l'errore non é gestito)
    ' questa sub la rende visibile
    Private Sub AbortThread()
        ' The owner is restored first, while the TopMost and Enabled setters can still act. After
        ' the thread is gone, the manager and thread are cleared so the next Show starts fresh.
        Me.OwnerSetVisible()
        If Me.IsAlive Then
            Me._waitStandaloneThread.Abort()
        End If

        Me.WaitUntilIsNotAlive(100)

        Me._managerOtherThread = Nothing
        Me._waitStandaloneThread = Nothing
    End Sub

#End Region

#Region "Ownr Set... Top, visible, hide, enabled"

    Public Sub OwnerSetVisible()
        If Me.OwnerOfWaitDialog IsNot Nothing Then
            Try
                System.Windows.Forms.Application.DoEvents()
            Catch ex As Exception
            End Try

            ' Ripristino la finestra principale e forms di cui ho fatto sparire quando l'ho impostato come owner
            If Me._ownerShowAndTopMostOnClose Then
                If Me._ownerHide Then
                    ' The owner is made TopMost before Show so it reappears above other windows.
                    ' The line below then puts back its original TopMost.
                    Me.TopMostSet_ToRunInOtherThread(Me.OwnerOfWaitDialog, True)
                    Me.OwnerOfWaitDialog.Show()
                End If
                Me.TopMostSet_ToRunInOtherThread(Me.OwnerOfWaitDialog, Me._ownerTopMostOriginal)
                Me.OwnerOfWaitDialog.FdBringWindowToTop()
                Try
                    Me.OwnerOfWaitDialog.Activate()
                Catch ex As Exception
                End Try

                ' Unless the owner was hidden, the list is rebuilt from the owned forms visible
                ' right now, leaving out any named "fdwaitform" in any letter case; otherwise the
                ' list recorded by OwnerSetHide is used. Each collected form gets its own TopMost
                ' reassigned, then is shown and raised.
                If Not Me._ownerHide Then
                    Me.OwnedFormsVisibleCollect()
                End If

                For controlCounter As Int32 = 0 To Me._ownerOfWaitDialog_VisibleOwnedForms.Length - 1
                    Try
                        Me._ownerOfWaitDialog_VisibleOwnedForms(controlCounter).ownedForm.TopMost = Me._ownerOfWaitDialog_VisibleOwnedForms(controlCounter).topMost
                        Me._ownerOfWaitDialog_VisibleOwnedForms(controlCounter).ownedForm.Show()
                        Me._ownerOfWaitDialog_VisibleOwnedForms(controlCounter).ownedForm.FdBringWindowToTop()
                    Catch ex As Exception
                    End Try
                Next

            End If
            ' The owner is re-enabled even when the restore flag is False, so both the disable
            ' path and the hide path of OwnerSetHide are undone.
            Me._ownerDisabled = False
            Me.EnabledSet_ToRunInOtherThread(Me.OwnerOfWaitDialog, True)
            Try
                Me.OwnerOfWaitDialog.Activate()
            Catch ex As Exception
            End Try
        End If


    End Sub
    ''' <summary>
    ''' The owner's TopMost is recorded before anything is hidden, because the dialog and
    ''' OwnerSetVisible use it later.
    ''' </summary>
    Public Sub OwnerSetHide()
        If Not Me.OwnerOfWaitDialog Is Nothing Then
            Me._ownerTopMostOriginal = Me.OwnerOfWaitDialog.TopMost

            If Me._ownerHide Then
                ' Nascondo le forms visibili disponibili dell'owner e poi faccio sparire anche la form owner
                Me.OwnedFormsVisibleCollect()
                ' Every owned form is hidden, but only the ones that were visible were recorded,
                ' so only those are shown again on restore.
                For controlCounter As Int32 = 0 To Me.OwnerOfWaitDialog.OwnedForms.Length - 1
                    Me.OwnerOfWaitDialog.OwnedForms(controlCounter).Hide()
                Next
                Me.OwnerOfWaitDialog.Hide()
            Else
                ' The owner is disabled only while IsAlive is True, because of the check inside
                ' EnabledSet_ToRunInOtherThread.
                Me._ownerDisabled = True
                Me.EnabledSet_ToRunInOtherThread(Me.OwnerOfWaitDialog, False)
            End If
        End If
    End Sub
#End Region


#Region "Handles and Subs"

    ''' <summary>
    ''' An Abort result either ends the process with exit code 1 (after hiding the owner) or shows a
    ''' manual-interruption dialog. Any other result goes to AbortThread.
    ''' </summary>
    Private Sub ClosingEvent_OfOtherThread(ByVal sender As Object, ByVal e As ClosingOtherThread_EventArgs)
        If e.resultOfFuncionRunOtherThread = Windows.Forms.DialogResult.Abort Then

            If e.systemEnvironmentExitOnAbort Then
                If Not Me.OwnerOfWaitDialog Is Nothing Then
                    Me.OwnerOfWaitDialog.Hide()
                End If
                Environment.Exit(1)
            Else
                ' Only one interruption dialog is created. A 500 ms timer then checks _closed to
                ' know when to remove it.
                If Me._waitInterruption Is Nothing Then
                    Me._timerWaitInterruption = New System.Timers.Timer()
                    Me._timerWaitInterruption.Interval = 500
                    AddHandler Me._timerWaitInterruption.Elapsed, AddressOf TimerWaitInterruptionTick
                    Me._timerWaitInterruption.Enabled = True
                    Me._waitInterruption = New WaitStandaloneClass
                    Me._waitInterruption.Show(Nothing, "Interruzione manuale", "Interruzione operazioni in corso." & Shortcut.CrLfDoppio & _
                                            "L'operazione potrà richiedere alcuni minuti...",
                                            1000,
                                            False, False, Me._ownerHide, Me._showInTaskBar)
                    ' Its watchdog watches the caller's thread, not this wait thread, which ends now.
                    Me._waitInterruption._ownerThread = Me._ownerThread
                End If
            End If
        Else
            ' thread interrotto prima del normale termine e chiusura della form "operazione in corso". Se é stata abilitata lo disabilito
            Me.AbortThread()

        End If
    End Sub

    ''' <summary>
    ''' Stops the timer during the check and re-arms it until Close has set _closed. Then it closes
    ''' the interruption dialog, disposes this timer and calls AbortThread.
    ''' </summary>
    Private Sub TimerWaitInterruptionTick(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Me._timerWaitInterruption.Enabled = False
        ' chilusura della form "Interruzione manuale"
        If Me._closed Then
            If Not Me._waitInterruption Is Nothing Then
                Me._waitInterruption.Close()
                Me._waitInterruption = Nothing
                If Not Me._timerWaitInterruption Is Nothing Then
                    Me._timerWaitInterruption.Enabled = False
                    RemoveHandler Me._timerWaitInterruption.Elapsed, AddressOf TimerWaitInterruptionTick
                    Me._timerWaitInterruption.Dispose()
                    Me._timerWaitInterruption = Nothing
                    ' thread interrotto dopo il normale termine e chiusura della form "operazione in corso". Se é stata abilitata lo disabilito
                    ' la chiusura avviene tramite Sub btnChiudi_Click che richiama la funzione checkFileCreationProcessEnded... e poi la sub
                    ' close delle forms "operazione in corso" e "interruzione manuale"
                    Me.AbortThread()
                Else
                    Me._timerWaitInterruption.Enabled = True
                End If
            Else
                ' The timer is re-armed when no interruption dialog exists yet.
                Me._timerWaitInterruption.Enabled = True
            End If
        Else
            Me._timerWaitInterruption.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' When the owner form closes, the wait dialog is closed as well. Exceptions are ignored
    ''' because the owner is already going away.
    ''' </summary>
    Private Sub OwnerOfWaitDialog_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles OwnerOfWaitDialog.Closed
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the wait dialog above the owner each time the owner is activated.
    ''' </summary>
    Private Sub OwnerOfWaitDialog_Activated(sender As Object, e As EventArgs) Handles OwnerOfWaitDialog.Activated
        Me.BringToTop()
    End Sub
#End Region

#Region "Classes, structures and so on"

    ''' <summary>
    ''' A form and the TopMost it had when collected, so that OwnerSetVisible can restore each one
    ''' with its own value.
    ''' </summary>
    Public Structure OwnedForm
        Public ownedForm As System.Windows.Forms.Form
        Public topMost As Boolean
    End Structure


#End Region

#Region "Delegates"

    ''' <summary>
    ''' Each delegate matches the signature of its *_ToRunInOtherThread method, so Control.Invoke
    ''' can call that method again on the control's own thread.
    ''' </summary>
    Delegate Sub DelegateForBringToTop_ToRunInOtherThread()
    Delegate Sub DelegateForClose_ToRunInOtherThread(ownerShowAndTopMost As Boolean)
    Delegate Function DelegateForParameterSet_ToRunInOtherThread(initTitle As String, initMessage As String, initShowProgressBar As Boolean, initMinValue As Int32, initMaxValue As Int32, initStep As Int32, InitShowPercent As Boolean, initAbortShow As Boolean) As Boolean
    Delegate Sub DelegateForPerformStep_ToRunInOtherThread(controlProgressBarToValue As Boolean)
    Delegate Sub DelegateForRefresh_ToRunInOtherThread()
    Delegate Sub DelegateForSetMessage_ToRunInOtherThread(message As String, progressBarIntermittanceMs As Int32)
    Delegate Sub DelegateForProgressBarAutomaticStepStart_ToRunInOtherThread()
    Delegate Sub DelegateForProgressBarAutomaticStepStop_ToRunInOtherThread()
    Delegate Sub DelegateForProgressBarWithIntermittanceStart_ToRunInOtherThread()
    Delegate Sub DelegateForProgressBarWithIntermittanceStop_ToRunInOtherThread()
    ''' <summary>
    ''' Matches Show_ToRunInOtherThread, including showInTaskBar as a required parameter.
    ''' </summary>
    Delegate Function DelegateForShow_ToRunInOtherThread(title As String, message As String, progressBarShow As Boolean, progressBarMinValue As Int32, progressBarMaxValue As Int32, progressBarStep As Int32, progressBarPercentShow As Boolean, progressBarIntervalMs As Int32, _
                            abortShow As Boolean, systemEnvironmentExitOnAbort As Boolean, showInTaskBar As Boolean) As System.Windows.Forms.DialogResult

    ''' <summary>
    ''' Richiama la classe 'TopMostSet_ToRunInOtherThread(ByVal form As System.Windows.Forms.Form, ByVal topMost As Boolean)'
    ''' </summary>
    Delegate Sub DelegateForTopMostSet_ToRunInOtherThread(ByVal form As System.Windows.Forms.Form, ByVal topMost As Boolean)

    ''' <summary>
    ''' Richiama la classe 'EnabledSet_ToRunInOtherThread(ByVal form As System.Windows.Forms.Form, ByVal enabled As Boolean)
    ''' </summary>
    Delegate Sub DelegateForEnabledSet_ToRunInOtherThread(ByVal form As System.Windows.Forms.Form, ByVal enabled As Boolean)
    ''' <summary>
    ''' Richiama la classe 'OffsetWidthSet_ToRunInOtherThread(ByVal control As System.Windows.Forms.Control, ByVal dimension As Integer)'
    ''' </summary>
    Delegate Sub DelegateForOffsetWidthSet_ToRunInOtherThread(ByVal control As System.Windows.Forms.Control, ByVal offsetWidth As Integer)
    ''' <summary>
    ''' Richiama la classe 'WaitDialogInitialize_ToRunInOtherThread'
    ''' </summary>
    Delegate Sub DelegateForWaitDialogInitialize_ToRunInOtherThread(ByVal waitDialog As FdWaitDialog, ByVal icon As System.Drawing.Icon, ByVal topMost As Boolean, ByVal showInTaskBar As Boolean, ByVal cursor As System.Windows.Forms.Cursor)
    ''' <summary>
    ''' Used by Dispose_ToRunInOtherThread to re-invoke itself on the form's thread.
    ''' </summary>
    Delegate Sub DelegateForDispose_ToRunInOtherThread(ByVal waitDialog As FdWaitDialog)
    ''' <summary>
    ''' Used by DialogResultSet_ToRunInOtherThread to re-invoke itself on the button's thread.
    ''' </summary>
    Delegate Sub DelegateForDialogResultSet_ToRunInOtherThread(ByVal button As System.Windows.Forms.Button, ByVal dialogResult As System.Windows.Forms.DialogResult)

#End Region

End Class
