' Gives a container-based designer surface its editing behaviour: registering child controls,
' tracking which ones are selected, resizing them by handles, moving or copying them by drag and
' drop, rubber-band selection, dashed guide lines, clipboard copy and paste, keyboard shortcuts
' and an interactive tab-order mode. A DesignerMessageFilter installed in the constructor sees
' every window message for design-mode objects. It hands button-downs to PerformMouseDown and
' turns Escape, Delete and arrow keys into CancelResize, DeleteObjects and
' MoveObjectsWithArrowKeys. The mouse handlers share gesture flags such as _mouseDownControl,
' _canResizeChildControls and _canDrag, which PurgeMoveSharedFields resets at every mouse-up and
' drag end. A control must go through AddControl before selection, resize or tab-index code looks
' it up, and Dispose removes the filter again.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing

Imports Vellelio.Commerce.Videate.Common
Imports Vellelio.Commerce.Videate.Common.Enums


Imports Vellelio.Commerce.Videate.Util.Graphics
Imports Vellelio.Commerce.Videate.Serialization
Imports Vellelio.Commerce.Videate.Util
Imports System.Reflection
Imports System.Drawing.Drawing2D

Namespace UI.Design

    Partial Public Class ControlManager
        Implements IDisposable

#Region " Variables & Constants "

        ''' <summary>
        ''' Smallest width or height, in pixels, that Resize allows. It also stops a moving left or
        ''' top edge from coming closer than this to the opposite, fixed edge.
        ''' </summary>
        Private Const controlMinSize As Integer = 2
        ''' <summary>
        ''' Inflation in pixels that DrawSelectionRectangle passes to
        ''' Util.Components.AdjustRectangle when building the outer rectangle of the highlighted
        ''' frame.
        ''' </summary>
        Private Const handleSize As Integer = 9 ' The width and height of a grab handle.

        'Holds information about changing location and size of a control
        '   This struct holds for every control in _obectCollection, to enable the SelectAll command
        Private _selectedObjectCollection As ArrayList
        'Holds the list of containers that are children of the current ContainerBase (the parent property of the object is a container)
        Private _containerObjects As ArrayList
        'Holds the list of objects that are children of the current ContainerBase
        Private _managedObjectsInfo As Hashtable
        'Holds the graph handles associated with the user objects. THe key is the user objects and the value the associated handles
        Private _listGrabHandle As Hashtable

        'Holds the resize hadles points
        Private _resizeHandles As Hashtable
        'Holds tab index gi' assigned in controls in every container
        Private _tabIndexInfo As Hashtable


        ''' <summary>
        ''' Guards the cleanup in Dispose so controls are unregistered and the message filter is
        ''' removed only once.
        ''' </summary>
        Private _isDisposed As Boolean

        ''' <summary>
        ''' Registered with Application.AddMessageFilter in the constructor and removed only in
        ''' Dispose, so it keeps filtering messages for the whole application until the manager is
        ''' disposed.
        ''' </summary>
        Private _messageFilter As DesignerMessageFilter


#Region "Shared fields"

        'Il controllo che viene ridimensionato
        Private _isResizeCancelled As Boolean

        'La direzione di ridimensionamento impostata nella funzione "GetCursor" e poi utilizzata nella funzione "Resize"
        Private _direction As ResizeDirection

        'Sdtores the controlk that fire the MouseDown event
        Private _mouseDownControl As Control

        'Defines if the control can be resized
        Private _canResizeChildControls As Boolean
        'Defines if a rect to reppresent the selected area is allowed to be drawed
        Private _canDrawSelectionShape As Boolean

        'Holds current cursor location
        Private _currentPositionX As Integer, _currentPositionY As Integer
        'Holds the last selections shape rect. 
        ' When the Mouse move on the drag selection shape, the last rect is cleared using the frame from this variable
        Private _lastSelectionShapeRect As Rectangle
        'Holds start selection shape point
        Private _poitStartSelectionShape As Point
        'Holdson the cursor of the current container to receive the cursor again after resizing child controls that need to change it.
        Private _containerOriginalCursor As Cursor

        ''' <summary>
        ''' True once DrawResizingLines has drawn reversible guide frames on screen;
        ''' ClearResizingLines refreshes the top-level control only while this is set, which wipes
        ''' the inverted pixels before the next frames are drawn.
        ''' </summary>
        Private _isDrawedGuideLines As Boolean

#End Region

#Region " Shared history fields "
        'Array to store the object's location before performing a resize lot of objects tha tmust be added to history
        Private _historyLocationInfo() As HistoryManager.ObjectInfo
        ''' <summary>
        ''' Filled in step with _historyLocationInfo on the first resize mouse move, one entry per
        ''' selected control. Both arrays being Nothing is the signal that no resize has been
        ''' recorded yet. MouseUp pushes both as one undo macro and resets them, and CancelResize
        ''' discards them.
        ''' </summary>
        Private _historySizeInfo() As HistoryManager.ObjectInfo
#End Region


#End Region

#Region "Properties"
        ''' <summary>
        ''' The selected control whose grab handle was last found under the cursor;
        ''' DrawResizingLines reads its cursor shape to decide which guide lines to draw while
        ''' resizing.
        ''' </summary>
        Private _mainResizedControl As Control

        ''' <summary>
        ''' _isResizingChildControls turns True on the first resize move and False at mouse-up or
        ''' cancel. _isDrawingSelectionShape covers a rubber-band selection in progress.
        ''' _isDraggingControl is True only while DoDragDrop is running in StartDragControls.
        ''' </summary>
        Private _isResizingChildControls As Boolean, _isDrawingSelectionShape As Boolean,
             _isDraggingControl As Boolean
        ''' <summary>
        ''' When True, a mouse move farther than SystemInformation.DragSize from the stored press
        ''' position starts a drag; StartDragControls and PurgeMoveSharedFields clear it so one
        ''' press starts at most one drag.
        ''' </summary>
        Private _canDrag As Boolean
        ''' <summary>
        ''' Set by Control_QueryContinueDrag when Escape aborts a drag; Container_DragLeave reads it
        ''' through IsDragEscapePressed to clear the selection, and PurgeMoveSharedFields resets it.
        ''' </summary>
        Private _isDragEscapePressed As Boolean
#End Region

#Region " Action Methods "
        ''' <summary>
        ''' Gate for Container_Paint: selection marks are repainted only while this is True.
        ''' SelectControl clears it before refreshing so the refresh does not repaint the old
        ''' selection, then sets it again.
        ''' </summary>
        Private _drawSelectionOnPaint As Boolean
        'Holds the refrence of the control that must me used as parent inorder to draw the guide lines correctly 
        ' The control must be the control for which the move or resize has been initiated
        Private _mainControlDrag As Control
        ''' <summary>
        ''' Becomes True after the first frame set is drawn in Container_DragOver, telling later
        ''' DragOver calls that old reversible frames are on screen and must be inverted away first;
        ''' DragLeave and DragDrop reset it.
        ''' </summary>
        Private _isdragging As Boolean

#Region "OrderManagement"
        ''' <summary>
        ''' Marker stored in the Tag of each tab-order label so UpdateTabOrderManagement and
        ''' DestroyTabOrderManagement can tell those labels apart from real child controls.
        ''' </summary>
        Private Const _ManagementTag As String = "OrderManagementLabel"
        ''' <summary>
        ''' Maps each container to the ContextMenu listing its children's tab indexes. It is created
        ''' lazily by CreateTabOrderManagement, entries are removed per container by
        ''' DestroyTabOrderManagement, and the whole table is dropped when the base container is
        ''' destroyed.
        ''' </summary>
        Private _cmnHash As Hashtable
#End Region

#End Region

#Region " Methods that retrive info "
        ''' <summary>
        ''' Returns the live list rather than a copy, so a caller that adds or removes items changes
        ''' the selection directly, without the grab-handle and resize-handle cleanup that the
        ''' IsSelected setter performs.
        ''' </summary>
        Public Function GetSelectedObjectCollection() As ArrayList
            Return _selectedObjectCollection
        End Function
        ''' <summary>
        ''' Empties only the list; grab-handle labels in _listGrabHandle and entries in
        ''' _resizeHandles stay as they are, unlike deselecting each control through IsSelected.
        ''' </summary>
        Friend Sub ClearSelectedObjectCollection()
            If Not _selectedObjectCollection Is Nothing Then
                _selectedObjectCollection.Clear()
            End If
        End Sub
#End Region

#Region " Constructor - IDisposable Interface implementation"
        ''' <summary>
        ''' Each instance adds its own message filter at construction, so every manager created adds
        ''' one more filter that stays active until its Dispose runs.
        ''' </summary>
        Friend Sub New()
            _managedObjectsInfo = New Hashtable
            _containerObjects = New ArrayList
            _listGrabHandle = New Hashtable
            _resizeHandles = New Hashtable
            _selectedObjectCollection = New ArrayList
            _tabIndexInfo = New Hashtable

            _messageFilter = New DesignerMessageFilter
            Application.AddMessageFilter(_messageFilter)


        End Sub

        ''' <summary>
        ''' Registers a control for design-time editing. Every control except its own base container
        ''' first goes through DetachEventsManager.DetachEvents with "Paint" as the argument. The
        ''' current bounds are then stored as the start box used by Resize.
        ''' </summary>
        Friend Sub AddControl(ByVal control As Control)
            If control Is Util.Components.GetBaseParentContainer(control) = False Then
                DetachEventsManager.DetachEvents(control, New String() {"Paint"})
            End If

            ' Hashtable.Add throws on a duplicate key, so registering the same control twice fails
            ' here before any handler is attached.
            _managedObjectsInfo.Add(control, New ControlManager.StartObjInfo)
            SetControlInitialLayout(control)

            ' Controls implementing IContainer are tracked as containers with a tab-index counter
            ' of -1, so their first child receives index 0; plain objects get the move cursor.
            ' This must run before AddControlHandler, which checks _containerObjects to decide
            ' whether to attach the container-only events.
            If control.GetType.GetInterface(GetType(IContainer).ToString) Is Nothing = False Then
                _containerOriginalCursor = Cursors.Default
                _containerObjects.Add(control)
                _tabIndexInfo.Add(control, -1)
            Else
                control.Cursor = Cursors.SizeAll
            End If
            AddControlHandler(control)
        End Sub

        ''' <summary>
        ''' Deselects first so the grab-handle label and resize handles of the control are dropped
        ''' while it is still parented, then unregisters it together with any nested design objects.
        ''' </summary>
        Friend Sub RemoveControl(ByVal obj As Control)
            Me(obj) = False
            RemoveControlInternal(obj)

        End Sub

        ''' <summary>
        ''' Only objects implementing IObjectInternal are unregistered. Containers recurse into
        ''' their children before themselves. Removing a key or item that is absent from a Hashtable
        ''' or ArrayList does nothing, so plain objects pass the last two removals harmlessly.
        ''' </summary>
        Private Sub RemoveControlInternal(ByVal obj As Control)
            If obj.GetType.GetInterface(GetType(IObjectInternal).FullName, True) Is Nothing = False Then
                If obj.GetType.GetInterface(GetType(IContainer).FullName, True) Is Nothing = False Then
                    For Each contTemp As Control In obj.Controls
                        RemoveControlInternal(contTemp)
                    Next
                End If
                ' Handlers must be detached before the control leaves _containerObjects, because
                ' RemoveControlHandler checks that list to decide whether to unhook the container
                ' events as well.
                RemoveControlHandler(obj)

                _managedObjectsInfo.Remove(obj)
                _containerObjects.Remove(obj)
                _tabIndexInfo.Remove(obj)
            End If


        End Sub

        'Subscribe events for Control contained in the _containerObjects
        Private Sub AddControlHandler(ByVal ctl As Control)
            AddHandler ctl.MouseMove, AddressOf Control_MouseMove
            AddHandler ctl.MouseUp, AddressOf Control_MouseUp
            AddHandler ctl.MouseEnter, AddressOf Control_MouseEnter
            AddHandler ctl.MouseLeave, AddressOf Control_MouseLeave
            AddHandler ctl.QueryContinueDrag, AddressOf Control_QueryContinueDrag

            'Afterwards, subscribe events for the Container
            If _containerObjects.IndexOf(ctl) >= 0 Then
                AddHandler ctl.Paint, AddressOf Container_Paint
                AddHandler ctl.DragLeave, AddressOf Container_DragLeave
                AddHandler ctl.DragOver, AddressOf Container_DragOver
                AddHandler ctl.DragDrop, AddressOf Container_DragDrop
            End If
        End Sub

        'Unsubscribe events for Control contained in the _containerObjects. 
        Private Sub RemoveControlHandler(ByVal ctl As Control)
            RemoveHandler ctl.MouseMove, AddressOf Control_MouseMove
            RemoveHandler ctl.MouseUp, AddressOf Control_MouseUp
            RemoveHandler ctl.MouseEnter, AddressOf Control_MouseEnter
            RemoveHandler ctl.MouseLeave, AddressOf Control_MouseLeave
            RemoveHandler ctl.QueryContinueDrag, AddressOf Control_QueryContinueDrag

            'Unsubscribe events for the Container
            If _containerObjects.IndexOf(ctl) >= 0 Then
                RemoveHandler ctl.Paint, AddressOf Container_Paint

                RemoveHandler ctl.DragLeave, AddressOf Container_DragLeave
                RemoveHandler ctl.DragOver, AddressOf Container_DragOver
                RemoveHandler ctl.DragDrop, AddressOf Container_DragDrop
            End If


        End Sub


        ''' <summary>
        ''' Runs the managed cleanup and suppresses finalization.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Cleanup happens only for a True argument; a False argument does nothing.
        ''' </summary>
        Protected Sub Dispose(ByVal disposing As Boolean)
            If disposing = True Then
                If Not _isDisposed Then
                    ' The keys are copied to an array first because RemoveControl deletes entries
                    ' from _managedObjectsInfo, and enumerating the Keys collection while it
                    ' changes would throw. The loop's upper bound is evaluated once, before any
                    ' removal.
                    Dim controlArray(_managedObjectsInfo.Keys.Count - 1) As Object
                    _managedObjectsInfo.Keys.CopyTo(controlArray, 0)

                    For i As Integer = 0 To _managedObjectsInfo.Keys.Count - 1 Step 1
                        RemoveControl(controlArray(i))
                    Next

                    ' After disposal these fields are Nothing, so any later call that touches the
                    ' collections raises a NullReferenceException.
                    _containerObjects = Nothing
                    _managedObjectsInfo = Nothing
                    _listGrabHandle = Nothing
                    _selectedObjectCollection = Nothing
                    _tabIndexInfo = Nothing
                    ' Stops the application-wide filter from routing further messages to this
                    ' manager.
                    Application.RemoveMessageFilter(_messageFilter)

                    _isDisposed = True
                End If

                ' Cleared on every Dispose(True) call, including repeated ones, so no stale press
                ' target survives.
                _mouseDownControl = Nothing

            End If
        End Sub

