' Owner-drawn popup list for an FdDropDownButtonExt: it draws that control's FdActionItems as
' stacked text rows and runs the clicked row as an action. OnPaintBackground sizes the form from
' RealWidth and RealHeight, then lays out and draws every row, recording each row's top and height
' in _elements. Mouse moves hit-test those rows to highlight the row under the pointer and restore
' the previous one. A click hands the row's text back to the parent, and leaving the form cancels
' the drop-down. Painting must run before hover or click, because only painting fills _elements.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Public Class FdDropDownButtonForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.Selectable Or _
                    ControlStyles.ResizeRedraw Or _
                    ControlStyles.DoubleBuffer Or _
                    ControlStyles.UserPaint, True)

    End Sub


    ' keep track of previously selected element
    Dim _oldSelectedIndex As Integer = -1
    'keep track of selected element
    Dim _selIndex As Integer = 0


    ''' <summary>
    ''' One laid-out row: strPos is its top y, strHeigth its height, and strValue the untranslated
    ''' action text.
    ''' </summary>
    Private Structure Element
        Dim strPos As Single
        Dim strHeigth As Single
        Dim strValue As String
    End Structure
    ''' <summary>
    ''' Rebuilt on every background paint, matching FdActionItems one-to-one by index.
    ''' </summary>
    Private _elements() As Element

    Private _PControl As FdDropDownButtonExt

    Friend Property ParentControl() As FdDropDownButtonExt
        Get
            Return Me._PControl
        End Get
        Set(ByVal Value As FdDropDownButtonExt)
            Me._PControl = Value
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
        MyBase.OnPaintBackground(pevent)

        'adatto la grandezza del form
        Me.Size = New Size(Me.RealWidth, Me.RealHeight)

        pevent.Graphics.Clear(SystemColors.ControlLight)
        ' ReDim without Preserve discards the old rows, which the loop below recomputes.
        ReDim _elements(UBound(_PControl.FdActionItems))
        ' draw border
        Me.PaintBorder(pevent.Graphics)

        'draw elements
        Dim tFont As Font = Me._PControl.Font
        ' Rows start 5 px down, and each is the font size plus 7 tall. With a 9-point font, row 0
        ' spans 5–21 and row 1 spans 21–37.
        Dim y As Single = 5

        For currElement As Integer = 0 To UBound(_PControl.FdActionItems)
            _elements(currElement).strPos = y
            _elements(currElement).strHeigth = tFont.Size + 7
            _elements(currElement).strValue = _PControl.FdActionItems(currElement)
            ' Only the drawn text is translated. strValue keeps the raw item, so the click hands
            ' back the untranslated action name.
            pevent.Graphics.DrawString(Shortcut.Traduci(_elements(currElement).strValue), tFont, SystemBrushes.WindowText, 1, y)
            y = y + tFont.Size + 7
        Next

    End Sub


    ''' <summary>
    ''' Set by the owner; background painting forces the form to this size.
    ''' </summary>
    Friend RealWidth As Int32
    Friend RealHeight As Int32

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        ' draw hotspot
        Me.PaintSelection(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        'nascondi il form
        Me._PControl.CancelDropDown()
    End Sub
    ''' <summary>
    ''' The rectangle is shrunk by one because DrawRectangle covers width+1 by height+1 pixels,
    ''' which would push the right and bottom edges off the client area.
    ''' </summary>
    Private Sub PaintBorder(ByVal g As System.Drawing.Graphics)
        Dim r As Rectangle = Me.ClientRectangle
        r.Width -= 1
        r.Height -= 1
        g.DrawRectangle(SystemPens.WindowFrame, r)

    End Sub

    Private Sub PaintSelection(ByVal e As MouseEventArgs)
        Dim g As Graphics = Me.CreateGraphics

        'vado a vedere qual'è l'area sotto il puntatore
        For l As Integer = 0 To UBound(_elements)
            ' The range is half-open, so a Y on a shared edge belongs to the lower row: Y=21 picks
            ' row 1 in the 9-point example. A pointer over no row leaves _selIndex at -1.
            If e.Y >= _elements(l).strPos AndAlso e.Y < _elements(l).strPos + _elements(l).strHeigth Then
                _selIndex = l
                Exit For
            Else
                _selIndex = -1
            End If
        Next

        'disegna nuova voce selezionata
        If Not _selIndex = -1 Then
            'disegno  la zona  
            Dim rect As New Rectangle(1, _elements(_selIndex).strPos, Me.Width - 1, _elements(_selIndex).strHeigth)
            Dim path As GraphicsPath = Me.GetRoundedRectanglePath(rect)
            Dim gradientBrush As Brush = SystemBrushes.ActiveCaption
            g.FillPath(gradientBrush, path)
            path.Dispose()

            'disegno il testo
            Dim textBrush As Brush = SystemBrushes.ActiveCaptionText
            g.DrawString(Shortcut.Traduci(_elements(_selIndex).strValue), Me._PControl.Font, textBrush, 1, _elements(_selIndex).strPos)

        End If

        'Sbianco l'ultima zona
        If Not _selIndex = _oldSelectedIndex AndAlso Not _oldSelectedIndex = -1 Then
            Dim rect As New Rectangle(1, _elements(_oldSelectedIndex).strPos, Me.Width - 1, _elements(_oldSelectedIndex).strHeigth)
            Dim path As GraphicsPath = Me.GetRoundedRectanglePath(rect)
            Dim gradientBrush As Brush = SystemBrushes.ControlLight
            g.FillPath(gradientBrush, path)
            path.Dispose()

            ' drawStandardText
            Dim textBrush As Brush = SystemBrushes.WindowText
            g.DrawString(Shortcut.Traduci(_elements(_oldSelectedIndex).strValue), Me._PControl.Font, textBrush, 1, _elements(_oldSelectedIndex).strPos)
        End If

        ' Remembered so the next move can restore this row.
        _oldSelectedIndex = _selIndex

        ' Highlight fills run to x = Width - 1, where the border can lie, so the border is redrawn
        ' after them.
        Me.PaintBorder(g)

        g.Dispose()

    End Sub

    Private Sub FdDropDownPopUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ' With no row under the pointer, the click does nothing.
        If _selIndex = -1 Then Exit Sub
        Me._PControl.FdCurrentActionName = _elements(_selIndex).strValue
        Me._PControl.FdPerformAction()
    End Sub

    ''' <summary>
    ''' Builds a plain rectangular outline one pixel narrower and shorter than rect. This keeps a
    ''' row's fill above the next row's top.
    ''' </summary>
    Private Function GetRoundedRectanglePath(ByVal rect As Rectangle) As GraphicsPath


        rect = New Rectangle(rect.Left, rect.Top, rect.Width - 1, rect.Height - 1)


        Dim path As New GraphicsPath

        path.AddLine(rect.Left, rect.Top, rect.Right, rect.Top)
        path.AddLine(rect.Right, rect.Top, rect.Right, rect.Bottom)
        path.AddLine(rect.Right, rect.Bottom, rect.Left, rect.Bottom)
        path.AddLine(rect.Left, rect.Bottom, rect.Left, rect.Top)

        Return path
    End Function


    ''' <summary>
    ''' Returns a path holding only the rectangle's left edge, from bottom to top.
    ''' </summary>
    Private Function GetRightSideRoundedRectanglePath(ByVal Rect As Rectangle) As GraphicsPath

        Rect = New Rectangle(Rect.Left, Rect.Top, Rect.Width, Rect.Height)


        Dim path As New GraphicsPath

        path.AddLine(Rect.Left, Rect.Bottom, Rect.Left, Rect.Top)

        Return path

    End Function

    ''' <summary>
    ''' Draws a 7-pixel-wide, 4-row downward triangle whose top-left is (x, y), plus a centre line
    ''' back up to y.
    ''' </summary>
    Private Sub DrawDropDownArrow(ByVal graphics As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal color As Color)
        Dim _pen As New Pen(color)
        graphics.DrawLine(_pen, x, y, x + 6, y)
        graphics.DrawLine(_pen, x + 1, y + 1, x + 5, y + 1)
        graphics.DrawLine(_pen, x + 2, y + 2, x + 4, y + 2)
        graphics.DrawLine(_pen, x + 3, y + 3, x + 3, y)
        _pen.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a three-stop gradient with the caption-text system colour at the midpoint;
    ''' Highlighted darkens both ends. The caller owns and must dispose the brush.
    ''' </summary>
    Private Function DrawButtonGradient(ByVal bounds As RectangleF, ByVal direction As System.Drawing.Drawing2D.LinearGradientMode, ByVal Highlighted As Boolean) As Brush

        ' Draw the button background
        Dim gradientBrush As Brush

        ' Define color for the  boundaries
        Dim topColor As Color = Color.FromArgb(221, 236, 254)
        Dim bottomColor As Color = Color.FromArgb(129, 169, 226)

        ' Check to see if the control needs to be highlighted
        If Highlighted = True Then
            'Darken both boundary colors
            topColor = ControlPaint.Dark(topColor)
            bottomColor = ControlPaint.Dark(bottomColor)
        End If

        ' Set up the linear gradient brush
        gradientBrush = New Drawing2D.LinearGradientBrush(bounds, topColor, bottomColor, direction)

        Dim middleOfGradient As New ColorBlend(3)
        middleOfGradient.Colors = New Color() {topColor, SystemColors.ActiveCaptionText, bottomColor}
        middleOfGradient.Positions = New Single() {0.0F, 0.5F, 1.0F}
        CType(gradientBrush, Drawing2D.LinearGradientBrush).InterpolationColors = middleOfGradient

        Return gradientBrush
    End Function

End Class
