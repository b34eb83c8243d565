Imports Vellelio.Commerce.Videate.Common.Enums
Imports Vellelio.Commerce.Videate.Common.NotifyValueChanged
Imports Vellelio.Commerce.Videate.ComponentModel.Component

Namespace UI

    ''' <summary>
    ''' Implementers must also supply every member of IObjectInternal and IObjectBase.
    ''' </summary>
    Public Interface IObject
        Inherits IObjectInternal

#Region "[PUBLIC]"

        ''' <summary>
        ''' Carries the same NotifyValueChangedEventArgs type that AdOnNotifyValueChanged accepts,
        ''' so that argument can be raised unchanged.
        ''' </summary>
        Event AdNotifyValueChanged(ByVal sender As Object, ByVal e As NotifyValueChangedEventArgs)

#Region "[PROPERTY]"

        Property AdAllowedResizeDirections() As ResizeDirection
        ''' <summary>
        ''' Vertical and horizontal drag are separate flags, so each axis can be allowed alone.
        ''' </summary>
        Property AdAllowVDrag() As Boolean
        Property AdAllowHDrag() As Boolean
        Property AdDrawContainerGrabHandle() As Boolean

#End Region

#Region "[FUNCTION]"

        Sub AdEnableNotifyMessage()
        Sub AdOnNotifyValueChanged(ByVal e As NotifyValueChangedEventArgs)

#End Region

#End Region

#Region "[INTERNAL]"

#Region "[FUNCTION]"

        ''' <summary>
        ''' Though grouped as internal, these members are public to any holder of an IObject, since
        ''' Visual Basic interface members take no access modifier.
        ''' </summary>
        Sub AdClearControlBeforeDispose()
        Sub AdControlAddedToContainer()
        Sub AdControlCreationCompleted(ByVal isCreatingDocument As Boolean)

#End Region

#End Region

    End Interface

End Namespace
