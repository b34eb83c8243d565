Imports Vellelio.Commerce.Videate.Util

Namespace UI.Design
''' <summary>
''' This class provides the support for the Undo/Redo mechanism
''' </summary>
Public Class HistoryManager : Implements IDisposable

    'This field point to the document current state. That is the
    'number of operation stored in the undo stack without considering
    'the redo because we can't undo a redo operation
    Private _docUnmodifiedState As Integer
    ''' <summary>
    ''' Rises by one per standalone action or completed macro, and is set back from stored entries
    ''' on Undo and Redo. IsDocumentModified compares it with _docUnmodifiedState.
    ''' </summary>
    Private _docCurrentState As Integer

    'When the user press the Undo button we pop an acion from
    'the undo stack and push it into the redo stack
    Private _undoStack As Stack
    'See the previous statement...
    Private _redoStack As Stack

    'this store the reference to the window which we want to render undo/redo
    Private _workingArea As ContainerBase

    ''' <summary>
    ''' Point a the last dosument state with the undo stack
    ''' </summary>
    Public Sub SetDocumentUnmodified()
        ' Call after saving, so that the current counter becomes the clean point.
        _docUnmodifiedState = _docCurrentState
    End Sub

    ''' <summary>
    ''' Check if the document has been changed, so it must be saved before it is closed
    ''' </summary>
    Public Function IsDocumentModified() As Boolean
        ' Example: saved at 3, one Undo gives 2 and the document reads as modified, then Redo
        ' gives 3 again and it reads as unmodified.
        Return (_docCurrentState <> _docUnmodifiedState)
    End Function

    ''' <summary>
    ''' The current document state is changed (increased) by an action only if the storeMode is equal to None or EndMacro,
    ''' otherwise nothing is changed
    ''' </summary>
    Private Sub UpdateCurrentDocState(ByVal value As Integer, ByVal storeMode As HistoryManager.StoreType)
        ' StartMacro and ContinueMacro leave the counter alone, so a whole macro counts as one
        ' step: at 4, StartMacro, ContinueMacro and EndMacro end at 5.
        Select Case storeMode
            Case StoreType.EndMacro, StoreType.None
                _docCurrentState = value
        End Select
    End Sub

    Public ReadOnly Property CanUndo() As Boolean
        Get
            ' Counts stack entries, each a whole macro list, so one Undo reverts a complete macro.
            Return (_undoStack.Count > 0)
        End Get
    End Property
    Public ReadOnly Property CanRedo() As Boolean
        Get
            Return (_redoStack.Count > 0)
        End Get
    End Property

    ''' <summary>
    ''' Both stacks start empty and both counters at 0, so a new manager reads as unmodified.
    ''' workingArea is used unchecked by every Undo and Redo.
    ''' </summary>
    Public Sub New(ByVal workingArea As ContainerBase)
        'we need a valid workingArea
        _workingArea = workingArea

        'Create the Undo/Redo stacks
        _undoStack = New Stack
        _redoStack = New Stack
    End Sub

    ''' <summary>
    ''' Struct used to store the info relative to some action
    ''' </summary>
    Public Structure StoredInfo

        ''' <summary>
        ''' This is a value type, so copies made by passing it or by For Each are independent. A
        ''' change only counts on the copy that is then stored.
        ''' </summary>
        Public Action As HistoryManager.ActionType
        Public PriorityInMacro As HistoryManager.PriorityType
        Public ObjectsInfo() As ObjectInfo

        'it stores the number of the document state of the action 
        'who generate this info inside the stack
        Friend CurrentDocState As Integer

        ''' <summary>
        ''' Ignores the instance it is called on and CurrentDocState. Compares Action and
        ''' PriorityInMacro by value and ObjectsInfo element by element by reference. Both arrays
        ''' must be non-Nothing.
        ''' </summary>
        Public Function IsEqual(ByVal st1 As StoredInfo, ByVal st2 As StoredInfo) As Boolean
            Dim superIsEqual As Boolean = (st1.ObjectsInfo.Length = st2.ObjectsInfo.Length)

            Dim i As Integer
            While superIsEqual AndAlso i <= st1.ObjectsInfo.Length - 1
                superIsEqual = (st1.ObjectsInfo(i) Is st2.ObjectsInfo(i))
                i += 1
            End While

            Return (st1.Action = st2.Action AndAlso st1.PriorityInMacro = st2.PriorityInMacro AndAlso _
                    superIsEqual)
        End Function

        ''' <summary>
        ''' Unlike the overload above, ValueType.Equals compares every field, CurrentDocState
        ''' included, and compares the ObjectsInfo arrays by reference rather than by element.
        ''' </summary>
        Public Function IsEqual(ByVal st2 As StoredInfo) As Boolean
            Return Me.Equals(st2)
        End Function

    End Structure

    ''' <summary>
    ''' Struct used to store the info relative to some ohject
    ''' </summary>
    Public Class ObjectInfo : Implements IDisposable

        ''' <summary>
        ''' One control's part of an entry. Each instance is consumed and disposed once when its
        ''' entry is replayed, so it must not be shared between entries.
        ''' </summary>
        Private _objectName As String
        Private _propertyName As String
        Private _propertyValue As Object

        Private _isDisposed As Boolean
        Private _containerName As String
        Private _sourceInfo As DataDragDropBaseInfo

        Public Property ObjectName() As String
            Get
                Return _objectName
            End Get
            Set(ByVal Value As String)
                _objectName = Value
            End Set
        End Property
        Public Property SourceInfo() As DataDragDropBaseInfo
            Get
                Return _sourceInfo
            End Get
            Set(ByVal Value As DataDragDropBaseInfo)
                _sourceInfo = Value
            End Set
        End Property

        Public Property PropertyName() As String
            Get
                Return _propertyName
            End Get
            Set(ByVal Value As String)
                _propertyName = Value
            End Set
        End Property
        Public Property PropertyValue() As Object
            Get
                Return _propertyValue
            End Get
            Set(ByVal Value As Object)
                _propertyValue = Value
            End Set
        End Property
        Public Property ContainerName() As String
            Get
                Return _containerName
            End Get
            Set(ByVal Value As String)
                _containerName = Value
            End Set
        End Property
        ''' <summary>
        ''' Return an ObjectInfo istance to cache the control location
        ''' </summary>
        Public Shared Function GetInfoForChangeLocationAction(ByVal control As Control) _
            As HistoryManager.ObjectInfo

            'Create a new ObjectInfo to return
            Dim ret As New HistoryManager.ObjectInfo

            'Store the current name and location of the control
            ret.ObjectName = control.Name
            ' The control must have a parent, because Parent.Name is read unchecked. The same
            ' holds for the size, create and delete helpers.
            ret.ContainerName = control.Parent.Name
            ret.PropertyValue = control.Location

            Return ret

        End Function

        ''' <summary>
        ''' Return an ObjectInfo istance to cache the control Size
        ''' </summary>
        Public Shared Function GetInfoForChangeSizeAction(ByVal control As Control) _
            As HistoryManager.ObjectInfo

            'Create a new ObjectInfo to return
            Dim ret As New HistoryManager.ObjectInfo

            'Store the current name and size of the control
            ret.ObjectName = control.Name
            ret.ContainerName = control.Parent.Name
            ret.PropertyValue = control.Size

            Return ret

        End Function

        ''' <summary>
        ''' Return an ObjectInfo array of elements to the SetProperty action
        ''' </summary>
        Public Shared Function GetInfoForSetPropertyAction(ByVal control As Control, _
                    ByVal propertyName As String, ByVal propertyValue As Object) As HistoryManager.ObjectInfo
            'Create a new ObjectInfo to return
            Dim ret As New HistoryManager.ObjectInfo

            'Update all item of the array
            ret.ObjectName = control.Name
            ret.PropertyName = propertyName

            ' Images are stored as a clone because Dispose on this info disposes an IDisposable
            ' PropertyValue, and the control must keep its own image. Image is abstract, so
            ' IsSubclassOf is True for every actual image.
            If Not propertyValue Is Nothing AndAlso propertyValue.GetType().IsSubclassOf(GetType(Image)) Then
                ret.PropertyValue = FdIO.CloneByBinarySerialization(propertyValue)
            Else
                ret.PropertyValue = propertyValue
            End If

            Return ret

        End Function

        ''' <summary>
        ''' Return an ObjectInfo array of elements to the deleting actions
        ''' </summary>
        Public Shared Function GetInfoForDeleteAction(ByVal control As Control, _
                Optional ByVal propertyValues As String = Nothing) As HistoryManager.ObjectInfo

            'Create a new ObjectInfo to return
            Dim ret As New ObjectInfo

            'Copy all properties of the control to the restore and then, delete it
            ret = New ObjectInfo
            ret.ObjectName = control.Name
            ret.ContainerName = control.Parent.Name
            ' Tag must hold a DataDragDropBaseInfo or Nothing, otherwise the cast throws.
            ' Restoring the control later needs its ObjTypeName.
            ret.SourceInfo = CType(control.Tag, DataDragDropBaseInfo)

            ' A serialized string supplied by the caller is used instead of serializing the
            ' control.
            If propertyValues Is Nothing Then
                ret.PropertyValue = Serialization.ComponentProperties.Serialize(control, False)
            Else
                ret.PropertyValue = propertyValues
            End If

            Return ret

        End Function

        ''' <summary>
        ''' Return an ObjectInfo structured array to cache all the control inside the container
        ''' </summary>
        Public Shared Function GetInfoArrayForDeleteAction(ByVal currentControl As Control) _
                As HistoryManager.ObjectInfo()

            'Create a temporary array to hold the completed arraylist
            Dim arr(0) As ObjectInfo
            ' Pre-order: each control comes before its descendants, e.g. [panel, child A, A's
            ' children, child B]. Restoring relies on this, since a child's container must already
            ' exist to be found by name.
            arr(0) = GetInfoForDeleteAction(currentControl)

            'Add all control to the list, so first delete all current container children...
            If Not currentControl.GetType.GetInterface(GetType(IContainer).FullName, True) Is Nothing Then
                For Each childControl As Control In currentControl.Controls

                    If Not childControl.GetType.GetInterface(GetType(IObjectInternal).FullName, True) Is Nothing Then
                        Dim componetInfoArray() As ObjectInfo = GetInfoArrayForDeleteAction(childControl)
                        ' Grows the array by the child's count and copies the child's list to the
                        ' tail, keeping pre-order.
                        ReDim Preserve arr(arr.Length + componetInfoArray.Length - 1)
                        Array.Copy(componetInfoArray, 0, arr, arr.Length - componetInfoArray.Length, componetInfoArray.Length)
                    End If

                Next
            End If

            Return arr

        End Function

        ''' <summary>
        ''' Usually we need only the name of the control to undo the creation of a control
        ''' but we create a constructor with all type of informations, if needed
        ''' </summary>
        Public Shared Function GetInfoForCreateAction(ByVal control As Control) As HistoryManager.ObjectInfo

            'Create a new ObjectInfo to return
            Dim ret As New HistoryManager.ObjectInfo

            'Store the current name and location of the control
            ret.ObjectName = control.Name
            ret.ContainerName = control.Parent.Name

            Return ret
        End Function

#Region "Release Functions"

        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

            If disposing Then
                If Not _isDisposed Then

                    'clean up managed resources
                    'What do we have ?
                    'Simple type string
                    'Boxed
                    _sourceInfo = Nothing
                    _objectName = Nothing
                    _propertyName = Nothing
                    _containerName = Nothing

                    ' Only images are disposed here, which is why images are stored and
                    ' assigned as clones.
                    If TypeOf _propertyValue Is Image Then
                        CType(_propertyValue, IDisposable).Dispose()
                    End If
                    _propertyValue = Nothing

                    ' Set only when disposing, so later calls do nothing. Dispose(False) releases
                    ' nothing.
                    _isDisposed = True

                End If

            End If

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Action context class
    ''' </summary>
    Public Class StoreActionEventArgs : Inherits EventArgs

        Private _storeMode As StoreType
        Public ReadOnly Property StoreMode() As StoreType
            Get
                Return _storeMode
            End Get
        End Property

        Private _info As HistoryManager.StoredInfo
        Public ReadOnly Property Info() As HistoryManager.StoredInfo
            Get
                Return _info
            End Get
        End Property

        ''' <summary>
        ''' CurrentDocState stays 0 here; AddElements sets it when the entry is stored.
        ''' </summary>
        Friend Sub New(ByVal action As HistoryManager.ActionType, ByVal info() As ObjectInfo, _
                    ByVal storeMode As HistoryManager.StoreType, ByVal priorityInMacro As HistoryManager.PriorityType)
            _info.Action = action
            _info.ObjectsInfo = info
            _info.PriorityInMacro = priorityInMacro
            _storeMode = storeMode
        End Sub

        ''' <summary>
        ''' Defaults to a standalone action with Low priority.
        ''' </summary>
        Friend Sub New(ByVal action As HistoryManager.ActionType, ByVal info() As ObjectInfo)
            'calls the normal constructor
            Me.New(action, info, StoreType.None, PriorityType.Low)
        End Sub

    End Class

    ''' <summary>
    ''' Manage the macro mode storing the info
    ''' </summary>
    Public Enum StoreType As Integer
        ''' <summary>
        ''' Do not use macro mode, that is do a simple action that must be stored
        ''' </summary>
        None

        ''' <summary>
        ''' Create a new structure to store info
        ''' </summary>
        StartMacro

        ''' <summary>
        ''' Add info to the last store structure
        ''' </summary>
        ContinueMacro

        ''' <summary>
        ''' Add info to the last store structure and close the macro
        ''' </summary>
        EndMacro
    End Enum

    ''' <summary>
    ''' Manage the priority of storing action
    ''' </summary>
    Public Enum PriorityType As Integer
        ''' <summary>
        ''' The order of these values matters: AddElements keeps each macro list sorted highest
        ''' first, and BackToPrevious swaps Low and Hight when moving an entry between stacks.
        ''' </summary>
        Low
        Medium
        Hight
    End Enum

    Public Enum ActionType As Short
        Create
        Delete

        'to change property
        ChangeLocation
        ChangeSize

        'to change other properties (without location and size)
        SetProperty
    End Enum

