Imports System.IO
Imports Xunit

''' <summary>
''' CF1 as far as the licence (CF2), with CF14 and CF11 on the way: Env.Initialize in a process of its
''' own (StartUpProgram), with a user settings file under its application-data folder, on SelveLia of the
''' SQL Server stand-in, and no licence file.
''' </summary>
Public Class StartUpTests

    <Fact>
    Public Sub StartWithoutLicenceFileStopsAtTheLicenceWithExitCode99()
        Dim home = NewFolder("cf1")
        Try
            ' No password in the file: the SQL login dialog asks for it. Two settings files: the
            ' environment picker opens.
            Dim settingsFolder = Path.Combine(home, ".config", "Vellelio")
            SettingsClass.Save(NewSettings("root", False), Path.Combine(settingsFolder, "Vellelio310System.xml"))
            SettingsClass.Save(NewSettings("root", True), Path.Combine(settingsFolder, "Vellelio310System.xml#copia"))
            Dim work = Path.Combine(home, "lavoro")
            Directory.CreateDirectory(work)

            Dim start As New ProcessStartInfo("mono", """" & GetType(StartUpProgram).Assembly.Location & """ VellelioLicenzaTimbrature.txt_Criptato " & Setting("VELLELIO_SQL_PASSWORD")) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = work}
            start.EnvironmentVariables("HOME") = home
            start.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(home, ".config")
            Using child = Process.Start(start)
                Dim output = child.StandardOutput.ReadToEndAsync
                If Not child.WaitForExit(120000) Then child.Kill()
                Dim lines = output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)

                Assert.Equal(99, child.ExitCode)
                Assert.Equal("SQLLoginForm " & Setting("VELLELIO_SQL_USER"), lines(0))
                Assert.Equal("SelectExecutionEnvironmentForm Orologio", lines(1))
                Assert.StartsWith("FdMessageBoxForm_Fatto Manca il file criptato: '" & Path.Combine(work, "VellelioLicenzaTimbrature.txt_Criptato") & "'", lines(2))
                Assert.Equal(3, lines.Length)
            End Using
        Finally
            Directory.Delete(home, True)
        End Try
    End Sub

End Class
