''' <summary>
''' Literal names of vwArticoliBarCodeJoinArticoli.
''' </summary>
Public Class FdvwArticoliBarCodeJoinArticoliSchema

    Public Shared Function GetTableName() As String
        Return "vwArticoliBarCodeJoinArticoli"
    End Function

End Class
