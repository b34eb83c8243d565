''' <summary>
''' Literal names of vwProduttori.
''' </summary>
Public Class FdvwProduttoriSchema

    Public Shared Function GetTableName() As String
        Return "vwProduttori"
    End Function

End Class
