' Hosts a design surface: a work-space panel inside a graphic-unit panel, with custom rulers and
' scroll bars that move the work space by changing its Left/Top. Whenever either panel is resized,
' AdChangeLayout runs three steps in order: AdDisplayScrollBars decides which bars show,
' AdSetScrollBars sizes their ranges, and AdSetDrawingRectangle tells the graphic unit which area
' is free to draw on. That layout only runs while _canChangeLayout is set, which happens when the
' work space becomes visible and is cleared when it is hidden. Events from the graphic unit are
' re-raised under this control's own event names so hosts can update property grids and undo
' history.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel.Design
Imports System.ComponentModel
Imports Vellelio.Commerce.Videate.Util.Components
Imports Vellelio.Commerce.Videate.Util.Graphics
Imports Vellelio.Commerce.Videate.EditorBase

Namespace UI.Design
Public Class DesignerEditor
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Starts False, so resize events do no layout until AdResumeLayout runs, normally from
    ''' AdWorkSpace_VisibleChanged when the work space is shown.
    ''' </summary>
    Private _canChangeLayout As Boolean
    ''' <summary>
    ''' The unscrolled position of the work space, taken from the designer layout; every scroll
    ''' offset, ruler margin and scroll minimum is measured from it.
    ''' </summary>
    Private _originalWorkSpaceLocation As Point

    Private Const AdScrollBarsWidth As Integer = 18

    ''' <summary>
    ''' Shared, so one call to AdSetTouchScreenMode changes the value seen by every DesignerEditor
    ''' instance.
    ''' </summary>
    Private Shared _TouchScreenMode As Boolean = False

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
        If Not Me.DesignMode Then
            ' Captured before the work space is hidden or moved, so it keeps the designer
            ' position.
            _originalWorkSpaceLocation = Me.pnlWorkSpace.Location
            Me.pnlGraphicUnit.AdSetDesigneMode(True)
            Me.pnlGraphicUnit.AdCreateControlManager()
            Me.pnlGraphicUnit.AdControlManager.AddControl(Me.pnlWorkSpace)
            ' Rulers and scroll bars start hidden or collapsed to zero size; AdDisplayScrollBars
            ' later gives the bars their 18-pixel size only when the work space overflows.
            Me.cntHRuler.Visible = False
            Me.cntVRuler.Visible = False
            Me.cntHScrollBar.Height = 0
            Me.cntVScrollBar.Width = 0
            ' Hiding the work space holds back layout; showing it later triggers
            ' AdWorkSpace_VisibleChanged, which resets the scroll position and runs the first
            ' layout.
            Me.pnlWorkSpace.Visible = False
        End If


    End Sub

    Public Overridable Sub AdSetTabOrder(ByVal value As Boolean)
        ' Selection flags are cleared before tab-order mode changes, so no control stays selected
        ' across the switch.
        Me.pnlGraphicUnit.AdControlManager.ClearSelectionFlags(Me.pnlWorkSpace, Me.pnlWorkSpace, True)
        Me.pnlGraphicUnit.AdSetTabOrder(value)
        Me.pnlWorkSpace.Refresh()
        Me.pnlWorkSpace.Focus()
        If value Then
            ' Tab-order numbering is set up starting from 0 when the mode is turned on and torn
            ' down when it is turned off.
            Me.pnlWorkSpace.AdControlManager.CreateTabOrderManagement(Me.pnlWorkSpace, 0, "")
        Else
            Me.pnlWorkSpace.AdControlManager.DestroyTabOrderManagement(Me.pnlWorkSpace)
        End If
    End Sub

    Public Sub AdSetVisibleRulers(ByVal value As Boolean)
        Me.cntHRuler.Visible = value
        Me.cntVRuler.Visible = value

        ' Only the drawing rectangle is recomputed; the scroll bars keep their state.
        Me.AdSetDrawingRectangle()
    End Sub

    Private Sub pnlWorkSpace_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWorkSpace.SizeChanged
        Me.AdChangeLayout()
    End Sub

    Private Sub pnlGraphicUnit_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlGraphicUnit.SizeChanged
        Me.AdChangeLayout()
    End Sub

    Private Sub pnlGraphicUnit_MouseEnter(sender As Object, e As EventArgs) Handles pnlGraphicUnit.MouseEnter
        MyBase.OnMouseEnter(e)
    End Sub

    Private Sub pnlWorkSpace_MouseEnter(sender As Object, e As EventArgs) Handles pnlWorkSpace.MouseEnter
        MyBase.OnMouseEnter(e)
    End Sub
    Public Event AdSetPropertyGridObjects(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub pnlGraphicUnit_AdPropertyObjectsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlGraphicUnit.AdPropertyObjectsChanged
        RaiseEvent AdSetPropertyGridObjects(sender, e)
    End Sub
    Public Event AdTabOrderManagementCompleted(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event AdExecOrderManagementCompleted(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub pnlGraphicUnit_AdOrderManagementCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlGraphicUnit.AdOrderManagementCompleted
        ' One completion event from the graphic unit is routed to the tab-order or execution-order
        ' event depending on which mode is active when it fires.
        If Me.pnlGraphicUnit.AdIsTabOrderActive Then
            RaiseEvent AdTabOrderManagementCompleted(sender, e)
        Else
            RaiseEvent AdExecOrderManagementCompleted(sender, e)
        End If
    End Sub

    Public Event AdRefreshPropertyGrid()
    Private Sub pnlGraphicUnit_AdRefreshProperty() Handles pnlGraphicUnit.AdRefreshProperty
        RaiseEvent AdRefreshPropertyGrid()
    End Sub

    Public Event AdStoreActionCompleted(ByVal e As HistoryManager.StoreActionEventArgs)
    Private Sub pnlGraphicUnit_AdActionCompleted(ByVal e As HistoryManager.StoreActionEventArgs) Handles pnlGraphicUnit.AdStoreAction
        RaiseEvent AdStoreActionCompleted(e)
    End Sub

    Private Sub cntVScrollBar_VerticalScroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles cntVScrollBar.VerticalScroll
        ' Last, ThumbPosition and EndScroll notifications are ignored, so the work space moves
        ' only on the other scroll types, such as thumb tracking and small or large steps.
        If e.Type <> ScrollEventType.Last AndAlso e.Type <> ScrollEventType.ThumbPosition AndAlso e.Type <> ScrollEventType.EndScroll Then
            Me.AdSetVerticalScrollValue(e.NewValue)
        End If
    End Sub

    Private Sub cntHScrollBar_HorizontalScroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles cntHScrollBar.HorizontalScroll
        If e.Type <> ScrollEventType.Last AndAlso e.Type <> ScrollEventType.ThumbPosition AndAlso e.Type <> ScrollEventType.EndScroll Then
            Me.AdSetHorizontalScrollValue(e.NewValue)
        End If
    End Sub
    Private Sub AdDisplayScrollBars()
        If Not Me.DesignMode Then
            ' The vertical decision uses the horizontal bar height from the previous layout, while
            ' the horizontal decision below uses the vertical width just set. Showing the vertical
            ' bar can therefore make the horizontal one appear.
            Dim hsHeight As Integer = Me.cntHScrollBar.Height

            ' The bar shows on overflow or exact fit: work-space height 500, origin Y 20, no
            ' horizontal bar and client height 520 gives 0, which is >= 0, so the bar appears.
            If (Me.pnlWorkSpace.Height + hsHeight + _originalWorkSpaceLocation.Y) - Me.pnlGraphicUnit.ClientSize.Height >= 0 Then
                Me.cntVScrollBar.Width = 18
            Else
                If Me.cntVScrollBar.Width <> 0 Then
                    ' Before a visible bar is collapsed, the work space is scrolled back to its
                    ' origin, so no offset is left behind that the user can no longer undo.
                    Me.AdSetVerticalScrollValue(Me.cntVScrollBar.VScrollBar.Minimum)
                End If
                Me.cntVScrollBar.Width = 0
            End If

            Dim vsWidth As Integer = Me.cntVScrollBar.Width
            If (Me.pnlWorkSpace.Width + vsWidth + _originalWorkSpaceLocation.X) - Me.pnlGraphicUnit.ClientSize.Width >= 0 Then
                Me.cntHScrollBar.Height = 18
            Else
                If Me.cntHScrollBar.Height <> 0 Then
                    Me.AdSetHorizontalScrollValue(Me.cntHScrollBar.HScrollBar.Minimum)
                End If
                Me.cntHScrollBar.Height = 0
            End If

            ' The vertical bar is told whether the horizontal bar is showing.
            Me.cntVScrollBar.AdViewFooter = Me.cntHScrollBar.Height <> 0
        End If
    End Sub

    Private Sub AdSetScrollBars()
        If Not Me.DesignMode Then
            If Me.cntHScrollBar.Height = 18 Then
                Dim range As Integer
                ' Range is the overflow past the client width, or 0 if none. It grows by the
                ' vertical bar width when that bar is shown, because the bar covers part of the
                ' view.
                If (Me.pnlWorkSpace.Width + _originalWorkSpaceLocation.X) - Me.pnlGraphicUnit.ClientSize.Width > 0 Then
                    range = (Me.pnlWorkSpace.Width + _originalWorkSpaceLocation.X) - Me.pnlGraphicUnit.ClientSize.Width
                End If
                If Me.cntVScrollBar.Width = 18 Then
                    range += Me.cntVScrollBar.Width
                End If

                ' CInt rounds the quotient to the nearest integer. With the minimums, the large
                ' step is at least 3 pixels and the small step at least 6.
                Dim pageIncrement As Integer = CInt(range / 10)
                Dim valueIncrement As Integer = CInt(range / 20)
                If pageIncrement < 3 Then
                    pageIncrement = 3
                End If
                If valueIncrement < 6 Then
                    valueIncrement = 6
                End If

                ' Worked example: work-space width 1000, origin X 10, client width 800 gives an
                ' overflow of 210, or 228 with the vertical bar. The page step is CInt(22.8) = 23,
                ' the small step is CInt(11.4) = 11, and Maximum = 228 + 23 + 10 = 261.
                range += (pageIncrement + _originalWorkSpaceLocation.X)

                Me.cntHScrollBar.HScrollBar.LargeChange = pageIncrement
                Me.cntHScrollBar.HScrollBar.SmallChange = valueIncrement

                Me.cntHScrollBar.HScrollBar.Maximum = range
            End If

            If Me.cntVScrollBar.Width = 18 Then
                Dim range As Integer
                ' Same calculation as the horizontal bar, using heights, the origin Y and the
                ' horizontal bar height.
                If (Me.pnlWorkSpace.Height + _originalWorkSpaceLocation.Y) - Me.pnlGraphicUnit.ClientSize.Height > 0 Then
                    range = (Me.pnlWorkSpace.Height + _originalWorkSpaceLocation.Y) - Me.pnlGraphicUnit.ClientSize.Height
                End If
                If Me.cntHScrollBar.Height = 18 Then
                    range += Me.cntHScrollBar.Height
                End If

                Dim pageIncrement As Integer = CInt(range / 10)
                Dim valueIncrement As Integer = CInt(range / 20)
                If pageIncrement < 3 Then
                    pageIncrement = 3
                End If
                If valueIncrement < 6 Then
                    valueIncrement = 6
                End If

                range += (pageIncrement + _originalWorkSpaceLocation.Y)

                Me.cntVScrollBar.VScrollBar.LargeChange = pageIncrement
                Me.cntVScrollBar.VScrollBar.SmallChange = valueIncrement

                Me.cntVScrollBar.VScrollBar.Maximum = range
            End If
        End If
    End Sub

    Private Sub AdSetHorizontalScrollValue(ByVal newValue As Integer)
        ' Any value at or below Minimum, which AdInitializeLayout sets to the origin, puts the
        ' work space back at its designer position. Above that, the value is used directly as a
        ' negative pixel offset: 120 gives Left = -120.
        If newValue <= Me.cntHScrollBar.HScrollBar.Minimum Then
            Me.pnlWorkSpace.Left = _originalWorkSpaceLocation.X
            ' The ruler start margin follows the work-space left edge measured from the ruler
            ' container, so ruler ticks stay aligned with the scrolled content.
            Me.cntHRuler.lblHRuler.AdStartMargin = _originalWorkSpaceLocation.X - Me.cntHRuler.Left
        Else
            Me.pnlWorkSpace.Left = -newValue
            Me.cntHRuler.lblHRuler.AdStartMargin = (-newValue) - Me.cntHRuler.Left
        End If
    End Sub

    Private Sub AdSetVerticalScrollValue(ByVal newValue As Integer)
        If newValue <= Me.cntVScrollBar.VScrollBar.Minimum Then
            Me.pnlWorkSpace.Top = _originalWorkSpaceLocation.Y
            ' The vertical ruler margin is measured from the inner ruler label's Top, not from the
            ' container's position as on the horizontal side.
            Me.cntVRuler.lblVRuler.AdStartMargin = _originalWorkSpaceLocation.Y - Me.cntVRuler.lblVRuler.Top
        Else
            Me.pnlWorkSpace.Top = -newValue
            Me.cntVRuler.lblVRuler.AdStartMargin = (-newValue) - Me.cntVRuler.lblVRuler.Top
        End If
    End Sub

    ''' <summary>
    ''' Puts the work space, both scroll minimums, the ruler margins and both scroll values back at
    ''' the origin, so each showing starts unscrolled.
    ''' </summary>
    Private Sub AdInitializeLayout()
        Me.pnlWorkSpace.Left = _originalWorkSpaceLocation.X
        Me.pnlWorkSpace.Top = _originalWorkSpaceLocation.Y

        Me.cntVScrollBar.VScrollBar.Minimum = _originalWorkSpaceLocation.Y
        Me.cntHScrollBar.HScrollBar.Minimum = _originalWorkSpaceLocation.X

        Me.cntHRuler.lblHRuler.AdStartMargin = _originalWorkSpaceLocation.X - Me.cntHRuler.Left
        Me.cntVRuler.lblVRuler.AdStartMargin = _originalWorkSpaceLocation.Y - Me.cntVRuler.lblVRuler.Top

        Me.cntHScrollBar.HScrollBar.Value = Me.cntHScrollBar.HScrollBar.Minimum
        Me.cntVScrollBar.VScrollBar.Value = Me.cntVScrollBar.VScrollBar.Minimum
    End Sub

    Private Sub AdChangeLayout()
        ' Layout is skipped in the Visual Studio designer, when the graphic unit is not in design
        ' mode, and while suspended.
        If Not Me.DesignMode AndAlso Me.pnlGraphicUnit.AdIsDesigneMode AndAlso _canChangeLayout Then

            'start - Set ScrollBars
            If Not Me.cntHRuler.lblHRuler Is Nothing AndAlso Not Me.cntVRuler.lblVRuler Is Nothing Then
                ' Both rulers are set to pixels at 96 DPI, and their lengths come from the
                ' work-space size, so ruler ticks match work-space pixels.
                Me.cntHRuler.lblHRuler.AdGrapthicsUnit = Vellelio.Commerce.Videate.Util.Graphics.GraphicsUnit.Pixel
                Me.cntHRuler.lblHRuler.AdResolutionX = 96
                Me.cntHRuler.lblHRuler.AdResolutionY = 96
                Me.cntVRuler.lblVRuler.AdGrapthicsUnit = Vellelio.Commerce.Videate.Util.Graphics.GraphicsUnit.Pixel
                Me.cntVRuler.lblVRuler.AdResolutionX = 96
                Me.cntVRuler.lblVRuler.AdResolutionY = 96

                Me.cntHRuler.lblHRuler.AdLengthArea = Me.pnlWorkSpace.Size.Width
                Me.cntVRuler.lblVRuler.AdLengthArea = Me.pnlWorkSpace.Size.Height
            End If

            ' The order matters: ranges depend on which bars are visible, and the drawing
            ' rectangle depends on the final bar sizes.
            Me.AdDisplayScrollBars()
            Me.AdSetScrollBars()
            Me.cntVScrollBar.Refresh()
            Me.cntHScrollBar.Refresh()
            'end - Set ScrollBars

            Me.AdSetDrawingRectangle()

        End If
    End Sub

    Private Sub AdSetDrawingRectangle()
        ' Example: client 800x600, rulers 20 wide and 20 high, and both 18-pixel bars visible give
        ' (20, 20, 762, 562).
        Dim DrawingRectangle As Rectangle = Me.pnlGraphicUnit.ClientRectangle
        ' Only the horizontal ruler is checked, because AdSetVisibleRulers always shows or hides
        ' both rulers together.
        If Me.cntHRuler.Visible Then
            DrawingRectangle = New Rectangle(Me.cntVRuler.Width, Me.cntHRuler.Height, DrawingRectangle.Width - Me.cntVRuler.Width, DrawingRectangle.Height - Me.cntHRuler.Height)
        End If
        If Me.cntVScrollBar.Width > 0 Then
            DrawingRectangle = New Rectangle(DrawingRectangle.Left, DrawingRectangle.Top, DrawingRectangle.Width - Me.cntVScrollBar.Width, DrawingRectangle.Height)
        End If
        If Me.cntHScrollBar.Height > 0 Then
            DrawingRectangle = New Rectangle(DrawingRectangle.Left, DrawingRectangle.Top, DrawingRectangle.Width, DrawingRectangle.Height - Me.cntHScrollBar.Height)
        End If
        Me.pnlGraphicUnit.AdSetDrawableRectangle(DrawingRectangle)
    End Sub

    Public Sub AdSuspendeLayout()
        _canChangeLayout = False
    End Sub

    Public Overloads Sub AdResumeLayout(ByVal performLayout As Boolean)
        _canChangeLayout = True

        If performLayout Then
            Me.AdChangeLayout()
        End If
    End Sub

    Public Overloads Sub AdResumeLayout()
        ' Unlike the Boolean overload, this re-enables layout without running it; the next resize
        ' applies it.
        Me.AdResumeLayout(False)
    End Sub
    Private Sub pnlWorkSpace_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWorkSpace.LocationChanged
        If Not Me.DesignMode Then
            If Me.pnlGraphicUnit.AutoScroll Then
                ' The graphic unit's AutoScrollMargin is updated to the work-space offset only
                ' when that unit auto-scrolls and sits at scroll position (0, 0).
                If Me.pnlGraphicUnit.AutoScrollPosition.X = 0 AndAlso Me.pnlGraphicUnit.AutoScrollPosition.Y = 0 Then
                    Me.pnlGraphicUnit.AutoScrollMargin = New Size(Me.pnlWorkSpace.Location)
                End If
            End If
        End If
    End Sub
    Public Overloads Sub AdSetTouchScreenMode(ByVal Value As Boolean)
        _TouchScreenMode = Value
    End Sub
    Friend Overloads Shared Function AdGetTouchScreenMode() As Boolean
        Return _TouchScreenMode
    End Function
    <Browsable(False)> _
    Public ReadOnly Property AdWorkSpace() As ContainerBase
        Get
            Return Me.pnlWorkSpace
        End Get
    End Property
    ''' <summary>
    ''' Showing the work space resets it to the origin and runs a full layout; hiding it stops
    ''' layout until it is shown again.
    ''' </summary>
    Protected Sub AdWorkSpace_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWorkSpace.VisibleChanged
        If Me.AdWorkSpace.Visible Then
            Me.AdInitializeLayout()
            Me.AdResumeLayout(True)
        Else
            Me.AdSuspendeLayout()
        End If

    End Sub

    <Browsable(False)> _
    Public ReadOnly Property AdIsVAutoScrollVisible() As Boolean
        Get
            ' Reports this control's own auto-scroll bar, not the custom cntVScrollBar.
            Return Me.VScroll
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property AdIsHAutoScrollVisible() As Boolean
        Get
            Return Me.HScroll
        End Get
    End Property
    Public Sub AdClearWorkSpace()
        ' Nothing is cleared unless the work space's type implements IContainer, checked through
        ' reflection by interface name.
        If Me.pnlWorkSpace.GetType.GetInterface(GetType(IContainer).FullName) Is Nothing Then
        Else
            ' The controls are copied and handed to ClearControlBeforeRemove before any removal.
            ' An empty work space gives an empty array and the loop does not run.
            Dim controlArray(Me.pnlWorkSpace.Controls.Count - 1) As Control
            Me.pnlWorkSpace.Controls.CopyTo(controlArray, 0)
            ClearControlBeforeRemove(controlArray)
            ' Removing from the end keeps the remaining indices valid while the collection
            ' shrinks.
            For indContr As Integer = Me.pnlWorkSpace.Controls.Count - 1 To 0 Step -1
                Dim ctr As Control = Me.pnlWorkSpace.Controls(indContr)
                If Not Me.pnlWorkSpace.AdControlManager Is Nothing Then
                    ' Only controls implementing IObjectInternal are unregistered from the control
                    ' manager; every control is still removed and disposed.
                    If Not ctr.GetType.GetInterface(GetType(IObjectInternal).FullName) Is Nothing Then
                        Me.pnlWorkSpace.AdControlManager.RemoveControl(ctr)
                    End If
                End If
                Me.pnlWorkSpace.Controls.RemoveAt(indContr)
                ctr.Dispose()
                ctr = Nothing
            Next

            If Not Me.pnlWorkSpace.AdControlManager Is Nothing Then
                Me.pnlWorkSpace.AdControlManager.ResetMaxTabIndex(Me.pnlWorkSpace)
                Me.pnlWorkSpace.AdControlManager.ClearSelectedObjectCollection()
            End If

            ' Each work-space property is reset through its descriptor, then BackColor is set to
            ' the window colour explicitly afterwards.
            For Each prd As PropertyDescriptor In System.ComponentModel.TypeDescriptor.GetProperties(Me.pnlWorkSpace)
                prd.ResetValue(Me.pnlWorkSpace)
            Next
            Me.pnlWorkSpace.BackColor = SystemColors.Window
        End If
    End Sub

End Class
End Namespace