#End Region

#Region " IsSelected Method "
        ''' <summary>
        ''' Default indexer reporting or changing whether an object is selected. Getting uses
        ''' IndexOf on the selection list. Setting True adds the object once. Setting False removes
        ''' and disposes its grab-handle label even when it was not in the list, then drops it from
        ''' the selection and its resize handles.
        ''' </summary>
        Default Friend Property IsSelected(ByVal obj As Object) As Boolean
            Get
                Return _selectedObjectCollection.IndexOf(obj) >= 0
            End Get
            Set(ByVal Value As Boolean)
                If Value = True Then
                    ' A base container is never added: selecting a control that is its own base
                    ' parent container leaves the list unchanged.
                    If _selectedObjectCollection.Contains(obj) OrElse obj Is Util.Components.GetBaseParentContainer(obj) Then
                        ' nothing to do, the control is already present in the array
                    Else
                        _selectedObjectCollection.Add(obj)
                    End If
                Else
                    ' The label is taken out of its parent's Controls before disposal so no
                    ' disposed control stays in the parent's collection.
                    Dim lblHandle As LabelContainerGrabHandle = CType(_listGrabHandle(obj), LabelContainerGrabHandle)
                    If lblHandle Is Nothing = False Then
                        lblHandle.Parent.Controls.Remove(lblHandle)
                        lblHandle.Dispose()
                        lblHandle = Nothing
                        _listGrabHandle.Remove(obj)
                    End If

                    If _selectedObjectCollection.Contains(obj) Then
                        _selectedObjectCollection.Remove(obj)
                        If _resizeHandles.Contains(obj) Then
                            CType(_resizeHandles(obj), ResizeHandles).Clear()
                            _resizeHandles.Remove(obj)
                        End If
                    End If
                End If
            End Set
        End Property
#End Region

#Region " Methods drawing the selection rectangle - "

        ' Draw the selection rectangle to the screen.
        Private Sub DrawSelectionRectangle(ByVal rc As Rectangle, ByVal currentContainer As Control)
            ' Static locals are shared by every call on every instance. They record which
            ' container started the current recursive pass, so the rectangle, given in that
            ' container's client coordinates, is mapped to the screen once and every nested call
            ' reuses it.
            Static firstCallContainer As Control
            Static IsFirstCall As Boolean

            If IsFirstCall = False Then
                firstCallContainer = currentContainer
                IsFirstCall = True
            End If

            Dim g As System.Drawing.Graphics = currentContainer.CreateGraphics
            Dim draggingDestinationRect As Rectangle
            ' The current container's bounds are taken in screen coordinates through its Parent,
            ' so the outermost container passed in must have a parent.
            Dim rectControlOnScreen As Rectangle = currentContainer.Parent.RectangleToScreen((New Rectangle(currentContainer.Location, currentContainer.Size)))

            draggingDestinationRect = firstCallContainer.RectangleToScreen(rc)

            ' A frame is drawn only on containers whose on-screen bounds meet the inflated
            ' rectangle. DrawSelectionFrame gets True for its active flag on every nested
            ' container and False on the one where the pass started.
            Dim rectTemp As Rectangle = Util.Components.AdjustRectangle(draggingDestinationRect, handleSize)
            If rectTemp.IntersectsWith(rectControlOnScreen) = True Then
                ControlPaint.DrawSelectionFrame(g, currentContainer Is firstCallContainer = False, _
                Util.Components.AdjustRectangle(currentContainer.RectangleToClient(draggingDestinationRect), handleSize), _
                    currentContainer.RectangleToClient(draggingDestinationRect), currentContainer.BackColor)
            End If

            g.Dispose()
            g = Nothing

            ' Draw this control's children.
            For Each controlTemp As Control In currentContainer.Controls
                ' Recurses into every child, including plain objects, so the frame shows through
                ' all nested controls that overlap it.
                DrawSelectionRectangle(rc, controlTemp)
            Next

            ' Only the outermost call resets the flag, so the next pass records a new starting
            ' container.
            If firstCallContainer Is currentContainer Then IsFirstCall = False


        End Sub
#End Region

#Region " FindHandleAtLocation + findCursor methods  "

        ''' <summary>
        ''' Hit-tests the eight handle rectangles of a selected control, stored in its parent's
        ''' client coordinates and converted to screen here. The first hit sets _direction, which
        ''' Resize reads later, and returns the matching sizing cursor. It returns Nothing when the
        ''' control has no handles or the point misses them all; on a tiny control with overlapping
        ''' handles the order of checks decides, with top-left first.
        ''' </summary>
        Private Function GetCursor(ByVal obj As Control, ByVal cpScreen As Point) As Cursor

            Dim e As Control = obj.Parent
            If _resizeHandles.ContainsKey(obj) = True Then
                Dim rects As ControlManager.ResizeHandles = CType(_resizeHandles(obj), ControlManager.ResizeHandles)
                If IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.topLeftHandle)) = True Then
                    _direction = ResizeDirection.NW

                    Return Cursors.SizeNWSE
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.topCenterHandle)) = True Then
                    _direction = ResizeDirection.N

                    Return Cursors.SizeNS
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.topRightHandle)) = True Then
                    _direction = ResizeDirection.NE

                    Return Cursors.SizeNESW
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.centerleftHandle)) = True Then
                    _direction = ResizeDirection.W

                    Return Cursors.SizeWE
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.centerRightHandle)) = True Then
                    _direction = ResizeDirection.E

                    Return Cursors.SizeWE
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.bottomleftHandle)) = True Then
                    _direction = ResizeDirection.SW

                    Return Cursors.SizeNESW
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.bottomCenterHandle)) = True Then
                    _direction = ResizeDirection.S

                    Return Cursors.SizeNS
                ElseIf IsPointInRectangle(cpScreen, e.RectangleToScreen(rects.bottomRightHandle)) = True Then
                    _direction = ResizeDirection.SE

                    Return Cursors.SizeNWSE
                End If
            End If

            ' Not found.
            Return Nothing
        End Function

        ''' <summary>
        ''' Computes new bounds from the start box saved by SetControlInitialLayout, not from the
        ''' current bounds, so each mouse move re-applies the full offset from the press point
        ''' instead of adding to the previous move. Edges moving left or up are clamped so the
        ''' opposite edge stays fixed and the size never drops below controlMinSize; edges moving
        ''' right or down clamp the size itself.
        ''' </summary>
        Private Sub Resize(ByVal obj As Control, ByVal deltaX As Integer, ByVal deltaY As Integer)
            ' Save the initial bounding box.

            Dim left As Integer = obj.Left
            Dim top As Integer = obj.Top
            Dim width As Integer = obj.Width
            Dim height As Integer = obj.Height

            Dim objParent As IContainer = CType(obj.Parent, IContainer)

            ' Get the minimum object rectangle width and height.
            Dim startObj As ControlManager.StartObjInfo = _managedObjectsInfo(obj)

            ' Modify the object being resized.
            If _direction = ResizeDirection.NW Then
                ' Example: start left 10, width 50, deltaX 60 gives 70, which is not below 10 + 50
                ' - 2 = 58, so left becomes 58 and width 10 + 50 - 58 = 2; the right edge stays at
                ' 60.
                If startObj.StartBoxLeft + deltaX < startObj.StartBoxLeft + startObj.StartBoxWidth - controlMinSize Then
                    left = startObj.StartBoxLeft + deltaX
                Else
                    left = startObj.StartBoxLeft + startObj.StartBoxWidth - controlMinSize
                End If

                If startObj.StartBoxTop + deltaY < startObj.StartBoxTop + startObj.StartBoxHeight - controlMinSize Then
                    top = startObj.StartBoxTop + deltaY
                Else
                    top = startObj.StartBoxTop + startObj.StartBoxHeight - controlMinSize
                End If

                width = startObj.StartBoxLeft + startObj.StartBoxWidth - left
                height = startObj.StartBoxTop + startObj.StartBoxHeight - top
            ElseIf _direction = ResizeDirection.N Then
                If startObj.StartBoxTop + deltaY < startObj.StartBoxTop + startObj.StartBoxHeight - controlMinSize Then
                    top = startObj.StartBoxTop + deltaY
                Else
                    top = startObj.StartBoxTop + startObj.StartBoxHeight - controlMinSize
                End If

                height = startObj.StartBoxTop + startObj.StartBoxHeight - top

            ElseIf _direction = ResizeDirection.NE Then

                ' Example for the right edge: start width 50 and deltaX -60 give -10, not above 2,
                ' so width becomes 2; deltaX 15 gives width 65.
                If startObj.StartBoxWidth + deltaX > controlMinSize Then
                    width = startObj.StartBoxWidth + deltaX
                Else
                    width = controlMinSize
                End If

                If startObj.StartBoxTop + deltaY < startObj.StartBoxTop + startObj.StartBoxHeight - controlMinSize Then
                    top = startObj.StartBoxTop + deltaY
                Else
                    top = startObj.StartBoxTop + startObj.StartBoxHeight - controlMinSize
                End If
                height = startObj.StartBoxTop + startObj.StartBoxHeight - top

            ElseIf _direction = ResizeDirection.E Then

                If startObj.StartBoxWidth + deltaX > controlMinSize Then
                    width = startObj.StartBoxWidth + deltaX
                Else
                    width = controlMinSize
                End If

            ElseIf _direction = ResizeDirection.SE Then

                If startObj.StartBoxWidth + deltaX > controlMinSize Then
                    width = startObj.StartBoxWidth + deltaX
                Else
                    width = controlMinSize
                End If

                If startObj.StartBoxHeight + deltaY > controlMinSize Then
                    height = startObj.StartBoxHeight + deltaY
                Else
                    height = controlMinSize
                End If
            ElseIf _direction = ResizeDirection.S Then

                If startObj.StartBoxHeight + deltaY > controlMinSize Then
                    height = startObj.StartBoxHeight + deltaY
                Else
                    height = controlMinSize
                End If
            ElseIf _direction = ResizeDirection.SW Then

                If startObj.StartBoxLeft + deltaX < startObj.StartBoxLeft + startObj.StartBoxWidth - controlMinSize Then
                    left = startObj.StartBoxLeft + deltaX
                Else
                    left = startObj.StartBoxLeft + startObj.StartBoxWidth - controlMinSize
                End If
                width = startObj.StartBoxLeft + startObj.StartBoxWidth - left

                If startObj.StartBoxHeight + deltaY > controlMinSize Then
                    height = startObj.StartBoxHeight + deltaY
                Else
                    height = controlMinSize
                End If
            ElseIf _direction = ResizeDirection.W Then

                If startObj.StartBoxLeft + deltaX < startObj.StartBoxLeft + startObj.StartBoxWidth - controlMinSize Then
                    left = startObj.StartBoxLeft + deltaX
                Else
                    left = startObj.StartBoxLeft + startObj.StartBoxWidth - controlMinSize
                End If
                width = startObj.StartBoxLeft + startObj.StartBoxWidth - left

            End If

            ' A resize cannot drag the left or top edge past zero. A control already at a negative
            ' position keeps it when that edge is not moved, since then the value equals its start
            ' value.
            If left < 0 AndAlso startObj.StartBoxLeft <> left Then left = 0
            If top < 0 AndAlso startObj.StartBoxTop <> top Then top = 0

            startObj = Nothing
            ' All four values are applied in one SetBounds call so the control lays out once per
            ' mouse move.
            obj.SetBounds(left, top, width, height)
        End Sub

        ''' <summary>
        ''' Acts only while a resize is in progress on a child of a registered container. Every
        ''' selected control goes back to its start box, the history arrays are dropped so nothing
        ''' reaches undo, and _isResizeCancelled tells the following MouseUp to skip its
        ''' click-to-clear and rubber-band handling.
        ''' </summary>
        Friend Sub CancelResize(ByVal mainControl As Control)
            If _containerObjects.IndexOf(mainControl.Parent) >= 0 AndAlso _isResizingChildControls = True Then
                _isResizingChildControls = False
                _canResizeChildControls = False
                For Each control As Control In _selectedObjectCollection
                    ResetControlLayout(control)
                Next
                _isResizeCancelled = True
                _historyLocationInfo = Nothing
                _historySizeInfo = Nothing

            End If
        End Sub
#End Region

        ' Reset the Selection FLag on the ojb and ein all the nested controls
