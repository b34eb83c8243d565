' Provides a drag handle for a container control. Mouse presses and moves on the handle are
' forwarded to the parent's control manager as if they were made on the parent, so dragging the
' handle moves the container. The parent must implement IObjectInternal. The handle shows the
' SizeAll cursor, copies it to the parent on press, and resets the parent's cursor on leave.
Imports System.ComponentModel.Design
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.Drawing.Design

Imports System.Windows.Forms

Namespace UI.Design

    Friend Class LabelContainerGrabHandle

        Private _canPerformDrag As Boolean

        Public Sub New()
            InitializeComponent()
            Cursor = Cursors.SizeAll
        End Sub

        Private Sub _containerGrabHandle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            Parent.Cursor = Cursor
            CType(Parent, IObjectInternal).AdControlManager.PerformMouseDown(Parent, e)
        End Sub

        Private Sub _containerGrabHandle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
            With CType(Parent, IObjectInternal).AdControlManager
                If (.CanDragControl) Then .PerformMouseMove(Parent, e)
            End With
        End Sub

        ''' <summary>
        ''' A left-button release is forwarded only while the handle still shows the SizeAll cursor,
        ''' compared by cursor handle; a right-button release is always forwarded.
        ''' </summary>
        Private Sub _containerGrabHandle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

            If e.Button = MouseButtons.Left Then
                Dim ptr As IntPtr = Cursor.Handle
                If ptr.Equals(Cursors.SizeAll.Handle) Then
                    CType(Parent, IObjectInternal).AdControlManager.PerformMouseUp(Parent, e)
                End If
            ElseIf e.Button = MouseButtons.Right Then
                CType(Parent, IObjectInternal).AdControlManager.PerformMouseUp(Parent, e)
            End If
        End Sub

        Private Sub _containerGrabHandle_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
            Cursor = Cursors.SizeAll
        End Sub

        Private Sub _containerGrabHandle_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
            Parent.Cursor = Cursors.Default
        End Sub
    End Class
End Namespace
