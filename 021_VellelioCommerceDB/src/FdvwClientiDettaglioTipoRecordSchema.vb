''' <summary>
''' Literal names of vwClientiDettaglioTipoRecord.
''' </summary>
Public Class FdvwClientiDettaglioTipoRecordSchema

    Public Shared Function GetTableName() As String
        Return "vwClientiDettaglioTipoRecord"
    End Function

    ''' <summary>
    ''' Matches the DettaglioTipoRecord literal in FdvwClientiDettaglioSchema.
    ''' </summary>
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function

    ''' <summary>
    ''' Sequenza and Tipo are the same strings as in FdvwArticoliDettaglioTipoRecordSchema.
    ''' </summary>
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function

    Public Shared Function GetTipoColumnName() As String
        Return "Tipo"
    End Function

End Class
