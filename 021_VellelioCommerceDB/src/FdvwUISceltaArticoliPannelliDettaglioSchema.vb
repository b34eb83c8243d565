''' <summary>
''' Literal names of vwUISceltaArticoliPannelliDettaglio.
''' </summary>
Public Class FdvwUISceltaArticoliPannelliDettaglioSchema

    Public Shared Function GetTableName() As String
        Return "vwUISceltaArticoliPannelliDettaglio"
    End Function

    ''' <summary>
    ''' Returns the same "Pannello" literal as FdvwUISceltaArticoliPannelliSchema, so both views
    ''' name this column identically.
    ''' </summary>
    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"
    End Function

End Class
