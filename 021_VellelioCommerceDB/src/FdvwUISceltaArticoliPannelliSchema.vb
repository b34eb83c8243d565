''' <summary>
''' Literal names of vwUISceltaArticoliPannelli.
''' </summary>
Public Class FdvwUISceltaArticoliPannelliSchema

    ''' <summary>
    ''' Each accessor returns a fixed literal that must match the view's names exactly, so renaming
    ''' the view or a column means editing the literal here.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "vwUISceltaArticoliPannelli"
    End Function

    ''' <summary>
    ''' The dettaglio schema returns the same literal.
    ''' </summary>
    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"
    End Function

    Public Shared Function GetProprietaColumnName() As String
        Return "Proprieta"
    End Function

    Public Shared Function GetStartupColumnName() As String
        Return "Startup"
    End Function

    Public Shared Function GetUtilizzoColumnName() As String
        Return "Utilizzo"
    End Function

End Class
