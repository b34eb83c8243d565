' Returns the fixed table and column names of PackagesDeployDettaglio through shared functions
' that need no instance and keep no state. The names match those in the column summaries of
' FdPackagesDeployDettaglio. Each call gives back the same literal, so a renamed column must also
' be changed here.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe di gestione dello schema della tabella PackagesDeployDettaglio 
''' </summary>
Public Class FdPackagesDeployDettaglioSchema
	Public Shared Function GetTableName() As String
		Return "PackagesDeployDettaglio"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	Public Shared Function GetUtilizzoColumnName() As String
		Return "Utilizzo"
	End Function

	Public Shared Function GetPackageColumnName() As String
		Return "Package"
	End Function

	''' <summary>
	''' MnemonicoDatabase is the third key part, after Utilizzo and Package, in the order
	''' FdPackagesDeployDettaglio passes keys to Exists, Read and Find.
	''' </summary>
	Public Shared Function GetMnemonicoDatabaseColumnName() As String
		Return "MnemonicoDatabase"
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