#Region "FUNCITONS and MEMBERS FOR CLEAR CONTROLS FLAGS"

        ''' <summary>
        ''' Walks a container tree and deselects design objects. At the level of
        ''' currentControlParent it clears only when clearCurrentLevel is True; every other level is
        ''' always cleared. It recurses only into children found in _containerObjects. SelectControl
        ''' passes False during a Ctrl-click, so siblings of the clicked control stay selected while
        ''' selections in other containers are cleared.
        ''' </summary>
        Friend Sub ClearSelectionFlags(ByVal containerBase As IContainer, ByVal currentControlParent As Control, _
                                        ByVal clearCurrentLevel As Boolean)
            'If the container is the current ContainerBase and I want also to clear the current level 
            '   the member AdMultiselect must be cleared
            If containerBase Is currentControlParent = False OrElse clearCurrentLevel Then
                containerBase.AdMultiselect = False
            End If
            Dim f As Control = CType(containerBase, Control)
            Dim n As Integer
            For n = 0 To f.Controls.Count - 1

                ' Labels and other controls that do not implement IObjectInternal are skipped, and
                ' so is recursion through them.
                If f.Controls.Item(n).GetType.GetInterface(GetType(IObjectInternal).ToString, True) _
                Is Nothing = False Then
                    If containerBase Is currentControlParent = False OrElse clearCurrentLevel Then
                        Me.IsSelected(f.Controls.Item(n)) = False
                    End If
                    Dim i As Integer = _containerObjects.IndexOf(f.Controls.Item(n))

                    If i <> -1 Then
                        ClearSelectionFlags(CType(_containerObjects(i), IContainer), currentControlParent, _
                        clearCurrentLevel)
                    End If
                End If
            Next
            f = Nothing
        End Sub
#End Region

#Region " Functions to set and update controls location and size "
        ''' <summary>
        ''' Stores the control's current bounds in its StartObjInfo. Resize and ResetControlLayout
        ''' both read this snapshot, so it has to reflect the bounds from before a gesture starts;
        ''' otherwise deltas are applied to an older rectangle.
        ''' </summary>
        Friend Sub SetControlInitialLayout(ByVal obj As Control)
            Dim info As ControlManager.StartObjInfo = CType(_managedObjectsInfo(obj), ControlManager.StartObjInfo)
            info.SetBoxValues(obj.Left, obj.Top, obj.Width, obj.Height)
            info = Nothing
        End Sub

        ''' <summary>
        ''' Puts the control back to the bounds last stored by SetControlInitialLayout; CancelResize
        ''' uses it for each selected control.
        ''' </summary>
        Friend Sub ResetControlLayout(ByVal obj As Control)
            Dim info As ControlManager.StartObjInfo = CType(_managedObjectsInfo(obj), ControlManager.StartObjInfo)
            obj.SetBounds(info.StartBoxLeft, info.StartBoxTop, info.StartBoxWidth, info.StartBoxHeight)
            info = Nothing
        End Sub


        ''' <summary>
        ''' Makes obj the selected or current control. A control whose parent is the GUPanel is the
        ''' base container itself, so every selection is cleared instead. Otherwise Ctrl, unless
        ''' ignoreModifierKeys is set, toggles obj inside a multi-selection, while a plain click
        ''' replaces the selection. When requested, the GUPanel is then told to show obj in its
        ''' property view.
        ''' </summary>
        Friend Sub SelectControl(ByVal obj As Control, ByVal updatePropertyGrid As Boolean, _
                                 Optional ByVal ignoreModifierKeys As Boolean = False)
            Dim multiSelectMode As Boolean = False
            Dim baseContainer As ContainerBase
            Dim containerBaseParent As Control = Nothing

            Dim contObjTemp As Control
            baseContainer = Util.Components.GetBaseParentContainer(obj)

            'If the selection does not involve MainGUPanel controls
            If TypeOf obj.Parent Is GUPanel = False Then
                _drawSelectionOnPaint = False
                ' The refresh happens while _drawSelectionOnPaint is False, so Container_Paint
                ' does not repaint the old selection marks before they are cleared.
                baseContainer.Refresh()

                ' Multiselect is alloed if the ctrl key is pressed, if the container AdMultiselect property is True 
                '   or if the command is not a drag and the clicked element is ols already selected
                If ignoreModifierKeys = False AndAlso Control.ModifierKeys = Keys.Control Then
                    CType(obj.Parent, IContainer).AdMultiselect = True
                End If

                ' AndAlso binds tighter than OrElse, so the test reads: Ctrl pressed and not
                ' ignored, or the parent already in multi-select mode with obj already selected.
                If ignoreModifierKeys = False AndAlso Control.ModifierKeys = Keys.Control _
                    OrElse (CType(obj.Parent, IContainer).AdMultiselect AndAlso Me.IsSelected(obj)) Then
                    ClearSelectionFlags(baseContainer, obj.Parent, False)
                    ' Redraws marks for the other selected controls. multiSelectMode turns True
                    ' only when at least one other control is selected, and containerBaseParent
                    ' ends up holding the last of them.
                    For Each contObjTemp In _selectedObjectCollection

                        If contObjTemp IsNot obj Then
                            CreateSelection(contObjTemp, False)

                            containerBaseParent = contObjTemp
                            multiSelectMode = True
                        End If
                    Next
                Else
                    ClearSelectionFlags(baseContainer, obj.Parent, True)

                End If

                Dim ctnParent As IContainer = CType(obj.Parent, IContainer)
                If ignoreModifierKeys = False AndAlso Control.ModifierKeys = Keys.Control Then
                    ' With other controls selected, Ctrl-click on a selected control deselects it
                    ' and makes the last other selected control current; on an unselected control
                    ' it adds obj. With nothing else selected, obj becomes the single selection.
                    If multiSelectMode = True Then
                        If Me.IsSelected(obj) = True Then
                            Me.IsSelected(obj) = False
                            ctnParent.AdChildCurrentControl = containerBaseParent
                            CreateSelection(obj, True)
                        Else
                            Me.IsSelected(obj) = True
                            CreateSelection(obj, True)
                        End If
                    Else
                        Me.IsSelected(obj) = True
                        CreateSelection(obj, False)

                    End If
                Else
                    ' The parent can be in multi-select mode without Ctrl, for example after
                    ' SelectControls; the parent keeps that mode only if other selected controls
                    ' were found above.
                    If ctnParent.AdMultiselect Then
                        Me.IsSelected(obj) = True
                        CreateSelection(obj, multiSelectMode)
                        ctnParent.AdMultiselect = multiSelectMode
                    Else
                        CreateSelection(obj, False)
                        Me.IsSelected(obj) = True
                    End If
                End If
                ' Focus moves to obj so later key messages are addressed to it, and the message
                ' filter then acts on obj and its parent for Delete and arrow keys.
                obj.Focus()
                _drawSelectionOnPaint = True
            Else
                ClearSelectionFlags(baseContainer, obj, True)
                baseContainer.Refresh()
            End If

            If updatePropertyGrid Then
                CType(baseContainer.Parent, GUPanel).AdOnPropertyObjectsChanged(obj)
            End If

        End Sub

        ''' <summary>
        ''' Selects every child of the container; for an empty container the array has length zero
        ''' and SelectControls returns at once.
        ''' </summary>
        Public Sub SelectAllControls(ByVal parent As IContainer)
            Dim controlsArray(CType(parent, Control).Controls.Count - 1) As Control

            CType(parent, Control).Controls.CopyTo(controlsArray, 0)
            SelectControls(controlsArray)
        End Sub

        ''' <summary>
        ''' Selects a set of controls that must share the parent of the first one; each control with
        ''' another parent triggers an error message and is skipped. The parent's multi-select flag
        ''' follows the array length, counting entries that are not design objects too. The last
        ''' design object selected becomes the current control.
        ''' </summary>
        Public Sub SelectControls(ByVal controlsArray() As Control)
            Dim contObjTemp As Control = Nothing
            Dim currentParent As IContainer = Nothing
            If controlsArray IsNot Nothing AndAlso controlsArray.Length > 0 Then
                currentParent = CType(controlsArray(0).Parent, IContainer)
            End If
            If currentParent Is Nothing Then Exit Sub

            currentParent.AdMultiselect = controlsArray.Length > 1

            For Each tempControl As Control In controlsArray
                If tempControl.Parent Is currentParent Then
                    If tempControl.GetType.GetInterface(GetType(IObjectInternal).ToString, True) Is Nothing = False Then
                        contObjTemp = tempControl
                        Me.IsSelected(tempControl) = True
                    End If
                Else
                    FdMsgBox.ErrorProgram("Errore di implementazione. Gli oggetti selezionati non appartengono allo stesso container.", True)
                End If
            Next
            If contObjTemp Is Nothing = False Then
                ' ignoreModifierKeys is True so a held Ctrl key cannot toggle the control away;
                ' with the parent in multi-select mode and the control already selected,
                ' SelectControl redraws the marks of the others as well.
                SelectControl(contObjTemp, True, True)
                currentParent.AdChildCurrentControl = contObjTemp
            End If

        End Sub

#End Region

#Region " Control Level Events "

#Region " MouseMove Event Handler "

        Friend ReadOnly Property IsResizingChildControls() As Boolean
            Get
                Return _isResizingChildControls
            End Get

        End Property

        Friend ReadOnly Property IsDrawingSelectionShape() As Boolean
            Get
                Return _isDrawingSelectionShape
            End Get

        End Property

        Friend ReadOnly Property isDraggingControl() As Boolean
            Get
                Return _isDraggingControl
            End Get

        End Property

        Friend ReadOnly Property CanDragControl() As Boolean
            Get
                Return _canDrag
            End Get

        End Property


        ''' <summary>
        ''' Central mouse-move handler, inactive in tab-order mode. On a container that owns the
        ''' gesture it either draws the rubber band, hit-tests grab handles to pick a cursor, or
        ''' resizes the whole selection. When another control received the press and a resize or
        ''' rubber band is running, the event is re-sent to that control. Otherwise it manages
        ''' cursors and starts a drag once the mouse passes the drag threshold.
        ''' </summary>
        Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim cur As Cursor
            Dim cpTemp As Point
            Dim cpScreen As Point
            Dim isHandleFound As Boolean
            Dim historyIndex As Integer

            Dim c As Control = CType(sender, Control)
            If CType(c, IObjectBase).AdIsTabOrderActive = False Then

                If _containerObjects.Contains(c) AndAlso (_mouseDownControl Is Nothing _
                    OrElse _mouseDownControl Is c) Then

                    If _canResizeChildControls = False Then

                        ' Rubber band: the previous frame is drawn again to erase it, since a
                        ' reversible frame inverts pixels and a second draw restores them; then
                        ' the new frame is drawn and remembered. The size may be negative: start
                        ' (50,40) with the cursor at (20,10) gives a size of (-30,-30).
                        If _canDrawSelectionShape = True Then
                            If _listGrabHandle.ContainsKey(c) = True Then

                                ' The container's own grab-handle label is hidden while the band
                                ' is drawn and shown again at mouse-up.
                                CType(_listGrabHandle(c), LabelContainerGrabHandle).Hide()
                            End If
                            _isDrawingSelectionShape = True

                            If _lastSelectionShapeRect.IsEmpty = False Then
                                ControlPaint.DrawReversibleFrame(_lastSelectionShapeRect, c.BackColor, FrameStyle.Dashed)
                            End If
                            Dim pointTemp As Point = New Point(e.X - _poitStartSelectionShape.X, e.Y - _poitStartSelectionShape.Y)
                            Dim sizeTemp As Size = New Size(pointTemp)
                            Dim rectc = New Rectangle(_poitStartSelectionShape, sizeTemp)
                            Dim NewRectRect As Rectangle = c.RectangleToScreen(rectc)

                            ControlPaint.DrawReversibleFrame(NewRectRect, c.BackColor, FrameStyle.Dashed)
                            _lastSelectionShapeRect = NewRectRect
                        Else
                            ' Look for this object's grab handles.
                            For Each ctnTemp As Control In _selectedObjectCollection
                                cur = Me.GetCursor(ctnTemp, c.PointToScreen(New Point(e.X, e.Y)))

                                If cur Is Nothing = False Then
                                    ' Looks like we have a resize handle.
                                    c.Cursor = cur

                                    'il controllo che viene ridimensionato
                                    _mainResizedControl = ctnTemp
                                    isHandleFound = True

                                    Exit For

                                End If
                            Next

                            If isHandleFound = False Then
                                'clear the _mainResizedControl control object
                                _mainResizedControl = Nothing
                                ' Just set the desired cursor.
                                If c.Cursor.Handle.Equals(Cursors.SizeAll.Handle) = False Then
                                    c.Cursor = _containerOriginalCursor
                                End If
                            End If
                        End If
                    Else
                        ' On the first resize move the top-level control is repainted to wipe
                        ' stale frames, and the guide-line flag is reset so ClearResizingLines
                        ' does not refresh again needlessly.
                        If _isResizingChildControls = False Then
                            _isResizingChildControls = True
                            c.TopLevelControl.Refresh()
                            _isDrawedGuideLines = False
                        End If

                        'The history is stored only at the beginning of the resize
                        Dim isHistoryToStore As Boolean = _historyLocationInfo Is Nothing AndAlso _historySizeInfo Is Nothing
                        For Each objTemp As IObject In _selectedObjectCollection
                            If isHistoryToStore Then
                                ReDim Preserve _historyLocationInfo(historyIndex)
                                _historyLocationInfo(historyIndex) = HistoryManager.ObjectInfo.GetInfoForChangeLocationAction(CType(objTemp, Control))
                                ReDim Preserve _historySizeInfo(historyIndex)
                                _historySizeInfo(historyIndex) = HistoryManager.ObjectInfo.GetInfoForChangeSizeAction(CType(objTemp, Control))
                                historyIndex += 1
                            End If

                            'Resize according to the directions allowed by the object
                            If ((CInt(objTemp.AdAllowedResizeDirections) And 1) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 2) > 0) _
                                AndAlso Not ((CInt(objTemp.AdAllowedResizeDirections) And 8) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 32) > 0 _
                                OrElse (CInt(objTemp.AdAllowedResizeDirections) And 16) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 128) > 0 _
                                OrElse (CInt(objTemp.AdAllowedResizeDirections) And 64) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 4) > 0) Then
                                Resize(CType(objTemp, Control), 0, e.Y - _currentPositionY)
                            ElseIf ((CInt(objTemp.AdAllowedResizeDirections) And 4) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 8) > 0) _
                                AndAlso Not ((CInt(objTemp.AdAllowedResizeDirections) And 1) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 32) > 0 _
                                OrElse (CInt(objTemp.AdAllowedResizeDirections) And 16) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 2) > 0 _
                                OrElse (CInt(objTemp.AdAllowedResizeDirections) And 128) > 0 OrElse (CInt(objTemp.AdAllowedResizeDirections) And 64) > 0) Then
                                Resize(CType(objTemp, Control), e.X - _currentPositionX, 0)
                            Else
                                Resize(CType(objTemp, Control), e.X - _currentPositionX, e.Y - _currentPositionY)
                            End If
                        Next

                        DrawResizingLines(_mainResizedControl)
                    End If
                ElseIf _canResizeChildControls OrElse _isResizingChildControls OrElse _isDrawingSelectionShape Then

                    ' Mouse events go to the control under the pointer, but the gesture belongs to
                    ' the control that took the press, so the point is converted into its client
                    ' coordinates and the handler re-entered with it as sender.
                    cpScreen = c.PointToScreen(New Point(e.X, e.Y))
                    cpTemp = _mouseDownControl.PointToClient(cpScreen)
                    Control_MouseMove(_mouseDownControl, New MouseEventArgs(e.Button, e.Clicks, cpTemp.X, cpTemp.Y, e.Delta))
                    _mouseDownControl.Cursor = _mouseDownControl.Parent.Cursor
                    Exit Sub
                Else

                    ' While a press is held but no drag is allowed, the control under the mouse
                    ' shows the pressed control's cursor.
                    If _mouseDownControl Is Nothing = False AndAlso _canDrag = False Then
                        c.Cursor = _mouseDownControl.Cursor
                    ElseIf Not _mouseDownControl Is c AndAlso _canDrag Then
                        ' The pointer left the pressed control with dragging allowed: the drag
                        ' starts at once, using the pressed control's parent as source container,
                        ' or the current control when that is the parent.
                        Dim nCpScreen As Point = c.PointToScreen(New Point(e.X, e.Y))
                        Dim nNpTemp As Point = _mouseDownControl.PointToClient(nCpScreen)
                        If _mouseDownControl.Parent Is c Then
                            StartDragControls(c, _mouseDownControl, nNpTemp.X, nNpTemp.Y)
                        Else
                            StartDragControls(_mouseDownControl.Parent, _mouseDownControl, nNpTemp.X, nNpTemp.Y)
                        End If
                        Exit Sub
                    ElseIf _isDraggingControl = False Then
                        c.Cursor = Cursors.SizeAll
                    End If


                End If
                'If the property CanDrag and IsDraggingControl are True only the mouse cursor must be changed
                If _canDrag = True Then
                    Dim startDragOkSize As Size = SystemInformation.DragSize

                    Dim deltaX As Integer = _currentPositionX - e.X
                    Dim deltaY As Integer = _currentPositionY - e.Y

                    If deltaX < 0 Then deltaX = -deltaX
                    If deltaY < 0 Then deltaY = -deltaY

                    If deltaX > startDragOkSize.Width OrElse deltaY > startDragOkSize.Height Then
                        StartDragControls(c.Parent, c, e.X, e.Y)
                    End If
                End If


            End If

        End Sub
