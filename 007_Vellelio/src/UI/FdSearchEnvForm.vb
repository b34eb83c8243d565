Namespace UI

    ''' <summary>
    ''' Base of the search forms that FdSearchDialog shows (its FdSerchFormType): an FdGridEnvForm,
    ''' whose filter and query components build the search from the bound controls.
    ''' </summary>
    Public Class FdSearchEnvForm
        Inherits FdGridEnvForm

    End Class

End Namespace
