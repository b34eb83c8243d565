''' <summary>
''' Literal names of vwClienti.
''' </summary>
Public Class FdvwClientiSchema

    Public Shared Function GetTableName() As String
        Return "vwClienti"
    End Function

    ''' <summary>
    ''' Conto and Contatto match the literals in FdvwClientiDettaglioSchema.
    ''' </summary>
    Public Shared Function GetContoColumnName() As String
        Return "Conto"
    End Function

    Public Shared Function GetContattoColumnName() As String
        Return "Contatto"
    End Function

    ''' <summary>
    ''' RagioneSociale is the only name in this class that the other schema classes do not share.
    ''' </summary>
    Public Shared Function GetRagioneSocialeColumnName() As String
        Return "RagioneSociale"
    End Function

End Class
