''' <summary>
''' Returns as fixed strings the table name and each column name of PackagesProvenienzaDLLeEXE. The
''' class is shared-only and holds no state, so callers can refer to names without an
''' FdPackagesProvenienzaDLLeEXE instance or a loaded DataTable. Each literal has the same text as
''' the matching wrapper accessor without its Column suffix.
''' </summary>
Public Class FdPackagesProvenienzaDLLeEXESchema
  Public Shared Function GetTableName() As String
    Return "PackagesProvenienzaDLLeEXE"
  End Function
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  ''' <summary>
  ''' Packages and Nome are the two columns the wrapper's key methods pack, in that order.
  ''' </summary>
  Public Shared Function GetPackagesColumnName() As String
    Return "Packages"
  End Function
  Public Shared Function GetNomeColumnName() As String
    Return "Nome"
  End Function
  Public Shared Function GetPathColumnName() As String
    Return "Path"
  End Function
  Public Shared Function GetControllareColumnName() As String
    Return "Controllare"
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
  ''' The literal is returned exactly as written, leading underscores included.
  ''' </summary>
  Public Shared Function Get__AutoNodoColumnName() As String
    Return "__AutoNodo"
  End Function
End Class
