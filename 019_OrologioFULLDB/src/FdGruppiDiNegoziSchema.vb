''' <summary>
''' Stateless shared functions that return the GruppiDiNegozi table name and its column names as
''' literal strings, so no instance or open table is needed to name a column.
''' </summary>
Public Class FdGruppiDiNegoziSchema

    Public Shared Function GetTableName() As String
        Return "GruppiDiNegozi"
    End Function

    ''' <summary>
    ''' rowguid, in lower case, and the five names from UtenteCreazione down recur with the same
    ''' spelling in the IButton and VellelioTabelleDettaglio schema classes.
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetGruppoDiNegoziColumnName() As String
        Return "GruppoDiNegozi"
    End Function

    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function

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

    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class
