Imports System.ComponentModel
Imports System.Windows.Forms

Namespace UI
''' <summary>
''' Picker hosted in a grid cell. It drops only the key-up of Tab.
''' </summary>
<ToolboxItem(False)> _
Public Class FdDataGridDateTimePicker

#Region " New "
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

#Region " Public Events "

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim keyEvent As Keys = CType(m.WParam.ToInt32 And &HFFFF, Keys)
        Const WM_KEYUP As Integer = &H101

        ' Key-down of Tab and all other keys still reach the picker.
        If m.Msg = WM_KEYUP Then
            ' Possible deviation.  UserControl.ProcessKeyPreview checks for TAB key only
            If keyEvent = Keys.Tab Then
                ' In this case, don't get FdControl to process TAB (move-to-next-cell) event
                ' -- but let the underlying DataGridTextBox handle it (using a SendKeys API call).

                ' Note: This is a simple solution which avoids the problem of not disposing of
                '       the control after the call to Edit, but manages the message-forwarding
                '       more intelligently than UserControl.
                Exit Sub
            End If
        End If

        ' Any other message, (or key), redirect to the FdControl
        MyBase.WndProc(m)
    End Sub

#End Region

End Class
End Namespace
