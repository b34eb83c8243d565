Imports System.IO
Imports Xunit

''' <summary>
''' The per-user settings file.
''' </summary>
Public Class SettingsClassTests

    <Fact>
    Public Sub SettingsFileRoundTripsThroughSaveAndRead()
        ' The folder gets a random name and is not created here; the file path below goes two
        ' levels further down.
        Dim folder = Path.Combine(Path.GetTempPath, "impostazioni-" & Guid.NewGuid.ToString("N"))
        ' Save makes the folder it needs.
        Dim file = Path.Combine(folder, "Vellelio", "Vellelio310System.xml#prova")
        ' Every property is given a value so the read-back can be compared field by field; the
        ' server name uses the SQL Server "host,port" form.
        Dim saved As New SettingsClass With {
            .ServerName = "127.0.0.1,1433",
            .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = "sa",
            .SQLPassword = "segreta",
            .TouchScreenMode = Enums.TouchScreenModeEnum.On_Demand,
            .VideoFormsStyle = Enums.VideoFormsStyleEnum.Classic,
            .AliasUser = "root",
            .MenuSelectionOnly = False,
            .ObjectActiveBackColor = Color.LightGreen}
        Try
            ' Save and Read use the same path, so any field that Read gets back wrong shows up in
            ' the assertions that follow.
            SettingsClass.Save(saved, file)
            Dim read = SettingsClass.Read(file)

            Assert.Equal("127.0.0.1,1433", read.ServerName)
            Assert.Equal("SelveLia", read.ConfigurationDatabaseName)
            Assert.Equal(Enums.AuthenticationTypeEnum.SQLServerAuthentication, read.AuthenticationType)
            Assert.Equal("sa", read.SQLUser)
            Assert.Equal("segreta", read.SQLPassword)
            Assert.Equal(Enums.TouchScreenModeEnum.On_Demand, read.TouchScreenMode)
            Assert.Equal(Enums.VideoFormsStyleEnum.Classic, read.VideoFormsStyle)
            Assert.Equal("root", read.AliasUser)
            Assert.False(read.MenuSelectionOnly)
            ' The colour travels as its ARGB value.
            Assert.Equal(Color.LightGreen.ToArgb, read.ObjectActiveBackColor.ToArgb)
        Finally
            ' The whole random folder is deleted, including the subfolder made by Save. The Exists
            ' guard covers a Save that failed before creating it.
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub MissingSettingsFileReadsAsNothing()
        ' Read returns Nothing, and does not throw, for a path whose folder does not exist.
        Assert.Null(SettingsClass.Read(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N"), "Vellelio310System.xml")))
    End Sub

End Class
