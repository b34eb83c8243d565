Namespace UI

    ''' <summary>
    ''' Base of the framework's modal dialogs (FdDataModalForm): FdFormBase as it is; the derived
    ''' dialogs are shown with ShowDialog.
    ''' </summary>
    Public Class FdModalForm
        Inherits FdFormBase

    End Class

End Namespace
