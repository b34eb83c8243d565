''' <summary>
''' Literal names of UISceltaArticoliPannelli.
''' </summary>
Public Class FdUISceltaArticoliPannelliSchema

    ''' <summary>
    ''' Each getter returns a fixed literal, so the table name and its Pannello column name are
    ''' spelled in one place.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "UISceltaArticoliPannelli"
    End Function

    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"
    End Function

    ''' <summary>
    ''' Descrizione is the same literal that FdArticoliSchema returns for its column of that name.
    ''' </summary>
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function

End Class
