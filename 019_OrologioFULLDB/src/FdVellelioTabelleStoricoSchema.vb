''' <summary>
''' Literal names for VellelioTabelleStorico. Tabella is the column FdVellelioTabelleStorico looks
''' rows up by.
''' </summary>
Public Class FdVellelioTabelleStoricoSchema

    ''' <summary>
    ''' Shared and stateless, so a name can be read without creating an instance; the string must
    ''' match the database identifier exactly, case included.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "VellelioTabelleStorico"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    ''' <summary>
    ''' Renaming this literal changes the column used to find rows, so it has to agree with the
    ''' stored column name.
    ''' </summary>
    Public Shared Function GetTabellaColumnName() As String
        Return "Tabella"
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
