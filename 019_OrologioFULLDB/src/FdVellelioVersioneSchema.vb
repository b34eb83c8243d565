''' <summary>
''' Literal names for VellelioVersione. Chiave is the lookup column in FdVellelioVersione, where it is
''' handled as an Integer.
''' </summary>
Public Class FdVellelioVersioneSchema

    ''' <summary>
    ''' Each method here just returns a fixed literal, and nothing in this class checks the names
    ''' against the database, so a typo is not caught here.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "VellelioVersione"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    ''' <summary>
    ''' Only the name is held here and no type information is returned, so this class needs no
    ''' change if the column's type changes.
    ''' </summary>
    Public Shared Function GetChiaveColumnName() As String
        Return "Chiave"
    End Function

    Public Shared Function GetVersioneColumnName() As String
        Return "Versione"
    End Function

    Public Shared Function GetModificatoColumnName() As String
        Return "Modificato"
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
        ' Returns the same literal as the matching method in the other schema classes, so a rename
        ' meant for all tables has to be made in each one.
        Return "__AutoNodo"
    End Function

End Class
