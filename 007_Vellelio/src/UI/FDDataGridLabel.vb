Imports System.ComponentModel
Imports System.Windows.Forms

Namespace UI
<ToolboxItem(False)> _
Public Class FdDataGridLabel

#Region " New "
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

#Region " Public Events "

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' For WM_KEYUP, WParam carries the virtual-key code; only its low 16 bits are kept.
        Dim keyEvent As Keys = CType(m.WParam.ToInt32 And &HFFFF, Keys)
        Const WM_KEYUP As Integer = &H101

        If m.Msg = WM_KEYUP Then
            ' Possible deviation.  UserControl.ProcessKeyPreview checks for TAB key only

            ' In this case, don't get FdControl to process TAB (move-to-next-cell) event
            ' -- but let the underlying DataGridTextBox handle it (using a SendKeys API call).

            ' Note: This is a simple solution which avoids the problem of not disposing of
            '       the control after the call to Edit, but manages the message-forwarding
            '       more intelligently than UserControl.
            Dim bIsThereAnotherLabelColumn As Boolean = False

            ' Assumes Parent is a DataGrid; CType throws InvalidCastException otherwise.
            Dim ts As DataGridTableStyle = FdDataGrid.FdGetCurrentTableStyle(CType(Me.Parent, DataGrid))

            ' Runs on every key-up, not only on navigation keys.
            For ColumnIndex As Integer = 0 To ts.GridColumnStyles.Count - 1
                ' The flag becomes True as soon as any column is not a FdDataGridLabelColumn.
                If Not TypeOf ts.GridColumnStyles(ColumnIndex) Is FdDataGridLabelColumn Then
                    bIsThereAnotherLabelColumn = True
                    Exit For
                End If
            Next

            ' The key-up of Tab, Right and Left is always consumed. When every column is a label
            ' column, no key is re-sent.
            If keyEvent = Keys.Tab Then
                If bIsThereAnotherLabelColumn = True Then
                    ' Re-sent as a new keystroke instead of being passed to MyBase.WndProc.
                    System.Windows.Forms.SendKeys.Send("{TAB}")
                End If

                Exit Sub
            ElseIf keyEvent = Keys.Right Then
                If bIsThereAnotherLabelColumn = True Then
                    System.Windows.Forms.SendKeys.Send("{RIGHT}")
                End If

                Exit Sub
            ElseIf keyEvent = Keys.Left Then
                If bIsThereAnotherLabelColumn = True Then
                    System.Windows.Forms.SendKeys.Send("{LEFT}")
                End If

                Exit Sub
            End If
        End If

        ' Any other message, (or key), redirect to the FdControl
        MyBase.WndProc(m)
    End Sub

#End Region

End Class
End Namespace
