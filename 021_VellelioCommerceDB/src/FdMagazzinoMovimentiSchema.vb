''' <summary>
''' Literal names of MagazzinoMovimenti.
''' </summary>
Public Class FdMagazzinoMovimentiSchema

    ''' <summary>
    ''' Each getter returns a fixed literal; Produttore and Articolo match the strings
    ''' FdArticoliSchema returns for its columns.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "MagazzinoMovimenti"
    End Function

    Public Shared Function GetProduttoreColumnName() As String
        Return "Produttore"
    End Function

    Public Shared Function GetArticoloColumnName() As String
        Return "Articolo"
    End Function

    ''' <summary>
    ''' Data is the only name here that FdArticoliSchema does not also return.
    ''' </summary>
    Public Shared Function GetDataColumnName() As String
        Return "Data"
    End Function

End Class
