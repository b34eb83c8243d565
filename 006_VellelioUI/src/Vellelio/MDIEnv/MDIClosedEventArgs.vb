Namespace Global.Vellelio.MDIEnv

''' <summary>
''' A form shown through Forms.ShowMDI has closed: its parent form, its type and how it closed.
''' </summary>
Public Class MDIClosedEventArgs
    Inherits EventArgs

    Private _parent As Form
    Private _type As Type
    Private _dialogResult As DialogResult

    Public Sub New(ByVal parent As Form, ByVal type As Type, ByVal dialogResult As DialogResult)
        _parent = parent
        _type = type
        _dialogResult = dialogResult
    End Sub

    Public ReadOnly Property Parent() As Form
        Get
            Return _parent
        End Get
    End Property

    Public ReadOnly Property Type() As Type
        Get
            Return _type
        End Get
    End Property

    Public ReadOnly Property DialogResult() As DialogResult
        Get
            Return _dialogResult
        End Get
    End Property

End Class

''' <summary>
''' Click of a button of the MDI shell's toolbar (myToolbar), with the parameters handed to
''' myToolbarButton.PerformClick for the form it opens.
''' </summary>
Public Class ToolbarButtonClickEventArgs
    Inherits EventArgs

    Private _button As Vellelio.UI.myToolbarButton
    Private _params As Object

    Public Sub New(ByVal button As Vellelio.UI.myToolbarButton, ByVal params As Object)
        _button = button
        _params = params
    End Sub

    Public ReadOnly Property Button() As Vellelio.UI.myToolbarButton
        Get
            Return _button
        End Get
    End Property

    Public ReadOnly Property Params() As Object
        Get
            Return _params
        End Get
    End Property

End Class

End Namespace
