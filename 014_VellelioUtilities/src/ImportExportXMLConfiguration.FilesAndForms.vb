' Moves search configuration records between a system database and XML files, and opens the
' Windows Forms dialogs around that work. Export loads records through db.SearchXML.Load with a
' filter and writes db.DataSet to the chosen file, while ReadFileXML fills a caller's dataset from
' a file. The ShowExportForm and ShowImportForm overloads connect through
' DatabaseFunctions.ConnectSQLDBSystem, turning a trust flag into an authentication type, then
' hand the connection to a modal form and dispose of it. OpenExportFile and OpenImportFile ask for
' a path, start in the shared DefaultDirectory when needed and return String.Empty on cancel.
Imports System.Windows.Forms
Imports SelveLia.DB
Imports Vellelio.Configuration

Partial Public Class ImportExportXMLConfiguration

	''' <summary>
	''' Returns True when ReadXml succeeds; on any exception it shows an error box, whatever
	''' silentMode is, and returns False.
	''' </summary>
	Friend Shared Function ReadFileXML(ByRef dst As FdDataset, fileName As String, silentMode As Boolean) As Boolean

		Try

			dst.ReadXml(fileName)
			Return True

		Catch ex As Exception

			MsgBox.Error(Nothing, "Errore nella lettura del file di configurazione" & Shortcut.TraApici(fileName, "'", "'", True) & _
						 Shortcut.CrLfDoppio & ex.Message, False)
			Return False

		End Try

	End Function

	Public Shared Function WriteFileXML(db As SelveLia.DB.AdDBSelveLia, filter As String, fileName As String, silentMode As Boolean) As Boolean

		Try

			' The dataset is written only when Load reports success; the False branch is reported
			' to the user as having no records to export.
			If db.SearchXML.Load(filter) Then

				db.DataSet.WriteXml(fileName)
				' silentMode hides only the success message; the warning and error boxes still
				' appear.
				If Not silentMode Then
					MsgBox_Fatto.AutoSize = True
					MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Esportazione della configurazione XML sul file") & Shortcut.CrLf & Shortcut.TraApici(fileName, "'", "'", True) & Shortcut.CrLf & Shortcut.Traduci("eseguita con successo."))
				End If
				Return True

			Else
				MsgBox_Fatto.AutoSize = True
				MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Non sono presenti record di configurazione XML da esportare sul file") & Shortcut.CrLf & Shortcut.TraApici(fileName, "'", "'", True), False)
				Return False
			End If

		Catch ex As Exception

			MsgBox_Fatto.AutoSize = True
			MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Errore nell'esportazione della configurazione XML sul file") & Shortcut.CrLf & Shortcut.TraApici(fileName, "'", "'", True) & Shortcut.CrLfDoppio & ex.Message, False)
			Return False

		End Try

	End Function

	''' <summary>
	''' Sub overload chosen by a String() argument: it builds the filter from a list of user names
	''' and shows a wait window while loading and writing, returning nothing to the caller.
	''' </summary>
	Friend Shared Sub WriteFileXML(db As SelveLia.DB.AdDBSelveLia, sourceUsers As String(), fileName As String, silentMode As Boolean)

		Dim wait As New UI.WaitStandaloneClass

		Try

			Dim filter As String = ""
			' Each name goes through Shortcut.TraApici with single-quote delimiters and the terms
			' are joined by " OR ", so two users give "Utente = <first> OR Utente = <second>"; an
			' empty array leaves the filter as "".
			For t = 0 To sourceUsers.Length - 1
				If t <> 0 Then
					filter &= " OR "
				End If
				filter &= "Utente = " & Shortcut.TraApici(sourceUsers(t), "'", "'", True)
			Next

			' Shown before Load so the window covers both the query and the file write.
			wait.Show(Nothing, "Esportazione in corso", "Esportazione delle configurazioni in corso...", 500, False, False, False, False)

			If db.SearchXML.Load(filter) Then

				db.DataSet.WriteXml(fileName)
				wait.Close(True)
				If Not silentMode Then
					MsgBox.Information(Nothing, "Esportazione della configurazione XML sul file" & Shortcut.TraApici(fileName, "'", "'", True) & "eseguita con successo.")
				End If

			Else
				wait.Close(True)
				MsgBox.Warning(Nothing, "Non sono presenti record di configurazione XML da esportare sul file" & Shortcut.TraApici(fileName, "'", "'", True), False)
			End If

			' Close is also called in the Catch, so the wait window does not stay open after an
			' exception.
			wait.Close(True)

		Catch ex As Exception

			wait.Close(True)
			MsgBox.Error(Nothing, "Errore nell'esportazione della configurazione XML sul file" & Shortcut.TraApici(fileName, "'", "'", True) & Shortcut.CrLfDoppio & ex.Message, False)

		End Try

	End Sub

	Public Shared Sub ShowExportForm(istanza As String, database As String, authenticationType As Enums.AuthenticationTypeEnum, Optional SQLUtente As String = "", Optional SQLpassword As String = "")


		' A failed connection ends the call without any message, unlike the import path, which
		' warns.
		Dim db As SelveLia.DB.AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(istanza, database, authenticationType, SQLUtente, SQLpassword)
		If db Is Nothing Then Return
		Dim frm As New EsportaConfigurazioneComponenteSearchForm

		frm.AdDBSystem = db

		frm.ShowDialog()

		' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
		' here explicitly.
		If frm IsNot Nothing AndAlso Not frm.IsDisposed Then

			frm.Dispose()
			frm = Nothing

		End If

	End Sub

	Public Shared Sub ShowExportForm(istanza As String, database As String, isConnectionTrust As Boolean, Optional SQLUtente As String = "", Optional SQLpassword As String = "")

		' True selects Windows authentication; False selects SQL Server authentication with the
		' given user and password.
		ShowExportForm(istanza, database, If(isConnectionTrust, Enums.AuthenticationTypeEnum.WindowsAuthentication, Enums.AuthenticationTypeEnum.SQLServerAuthentication),
									 SQLUtente, SQLpassword)

	End Sub

	''' <summary>
	''' Returns True only when the connection succeeds and the import form closes with OK.
	''' </summary>
	Public Shared Function ShowImportForm(istanza As String, database As String, authenticationType As Enums.AuthenticationTypeEnum, Optional SQLUtente As String = "", Optional SQLpassword As String = "", Optional utenteDestinazione As String = "", Optional directoryOrigineFile As String = "") As Boolean

		Dim ris As Boolean = False

		'creo, se necessario, il db di sistema per il collegamento all'istanza e al database selezionati come modello
		Dim db As SelveLia.DB.AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(istanza, database, authenticationType, SQLUtente, SQLpassword)

		If db IsNot Nothing Then
			ris = ShowImportForm(db, utenteDestinazione, directoryOrigineFile)
		Else
			MsgBox.Warning(Nothing, "Errore nella connessione al database" & Shortcut.TraApici(database, "'", "'", True) & "dell'istanza" & Shortcut.TraApici(istanza, "'", "'", True), False)
			ris = False
		End If

		Return ris

	End Function

	Public Shared Function ShowImportForm(istanza As String, database As String, isConnectionTrust As Boolean, Optional SQLUtente As String = "", Optional SQLpassword As String = "", Optional utenteDestinazione As String = "") As Boolean

		' This overload always passes an empty source directory.
		Return ShowImportForm(istanza, database, If(isConnectionTrust, Enums.AuthenticationTypeEnum.WindowsAuthentication, Enums.AuthenticationTypeEnum.SQLServerAuthentication),
									 SQLUtente, SQLpassword, utenteDestinazione, "")

	End Function

	Public Shared Function ShowImportForm(db As SelveLia.DB.AdDBSelveLia, Optional utenteDestinazione As String = "", Optional directoryOrigineFile As String = "") As Boolean

		Dim frm As New ImportaConfigurazioneComponenteSearchForm
		Dim ris As Boolean = False

		frm.FdUtenteDestinazione = utenteDestinazione
		frm.FdFilesDirectory = directoryOrigineFile
		frm.FdDatabaseSystem = db

		' Any result other than OK, including Cancel or closing the window, gives False.
		If frm.ShowDialog = DialogResult.OK Then
			ris = True
		Else
			ris = False
		End If

		If frm IsNot Nothing AndAlso Not frm.IsDisposed Then

			frm.Dispose()
			frm = Nothing

		End If

		Return ris

	End Function

	''' <summary>
	''' Shared and writable start folder, used by both file pickers.
	''' </summary>
	Public Shared DefaultDirectory As String = "Y:\Vellelio__2015.Installazioni\Utilities\XMLFiles\SearchXML"
	''' <summary>
	''' Suggests "&lt;prefix&gt; al dd-MM-yyyy", or "SearchXML al dd-MM-yyyy" with no prefix;
	''' AddExtension adds ".xml" when the user types no extension.
	''' </summary>
	Public Shared Function OpenExportFile(Optional prefix As String = "") As String

		Dim dlg As New System.Windows.Forms.SaveFileDialog

		' CheckFileExists False lets the user name a new file, and OverwritePrompt asks before
		' replacing an existing one.
		dlg.CheckFileExists = False
		dlg.AddExtension = True
		dlg.DefaultExt = "xml"
		dlg.OverwritePrompt = True
		dlg.InitialDirectory = DefaultDirectory
		dlg.Title = "Selezionare il file su cui esportare"
		dlg.Filter = "XML files (*.xml)|*.xml"

		If prefix <> "" Then
			dlg.FileName = prefix & " al " & Today.ToString("dd-MM-yyyy")
		Else
			dlg.FileName = "SearchXML al " & Today.ToString("dd-MM-yyyy")
		End If

		If dlg.ShowDialog() = DialogResult.OK Then
			' An OK with an empty name reopens the dialog through recursion; Cancel returns
			' String.Empty, which callers must treat as no selection.
			If dlg.FileName <> String.Empty Then
				Return dlg.FileName
			Else
				Return OpenExportFile(prefix)
			End If
		Else
			Return String.Empty
		End If

	End Function

	Public Shared Function OpenImportFile(filesDirectory As String) As String

		Dim dlg As New System.Windows.Forms.OpenFileDialog

		' The dialog refuses names of files that do not exist, so a returned path pointed to an
		' existing file when it was chosen.
		dlg.CheckFileExists = True
		dlg.AddExtension = True
		dlg.DefaultExt = "xml"
		dlg.Multiselect = False
		' An empty or missing directory falls back to DefaultDirectory.
		If System.IO.Directory.Exists(filesDirectory) Then
			dlg.InitialDirectory = filesDirectory
		Else
			dlg.InitialDirectory = DefaultDirectory
		End If
		dlg.Title = "Selezionare il file delle configurazione del componente Search da importare"
		dlg.Filter = "XML files (*.xml)|*.xml"

		If dlg.ShowDialog() = DialogResult.OK Then
			If dlg.FileName <> String.Empty Then
				Return dlg.FileName
			Else
				Return OpenImportFile(filesDirectory)
			End If
		Else
			Return String.Empty
		End If

	End Function

End Class
