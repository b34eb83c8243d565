' Shows a wait dialog over the running program and writes a DataTable out as a CSV file.
' WaitStandaloneOtherThread_Manager keeps dialog settings and a set of delegates that callers
' assign. Each RunDelegate_ method calls its own delegate, and RunDelegate_Show hands over all the
' settings and then raises EventOtherThread_Finished with the dialog result. WaitClass builds an
' FdWaitDialog over an owner form and either swings its progress bar back and forth on a timer or
' disables the owner's parent form until Close. ConvertitoreCsv asks CheckEsistenzaFile before
' overwriting a file, then writes a header and one line per row, quoting fields through Campo.
#Region "Imports"

Imports DB.SelveLia
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports System.IO
Imports System.Text

#End Region


#Region " WaitStandaloneOtherThread_Manager "
''' <summary>
''' The public fields are read only when RunDelegate_Show runs, so set them before that call. Every
''' delegate field starts as Nothing, and calling a RunDelegate_ method before its delegate is
''' assigned throws a NullReferenceException.
''' </summary>
Class WaitStandaloneOtherThread_Manager

    ''' <summary>
    ''' Raised only from RunDelegate_Show, after delegate_Show has returned. Handlers run on the
    ''' thread that called RunDelegate_Show.
    ''' </summary>
    Public Event EventOtherThread_Finished(ByVal sender As Object, ByVal e As ClosingOtherThread_EventArgs)


    Public Title As String
    Public Message As String
    Public SystemEnvironmentExitOnAbort As Boolean = False
    Public AbortShow As Boolean = False
    Public ShowInTaskBar As Boolean = False
    ''' <summary>
    ''' Passed to delegate_Show and again on every RunDelegate_SetMessage call, so a change made
    ''' after Show still reaches later message updates.
    ''' </summary>
    Public ProgressBarIntermittanceMs As Integer = 0
    Public ProgressBarShow As Boolean = False
    Public ProgressBarMinimum As Integer = 0


    Public ProgressBarMaximum As Integer = 100


    Public ProgressBarStep As Integer = 1
    Public ProgressBarPercentShow As Boolean = True

    ''' <summary>
    ''' Each RunDelegate_ method below calls exactly one of these fields, and passes its arguments
    ''' in the order the matching WaitStandaloneClass delegate type declares.
    ''' </summary>
    Public delegate_Show As WaitStandaloneClass.DelegateForShow_ToRunInOtherThread
    Public delegate_SetMessage As WaitStandaloneClass.DelegateForSetMessage_ToRunInOtherThread
    Public delegate_Close As WaitStandaloneClass.DelegateForClose_ToRunInOtherThread
    Public delegate_Refresh As WaitStandaloneClass.DelegateForRefresh_ToRunInOtherThread
    Public delegate_PerformStep As WaitStandaloneClass.DelegateForPerformStep_ToRunInOtherThread

    Public delegate_OffsetWidthSet As WaitStandaloneClass.DelegateForOffsetWidthSet_ToRunInOtherThread

    Public delegate_TopMostSet As WaitStandaloneClass.DelegateForTopMostSet_ToRunInOtherThread
    Public delegate_EnabledSet As WaitStandaloneClass.DelegateForEnabledSet_ToRunInOtherThread
    Public delegate_WaitDialogInitialize As WaitStandaloneClass.DelegateForWaitDialogInitialize_ToRunInOtherThread

    Public delegate_DialogResultSet As WaitStandaloneClass.DelegateForDialogResultSet_ToRunInOtherThread
    Public delegate_Dispose As WaitStandaloneClass.DelegateForDispose_ToRunInOtherThread

    Public delegate_ProgressBarAutomaticStepStart As WaitStandaloneClass.DelegateForProgressBarAutomaticStepStart_ToRunInOtherThread
    Public delegate_ProgressBarAutomaticStepStop As WaitStandaloneClass.DelegateForProgressBarAutomaticStepStop_ToRunInOtherThread

    'SetProgressBar in modalità Oscillatoria
    Public delegate_ProgressBarWithIntermittanceStart As WaitStandaloneClass.DelegateForProgressBarWithIntermittanceStart_ToRunInOtherThread
    Public delegate_ProgressBarWithIntermittanceStop As WaitStandaloneClass.DelegateForProgressBarWithIntermittanceStop_ToRunInOtherThread

    Public delegate_BringToTop As WaitStandaloneClass.DelegateForBringToTop_ToRunInOtherThread

    Public delegate_ParameterSet As WaitStandaloneClass.DelegateForParameterSet_ToRunInOtherThread

    ''' <summary>
    ''' Invoke is synchronous, so this method blocks until delegate_Show returns a DialogResult.
    ''' Only then is the event raised, carrying that result and the current
    ''' SystemEnvironmentExitOnAbort value.
    ''' </summary>
    Public Sub RunDelegate_Show()

        Dim objResult_Show As System.Windows.Forms.DialogResult

        ' The argument order must follow the DelegateForShow signature: settings passed in the
        ' wrong order would land in the wrong parameters without any error.
        objResult_Show = Me.delegate_Show.Invoke(Title, Message, ProgressBarShow, ProgressBarMinimum, ProgressBarMaximum, ProgressBarStep, ProgressBarPercentShow, ProgressBarIntermittanceMs, AbortShow, SystemEnvironmentExitOnAbort, ShowInTaskBar)

        Dim e As New ClosingOtherThread_EventArgs(objResult_Show, SystemEnvironmentExitOnAbort)

        RaiseEvent EventOtherThread_Finished(Me, e)

    End Sub

    Public Sub RunDelegate_Close(Optional ByVal ownerShowAndTopMost As Boolean = True)

        Me.delegate_Close.Invoke(ownerShowAndTopMost)

    End Sub

    Public Sub RunDelegate_SetMessage(ByVal message As String)

        Me.delegate_SetMessage.Invoke(message, Me.ProgressBarIntermittanceMs)

    End Sub

    Public Sub RunDelegate_PerformStep()

        ' Always passes True, so callers of this wrapper cannot choose the other value.
        Me.delegate_PerformStep.Invoke(True)

    End Sub

    ''' <summary>
    ''' Returns whatever Boolean delegate_ParameterSet produces. None of these arguments are stored
    ''' in the manager's own fields, so a later RunDelegate_Show still uses the fields.
    ''' </summary>
    Public Function RunDelegate_ParameterSet(ByVal initTitle As String, ByVal initMessage As String, ByVal initShowProgressBar As Boolean, ByVal initMinValue As Integer, ByVal initMaxValue As Integer, ByVal initStep As Integer, ByVal InitShowPercent As Boolean, ByVal initAbortShow As Boolean) As Boolean

        Return Me.delegate_ParameterSet.Invoke(initTitle, initMessage, initShowProgressBar, initMinValue, initMaxValue, initStep, InitShowPercent, initAbortShow)

    End Function

    Public Sub RunDelegate_Refresh()

        Me.delegate_Refresh.Invoke()

    End Sub

    Public Sub RunDelegate_ProgressBarAutomaticStepStart()

        Me.delegate_ProgressBarAutomaticStepStart.Invoke()

    End Sub

    Public Sub RunDelegate_ProgressBarAutomaticStepStop()

        Me.delegate_ProgressBarAutomaticStepStop.Invoke()

    End Sub

    Public Sub RunDelegate_ProgressBarWithIntermittanceStart()

        Me.delegate_ProgressBarWithIntermittanceStart.Invoke()

    End Sub

    Public Sub RunDelegate_ProgressBarWithIntermittanceStop()

        Me.delegate_ProgressBarWithIntermittanceStop.Invoke()

    End Sub

    Public Sub RunDelegate_BringToTop()

        Me.delegate_BringToTop.Invoke()

    End Sub

    Public Sub RunDelegate_OffsetWidthSet(ByVal control As System.Windows.Forms.Control, ByVal offsetWidth As Integer)

        Me.delegate_OffsetWidthSet.Invoke(control, offsetWidth)

    End Sub

    Public Sub RunDelegate_TopMostSet(ByVal form As System.Windows.Forms.Form, ByVal topMost As Boolean)

        Me.delegate_TopMostSet.Invoke(form, topMost)

    End Sub

    Public Sub RunDelegate_EnabledSet(ByVal form As System.Windows.Forms.Form, ByVal enabled As Boolean)

        Me.delegate_EnabledSet.Invoke(form, enabled)

    End Sub

    Public Sub RunDelegate_WaitDialogInitialize(ByVal waitDialog As FdWaitDialog, ByVal icon As System.Drawing.Icon, ByVal topMost As Boolean, ByVal showInTaskBar As Boolean, ByVal cursor As System.Windows.Forms.Cursor)

        Me.delegate_WaitDialogInitialize.Invoke(waitDialog, icon, topMost, showInTaskBar, cursor)

    End Sub

    Public Sub RunDelegate_DialogResultSet(ByVal button As System.Windows.Forms.Button, ByVal dialogResult As System.Windows.Forms.DialogResult)

        Me.delegate_DialogResultSet.Invoke(button, dialogResult)

    End Sub

    Public Sub RunDelegate_Dispose(ByVal waitDialog As FdWaitDialog)

        Me.delegate_Dispose.Invoke(waitDialog)

    End Sub

