' Returns the SpoolMailRicevuteGeneriche table name and its column names as constant strings from
' shared functions, which keep no state and need no instance. Its columns are those of
' SpoolMailRicevute plus Tipologia, MailInBytes, Status, UtenteProcessato and DataProcessato, and
' they match the column properties exposed by FdSpoolMailRicevuteGeneriche.
Imports Vellelio.Data
Imports System.Data.OleDb

''' <summary>
''' Classe che definisce lo schema della tabella (nomi e lunghezza colonne).
''' C'è un unico metodo per la tabella e uno per ogni colonna.
''' </summary>
Public Class FdSpoolMailRicevuteGenericheSchema

    Public Shared Function GetTableName() As String
        Return "SpoolMailRicevuteGeneriche"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    ''' <summary>
    ''' FdSpoolMailRicevuteGeneriche passes ID alone to Exists, Read and Find, as a one-element key
    ''' array.
    ''' </summary>
    Public Shared Function GetIDColumnName() As String
        Return "ID"
    End Function
    Public Shared Function GetTipologiaColumnName() As String
        Return "Tipologia"
    End Function
    Public Shared Function GetServerNomeColumnName() As String
        Return "ServerNome"
    End Function
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    Public Shared Function GetMittenteColumnName() As String
        Return "Mittente"
    End Function
    Public Shared Function GetDestinatarioColumnName() As String
        Return "Destinatario"
    End Function
    Public Shared Function GetSoggettoColumnName() As String
        Return "Soggetto"
    End Function
    Public Shared Function GetTestoColumnName() As String
        Return "Testo"
    End Function
    ''' <summary>
    ''' FdSpoolMailRicevuteGeneriche also reaches this column through SetMailInBytesByString and
    ''' GetMailInBytesInString, so its value passes as a string through the base SetByString and
    ''' GetInString.
    ''' </summary>
    Public Shared Function GetMailInBytesColumnName() As String
        Return "MailInBytes"
    End Function
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
    End Function
    Public Shared Function GetUtenteProcessatoColumnName() As String
        Return "UtenteProcessato"
    End Function
    Public Shared Function GetDataProcessatoColumnName() As String
        Return "DataProcessato"
    End Function
    ''' <summary>
    ''' The four audit columns and __AutoNodo close each schema class here, with the same spelling
    ''' in every table.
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
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
