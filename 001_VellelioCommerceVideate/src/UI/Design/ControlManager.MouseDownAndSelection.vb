Imports Vellelio.Commerce.Videate.Util.Graphics

Namespace UI.Design

    Partial Public Class ControlManager

#Region " MouseDown Event Handler "

        ''' <summary>
        ''' A press on a designed control (the message filter, the labels of a DesignerControl and the
        ''' grab handle of a container send it here through PerformMouseDown, e in the pressed
        ''' control's client coordinates). It records the pressed control and the start point that
        ''' Control_MouseMove and Control_MouseUp measure from, then arms what the move will do:
        ''' - on a control: selects it (Ctrl toggles it at the release instead) and arms the drag;
        ''' - on a container with the move cursor of its grab handle: selects it and arms the drag;
        ''' - on a container over a grab handle of a selected control (found by Control_MouseMove):
        '''   the resize, from the box each selected control has now;
        ''' - elsewhere on a container: selects it and starts the rubber-band selection.
        ''' Tab-order mode ignores presses.
        ''' </summary>
        Private Sub Control_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim c As Control = CType(sender, Control)
            If CType(c, IObjectBase).AdIsTabOrderActive Then Exit Sub

            _mouseDownControl = c
            _currentPositionX = e.X
            _currentPositionY = e.Y

            Dim isCtrlPressed As Boolean = (Control.ModifierKeys = Keys.Control)

            If _containerObjects.Contains(c) Then
                If e.Button <> MouseButtons.Left Then
                    If Not isCtrlPressed Then SelectControl(c, True)
                ElseIf c IsNot Util.Components.GetBaseParentContainer(c) AndAlso c.Cursor.Handle.Equals(Cursors.SizeAll.Handle) Then
                    ' Pressed on the container's grab handle: the container moves as a control.
                    If Not isCtrlPressed Then
                        SelectControl(c, True)
                        CType(c.Parent, IContainer).AdChildCurrentControl = c
                    End If
                    _canDrag = True
                ElseIf _mainResizedControl IsNot Nothing AndAlso _selectedObjectCollection.Contains(_mainResizedControl) Then
                    For Each selectedControl As Control In _selectedObjectCollection
                        SetControlInitialLayout(selectedControl)
                    Next
                    _canResizeChildControls = True
                Else
                    If Not isCtrlPressed Then SelectControl(c, True)
                    _canDrawSelectionShape = True
                    _poitStartSelectionShape = New Point(e.X, e.Y)
                    _lastSelectionShapeRect = Rectangle.Empty
                End If
            Else
                If Not isCtrlPressed Then
                    SelectControl(c, True)
                    CType(c.Parent, IContainer).AdChildCurrentControl = c
                End If
                _canDrag = (e.Button = MouseButtons.Left)
            End If
        End Sub

#End Region

#Region " Selection frame "

        ''' <summary>
        ''' Draws on obj's parent the selection frame of obj and its eight grab handles, and stores the
        ''' handles (parent client coordinates) where GetCursor finds them. The handles lie just outside
        ''' obj, so a press on obj itself drags it and a press on a handle (which the parent receives)
        ''' resizes. isMainSelection marks the current control of a multiple selection: its handles are
        ''' drawn as primary. A selected container other than the base container gets its grab handle,
        ''' the label through which it is dragged.
        ''' </summary>
        Private Sub CreateSelection(ByVal obj As Control, ByVal isMainSelection As Boolean)
            Dim parent As Control = obj.Parent
            If parent Is Nothing Then Exit Sub

            Dim bounds As Rectangle = obj.Bounds
            Dim handleRects As New ResizeHandles
            Dim centerX As Integer = bounds.Left + (bounds.Width - handleSize) \ 2
            Dim centerY As Integer = bounds.Top + (bounds.Height - handleSize) \ 2
            handleRects.topLeftHandle = New Rectangle(bounds.Left - handleSize, bounds.Top - handleSize, handleSize, handleSize)
            handleRects.topCenterHandle = New Rectangle(centerX, bounds.Top - handleSize, handleSize, handleSize)
            handleRects.topRightHandle = New Rectangle(bounds.Right, bounds.Top - handleSize, handleSize, handleSize)
            handleRects.centerleftHandle = New Rectangle(bounds.Left - handleSize, centerY, handleSize, handleSize)
            handleRects.centerRightHandle = New Rectangle(bounds.Right, centerY, handleSize, handleSize)
            handleRects.bottomleftHandle = New Rectangle(bounds.Left - handleSize, bounds.Bottom, handleSize, handleSize)
            handleRects.bottomCenterHandle = New Rectangle(centerX, bounds.Bottom, handleSize, handleSize)
            handleRects.bottomRightHandle = New Rectangle(bounds.Right, bounds.Bottom, handleSize, handleSize)
            _resizeHandles(obj) = handleRects

            Dim g As System.Drawing.Graphics = parent.CreateGraphics
            ControlPaint.DrawSelectionFrame(g, True, Util.Components.AdjustRectangle(bounds, handleSize \ 2), bounds, parent.BackColor)
            For Each handleRect As Rectangle In New Rectangle() {handleRects.topLeftHandle, handleRects.topCenterHandle, handleRects.topRightHandle, _
                                                                handleRects.centerleftHandle, handleRects.centerRightHandle, _
                                                                handleRects.bottomleftHandle, handleRects.bottomCenterHandle, handleRects.bottomRightHandle}
                ControlPaint.DrawGrabHandle(g, handleRect, isMainSelection, True)
            Next
            g.Dispose()
            g = Nothing

            If _containerObjects.Contains(obj) AndAlso obj IsNot Util.Components.GetBaseParentContainer(obj) _
                AndAlso Not _listGrabHandle.ContainsKey(obj) Then
                Dim grabHandle As New LabelContainerGrabHandle
                grabHandle.Location = New Point(0, 0)
                obj.Controls.Add(grabHandle)
                grabHandle.BringToFront()
                _listGrabHandle(obj) = grabHandle
            End If
        End Sub

#End Region

        Partial Private Class StartObjInfo

            ''' <summary>
            ''' Keeps the box (bounds) the control has when a resize starts; Resize measures from it
            ''' and ResetControlLayout restores it.
            ''' </summary>
            Public Sub SetBoxValues(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
                _objInitialRect = New Rectangle(left, top, width, height)
            End Sub

        End Class

    End Class

End Namespace
