' Finds a screen position for a drop-down panel beside a control so that the panel stays inside
' the primary screen's working area. GetSafePointOfDisplay moves the panel rectangle through eight
' placements in a fixed order, calling itself once per placement, and stops at the first one that
' is fully visible. GetClientPoint turns the chosen placement into a corner relative to the
' control, which is then converted to screen coordinates. The ByRef best-direction and
' best-intersection arguments carry the most visible placement across the calls and must start
' empty for a fresh search.
Imports Vellelio

Namespace Common
Module DropDown

    ''' <summary>
    ''' Smallest visible width, in pixels, at which a taller partial placement beats the current
    ''' best even when it is narrower.
    ''' </summary>
    Private Const minWidth = 80

    ''' <summary>
    ''' The first word gives the side of the control where the panel opens, and the second gives the
    ''' edge of the panel that lines up with the same edge of the control.
    ''' </summary>
    Friend Enum DropDownAlign
        UpLeft
        UpRight
        DownLeft
        DownRight
        LeftTop
        LeftBottom
        RightTop
        RightBottom
    End Enum

    ''' <summary>
    ''' Shifts the panel up or left by its own size where the placement needs it. For example, with
    ''' a client area 100 wide and 20 high and a panel 150 by 60, DownRight gives (-50, 20) and
    ''' UpLeft gives (0, -60).
    ''' </summary>
    Private Function GetClientPoint(ByVal cnt As Control, ByVal direction As DropDownAlign, ByVal panelH As Integer, ByVal panelW As Integer) As Point
        Dim point As New Point()
        If direction = DropDownAlign.DownLeft Then
            point.X = cnt.ClientRectangle.Left
            point.Y = cnt.ClientRectangle.Bottom
        ElseIf direction = DropDownAlign.DownRight Then
            point.X = cnt.ClientRectangle.Right - panelW
            point.Y = cnt.ClientRectangle.Bottom
        ElseIf direction = DropDownAlign.UpLeft Then
            point.X = cnt.ClientRectangle.Left
            point.Y = cnt.ClientRectangle.Top - panelH
        ElseIf direction = DropDownAlign.UpRight Then
            point.X = cnt.ClientRectangle.Right - panelW
            point.Y = cnt.ClientRectangle.Top - panelH
        ElseIf direction = DropDownAlign.LeftTop Then
            point.X = cnt.ClientRectangle.Left - panelW
            point.Y = cnt.ClientRectangle.Top
        ElseIf direction = DropDownAlign.LeftBottom Then
            point.X = cnt.ClientRectangle.Left - panelW
            point.Y = cnt.ClientRectangle.Bottom - panelH
        ElseIf direction = DropDownAlign.RightTop Then
            point.X = cnt.ClientRectangle.Right
            point.Y = cnt.ClientRectangle.Top
        ElseIf direction = DropDownAlign.RightBottom Then
            point.X = cnt.ClientRectangle.Right
            point.Y = cnt.ClientRectangle.Bottom - panelH
        End If
        Return point
    End Function

    Friend Function GetSafePointOfDisplay(ByVal cnt As Control, ByVal rectToScreen As Rectangle, ByVal newLeft As Integer, ByVal newTop As Integer, ByRef direction As DropDownAlign, ByRef betterDirection As DropDownAlign, ByRef betterIntersection As Rectangle) As Point
        ' When both are zero, the rectangle is tested where the caller put it. Recursive calls
        ' pass the candidate corner of the next placement instead.
        Dim someCaseZero As Byte = If(newTop = 0 AndAlso newLeft = 0, 0, 1)
        If someCaseZero = 1 Then
            rectToScreen.X = newLeft
            rectToScreen.Y = newTop
        End If
        Dim tmpIntersection As Rectangle = Rectangle.Intersect(rectToScreen, Screen.PrimaryScreen.WorkingArea)
        Dim panelW As Integer = rectToScreen.Width
        Dim panelH As Integer = rectToScreen.Height
        ' The placement counts as fully visible only when the part inside the working area has the
        ' panel's whole width and height.
        If tmpIntersection.Height = rectToScreen.Height AndAlso tmpIntersection.Width = rectToScreen.Width Then    'completamente visibile. Stop
            betterDirection = direction
            betterIntersection = tmpIntersection
            Return cnt.PointToScreen(GetClientPoint(cnt, direction, panelH, panelW))
        Else
            If betterIntersection.IsEmpty Then
                betterDirection = direction
                betterIntersection = tmpIntersection
            Else

                ' A later placement replaces the best only when more of its height is visible and
                ' it either shows at least minWidth pixels or is wider than the best. For example,
                ' against a best of 150 by 100, a candidate that is 200 high and 60 wide is
                ' rejected, while one 90 wide is accepted.
                If tmpIntersection.Height > betterIntersection.Height Then

                    If tmpIntersection.Width >= minWidth Then
                        betterDirection = direction
                        betterIntersection = tmpIntersection
                    ElseIf tmpIntersection.Width > betterIntersection.Width Then
                        betterDirection = direction
                        betterIntersection = tmpIntersection
                    End If
                End If
            End If

            ' Placements are tried as DownLeft, DownRight, UpLeft, UpRight, LeftTop, LeftBottom,
            ' RightTop, RightBottom, so there are at most eight calls. Each branch advances
            ' direction, which the caller sees through ByRef.
            If direction = DropDownAlign.DownLeft Then
                direction = DropDownAlign.DownRight
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Right, cnt.Bounds.Bottom))
                Dim newPointLeft As Integer = point.X - panelW
                Dim newPointTop As Integer = point.Y
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            ElseIf direction = DropDownAlign.DownRight Then
                direction = DropDownAlign.UpLeft
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Left, cnt.Bounds.Top))
                Dim newPointLeft As Integer = point.X
                Dim newPointTop As Integer = point.Y - panelH
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            ElseIf direction = DropDownAlign.UpLeft Then
                direction = DropDownAlign.UpRight
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Right, cnt.Bounds.Top))
                Dim newPointLeft As Integer = point.X - panelW
                Dim newPointTop As Integer = point.Y - panelH
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            ElseIf direction = DropDownAlign.UpRight Then
                direction = DropDownAlign.LeftTop
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Left, cnt.Bounds.Top))
                Dim newPointLeft As Integer = point.X - panelW
                Dim newPointTop As Integer = point.Y
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            ElseIf direction = DropDownAlign.LeftTop Then
                direction = DropDownAlign.LeftBottom
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Left, cnt.Bounds.Bottom))
                Dim newPointLeft As Integer = point.X - panelW
                Dim newPointTop As Integer = point.Y - panelH
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            ElseIf direction = DropDownAlign.LeftBottom Then
                direction = DropDownAlign.RightTop
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Right, cnt.Bounds.Top))
                Dim newPointLeft As Integer = point.X
                Dim newPointTop As Integer = point.Y
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            ElseIf direction = DropDownAlign.RightTop Then
                direction = DropDownAlign.RightBottom
                Dim point As Point = cnt.Parent.PointToScreen(New Point(cnt.Bounds.Right, cnt.Bounds.Bottom))
                Dim newPointLeft As Integer = point.X
                Dim newPointTop As Integer = point.Y - panelH
                Return GetSafePointOfDisplay(cnt, rectToScreen, newPointLeft, newPointTop, direction, betterDirection, betterIntersection)
            Else    'RightBottom case
                Return cnt.PointToScreen(GetClientPoint(cnt, betterDirection, betterIntersection.Height, betterIntersection.Width))
            End If
        End If
    End Function

End Module
End Namespace
