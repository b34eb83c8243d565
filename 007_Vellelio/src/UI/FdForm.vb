Namespace UI

    ''' <summary>
    ''' Base of the framework's non-modal forms (FdEnvForm, FdDataForm, FdLogForm): FdFormBase
    ''' as it is.
    ''' </summary>
    Public Class FdForm
        Inherits FdFormBase

    End Class

End Namespace
