''' <summary>
''' Returns as shared constant strings the SharePointSiti table name and its column names, usable
''' without an instance. The class has no state. Each literal has the same text as a wrapper column
''' accessor without its Column suffix.
''' </summary>
Public Class FdSharePointSitiSchema
  Public Shared Function GetTableName() As String
    Return "SharePointSiti"
  End Function
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  ''' <summary>
  ''' Sito and AmbienteDiEsecuzione are, in this order, the two values the wrapper's key methods
  ''' pack.
  ''' </summary>
  Public Shared Function GetSitoColumnName() As String
    Return "Sito"
  End Function
  Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
    Return "AmbienteDiEsecuzione"
  End Function
  ''' <summary>
  ''' Sequenza is listed like any other column and is not part of the key.
  ''' </summary>
  Public Shared Function GetSequenzaColumnName() As String
    Return "Sequenza"
  End Function
  Public Shared Function GetDescrizioneColumnName() As String
    Return "Descrizione"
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
