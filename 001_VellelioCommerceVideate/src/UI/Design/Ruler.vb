' Draws a measurement ruler on a label, laid out horizontally or vertically, with a highlighted
' band and a labelled scale in the chosen unit. Properties hold the orientation, the margin where
' the value 0 sits, the band length, the resolution and the unit; all setters except the
' orientation one invalidate the control so OnPaint redraws it. OnPaint gets a scale factor from
' Util.Graphics.SetScalingFactor and swaps axes for vertical rulers. It picks a label spacing for
' the unit, then calls AdPaintRulerText twice: once walking forward from the margin to the far
' edge, once walking backward toward zero.
Namespace UI.Design
Public Class Ruler
    Inherits System.Windows.Forms.Label
    Sub New()
        InitializeComponent()
    End Sub

#Region "Property private"

    ''' <summary>
    ''' Top and Bottom are painted identically, as are Left and Right; the value only chooses
    ''' horizontal or vertical layout and the size set on assignment.
    ''' </summary>
    Enum DirectionTypes
        VerticalLeft
        VerticalRight
        HorizontalTop
        HorizontalBottom
    End Enum
    Dim _direction As DirectionTypes = DirectionTypes.VerticalLeft
    Dim _startMargin As Integer
    Dim _lengthArea As Integer
    ''' <summary>
    ''' Both resolutions start at 96, so resolution / 96 in OnPaint is 1 and labels use each unit's
    ''' base spacing.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Dim _resolutionX As Single = 96
    Dim _resolutionY As Single = 96
    Dim _grapthicsUnit As Util.Graphics.GraphicsUnit

#End Region

#Region "Property Public"
    <System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValueAttribute(0)> _
    Public Property AdDirection() As DirectionTypes
        Get
            Return _direction
        End Get
        Set(ByVal Value As DirectionTypes)
            _direction = Value

            ' Assigning an orientation replaces the current size with a 50x16 strip for horizontal
            ' rulers or 16x50 for vertical ones, so any size set earlier is lost.
            If _direction = DirectionTypes.HorizontalTop Then
                Me.Size = New System.Drawing.Size(50, 16)

            ElseIf _direction = DirectionTypes.HorizontalBottom Then
                Me.Size = New System.Drawing.Size(50, 16)

            ElseIf _direction = DirectionTypes.VerticalLeft Then
                Me.Size = New System.Drawing.Size(16, 50)

            ElseIf _direction = DirectionTypes.VerticalRight Then
                Me.Size = New System.Drawing.Size(16, 50)
            End If

        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValueAttribute(0)> _
    Public Property AdStartMargin() As Integer
        Get
            Return _startMargin
        End Get
        Set(ByVal Value As Integer)
            ' The margin is the pixel offset where the value 0 is drawn, and where the highlighted
            ' band begins.
            _startMargin = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValueAttribute(0)> _
    Public Property AdLengthArea() As Integer
        Get
            Return _lengthArea
        End Get
        Set(ByVal Value As Integer)
            ' Zero is accepted; only negative lengths throw.
            If Value >= 0 Then
                _lengthArea = Value
                Me.Invalidate()
            Else
                Throw New System.Exception("Il valore deve essere >0")
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DefaultValueAttribute( _
         GetType(System.Drawing.GraphicsUnit), "World")> _
    Public Property AdResolutionX() As Single
        Get
            Return _resolutionX
        End Get
        Set(ByVal Value As Single)
            _resolutionX = Value
            Me.Invalidate()

        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property AdResolutionY() As Single
        Get
            Return _resolutionY
        End Get
        Set(ByVal Value As Single)
            _resolutionY = Value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DefaultValueAttribute( _
         GetType(System.Drawing.GraphicsUnit), "World")> _
    Public Property AdGrapthicsUnit() As Util.Graphics.GraphicsUnit
        Get
            Return _grapthicsUnit

        End Get
        Set(ByVal Value As Util.Graphics.GraphicsUnit)
            _grapthicsUnit = Value
            Me.Invalidate()

        End Set
    End Property

#End Region

#Region "Paint"
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim xOffset, i As Single
        Dim visibleSize As Integer
        Dim totalSize As Integer
        Dim scaledXOffSet, scaledSize As Single
        Dim scaleFactor As PointF
        Dim modValue As Single
        Dim drawFormat As StringFormat = Nothing

        Me.ResetText()

        ' AdPaintRulerText divides unit values by the X or Y component of this factor to turn them
        ' into pixel offsets.
        scaleFactor = Util.Graphics.SetScalingFactor(e.Graphics, _grapthicsUnit, _
            New PointF(_resolutionX, _resolutionY))

        ' On a horizontal ruler the width is the length walked by the scale and the height is the
        ' tick depth; the vertical branch swaps them and uses the Y factor and Y resolution
        ' instead.
        If _direction = DirectionTypes.HorizontalBottom OrElse _direction = DirectionTypes.HorizontalTop Then
            totalSize = Me.Width
            visibleSize = Me.Height
            scaledSize = Me.Width * scaleFactor.X
            scaledXOffSet = Me.Height * scaleFactor.Y
            xOffset = _startMargin * scaleFactor.X
            i = scaleFactor.X
            modValue = _resolutionX / 96
            ' The highlighted band starts at the margin and spans _lengthArea pixels along the
            ' ruler.
            e.Graphics.FillRectangle(System.Drawing.SystemBrushes.ActiveCaptionText, New System.Drawing.RectangleF(_startMargin, 0, _lengthArea, totalSize))

        ElseIf _direction = DirectionTypes.VerticalLeft OrElse _direction = DirectionTypes.VerticalRight Then

            totalSize = Me.Height
            visibleSize = Me.Width
            scaledSize = Me.Height * scaleFactor.Y
            scaledXOffSet = Me.Width * scaleFactor.X
            xOffset = _startMargin * scaleFactor.Y
            i = scaleFactor.Y
            modValue = _resolutionY / 96

            ' A vertical StringFormat rotates the labels, and a drawFormat that is not Nothing
            ' also tells AdPaintRulerText to swap x and y for every tick.
            drawFormat = New StringFormat
            drawFormat.FormatFlags = StringFormatFlags.DirectionVertical
            e.Graphics.FillRectangle(System.Drawing.SystemBrushes.ActiveCaptionText, New System.Drawing.RectangleF(0, _startMargin, totalSize, _lengthArea))
        End If

        ' Snaps resolution / 96 to 1, 2, 4, 5 or 10 so that label spacing shrinks in round steps
        ' as resolution grows; e.g. 300 gives 3.125, which falls in (2.5, 4.5] and becomes 4, so
        ' millimetre labels come every 25 / 4 = 6.25 units.
        If modValue <= 1.5 Then
            modValue = 1
        ElseIf modValue > 1.5 And modValue <= 2.5 Then
            modValue = 2
        ElseIf modValue > 2.5 And modValue <= 4.5 Then
            modValue = 4
        ElseIf modValue > 4.5 And modValue < 7.5 Then
            modValue = 5
        Else
            modValue = 10
        End If
        ' Pixel ignores the scale factor and labels every 50 pixels; Pitch and Millimeter divide
        ' 50 and 25 by the snapped value, while Centimeter and Inch label every whole unit. A unit
        ' matching none of these branches draws only the band.
        If AdGrapthicsUnit = Util.Graphics.GraphicsUnit.Pixel Then
            AdPaintRulerText(e.Graphics, drawFormat, 1, totalSize, visibleSize, True, 50)
            AdPaintRulerText(e.Graphics, drawFormat, 1, totalSize, visibleSize, False, 50)
        ElseIf AdGrapthicsUnit = Util.Graphics.GraphicsUnit.Pitch Then
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, True, 50 / modValue)
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, False, 50 / modValue)
        ElseIf AdGrapthicsUnit = Util.Graphics.GraphicsUnit.Millimeter Then
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, True, 25 / modValue)
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, False, 25 / modValue)
        ElseIf AdGrapthicsUnit = Util.Graphics.GraphicsUnit.Centimeter Then
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, True, 1)
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, False, 1)

        ElseIf AdGrapthicsUnit = Util.Graphics.GraphicsUnit.Inch Then
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, True, 1)
            AdPaintRulerText(e.Graphics, drawFormat, i, totalSize, visibleSize, False, 1)
        End If
    End Sub

    ''' <summary>
    ''' Walks the scale in quarter-label steps (modValue / 4), turning each value into a pixel
    ''' offset as _startMargin + value / scFactorLengthF rounded to an integer. Multiples of
    ''' modValue get a text label centred on the offset and a long tick in the far third of the
    ''' depth; half steps get a tick a third deep, quarter steps one a sixth deep. The forward pass
    ''' labels only values &gt;= 0 and the backward pass only values &lt; 0, so 0 is labelled once.
    ''' </summary>
    Private Sub AdPaintRulerText(ByVal gr As Graphics, ByVal drawFormat As StringFormat, ByVal scFactorLengthF As Single, ByVal length As Integer, ByVal height As Integer, ByVal positiveStep As Boolean, ByVal modValue As Single)
        Dim inc As Integer = 1
        Dim currentPosValue As Single
        Dim offset As Integer
        Dim SizeLabel As SizeF

        If Not positiveStep Then
            inc = -1
        End If

        offset = _startMargin
        currentPosValue = 0
        Using tickBrush As New System.Drawing.SolidBrush(Me.ForeColor)
        Do


            ' Example in Pixel units with modValue 50 and factor 1: values 0, 12.5, 25, 37.5 and
            ' 50 land at margin + 0, 12, 25, 38 and 50 (CInt rounds halves to even), giving a
            ' label, a quarter tick, a half tick, a quarter tick, then a label.
            If currentPosValue Mod modValue = 0 Then
                If ((currentPosValue >= 0) AndAlso (positiveStep = True)) OrElse ((currentPosValue < 0) AndAlso (positiveStep = False)) Then


                    SizeLabel = gr.MeasureString(currentPosValue.ToString, Me.Font)
                    If drawFormat Is Nothing Then
                        gr.DrawString(currentPosValue.ToString, Me.Font, tickBrush, Convert.ToSingle(offset - (SizeLabel.Width / 2)), 0)
                        gr.FillRectangle(tickBrush, offset, height - Convert.ToSingle(height / 3), 0.5!, Convert.ToSingle(height / 3))
                    Else
                        ' In the vertical case the label sits at x 0 with its centre on the offset
                        ' along y, and each tick runs across the width instead of down the height.
                        gr.DrawString(currentPosValue.ToString, Me.Font, tickBrush, 0, Convert.ToSingle(offset - (SizeLabel.Width / 2)), drawFormat)
                        gr.FillRectangle(tickBrush, height - Convert.ToSingle(height / 3), offset, Convert.ToSingle(height / 3), 0.5!)
                    End If
                End If
            Else
                If currentPosValue Mod (modValue / 2) = 0 Then
                    If drawFormat Is Nothing Then
                        gr.FillRectangle(tickBrush, offset, Convert.ToSingle(height / 3) - 1, 1, Convert.ToSingle(height / 3))
                    Else
                        gr.FillRectangle(tickBrush, Convert.ToSingle(height / 3) - 1, offset, Convert.ToSingle(height / 3), 1)
                    End If
                Else
                    If currentPosValue Mod (modValue / 4) = 0 Then
                        If drawFormat Is Nothing Then
                            gr.FillRectangle(tickBrush, offset, Convert.ToSingle(height / 3) - 1, 1, Convert.ToSingle(height / 6))
                        Else
                            gr.FillRectangle(tickBrush, Convert.ToSingle(height / 3) - 1, offset, Convert.ToSingle(height / 6), 1)
                        End If
                    End If
                End If

            End If
            currentPosValue += (modValue / 4) * inc
            ' The offset is recomputed from the value instead of accumulated, so per-step rounding
            ' does not add up along the ruler. Being a Do...Loop While, the step at the margin is
            ' processed before the test, which stops once the offset passes length going forward
            ' or drops below 0 going back.
            offset = _startMargin + CInt(currentPosValue / scFactorLengthF)
        Loop While ((positiveStep = True) AndAlso (offset <= length)) OrElse ((positiveStep = False) AndAlso (offset >= 0))
        End Using

    End Sub
#End Region

End Class
End Namespace
