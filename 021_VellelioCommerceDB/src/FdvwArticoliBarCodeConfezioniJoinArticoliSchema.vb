''' <summary>
''' Literal names of vwArticoliBarCodeConfezioniJoinArticoli.
''' </summary>
Public Class FdvwArticoliBarCodeConfezioniJoinArticoliSchema

    Public Shared Function GetTableName() As String
        Return "vwArticoliBarCodeConfezioniJoinArticoli"
    End Function

End Class
