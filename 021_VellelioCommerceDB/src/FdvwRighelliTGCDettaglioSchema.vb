''' <summary>
''' Literal names of vwRighelliTGCDettaglio.
''' </summary>
Public Class FdvwRighelliTGCDettaglioSchema

    Public Shared Function GetTableName() As String
        Return "vwRighelliTGCDettaglio"
    End Function

End Class
