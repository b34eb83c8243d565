''' <summary>
''' Holds the table name SharePointSitiDettaglio and the names of its ten columns as shared
''' functions. Each returns a fixed string literal and needs no instance, table or database.
''' </summary>
Public Class FdSharePointSitiDettaglioSchema

    Public Shared Function GetTableName() As String
        ' The same literal comes back on every call. It is written here, not read from FdDataset,
        ' so a rename there needs a matching edit here.
        Return "SharePointSitiDettaglio"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function


    Public Shared Function GetSitoColumnName() As String
        Return "Sito"
    End Function


    Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
        Return "AmbienteDiEsecuzione"
    End Function


    Public Shared Function GetTabellaColumnName() As String
        Return "Tabella"
    End Function


    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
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
