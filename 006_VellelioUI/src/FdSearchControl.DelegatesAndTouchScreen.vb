' Declares the delegate types behind the search control's events, a two-value source enum and two
' structures laid out for Win32 list-view and scroll-bar calls. It also holds a shared helper that
' shows a touch-screen numeric pad or keyboard as a modal dialog. That helper passes the starting
' value through a shared field, which the dialog's Load handler copies into the input. On OK, the
' typed text is copied into the caller's control.
Option Strict On

Imports System.Drawing.Design
Imports DB.SelveLia
Imports DB.SelveLia.DBManagement
Imports DB.SelveLia.Personalization
Imports Vellelio.UI.Controls.TreeView
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Office = Microsoft.Office.Interop.Outlook
Imports Vellelio.UI.Controls.ToolStrip
Imports FW = Vellelio.FrameworkBase
Imports System.Web

Partial Public Class FdSearchControl
    Inherits UserControl

    Public Delegate Sub FdItemSelectionClearedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdItemSelectionClearedOnMultiselectEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdItemsContextMenuPopupEventHandler(ByVal sender As Object, ByVal e As FdRowContextMenuPopupEventArgs)
    Public Delegate Sub FdLeaveSearchFieldEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdLoadedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Handlers receive a CancelEventArgs, so a subscriber can set Cancel. The Visualize-before
    ''' delegate follows the same pattern.
    ''' </summary>
    Public Delegate Sub FdModifyBeforeEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)

    ''' <summary>
    ''' The values 0 and 1 are given explicitly, so stored or compared numbers keep mapping to the
    ''' same member.
    ''' </summary>
    Public Enum FdQuerySuDatasetInternoEnum As Integer
        Database = 0
        AltreFonti = 1
    End Enum

    Public Delegate Sub FdReportActivatedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdRowClickEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdRowClickMiddleEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdRowClickRightEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdRowDoubleClickEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdRowRemovedEventHandler(ByVal sender As Object, ByVal e As FdRowEventArgs)
    Public Delegate Sub FdSearchBeginEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdSearchBeginFromCntSearchEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdSearchEndBeforeFillListViewEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdSearchEndEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdSearchInterruptedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub FdSumColumnsEventHandler(ByVal sender As Object, ByVal e As FdRowClickEventArgs)
    Public Delegate Sub FdVisualizeBeforeEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)

#Region " Classi per INI "

    ''' <summary>
    ''' It has no StructLayout attribute, but Visual Basic structures default to sequential layout,
    ''' so the fields keep their declared order.
    ''' </summary>
    Public Structure LV_COLUMN
        Dim mask As Integer
        Dim fmt As Integer
        Dim cx As Integer
        Dim pszText As String
        Dim cchTextMax As Integer
        Dim iSubItem As Integer
        Dim iImage As Integer
        Dim iOrder As Integer
    End Structure

    ''' <summary>
    ''' Sequential layout keeps the fields in the order the native SCROLLINFO expects. Win32 callers
    ''' must set cbSize to the structure size and fMask to the wanted parts before a call.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Public Structure SCROLLINFO
        Public cbSize As Int32
        Public fMask As Int32
        Public nMin As Int32
        Public nMax As Int32
        Public nPage As Int32
        Public nPos As Int32
        Public nTrackPos As Int32
    End Structure

#End Region

End Class

''' <summary>
''' Everything here is Shared, so each form kind has one instance per process, reused by every call.
''' </summary>
Public Class FdSearchTouchScreenClass

    'RM-T51ED
    Private Shared WithEvents _TSCalculator As Vellelio.UI.TouchScreen.FdTouchScreenNumericPadForm
    Private Shared WithEvents _TSKeyboard As Vellelio.UI.TouchScreen.FdTouchScreenKeyboardForm

    ''' <summary>
    ''' This is the hand-off between the Open methods and the Load handlers, which have no parameter
    ''' for the starting value. It must be assigned before ShowDialog.
    ''' </summary>
    Private Shared valoreSuggerito As String = "" 'RM-T51ED

    Private Shared Sub _TSCalculator_Load(ByVal sender As Object, ByVal e As EventArgs) Handles _TSCalculator.Load
        _TSCalculator.FdTouchScreenNumericPad.txtText.Text = valoreSuggerito
    End Sub


    'RM-T51ED
    Public Shared Function ApriCalcolatrice(ByVal controllo As Windows.Forms.Control, ByVal etichetta As String, ByVal valore As String, ByVal numeroDecimali As Integer) As Boolean
        ' The form is created and configured once. Later calls only refresh the label and the
        ' starting value.
        If _TSCalculator Is Nothing Then
            _TSCalculator = New Vellelio.UI.TouchScreen.FdTouchScreenNumericPadForm
            _TSCalculator.StartPosition = FormStartPosition.CenterParent
            _TSCalculator.ShowInTaskbar = False
        End If
        _TSCalculator.FdTouchScreenNumericPad.Label.Text = etichetta
        valoreSuggerito = valore
        ' ShowDialog blocks until the pad closes, so the DialogResult check below reads the final
        ' outcome.
        _TSCalculator.ShowDialog()

        ' On any result other than OK, the control keeps its text and the function returns False.
        If _TSCalculator.DialogResult = DialogResult.OK Then
            controllo.Text = _TSCalculator.FdTouchScreenNumericPad.txtText.Text
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The keyboard form's Text property carries both the suggested value in and the typed result
    ''' out, as ApriTastiera reads it back from Text.
    ''' </summary>
    Private Shared Sub _TSKeyboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TSKeyboard.Load
        _TSKeyboard.Text = valoreSuggerito 'RM-T51ED
    End Sub

    'RM-T51ED
    Public Shared Function ApriTastiera(ByVal controllo As Windows.Forms.Control, ByVal valore As String, ByVal intestazione As String) As Boolean
        If _TSKeyboard Is Nothing Then
            _TSKeyboard = New Vellelio.UI.TouchScreen.FdTouchScreenKeyboardForm
            _TSKeyboard.StartPosition = FormStartPosition.CenterParent
            _TSKeyboard.ShowInTaskbar = False
        End If
        ' Unlike the numeric pad, the keyboard's caption goes on its lblLabel rather than a nested
        ' control.
        _TSKeyboard.lblLabel.Text = intestazione
        valoreSuggerito = valore
        _TSKeyboard.ShowDialog()

        If _TSKeyboard.DialogResult = DialogResult.OK Then
            controllo.Text = _TSKeyboard.Text
            Return True
        Else
            Return False
        End If

    End Function

End Class
