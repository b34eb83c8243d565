''' <summary>
''' Supplies, as shared functions, the fixed name of the vwCalendario view and of each of its
''' columns, so callers can refer to them without an instance or repeated literals. Each function
''' returns only its literal, and the set of column names matches the columns that FdvwCalendario
''' exposes.
''' </summary>
Public Class FdvwCalendarioSchema

    ''' <summary>
    ''' Returns the view name, which is kept apart from the column names that follow.
    ''' </summary>
    Public Shared Function GetTableName() As String

        Return "vwCalendario"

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
    ''' <summary>
    ''' E1 to E6 and U1 to U6 are returned as bare names, with no prefix and no table qualifier.
    ''' </summary>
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
    ''' <summary>
    ''' These four creation and modification names are the same strings in every schema class here,
    ''' so a name on its own does not tell which view it came from.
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
