' Temporarily removes the event handlers already subscribed to a Control and later restores them,
' using reflection to reach the control's non-public handler list. DetachEvents walks the events
' that TypeDescriptor reports for the control. For each one it finds the key objects held in
' matching fields, reads the delegates stored under those keys, saves them in a HandlerManager
' under the event name and unwires them. AttachEvents later looks those managers up by name and
' wires the same delegates back. DetachEvents must run first, because the name-keyed table it
' fills is the only state the two share.
Imports System.ComponentModel
Imports System.Reflection

Public Class EventsManager
    Implements IDisposable

    Private _obj As Control
    Private _handlerManagers As Hashtable
    Private _isDisposed As Boolean = False

    ''' <summary>
    ''' Holds the delegates taken from one event of one control so the same delegates can be removed
    ''' and added again through that event's EventDescriptor; Wire and UnWire act on every stored
    ''' delegate in array order.
    ''' </summary>
    Private Class HandlerManager
        Private _eventDesc As EventDescriptor
        Private _events() As [Delegate]
        Private _obj As Control

        Public Sub UnWire()
            For i As Integer = 0 To _events.Length - 1
                _eventDesc.RemoveEventHandler(_obj, _events(i))
            Next
        End Sub

        Public Sub Wire()
            For i As Integer = 0 To _events.Length - 1
                _eventDesc.AddEventHandler(_obj, _events(i))
            Next
        End Sub

        Public Sub New(ByVal obj As Control, ByVal desc As EventDescriptor, ByVal aEvent() As [Delegate])
            _eventDesc = desc
            _events = aEvent
            _obj = obj
        End Sub
    End Class

    Private Function GetFlags() As BindingFlags
        Return BindingFlags.Instance Or BindingFlags.Static Or _
               BindingFlags.Public Or BindingFlags.NonPublic Or _
               BindingFlags.IgnoreCase
    End Function

    Private Function GetEventsMethod(ByVal objType As Type) As Reflection.MethodInfo
        Dim m As Reflection.MethodInfo

        m = objType.GetMethod("get_Events", GetFlags())
        If m Is Nothing AndAlso objType.BaseType IsNot Nothing Then
            Return GetEventsMethod(objType.BaseType)
        End If

        Return m
    End Function

    ''' <summary>
    ''' Finds a get_Events method on the control's type or the nearest base type that declares one,
    ''' and invokes it with no arguments to obtain the EventHandlerList; returns Nothing when no
    ''' type up to Object has that getter.
    ''' </summary>
    Private Function GetEvents() As System.ComponentModel.EventHandlerList
        Dim m As Reflection.MethodInfo

        m = GetEventsMethod(_obj.GetType())
        If m Is Nothing Then Return Nothing

        GetEvents = DirectCast(m.Invoke(_obj, New Object() {}), System.ComponentModel.EventHandlerList)
    End Function

    ''' <summary>
    ''' The match compares the whole field name, ignoring case and underscores, with "event" put
    ''' before or after the event name, so "Click" does not match a field such as
    ''' "EventDoubleClick". Base types are searched only when the
    ''' current type has no match at all.
    ''' </summary>
    Private Function GetEventsIDField(ByVal objType As Type, ByVal eventName As String) As Reflection.FieldInfo()
        Dim aFields() As Reflection.FieldInfo = objType.GetFields(GetFlags())
        Dim aRetFields(-1) As Reflection.FieldInfo
        Dim objCurField As Reflection.FieldInfo

        For Each objCurField In aFields
            Dim curName As String = objCurField.Name.ToLower().Replace("_", "")
            Dim evName As String = eventName.ToLower()
            ' Example: a field named EVENT_CLICK becomes eventclick and matches Click through the
            ' first test, while s_clickEvent becomes sclickevent and matches through the third.
            If curName = "event" & evName OrElse curName = evName & "event" OrElse curName = "s" & evName & "event" Then
                ReDim Preserve aRetFields(aRetFields.Length)
                aRetFields(aRetFields.Length - 1) = objCurField
            End If
        Next

        If aRetFields.Length = 0 AndAlso objType.BaseType IsNot Nothing Then
            aRetFields = GetEventsIDField(objType.BaseType, eventName)
        End If

        Return aRetFields
    End Function

    ''' <summary>
    ''' Returns the values of the fields found by GetEventsIDField, in the same order; these values
    ''' are the keys under which the handler list stores the event's delegates, and an empty array
    ''' means no field matched.
    ''' </summary>
    Private Function GetEventID(ByVal eventName As String) As Object()
        Dim aFieldInfo() As Reflection.FieldInfo
        Dim aRetVal(-1) As Object
        Dim objCurField As Reflection.FieldInfo

        aFieldInfo = GetEventsIDField(_obj.GetType(), eventName)

        If aFieldInfo.Length <> 0 Then
            For Each objCurField In aFieldInfo
                ReDim Preserve aRetVal(aRetVal.Length)
                aRetVal(aRetVal.Length - 1) = objCurField.GetValue(_obj)
            Next
        End If

        Return aRetVal
    End Function

    Public Sub New(ByVal obj As Control)
        _obj = obj
        _handlerManagers = New Hashtable
    End Sub

    ''' <summary>
    ''' Returns Nothing when the control has no handler list, when no key field matches the event
    ''' name, or when none of the matching keys has a delegate stored. Otherwise it keeps only the
    ''' non-null entries, so two matching keys where only one has subscribers give a manager with
    ''' one delegate.
    ''' </summary>
    Private Function CreateHandlerManager(ByVal desc As EventDescriptor) As HandlerManager
        Dim aCEvent() As [Delegate]
        Dim objCEvent As [Delegate]
        Dim aObjCode() As Object
        Dim objCode As Object
        Dim eHandlerList As System.ComponentModel.EventHandlerList
        Dim j As Integer

        eHandlerList = GetEvents()

        If eHandlerList Is Nothing Then
            Return Nothing
        End If

        aObjCode = GetEventID(desc.Name)

        If aObjCode.Length = 0 Then
            Return Nothing
        End If

        ReDim aCEvent(-1)

        For j = 0 To aObjCode.Length - 1
            objCode = aObjCode(j)
            objCEvent = eHandlerList(objCode)

            If Not objCEvent Is Nothing Then
                ReDim Preserve aCEvent(aCEvent.Length)
                aCEvent(aCEvent.Length - 1) = objCEvent
            End If
        Next

        If aCEvent.Length = 0 Then
            Return Nothing
        End If

        Return New HandlerManager(_obj, desc, aCEvent)
    End Function

    Public Sub DetachEvents()
        ' An empty name list selects every event, so this detaches all handlers found on the
        ' control.
        DetachEvents(New String() {}, WorkMode.EventOffTheList)
    End Sub
    Public Enum WorkMode
        EventInList = 0
        EventOffTheList = 1
    End Enum

    Public Sub DetachEvents(ByVal eventsNames() As String, _
                            ByVal mode As WorkMode)
        Dim eventDescriptors As EventDescriptorCollection
        Dim eventDescriptor As EventDescriptor
        Dim handlerManager As HandlerManager
        Dim bToBeHandled As Boolean

        eventDescriptors = TypeDescriptor.GetEvents(_obj)

        For Each eventDescriptor In eventDescriptors
            ' A Nothing or empty list selects every event whatever the mode. Names are compared by
            ' Array.IndexOf with exact, case-sensitive matching. Example: {"Click"} with
            ' EventOffTheList selects every event except Click.
            bToBeHandled = eventsNames Is Nothing OrElse eventsNames.Length = 0 OrElse _
                           (mode = WorkMode.EventInList AndAlso Array.IndexOf(eventsNames, eventDescriptor.Name) <> -1) OrElse _
                           (mode = WorkMode.EventOffTheList AndAlso Array.IndexOf(eventsNames, eventDescriptor.Name) = -1)

            If bToBeHandled Then
                handlerManager = CreateHandlerManager(eventDescriptor)

                If Not handlerManager Is Nothing Then
                    ' The manager is stored before unwiring so AttachEvents can restore the same
                    ' delegates. Hashtable.Add throws ArgumentException if this name is already
                    ' stored, so each event can be detached only once per instance.
                    _handlerManagers.Add(eventDescriptor.Name, handlerManager)
                    handlerManager.UnWire()
                End If

                handlerManager = Nothing
            End If
        Next
    End Sub

    Public Sub AttachEvents()
        AttachEvents(New String() {}, WorkMode.EventOffTheList)
    End Sub

    ''' <summary>
    ''' Applies the same selection rule as DetachEvents but rewires only events that have a stored
    ''' manager. Managers stay in the table after wiring, so a second call adds the same delegates
    ''' again.
    ''' </summary>
    Public Sub AttachEvents(ByVal eventsNames() As String, _
                            ByVal mode As WorkMode)
        Dim eventDescriptors As EventDescriptorCollection
        Dim eventDescriptor As EventDescriptor
        Dim handlerManager As HandlerManager
        Dim bToBeHandled As Boolean

        eventDescriptors = TypeDescriptor.GetEvents(_obj)

        For Each eventDescriptor In eventDescriptors
            bToBeHandled = eventsNames Is Nothing OrElse eventsNames.Length = 0 OrElse _
                           (mode = WorkMode.EventInList AndAlso Array.IndexOf(eventsNames, eventDescriptor.Name) <> -1) OrElse _
                           (mode = WorkMode.EventOffTheList AndAlso Array.IndexOf(eventsNames, eventDescriptor.Name) = -1)

            If bToBeHandled Then
                handlerManager = CType(_handlerManagers(eventDescriptor.Name), HandlerManager)

                If Not handlerManager Is Nothing Then
                    handlerManager.Wire()
                End If

                handlerManager = Nothing
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Drops the saved managers and the control reference without calling Wire, so handlers still
    ''' detached at this point stay detached; _isDisposed makes repeated calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' dispose managed resources
            If _isDisposed = False Then
                _handlerManagers.Clear()
                _handlerManagers = Nothing
                _obj = Nothing
                _isDisposed = True
            End If
        End If
    End Sub
End Class
