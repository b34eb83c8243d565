''' <summary>
''' Literal names of vwFornitoriDettaglioTipoRecord.
''' </summary>
Public Class FdvwFornitoriDettaglioTipoRecordSchema

    Public Shared Function GetTableName() As String
        Return "vwFornitoriDettaglioTipoRecord"
    End Function

End Class
