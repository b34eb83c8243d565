' Converts lengths between pixels and inches, millimetres, centimetres and 72-per-inch units, and
' adds small drawing, bitmap, window and rectangle helpers. Each conversion rests on a factor from
' the core SetScalingFactor, in target units per pixel. ConvertToPixel divides by it and rounds,
' ConvertToUnit multiplies by it, and Convert chains the two through a whole pixel count. The
' Control and Graphics overloads only supply the device DPI to the core overload.
Imports System.Drawing
Imports System.Windows.Forms
Imports Vellelio.Commerce.Videate.UI

Namespace Util

    Public Class Graphics

        Public Const GraphicsUnitnullValue As Integer = -1
        Private Const GW_OWNER As Integer = 4

        Private Declare Ansi Function GetWindow Lib "user32.dll" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
        Private Declare Ansi Function InvalidateRect Lib "user32" (ByVal hWnd As IntPtr, ByVal lpRect As IntPtr, ByVal bErase As Integer) As Integer

        ''' <summary>
        ''' Each branch computes physical / logical / (physical / k), where k is units per inch,
        ''' which reduces to k / logical. At 96 logical DPI, millimetres give 25.4 / 96 ≈ 0.2646,
        ''' inches give 1 / 96 and Pitch gives 0.75. A value matched by no branch returns the
        ''' default (0,0).
        ''' </summary>
        Public Shared Function SetScalingFactor(ByVal graphicsUnit As GraphicsUnit, ByVal PhisicalDPI As PointF, ByVal logicalDPI As PointF) As PointF
            Dim scalingFactor As PointF
            If graphicsUnit = Graphics.GraphicsUnit.Pixel Then
                scalingFactor = New PointF(1.0F, 1.0F)
            ElseIf graphicsUnit = Graphics.GraphicsUnit.Millimeter Then
                scalingFactor = New PointF(PhisicalDPI.X / logicalDPI.X / (PhisicalDPI.X / 25.4F), PhisicalDPI.Y / logicalDPI.Y / (PhisicalDPI.Y / 25.4F))
            ElseIf graphicsUnit = Graphics.GraphicsUnit.Centimeter Then
                scalingFactor = New PointF(PhisicalDPI.X / logicalDPI.X / (PhisicalDPI.X / 2.54F), PhisicalDPI.Y / logicalDPI.Y / (PhisicalDPI.Y / 2.54F))
            ElseIf graphicsUnit = Graphics.GraphicsUnit.Inch Then
                scalingFactor = New PointF(PhisicalDPI.X / logicalDPI.X / PhisicalDPI.X, PhisicalDPI.Y / logicalDPI.Y / PhisicalDPI.Y)
            ElseIf graphicsUnit = Graphics.GraphicsUnit.Pitch Then
                scalingFactor = New PointF(PhisicalDPI.X / logicalDPI.X / (PhisicalDPI.X / 72.0F), PhisicalDPI.Y / logicalDPI.Y / (PhisicalDPI.Y / 72.0F))
            End If
            Return scalingFactor
        End Function

        Public Shared Function SetScalingFactor(ByVal gr As System.Drawing.Graphics, ByVal graphicsUnit As GraphicsUnit, ByVal logicalDPI As PointF) As PointF
            Dim phisicalDPI As PointF = New PointF(gr.DpiX, gr.DpiY)
            Return SetScalingFactor(graphicsUnit, phisicalDPI, logicalDPI)
        End Function

        Public Shared Function SetScalingFactor(ByVal control As Control, ByVal graphicsUnit As GraphicsUnit, ByVal logicalDPI As PointF) As PointF
            ' The temporary Graphics exists only to read the control's DPI and is disposed before
            ' returning.
            Dim gr As System.Drawing.Graphics = control.CreateGraphics()
            Dim scalingFactor As PointF = SetScalingFactor(gr, graphicsUnit, logicalDPI)
            gr.Dispose()
            gr = Nothing
            Return scalingFactor
        End Function

        Public Shared Function ConvertToPixel(ByVal value As Single, ByVal unitFrom As GraphicsUnit) As Single
            Dim scalingFactor As PointF
            ' Both DPIs are fixed at 96 and only the X factor is used. CInt rounds to the nearest
            ' pixel with ties to even, so 10 mm / 0.2646 = 37.8 becomes 38, returned as Single.
            scalingFactor = SetScalingFactor(unitFrom, New PointF(96.0F, 96.0F), New PointF(96.0F, 96.0F))
            Return CInt(value / scalingFactor.X)
        End Function

        Public Shared Function ConvertToUnit(ByVal value As Single, ByVal unitTo As GraphicsUnit) As Single
            Dim scalingFactor As PointF
            scalingFactor = SetScalingFactor(unitTo, New PointF(96.0F, 96.0F), New PointF(96.0F, 96.0F))
            ' No rounding here, so 38 px in millimetres gives 38 × 0.2646 ≈ 10.05.
            Return value * scalingFactor.X
        End Function

        ''' <summary>
        ''' The rounded pixel step loses precision on round trips. 1 mm becomes 4 px and then about
        ''' 1.06 mm, while 1 inch maps exactly to 96 px and back to 25.4 mm.
        ''' </summary>
        Public Shared Function Convert(ByVal value As Single, ByVal unitFrom As GraphicsUnit, ByVal unitTo As GraphicsUnit) As Single
            Dim pixelValue As Single = ConvertToPixel(value, unitFrom)
            Return ConvertToUnit(pixelValue, unitTo)
        End Function

        Public Shared Function ConvertToPixel(ByVal value As Single, ByVal unitFrom As GraphicsUnit, ByVal logicalDpi As PointF) As Single
            Dim scalingFactor As PointF
            ' The fixed physical 96 cancels out, so only logicalDpi.X changes the factor.
            scalingFactor = SetScalingFactor(unitFrom, New PointF(96.0F, 96.0F), logicalDpi)
            Return CInt(value / scalingFactor.X)
        End Function

        Public Shared Function ConvertToUnit(ByVal value As Single, ByVal unitTo As GraphicsUnit, ByVal phisicalDpi As PointF, ByVal logicalDpi As PointF) As Single
            Dim scalingFactor As PointF = SetScalingFactor(unitTo, phisicalDpi, logicalDpi)
            Return value * scalingFactor.X
        End Function

        Public Shared Function Convert(ByVal value As Single, ByVal unitFrom As GraphicsUnit, ByVal unitTo As GraphicsUnit, ByVal phisicalDpi As PointF, ByVal logicalDpi As PointF) As Single
            Dim pixelValue As Single = ConvertToPixel(value, unitFrom, logicalDpi)
            Return ConvertToUnit(pixelValue, unitTo, phisicalDpi, logicalDpi)
        End Function

        Public Shared Sub MakeBackgroundAlphaZero(ByVal img As Bitmap)
            ' The bottom-left colour is read before MakeTransparent alters the image. That corner
            ' is then rewritten with alpha 0 and its original RGB.
            Dim backColor As Color = img.GetPixel(0, img.Height - 1)
            img.MakeTransparent()
            Dim transparentColor As Color = Color.FromArgb(0, backColor)
            img.SetPixel(0, img.Height - 1, transparentColor)
        End Sub

        Public Shared Function GetDefaultToolboxImage() As Image
            Dim bmp As Bitmap
            ' The manifest resource is looked up in ToolboxBitmapAttribute's own assembly and
            ' namespace. If it is absent, Nothing is returned.
            Dim stream As IO.Stream = GetType(ToolboxBitmapAttribute).Module.Assembly.GetManifestResourceStream(GetType(ToolboxBitmapAttribute), "DefaultComponent.bmp")
            bmp = Nothing
            If stream IsNot Nothing Then
                bmp = New Bitmap(stream)
                MakeBackgroundAlphaZero(bmp)
            End If
            Return bmp
        End Function

        ''' <summary>
        ''' Only rc.Width and rc.Height are used, so the outline always starts at (0,0) and rc.X and
        ''' rc.Y have no effect. For 100×50 with r = 10, the top edge runs from (10,0) to (90,0).
        ''' </summary>
        Public Shared Sub DrawRoudRect(ByVal g As System.Drawing.Graphics, ByVal pen As Pen, ByVal rc As Rectangle, ByVal r As Integer)
            g.DrawLine(pen, r, 0, rc.Width - r, 0)
            g.DrawLine(pen, rc.Width, r, rc.Width, rc.Height - r)
            g.DrawLine(pen, r, rc.Height, rc.Width - r, rc.Height)
            g.DrawLine(pen, 0, r, 0, rc.Height - r)
            ' Corner arcs sit in 2r squares, with start angles stepping clockwise from -180
            ' (top-left) through -90, 0 and 90, each sweeping 90 degrees.
            g.DrawArc(pen, New Rectangle(0, 0, 2 * r, 2 * r), -180.0F, 90.0F)
            g.DrawArc(pen, New Rectangle(rc.Width - 2 * r, 0, 2 * r, 2 * r), -90.0F, 90.0F)
            g.DrawArc(pen, New Rectangle(rc.Width - 2 * r, rc.Height - 2 * r, 2 * r, 2 * r), 0.0F, 90.0F)
            g.DrawArc(pen, New Rectangle(0, rc.Height - 2 * r, 2 * r, 2 * r), 90.0F, 90.0F)
        End Sub

        Public Shared Sub RefreshScreen()
            Dim hWnd As Integer = GetWindow(0, GW_OWNER)
            ' A null rect invalidates the whole client area, and bErase = 1 requests a background
            ' erase on repaint.
            InvalidateRect(New IntPtr(hWnd), IntPtr.Zero, 1)
        End Sub

        ''' <summary>
        ''' Moves the origin to the smaller corner and makes both sizes positive, so X = 50, Width =
        ''' -20 becomes X = 30, Width = 20.
        ''' </summary>
        Friend Shared Function GetTopLeftBaseRectangle(ByVal rectangle As Rectangle) As Rectangle
            Dim x As Integer
            Dim y As Integer
            If rectangle.Width < 0 Then
                x = rectangle.X + rectangle.Width
            Else
                x = rectangle.X
            End If
            If rectangle.Height < 0 Then
                y = rectangle.Y + rectangle.Height
            Else
                y = rectangle.Y
            End If
            Return New Rectangle(x, y, Math.Abs(rectangle.Width), Math.Abs(rectangle.Height))
        End Function

        ''' <summary>
        ''' All four edges count as inside, unlike Rectangle.Contains, so (10,10) is inside
        ''' (0,0,10,10). Width and height are assumed non-negative.
        ''' </summary>
        Friend Shared Function IsPointInRectangle(ByVal cp As Point, ByVal rectangle As Rectangle) As Boolean
            If Not (cp.X < rectangle.X OrElse cp.X > rectangle.X + rectangle.Width) Then
                If Not (cp.Y < rectangle.Y OrElse cp.Y > rectangle.Y + rectangle.Height) Then
                    Return True
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' The rectangle is compared in screen coordinates. The control's bounds are mapped from
        ''' its parent's client area, so obj needs a non-null Parent.
        ''' </summary>
        Friend Shared Function IsRectangleOnControl(ByVal rectangle As Rectangle, ByVal obj As Control) As Boolean
            Dim controlRect As Rectangle
            Dim baseRect As Rectangle = GetTopLeftBaseRectangle(rectangle)
            controlRect = obj.Parent.RectangleToScreen(New Rectangle(obj.Left, obj.Top, obj.Width, obj.Height))
            If baseRect.IntersectsWith(controlRect) Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Within this class the nested enum takes precedence over System.Drawing.GraphicsUnit, so
        ''' every GraphicsUnit parameter above takes these values.
        ''' </summary>
        Public Enum GraphicsUnit As Integer
            Pixel = 0
            Inch = 1
            Millimeter = 2
            Centimeter = 3
            Pitch = 4
        End Enum

        Private Structure RECT
            Public Left As Long
            Public Top As Long
            Public Right As Long
            Public Bottom As Long
        End Structure

    End Class

End Namespace
