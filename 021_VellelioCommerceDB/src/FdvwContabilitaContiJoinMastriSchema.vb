''' <summary>
''' Literal names of vwContabilitaContiJoinMastri.
''' </summary>
Public Class FdvwContabilitaContiJoinMastriSchema

    Public Shared Function GetTableName() As String
        Return "vwContabilitaContiJoinMastri"
    End Function

    ''' <summary>
    ''' Descrizione and DescrizioneMastro are separate literals. Each getter returns its string with
    ''' no lookup.
    ''' </summary>
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function

    Public Shared Function GetDescrizioneMastroColumnName() As String
        Return "DescrizioneMastro"
    End Function

End Class
