' Declares read-only state queried without arguments: three Boolean flags and the
' Design.ControlManager instance in use.
Namespace UI

    Public Interface IObjectBase
#Region "[PUBLIC]"

#Region "[PROPERTY]"

        ReadOnly Property AdIsAmbientCreationComplete() As Boolean
        ReadOnly Property AdIsDesigneMode() As Boolean
        ReadOnly Property AdIsTabOrderActive() As Boolean
        ReadOnly Property AdControlManager() As Design.ControlManager

#End Region

#End Region

    End Interface

End Namespace