#End Region

#Region " MouseUp Event Handler "
        ''' <summary>
        ''' Ends a gesture. A release seen by a control other than the pressed one is first re-sent
        ''' to the pressed control. On a container it stores an ended resize as one undo macro, or
        ''' treats a click on the base container as clearing the selection, and selects children hit
        ''' by a finished rubber band. Shared state is then purged and the surface repainted.
        ''' </summary>
        Private Sub Control_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Dim ctlTemp As Control
            Dim c As Control = CType(sender, Control)
            If CType(c, IObjectBase).AdIsTabOrderActive = False Then
                If _mouseDownControl Is Nothing = False AndAlso _mouseDownControl Is c = False Then
                    Dim pointTemp As Point = c.PointToScreen(New Point(e.X, e.Y))
                    Dim startPoint As Point = _mouseDownControl.PointToClient(pointTemp)
                    'start MouseUp event handler for _mouseDownControl
                    Control_MouseUp(_mouseDownControl, New MouseEventArgs(e.Button, e.Clicks, startPoint.X, startPoint.Y, e.Delta))
                    Exit Sub
                End If

                Dim redraw As Boolean
                If _containerObjects.Contains(c) Then
                    Dim ctnBaseParent As IContainer = CType(c, IContainer)
                    If _isResizingChildControls = True Then
                        ' Release coordinates become the stored position so later moves start from
                        ' the point of release.
                        _currentPositionX = e.X
                        _currentPositionY = e.Y

                        _isResizingChildControls = False
                        _isDrawedGuideLines = False
                        redraw = True

                        ' Location changes open the undo macro and size changes close it, so the
                        ' two AdOnStoreAction calls must stay in this order for the resize to undo
                        ' as one step.
                        Dim resizeLocationAction As New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.ChangeLocation, _
                                                                     _historyLocationInfo, HistoryManager.StoreType.StartMacro, HistoryManager.PriorityType.Hight)

                        Dim resizeSizeAction As New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.ChangeSize, _
                                                                               _historySizeInfo, HistoryManager.StoreType.EndMacro, HistoryManager.PriorityType.Low)

                        CType(Util.Components.GetBaseParentContainer(c).Parent, GUPanel).AdOnStoreAction(resizeLocationAction)
                        CType(Util.Components.GetBaseParentContainer(c).Parent, GUPanel).AdOnStoreAction(resizeSizeAction)

                        CType(Util.Components.GetBaseParentContainer(c).Parent, GUPanel).AdOnRefreshProperty()

                        _historyLocationInfo = Nothing
                        _historySizeInfo = Nothing

                    ElseIf _isResizeCancelled = False Then
                        ' Skipped after CancelResize, so the Escape that cancelled a resize does
                        ' not also clear or change the selection on release.
                        Dim ctnBase As IContainer = Util.Components.GetBaseParentContainer(c)
                        Dim canShowSelection As Boolean
                        If ctnBase Is c Then
                            ctnBaseParent.AdMultiselect = False
                            Me.ClearSelectionFlags(CType(c, ContainerBase), c, True)
                            c.Refresh()
                        End If
                        If _isDrawingSelectionShape = True Then

                            If _listGrabHandle.ContainsKey(c) = True Then
                                CType(_listGrabHandle(c), LabelContainerGrabHandle).Show()
                            End If
                            _isDrawingSelectionShape = False
                            If _lastSelectionShapeRect.IsEmpty = False Then
                                ' On the base container the Refresh above has already painted over
                                ' the frame; inverting it again would bring it back, so it is
                                ' erased only on nested containers.
                                If ctnBase Is c = False Then
                                    ControlPaint.DrawReversibleFrame(_lastSelectionShapeRect, c.BackColor, FrameStyle.Dashed)
                                End If
                                ' Every design child overlapping the band is selected and the
                                ' parent switches to multi-select; the last match becomes the
                                ' current control and is passed to SelectControl to draw the
                                ' marks.
                                For Each ctlTemp In c.Controls
                                    If ctlTemp.GetType.GetInterface(GetType(IObjectInternal).FullName, True) Is Nothing = False Then
                                        If IsRectangleOnControl(_lastSelectionShapeRect, ctlTemp) = True Then
                                            IsSelected(ctlTemp) = True
                                            ctnBaseParent.AdMultiselect = True
                                            ctnBaseParent.AdChildCurrentControl = ctlTemp
                                            canShowSelection = True
                                        End If
                                    End If
                                Next

                                If canShowSelection = True Then
                                    SelectControl(ctnBaseParent.AdChildCurrentControl, True, False)
                                End If

                                ' Assigning Nothing to a Rectangle makes it empty, so the next
                                ' rubber band does not try to erase a frame that is no longer on
                                ' screen.
                                _lastSelectionShapeRect = Nothing
                            End If
                        End If
                    End If

                End If
                ' Runs on every release, whatever the gesture was, so no flag or cursor clip from
                ' this press outlives it.
                PurgeMoveSharedFields()
                _isResizeCancelled = False
                If Control.ModifierKeys = Keys.Control Then
                    SelectControl(c, True, False)
                End If
                ' After a resize the guide lines may reach past the base container, so the whole
                ' screen is repainted; otherwise repainting the base container is enough.
                If redraw = True Then
                    RefreshScreen()
                Else
                    Util.Components.GetBaseParentContainer(c).Refresh()
                End If
            End If
        End Sub
#End Region

#Region " MouseEnter Event Handler "

        ''' <summary>
        ''' In normal mode only records the default cursor for containers the first time. In
        ''' tab-order mode it shows the cross cursor and draws a highlight frame around the hovered
        ''' control, using its parent as the starting container.
        ''' </summary>
        Private Sub Control_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Get the cursor from the user according to the mode.
            Dim c As Control = CType(sender, Control)
            If CType(c, IObjectBase).AdIsTabOrderActive = False Then
                'THe first time stores the initial control cursor

                If _containerObjects.IndexOf(c) <> -1 AndAlso _containerOriginalCursor Is Nothing Then
                    _containerOriginalCursor = System.Windows.Forms.Cursors.Default
                End If

            Else

                Dim pp As Control = c.Parent
                c.Cursor = Cursors.Cross

                ' display the selection rectangle
                Util.Components.GetBaseParentContainer(c).Refresh()
                DrawSelectionRectangle(New Rectangle(New Point(c.Left, c.Top), New Size(c.Width, c.Height)), pp)
            End If

        End Sub

#End Region

#Region " MouseLeave Event Handler "

        ''' <summary>
        ''' Restores cursors only in tab-order mode: containers get their saved cursor and plain
        ''' objects the move cursor.
        ''' </summary>
        Private Sub Control_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim obj As IObjectBase = CType(sender, IObjectBase)
            ' Get the cursor from the user according to the mode.
            If obj.AdIsTabOrderActive Then
                Dim c As Control = CType(sender, Control)
                If _containerObjects.IndexOf(c) <> -1 Then
                    c.Cursor = _containerOriginalCursor
                Else
                    c.Cursor = System.Windows.Forms.Cursors.SizeAll
                End If
            End If
        End Sub

#End Region

#Region " QueryContinueDrag Event Handler "

        ''' <summary>
        ''' Escape aborts the drag. Clearing _mouseDownControl stops further moves being re-sent to
        ''' the control that started it, and the flag lets DragLeave clear the selection.
        ''' </summary>
        Private Sub Control_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs)

            ' Check for the ESC key.
            If e.EscapePressed = True Then
                _isDragEscapePressed = True
                e.Action = DragAction.Cancel
                _mouseDownControl = Nothing

                ' Redraw the control so it is not highlighted.
                CType(sender, Control).TopLevelControl.Refresh()
            End If

        End Sub
#End Region

#End Region


#Region " Perform methods "

        ''' <summary>
        ''' Entry point used by the message filter for button-down messages; it forwards the event
        ''' to Control_MouseDown, and the filter does not use the returned value.
        ''' </summary>
        Friend Function PerformMouseDown(ByVal control As Control, ByVal e As MouseEventArgs) As Boolean
            Dim returnValue As Boolean
            Control_MouseDown(control, e)
            Return returnValue
        End Function

        ''' <summary>
        ''' Raises the control's own MouseMove by invoking its protected OnMouseMove through
        ''' reflection, so registered handlers such as Control_MouseMove run as for a real move.
        ''' </summary>
        Friend Function PerformMouseMove(ByVal control As Control, ByVal e As MouseEventArgs) As Boolean
            Dim returnValue As Boolean
            Dim controlType As Type = control.GetType

            Dim mi As MethodInfo = controlType.GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance)

            mi.Invoke(control, New Object() {e})
            Return returnValue

        End Function

        ''' <summary>
        ''' Same reflection approach for OnMouseUp; the filter uses it for non-client button
        ''' releases so Control_MouseUp still sees the end of a press.
        ''' </summary>
        Friend Function PerformMouseUp(ByVal control As Control, ByVal e As MouseEventArgs) As Boolean
            Dim returnValue As Boolean
            Dim controlType As Type = control.GetType

            Dim mi As MethodInfo = controlType.GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance)

            mi.Invoke(control, New Object() {e})
            Return returnValue
        End Function

        ''' <summary>
        ''' Invokes the protected OnMouseEnter with a CancelEventArgs, which derives from EventArgs
        ''' and is therefore accepted. It returns True unless some handler set Cancel. Tab-order
        ''' labels use it so hovering a label acts like hovering its owner.
        ''' </summary>
        Friend Function PerformMouseEnter(ByVal control As Control) As Boolean
            Dim controlType As Type = control.GetType

            Dim mi As MethodInfo = controlType.GetMethod("OnMouseEnter", BindingFlags.NonPublic Or BindingFlags.Instance)

            Dim ce As New System.ComponentModel.CancelEventArgs

            mi.Invoke(control, New Object() {ce})
            Return (ce.Cancel = False)

        End Function

        Friend Function PerformMouseLeave(ByVal control As Control) As Boolean
            Dim controlType As Type = control.GetType

            Dim mi As MethodInfo = controlType.GetMethod("OnMouseLeave", BindingFlags.NonPublic Or BindingFlags.Instance)

            Dim ce As New System.ComponentModel.CancelEventArgs

            mi.Invoke(control, New Object() {ce})
            Return (ce.Cancel = False)

        End Function

#End Region