#Region "Core History methods"

#Region "Add info to the stack"

    'this is the generic function to turn info to the stack...
    'depending on StoreMode it can store info by leaving a macro 'block' open or close
    Private Sub AddElements(ByVal stack As Stack, _
                ByVal info As HistoryManager.StoredInfo, ByVal storeMode As HistoryManager.StoreType)

        'To store the document state before the action
        info.CurrentDocState = _docCurrentState

        'if we don't use the macro and if we start a new macro we add a new
        'ArrayList to the Stack, otherwise the info struct can be inserted into
        'the last ( it's a class ! ) arraylist store inside the stack
        If storeMode = StoreType.None OrElse storeMode = StoreType.StartMacro Then

            'Define a new Arraylist and add the ContainerStatus structure
            Dim arr As New ArrayList
            ' info is a structure copy; the CurrentDocState set above is the pre-action counter
            ' that a later Undo restores.
            arr.Add(info)

            'Add the ArrayList to the Stack
            stack.Push(arr)

        ElseIf storeMode = StoreType.ContinueMacro OrElse storeMode = StoreType.EndMacro Then

            'get the last inserted arraylist
            Dim arr As ArrayList = CType(stack.Peek, ArrayList)

            'search for the right position
            Dim added As Boolean

            ' Appends to whatever list is on top, so ContinueMacro or EndMacro on an empty stack
            ' throws from Peek.
            For i As Integer = 0 To arr.Count - 1
                ' Inserts before the first lower-priority entry, so equal priorities keep their
                ' arrival order: [Hight, Low] plus Medium gives [Hight, Medium, Low].
                If info.PriorityInMacro > (CType(arr(i), StoredInfo)).PriorityInMacro Then
                    arr.Insert(i, info) : added = True
                    Exit For
                End If
            Next

            'check is the item has already added
            If Not added Then arr.Add(info)

        End If

    End Sub

    Private Shared Sub DisposeStackEntries(ByVal stack As Stack)
        For Each arr As ArrayList In stack
            For Each entry As StoredInfo In arr
                If Not entry.ObjectsInfo Is Nothing Then
                    For Each objInfo As ObjectInfo In entry.ObjectsInfo
                        If Not objInfo Is Nothing Then objInfo.Dispose()
                    Next
                End If
            Next
        Next
    End Sub

    'Add an element to the undo stack, by default it will leave the macro open
    Public Sub AddUndoInfo(ByVal info As HistoryManager.StoredInfo, ByVal storeMode As HistoryManager.StoreType)
        'Disable the redo state
        DisposeStackEntries(_redoStack)
        _redoStack.Clear()

        'add info and advance
        AddElements(_undoStack, info, storeMode)
        ' Any new action discards the redo history, which is cleared above. The counter rises only
        ' for None and EndMacro.
        UpdateCurrentDocState(_docCurrentState + 1, storeMode)
    End Sub

