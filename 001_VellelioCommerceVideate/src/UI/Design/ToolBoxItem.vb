' Implements one toolbox entry: an image label and a description label inside a user control whose
' 3D border style shows its state. Mouse events from the control and from both labels go to the
' same handlers, which set _borderType and repaint at once. The border is flat (Adjust) at rest,
' Raised on hover and on left-button release, SunkenOuter on left-button press, and Etched when
' deleting mode is set. A move with the left button held raises AdDragItem for the owner to act
' on. The description label paints its own text, cutting it with an ellipsis and enabling a
' tooltip when it does not fit.
Imports System.ComponentModel

Namespace UI.Design
Public Class ToolBoxItem
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' AdDragItem passes this item as sender, while AdMouseDown forwards the original sender, which
    ''' may be the control or either label.
    ''' </summary>
    Public Event AdDragItem(ByVal sender As Object)
    Public Event AdMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    ''' <summary>
    ''' _isdragging is true only while AdDragItem handlers run, so a MouseLeave fired during that
    ''' call leaves the border alone.
    ''' </summary>
    Dim _isdragging As Boolean
    Dim _borderType As Windows.Forms.Border3DStyle = Windows.Forms.Border3DStyle.Adjust
    Dim _isDeletingMode As Boolean
    Dim _text As String

    Public Sub New()
        MyBase.New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent()
        Me.Dock = DockStyle.Top

    End Sub


    ''' <summary>
    ''' In deleting mode the border stays Etched on enter and leave, since those handlers skip their
    ''' changes while it is set; press, release and drag still change it.
    ''' </summary>
    Public Sub AdSetDeletingMode()
        _isDeletingMode = True
        _borderType = Windows.Forms.Border3DStyle.Etched

        ' Invalidate marks the control for repainting and Refresh paints it at once, so the new
        ' border shows before the method returns.
        Me.Invalidate()
        Me.Refresh()
    End Sub

    Public Sub AdResetDeletingMode()
        _isDeletingMode = False
        _borderType = Windows.Forms.Border3DStyle.Adjust

        Me.Invalidate()
        Me.Refresh()
    End Sub

    Private Sub AdToolBoxItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblToolboxItemImage.MouseDown, lblToolboxItemDescription.MouseDown
        ' The event is raised for every button before the border reacts; only the left button
        ' sinks the border.
        RaiseEvent AdMouseDown(sender, e)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            _borderType = Border3DStyle.SunkenOuter
            Me.Invalidate()
            Me.Refresh()
        End If


    End Sub

    Private Sub AdToolBoxItem_MouseUP(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, lblToolboxItemImage.MouseUp, lblToolboxItemDescription.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            _borderType = Border3DStyle.Raised
            Me.Invalidate()
            Me.Refresh()
        End If
    End Sub

    Private Sub AdToolBoxItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblToolboxItemImage.MouseEnter, lblToolboxItemDescription.MouseEnter
        If Not _isDeletingMode Then
            _borderType = Border3DStyle.Raised
            Me.Invalidate()
            Me.Refresh()
        End If
    End Sub

    Private Sub AdToolBoxItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblToolboxItemImage.MouseLeave, lblToolboxItemDescription.MouseLeave
        If Not _isdragging AndAlso Not _isDeletingMode Then
            _borderType = Border3DStyle.Adjust
            Me.Invalidate()
            Me.Refresh()
        End If
    End Sub

    Private Sub AdToolBoxItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, lblToolboxItemImage.MouseMove, lblToolboxItemDescription.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Each MouseMove with the left button held counts as a drag and raises AdDragItem;
            ' afterwards the border returns to flat wherever the pointer is.
            _isdragging = True
            RaiseEvent AdDragItem(Me)
            _isdragging = False
            _borderType = Border3DStyle.Adjust
            Me.Invalidate()
            Me.Refresh()
        End If

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        System.Windows.Forms.ControlPaint.DrawBorder3D(e.Graphics, Me.ClientRectangle, _borderType, Border3DSide.All)

    End Sub

    ''' <summary>
    ''' Clearing the image makes AdIsFreeItem true, so the item can be filled again.
    ''' </summary>
    Public Sub AdClearItem()
        lblToolboxItemDescription.Text = String.Empty
        lblToolboxItemImage.Image = Nothing
        Me.Tag = Nothing
    End Sub

    ''' <summary>
    ''' Whether an item is free depends only on its image; text and Tag are not checked.
    ''' </summary>
    Public ReadOnly Property AdIsFreeItem() As Boolean
        Get
            Return lblToolboxItemImage.Image Is Nothing
        End Get
    End Property

    Public WriteOnly Property AdImage() As System.Drawing.Image
        Set(ByVal value As System.Drawing.Image)
            lblToolboxItemImage.Image = value
        End Set
    End Property

    Public Property AdText() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
            ' The tooltip always carries the full text; the paint handler decides whether it is
            ' active.
            tltDescription.SetToolTip(lblToolboxItemDescription, _text)
        End Set
    End Property

    Private Sub lblToolboxItemDescription_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblToolboxItemDescription.Paint
        Dim str As New System.Drawing.StringFormat(StringFormatFlags.NoWrap)
        Dim rect As New RectangleF(lblToolboxItemDescription.ClientRectangle.X, _
            lblToolboxItemDescription.ClientRectangle.Y, _
            lblToolboxItemDescription.ClientRectangle.Width, _
            lblToolboxItemDescription.ClientRectangle.Height)
        Dim charactersFitted As Integer
        Dim linesFilled As Integer
        Dim myFont As System.Drawing.Font

        str.LineAlignment = StringAlignment.Center
        str.Alignment = StringAlignment.Near

        ' Italic text marks any non-flat border, which includes hover, press and deleting mode.
        If _borderType = Border3DStyle.Adjust Then
            myFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, Drawing.FontStyle.Regular)
        Else
            myFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, Drawing.FontStyle.Italic)
        End If

        ' With NoWrap, charactersFitted counts how many characters fit on one line within the
        ' label's client area.
        e.Graphics.MeasureString(_text, myFont, rect.Size, str, charactersFitted, linesFilled)

        ' Testing for Nothing first means Length is never read on a null text. When text is cut,
        ' e.g. 30 characters with 18 fitted, the first 17 plus "..." are drawn, dropping one
        ' character to make room for the ellipsis, and the tooltip turns on; with nothing fitted
        ' only "..." is drawn.
        If _text Is Nothing OrElse charactersFitted = _text.Length Then
            e.Graphics.DrawString(_text, myFont, Brushes.Black, rect)
            tltDescription.Active = False

        Else
            e.Graphics.DrawString(_text.Substring(0, Math.Max(charactersFitted - 1, 0)) & "...", myFont, Brushes.Black, rect)
            tltDescription.Active = True
        End If

        ' The font and format are created anew on each paint, so they are disposed here.
        myFont.Dispose()
        str.Dispose()

    End Sub

End Class
End Namespace