#Region "Copy & Paste part"

        ''' <summary>
        ''' Copies a control and its drag companions to the clipboard. DataDragControls collects the
        ''' elements from the control's parent, DataDropControls.CopyInstances snapshots them,
        ''' passing deleteSource through, and the result is stored under the "ControlCopy" format.
        ''' SetDataObject with True keeps the data available after the application exits. It returns
        ''' True only when the clipboard write succeeds; a failure shows a message instead.
        ''' </summary>
        Public Shared Function CopyControl(ByVal Iobj As IObject, ByVal deleteSource As Boolean) As Boolean
            Const formatName As String = "ControlCopy"

            Dim controlFormat As DataFormats.Format = DataFormats.GetFormat(formatName)
            Dim elements As New DataDragControls(DataDragControls.ActionType.Copy)

            Dim controlTemp As Control = CType(Iobj, Control)
            Dim data As New DataDropControls
            Dim dataObj As DataObject

            elements.FillElementsList(controlTemp.Parent, controlTemp)
            ' No mouse position is involved in a clipboard copy, so the stored position is left
            ' empty.
            elements.LastMousePosition = Point.Empty

            data = DataDropControls.CopyInstances(elements.GetElements, controlTemp, True, deleteSource)

            If data Is Nothing = False Then
                dataObj = New DataObject(controlFormat.Name, data)
                Try
                    Clipboard.SetDataObject(dataObj, True)
                    CopyControl = True
                Catch ex As System.Exception
                    FdMsgBox.Exclamation("Si è verificato non previsto in fase di copia dell'oggetto. Ripetere l'operazione." & vbCrLf & _
                        "Nel caso si verificasse nuovamente, riavviare l'applicazione." & vbCrLf & "Tipo errore:" & vbCrLf & ex.Message)
                End Try
            End If
            elements.Dispose()
            elements = Nothing
            If Not data Is Nothing Then
                data.Dispose()
                data = Nothing
            End If
        End Function

        ''' <summary>
        ''' Pastes "ControlCopy" data into a container. The element marked as the main drag control
        ''' is centred in the container's display area; every other element keeps its offset from
        ''' that main element. Because srcRect and mainRect are set only when the main element is
        ''' processed, it has to come first in Elements for the offsets to be right.
        ''' </summary>
        Public Shared Sub PasteControl(ByVal parent As Control)
            ' Get the data object from the clipboard.
            Dim data As IDataObject = Clipboard.GetDataObject
            Dim srcRect As Rectangle
            Dim mainRect As Rectangle
            If data.GetDataPresent("ControlCopy") Then
                'Get the list of the elements. The element insides the list conatins the information about the control position and size
                Dim dataTemp As DataDropControls = CType(data.GetData("ControlCopy"), DataDropControls)

                'Indica alla classe ContainerBase che i controlli non devono essere "aggiornati" prima dell'aggiunta del controllo
                CType(parent, IContainer).AdSetMustVeriFyControlsNameFlag(False)

                ' For each element, move the associated user object to the
                ' new location relative to the mouse position.
                For Each elemetTemp As DataDropControls.AdControlDropInfo In dataTemp.Elements

                    If elemetTemp.IsMainDragcontrol Then

                        ' Este oggetto è quello che ha invocatio l'è drag & drops. Questo oggetti viene sempre posizionato al centro rispetto alla parent
                        Dim controlPos As Point = parent.Parent.PointToScreen(parent.Location)
                        'Source Rect

                        srcRect = parent.RectangleToClient(elemetTemp.ScreenRectangle)
                        'from this point calculate Main Drag control location based on the parent location 

                        Dim dragPoint As New Point(controlPos.X + (parent.DisplayRectangle.Width - elemetTemp.ScreenRectangle.Width) \ 2, _
                                                    controlPos.Y + (parent.DisplayRectangle.Height - elemetTemp.ScreenRectangle.Height) \ 2)
                        Dim dragX As Integer = dragPoint.X
                        Dim dragY As Integer = dragPoint.Y
                        mainRect = New Rectangle(New Point(dragX, dragY), New Size(srcRect.Width, srcRect.Height))
                        elemetTemp.ScreenRectangle = mainRect
                    Else
                        ' Compute the destination point.

                        Dim destRect As Rectangle = parent.RectangleToClient(elemetTemp.ScreenRectangle)
                        ' posTemp is the main element's offset from this element in client
                        ' coordinates. With the main element at (10,10) and this one at (30,40) it
                        ' is (-20,-30), so this element lands 20 right and 30 below the main
                        ' element's new position.
                        Dim posTemp As Point = New Point(srcRect.X - destRect.X, srcRect.Y - destRect.Y)
                        Dim deltaPoint As Point = New Point(mainRect.X - posTemp.X, mainRect.Y - posTemp.Y)
                        elemetTemp.ScreenRectangle = New Rectangle(deltaPoint, New Size(destRect.Width, destRect.Height))

                    End If
                Next

                ' The old selection is cleared first so that after the paste only the pasted
                ' controls show selection marks.
                CType(parent, IObjectInternal).AdControlManager.ClearSelectionFlags(Util.Components.GetBaseParentContainer(parent), parent, True)
                Util.Components.GetBaseParentContainer(parent).Refresh()

                DataDropControls.PasteInstances(dataTemp, CType(parent, IContainer), True, False)
                CType(parent, IContainer).AdSetMustVeriFyControlsNameFlag(True)

                Dim cont As IContainer = CType(parent, IContainer)
                With CType(parent, IObjectBase)
                    ' Selects whatever the container reports as its current child after the paste,
                    ' without updating the property view.
                    .AdControlManager.SelectControl(cont.AdChildCurrentControl, False, False)
                End With
                cont = Nothing
            End If
        End Sub

#End Region

#Region "Drawing Lines"

        ''' <summary>
        ''' Repaints the top-level control only when guide lines were drawn, which wipes the
        ''' reversible frames.
        ''' </summary>
        Private Sub ClearResizingLines(ByVal obj As Control)

            If _isDrawedGuideLines = True Then
                Dim baseContainer As ContainerBase = Util.Components.GetBaseParentContainer(obj)
                baseContainer.TopLevelControl.Refresh()
                _isDrawedGuideLines = False
            End If

        End Sub

        ''' <summary>
        ''' Picks guide lines from the cursor shape of the control being resized: diagonal cursors
        ''' draw all lines, the horizontal sizing cursor draws the strips above and below, the
        ''' vertical one the strips left and right. With any other cursor, lines keeps its default
        ''' value, which is All.
        ''' </summary>
        Private Sub DrawResizingLines(ByVal obj As Control)
            Dim lines As ControlManager.LineToDraw

            ClearResizingLines(obj)
            If obj.Cursor.Handle.Equals(Cursors.SizeNWSE.Handle) OrElse obj.Cursor.Handle.Equals(Cursors.SizeNESW.Handle) Then

                lines = ControlManager.LineToDraw.All
            ElseIf obj.Cursor.Handle.Equals(Cursors.SizeWE.Handle) Then

                lines = ControlManager.LineToDraw.Vertical
            ElseIf obj.Cursor.Handle.Equals(Cursors.SizeNS.Handle) Then

                lines = ControlManager.LineToDraw.Horizontal
            End If

            With obj
                _isDrawedGuideLines = DrawGuideLines(.RectangleToScreen(.ClientRectangle), obj, lines)
            End With
        End Sub

        Friend Enum LineToDraw
            All
            Horizontal
            Vertical
        End Enum

        ''' <summary>
        ''' Draws a thick reversible frame around the rectangle, then dashed reversible strips from
        ''' its sides out to the base container's edges, clipped to that container's area and its
        ''' parent's display area. Because every frame inverts pixels, a second call with the same
        ''' rectangle erases the first; Container_DragOver relies on that. It always returns True.
        ''' </summary>
        Friend Function DrawGuideLines(ByVal screeenRectangle As Rectangle, ByVal parent As Control, ByVal lines As LineToDraw) As Boolean
            Dim rectV As Rectangle
            Dim parentContainer As ContainerBase = Util.Components.GetBaseParentContainer(parent)

            Dim rectEmptyBord As Rectangle = parentContainer.Parent.RectangleToScreen(parentContainer.DisplayRectangle)
            Dim rectContainerBase As Rectangle = parentContainer.Parent.RectangleToScreen(parentContainer.Parent.DisplayRectangle)
            Dim parentAreaRect = parentContainer.RectangleToScreen(parentContainer.DisplayRectangle)

            Dim rectToDrow As Rectangle

            ControlPaint.DrawReversibleFrame(screeenRectangle, parent.BackColor, FrameStyle.Thick)

            ' Draw vertical guide lines for left and right side
            If lines = LineToDraw.All OrElse lines = LineToDraw.Horizontal Then


                ' Left strip spans from the base container's left edge to the rectangle's left
                ' side, at the rectangle's height; the right strip runs from its right side to the
                ' right edge of the parent's area and is clipped twice.
                rectV = New Rectangle(rectEmptyBord.Left, screeenRectangle.Top, screeenRectangle.Left - rectEmptyBord.Left, screeenRectangle.Height)
                rectToDrow = Rectangle.Intersect(rectV, rectContainerBase)
                ControlPaint.DrawReversibleFrame(rectToDrow, parent.BackColor, FrameStyle.Dashed)

                rectV = New Rectangle(screeenRectangle.Right, screeenRectangle.Top, rectContainerBase.Right - screeenRectangle.Right, screeenRectangle.Height)
                rectToDrow = Rectangle.Intersect(rectV, parentAreaRect)
                rectToDrow = Rectangle.Intersect(rectToDrow, rectContainerBase)
                ControlPaint.DrawReversibleFrame(rectToDrow, parent.BackColor, FrameStyle.Dashed)

            End If

            ' Draw horizontal guide lines for top and bottom sides.
            If lines = LineToDraw.All OrElse lines = LineToDraw.Vertical Then

                ' Top strip runs from the base container's top edge down to the rectangle; the
                ' bottom strip from the rectangle down to the bottom of the parent's area, clipped
                ' twice like the right strip.
                rectV = New Rectangle(screeenRectangle.Left, rectEmptyBord.Top, screeenRectangle.Width, screeenRectangle.Top - rectEmptyBord.Top)
                rectToDrow = Rectangle.Intersect(rectV, rectContainerBase)
                ControlPaint.DrawReversibleFrame(rectToDrow, parent.BackColor, FrameStyle.Dashed)

                rectV = New Rectangle(screeenRectangle.Left, screeenRectangle.Bottom, screeenRectangle.Width, rectContainerBase.Bottom - screeenRectangle.Bottom)
                rectToDrow = Rectangle.Intersect(rectV, parentAreaRect)
                rectToDrow = Rectangle.Intersect(rectToDrow, rectContainerBase)
                ControlPaint.DrawReversibleFrame(rectToDrow, parent.BackColor, FrameStyle.Dashed)

            End If


            Return True
        End Function

#End Region

        ''' <summary>
        ''' Marks the control's start-box record as complete once creation has finished.
        ''' </summary>
        Friend Sub SetControlCreationComplete(ByVal obj As Control)
            Dim ctn As StartObjInfo = CType(_managedObjectsInfo(obj), StartObjInfo)
            ctn.SetObjAsComplete()
        End Sub

        ''' <summary>
        ''' Resets every gesture flag and the pressed control. Setting Cursor.Clip to an empty
        ''' rectangle releases the cursor confinement that StartDragControls set up.
        ''' </summary>
        Private Sub PurgeMoveSharedFields()

            _isDrawingSelectionShape = False
            _isResizingChildControls = False
            _canResizeChildControls = False
            _canDrag = False
            _canResizeChildControls = False
            _canDrawSelectionShape = False
            _isDragEscapePressed = False

            _mouseDownControl = Nothing
            Cursor.Clip = Nothing

        End Sub

        ''' <summary>
        ''' Applies AllowDrop to a container and, recursively, to every nested container; a plain
        ''' object passed in is left unchanged.
        ''' </summary>
        Friend Shared Sub SetAllowDrop(ByVal obj As Control, ByVal Value As Boolean)
            If obj.GetType.GetInterface(GetType(IContainer).ToString, True) Is Nothing = False Then
                obj.AllowDrop = Value
                For Each controlTemp As Control In obj.Controls
                    SetAllowDrop(controlTemp, Value)
                Next
            End If
        End Sub


#Region "Utility function used to refresh the containing control + the all GUPanel (used in reaztime)"

        ''' <summary>
        ''' Repaints only the top-level control when the rectangle lies entirely inside its display
        ''' area on screen, and the whole screen through RefreshScreen when any part lies outside
        ''' it.
        ''' </summary>
        Friend Function RefreshRegion(ByVal obj As Control, ByVal containedRectancle As Rectangle) As Boolean
            Dim intersectR As Rectangle

            Dim rectControlTopLevelZone As Rectangle = obj.TopLevelControl.RectangleToScreen(obj.TopLevelControl.DisplayRectangle)
            intersectR = Rectangle.Intersect(containedRectancle, rectControlTopLevelZone)

            If intersectR.Equals(containedRectancle) Then

                obj.TopLevelControl.Refresh()
            Else
                RefreshScreen()
            End If
        End Function

#End Region

#Region "Serializes & deserializes"

#Region "Container Events"

        ''' <summary>
        ''' Lets code outside the drag loop see whether the last drag was aborted with Escape.
        ''' </summary>
        Public ReadOnly Property IsDragEscapePressed() As Boolean
            Get
                Return _isDragEscapePressed
            End Get
        End Property


        ''' <summary>
        ''' After a design-mode container paints, the selection marks of its selected design
        ''' children are recreated, since the paint covered them. In multi-select mode the current
        ''' child gets True for its flag and the others False. Nothing is drawn while a resize or a
        ''' drag is in progress, or while SelectControl has painting of marks switched off.
        ''' </summary>
        Private Sub Container_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim c As Control = CType(sender, Control)
            If CType(c, IObjectInternal).AdIsDesigneMode Then
                If _isResizingChildControls = False AndAlso _isdragging = False AndAlso _drawSelectionOnPaint = True Then


                    'Redraw the selectrion has been hide by a Repaint
                    Dim i As Integer
                    For i = 0 To c.Controls.Count - 1 Step 1
                        If c.Controls(i).GetType.GetInterface(GetType(IObjectInternal).ToString) Is Nothing = False Then
                            If Me.IsSelected(c.Controls(i)) = True Then
                                If CType(c, IContainer).AdMultiselect = True Then
                                    CreateSelection(c.Controls(i), (CType(c, IContainer).AdChildCurrentControl Is c.Controls(i)))
                                Else
                                    CreateSelection(c.Controls(i), False)
                                End If
                            End If
                        End If
                    Next
                End If
            End If

        End Sub
#End Region

