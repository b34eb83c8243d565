' Publishes a package folder into database tables. Deploy checks the package's database mnemonic
' against the one in use and resolves the source path. It then gets the version, which may be
' refreshed, looks up the target connection string in CfgMnemoniciDatabases, and runs any
' VersioneDBUpdate program through UpdateDatabase. Next it writes a header row in
' VellelioPackagesBinary and one VellelioPackagesBinaryDettaglio row per file. Old detail rows are
' removed with a direct DELETE before the new ones are added, and both tables are committed
' together at the end. InstallGetMessageFromPackageDeployResultStructure turns an array of result
' structures into a tab-aligned text report.
Imports SelveLia.DB

Partial Public Class PackageDeployClass

    ''' <summary>
    ''' One line of the install report built by InstallGetMessageFromPackageDeployResultStructure;
    ''' result True prints OK and False prints the failure text.
    ''' </summary>
    Public Structure PackageDeployResultStructure
        Dim utilizzo As String
        Dim package As String
        Dim mnemonicoDatabase As String
        Dim version As String
        Dim result As Boolean
    End Structure

    ''' <summary>
    ''' Returned by GetVersionVellelioPackageXMLCompressed when the XML cannot be extracted from the
    ''' zip.
    ''' </summary>
    Public Const VersionPackageExtractionError As String = "Non disponibile"

    ''' <summary>
    ''' Returns False when the user declines the mnemonic mismatch or the version comes back empty.
    ''' With exitOnError False, a missing mnemonic or a failed database update also shows a warning
    ''' and returns False. Reaching the end returns True.
    ''' </summary>
    Public Shared Function Deploy(ByVal db As AdDBSelveLia, ByVal directorySourcePackages As String, ByVal packageUtilizzo As String, ByVal packageNome As String, ByVal packageMnemonicoDatabase As String, ByVal pathSourcePackage As String, ByVal exitOnError As Boolean, Optional ByVal checkNewerFileAndUpdateVersionOnVellelioPackageXML As Boolean = True) As Boolean
        Dim mnemonicoDatabase As String = packageMnemonicoDatabase
        Dim mnemonicoDatabaseUse As String = Configuration.DatabaseClass.GetDBName(Configuration.Env.ApplicationDatabaseUse, True)
        If packageMnemonicoDatabase <> mnemonicoDatabaseUse Then
            Dim strMessage As String = _
                Shortcut.Traduci("Mnemonico database attualmente utilizzato:") & Shortcut.TraApici(mnemonicoDatabaseUse, , , True) & Shortcut.CrLf & _
                Shortcut.Traduci("Mnemonico database dell'ambiente 'Ufficiale':") & Shortcut.TraApici(packageMnemonicoDatabase, , , True) & Shortcut.CrLfDoppio & _
                Shortcut.Traduci("Vuoi eseguire ugualmente il deploy?")
            If MsgBox_Fatto.Question(Nothing, strMessage) = Windows.Forms.DialogResult.No Then
                Return False
            End If
            ' Once the user accepts the mismatch, the deploy targets the database in use rather
            ' than the package's own.
            mnemonicoDatabase = mnemonicoDatabaseUse
        End If

        ' A relative path such as Pkg\Bin does not contain its drive root, so it is prefixed with
        ' directorySourcePackages. No separator is inserted, so that directory must end with one.
        If pathSourcePackage.IndexOf(IO.Directory.GetDirectoryRoot(pathSourcePackage)) = -1 Then
            pathSourcePackage = directorySourcePackages & pathSourcePackage
        End If

        ' exitIfExistNewerFile is False here, so newer files lead to the update question rather
        ' than an immediate stop.
        Dim packageVersion As String = GetVersionVellelioPackageXML(pathSourcePackage, exitOnError, False, checkNewerFileAndUpdateVersionOnVellelioPackageXML)
        If packageVersion = "" Then
            Return False
        End If

        If Not db.CfgMnemoniciDatabases.Read(mnemonicoDatabase) Then
            Dim strMessage As String = Shortcut.Traduci("Lo mnemonico database") & Shortcut.TraApici(mnemonicoDatabase, , , True) & Shortcut.Traduci("non è stato trovato sul database nella tabella 'CfgMnemoniciDatabases'")
            If exitOnError = True Then
                MsgBox_Fatto.Error(Nothing, strMessage)
            Else
                MsgBox_Fatto.Warning(Nothing, strMessage)
                Return False
            End If
        End If

        ' After a successful Read, Row is the found CfgMnemoniciDatabases record.
        Dim connectionString As String = db.CfgMnemoniciDatabases.Row.StringaDiConnessione

        Dim dbDeploy As New AdDBSelveLia
        'Utilizzo sempre lo stesso SQLUser, se non è specificato di default utilizzo quello dell'utente per non modificare la stringa di connessione ottenuta da 'db'
        If Configuration.Env.User.Settings.AuthenticationType = Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
            Dim utilizzoUtenteSQL As String = Configuration.Env.User.Name
            If Configuration.Env.User.Settings.SQLUser <> String.Empty Then
                utilizzoUtenteSQL = Configuration.Env.User.Settings.SQLUser
            End If
            connectionString = connectionString.Replace("Integrated Security=SSPI;", "Password=" & Configuration.Env.User.Settings.SQLPassword & ";User ID=" & utilizzoUtenteSQL & ";")
            connectionString = connectionString.Replace("Persist Security Info=False;", "Persist Security Info=True;")
        End If


        Dim packageMessage As String = ""
        ' The database update runs first; if it fails, no package rows are written or deleted.
        If UpdateDatabase(connectionString, pathSourcePackage, packageMessage) Then
            dbDeploy.InitializeWithConnectionString(connectionString)
            ' A missing header row is created with creation user and date. An existing one only
            ' gets the new version and modification user and date.
            If dbDeploy.VellelioPackagesBinary.Read(packageUtilizzo, packageNome) = False Then
                dbDeploy.VellelioPackagesBinary.NewRow()
                dbDeploy.VellelioPackagesBinary.Row.Utilizzo = packageUtilizzo
                dbDeploy.VellelioPackagesBinary.Row.Package = packageNome
                dbDeploy.VellelioPackagesBinary.Row.Versione = packageVersion
                dbDeploy.VellelioPackagesBinary.Row.UtenteCreazione = Configuration.Env.User.Name
                dbDeploy.VellelioPackagesBinary.Row.DataCreazione = Now()
                dbDeploy.VellelioPackagesBinary.Add()
            Else
                dbDeploy.VellelioPackagesBinary.Row.Versione = packageVersion
                dbDeploy.VellelioPackagesBinary.Row.UtenteModifica = Configuration.Env.User.Name
                dbDeploy.VellelioPackagesBinary.Row.DataModifica = Now()
            End If

            ' This DELETE executes immediately, before the new detail rows are committed, and may
            ' run for up to 600 seconds.
            Dim DeleteCommand As New Data.FdNonQuery(dbDeploy.Database)
            DeleteCommand.CommandTimeout = 600
            DeleteCommand.CommandText = "DELETE FROM VellelioPackagesBinaryDettaglio "
            DeleteCommand.CommandText &= " WHERE Utilizzo = " & Shortcut.TraApici(packageUtilizzo, , , True)
            DeleteCommand.CommandText &= " AND Package = " & Shortcut.TraApici(packageNome, , , True)
            DeleteCommand.Execute()

            ' Files directly in the source folder are always uploaded; subfolders are added only
            ' for the complete-setup package.
            DeployFolder(dbDeploy, pathSourcePackage, packageUtilizzo, packageNome, pathSourcePackage)
            If packageNome = PackageNameCompleteSetup2015 Then
                DeploySubFolder(dbDeploy, pathSourcePackage, packageUtilizzo, packageNome, pathSourcePackage)
            End If

            Dim tables(1) As DataTable
            tables(0) = dbDeploy.VellelioPackagesBinary.Table
            tables(1) = dbDeploy.VellelioPackagesBinaryDettaglio.Table
            ' Header and detail tables are passed together, header first, so the new rows are
            ' saved in one Commit call.
            dbDeploy.Database.Commit(tables)
        Else
            Dim Message As String = Shortcut.Traduci("Impossibile aggiornare i database con utilizzo") & Shortcut.TraApici(packageUtilizzo, , , True) & Shortcut.CrLfDoppio & packageMessage
            If exitOnError = True Then
                MsgBox_Fatto.Error(Nothing, Message)
            Else
                MsgBox_Fatto.Warning(Nothing, Message)
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads each file in one directory, skipping .pdb files of any letter case, and adds one
    ''' detail row holding its full bytes. Files are not searched recursively here; DeploySubFolder
    ''' supplies subdirectories. CInt throws for files larger than Integer.MaxValue bytes.
    ''' </summary>
    Private Shared Sub DeployFolder(ByVal dbDeploy As AdDBSelveLia, ByVal directory As String, ByVal packageUtilizzo As String, ByVal packageNome As String, ByVal pathSourcePackage As String)
        Dim info As New IO.DirectoryInfo(directory)
        Dim infoFile As IO.FileInfo
        For Each infoFile In info.GetFiles()
            If infoFile.Extension.ToUpper() <> ".PDB" Then
                Dim fs As New IO.FileStream(infoFile.FullName, IO.FileMode.Open, IO.FileAccess.Read)
                Dim reader As New IO.BinaryReader(fs)
                Dim byteData As Byte() = reader.ReadBytes(CInt(fs.Length))
                reader.Close()
                reader = Nothing
                fs.Close()
                dbDeploy.VellelioPackagesBinaryDettaglio.NewRow()
                dbDeploy.VellelioPackagesBinaryDettaglio.Row.Utilizzo = packageUtilizzo
                dbDeploy.VellelioPackagesBinaryDettaglio.Row.Package = packageNome
                ' The name is stored relative to the package root. For example, root X\Pkg and
                ' file X\Pkg\Sub\a.dll give Sub\a.dll.
                dbDeploy.VellelioPackagesBinaryDettaglio.Row.Nome = infoFile.FullName.Replace(pathSourcePackage, "").TrimStart("\"c)
                dbDeploy.VellelioPackagesBinaryDettaglio.Row.Dati = byteData
                dbDeploy.VellelioPackagesBinaryDettaglio.Row.DataCreazione = Now()
                ' DataCreazione records the upload time, while DataModifica keeps the file's own
                ' last write time.
                dbDeploy.VellelioPackagesBinaryDettaglio.Row.DataModifica = System.IO.File.GetLastWriteTime(infoFile.FullName)
                dbDeploy.VellelioPackagesBinaryDettaglio.Add()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Depth-first walk: each child directory's files are added, then its own children. The
    ''' starting directory's files are left to the caller's earlier DeployFolder call.
    ''' </summary>
    Private Shared Sub DeploySubFolder(ByVal dbDeploy As AdDBSelveLia, ByVal directory As String, ByVal packageUtilizzo As String, ByVal packageNome As String, ByVal pathSourcePackage As String)
        Dim Cont As Integer
        Dim dirs() As String = IO.Directory.GetDirectories(directory)
        For Cont = 0 To dirs.Length - 1
            DeployFolder(dbDeploy, dirs(Cont), packageUtilizzo, packageNome, pathSourcePackage)
            DeploySubFolder(dbDeploy, dirs(Cont), packageUtilizzo, packageNome, pathSourcePackage)
        Next
    End Sub


    ''' <summary>
    ''' Builds a header line followed by one line per result. An empty array yields only the header.
    ''' The label's font is also set as MsgBox_Fatto.DefaultMessageFont, so measurement and display
    ''' use the same font.
    ''' </summary>
    Public Shared Function InstallGetMessageFromPackageDeployResultStructure(ByVal strPackageDeployResult() As PackageDeployResultStructure) As String
        Dim result As String = ""
        Dim strColumnTitlePackage As String = "PACKAGE" & Shortcut.TabulazioneAggiungi(7)
        Dim strColumnTitleDatabase As String = "DATABASE" & Shortcut.TabulazioneAggiungi(3)
        Dim strColumnTitleVersion As String = "VERSIONE DEL" & Shortcut.TabulazioneAggiungi(2)
        Dim strColumnTitleResult As String = "RISULTATO"

        Dim packageDeployResultLabel As New UI.FdLabelExt
        Dim graphicsObject As System.Drawing.Graphics = packageDeployResultLabel.CreateGraphics()
        Dim sizef As Drawing.SizeF
        MsgBox_Fatto.DefaultMessageFont = packageDeployResultLabel.Font

        result = strColumnTitlePackage & strColumnTitleDatabase & strColumnTitleVersion & strColumnTitleResult & Shortcut.CrLfDoppio
        For i As Integer = 0 To strPackageDeployResult.Length - 1
            Dim package As String = strPackageDeployResult(i).package
            sizef = graphicsObject.MeasureString(package, MsgBox_Fatto.DefaultMessageFont)
            ' Appends tabs until the measured value is at least as wide as its column header;
            ' values already wider are left as they are. The same padding is applied to the
            ' database and version columns.
            While sizef.Width < graphicsObject.MeasureString(strColumnTitlePackage, MsgBox_Fatto.DefaultMessageFont).Width
                package += vbTab
                sizef = graphicsObject.MeasureString(package, MsgBox_Fatto.DefaultMessageFont)
            End While

            Dim mnemonicodatabase As String = strPackageDeployResult(i).mnemonicoDatabase
            sizef = graphicsObject.MeasureString(mnemonicodatabase, MsgBox_Fatto.DefaultMessageFont)
            While sizef.Width < graphicsObject.MeasureString(strColumnTitleDatabase, MsgBox_Fatto.DefaultMessageFont).Width
                mnemonicodatabase += vbTab
                sizef = graphicsObject.MeasureString(mnemonicodatabase, MsgBox_Fatto.DefaultMessageFont)
            End While

            Dim version As String = strPackageDeployResult(i).version
            sizef = graphicsObject.MeasureString(version, MsgBox_Fatto.DefaultMessageFont)
            While sizef.Width < graphicsObject.MeasureString(strColumnTitleVersion, MsgBox_Fatto.DefaultMessageFont).Width
                version += vbTab
                sizef = graphicsObject.MeasureString(version, MsgBox_Fatto.DefaultMessageFont)
            End While

            result &= package
            result &= mnemonicodatabase
            result &= version
            If strPackageDeployResult(i).result = True Then
                result &= "    OK"
            Else
                result &= "Non riuscito"
            End If
            result &= Shortcut.CrLf
        Next
        ' The Graphics object and label exist only for measuring and are disposed once the text is
        ' built.
        graphicsObject.Dispose()
        packageDeployResultLabel.Dispose()
        Return result
    End Function

    ''' <summary>
    ''' Looks for programs ending in .VersioneDBUpdate.exe in the package folder. None found returns
    ''' True with message untouched. Exactly one is run with the quoted connection string and the
    ''' environment name, and exit code 0 means success. More than one returns False without running
    ''' any.
    ''' </summary>
    Public Shared Function UpdateDatabase(ByVal connectionString As String, ByVal pathSourcePackage As String, ByRef message As String) As Boolean
        Dim result As Boolean = True
        Dim programsVersioneDBUpdate() As String = IO.Directory.GetFiles(pathSourcePackage, "*" & ".VersioneDBUpdate.exe")
        If programsVersioneDBUpdate.Length = 1 Then
            Dim pathSourceProgramVersioneDBUpdate As String = programsVersioneDBUpdate(0)
            Dim proc As New System.Diagnostics.Process
            proc.StartInfo.FileName = pathSourceProgramVersioneDBUpdate
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.StartInfo.Arguments = Shortcut.TraApici(connectionString, """", """", True) & " " & Configuration.Env.User.CurrentExecutionEnvironment.Name
            proc.Start()
            ' Polls every 500 ms, blocking the calling thread until the update program exits.
            While Not proc.HasExited
                System.Threading.Thread.Sleep(500)
            End While
            If proc.ExitCode = 0 Then
                result = True
            Else
                message = "Errore nell'esecuzione del programma" & Shortcut.TraApici(FileNameProgramVersioneDBUpdateSuffix)
                result = False
            End If
        ElseIf programsVersioneDBUpdate.Length > 1 Then
            message = "Sono presenti più programmi di tipo" & Shortcut.TraApici(FileNameProgramVersioneDBUpdateSuffix)
            result = False
        End If
        Return result
    End Function

End Class
