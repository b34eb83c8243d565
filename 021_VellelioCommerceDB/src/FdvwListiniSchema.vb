''' <summary>
''' Literal names of vwListini.
''' </summary>
Public Class FdvwListiniSchema

    Public Shared Function GetTableName() As String
        Return "vwListini"
    End Function

    Public Shared Function GetListinoColumnName() As String
        Return "Listino"
    End Function

End Class
