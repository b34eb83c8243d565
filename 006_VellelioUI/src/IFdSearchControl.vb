''' <summary>
''' A field sub-control of FdSearchControl's filter panel (string, date, decimal, boolean): before a
''' search, FdSearchControl asks each one whether its condition is valid.
''' </summary>
Public Interface IFdSearchControl
    Function FdVerifySearchCondition() As Boolean
End Interface
