''' <summary>
''' Literal names of FornitoriDettaglio.
''' </summary>
Public Class FdFornitoriDettaglioSchema

    ''' <summary>
    ''' Both getters return fixed literals, so the table name and the Fornitore column name are
    ''' spelled in one place.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "FornitoriDettaglio"
    End Function

    Public Shared Function GetFornitoreColumnName() As String
        Return "Fornitore"
    End Function

End Class
