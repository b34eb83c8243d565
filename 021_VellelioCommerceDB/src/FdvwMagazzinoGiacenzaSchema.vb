''' <summary>
''' Literal names of vwMagazzinoGiacenza.
''' </summary>
Public Class FdvwMagazzinoGiacenzaSchema

    ''' <summary>
    ''' Returns a fixed literal on every call, like each accessor here, so renaming the view or
    ''' column means editing the literal.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "vwMagazzinoGiacenza"
    End Function

    Public Shared Function GetGiacenzaInizialeColumnName() As String
        Return "GiacenzaIniziale"
    End Function

    Public Shared Function GetEntrateColumnName() As String
        Return "Entrate"
    End Function

    Public Shared Function GetUsciteColumnName() As String
        Return "Uscite"
    End Function

End Class
