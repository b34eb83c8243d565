''' <summary>
''' Returns, as shared literals, the vwGruppiDiNegozi view name and the six column names that
''' FdvwGruppiDiNegozi exposes.
''' </summary>
Public Class FdvwGruppiDiNegoziSchema

    Public Shared Function GetTableName() As String

        Return "vwGruppiDiNegozi"

    End Function

    ''' <summary>
    ''' This is the same string as the GruppoDiNegozi name in the schema for the joined individuals
    ''' view.
    ''' </summary>
    Public Shared Function GetGruppoDiNegoziColumnName() As String

        Return "GruppoDiNegozi"

    End Function
    Public Shared Function GetDescrizioneColumnName() As String

        Return "Descrizione"

    End Function
    ''' <summary>
    ''' The last four names repeat in every schema class here.
    ''' </summary>
    Public Shared Function GetUtenteCreazioneColumnName() As String

        Return "UtenteCreazione"

    End Function
    Public Shared Function GetDataCreazioneColumnName() As String

        Return "DataCreazione"

    End Function
    Public Shared Function GetUtenteModificaColumnName() As String

        Return "UtenteModifica"

    End Function
    Public Shared Function GetDataModificaColumnName() As String

        Return "DataModifica"

    End Function

End Class