#Region " Drag & Drop Operations"

        ''' <summary>
        ''' Starts a drag of the selection. _canDrag is cleared so later moves cannot start a second
        ''' drag, the cursor is confined to the top-level control, and the elements travel under the
        ''' "ControlDrag" format. DoDragDrop blocks until the drop or cancel. Afterwards AllowDrop
        ''' is set back on for every dragged element, gesture state is purged and the screen
        ''' repainted.
        ''' </summary>
        Private Sub StartDragControls(ByVal parentControl As IContainer, ByVal mainControl As Control, ByVal x As Integer, ByVal y As Integer)
            _canDrag = False
            Cursor.Clip = mainControl.TopLevelControl.RectangleToScreen(mainControl.TopLevelControl.DisplayRectangle)
            Dim controlFormat As DataFormats.Format = DataFormats.GetFormat("ControlDrag")
            Dim elements As New DataDragControls(DataDragControls.ActionType.Drag)
            Dim elementsCopy As DictionaryEntry()

            elements.FillElementsList(parentControl, mainControl)
            With elements
                .LastMousePosition = mainControl.PointToScreen(New Point(x, y))
            End With
            _isDragEscapePressed = False


            Dim data As New DataObject(controlFormat.Name, elements)


            ' Start the dragging operation.
            _isDraggingControl = True


            mainControl.DoDragDrop(data, DragDropEffects.Copy Or DragDropEffects.Move)
            ' If this point is reached then the drop is complete.
            elementsCopy = elements.GetElements
            Me._isDraggingControl = False


            If elementsCopy Is Nothing = False Then
                For n As Integer = 0 To CType(elementsCopy, DictionaryEntry()).Length - 1
                    Dim ctrlTmp As Control = CType(elementsCopy(n).Key, Control)
                    SetAllowDrop(ctrlTmp, True)
                Next
            End If
            elements.Dispose()
            elements = Nothing
            PurgeMoveSharedFields()
            RefreshScreen()
        End Sub


        ''' <summary>
        ''' Chooses the drag effect. Tab-order mode refuses drops. For control drags, a KeyState of
        ''' 1 or 0 means Move and the Ctrl bit 8 means Copy, so left button plus Ctrl, a state of 9,
        ''' gives Copy; other states keep the current effect. Toolbox drags are always copies.
        ''' </summary>
        Private Sub AdSetDragEffect(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
            If Not CType(sender, IObjectBase).AdIsTabOrderActive Then
                If e.Data.GetDataPresent("ControlDrag") Then
                    ' Mono reports no mouse button in KeyState (0) while a control is dragged.
                    If e.KeyState = 1 OrElse e.KeyState = 0 Then
                        e.Effect = DragDropEffects.Move
                    ElseIf (e.KeyState And 8) = 8 Then
                        ' If the CTRL key is pressed, display the copy cursor.
                        e.Effect = DragDropEffects.Copy
                    End If
                ElseIf e.Data.GetDataPresent("ToolboxDrag") Then
                    e.Effect = DragDropEffects.Copy
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
        End Sub

        ''' <summary>
        ''' Completes a drop on a container. A Move onto the same parent repositions the dragged
        ''' controls and records one location undo step. A Copy duplicates the dragged controls into
        ''' this container. A toolbox drop creates new controls, registers them and records a create
        ''' step. Finally the container's current child is selected.
        ''' </summary>
        Private Sub Container_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
            Dim ctlTemp As Control
            Dim c As Control = CType(sender, Control)
            c.SuspendLayout()

            If e.Data.GetDataPresent("ControlDrag") Then

                Dim elements As DataDragControls = CType(e.Data.GetData("ControlDrag"), DataDragControls)

                Dim parentControlTemp As Control

                Dim elem As DictionaryEntry() = elements.GetElements
                If elem Is Nothing Then Exit Sub


                ' The first element is the main dragged control, and its parent decides whether
                ' the drop is a move within the same container.
                parentControlTemp = CType(elem(0).Key, Control)
                ' If move adjust all locations and exit.

                If e.Effect = DragDropEffects.Move AndAlso sender Is parentControlTemp.Parent Then
                    Dim historyMove() As HistoryManager.ObjectInfo = Nothing

                    For n As Integer = 0 To CType(elem, DictionaryEntry()).Length - 1

                        ctlTemp = CType(elem(n).Key, Control)
                        Dim rectTemp As Rectangle = CType(elem(n).Value, Rectangle)

                        ' Each old location is captured before the new one is assigned, so undo
                        ' returns the controls to where they were before the drag.
                        ReDim Preserve historyMove(n)
                        historyMove(n) = HistoryManager.ObjectInfo.GetInfoForChangeLocationAction(ctlTemp)
                        ' Element rectangles are in screen coordinates, as updated by
                        ' Container_DragOver, and are converted to this container's client
                        ' coordinates.
                        ctlTemp.Location = c.PointToClient(rectTemp.Location)

                    Next

                    Dim locationAction As New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.ChangeLocation, historyMove)
                    CType(Util.Components.GetBaseParentContainer(c).Parent, GUPanel).AdOnStoreAction(locationAction)
                ElseIf e.Effect = DragDropEffects.Copy Then
                    CType(c, IContainer).AdSetMustVeriFyControlsNameFlag(False)
                    ClearSelectionFlags(CType(c, IContainer), c, True)
                    ' _mainControlDrag was set by the last Container_DragOver on this drag, and
                    ' CopyInstances uses it as the main control of the copy.
                    Dim pasteInfo As DataDropControls = DataDropControls.CopyInstances(elements.GetElements, Me._mainControlDrag, True, False)

                    If pasteInfo Is Nothing = False Then
                        DataDropControls.PasteInstances(pasteInfo, CType(c, IContainer), True, False)

                        pasteInfo.Dispose()
                        pasteInfo = Nothing
                    End If
                    CType(c, IContainer).AdSetMustVeriFyControlsNameFlag(True)

                End If
                _isdragging = False
                _mainControlDrag = Nothing

            ElseIf e.Data.GetDataPresent("ToolboxDrag") Then
                ' Drag and drop operation is adding a control.

                Dim isFirstAddControl As Boolean = True
                'Read the list of dragging data
                Dim listStruct() As DataDragDropBaseInfo = CType(e.Data.GetData("ToolboxDrag"), DataDragDropBaseInfo())

                ' Only the first new control is placed at the drop point; the others keep the
                ' location they get at creation or from their serialized values.
                Dim controlAdded(listStruct.Length - 1) As Control
                Dim commandInfoHistory(listStruct.Length - 1) As HistoryManager.ObjectInfo
                For i As Integer = 0 To listStruct.Length - 1 Step 1

                    'Add the new control to the container 
                    ctlTemp = Util.Components.CreateObject(listStruct(i).ObjTypeName)
                    ' The name is made unique within this container. A control with empty Text
                    ' takes its name as text; assignment errors are swallowed for controls whose
                    ' Text cannot be set.
                    ctlTemp.Name = Util.Components.CreateControlName(c, listStruct(i).ClassName)
                    If ctlTemp.Text = String.Empty Then
                        Try
                            ctlTemp.Text = ctlTemp.Name
                        Catch ex As Exception
                        End Try
                    End If
                    ctlTemp.Tag = listStruct(i)
                    'calculate the dragging control location before assignig to the _usetControl
                    If i = 0 Then
                        ctlTemp.Location = c.PointToClient(New Point(e.X, e.Y))
                    End If
                    With listStruct(i)
                        ' The new control joins the container before AddControl, which snapshots
                        ' its bounds and attaches handlers; it then becomes the current child, and
                        ' only after that are the serialized class values applied.
                        c.Controls.Add(ctlTemp)
                        Me.AddControl(ctlTemp)
                        CType(c, IContainer).AdChildCurrentControl = ctlTemp

                        If .ClassSerializedValues Is Nothing = False Then
                            ClassProperties.DeSerialize(ctlTemp, .ClassSerializedValues)
                        End If
                    End With

                    ' The control gets the container's next free tab index before its create
                    ' record is taken.
                    Me.SetControlTabIndex(ctlTemp)
                    commandInfoHistory(i) = HistoryManager.ObjectInfo.GetInfoForCreateAction(ctlTemp)
                    controlAdded(i) = ctlTemp
                    'If the container has a context menu and the tabOrderManager is present move it to the new control
                    If ctlTemp.ContextMenu Is Nothing AndAlso Not c.ContextMenu Is Nothing _
                        Then ctlTemp.ContextMenu = c.ContextMenu

                    'the passed vaue is set tru if the object has to be raised AdOnGupanelObjectAdded event from GUPanel
                    CType(ctlTemp, IObject).AdControlCreationCompleted(False)

                    'Flag the passed object as completed 
                    Me.SetControlCreationComplete(ctlTemp)
                Next

                Dim addAction As New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.Create, commandInfoHistory)

                CType(Util.Components.GetBaseParentContainer(c).Parent, GUPanel).AdOnStoreAction(addAction)
                controlAdded = Nothing
                ' New controls are not left in multi-select mode, so the following SelectControl
                ' shows only the current child.
                CType(c, IContainer).AdMultiselect = False

            End If

            ' Marks stay unpainted until SelectControl, called below with modifier keys ignored,
            ' switches painting back on.
            _drawSelectionOnPaint = False
            c.ResumeLayout(False)
            'refresh position and size props


            SelectControl(CType(c, IContainer).AdChildCurrentControl, True, True)

        End Sub

        ''' <summary>
        ''' Called repeatedly while controls are dragged over a container. It moves the main
        ''' control's rectangle by the mouse travel since LastMousePosition, only along axes allowed
        ''' by AdAllowHDrag and AdAllowVDrag. Old frames are erased and new ones drawn, the element
        ''' rectangles updated and the data written back. Example: left 100, last mouse X 300,
        ''' current X 310 gives newX 110.
        ''' </summary>
        Private Sub Container_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

            Const hMargin As Integer = 10
            Const vMargin As Integer = 10

            AdSetDragEffect(sender, e)
            Dim c As Control = CType(sender, Control)
            If e.Data.GetDataPresent("ControlDrag") Then
                Dim element As DictionaryEntry()
                Dim elements As DataDragControls = CType(e.Data.GetData("ControlDrag"), DataDragControls)

                element = elements.GetElements
                If element Is Nothing Then Exit Sub

                Me._mainControlDrag = CType(element(0).Key, Control)
                Dim rectMain As Rectangle = CType(element(0).Value, Rectangle)

                Dim ctlTemp As Control
                Dim rectTemp As Rectangle
                Dim newX As Integer
                Dim newY As Integer

                Dim iObjMain As IObject = CType(Me._mainControlDrag, IObject)

                'Calculate the ed location of the drag contro based on Drawing policy (check if horozontal or vertical drag is allowed)
                If iObjMain.AdAllowHDrag AndAlso iObjMain.AdAllowVDrag Then
                    newX = rectMain.Left + e.X - elements.LastMousePosition.X
                    newY = rectMain.Top + e.Y - elements.LastMousePosition.Y
                ElseIf iObjMain.AdAllowHDrag Then
                    newX = rectMain.Left + e.X - elements.LastMousePosition.X
                    newY = rectMain.Top
                ElseIf iObjMain.AdAllowVDrag Then
                    newX = rectMain.Left
                    newY = rectMain.Top + e.Y - elements.LastMousePosition.Y
                End If
                iObjMain = Nothing


                Dim memberDragX As Boolean = True
                Dim memberDragY As Boolean = True
                Dim mainCotrolNewrectTemp As Rectangle
                ' Nothing is redrawn while the pointer rests, so repeated DragOver events at one
                ' spot do not toggle the reversible frames on and off.
                If newX <> rectMain.Location.X Or newY <> rectMain.Location.Y Then
                    'Use the first Contaner of this parent 
                    Dim ctrlBase As ContainerBase = Util.Components.GetBaseParentContainer(c)
                    ' Get our parent container's display rectangle.
                    Dim dragAreaCCR As Rectangle = ctrlBase.Parent.RectangleToScreen(ctrlBase.DisplayRectangle)
                    Dim dragAreaCCR2 As Rectangle = ctrlBase.Parent.RectangleToClient(dragAreaCCR)
                    Dim parentAreaRect As Rectangle = ctrlBase.Parent.DisplayRectangle

                    ' verifico il posizionamento del controllo principale durante il drag. 

                    mainCotrolNewrectTemp = New Rectangle((New Point(newX, newY)), New Size((Me._mainControlDrag).Width, (Me._mainControlDrag).Height))

                    If _isdragging = True Then
                        ' Drawing at the previous main rectangle inverts the old lines back,
                        ' erasing them before the new position is drawn.
                        DrawGuideLines(rectMain, c, ControlManager.LineToDraw.All)

                    End If
                    DrawGuideLines(mainCotrolNewrectTemp, c, ControlManager.LineToDraw.All)

                    elements.SetElement(Me._mainControlDrag, mainCotrolNewrectTemp)

                    Dim k As Integer
                    Dim iObjTemp As IObject
                    For k = 1 To CType(element, DictionaryEntry()).Length - 1
                        rectTemp = CType(element(k).Value, Rectangle)
                        ctlTemp = CType(element(k).Key, Control)
                        iObjTemp = CType(ctlTemp, IObject)
                        Dim delta As Point
                        'calculate the user controls location based on Drawing policy (check if horozontal or vertical drag is allowed)
                        If iObjTemp.AdAllowHDrag AndAlso iObjTemp.AdAllowVDrag Then
                            ' delta is the element's offset from the main control in the old
                            ' rectangles, and the new position is the new main position minus
                            ' delta, which keeps the offset. For an element that moves only
                            ' horizontally, delta.Y uses the new main Y, so its new Y equals
                            ' rectTemp.Y and it stays on its row.
                            delta = New Point(rectMain.X - rectTemp.X, rectMain.Y - rectTemp.Y)
                        ElseIf iObjTemp.AdAllowHDrag Then
                            delta = New Point(rectMain.X - rectTemp.X, mainCotrolNewrectTemp.Y - rectTemp.Y)
                        ElseIf iObjTemp.AdAllowVDrag Then
                            delta = New Point(mainCotrolNewrectTemp.X - rectTemp.X, rectMain.Y - rectTemp.Y)
                        End If
                        iObjTemp = Nothing

                        If _isdragging = True Then
                            'First cancels the old controls position with the reversible frame of the current position
                            ControlPaint.DrawReversibleFrame(rectTemp, c.BackColor, FrameStyle.Thick)
                        End If
                        'then draw the control in the new position
                        Dim newRect As New Rectangle(New Point(mainCotrolNewrectTemp.X - delta.X, mainCotrolNewrectTemp.Y - delta.Y), New Size(ctlTemp.Width, ctlTemp.Height))
                        ControlPaint.DrawReversibleFrame(newRect, c.BackColor, FrameStyle.Thick)

                        elements.SetElement(ctlTemp, newRect)
                    Next

                    Dim lastX As Integer
                    Dim lastY As Integer
                    If memberDragX Then
                        lastX = e.X
                    Else
                        lastX = elements.LastMousePosition.X
                    End If
                    If memberDragY Then
                        lastY = e.Y
                    Else
                        lastY = elements.LastMousePosition.Y
                    End If

                    elements.LastMousePosition = New Point(lastX, lastY)

                    ' The updated rectangles and mouse position are stored back in the drag data,
                    ' so the next DragOver and the final drop see them.
                    e.Data.SetData("ControlDrag", elements)

                    _isdragging = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Leaving a container repaints the top-level control, which wipes the reversible frames,
        ''' and resets _isdragging so the next DragOver does not try to erase frames that are gone.
        ''' After an Escape abort the whole base container's selection is cleared.
        ''' </summary>
        Private Sub Container_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim c As Control = CType(sender, Control)

            Dim ctl As ContainerBase = Util.Components.GetBaseParentContainer(c)
            c.TopLevelControl.Refresh()
            _isdragging = False
            ' check for the escape key
            If Me.IsDragEscapePressed Then
                Me.ClearSelectionFlags(ctl, ctl, True)
            End If

        End Sub
