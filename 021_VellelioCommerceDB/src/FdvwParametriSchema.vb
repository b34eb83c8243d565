''' <summary>
''' Literal names of vwParametri.
''' </summary>
Public Class FdvwParametriSchema

    Public Shared Function GetTableName() As String
        Return "vwParametri"
    End Function

End Class
