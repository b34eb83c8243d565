''' <summary>
''' Returns the literal name of the Calendario table and of each of its columns through shared
''' functions that need no instance. There is one function per column, in the same order and
''' spelling as the column accessors of FdCalendario. Callers can use these strings to name a table
''' or column, for example in a DataRow indexer or a filter expression, without holding a dataset.
''' The table and its Calendario column share the same name string, so the returned value alone does
''' not show which one was meant.
''' </summary>
Public Class FdCalendarioSchema

    Public Shared Function GetTableName() As String
        Return "Calendario"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetCalendarioColumnName() As String
        Return "Calendario"
    End Function

    Public Shared Function GetNegozioColumnName() As String
        Return "Negozio"
    End Function

    Public Shared Function GetDataColumnName() As String
        Return "Data"
    End Function

    Public Shared Function GetE1ColumnName() As String
        Return "E1"
    End Function

    Public Shared Function GetE2ColumnName() As String
        Return "E2"
    End Function

    Public Shared Function GetE3ColumnName() As String
        Return "E3"
    End Function

    Public Shared Function GetE4ColumnName() As String
        Return "E4"
    End Function

    Public Shared Function GetE5ColumnName() As String
        Return "E5"
    End Function

    Public Shared Function GetE6ColumnName() As String
        Return "E6"
    End Function

    Public Shared Function GetU1ColumnName() As String
        Return "U1"
    End Function

    Public Shared Function GetU2ColumnName() As String
        Return "U2"
    End Function

    Public Shared Function GetU3ColumnName() As String
        Return "U3"
    End Function

    Public Shared Function GetU4ColumnName() As String
        Return "U4"
    End Function

    Public Shared Function GetU5ColumnName() As String
        Return "U5"
    End Function

    Public Shared Function GetU6ColumnName() As String
        Return "U6"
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