#End Region


#Region "Shortcut key: Delete,Backspace, Rename actions"
        ''' <summary>
        ''' Deletes the selected design children of a container after one confirmation per call.
        ''' Answering No returns True with nothing removed. Undo records of all deleted controls are
        ''' collected into one delete step. Afterwards the last remaining child becomes current and
        ''' selected, or the container itself when none are left.
        ''' </summary>
        Friend Function DeleteObjects(ByVal contObj As Control) As Boolean
            Dim isObjectDeleted As Boolean
            Dim objInfo() As HistoryManager.ObjectInfo = Nothing

            'Il ciclo è scrittoa ritroso perchè il controllo puù essere cancellato dal container
            For n As Integer = contObj.Controls.Count - 1 To 0 Step -1

                If contObj.Controls(n).GetType.GetInterface(GetType(IObjectInternal).FullName, True) Is Nothing = False Then
                    Dim ctlTemp As Control = contObj.Controls(n)


                    If Me.IsSelected(ctlTemp) = True Then

                        If Not isObjectDeleted Then
                            'Check if proceed
                            If FdMsgBox.Question("Confermi la cancellazione degli oggetti selezionati?", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                                Return True
                            Else
                                'marks all controlsForDelete controls not to be specialized
                                Util.Components.ClearControlBeforeRemove(GetSelectedObjectCollection)
                            End If
                        End If

                        ' Records are taken before removal, while the control is still in the
                        ' container.
                        Dim infoArray() As HistoryManager.ObjectInfo = HistoryManager.ObjectInfo.GetInfoArrayForDeleteAction(contObj.Controls(n))
                        If objInfo Is Nothing Then
                            ' The array grows to hold the new records at its end: three records
                            ' and then two more give length 5, with the second batch copied from
                            ' index 3.
                            ReDim Preserve objInfo(infoArray.Length - 1)
                        Else
                            ReDim Preserve objInfo(objInfo.Length + infoArray.Length - 1)
                        End If


                        Array.Copy(infoArray, 0, objInfo, objInfo.Length - infoArray.Length, infoArray.Length)
                        ' Unregistering first drops handlers and selection marks while the control
                        ' still has its parent; only then is it removed from the collection and
                        ' disposed.
                        RemoveControl(ctlTemp)
                        contObj.Controls.RemoveAt(n)
                        ctlTemp.Dispose()
                        isObjectDeleted = True
                    End If

                End If

            Next
            If isObjectDeleted Then
                Dim cont As IContainer = CType(contObj, IContainer)

                cont.AdMultiselect = False
                Dim deleteAction As New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.Delete, objInfo)
                CType(Util.Components.GetBaseParentContainer(contObj).Parent, GUPanel).AdOnStoreAction(deleteAction)
                'Select the was not canceled
                If contObj.Controls.Count > 0 Then
                    cont.AdChildCurrentControl = contObj.Controls(contObj.Controls.Count - 1)
                    SelectControl(cont.AdChildCurrentControl, True, False)
                Else
                    SelectControl(contObj, True, False)
                End If

            End If
            Return isObjectDeleted
        End Function


#End Region

#Region "Shortcut key: Move with arrow keys"
        ''' <summary>
        ''' Moves each selected design child one pixel in the arrow direction if its drag settings
        ''' allow that axis; Up and Left stop at 0. A location record is stored for every selected
        ''' child even when it did not move. Returns True when something was selected or the
        ''' container sits directly on the GUPanel.
        ''' </summary>
        Friend Function MoveObjectsWithArrowKeys(ByVal contObj As Control, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            Dim isObjectMoved As Boolean
            Dim objInfo() As HistoryManager.ObjectInfo = Nothing
            Dim n As Integer
            For Each ctlTemp As Control In contObj.Controls


                If ctlTemp.GetType.GetInterface(GetType(IObjectInternal).FullName) Is Nothing = False Then
                    If Me.IsSelected(ctlTemp) = True Then
                        Dim iObj As IObject = CType(ctlTemp, IObject)


                        ReDim Preserve objInfo(n)
                        objInfo(n) = HistoryManager.ObjectInfo.GetInfoForChangeLocationAction(ctlTemp)
                        n += 1

                        If keyData = System.Windows.Forms.Keys.Down AndAlso iObj.AdAllowVDrag Then
                            ctlTemp.Top += 1

                        ElseIf keyData = System.Windows.Forms.Keys.Up AndAlso iObj.AdAllowVDrag Then
                            If ctlTemp.Top > 0 Then ctlTemp.Top -= 1

                        ElseIf keyData = System.Windows.Forms.Keys.Right AndAlso iObj.AdAllowHDrag Then
                            ctlTemp.Left += 1

                        ElseIf keyData = System.Windows.Forms.Keys.Left AndAlso iObj.AdAllowHDrag Then
                            If ctlTemp.Left > 0 Then ctlTemp.Left -= 1

                        End If
                        isObjectMoved = True
                    End If
                End If
            Next
            If isObjectMoved Then
                Dim stordAction As New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.ChangeLocation, objInfo)
                CType(Util.Components.GetBaseParentContainer(contObj).Parent, GUPanel).AdOnStoreAction(stordAction)
                SelectControl(CType(contObj, IContainer).AdChildCurrentControl, True, False)

                Return True
            ElseIf TypeOf contObj.Parent Is GUPanel Then
                Return True
            Else
                Return False
            End If
        End Function

#End Region

#Region "Order Managagement"

        ''' <summary>
        ''' Enters tab-order mode for a container tree. Each design child gets a bold label tagged
        ''' with _ManagementTag that shows its tab index, prefixed with the parent's label text at
        ''' nested levels. In active mode each container's context menu lists the children's indexes
        ''' in ascending order, and every child uses that menu so picking an entry can swap tab
        ''' indexes.
        ''' </summary>
        Friend Sub CreateTabOrderManagement(ByVal objContainer As Control, Optional ByVal level As Integer = 0, Optional ByVal parentValue As String = "")
            Dim tabMainCaption As String = ""


            Dim mnuMain As New MenuItem
            With objContainer


                Dim backColor As Color
                Dim foreColor As Color
                ' In active mode the labels use desktop colours and read the property named
                ' "TabIndex" through reflection.
                If CType(objContainer, IObjectBase).AdIsTabOrderActive = True Then
                    backColor = SystemColors.Desktop
                    foreColor = Color.White
                    tabMainCaption = "TabIndex"
                End If

                If _cmnHash Is Nothing Then _cmnHash = New Hashtable
                Dim cmn As ContextMenu
                If _cmnHash.ContainsKey(objContainer) Then
                    cmn = CType(_cmnHash(objContainer), ContextMenu)
                Else
                    cmn = New ContextMenu
                    _cmnHash.Add(objContainer, cmn)

                End If

                Dim n As Integer, q As Integer
                Dim ctrlTemp As Control
                For n = 0 To .Controls.Count - 1
                    ctrlTemp = .Controls(n)
                    If ctrlTemp.GetType.GetInterface(GetType(IObjectInternal).ToString) Is Nothing = False Then

                        Dim labelTabOrder As New Label
                        labelTabOrder.Text = parentValue & CStr(ctrlTemp.GetType.GetProperty(tabMainCaption).GetValue(ctrlTemp, Nothing))
                        labelTabOrder.BackColor = backColor
                        labelTabOrder.ForeColor = foreColor
                        labelTabOrder.Font = New Font(labelTabOrder.Font, labelTabOrder.Font.Style Or Drawing.FontStyle.Bold)
                        labelTabOrder.TabStop = False
                        labelTabOrder.Width = 15 + (10 * level)
                        labelTabOrder.Height = 15
                        labelTabOrder.Top = ctrlTemp.Top
                        labelTabOrder.Left = ctrlTemp.Left
                        labelTabOrder.BorderStyle = BorderStyle.FixedSingle
                        labelTabOrder.ContextMenu = New ContextMenu
                        labelTabOrder.Cursor = Cursors.Cross
                        labelTabOrder.AutoSize = True
                        labelTabOrder.Tag = _ManagementTag

                        ' The final location puts the label at the top-left corner of its owner's
                        ' client area.
                        labelTabOrder.Location = New Point(0, 0)
                        labelTabOrder.TextAlign = ContentAlignment.TopCenter


                        AddHandler labelTabOrder.Click, AddressOf LabelOrderManegement_Click
                        AddHandler labelTabOrder.MouseEnter, AddressOf LabelOrderManegement_MouseEnter
                        ctrlTemp.Controls.Add(labelTabOrder)
                        labelTabOrder.BringToFront()
                        ' If the control is a group this moment. Exclude user controls
                        If ctrlTemp.GetType.GetInterface(GetType(IContainer).ToString) Is Nothing = False Then
                            ' Nested labels carry the path of indexes: a group labelled "2" gives
                            ' its children "2,0", "2,1" and so on.
                            CreateTabOrderManagement(ctrlTemp, level + 1, labelTabOrder.Text & ",")
                        End If
                        'Put the labels of order management

                        If CType(objContainer, IObjectBase).AdIsTabOrderActive = True Then


                            mnuMain = New MenuItem(CType(ctrlTemp.GetType.GetProperty(tabMainCaption).GetValue(ctrlTemp, Nothing), String), _
                                      AddressOf MenuItemOrderManegement_Click)
                            ' Finds the first existing entry whose number is not below the new
                            ' one, so the menu stays sorted: with "0" and "2" present, "1" is
                            ' inserted at position 1; if none is larger, q equals the item count
                            ' and the entry is appended.
                            For q = 0 To cmn.MenuItems.Count - 1
                                If CType(mnuMain.Text, Integer) <= CType(cmn.MenuItems(q).Text, Integer) Then Exit For
                            Next
                            cmn.MenuItems.Add(q, mnuMain)

                        End If
                        ctrlTemp.Cursor = labelTabOrder.Cursor
                        ' All children share the container's menu; MenuItemOrderManegement_Click
                        ' uses the menu's SourceControl to know which child it was opened on.
                        ctrlTemp.ContextMenu = cmn

                    End If
                Next
            End With
            mnuMain = Nothing

        End Sub

        ''' <summary>
        ''' Rewrites the text of every tab-order label after indexes change, with the same
        ''' comma-separated prefix scheme as CreateTabOrderManagement. A child without a label
        ''' passes an empty prefix on, so its children start with ",".
        ''' </summary>
        Friend Sub UpdateTabOrderManagement(ByVal objContainer As Control, Optional ByVal parentValue As String = "")

            Dim tabMainCaption As String = ""

            If CType(objContainer, IObjectBase).AdIsTabOrderActive Then

                tabMainCaption = "TabIndex"
            End If
            For n As Integer = 0 To objContainer.Controls.Count - 1

                Dim controlTemp As Control = objContainer.Controls(n)
                'Find in the controls 
                If controlTemp.GetType.GetInterface(GetType(IObjectInternal).ToString) Is Nothing = False Then
                    Dim parValue As String = ""
                    For Each labelTabOrder As Control In controlTemp.Controls
                        If TypeOf labelTabOrder.Tag Is String AndAlso CType(labelTabOrder.Tag, String) = _ManagementTag Then
                            labelTabOrder.Text = parentValue & _
                                                CStr(controlTemp.GetType.GetProperty(tabMainCaption).GetValue(controlTemp, Nothing))
                            parValue = labelTabOrder.Text
                            Exit For
                        End If
                    Next
                    ' If the control is a group this moment. Exclude user controls
                    If controlTemp.GetType.GetInterface(GetType(IContainer).ToString) Is Nothing = False Then
                        UpdateTabOrderManagement(controlTemp, parValue & ",")
                    End If

                End If

            Next
        End Sub

        ''' <summary>
        ''' Leaves tab-order mode for a container tree. Children get the container's own menu back,
        ''' nested containers are handled first, and each tab-order label is unhooked and disposed.
        ''' The menu for this container must exist in _cmnHash, since it is read and disposed here.
        ''' Destroying the base container drops the whole table.
        ''' </summary>
        Friend Sub DestroyTabOrderManagement(ByVal objContainer As Control)


            For Each controlTemp As Control In objContainer.Controls
                If controlTemp.GetType.GetInterface(GetType(IObjectInternal).ToString) Is Nothing = False Then
                    ' If the control is a group this moment. Exclude user controls
                    controlTemp.ContextMenu = objContainer.ContextMenu
                    If controlTemp.GetType.GetInterface(GetType(IContainer).ToString) Is Nothing = False Then
                        DestroyTabOrderManagement(controlTemp)
                    End If
                    For Each labelTabOrder As Control In controlTemp.Controls
                        If TypeOf labelTabOrder.Tag Is String AndAlso CType(labelTabOrder.Tag, String) = _ManagementTag Then
                            ' Exit For follows the removal at once, so the enumeration does not
                            ' continue over a collection that has just changed.
                            controlTemp.Controls.Remove(labelTabOrder)

                            RemoveHandler labelTabOrder.Click, AddressOf LabelOrderManegement_Click
                            RemoveHandler labelTabOrder.MouseEnter, AddressOf LabelOrderManegement_MouseEnter
                            labelTabOrder.Dispose()
                            labelTabOrder = Nothing

                            Exit For
                        End If
                    Next

                End If


            Next

            Dim cmn As ContextMenu = CType(_cmnHash(objContainer), ContextMenu)
            Dim n As Integer
            For n = 0 To cmn.MenuItems.Count - 1
                RemoveHandler cmn.MenuItems(n).Click, AddressOf MenuItemOrderManegement_Click
            Next

            cmn.Dispose()
            cmn = Nothing
            _cmnHash.Remove(objContainer)

            If objContainer Is Util.Components.GetBaseParentContainer(objContainer) Then
                _cmnHash = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Opens the owner control's menu at the label's position, as if the owner itself had been
        ''' right-clicked.
        ''' </summary>
        Private Sub LabelOrderManegement_Click(ByVal sender As Object, ByVal e As EventArgs)
            'Load the context menu
            Dim ctlTmp As Control = CType(sender, Control)
            ctlTmp.Parent.ContextMenu.Show(ctlTmp.Parent, ctlTmp.Location)
        End Sub

        Private Sub LabelOrderManegement_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
            Dim ctrlTmp As Control = CType(sender, Control)
            PerformMouseEnter(ctrlTmp.Parent)
        End Sub

        ''' <summary>
        ''' Swaps tab indexes between the control the menu was opened on and the sibling that
        ''' currently holds the chosen number: if the control has 3 and 1 is picked, the sibling
        ''' with 1 gets 3. When no sibling has the chosen index nothing changes. The labels of the
        ''' whole base container are then refreshed.
        ''' </summary>
        Private Sub MenuItemOrderManegement_Click(ByVal sender As Object, ByVal e As EventArgs)

            Dim mnuMain As MenuItem = CType(sender, MenuItem)
            Dim ctrlChanging As Control = mnuMain.GetContextMenu.SourceControl
            Dim ctrlFirstvalue As Object
            Dim parentControlTemp As Control = ctrlChanging.Parent


            If CType(parentControlTemp, IObjectBase).AdIsTabOrderActive Then
                Dim n As Integer
                Dim ctlTemp As Control
                For n = 0 To parentControlTemp.Controls.Count - 1
                    ctlTemp = parentControlTemp.Controls(n)
                    If ctlTemp.TabIndex = CInt(mnuMain.Text) Then
                        ctrlFirstvalue = ctrlChanging.GetType.GetProperty("TabIndex").GetValue(ctrlChanging, Nothing)
                        ctlTemp.GetType.GetProperty("TabIndex").SetValue(ctlTemp, ctrlFirstvalue, Nothing)
                        ctrlChanging.GetType.GetProperty("TabIndex").SetValue(ctrlChanging, CInt(mnuMain.Text), Nothing)

                        Exit For
                    End If

                Next
            End If

            UpdateTabOrderManagement(Util.Components.GetBaseParentContainer(parentControlTemp))

        End Sub


        ''' <summary>
        ''' Next index is the highest recorded one plus one, so a container whose counter is still
        ''' -1 gives 0 to its first child.
        ''' </summary>
        Private Function GetFirstFreeTabIndex(ByVal objContainer As Control) As Integer
            Return CType(_tabIndexInfo(objContainer), Integer) + 1
        End Function

        Friend Sub ResetMaxTabIndex(ByVal objContainer As Control)
            _tabIndexInfo(objContainer) = -1

        End Sub
        ''' <summary>
        ''' Base containers get no index. Any other control takes the next free index of its parent,
        ''' and the parent's counter is raised to match.
        ''' </summary>
        Friend Sub SetControlTabIndex(ByVal obj As Control)
            If obj Is Util.Components.GetBaseParentContainer(obj) Then Exit Sub
            obj.TabIndex = GetFirstFreeTabIndex(obj.Parent)
            UpdateMaxTabIndex(obj.Parent, obj.TabIndex)


        End Sub

        ''' <summary>
        ''' The counter only grows: with a stored 4, a value of 2 leaves it at 4, while 6 replaces
        ''' it.
        ''' </summary>
        Friend Sub UpdateMaxTabIndex(ByVal objContainer As Control, ByVal value As Integer)
            Dim currentValue As Integer = CType(_tabIndexInfo(objContainer), Integer)
            If currentValue < value Then _tabIndexInfo(objContainer) = value
        End Sub

