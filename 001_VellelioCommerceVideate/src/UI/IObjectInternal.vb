' Extends IObjectBase with one more Boolean query and a parameterless completion notification.
Namespace UI

    Public Interface IObjectInternal
        Inherits IObjectBase

#Region "[INTERNAL]"

        ReadOnly Property AdMustVeriFyControlsName() As Boolean

        Sub AdDocumentCreationComplete()

#End Region

    End Interface

End Namespace
