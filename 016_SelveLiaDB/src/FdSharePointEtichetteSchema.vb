''' <summary>
''' Provides the SharePointEtichette table name and its column names as constant strings from shared
''' functions, so callers can name columns without a wrapper instance. The class keeps no state.
''' Each literal is the name of a wrapper column accessor with the Column suffix removed.
''' </summary>
Public Class FdSharePointEtichetteSchema
  Public Shared Function GetTableName() As String
    Return "SharePointEtichette"
  End Function
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  ''' <summary>
  ''' Tick is the single value the wrapper's key methods use for lookups.
  ''' </summary>
  Public Shared Function GetTickColumnName() As String
    Return "Tick"
  End Function
  Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
    Return "AmbienteDiEsecuzione"
  End Function
  Public Shared Function GetTabellaColumnName() As String
    Return "Tabella"
  End Function
  Public Shared Function GetCartellaColumnName() As String
    Return "Cartella"
  End Function
  Public Shared Function GetSerieColumnName() As String
    Return "Serie"
  End Function
  Public Shared Function GetNumeroColumnName() As String
    Return "Numero"
  End Function
  ''' <summary>
  ''' Parametri is returned like the other non-key columns. Nothing in the wrapper's key methods
  ''' refers to it.
  ''' </summary>
  Public Shared Function GetParametriColumnName() As String
    Return "Parametri"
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
  ''' The string is returned exactly as written, with both leading underscores kept.
  ''' </summary>
  Public Shared Function Get__AutoNodoColumnName() As String
    Return "__AutoNodo"
  End Function
End Class
