''' <summary>
''' Shared functions that give the IButton table name and its column names as fixed strings, usable
''' without any instance or loaded table.
''' </summary>
Public Class FdIButtonSchema

    Public Shared Function GetTableName() As String
        Return "IButton"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    ''' <summary>
    ''' CodiceIButton is the column FdIButton looks rows up by, and Individuo is spelled the same as
    ''' the key column FdIndividui looks rows up by.
    ''' </summary>
    Public Shared Function GetCodiceIButtonColumnName() As String
        Return "CodiceIButton"
    End Function

    Public Shared Function GetIndividuoColumnName() As String
        Return "Individuo"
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
