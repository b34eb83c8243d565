' Captures the controls selected on a design surface, turns them into serializable copy records
' and rebuilds them in a target container, for drag, copy, cut and paste. DataDragControls records
' the screen bounds of the main control and of the other selected controls. GetElements hands
' these to DataDropControls.CopyInstances, which serializes each one into an AdControlDropInfo.
' When originals are to be deleted, it also removes them and stores a Delete history action.
' PasteInstances then recreates the controls from those records under a container, positions and
' names them, and stores a Create history action. DataDragDropBaseInfo travels in each control's
' Tag and names the type and class to recreate.
Imports System.Reflection
Imports System.Drawing.Drawing2D
Imports Vellelio.Commerce.Videate.Serialization
Imports Vellelio.Commerce.Videate.UI

Namespace UI.Design
    ''' <summary>
    ''' Holds the set of controls taking part in one drag or copy gesture. The control under the
    ''' pointer is kept apart from the rest, and each control is paired with its bounds in screen
    ''' coordinates.
    ''' </summary>
    <Serializable()> Public Class DataDragControls
        Implements IDisposable

        Private _isDisposed As Boolean = False
        ''' <summary>
        ''' Key is the main control and Value its screen Rectangle. An empty entry (Key Nothing)
        ''' means no main control is recorded.
        ''' </summary>
        Private _mainElement As DictionaryEntry
        ''' <summary>
        ''' Other selected controls are the keys and their screen Rectangles the values.
        ''' Hashtable.Add throws on a repeated key, so Clear must run before filling again.
        ''' </summary>
        Private _friendElements As Hashtable
        Private _lastMousePosition As Point
        Private _action As ActionType

        Public Property LastMousePosition() As Point
            Get
                Return _lastMousePosition
            End Get
            Set(ByVal value As Point)
                _lastMousePosition = value
            End Set
        End Property

        Friend Sub New(ByVal action As ActionType)
            _action = action
            _mainElement = New DictionaryEntry()
            _friendElements = New Hashtable()
        End Sub

        ''' <summary>
        ''' Reads the container's current selection, so the container must be both a Control and an
        ''' IObjectInternal or the casts throw. The main control's bounds are stored even if it is
        ''' not in the selection.
        ''' </summary>
        Friend Sub FillElementsList(ByVal container As IContainer, ByVal mainControl As Control)
            Dim c As Control = DirectCast(container, Control)

            ' Location and Size are in the container's client coordinates, so the rectangle is
            ' converted to screen coordinates to stay valid wherever the drop lands.
            Dim rc As Rectangle = c.RectangleToScreen(New Rectangle(mainControl.Location, mainControl.Size))
            _mainElement.Key = mainControl
            _mainElement.Value = rc

            Dim iObj As IObjectInternal

            For Each elem As Control In DirectCast(container, IObjectInternal).AdControlManager.GetSelectedObjectCollection()
                iObj = DirectCast(elem, IObjectInternal)

                ' For a drag, the moving controls stop accepting drops so none of them can become
                ' the target of its own drop; for a copy they keep their setting.
                If _action = ActionType.Drag Then
                    ControlManager.SetAllowDrop(elem, False)
                End If

                ' The main control is already held in _mainElement and is left out of the table,
                ' so GetElements never lists it twice.
                If iObj IsNot mainControl Then
                    rc = c.RectangleToScreen(New Rectangle(elem.Location, elem.Size))
                    _friendElements.Add(elem, rc)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the main entry at index 0 followed by every other entry, or Nothing when neither
        ''' exists. With two other controls the array has length 3: index 0 is the main control, and
        ''' 1 and 2 are the others. If other controls exist but the main entry was removed, index 0
        ''' holds an empty entry.
        ''' </summary>
        Friend Function GetElements() As DictionaryEntry()
            Dim length As Int32
            Dim dict As DictionaryEntry()

            If _friendElements.Count > 0 Then
                length = _friendElements.Count + 1
                dict = New DictionaryEntry(length - 1) {}
            ElseIf Not _mainElement.Key Is Nothing Then
                length = 1
                dict = New DictionaryEntry(length - 1) {}
            Else
                Return Nothing
            End If

            Dim i As Int32
            dict(i) = _mainElement

            ' Entries follow the Hashtable's enumeration order, not the order of the selection.
            Dim it As IDictionaryEnumerator = _friendElements.GetEnumerator()
            While it.MoveNext()
                i += 1
                dict(i) = it.Entry
            End While

            Return dict
        End Function

        ''' <summary>
        ''' Updates the stored bounds. The main control is matched by reference and the others by
        ''' Hashtable key lookup; an unknown key is ignored.
        ''' </summary>
        Friend Sub SetElement(ByVal key As Object, ByVal value As Object)
            If key Is _mainElement.Key Then
                _mainElement.Value = value
            ElseIf _friendElements.Contains(key) Then
                _friendElements.Item(key) = value
            End If
        End Sub

        ''' <summary>
        ''' Removing the main control leaves an empty main entry, and GetElements still returns the
        ''' others. Unknown keys are ignored.
        ''' </summary>
        Friend Sub RemoveElement(ByVal key As Object)
            If key Is _mainElement.Key Then
                _mainElement = New DictionaryEntry()
            ElseIf _friendElements.Contains(key) Then
                _friendElements.Remove(key)
            End If
        End Sub

        ''' <summary>
        ''' Resets to the state right after construction, keeping the action, so the object can be
        ''' filled again for the next gesture.
        ''' </summary>
        Friend Sub Clear()
            _mainElement = New DictionaryEntry()
            _friendElements.Clear()
            _lastMousePosition = Point.Empty
        End Sub

        Public Enum ActionType
            Drag = 0
            Copy = 1
        End Enum

