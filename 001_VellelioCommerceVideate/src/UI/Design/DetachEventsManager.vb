' Removes event handlers from an object by reading the handler list that component classes keep
' behind an Events property, so the original delegates are not needed. For each event reported by
' TypeDescriptor, Create looks up that list and the key stored in a field named after the event.
' When a delegate is registered under that key, UnWire removes it through the event's descriptor.
' Events named as undetachable are left wired.
Imports System
Imports System.ComponentModel
Imports System.Reflection

Namespace UI.Design
    Public Class DetachEventsManager

        Private _eventDesc As EventDescriptor
        Private _event As [Delegate]

        ''' <summary>
        ''' Finds the getter of an Events property, such as the one System.ComponentModel.Component
        ''' defines, walking up the base types until one declares it. Returns Nothing when none
        ''' does.
        ''' </summary>
        Private Shared Function GetEventsMethod(ByVal objType As Type) As MethodInfo
            Dim getEvents As MethodInfo = objType.GetMethod("get_Events", All)

            If getEvents Is Nothing AndAlso Not objType.BaseType Is Nothing Then
                getEvents = GetEventsMethod(objType.BaseType)
            End If
            Return getEvents

        End Function

        Private Shared Function GetEvents(ByVal obj As Object) As EventHandlerList
            Dim eventsGetter As MethodInfo = GetEventsMethod(obj.GetType())

            If eventsGetter Is Nothing Then
                Return Nothing
            Else
                Return DirectCast(eventsGetter.Invoke(obj, Nothing), EventHandlerList)
            End If
        End Function

        ''' <summary>
        ''' The event key is read from a field named Event plus the event name, so a Click event
        ''' looks for EventClick. The field is searched up the hierarchy and matched
        ''' case-insensitively.
        ''' </summary>
        Private Shared Function GetEventIDField(ByVal objType As Type, ByVal eventName As String) As FieldInfo
            Dim evID As FieldInfo = objType.GetField("Event" & eventName, All)
            If evID Is Nothing AndAlso Not objType.BaseType Is Nothing Then
                evID = GetEventIDField(objType.BaseType, eventName)
            End If
            Return evID
        End Function

        Private Shared Function GetEventID(ByVal obj As Object, ByVal eventName As String) As Object
            Dim getEventField As FieldInfo = GetEventIDField(obj.GetType(), eventName)
            If getEventField Is Nothing Then
                Return Nothing
            Else
                Return getEventField.GetValue(obj)
            End If
        End Function

        Private Shared ReadOnly Property All() As BindingFlags
            Get
                Return BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.[Public] Or BindingFlags.NonPublic
            End Get
        End Property

        Private Sub UnWire(ByVal obj As Object)

            _eventDesc.RemoveEventHandler(obj, Me._event)

        End Sub

        Private Sub New(ByVal desc As EventDescriptor, ByVal aEvent As [Delegate])
            _eventDesc = desc
            Me._event = aEvent
        End Sub

        Private Shared Function Create(ByVal obj As Object, ByVal desc As EventDescriptor) As DetachEventsManager

            Dim events As EventHandlerList = GetEvents(obj)

            If events Is Nothing Then
                Return Nothing
            End If

            Dim id As Object = GetEventID(obj, desc.Name)

            If id Is Nothing Then
                Return Nothing
            End If

            ' The stored delegate may combine several handlers, so removing it detaches them all
            ' at once. An event with no handler, no key field or no Events property yields Nothing
            ' and is skipped.
            Dim aevent As [Delegate] = events(id)

            If aevent Is Nothing Then
                Return Nothing
            End If

            Return New DetachEventsManager(desc, aevent)

        End Function

        Public Shared Sub DetachEvents(ByVal obj As Object)
            DetachEvents(obj, New String(-1) {})
        End Sub

        Public Shared Sub DetachEvents(ByVal obj As Object, ByVal undetachableEvents As String())
            Dim eventDescs As EventDescriptorCollection = TypeDescriptor.GetEvents(obj)
            For Each eventDesc As EventDescriptor In eventDescs

                ' Passing Nothing for the exclusion list detaches nothing. An empty array, which
                ' the one-argument overload passes, detaches every event found.
                If Not undetachableEvents Is Nothing Then
                    If Array.IndexOf(undetachableEvents, eventDesc.Name) = -1 Then
                        Dim detach As DetachEventsManager = Create(obj, eventDesc)

                        If Not detach Is Nothing Then detach.UnWire(obj)
                    End If
                End If

            Next
        End Sub
    End Class
End Namespace
