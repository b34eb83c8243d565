' Returns the literal table and column names of PackagesDettaglio through shared functions with no
' instance or state. The names match those in the column summaries of FdPackagesDettaglio. Each
' function returns the same constant string on every call, so the names must be kept in step with
' the table by hand.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe di gestione dello schema della tabella PackagesDettaglio 
''' </summary>
Public Class FdPackagesDettaglioSchema
	Public Shared Function GetTableName() As String
		Return "PackagesDettaglio"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	Public Shared Function GetUtilizzoDatabaseColumnName() As String
		Return "UtilizzoDatabase"
	End Function

	Public Shared Function GetPackageColumnName() As String
		Return "Package"
	End Function

	''' <summary>
	''' Progressivo is the third key part, after UtilizzoDatabase and Package. It is the only key
	''' part that FdPackagesDettaglio types as Integer in its typed Exists, Read and Find overloads.
	''' </summary>
	Public Shared Function GetProgressivoColumnName() As String
		Return "Progressivo"
	End Function

	Public Shared Function GetSequenzaColumnName() As String
		Return "Sequenza"
	End Function

	Public Shared Function GetPathColumnName() As String
		Return "Path"
	End Function

	Public Shared Function GetSolutionColumnName() As String
		Return "Solution"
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