#Region "IDisposable Members"

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' After disposal the table reference is Nothing, so the object must not be filled or read
        ''' again.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If (disposing AndAlso Not _isDisposed) Then
                Clear()

                _friendElements = Nothing
                _mainElement = New DictionaryEntry()
                _lastMousePosition = New Point()

                _isDisposed = True
            End If
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' Describes where a design control comes from. It holds the type name passed to
    ''' Util.Components.CreateObject when pasting, the class name used to build new control names,
    ''' and the class's serialized values, which must be non-empty for the control to be copied.
    ''' </summary>
    <Serializable()> Public NotInheritable Class DataDragDropBaseInfo
        Implements System.Runtime.Serialization.ISerializable

        Private _objTypeName As String
        Private _className As String
        Private _classSerializedValues As String

        Public Property ObjTypeName() As String
            Get
                Return _objTypeName
            End Get
            Set(ByVal value As String)
                _objTypeName = value
            End Set
        End Property

        Public Property ClassName() As String
            Get
                Return _className
            End Get
            Set(ByVal value As String)
                _className = value
            End Set
        End Property

        Public Property ClassSerializedValues() As String
            Get
                Return _classSerializedValues
            End Get
            Set(ByVal value As String)
                _classSerializedValues = value
            End Set
        End Property

        ''' <summary>
        ''' Writes every public property under its own name and type via reflection, so a property
        ''' added to the class is serialized without further code.
        ''' </summary>
        Public Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
            Dim pi As PropertyInfo
            For Each pi In Me.GetType.GetProperties()
                info.AddValue(pi.Name, pi.GetValue(Me, Nothing), pi.PropertyType)
            Next
        End Sub

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Reads back each public property by name. A stream written before a property existed
        ''' lacks that name and SerializationInfo.GetValue throws, so adding a property makes older
        ''' data unreadable.
        ''' </summary>
        Private Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            Dim pi As PropertyInfo
            For Each pi In Me.GetType.GetProperties()
                pi.SetValue(Me, info.GetValue(pi.Name, pi.PropertyType), Nothing)
            Next
        End Sub

    End Class

    ''' <summary>
    ''' An ordered list of AdControlDropInfo records produced by CopyInstances and consumed by
    ''' PasteInstances. Order matters, because a nested record must follow the record of its parent.
    ''' </summary>
    <Serializable()> Friend Class DataDropControls
        Implements IDisposable

        Private _isDisposed As Boolean = False
        Private _elements As ArrayList

        Public Property Elements() As ArrayList
            Get
                Return _elements
            End Get
            Set(ByVal value As ArrayList)
                _elements = value
            End Set
        End Property

        Public Sub New()
            _elements = New ArrayList()
        End Sub
        Public Sub Clear()
            _elements.Clear()
        End Sub

        ''' <summary>
        ''' Serializes the entries from DataDragControls.GetElements into a new DataDropControls.
        ''' Returns Nothing when no record was produced: either no entry is a design control, or a
        ''' control without class values stopped the copy. With deleteOriginalControls set, the
        ''' originals are removed and disposed after being serialized.
        ''' </summary>
        Public Shared Function CopyInstances(ByVal dataDropList As DictionaryEntry(), ByVal mainSelectedControl As Control, Optional ByVal isAtomicAction As Boolean = True, Optional ByVal deleteOriginalControls As Boolean = False) As DataDropControls
            Dim dataToDrop As New DataDropControls()
            Dim historyInfo As New ArrayList()
            ' Always starts at the first level, so no record gets a ParentName and PasteInstances
            ' places every record directly in its target.
            CopyInstances(dataDropList, mainSelectedControl, True, dataToDrop, historyInfo, deleteOriginalControls)

            ' Originals are removed only after every record is serialized, since serializing reads
            ' each control's properties. Each original is unregistered from its manager, detached
            ' from its parent and disposed.
            If dataToDrop.Elements.Count > 0 AndAlso deleteOriginalControls Then
                Dim ctrl As Control
                Dim i As Integer
                For i = 0 To dataDropList.Length - 1
                    ctrl = DirectCast(dataDropList(i).Key, Control)
                    DirectCast(ctrl, IObjectInternal).AdControlManager.RemoveControl(ctrl)
                    If ctrl.Parent IsNot Nothing Then ctrl.Parent.Controls.Remove(ctrl)
                    ctrl.Dispose()
                    ctrl = Nothing
                Next

                ' The delete entries gathered during serialization are stored together as one
                ' Delete action.
                Dim arr(historyInfo.Count - 1) As HistoryManager.ObjectInfo
                historyInfo.CopyTo(arr)

                historyInfo = Nothing

                Dim info As HistoryManager.StoreActionEventArgs

                ' The non-atomic form opens a macro with low priority. It pairs with the EndMacro
                ' form that PasteInstances stores when its own isAtomicAction is False.
                If (isAtomicAction) Then
                    info = New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.Delete, arr)
                Else
                    info = New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.Delete, arr, HistoryManager.StoreType.StartMacro, HistoryManager.PriorityType.Low)
                End If
                ' The history store is reached through the base parent container of
                ' mainSelectedControl, whose Parent must be a GUPanel or the cast throws.
                DirectCast(Util.Components.GetBaseParentContainer(mainSelectedControl).Parent, GUPanel).AdOnStoreAction(info)
            Else
                ' When nothing was copied, the empty list is disposed and the caller receives
                ' Nothing, so callers must check for it.
                If dataToDrop.Elements.Count = 0 Then
                    dataToDrop.Dispose()
                    dataToDrop = Nothing
                End If
            End If

            Return dataToDrop
        End Function

        ''' <summary>
        ''' Builds one record per entry whose control implements IObjectInternal; other controls are
        ''' skipped silently. historyInfo collects delete information only when
        ''' deleteOriginalControls is True.
        ''' </summary>
        Private Shared Sub CopyInstances(ByVal dataDropList As DictionaryEntry(), ByVal mainSelectedControl As Control, ByVal isFirstLevel As Boolean, ByVal dataToDrop As DataDropControls, _
                                         ByRef historyInfo As ArrayList, ByVal deleteOriginalControls As Boolean)
            Dim ctrl As Control
            Dim info As DataDragDropBaseInfo
            For i As Integer = 0 To dataDropList.Length - 1
                ctrl = DirectCast(dataDropList(i).Key, Control)

                ' The interface is looked up by its full type name, case-insensitively, rather
                ' than by a TypeOf test.
                If ctrl.GetType().GetInterface(GetType(IObjectInternal).ToString, True) IsNot Nothing Then
                    Dim data As New AdControlDropInfo()
                    info = DirectCast(ctrl.Tag, DataDragDropBaseInfo)
                    ' A control that does not belong to a class aborts the whole copy. The user is
                    ' warned, records gathered so far are discarded, and the public overload then
                    ' returns Nothing.
                    If info.ClassSerializedValues = String.Empty Then
                        FdMsgBox.Exclamation("L'operazione non può essere eseguita su controlli che non appartengono ad una classe di oggetti.")
                        dataToDrop.Clear()
                        Return
                    End If
                    ' Info holds the control's serialized properties as a string, which
                    ' PasteInstances later passes back to ComponentProperties.DeSerialize.
                    data.Info = ComponentProperties.Serialize(ctrl, False)
                    data.ScreenRectangle = DirectCast(dataDropList(i).Value, Rectangle)
                    data.IsMainDragcontrol = ctrl Is mainSelectedControl
                    data.SourceInfo = info

                    If Not isFirstLevel Then data.ParentName = ctrl.Parent.Name

                    dataToDrop.Elements.Add(data)

                    ' The delete information is taken from the serialized state before the control
                    ' is cleared. IsDeleting tells PasteInstances to keep the original name.
                    If deleteOriginalControls Then
                        historyInfo.Add(HistoryManager.ObjectInfo.GetInfoForDeleteAction(ctrl, data.Info))
                        Util.Components.ClearControlBeforeRemove(ctrl, False)
                        data.IsDeleting = True
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Recreates each record under parent in list order, then stores one Create history action
        ''' for all created controls. Top-level records are placed at their pointer-relative
        ''' location and selected. Nested records go into a container created earlier in the same
        ''' call.
        ''' </summary>
        Public Shared Sub PasteInstances(ByVal dataToDrop As DataDropControls, ByVal parent As IContainer, Optional ByVal isAtomicAction As Boolean = True, Optional ByVal setBringToFront As Boolean = False)
            ' Maps each created control's name to the control, so nested records can find their
            ' container by ParentName. A parent record must therefore come before its children.
            Dim popMap As New Hashtable()
            Dim ctrl As Control = Nothing
            Dim historyInfo As HistoryManager.ObjectInfo() = Nothing
            Dim index As Int32

            Dim container As Control
            Dim mousePosition As Point
            Dim isParent As Boolean
            Dim info As AdControlDropInfo

            For Each info In dataToDrop.Elements

                ' VB string comparison treats Nothing as equal to String.Empty, so records without
                ' a ParentName are top-level.
                isParent = (info.ParentName = String.Empty)
                If isParent Then
                    container = DirectCast(parent, Control)
                Else
                    ' The container must already be in popMap and be a ContainerBase; otherwise
                    ' the cast or the following PointToClient call fails.
                    container = DirectCast(popMap(info.ParentName), ContainerBase)
                End If

                'Verifica se è possibile creare gli elementi grafici.
                mousePosition = container.PointToClient(info.ScreenRectangle.Location)

                ' Skips top-level controls that would lie wholly to the left of or above the
                ' target. Example: a client X of -50 with width 40 gives -10, so the control is
                ' skipped; an X of -30 gives 10, and it is created partly visible.
                If isParent AndAlso (mousePosition.X + info.ScreenRectangle.Width <= 0 OrElse mousePosition.Y + info.ScreenRectangle.Height <= 0) Then
                    Continue For
                End If

                ' The control stays hidden while it is added, registered and deserialized, and is
                ' shown only after its history entry is recorded.
                ctrl = Util.Components.CreateObject(info.SourceInfo.ObjTypeName)

                ctrl.Visible = False
                container.Controls.Add(ctrl)
                DirectCast(container, IObjectInternal).AdControlManager.AddControl(ctrl)
                ctrl.Tag = info.SourceInfo
                ComponentProperties.DeSerialize(ctrl, info.Info)

                ' Keyed by the name restored from the record before any renaming, which is the
                ' name a child's ParentName refers to. Hashtable.Add throws if two records carry
                ' the same name.
                popMap.Add(ctrl.Name, ctrl)
                DirectCast(ctrl, IObjectInternal).AdControlManager.SetControlTabIndex(ctrl)
                ' Recreated containers accept drops, so controls can later be dropped into them.
                If Not ctrl.GetType().GetInterface(GetType(IContainer).ToString, True) Is Nothing Then ctrl.AllowDrop = True

                ' A control without its own context menu takes the target's.
                If ctrl.ContextMenu Is Nothing AndAlso DirectCast(parent, Control).ContextMenu IsNot Nothing Then
                    ctrl.ContextMenu = DirectCast(parent, Control).ContextMenu
                End If

                ' For a top-level record, the main dragged control becomes the container's current
                ' child, while any other record turns multiselect on. Each is then selected and
                ' moved to its drop point.
                If isParent Then
                    If info.IsMainDragcontrol Then
                        DirectCast(container, IContainer).AdChildCurrentControl = ctrl
                    Else
                        parent.AdMultiselect = True
                    End If

                    With DirectCast(ctrl, IObjectInternal)
                        .AdControlManager.IsSelected(ctrl) = True
                    End With
                    ctrl.Location = mousePosition

                    ' Copies get a fresh name built from the class name. Records from a cut
                    ' (IsDeleting) keep their name, since their originals were removed.
                    If Not info.IsDeleting Then
                        With info.SourceInfo
                            ctrl.Name = Util.Components.CreateControlName(container, .ClassName)
                        End With
                    End If

                    ' Sposta in primo piano l'oggetto. 
                    If setBringToFront Then
                        ctrl.BringToFront()
                    End If
                Else
                    ' Nested controls keep their restored name unless
                    ' Util.Components.IsCorrectControlName rejects it.
                    If Not Util.Components.IsCorrectControlName(ctrl, ctrl.Name) Then
                        With DirectCast(ctrl.Tag, DataDragDropBaseInfo)
                            ctrl.Name = Util.Components.CreateControlName(container, .ClassName)
                        End With
                    End If
                End If

                ' The array grows by one per created control: the first pass makes it length 1 at
                ' index 0. Skipped records add nothing.
                ReDim Preserve historyInfo(index)
                historyInfo(index) = HistoryManager.ObjectInfo.GetInfoForCreateAction(ctrl)
                index += 1
                ctrl.Visible = True

                With DirectCast(ctrl, IObject)
                    .AdControlCreationCompleted(False)
                    .AdControlManager.SetControlCreationComplete(ctrl)
                End With
            Next

            ' No history is stored when every record was skipped.
            If historyInfo IsNot Nothing AndAlso historyInfo.Length > 0 Then
                Dim storeInfo As HistoryManager.StoreActionEventArgs

                If (isAtomicAction) Then
                    storeInfo = New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.Create, historyInfo)
                Else
                    ' The non-atomic form closes a macro with high priority, pairing with the
                    ' StartMacro action stored by CopyInstances.
                    storeInfo = New HistoryManager.StoreActionEventArgs(HistoryManager.ActionType.Create, historyInfo, HistoryManager.StoreType.EndMacro, HistoryManager.PriorityType.Hight)
                End If
                ' ctrl is the last control created, and its base parent container's Parent must be
                ' a GUPanel.
                DirectCast(Util.Components.GetBaseParentContainer(ctrl).Parent, GUPanel).AdOnStoreAction(storeInfo)
            End If
        End Sub

