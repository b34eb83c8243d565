' Exposes the configuration database and dataset held in private fields, and derives a few
' settings from them and from Env. Writing LanguageUsed stores the code in Env first, then hands
' it to Language.Change, so the translation cache follows the new language.
Namespace Configuration

	Partial Public Class ApplicationClass
		Private _configurationDatabase As Vellelio.Data.FdDatabase
		Private _configurationDataset As SelveLia.DB.FdDataset

		Friend ReadOnly Property ConfigurationDatabase As Vellelio.Data.FdDatabase
			Get
				Return _configurationDatabase
			End Get
		End Property

		Friend ReadOnly Property ConfigurationDataset As SelveLia.DB.FdDataset
			Get
				Return _configurationDataset
			End Get
		End Property


		''' <summary>
		''' Setting the language also calls Language.Change, so assigning the current code again
		''' still runs it.
		''' </summary>
		Friend Property LanguageUsed As String
			Get
				Return Env.LanguageUsed
			End Get
			Set(value As String)
				Env.LanguageUsed = value
				' Passes persistent False, so the user's saved language rows are not updated here.
				Language.Change(Env.LanguageUsed, False)
			End Set
		End Property
		Friend ReadOnly Property IsDialectedConfiguration As Boolean
			Get
				' True for every connection type other than SqlClient.
				Return ConfigurationDatabase.ConnectionType <> Vellelio.Data.FdDatabase.ConnectionTypes.SqlClient
			End Get
		End Property
		Friend ReadOnly Property CurrentConfigurationDatabaseIsUp As Boolean
			Get
				' Counts as up whenever Env holds a non-empty user name; the getter itself does
				' not query the database.
				Return Env.User.Name <> ""
			End Get
		End Property
	End Class

End Namespace
