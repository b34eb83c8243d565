' Returns the fixed table and column names of PackagesDeploy through shared, stateless functions.
' These are the same names the column summaries of FdPackagesDeploy cite. Every call returns an
' unchanging literal, so renaming a column in the table means editing its string here.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe di gestione dello schema della tabella PackagesDeploy 
''' </summary>
Public Class FdPackagesDeploySchema
	Public Shared Function GetTableName() As String
		Return "PackagesDeploy"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	''' <summary>
	''' Utilizzo and Package, in this order, form the two-part key that FdPackagesDeploy passes to
	''' Exists, Read and Find.
	''' </summary>
	Public Shared Function GetUtilizzoColumnName() As String
		Return "Utilizzo"
	End Function

	Public Shared Function GetPackageColumnName() As String
		Return "Package"
	End Function

	Public Shared Function GetProvenienzaPathColumnName() As String
		Return "ProvenienzaPath"
	End Function

	Public Shared Function GetPathCacheColumnName() As String
		Return "PathCache"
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
