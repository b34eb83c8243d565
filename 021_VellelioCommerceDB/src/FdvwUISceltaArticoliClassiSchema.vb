''' <summary>
''' Literal names of vwUISceltaArticoliClassi.
''' </summary>
Public Class FdvwUISceltaArticoliClassiSchema

    Public Shared Function GetTableName() As String
        Return "vwUISceltaArticoliClassi"
    End Function

End Class
