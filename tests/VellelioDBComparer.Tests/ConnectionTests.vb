Imports Xunit

''' <summary>
''' DatabaseConnectionControl (hosted by 004's SettingsForm and 014) and the SQL Server helpers of
''' FdSQLDMO and 007's DAC.FdSqlServer on the SQL Server stand-in.
''' </summary>
Public Class ConnectionTests
    Implements IDisposable

    ''' <summary>
    ''' A new instance per test gives each test its own databases and message box watcher.
    ''' </summary>
    Private ReadOnly _dbs As New TwoDatabases()
    Private ReadOnly _boxes As New MessageBoxes()

    <Fact>
    Public Sub ConnectionControlVerifiesAGoodLoginAndRefusesABadOne()
        ' The servers the control offers: the setting that points SQL-DMO at the server here.
        Environment.SetEnvironmentVariable("SQLDMO_SERVERS", _dbs.Server)
        Using form As New Form()
            Dim control As New DatabaseConnectionControl With {.AdSilentMode = True}
            form.Controls.Add(control)
            form.Show()
            Application.DoEvents()
            control.rdbSQLAutSource.Checked = True
            control.txtUserSource.Text = _dbs.User
            control.txtPasswordSource.Text = _dbs.Password
            control.cmbServerSource.SelectedItem = _dbs.Server
            ' Picking the server fills the database list with the server's databases.
            Assert.Contains(_dbs.Source, control.cmbDatabaseSource.Items.Cast(Of Object)().Select(Function(o) o.ToString()))

            control.cmbDatabaseSource.Text = _dbs.Source
            control.btnConnectionVerifySource.PerformClick()
            Assert.True(control.AdDatabaseExist)
            Assert.Equal(_dbs.Source, control.AdConnectionInfo.Info.DatabaseName)
            ' The connection string is built from the login that was typed, not from the machine's
            ' account.
            Assert.Contains("Initial Catalog=" & _dbs.Source & ";Data Source=" & _dbs.Server, control.AdConnectionString)
            Assert.Contains("User ID=" & _dbs.User, control.AdConnectionString)
            ' A good login shows no message box.
            Assert.Empty(_boxes.Texts)

            ' A wrong password; the database is set again before the second check.
            control.txtPasswordSource.Text = "not" & _dbs.Password
            control.cmbDatabaseSource.Text = _dbs.Source
            control.btnConnectionVerifySource.PerformClick()
            Assert.False(control.AdDatabaseExist)
            ' A failed check clears the database box and shows exactly one message.
            Assert.Equal("", control.cmbDatabaseSource.Text)
            Assert.Single(_boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ComparerServerListShowsTheServersNames()
        ' Mono's combo draws an item in a box of the given ItemHeight, and libgdiplus draws no line taller
        ' than its box: with the designer's 13 (Tahoma's height on Windows, which ignores it) the list was empty.
        Environment.SetEnvironmentVariable("SQLDMO_SERVERS", _dbs.Server)
        ' The size gives the docked control room to lay out its combos.
        Using form As New Form With {.ClientSize = New Size(820, 560)}
            Dim control As New DatabaseComparerControl With {.Dock = DockStyle.Fill}
            form.Controls.Add(control)
            form.Show()
            Application.DoEvents()
            ' The list is dropped down so that it is drawn.
            control.cmbServerSource.DroppedDown = True
            Application.DoEvents()
            ' The combo's drop-down list is a private field, read here by name.
            Dim list = CType(GetType(ComboBox).GetField("listbox_ctrl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(control.cmbServerSource), Control)
            Using picture As New Bitmap(list.Width, list.Height)
                list.DrawToBitmap(picture, New Rectangle(0, 0, list.Width, list.Height))
                ' The list is closed right after capture so the form is not left with an open
                ' drop-down.
                control.cmbServerSource.DroppedDown = False
                Dim dark = 0
                ' The scan skips a 3-pixel margin at the left and right and 2 pixels at the top
                ' and bottom, so borders are not counted; a 100 by 20 list scans x 3 to 96 and y 2
                ' to 17.
                For x = 3 To picture.Width - 4
                    For y = 2 To picture.Height - 3
                        If picture.GetPixel(x, y).GetBrightness() < 0.4 Then dark += 1
                    Next
                Next
                ' Over 20 pixels darker than brightness 0.4 is taken as text having been drawn.
                Assert.True(dark > 20, "no text drawn in the server list")
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseListShowsTheServersDatabasesButTheSystemOnes()
        Environment.SetEnvironmentVariable("SQLDMO_SERVERS", _dbs.Server)
        Using form As New Form()
            Dim list As New DatabaseListControl()
            form.Controls.Add(list)
            form.Show()
            Application.DoEvents()
            Dim connection = list.cntDatabaseConnection
            connection.rdbSQLAutSource.Checked = True
            connection.txtUserSource.Text = _dbs.User
            connection.txtPasswordSource.Text = _dbs.Password
            ' Load empties the server list: the server is typed, and leaving the box validates it.
            connection.cmbServerSource.Text = _dbs.Server
            ' OnValidating is protected, so reflection raises it on the server box; its handlers
            ' then fill the database list.
            GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(connection.cmbServerSource, {New System.ComponentModel.CancelEventArgs()})
            Dim names = list.lsvElencoDatabase.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
            Assert.Contains(_dbs.Source, names)
            Assert.Contains(_dbs.Destination, names)
            ' System databases such as master are left out of the list.
            Assert.DoesNotContain("master", names)
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseIsCreatedFoundAndDeleted()
        ' A SQL Server login, not the Windows account.
        Dim server As New SQLDMO.SQLServer2Class With {.Name = _dbs.Server, .LoginSecure = False, .Login = _dbs.User, .Password = _dbs.Password}
        server.Connect()
        Dim name = _dbs.Source & "New"
        Dim message = ""
        ' The message is the assertion's text, so a failure shows its reason.
        Assert.True(FdSQLDMO.CreateDatabase(server, name, "", message), message)
        Assert.True(FdSQLDMO.ExistDatabase(server, name))
        ' A second create fails, with the message set to the text asserted below.
        Assert.False(FdSQLDMO.CreateDatabase(server, name, "", message))
        Assert.Equal("Database già esistente", message)
        Assert.True(FdSQLDMO.DeleteDatabase(server, name, message), message)
        Assert.False(FdSQLDMO.ExistDatabase(server, name))
        ' Deleting a database that is gone fails.
        Assert.False(FdSQLDMO.DeleteDatabase(server, name, message))
        server.DisConnect()
    End Sub

    <Fact>
    Public Sub FrameworkListsTheDatabasesAndVerifiesTheLogin()
        Dim message = ""
        Dim names = Vellelio.DAC.FdSqlServer.GetDBList(_dbs.Server, _dbs.User, _dbs.Password, message)
        ' The list's first entry is the empty string, before the database names.
        Assert.Equal("", names(0))
        Assert.Contains(_dbs.Destination, names)
        ' A wrong password gives Nothing instead of a list, and the message is filled.
        Assert.Null(Vellelio.DAC.FdSqlServer.GetDBList(_dbs.Server, _dbs.User, "not" & _dbs.Password, message))
        Assert.NotEqual("", message)

        Dim server As New SQLDMO.SQLServer2Class With {.Name = _dbs.Server}
        Vellelio.DAC.FdSqlServer.SetConnectionParameters(server, False, _dbs.User, _dbs.Password)
        Assert.True(Vellelio.DAC.FdSqlServer.VerifyConnection(server, _dbs.Source, message))
        ' A good check sets the message to ConnectionVerifiedMessage.
        Assert.Equal(Vellelio.DAC.FdSqlServer.ConnectionVerifiedMessage, message)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        _dbs.Dispose()
    End Sub
End Class