#End Region

    'Clear all internal stacks
    Public Sub Clear()
        'Clear Undo/Redo stacks
        _undoStack.Clear()
        _redoStack.Clear()

        'Delete the able/unable flag for the undo/redo actions
        _docCurrentState = 0
        ' Both counters are reset together, so after Clear the document reads as unmodified.
        _docUnmodifiedState = 0
    End Sub

    ''' <summary>
    ''' Call only when CanUndo is True, because Pop throws InvalidOperationException on an empty
    ''' stack. Redo likewise needs CanRedo.
    ''' </summary>
    Public Sub Undo()
        'Undo and move to the previous document state
        BackToPrevious(_undoStack, _redoStack)
    End Sub

    Public Sub Redo()
        'Redo and move to the previous document state
        BackToPrevious(_redoStack, _undoStack)
    End Sub

    'generic procedure to restore the previous state
    Private Sub BackToPrevious(ByVal stackPreviousStatus As Stack, ByVal stackCurrentStatus As Stack)

        'get all info are stored onto the top of the stack
        Dim poppedInfo As ArrayList = CType(stackPreviousStatus.Pop, ArrayList)
        ' Each popped entry is replayed, and a new entry describing the state it replaced is
        ' pushed on the other stack, so the same code serves Undo and Redo. The old ObjectInfo
        ' instances are disposed as they are consumed.
        Dim currentInfo As StoredInfo

        Dim newActionType As HistoryManager.ActionType
        Dim newStoreType As HistoryManager.StoreType
        Dim newPriorityType As HistoryManager.PriorityType
        Dim currDocState As Integer

        Dim objectArray() As ObjectInfo
        Dim currentControl() As Control = Nothing
        Dim selectedControlCount As Integer
        Dim containerName As String = String.Empty

        Dim tempContainer As Control = Nothing
        Dim tempControl As Control

        'Clear all selection of the base container
        _workingArea.AdControlManager.ClearSelectionFlags(_workingArea, _workingArea, True)
        ' Name checking is off while entries are replayed and controls are recreated under their
        ' stored names. It is switched back on after the loop.
        _workingArea.AdSetMustVerifyControlsNameFlag(False)

        Dim modifiedControlCounter As Integer
        Dim newControlCounter As Integer

        For Each currentInfo In poppedInfo

            currentControl = New Control(currentInfo.ObjectsInfo.Length - 1) {}
            objectArray = New ObjectInfo(currentInfo.ObjectsInfo.Length - 1) {}

            ' Swapping Low and Hight reverses the priority order when the entries are re-sorted on
            ' the other stack, so what ran last in one direction runs first in the other. Medium
            ' keeps its place.
            Select Case currentInfo.PriorityInMacro
                Case PriorityType.Hight
                    newPriorityType = PriorityType.Low
                Case PriorityType.Low
                    newPriorityType = PriorityType.Hight
                Case Else
                    newPriorityType = currentInfo.PriorityInMacro
            End Select

            'ONLY IF THE POPPED INFO IS THE FIRST OF A MACRO HISTORY INFO
            'RESTORE THE DOC STATE TO THE PREVIOUS ONE
            If poppedInfo.Count = 1 Then
                ' The macro shape is rebuilt: a single entry stays standalone, the first entry
                ' opens a new list on the other stack, and the last one closes it.
                newStoreType = StoreType.None
            ElseIf currentInfo.Equals(poppedInfo(0)) Then
                newStoreType = StoreType.StartMacro
            ElseIf currentInfo.Equals(poppedInfo(poppedInfo.Count - 1)) Then
                newStoreType = StoreType.EndMacro
            Else
                newStoreType = StoreType.ContinueMacro
            End If
            ' This is the stored pre-action counter. Example: an action took the counter from 4 to
            ' 5. Undo pushes an entry carrying 5 and sets 4; Redo pushes one carrying 4 and sets
            ' 5.
            currDocState = currentInfo.CurrentDocState

            Select Case currentInfo.Action
                Case ActionType.ChangeLocation
                    For modifiedControlCounter = 0 To currentInfo.ObjectsInfo.Length - 1
                        ' Each control must still exist under its stored name. Its current
                        ' location is captured before the stored one is applied.
                        Dim component As ObjectInfo = currentInfo.ObjectsInfo(modifiedControlCounter)

                        'Get the current control
                        currentControl(modifiedControlCounter) = Components.FindControlByName(_workingArea, component.ObjectName)
                        'Save the current status before restoring old value
                        objectArray(modifiedControlCounter) = ObjectInfo.GetInfoForChangeLocationAction(currentControl(modifiedControlCounter))

                        'assign the value
                        currentControl(modifiedControlCounter).Location = CType(component.PropertyValue, Point)

                        ' The consumed info is disposed; its replacement is in objectArray.
                        component.Dispose()
                        component = Nothing
                    Next
                    newActionType = ActionType.ChangeLocation
                Case ActionType.ChangeSize
                    For modifiedControlCounter = 0 To currentInfo.ObjectsInfo.Length - 1
                        Dim component As ObjectInfo = currentInfo.ObjectsInfo(modifiedControlCounter)

                        'Get the current control
                        currentControl(modifiedControlCounter) = Components.FindControlByName(_workingArea, component.ObjectName)
                        objectArray(modifiedControlCounter) = ObjectInfo.GetInfoForChangeSizeAction(currentControl(modifiedControlCounter))

                        'assign the value
                        currentControl(modifiedControlCounter).Size = CType(component.PropertyValue, Size)

                        component.Dispose()
                        component = Nothing
                    Next
                    newActionType = ActionType.ChangeSize
                Case ActionType.Create
                    'Delete the control and all his children from the designer, without be stored
                    tempContainer = Nothing
                    tempControl = Nothing
                    ' Nothing here leaves the selection to the container handling below instead of
                    ' SelectControls.
                    currentControl = Nothing

                    Dim containerArray As New ArrayList
                    Dim containerNameArray As New Collections.Specialized.StringCollection

                    'collect all containers into a stringcollection obj
                    'after that, removing the controls, we'll check for empty containers and 
                    'in that case we'll remove the handle of the container
                    For newControlCounter = 0 To currentInfo.ObjectsInfo.Length - 1
                        Dim component As ObjectInfo = currentInfo.ObjectsInfo(newControlCounter)

                        'Get the actual control to delete
                        tempControl = Components.FindControlByName(_workingArea, component.ObjectName)

                        ' A control whose container was already processed in this entry is
                        ' skipped, since removing its parent takes it along. This relies on
                        ' parents preceding their children.
                        If Not containerNameArray.Contains(component.ContainerName) Then _
                            containerArray.Add(tempControl)

                        ' Delete info is captured before ClearControlBeforeRemove, so a Redo
                        ' rebuilds the control with its current properties.
                        objectArray(newControlCounter) = ObjectInfo.GetInfoForDeleteAction(tempControl)

                        'clean up a control instance before deletion
                        Components.ClearControlBeforeRemove(tempControl, False)

                        containerNameArray.Add(component.ObjectName)

                        'do the dispose on the current objectInfo object
                        component.Dispose()
                        component = Nothing

                    Next newControlCounter

                    'for each control try to pick parent container and remove it
                    'using the IObjectInternal interface methods to properly remove also
                    'from the "main window" object
                    For Each tempControl In containerArray

                        ' Parent is read first because Controls.Remove sets it to Nothing.
                        tempContainer = tempControl.Parent

                        DirectCast(tempControl, IObjectInternal).AdControlManager.RemoveControl(tempControl)
                        tempControl.Parent.Controls.Remove(tempControl)
                        tempControl.Dispose()
                        tempControl = Nothing

                    Next  'tempControl


                    'now if the parent container have other controls in it, select the last one, 
                    'notifying this event to the container ... few section lines above indeed,
                    'we've removed all object related to the original parent !
                    '
                    'in example : if a datagrid was deleted we've "undone" the insertion
                    'removing all columns and the datagrid itself ... so before the action
                    'the grid was on "master detail" mode ! This is detected here !
                    If tempContainer.Controls.Count > 0 Then
                        ' tempContainer is the parent of the last removed control. If it still has
                        ' children, its last child is selected; otherwise the container itself is.
                        CType(tempContainer, IContainer).AdChildCurrentControl = _
                                tempContainer.Controls(tempContainer.Controls.Count - 1)
                        _workingArea.AdControlManager.SelectControl(CType(tempContainer, IContainer).AdChildCurrentControl, True, False)
                    Else
                        _workingArea.AdControlManager.SelectControl(tempContainer, True, False)
                    End If


                    newActionType = ActionType.Delete
                    containerNameArray = Nothing
                    containerArray = Nothing
                Case ActionType.Delete
                    'Create new controls and put them into the right container
                    tempContainer = Nothing
                    currentControl = Nothing
                    selectedControlCount = 0
                    containerName = String.Empty

                    For newControlCounter = 0 To currentInfo.ObjectsInfo.Length - 1
                        Dim component As ObjectInfo = currentInfo.ObjectsInfo(newControlCounter)

                        Dim newControl As Control

                        'first control to add ?
                        If tempContainer Is Nothing OrElse Not tempContainer.Name = component.ContainerName Then _
                            tempContainer = Components.FindControlByName(_workingArea, component.ContainerName)

                        ' A container name that is not found falls back to the working area.
                        If tempContainer Is Nothing Then tempContainer = _workingArea

                        ' Only controls placed in the first container used are collected for
                        ' selection.
                        If containerName = String.Empty Then containerName = tempContainer.Name

                        'Create the control
                        newControl = Components.CreateObject(component.SourceInfo.ObjTypeName)

                        'Restore all property of the control
                        newControl.Tag = component.SourceInfo

                        ' Hidden while it is added and deserialized, and shown once its properties
                        ' are restored.
                        newControl.Visible = False
                        'Add the control to the Parent
                        tempContainer.Controls.Add(newControl)
                        _workingArea.AdControlManager.AddControl(newControl)

                        'Save the array
                        If tempContainer.Name = containerName Then
                            ReDim Preserve currentControl(selectedControlCount)
                            currentControl(selectedControlCount) = newControl
                            selectedControlCount += 1
                        End If

                        ' Properties are restored after the control is parented. The create info
                        ' taken below therefore records the name the restored control ends up
                        ' with.
                        Serialization.ComponentProperties.DeSerialize(newControl, CStr(component.PropertyValue))

                        DirectCast(newControl, IObjectInternal).AdControlManager.UpdateMaxTabIndex(newControl.Parent, newControl.TabIndex)

                        'Set dragDrop property to the right value
                        If Not newControl.GetType().GetInterface(GetType(IContainer).ToString, True) Is Nothing Then
                            newControl.AllowDrop = True
                        End If

                        newControl.Visible = True

                        'First set the ContextMenu to the control
                        If newControl.ContextMenu Is Nothing AndAlso Not newControl.Parent.ContextMenu Is Nothing Then
                            ' A control without its own context menu takes its parent's.
                            newControl.ContextMenu = newControl.Parent.ContextMenu
                        End If

                        'And then, call the dynamic docking 
                        objectArray(newControlCounter) = ObjectInfo.GetInfoForCreateAction(newControl)
                        DirectCast(newControl, IObject).AdControlCreationCompleted(False) 'sets the property control creation completed

                        'We must set the flags ControlCreated to true
                        _workingArea.AdControlManager.SetControlCreationComplete(newControl)

                        'do the dispose on the current objectInfo object
                        component.Dispose()
                        component = Nothing
                    Next

                    newActionType = ActionType.Create
                Case ActionType.SetProperty
                    'set the value into the property
                    For modifiedControlCounter = 0 To currentInfo.ObjectsInfo.Length - 1
                        Dim component As ObjectInfo = currentInfo.ObjectsInfo(modifiedControlCounter)

                        'Take the current control to undo
                        currentControl(modifiedControlCounter) = Components.FindControlByName(_workingArea, component.ObjectName)

                        'If currentControl is Nothing then the property to restore is a baseContainer property
                        If currentControl(modifiedControlCounter) Is Nothing Then

                            ' A name that is not found is taken as a property of the working area
                            ' itself. The property must be public on the runtime type, or
                            ' GetProperty returns Nothing.
                            objectArray(modifiedControlCounter) = ObjectInfo.GetInfoForSetPropertyAction(_workingArea, _
                                                component.PropertyName, _workingArea.GetType. _
                                                GetProperty(component.PropertyName).GetValue(_workingArea, Nothing))

                            'assign the previous state to the property 
                            _workingArea.GetType.GetProperty(component.PropertyName).SetValue(_workingArea, component.PropertyValue, Nothing)

                            'Clear all selection of the base container
                            _workingArea.AdControlManager.ClearSelectionFlags(_workingArea, _workingArea, True)

                            'call the OnPropertyObjectsChanged event of the parent window
                            CType(_workingArea.Parent, GUPanel).AdOnPropertyObjectsChanged(_workingArea)

                        Else 'not BaseGroup

                            ' The current value is captured for the opposite stack before the
                            ' stored one is applied.
                            objectArray(modifiedControlCounter) = ObjectInfo.GetInfoForSetPropertyAction(currentControl(modifiedControlCounter), _
                                                component.PropertyName, currentControl(modifiedControlCounter).GetType. _
                                            GetProperty(component.PropertyName).GetValue(currentControl(modifiedControlCounter), Nothing))

                            ' Assigning a clone keeps the control's image separate from the stored
                            ' one, which is disposed just below.
                            If Not component.PropertyValue Is Nothing AndAlso component.PropertyValue.GetType.IsSubclassOf(GetType(Image)) Then
                                'assign the previous state to the property, cloning the image due to avoid GDI errors
                                currentControl(modifiedControlCounter).GetType.GetProperty(component.PropertyName).SetValue( _
                                    currentControl(modifiedControlCounter), FdIO.CloneByBinarySerialization(component.PropertyValue), Nothing)
                            Else
                                'assign the previous state to the property 
                                currentControl(modifiedControlCounter).GetType.GetProperty(component.PropertyName).SetValue( _
                                    currentControl(modifiedControlCounter), component.PropertyValue, Nothing)
                            End If

                        End If

                        component.Dispose()
                        component = Nothing
                    Next
                    If Array.IndexOf(currentControl, Nothing) >= 0 Then currentControl = Nothing

                    newActionType = ActionType.SetProperty
            End Select

            ' currentInfo is a copy; it is rewritten to describe the state just replaced and
            ' pushed as a new entry.
            currentInfo.ObjectsInfo = objectArray
            currentInfo.PriorityInMacro = newPriorityType

            'change the state properties
            currentInfo.Action = newActionType

            AddElements(stackCurrentStatus, currentInfo, newStoreType)

            ' The counter moves only on a standalone entry or on the last entry of a macro.
            UpdateCurrentDocState(currDocState, newStoreType)

        Next currentInfo

        _workingArea.AdSetMustVerifyControlsNameFlag(True)

        ' The selection reflects only the last entry replayed, and is skipped when that entry
        ' cleared it.
        If Not currentControl Is Nothing Then _workingArea.AdControlManager.SelectControls(currentControl)

        'clean the selected space
        _workingArea.Refresh()

        'finally set the info to the forms objects
        poppedInfo = Nothing
        currentControl = Nothing

    End Sub

    ''' <summary>
    ''' Clean the actual object from memory
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        ' Stored ObjectInfo values are released without Dispose. The stacks become Nothing, so no
        ' other member may be used afterwards.
        _redoStack.Clear()
        _redoStack = Nothing
        _undoStack.Clear()
        _undoStack = Nothing

        _workingArea = Nothing

    End Sub

#End Region

End Class
End Namespace
