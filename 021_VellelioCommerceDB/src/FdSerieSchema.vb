''' <summary>
''' Literal names of Serie.
''' </summary>
Public Class FdSerieSchema

    Public Shared Function GetTableName() As String
        Return "Serie"
    End Function

    ''' <summary>
    ''' The table and this column share the literal Serie, so GetTableName and GetSerieColumnName
    ''' return equal strings.
    ''' </summary>
    Public Shared Function GetSerieColumnName() As String
        Return "Serie"
    End Function

    Public Shared Function GetUtilizzoColumnName() As String
        Return "Utilizzo"
    End Function

End Class
