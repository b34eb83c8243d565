''' <summary>
''' Literal names of Parametri.
''' </summary>
Public Class FdParametriSchema

    Public Shared Function GetTableName() As String
        Return "Parametri"
    End Function

End Class
