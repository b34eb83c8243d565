' Declares what a container exposes: a current child Control, a multiselect flag, a control-added
' hook and a setter for a name-check flag.
Imports System.Windows.Forms

Namespace UI

    Public Interface IContainer

#Region "[PUBLIC]"

        Property AdChildCurrentControl() As Control
        Sub AdOnControlAdded(ByVal e As ControlEventArgs)
        Property AdMultiselect() As Boolean

#End Region

#Region "[INTERNAL]"

        Sub AdSetMustVeriFyControlsNameFlag(ByVal value As Boolean)

#End Region

    End Interface

End Namespace
