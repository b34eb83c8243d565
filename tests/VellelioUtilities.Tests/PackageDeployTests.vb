Imports System.IO
Imports Vellelio.Configuration
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' A package folder deployed into VellelioPackagesBinary(Dettaglio) of the database its mnemonic
''' names (SelveLia on the SQL Server stand-in), after the package's database update program has run.
''' The *.VersioneDBUpdate.exe programs are not in the repository: the package here holds a script of
''' that name that keeps the arguments it gets and ends with the exit code the test writes in it.
''' </summary>
Public Class PackageDeployTests

    <Fact>
    Public Sub ThePackageFilesAreStoredAfterItsUpdateProgramAndKeptWhenTheProgramFails()
        Dim user = Logins.UseNewUser("deploy")
        Dim folder = Path.Combine(Path.GetTempPath, user)
        Directory.CreateDirectory(folder)
        Try
            Vellelio.Configuration.Env.ApplicationDatabaseUse = "SelveLia"

            ' The package: its VellelioPackage.xml, a library, a .pdb (not stored) and the update program.
            Dim package = Path.Combine(folder, "Pacchetto")
            Directory.CreateDirectory(package)
            Dim xml As New VellelioPackage
            xml.Package.AddPackageRow(1, "2024-05-06 10.15.00", user, False, "Prova", "Pacchetto")
            xml.WriteXml(Path.Combine(package, PackageDeployClass.FileNameVellelioPackageXML))
            File.WriteAllBytes(Path.Combine(package, "Libreria.dll"), {1, 2, 3})
            File.WriteAllText(Path.Combine(package, "Libreria.pdb"), "simboli")
            Dim arguments = Path.Combine(folder, "argomenti.txt")
            Dim program = Path.Combine(package, "Pacchetto" & PackageDeployClass.FileNameProgramVersioneDBUpdateSuffix)
            Dim writeProgram = Sub(exitCode As Integer)
                                   File.WriteAllText(program, "#!/bin/sh" & vbLf & "printf '%s|' ""$@"" > '" & arguments & "'" & vbLf & "exit " & exitCode & vbLf)
                                   Process.Start("chmod", "+x """ & program & """").WaitForExit()
                               End Sub
            writeProgram(0)
            Dim db As New SelveLia.DB.AdDBSelveLia
            db.InitializeWithConnectionString(StandIn.ConnectionString("SelveLia"))

            Assert.True(PackageDeployClass.Deploy(db, "", user, "Pacchetto", user, package & Path.DirectorySeparatorChar, False, False))

            ' The program got the mnemonic's string with the SQL login of the settings, and the environment.
            Assert.Equal("Provider=SQLOLEDB.1;Password=" & StandIn.Setting("VELLELIO_SQL_PASSWORD") & ";User ID=" & StandIn.Setting("VELLELIO_SQL_USER") &
                         ";Persist Security Info=True;Initial Catalog=SelveLia;Data Source=" & StandIn.Setting("VELLELIO_SQL_DATASOURCE") & "|" & user & "|", File.ReadAllText(arguments))
            Dim header = StandIn.Query("SelveLia", "SELECT Versione, UtenteCreazione FROM VellelioPackagesBinary WHERE Utilizzo = @0 AND Package = 'Pacchetto'", user)
            Assert.Equal("2024-05-06 10.15.00", header.Rows(0)("Versione"))
            Assert.Equal(user, header.Rows(0)("UtenteCreazione"))
            Dim stored = StandIn.Query("SelveLia", "SELECT Nome, Dati FROM VellelioPackagesBinaryDettaglio WHERE Utilizzo = @0 AND Package = 'Pacchetto' ORDER BY Nome", user)
            Assert.Equal({"Libreria.dll", "Pacchetto.VersioneDBUpdate.exe", "VellelioPackage.xml"}, stored.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nome"))))
            Assert.Equal(New Byte() {1, 2, 3}, stored.Rows(0)("Dati"))

            ' When the update program fails, the deploy is refused and the stored package stays as it was.
            writeProgram(1)
            File.WriteAllBytes(Path.Combine(package, "Libreria.dll"), {9})
            Using messages As New MessageBoxes
                Assert.False(PackageDeployClass.Deploy(db, "", user, "Pacchetto", user, package & Path.DirectorySeparatorChar, False, False))
                Assert.StartsWith("Impossibile aggiornare i database con utilizzo", messages.Texts.Single())
            End Using
            Assert.Equal(New Byte() {1, 2, 3}, StandIn.Query("SelveLia", "SELECT Dati FROM VellelioPackagesBinaryDettaglio WHERE Utilizzo = @0 AND Nome = 'Libreria.dll'", user).Rows(0)(0))
        Finally
            For Each table In {"VellelioPackagesBinaryDettaglio", "VellelioPackagesBinary"}
                StandIn.Execute("SelveLia", "DELETE FROM " & table & " WHERE Utilizzo = @0", user)
            Next
            Logins.ForgetUser(user)
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
