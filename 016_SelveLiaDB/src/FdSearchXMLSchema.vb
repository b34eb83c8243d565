''' <summary>
''' Gives the SearchXML table name and its column names as constant strings from shared functions.
''' The class holds no state, so callers need no FdSearchXML instance. Each literal matches the name
''' of a wrapper column accessor without its Column suffix.
''' </summary>
Public Class FdSearchXMLSchema
  Public Shared Function GetTableName() As String
    Return "SearchXML"
  End Function
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  ''' <summary>
  ''' Utente, UtilizzoDatabase, NomeTabella and Contesto are, in this order, the four values the
  ''' wrapper's key methods pack.
  ''' </summary>
  Public Shared Function GetUtenteColumnName() As String
    Return "Utente"
  End Function
  Public Shared Function GetUtilizzoDatabaseColumnName() As String
    Return "UtilizzoDatabase"
  End Function
  Public Shared Function GetNomeTabellaColumnName() As String
    Return "NomeTabella"
  End Function
  Public Shared Function GetContestoColumnName() As String
    Return "Contesto"
  End Function
  ''' <summary>
  ''' Dati is returned here like the other columns even though it is not one of the key columns.
  ''' </summary>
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
  Public Shared Function Get__AutoNodoColumnName() As String
    Return "__AutoNodo"
  End Function
End Class
