Partial Public Class WaitStandaloneClass

    ''' <summary>
    ''' Shows the wait dialog on a thread of its own (_waitStandaloneThread) and returns once it is
    ''' up: the settings go to the manager, whose delegates point at this instance's
    ''' _ToRunInOtherThread methods, the owner is hidden or disabled (OwnerSetHide), and the
    ''' thread runs the Show variant of the dialog type. When the dialog ends,
    ''' ClosingEvent_OfOtherThread handles an abort or tears the thread down. False while a dialog
    ''' of this instance is already showing.
    ''' </summary>
    Private Function ShowPrivate(ByVal waitDialogType As WaitDialogTypeEnum, ByVal owner As System.Windows.Forms.Form, ByVal title As String, ByVal message As String, _
                                 ByVal abortShow As Boolean, ByVal systemEnvironmentExitOnAbort As Boolean, ByVal ownerHide As Boolean, ByVal showInTaskBar As Boolean) As Boolean
        If Me.IsAlive Then Return False

        Me.OwnerOfWaitDialog = owner
        Me._title = title
        Me._message = message
        Me._abortShow = abortShow
        Me._systemEnvironmentExitOnAbort = systemEnvironmentExitOnAbort
        Me._ownerHide = ownerHide
        Me._showInTaskBar = showInTaskBar
        Me._closed = False
        Me._ownerThread = Threading.Thread.CurrentThread

        ' Shown again after a Close: the thread of the closed dialog may still be ending, and its end
        ' (ClosingEvent_OfOtherThread, AbortThread) clears the manager and the thread of this instance. It is
        ' waited for, and the manager that the Show overload has just set up is kept.
        Dim manager As WaitStandaloneOtherThread_Manager = Me._managerOtherThread
        Dim previousThread As Threading.Thread = Me._waitStandaloneThread
        If previousThread IsNot Nothing Then previousThread.Join(10000)
        If Me._managerOtherThread Is Nothing Then Me._managerOtherThread = manager
        If Me._managerOtherThread Is Nothing Then Me._managerOtherThread = New WaitStandaloneOtherThread_Manager()
        With Me._managerOtherThread
            .Title = title
            .Message = message
            .AbortShow = abortShow
            .SystemEnvironmentExitOnAbort = systemEnvironmentExitOnAbort
            .ShowInTaskBar = showInTaskBar
            Select Case waitDialogType
                Case WaitDialogTypeEnum.AutomaticStep
                    .delegate_Show = AddressOf Me.ShowAutomaticStep_ToRunInOtherThread
                Case WaitDialogTypeEnum.WithIntermittance
                    .delegate_Show = AddressOf Me.ShowWithIntermittence_ToRunInOtherThread
                Case Else
                    .delegate_Show = AddressOf Me.Show_ToRunInOtherThread
            End Select
            .delegate_SetMessage = AddressOf Me.SetMessage_ToRunInOtherThread
            .delegate_Close = AddressOf Me.Close_ToRunInOtherThread
            .delegate_Refresh = AddressOf Me.Refresh_ToRunInOtherThread
            .delegate_PerformStep = AddressOf Me.PerformStep_ToRunInOtherThread
            .delegate_OffsetWidthSet = AddressOf Me.OffsetWidthSet_ToRunInOtherThread
            .delegate_TopMostSet = AddressOf Me.TopMostSet_ToRunInOtherThread
            .delegate_EnabledSet = AddressOf Me.EnabledSet_ToRunInOtherThread
            .delegate_WaitDialogInitialize = AddressOf Me.WaitDialogInitialize_ToRunInOtherThread
            .delegate_DialogResultSet = AddressOf Me.DialogResultSet_ToRunInOtherThread
            .delegate_Dispose = AddressOf Me.Dispose_ToRunInOtherThread
            .delegate_BringToTop = AddressOf Me.BringToTop_ToRunInOtherThread
            .delegate_ParameterSet = AddressOf Me.ParameterSet_ToRunInOtherThread
            If .delegate_ProgressBarAutomaticStepStart Is Nothing Then .delegate_ProgressBarAutomaticStepStart = AddressOf Me.ProgressBarAutomaticStepStart_ToRunInOtherThread
            If .delegate_ProgressBarAutomaticStepStop Is Nothing Then .delegate_ProgressBarAutomaticStepStop = AddressOf Me.ProgressBarAutomaticStepStop_ToRunInOtherThread
            If .delegate_ProgressBarWithIntermittanceStart Is Nothing Then .delegate_ProgressBarWithIntermittanceStart = AddressOf Me.ProgressBarWithIntermittanceStart_ToRunInOtherThread
            If .delegate_ProgressBarWithIntermittanceStop Is Nothing Then .delegate_ProgressBarWithIntermittanceStop = AddressOf Me.ProgressBarWithIntermittanceStop_ToRunInOtherThread
        End With
        RemoveHandler Me._managerOtherThread.EventOtherThread_Finished, AddressOf ClosingEvent_OfOtherThread
        AddHandler Me._managerOtherThread.EventOtherThread_Finished, AddressOf ClosingEvent_OfOtherThread

        Me.OwnerSetHide()

        Dim thread As New Threading.Thread(AddressOf Me._managerOtherThread.RunDelegate_Show)
        Me._waitStandaloneThread = thread
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()

        ' The caller goes on only once the dialog exists on its thread, with its window owned by that thread:
        ' until then InvokeRequired is False and a Close from here would hide the window from this thread
        ' (under Mono that deadlocks with the dialog's thread, or leaves the dialog open).
        Dim attesa As Integer = 0
        Dim dialog As FdWaitDialog = Me.WaitDialog
        While Not (Me.IsAlive AndAlso dialog IsNot Nothing AndAlso dialog.FdForm.InvokeRequired) AndAlso thread.IsAlive AndAlso attesa < 10000
            Threading.Thread.Sleep(20)
            attesa += 20
            dialog = Me.WaitDialog
        End While
        Return Me.IsAlive
    End Function

End Class
