' Returns the fixed table and column names of PackagesPermessiProgrammi through shared, stateless
' functions. The names match the column summaries of FdPackagesPermessiProgrammi. Each call gives
' back the same literal, so a renamed column must be renamed here too.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe di gestione dello schema della tabella PackagesPermessiProgrammi 
''' </summary>
Public Class FdPackagesPermessiProgrammiSchema
	Public Shared Function GetTableName() As String
		Return "PackagesPermessiProgrammi"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	''' <summary>
	''' Applicazione and Utente, in this order, make up the key array that
	''' FdPackagesPermessiProgrammi hands to Exists, Read and Find; Permetti is not part of that
	''' key.
	''' </summary>
	Public Shared Function GetApplicazioneColumnName() As String
		Return "Applicazione"
	End Function

	Public Shared Function GetUtenteColumnName() As String
		Return "Utente"
	End Function

	Public Shared Function GetPermettiColumnName() As String
		Return "Permetti"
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
