Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Choosing a saved settings copy and editing the settings with the connection check of 005's
''' DatabaseConnectionControl (through the SQL-DMO stand-in), on the SQL Server stand-in.
''' </summary>
Public Class SettingsFormTests

    ''' <summary>
    ''' Writes the settings into a new folder and points Env.User.SettingsFileName at that file, so
    ''' Edit and ChangeServer work on it and not on the user's own file. The name is set after
    ''' Env.Reset, so the reset cannot undo it.
    ''' </summary>
    Private Shared Function SettingsFolder(ByVal settings As SettingsClass) As String
        Dim folder = NewFolder("impostazioni")
        SettingsClass.Save(settings, Path.Combine(folder, "Vellelio310System.xml"))
        Env.Reset()
        Env.User.SettingsFileName = Path.Combine(folder, "Vellelio310System.xml")
        Return folder
    End Function

    <Fact>
    Public Sub EditVerifiesTheConnectionListsTheUsersAndSavesTheSettings()
        ' The main file starts with an empty server name, so any server saved afterwards comes
        ' from the form.
        Dim folder = SettingsFolder(New SettingsClass With {.ServerName = ""})
        Dim users As String = Nothing
        ' The answers run on Dialogs' timer ticks while Edit's modal form is open. The
        ' SettingsForm answer fills in SQL authentication from Setting values, verifies the
        ' connection, captures the users and presses OK.
        Dim answers As New Dictionary(Of String, Action(Of Form)) From {
            {"SettingsForm",
             Sub(form)
                 Dialogs.Find(Of RadioButton)(form, "rdbSQLAutSource").Checked = True
                 Dialogs.Find(Of TextBox)(form, "txtUserSource").Text = Setting("VELLELIO_SQL_USER")
                 Dialogs.Find(Of TextBox)(form, "txtPasswordSource").Text = Setting("VELLELIO_SQL_PASSWORD")
                 Dialogs.Find(Of ComboBox)(form, "cmbServerSource").Text = Setting("VELLELIO_SQL_DATASOURCE")
                 Dialogs.Find(Of ComboBox)(form, "cmbDatabaseSource").Text = "SelveLia"
                 ' PerformClick runs the verify handler synchronously, so the users combo is
                 ' already filled when the next line reads it.
                 Dialogs.Find(Of Button)(form, "btnConnectionVerifySource").PerformClick()
                 ' The sorted, comma-joined list lets the checks at 271 and 272 match, e.g.
                 ' "Administrator,root" contains both "Administrator," and ",root".
                 users = String.Join(",", Dialogs.Find(Of ComboBox)(form, "cmbUtentiVellelio").Items.Cast(Of String).OrderBy(Function(u) u))
                 Dialogs.Find(Of Button)(form, "btnOk").PerformClick()
             End Sub},
            {"MessageBoxForm", Sub(form) form.Controls.OfType(Of Button).First.PerformClick()}}
        Try
            Using dialogs As New Dialogs(answers)
                SettingsClass.Edit()
                ' Met is checked inside the Using block and lists each form's type name once, in
                ' the order the forms were answered.
                Assert.Equal({"SettingsForm", "MessageBoxForm"}, dialogs.Met)
            End Using

            Assert.Contains("Administrator,", users)
            Assert.Contains(",root", users)
            ' Reading the file back shows that OK saved what the form held.
            Dim saved = SettingsClass.Read(Path.Combine(folder, "Vellelio310System.xml"))
            Assert.Equal(Setting("VELLELIO_SQL_DATASOURCE"), saved.ServerName)
            Assert.Equal("SelveLia", saved.ConfigurationDatabaseName)
            Assert.Equal(Enums.AuthenticationTypeEnum.SQLServerAuthentication, saved.AuthenticationType)
            Assert.Equal(Setting("VELLELIO_SQL_USER"), saved.SQLUser)
        Finally
            Env.Reset()
            ' Env is reset before the folder goes, so its settings file name does not point into a
            ' deleted folder.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ChangeServerSkipsACopyThatCannotBeRead()
        ' The main file has server "principale", and the check at 304 expects it unchanged after
        ' the cancel.
        Dim folder = SettingsFolder(New SettingsClass With {.ServerName = "principale"})
        SettingsClass.Save(New SettingsClass With {.ServerName = "uno"}, Path.Combine(folder, "Vellelio310System.xml#uno"))
        ' This "#rotto" copy is not well-formed XML, so it cannot be read as settings.
        File.WriteAllText(Path.Combine(folder, "Vellelio310System.xml#rotto"), "<Nessuna impostazione")
        Dim listed As String = Nothing
        ' A message box of this type is answered with its first button if one opens. Met is not
        ' asserted, so the test does not require it to open.
        Dim answers As New Dictionary(Of String, Action(Of Form)) From {
            {"FdMessageBoxForm_Fatto", Sub(form) form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First.PerformClick()},
            {"ChooseServerAndConfigurationDBForm",
             Sub(form)
                 ' Each row becomes "file name=second column", e.g.
                 ' "Vellelio310System.xml#uno=uno".
                 listed = String.Join(",", Dialogs.Find(Of ListView)(form, "lsvScelta").Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text))
                 ' Pressing cancel leaves the main file as it was.
                 Dialogs.Find(Of Button)(form, "btnAnnulla").PerformClick()
             End Sub}}
        Try
            Using dialogs As New Dialogs(answers)
                ' All three files are passed, including the main file and the broken copy, yet the
                ' list shows only "#uno", so both are left out.
                SettingsClass.ChangeServer(Directory.GetFiles(folder), False)
            End Using

            ' The copy that cannot be read is left out of the list; the readable one is offered.
            Assert.Equal("Vellelio310System.xml#uno=uno", listed)
            Assert.Equal("principale", SettingsClass.Read(Path.Combine(folder, "Vellelio310System.xml")).ServerName)
        Finally
            Env.Reset()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ChangeServerCopiesTheChosenSettingsOverTheUsersFile()
        Dim folder = SettingsFolder(New SettingsClass With {.ServerName = "principale"})
        SettingsClass.Save(New SettingsClass With {.ServerName = "uno"}, Path.Combine(folder, "Vellelio310System.xml#uno"))
        SettingsClass.Save(New SettingsClass With {.ServerName = "due"}, Path.Combine(folder, "Vellelio310System.xml#due"))
        Dim listed As String = Nothing
        Dim answers As New Dictionary(Of String, Action(Of Form)) From {
            {"ChooseServerAndConfigurationDBForm",
             Sub(form)
                 Dim list = Dialogs.Find(Of ListView)(form, "lsvScelta")
                 ' The rows are sorted before joining, so the assertion does not depend on list
                 ' order; "#due" sorts before "#uno".
                 listed = String.Join(",", list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text).OrderBy(Function(t) t))
                 ' The row whose file name ends in "#uno" is selected before the double click,
                 ' which then acts on it.
                 list.Items.Cast(Of ListViewItem).First(Function(i) i.Text.EndsWith("#uno")).Selected = True
                 ' A double click on the chosen row.
                 GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {EventArgs.Empty})
             End Sub}}
        Try
            Using dialogs As New Dialogs(answers)
                ' ChangeServer returns Yes once a copy has been chosen by the double click.
                Assert.Equal(DialogResult.Yes, SettingsClass.ChangeServer(Directory.GetFiles(folder), False))
            End Using

            ' Only the suffixed copies are offered.
            Assert.Equal("Vellelio310System.xml#due=due,Vellelio310System.xml#uno=uno", listed)
            ' The main file now holds the chosen copy's server name, "uno", in place of
            ' "principale".
            Assert.Equal("uno", SettingsClass.Read(Path.Combine(folder, "Vellelio310System.xml")).ServerName)
        Finally
            Env.Reset()
            ' The same cleanup order as the other tests: Env first, then the folder.
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
