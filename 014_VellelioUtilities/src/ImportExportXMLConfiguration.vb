' Declares the column captions for user name and record count.
Partial Public Class ImportExportXMLConfiguration

#Region " Nomi colonne"

	Friend Const NomeColonna_Utente As String = "Nome Utente"
	Friend Const NomeColonna_Count As String = "Numero Records"

#End Region

End Class