#Region "IDisposable Members"

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If (disposing AndAlso Not _isDisposed) Then
                Clear()

                _elements = Nothing
                _isDisposed = True
            End If
        End Sub

#End Region

        ''' <summary>
        ''' One copied control. It holds the serialized properties, the screen bounds at copy time,
        ''' the origin info, whether it was the main dragged control, whether its original was
        ''' deleted, and its parent's name for nested records.
        ''' </summary>
        <Serializable()> Friend Class AdControlDropInfo
            Implements IDisposable

            Private _isDisposed As Boolean = False
            Private _parentName As String
            Private _info As String
            Private _rc As New Rectangle(Nothing, Nothing, Nothing, Nothing)
            Private _isMainDragcontrol As Boolean
            Private _isDeleting As Boolean
            Private _sourceInfo As DataDragDropBaseInfo

            Public Property ParentName() As String
                Get
                    Return _parentName
                End Get
                Set(ByVal value As String)
                    _parentName = value
                End Set
            End Property

            Public Property Info() As String
                Get
                    Return _info
                End Get
                Set(ByVal value As String)
                    _info = value
                End Set
            End Property

            Public Property ScreenRectangle() As Rectangle
                Get
                    Return _rc
                End Get
                Set(ByVal value As Rectangle)
                    _rc = value
                End Set
            End Property

            Public Property IsMainDragcontrol() As Boolean
                Get
                    Return _isMainDragcontrol
                End Get
                Set(ByVal value As Boolean)
                    _isMainDragcontrol = value
                End Set
            End Property

            Public Property IsDeleting() As Boolean
                Get
                    Return _isDeleting
                End Get
                Set(ByVal value As Boolean)
                    _isDeleting = value
                End Set
            End Property

            Public Property SourceInfo() As DataDragDropBaseInfo
                Get
                    Return _sourceInfo
                End Get
                Set(ByVal value As DataDragDropBaseInfo)
                    _sourceInfo = value
                End Set
            End Property
#Region "IDisposable Members"

            Public Sub Dispose() Implements IDisposable.Dispose
                Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub

            Protected Overridable Sub Dispose(ByVal disposing As Boolean)
                If (disposing AndAlso Not _isDisposed) Then
                    _rc = New Rectangle()
                    _info = Nothing
                    _sourceInfo = Nothing
                    _isDisposed = True
                End If
            End Sub

#End Region
        End Class

    End Class
End Namespace
