Imports System.ComponentModel

Namespace UI.Design

    ''' <summary>
    ''' Graphic unit: the panel that hosts the outermost ContainerBase (the work space) of a designer
    ''' or of a card viewer, with the rulers and scroll bars of the designer. It is the root of the
    ''' IObjectBase chain: the containers and controls below it read from here whether they are being
    ''' designed, whether tab-order editing is on and which ControlManager handles them, and the
    ''' ControlManager reports through it the selection, the order management, the refresh of the
    ''' property grid and the actions to store in the history.
    ''' </summary>
    <ToolboxItem(False)> _
    Public Class GUPanel
        Inherits Panel
        Implements IObjectBase

        Private _isDesigneMode As Boolean
        Private _isTabOrderActive As Boolean
        Private _controlManager As ControlManager
        ''' <summary>
        ''' Area of the client not covered by rulers and scroll bars; empty until the designer sets it.
        ''' </summary>
        Private _drawableRectangle As Rectangle = Rectangle.Empty

        ''' <summary>
        ''' The selection changed: sender is the control (or container) whose properties the grid
        ''' must show.
        ''' </summary>
        Public Event AdPropertyObjectsChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ''' <summary>
        ''' The user ended the order management (Escape in tab-order mode).
        ''' </summary>
        Public Event AdOrderManagementCompleted(ByVal sender As Object, ByVal e As System.EventArgs)
        ''' <summary>
        ''' Location or size of the selected controls changed: the grid must be read again.
        ''' </summary>
        Public Event AdRefreshProperty()
        ''' <summary>
        ''' An action to store in the history (HistoryManager.AddUndoInfo).
        ''' </summary>
        Public Event AdStoreAction(ByVal e As HistoryManager.StoreActionEventArgs)

#Region " IObjectBase "

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property AdIsAmbientCreationComplete() As Boolean Implements IObjectBase.AdIsAmbientCreationComplete
            Get
                Return Me.Created
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property AdIsDesigneMode() As Boolean Implements IObjectBase.AdIsDesigneMode
            Get
                Return _isDesigneMode
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property AdIsTabOrderActive() As Boolean Implements IObjectBase.AdIsTabOrderActive
            Get
                Return _isDesigneMode AndAlso _isTabOrderActive
            End Get
        End Property

        ''' <summary>
        ''' Nothing until AdCreateControlManager (so at run time, outside the designer).
        ''' </summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property AdControlManager() As ControlManager Implements IObjectBase.AdControlManager
            Get
                Return _controlManager
            End Get
        End Property

#End Region

#Region " Methods "

        Public Sub AdSetDesigneMode(ByVal value As Boolean)
            _isDesigneMode = value
        End Sub

        Public Sub AdCreateControlManager()
            If _controlManager Is Nothing Then
                _controlManager = New ControlManager
            End If
        End Sub

        Public Sub AdSetTabOrder(ByVal value As Boolean)
            _isTabOrderActive = value
        End Sub

        ''' <summary>
        ''' The work space (each IContainer child) is clipped to this rectangle, in client
        ''' coordinates, so that when it is scrolled it does not cover the rulers and the scroll bars.
        ''' </summary>
        Public Sub AdSetDrawableRectangle(ByVal rect As Rectangle)
            _drawableRectangle = rect
            Me.ClipWorkSpaces()
        End Sub

        Friend Sub AdOnPropertyObjectsChanged(ByVal obj As Object)
            RaiseEvent AdPropertyObjectsChanged(obj, System.EventArgs.Empty)
        End Sub

        Friend Sub AdOnOrderManagementCompleted(ByVal obj As Object)
            RaiseEvent AdOrderManagementCompleted(obj, System.EventArgs.Empty)
        End Sub

        Friend Sub AdOnRefreshProperty()
            RaiseEvent AdRefreshProperty()
        End Sub

        Friend Sub AdOnStoreAction(ByVal e As HistoryManager.StoreActionEventArgs)
            RaiseEvent AdStoreAction(e)
        End Sub

        Private Sub ClipWorkSpaces()
            If _drawableRectangle.IsEmpty Then Exit Sub
            For Each child As Control In Me.Controls
                If TypeOf child Is IContainer Then
                    Dim visible As Rectangle = Rectangle.Intersect(_drawableRectangle, child.Bounds)
                    visible.Offset(-child.Left, -child.Top)
                    Dim oldRegion As Region = child.Region
                    child.Region = New Region(visible)
                    If oldRegion IsNot Nothing Then oldRegion.Dispose()
                End If
            Next
        End Sub

        Private Sub WorkSpace_BoundsChanged(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.ClipWorkSpaces()
        End Sub

#End Region

#Region " Overrides "

        Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is IContainer Then
                AddHandler e.Control.LocationChanged, AddressOf WorkSpace_BoundsChanged
                AddHandler e.Control.SizeChanged, AddressOf WorkSpace_BoundsChanged
            End If
        End Sub

        Protected Overrides Sub OnControlRemoved(ByVal e As System.Windows.Forms.ControlEventArgs)
            If TypeOf e.Control Is IContainer Then
                RemoveHandler e.Control.LocationChanged, AddressOf WorkSpace_BoundsChanged
                RemoveHandler e.Control.SizeChanged, AddressOf WorkSpace_BoundsChanged
            End If
            MyBase.OnControlRemoved(e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _controlManager IsNot Nothing Then
                _controlManager.Dispose()
                _controlManager = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

#End Region

    End Class

End Namespace