End Class

''' <summary>
''' The two values are copied in at construction, so handlers see them as they were when the event
''' was raised.
''' </summary>
Public Class ClosingOtherThread_EventArgs
    Inherits EventArgs

    Public resultOfFuncionRunOtherThread As System.Windows.Forms.DialogResult

    Public systemEnvironmentExitOnAbort As Boolean

    Public Sub New(ByVal resultOfFunctionRunOtherThreadParameter As System.Windows.Forms.DialogResult, ByVal systemEnvironmentExitOnAbortParameter As Boolean)

        resultOfFuncionRunOtherThread = resultOfFunctionRunOtherThreadParameter

        systemEnvironmentExitOnAbort = systemEnvironmentExitOnAbortParameter

    End Sub


End Class

#End Region

''' <summary>
''' Form is Nothing before Show and after Close. PerformStep, SetMessage and ProgressBarInitialize
''' dereference Form without checking, so they throw when it is Nothing; only Refresh and Close
''' check for it.
''' </summary>
Public Class WaitClass

    Public Form As FdWaitDialog
    Public TimerProgressBar As System.Windows.Forms.Timer

    Private WithEvents _owner As System.Windows.Forms.Form
    Public Percentuale As Integer

    Private _enableParentForm As Boolean

    ''' <summary>
    ''' This overload is chosen when the fourth argument is an Integer. It starts the timer-driven
    ''' oscillating bar and does not disable the parent form. A call with only three arguments
    ''' resolves to the other overload.
    ''' </summary>
    Public Sub Show(ByVal owner As System.Windows.Forms.Form, ByVal titolo As String, ByVal messaggio As String, ByVal intermittenzaProgressBarMillisecondi As Integer, Optional ByVal showAbort As Boolean = False)
        _owner = owner
        Me.Form = New FdWaitDialog
        TimerProgressBar = New System.Windows.Forms.Timer
        TimerProgressBar.Interval = 1000
        ' Values from 500 to 5000 ms inclusive are taken; anything else keeps 1000 ms. For
        ' example, 300 gives 1000, 2000 gives 2000 and 6000 gives 1000.
        If intermittenzaProgressBarMillisecondi >= 500 And intermittenzaProgressBarMillisecondi <= 5000 Then TimerProgressBar.Interval = intermittenzaProgressBarMillisecondi
        TimerProgressBar.Enabled = True
        Percentuale = 0
        Me.Form.FdMinimum = 0
        Me.Form.FdMaximum = 100
        ' With 0..100 and a step of 25, the bar passes through 0, 25, 50, 75 and 100 before
        ' ScattoTimerProgressBar reverses it.
        Me.Form.FdStep = 25
        AddHandler TimerProgressBar.Tick, AddressOf ScattoTimerProgressBar
        AddHandler Me.Form.FdForm.Activated, AddressOf WaitDialogFormActivated
        Me.Form.FdShowProgressBar = True
        Me.Form.FdShowButtonAbort = showAbort
        ' In VB, comparing Nothing with "" gives True, so a title of Nothing also gets the default
        ' text.
        If titolo = "" Then
            Me.Form.FdTitle = "Elaborazione dati"
        Else
            Me.Form.FdTitle = titolo
        End If
        If messaggio = "" Then
            Me.Form.FdMessage = "Elaborazione in corso... Attendere"
        Else
            Me.Form.FdMessage = messaggio
        End If
        ' The percentage stays hidden here because the oscillating value measures no real
        ' progress.
        Me.Form.FdShowPercent = False
        Me.Form.FdForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Form.FdShow(owner)
    End Sub

    Public Sub Show(ByVal owner As System.Windows.Forms.Form, ByVal titolo As String, ByVal messaggio As String, Optional ByVal progressBar As Boolean = False, Optional ByVal showAbort As Boolean = False)
        _owner = owner
        Me.Form = New FdWaitDialog
        Me.Form.FdShowProgressBar = progressBar
        Me.Form.FdShowButtonAbort = showAbort
        AddHandler Me.Form.FdForm.Activated, AddressOf WaitDialogFormActivated

        If titolo = "" Then
            Me.Form.FdTitle = "Elaborazione dati"
        Else
            Me.Form.FdTitle = titolo
        End If
        If messaggio = "" Then
            Me.Form.FdMessage = "Elaborazione in corso... Attendere"
        Else
            Me.Form.FdMessage = messaggio
        End If
        Me.Form.FdForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Records whether this call was the one that disabled the parent, so Close re-enables only
        ' what Show disabled. A parent that was already disabled is left as it is.
        _enableParentForm = False
        If _owner IsNot Nothing Then
            If _owner.ParentForm IsNot Nothing Then
                If _owner.ParentForm.Enabled Then
                    _owner.ParentForm.Enabled = False
                    _enableParentForm = True
                End If
            End If
        End If

        Me.Form.FdShow(owner)

    End Sub

    ''' <summary>
    ''' Once Form is set to Nothing, a second call does nothing. The timer is stopped but its Tick
    ''' handler stays attached.
    ''' </summary>
    Public Sub Close()
        If Form IsNot Nothing Then

            If TimerProgressBar IsNot Nothing Then
                TimerProgressBar.Enabled = False
            End If
            If _enableParentForm Then
                ' Pending window messages are handled while the parent is still disabled, before
                ' it is re-enabled.
                System.Windows.Forms.Application.DoEvents()
                _owner.ParentForm.Enabled = True
                _enableParentForm = False
            End If
            Me.Form.FdClose()
            Me.Form.Dispose()
            Me.Form = Nothing

        End If

    End Sub

    Private Sub WaitDialogFormActivated(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Any exception from repainting is swallowed, so activating the dialog never raises an
            ' error.
            Me.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The value rises by 25 to 100, the step turns to -25, the value falls back to 0, and the step
    ''' turns to +25 again. For example, 75 becomes 100, then 75 on the next tick. The timer is
    ''' stopped while the step and repaints run and restarted afterwards; an exception skips the
    ''' restart and leaves the bar still.
    ''' </summary>
    Private Sub ScattoTimerProgressBar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Me.TimerProgressBar.Enabled = False
            If Me.Form.FdValue >= 100 Then

                Me.Form.FdStep = -25

            End If
            If Me.Form.FdValue = 0 Then
                Me.Form.FdStep = 25
            End If
            Me.Form.FdForm.Refresh()
            Me.Form.FdPerformStep()
            Me.Form.FdForm.Refresh()
            Me.TimerProgressBar.Enabled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves the dialog to counted progress: the value goes back to 0 while FdMinimum is left
    ''' unchanged. Example: maxValue 10 with step 1 fills the bar after ten PerformStep calls.
    ''' </summary>
    Public Sub ProgressBarInitialize(ByVal message As String, ByVal maxValue As Integer, ByVal [step] As Integer, ByVal showPercent As Boolean)
        Me.SetMessage(message)
        Me.Form.FdValue = 0
        Me.Form.FdMaximum = maxValue
        Me.Form.FdStep = [step]
        Me.Form.FdShowPercent = showPercent
        Me.Form.FdShowProgressBar = True
    End Sub


    Public Sub PerformStep()
        ' The form is repainted both before and after the step, so the bar change shows even while
        ' the calling thread stays busy.
        Me.Form.FdForm.Refresh()
        Me.Form.FdPerformStep()
        Me.Form.FdForm.Refresh()
    End Sub

    Public Sub SetMessage(ByVal message As String)
        Me.Form.FdForm.Refresh()
        Me.Form.FdMessage = message
        Me.Form.FdForm.Refresh()
    End Sub


    Public Sub Refresh()

        If Me.Form IsNot Nothing Then
            If Me.Form.FdForm IsNot Nothing Then
                Me.Form.FdForm.Refresh()
            End If
        End If

    End Sub

End Class


Public Class CheckEsistenzaFile
    ''' <summary>
    ''' Returns False only when the file exists and the user answers No. A missing file, or any
    ''' other answer, returns True.
    ''' </summary>
    Public Shared Function PossoScrivere(ByVal pathEFile As String) As Boolean
        If File.Exists(pathEFile) Then
            MsgBox_Fatto.AutoSize = True
            If MsgBox_Fatto.Question(Nothing, Traduci("Il file") & TraApici(pathEFile, "'", "'", True) & Traduci("esiste già.") & " " & Traduci("Vuoi sovrascriverlo?")) = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If
        Return True
    End Function
End Class

Public Class ConvertitoreCsv

    ''' <summary>
    ''' Returns "" when the user declines to overwrite, "-1" when the file cannot be created, and
    ''' otherwise the full path written. The extension test ignores case: "dati.csv" stays as it is,
    ''' while "dati" and "dati.txt" become "dati.Csv" and "dati.txt.Csv".
    ''' </summary>
    Public Function Convert(ByVal oDataTable As DataTable, ByVal directoryPath As String, ByVal fileName As String, ByVal separatorCommaDefault As String, ByVal separatorAtEndLineFalseDefault As Boolean, ByVal columnsHeaderTrueDefault As Boolean) As String
        'VERIFICO CHE IL NOME DEL FILE INDICATO NELL/COME PARAMETRI SIA ESPLICITAMENTE DI TIPO ".Csv"
        If Not fileName.ToUpper().EndsWith(".CSV") Then fileName += ".Csv"
        'COMPONGO IL PATHFILENAME
        Dim filePathName As String = ""
        ' For example, "C:\out" and "C:\out\" both give "C:\out\dati.Csv".
        If directoryPath.EndsWith("\") Or directoryPath.EndsWith("/") Then
            filePathName = directoryPath + fileName
        Else
            filePathName = directoryPath + "\" + fileName
        End If
        'SE IL FILE INDICATO ESISTE E NON VOGLIO SOVRASCRIVERLO ESCO
        If Not CheckEsistenzaFile.PossoScrivere(filePathName) Then
            Return ""
        End If
        Dim oStreamWriter As StreamWriter
        Try
            oStreamWriter = File.CreateText(filePathName)
        Catch ex As Exception
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, ex.Message, False)
            Return "-1"
        End Try
        Try
            Dim sb As StringBuilder = New StringBuilder
            ' Each column name is followed by the separator, and exactly one final character is
            ' then cut off. The header never keeps a trailing separator, whatever
            ' separatorAtEndLineFalseDefault says. A table with no columns leaves the builder
            ' empty, so Substring(0, -1) throws; the Finally block still closes the file.
            If columnsHeaderTrueDefault = True Then
                For Each oDataColumn As DataColumn In oDataTable.Columns
                    sb.Append(Campo(oDataColumn.ColumnName, separatorCommaDefault) & separatorCommaDefault)
                Next
                oStreamWriter.WriteLine(sb.ToString.Substring(0, sb.ToString.Length - 1))
            End If
            ' Clears the header text so the first data row starts from an empty builder.
            sb.Length = 0
            For Each oDataRow As DataRow In oDataTable.Rows
                For Each oDataColumn As DataColumn In oDataTable.Columns
                    ' DBNull.ToString gives an empty string, so null cells come out as empty
                    ' fields.
                    sb.Append(Campo(oDataRow.Item(oDataColumn.ColumnName).ToString, separatorCommaDefault) & separatorCommaDefault)
                Next
                Dim lunghezzaStringa As Integer = sb.ToString.Length
                ' With separator ";" and the flag False, the built text "a;b;" is written as
                ' "a;b"; with True it keeps the trailing ";".
                If separatorAtEndLineFalseDefault = False Then
                    lunghezzaStringa = lunghezzaStringa - 1
                End If
                oStreamWriter.WriteLine(sb.ToString.Substring(0, lunghezzaStringa))
                sb.Length = 0
            Next
        Finally
            ' Runs on success and on failure alike. An exception raised while writing still
            ' reaches the caller after the writer is closed.
            oStreamWriter.Close()
        End Try
        Return filePathName
    End Function

    ''' <summary>
    ''' A value holding the separator, a quote or a line break is written between quotes, its
    ''' quotes doubled, so that a program reading the file finds it whole in its own column:
    ''' with "," the value 1,5 is written "1,5" and Il "Centro" is written "Il ""Centro""".
    ''' </summary>
    Private Shared Function Campo(ByVal valore As String, ByVal separatore As String) As String
        If valore.IndexOf(separatore) = -1 AndAlso valore.IndexOfAny(New Char() {""""c, ControlChars.Cr, ControlChars.Lf}) = -1 Then Return valore
        Return """" & valore.Replace("""", """""") & """"
    End Function

End Class
