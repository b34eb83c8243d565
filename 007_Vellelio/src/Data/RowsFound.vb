Namespace Data

    ''' <summary>
    ''' Row counts that callers compare with the Integer returned by FdTable.Load and FdView.Load.
    ''' </summary>
    Public Enum RowsFound
        None = 0
        One = 1
    End Enum

End Namespace
