' Returns the SpoolMailDettaglio table name and each of its column names as fixed literal strings
' from shared functions, which keep no state and need no instance. Each literal equals its method
' name without the leading Get and the trailing ColumnName.
Imports Vellelio.Data
Imports System.Data.OleDb

''' <summary>
''' Classe che definisce lo schema della tabella (nomi e lunghezza colonne).
''' C'è un unico metodo per la tabella e uno per ogni colonna.
''' </summary>
Public Class FdSpoolMailDettaglioSchema

    Public Shared Function GetTableName() As String
        Return "SpoolMailDettaglio"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    ''' <summary>
    ''' FdSpoolMailDettaglio passes ID and Progressivo together, in that order, as the key to
    ''' Exists, Read and Find.
    ''' </summary>
    Public Shared Function GetIDColumnName() As String
        Return "ID"
    End Function
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetPathENomeOriginaleColumnName() As String
        Return "PathENomeOriginale"
    End Function
    Public Shared Function GetDatiColumnName() As String
        Return "Dati"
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
    ''' <summary>
    ''' The literal keeps both leading underscores.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
