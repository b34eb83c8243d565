Imports System.IO
Imports Xunit

''' <summary>
''' The start-up with its SQL login, environment choice, licence, permission, version, package and language: Env.Initialize in a process of its own (StartUpProgram), with a
''' user settings file under its application-data folder, on SelveLia and OrologioFULL of the SQL Server
''' stand-in.
''' </summary>
Public Class StartUpTests

    ''' <summary>The user avvio, in environment Avvio, with the time-clock database OrologioFULL of the stand-in.</summary>
    Shared Sub New()
        AddUserEnvironment("avvio", "Avvio", "AvvioOrologio", "VellelioOrologio", "OrologioFULL", True)
    End Sub

    ''' <summary>
    ''' Runs StartUpProgram in a new home folder with the settings file given (and a second one when
    ''' copy is set) and a working folder without licence file; gives its exit code and output lines.
    ''' </summary>
    Private Shared Function Start(ByVal settings As SettingsClass, ByVal copy As Boolean, ByVal licence As String, ByVal datasetVersion As String, Optional ByVal program As String = Nothing, Optional ByVal keptHome As String = Nothing) As Tuple(Of Integer, String(), String)
        Dim home = If(keptHome, NewFolder("avvio"))
        Try
            Dim settingsFolder = Path.Combine(home, ".config", "Vellelio")
            SettingsClass.Save(settings, Path.Combine(settingsFolder, "Vellelio310System.xml"))
            If copy Then SettingsClass.Save(settings, Path.Combine(settingsFolder, "Vellelio310System.xml#copia"))
            Dim work = Path.Combine(home, "lavoro")
            Directory.CreateDirectory(work)

            Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2} {3}", If(program, GetType(StartUpProgram).Assembly.Location), licence, datasetVersion, Setting("VELLELIO_SQL_PASSWORD"))) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = work}
            info.EnvironmentVariables("HOME") = home
            info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(home, ".config")
            Using child = Process.Start(info)
                Dim output = child.StandardOutput.ReadToEndAsync
                If Not child.WaitForExit(120000) Then child.Kill()
                Return Tuple.Create(child.ExitCode, output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries), work)
            End Using
        Finally
            If keptHome Is Nothing Then Directory.Delete(home, True)
        End Try
    End Function

    <Fact>
    Public Sub StartWithoutLicenceFileStopsAtTheLicenceWithExitCode99()
        Dim home = NewFolder("avvio")
        Try
            ' No password in the file: the SQL login dialog asks for it (and is told to remember it).
            ' Two settings files: the environment picker opens.
            Dim run = Start(NewSettings("avvio", False), True, "VellelioLicenzaTimbrature.txt_Criptato", "01-11-2007", Nothing, home)

            Dim refusal = "FdMessageBoxForm_Fatto Manca il file criptato: '" & Path.Combine(run.Item3, "VellelioLicenzaTimbrature.txt_Criptato") & "'   L'applicazione non può essere eseguita"
            Assert.Equal(99, run.Item1)
            Assert.Equal({"SQLLoginForm " & Setting("VELLELIO_SQL_USER"), "SelectExecutionEnvironmentForm Avvio", refusal}, run.Item2)

            ' The next start takes the remembered login and asks nothing.
            run = Start(NewSettings("avvio", False), True, "VellelioLicenzaTimbrature.txt_Criptato", "01-11-2007", Nothing, home)

            Assert.Equal(99, run.Item1)
            Assert.Equal({"SelectExecutionEnvironmentForm Avvio", refusal}, run.Item2)
        Finally
            Directory.Delete(home, True)
        End Try
    End Sub

    ''' <summary>A remembered login that cannot be read is asked again.</summary>
    <Fact>
    Public Sub StartWithAnUnreadableRememberedLoginAsksForTheLogin()
        Dim home = NewFolder("avvio")
        Try
            ' Env.PasswordCriptataPathEFile under the child's application-data folder.
            Dim remembered = Path.Combine(home, ".config") & "\Vellelio\Cookies\UserPasswordSQL_Criptata.txt"
            Directory.CreateDirectory(Path.GetDirectoryName(remembered))
            File.WriteAllText(remembered, "illeggibile")

            Dim run = Start(NewSettings("avvio", False), False, "-", "01-11-2007", Nothing, home)

            Assert.Equal({"SQLLoginForm " & Setting("VELLELIO_SQL_USER"), "Initialized"}, run.Item2)
            Assert.Equal(0, run.Item1)
        Finally
            Directory.Delete(home, True)
        End Try
    End Sub

    ''' <summary>A program that asks for no licence file (as 002 starts) goes through to the end.</summary>
    <Fact>
    Public Sub StartWithoutLicenceRequirementEndsInitialized()
        Dim run = Start(NewSettings("avvio", True), False, "-", "01-11-2007")

        Assert.Equal({"Initialized"}, run.Item2)
        Assert.Equal(0, run.Item1)
    End Sub

    <Fact>
    Public Sub StartWithAnotherDatasetVersionEndsWithExitCode0()
        Dim run = Start(NewSettings("avvio", True), False, "-", "02-02-2002")

        Assert.Equal({"FdMessageBoxForm_Fatto La versione del database (01-11-2007) non coincide con quella del dataset (02-02-2002)."}, run.Item2)
        Assert.Equal(0, run.Item1)
    End Sub

    ''' <summary>A user whose language is EN reads the messages in the translations of LingueFrasiTradotte.</summary>
    <Fact>
    Public Sub MessagesAreTranslatedIntoTheUsersLanguage()
        AddUserEnvironment("inglese", "Inglese", "IngleseOrologio", "VellelioOrologio", "OrologioFULL", True, "EN")
        Execute("SelveLia", "DELETE FROM LingueFrasiTradotte WHERE Lingua = @0", "EN")
        Execute("SelveLia", "DELETE FROM Lingue WHERE Lingua = @0", "EN")
        Execute("SelveLia", "INSERT INTO Lingue (Lingua, Descrizione, AntePerInesistente, AntePerStringEmpty) VALUES (@0, @1, @2, @3)", "EN", "English", "(EN?)", "(EN-)")
        Execute("SelveLia", "INSERT INTO LingueFrasiTradotte (Lingua, Progressivo, Frase, Traduzione, Automatico) VALUES (@0, 1, @1, @2, 0)", "EN", "La versione del database", "The database version")
        Execute("SelveLia", "INSERT INTO LingueFrasiTradotte (Lingua, Progressivo, Frase, Traduzione, Automatico) VALUES (@0, 2, @1, @2, 0)", "EN", "non coincide con quella del dataset", "differs from the dataset version")

        Dim run = Start(NewSettings("inglese", True), False, "-", "02-02-2002")

        Assert.Equal({"FdMessageBoxForm_Fatto The database version (01-11-2007) differs from the dataset version (02-02-2002)."}, run.Item2)
        Assert.Equal(0, run.Item1)
    End Sub

    ''' <summary>Run from the package cache, a program whose package has a newer version on the server stops.</summary>
    <Fact>
    Public Sub StartFromThePackageCacheOfAnOlderPackageEndsWithExitCode0()
        Dim program = Path.GetFileName(GetType(StartUpProgram).Assembly.Location)
        For Each table In {"VellelioPackagesBinaryDettaglio", "VellelioPackagesBinary", "PackagesDeploy"}
            Execute("SelveLia", "DELETE FROM " & table & " WHERE Utilizzo = @0", "CacheAvvio")
        Next
        Execute("SelveLia", "INSERT INTO VellelioPackagesBinaryDettaglio (Utilizzo, Package, Nome, Dati) VALUES (@0, @1, @2, @3)", "CacheAvvio", "Orologio", program, New Byte() {0})
        Execute("SelveLia", "INSERT INTO VellelioPackagesBinary (Utilizzo, Package, Versione) VALUES (@0, @1, @2)", "CacheAvvio", "Orologio", "2.0")
        Execute("SelveLia", "INSERT INTO PackagesDeploy (Utilizzo, Package, ProvenienzaPath, PathCache) VALUES (@0, @1, @2, @3)", "CacheAvvio", "Orologio", "Orologio", "Orologio")
        Dim cache = Path.Combine(NewFolder("cache"), "Vellelio", "PackageCache", "Orologio")
        Try
            Directory.CreateDirectory(cache)
            For Each file In Directory.GetFiles(Path.GetDirectoryName(GetType(StartUpProgram).Assembly.Location))
                IO.File.Copy(file, Path.Combine(cache, Path.GetFileName(file)))
            Next
            IO.File.WriteAllText(Path.Combine(cache, "VellelioPackage.xml"), "<VellelioPackage><Package><PackageName>Orologio</PackageName><Version>1.0</Version></Package></VellelioPackage>")

            Dim run = Start(NewSettings("avvio", True), False, "-", "01-11-2007", Path.Combine(cache, program))

            Assert.Single(run.Item2)
            Assert.StartsWith("FdMessageBoxForm_Fatto E' disponibile una nuova versione del programma:  - versione corrente: 1.0 - ultima versione disponibile: 2.0", run.Item2(0))
            Assert.Equal(0, run.Item1)
        Finally
            Directory.Delete(Path.GetDirectoryName(Path.GetDirectoryName(Path.GetDirectoryName(cache))), True)
            For Each table In {"VellelioPackagesBinaryDettaglio", "VellelioPackagesBinary", "PackagesDeploy"}
                Execute("SelveLia", "DELETE FROM " & table & " WHERE Utilizzo = @0", "CacheAvvio")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub StartOfAProgramDeniedToAllEndsWithExitCode0()
        Dim program = Path.GetFileNameWithoutExtension(GetType(StartUpProgram).Assembly.Location)
        Execute("SelveLia", "DELETE FROM PackagesPermessiProgrammi WHERE Applicazione = @0", program)
        Execute("SelveLia", "INSERT INTO PackagesPermessiProgrammi (Applicazione, Utente, Permetti) VALUES (@0, @1, 0)", program, "All")
        Try
            Dim run = Start(NewSettings("avvio", True), False, "-", "01-11-2007")

            Assert.Equal({"MessageBox Non è ammesso l'accesso all'esecuzione di questo programma"}, run.Item2)
            Assert.Equal(0, run.Item1)
        Finally
            Execute("SelveLia", "DELETE FROM PackagesPermessiProgrammi WHERE Applicazione = @0", program)
        End Try
    End Sub

End Class
