' Supplies the SpoolMailRicevute table name and its column names as literal strings from stateless
' shared functions. Its columns are those of SpoolMailRicevuteGeneriche without Tipologia,
' MailInBytes, Status, UtenteProcessato and DataProcessato, in the same relative order.
Imports Vellelio.Data
Imports System.Data.OleDb

''' <summary>
''' Classe che definisce lo schema della tabella (nomi e lunghezza colonne).
''' C'è un unico metodo per la tabella e uno per ogni colonna.
''' </summary>
Public Class FdSpoolMailRicevuteSchema

    Public Shared Function GetTableName() As String
        Return "SpoolMailRicevute"
    End Function
    ''' <summary>
    ''' The lowercase rowguid is kept in both the literal and the method name GetrowguidColumnName.
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    ''' <summary>
    ''' FdSpoolMailRicevute keys Exists, Read and Find on ID alone, which is typed Decimal in its
    ''' Read and Find overloads.
    ''' </summary>
    Public Shared Function GetIDColumnName() As String
        Return "ID"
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
    ''' The literal keeps both leading underscores, and the method name keeps them after Get.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
