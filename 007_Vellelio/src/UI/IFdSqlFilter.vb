Imports Vellelio.Data

Namespace UI
    ''' <summary>
    ''' Exposes filter items and adds the filter to a given FdCommand.
    ''' </summary>
    Public Interface IFdSqlFilter

#Region " Properties "

        ReadOnly Property FdSqlFilterItems() As FdSqlFilter.FdSqlFilterItemCollection

#End Region

#Region " Methods "

        Sub FdAddSqlFilter(ByVal command As FdCommand)

#End Region

    End Interface
End Namespace
