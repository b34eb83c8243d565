''' <summary>
''' Literal names of Articoli.
''' </summary>
Public Class FdArticoliSchema

    ''' <summary>
    ''' Each getter returns a fixed literal; Produttore and Articolo are also the strings
    ''' FdMagazzinoMovimentiSchema returns for its two columns of the same names.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "Articoli"
    End Function

    Public Shared Function GetProduttoreColumnName() As String
        Return "Produttore"
    End Function

    Public Shared Function GetArticoloColumnName() As String
        Return "Articolo"
    End Function

    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function

End Class
