''' <summary>
''' Literal names of ClientiDettaglio.
''' </summary>
Public Class FdClientiDettaglioSchema

    ''' <summary>
    ''' Each getter returns a fixed literal, so callers share one spelling of the ClientiDettaglio
    ''' table name and of its Cliente and Progressivo columns.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "ClientiDettaglio"
    End Function

    Public Shared Function GetClienteColumnName() As String
        Return "Cliente"
    End Function

    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function

End Class