#End Region

        Partial Private Class StartObjInfo
            ''' <summary>
            ''' Bounds stored when the gesture or registration began; Resize computes from them and
            ''' ResetControlLayout restores them.
            ''' </summary>
            Private _objInitialRect As Rectangle
            ''' <summary>
            ''' Set once by SetControlCreationComplete after a control has been fully created; Clear
            ''' resets it.
            ''' </summary>
            Private _isObjCompleted As Boolean

            Public ReadOnly Property StartBoxLeft() As Integer
                Get
                    Return _objInitialRect.Left
                End Get
            End Property

            Public ReadOnly Property StartBoxTop() As Integer
                Get
                    Return _objInitialRect.Top
                End Get
            End Property

            Public ReadOnly Property StartBoxWidth() As Integer
                Get
                    Return _objInitialRect.Width
                End Get
            End Property

            Public ReadOnly Property StartBoxHeight() As Integer
                Get
                    Return _objInitialRect.Height
                End Get
            End Property

            Public ReadOnly Property IsObjCompleted() As Boolean
                Get
                    Return _isObjCompleted
                End Get
            End Property

            Public Sub SetObjAsComplete()
                _isObjCompleted = True
            End Sub


            ''' <summary>
            ''' Empties the stored bounds and the completion flag.
            ''' </summary>
            Public Sub Clear()
                _objInitialRect = Rectangle.Empty
                _isObjCompleted = False

            End Sub

        End Class

        ''' <summary>
        ''' Eight grab-handle rectangles of one selected control, kept in the parent's client
        ''' coordinates; GetCursor converts them to the screen through the control's parent.
        ''' </summary>
        Private Structure ResizeHandles
            Public topLeftHandle As Rectangle
            Public topCenterHandle As Rectangle
            Public topRightHandle As Rectangle
            Public centerleftHandle As Rectangle
            Public centerRightHandle As Rectangle
            Public bottomleftHandle As Rectangle
            Public bottomCenterHandle As Rectangle
            Public bottomRightHandle As Rectangle
            Public Sub Clear()

                bottomCenterHandle = Rectangle.Empty
                bottomleftHandle = Rectangle.Empty
                bottomRightHandle = Rectangle.Empty
                centerleftHandle = Rectangle.Empty
                centerRightHandle = Rectangle.Empty
                topCenterHandle = Rectangle.Empty
                topLeftHandle = Rectangle.Empty
                topRightHandle = Rectangle.Empty

            End Sub

        End Structure


        ''' <summary>
        ''' Application-wide filter that handles messages only for controls that implement
        ''' IObjectInternal and are in design mode; every other message passes on untouched.
        ''' Returning True from PreFilterMessage swallows a message before the control sees it.
        ''' </summary>
        Private Class DesignerMessageFilter
            Implements IMessageFilter

            Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
                ' Shared by every filter instance. It is remembered on each client-area move and
                ' put back on a non-client move, so crossing a control's border does not change
                ' its cursor.
                Static lastCursor As Cursor
                'Obtain the control for which the message is designated
                Dim contTemp As Control = Control.FromHandle(m.HWnd)
                If contTemp Is Nothing Then Return False

                If contTemp.GetType.GetInterface(GetType(IObjectInternal).FullName, True) Is Nothing Then Return False
                ' A card viewer's button (not designed: no ControlManager) keeps its input.
                If Not CType(contTemp, IObjectInternal).AdIsDesigneMode Then Return False
                Select Case m.Msg
                    Case &H200 ' MouseMove
                        lastCursor = contTemp.Cursor
                        Return False
                    Case &HA0 ' NonClientMouseMove
                        contTemp.Cursor = lastCursor
                        Return False

                    ' Button releases are swallowed only in tab-order mode; otherwise they reach
                    ' the control so Control_MouseUp can end the gesture.
                    Case &H202, &H205 ' MouseUp...

                        Dim iObj As IObjectInternal = CType(contTemp, IObjectInternal)
                        If iObj.AdIsTabOrderActive Then
                            Return True
                        Else
                            iObj = Nothing
                            Return False
                        End If

                    ' In tab-order mode presses are swallowed. Otherwise the press goes to the
                    ' object's manager through PerformMouseDown, and only the left-button press is
                    ' swallowed; the right-button press still reaches the control.
                    Case &H201, &H204 ' MouseDown...

                        Dim iObj As IObjectInternal = CType(contTemp, IObjectInternal)
                        If iObj.AdIsTabOrderActive Then
                            Return True
                        Else
                            iObj.AdControlManager.PerformMouseDown(contTemp, GetMouseEventArg(m))
                            iObj = Nothing
                            Return m.Msg = &H201
                        End If


                    ' Non-client releases are turned into a MouseUp on the control and then
                    ' swallowed, so a press that ends over a border still finishes the gesture.
                    Case &HA2, &HA5 ' NonClientMouseUp...

                        CType(contTemp, IObjectInternal).AdControlManager.PerformMouseUp(contTemp, GetMouseEventArg(m))
                        Return True

                    ' Double clicks never reach a design-mode control.
                    Case &H203, &H206 ' MouseDoubleClick...

                        Return True

                    ' Every key-down and character message for a design-mode object is swallowed.
                    ' In tab-order mode Escape reports the end of ordering to the GUPanel.
                    ' Otherwise Escape cancels a running resize, Tab does nothing, Delete removes
                    ' the selection through the parent's manager and arrow keys move it one pixel.
                    Case &H100, &H102  '   KeyDown, Char

                        Dim iObj As IObjectInternal = CType(contTemp, IObjectInternal)


                        If iObj.AdIsTabOrderActive Then

                            'Termina la modalita creazione ordinamento tabulazione
                            If Api.GetLoWord(m.WParam.ToInt32) = Keys.Escape Then

                                CType(Util.Components.GetBaseParentContainer(contTemp).Parent, GUPanel).AdOnOrderManagementCompleted(contTemp)

                                Return True
                            End If
                        Else
                            Dim selectedObjCollection As ArrayList = CType(contTemp, IObjectInternal).AdControlManager.GetSelectedObjectCollection

                            ' The low word of WParam holds the key code, which is compared against
                            ' the Keys values.
                            If Api.GetLoWord(m.WParam.ToInt32) = Keys.Escape Then
                                If selectedObjCollection.Count > 0 Then
                                    Dim cntManager As ControlManager = CType(contTemp, IObjectInternal).AdControlManager
                                    If cntManager.IsResizingChildControls Then
                                        cntManager.CancelResize(contTemp)
                                        RefreshScreen()
                                    End If
                                    cntManager = Nothing

                                End If
                                Return True
                            ElseIf Api.GetLoWord(m.WParam.ToInt32) = Keys.Tab Then
                                Return True
                            ElseIf Api.GetLoWord(m.WParam.ToInt32) = Keys.Delete Then
                                If selectedObjCollection.Count > 0 Then
                                    CType(contTemp.Parent, IObjectInternal).AdControlManager.DeleteObjects(contTemp.Parent)
                                End If
                                Return True
                            ElseIf Api.GetLoWord(m.WParam.ToInt32) = Keys.Up Then
                                If selectedObjCollection.Count > 0 Then
                                    CType(contTemp, IObjectInternal).AdControlManager.MoveObjectsWithArrowKeys(contTemp.Parent, Keys.Up)

                                End If
                                Return True
                            ElseIf Api.GetLoWord(m.WParam.ToInt32) = Keys.Down Then
                                If selectedObjCollection.Count > 0 Then
                                    CType(contTemp, IObjectInternal).AdControlManager.MoveObjectsWithArrowKeys(contTemp.Parent, Keys.Down)

                                End If
                                Return True
                            ElseIf Api.GetLoWord(m.WParam.ToInt32) = Keys.Left Then
                                If selectedObjCollection.Count > 0 Then
                                    CType(contTemp, IObjectInternal).AdControlManager.MoveObjectsWithArrowKeys(contTemp.Parent, Keys.Left)

                                End If
                                Return True
                            ElseIf Api.GetLoWord(m.WParam.ToInt32) = Keys.Right Then
                                If selectedObjCollection.Count > 0 Then
                                    CType(contTemp, IObjectInternal).AdControlManager.MoveObjectsWithArrowKeys(contTemp.Parent, Keys.Right)
                                End If
                                Return True
                            End If
                        End If
                        Return True

                    ' These messages are swallowed for every design-mode object, so the control's
                    ' own processing of them never runs.
                    Case 7, 34, 6, 13, 14 ' SetFocus, ChildActivate, Activate, GetText, GetTextLength
                        Return True
                    Case Else 'do not handle other messages....
                        Return False
                End Select
            End Function

            ''' <summary>
            ''' Builds mouse arguments from a raw message. X and Y come from the low and high words
            ''' of LParam, which for non-client messages are screen coordinates. Button-downs and
            ''' button-ups report a single click of the matching button, move-type messages no
            ''' button. Any other message gives Nothing.
            ''' </summary>
            Private Function GetMouseEventArg(ByRef m As Message) As MouseEventArgs
                'estract the point Apoint(low , hi)
                Dim pt As New Point(Api.GetLoWord(m.LParam.ToInt32), Api.GetHiWord(m.LParam.ToInt32))

                Dim mea As MouseEventArgs = Nothing
                Select Case m.Msg
                    Case &H201, &HA1, &HA2, &H202 ' LButtonDown, NcLButtonDown, NcLButtonUp, LButtonUp
                        mea = New MouseEventArgs(MouseButtons.Left, 1, pt.X, pt.Y, Nothing)
                    Case &H204, &HA4, &HA5, &H205 ' RButtonDown, NcRButtonDown, NcRButtonUp, RButtonUp
                        mea = New MouseEventArgs(MouseButtons.Right, 1, pt.X, pt.Y, Nothing)
                    Case &H200, &HA0, &H2A2, &H2A0 ' MouseMove, NcMouseMove, NcMouseLeave, NcMouseHover
                        mea = New MouseEventArgs(MouseButtons.None, 0, pt.X, pt.Y, Nothing)
                End Select

                Return mea
            End Function


        End Class

#End Region

    End Class

End Namespace
