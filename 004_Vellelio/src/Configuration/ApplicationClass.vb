Namespace Configuration

	Partial Public Class ApplicationClass
		Private _configurationDatabase As Vellelio.Data.FdDatabase
		Private _configurationDataset As dbTables

		Friend ReadOnly Property ConfigurationDatabase As Vellelio.Data.FdDatabase
			Get
				Return _configurationDatabase
			End Get
		End Property

		Friend ReadOnly Property ConfigurationDataset As dbTables
			Get
				Return _configurationDataset
			End Get
		End Property


		''' <summary>
		''' Setting the language also calls User.SetLingua, so assigning the current code again
		''' still runs it.
		''' </summary>
		Friend Property LanguageUsed As String
			Get
				Return User.Language
			End Get
			Set(value As String)
				User.Language = value
				User.SetLingua()
			End Set
		End Property
		Friend ReadOnly Property IsDialectedConfiguration As Boolean
			Get
				' Every provider except SQL Server counts as dialected.
				Return ConfigurationDatabase.Settings.Provider <> Vellelio.Data.FdDatabase.DbProviders.SqlServer
			End Get
		End Property
		''' <summary>
		''' Up means a user name has been set; an empty name counts as not up.
		''' </summary>
		Friend ReadOnly Property CurrentConfigurationDatabaseIsUp As Boolean
			Get
				Return User.Name <> ""
			End Get
		End Property
	End Class

End Namespace
