Imports System.IO
Imports SelveLia.DB
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' A system database reached by instance, name and SQL login; its saved search-control
''' configurations exported to an XML file and imported for another user from the forms the example opens,
''' whose buttons are within reach; the replica's publications of a system database synchronized.
''' </summary>
Public Class ConfigurationExportTests

    <Fact>
    Public Sub TheSearchConfigurationsOfAUserAreExportedToXmlAndReadBack()
        ' A user name new to each run, so the SearchXML rows read at the end can only come from
        ' this test's import.
        Dim utente = StandIn.NewName("u014")
        For Each contesto In {"Indagine", "Overview"}
            ' One configuration row per context, with @0 and @1 bound to utente and contesto in
            ' that order; both contexts are expected back for destinatario, sorted.
            StandIn.Execute("SelveLia", "INSERT INTO SearchXML (Utente, UtilizzoDatabase, NomeTabella, Contesto, Dati) VALUES (@0, 'VellelioOrologio', 'Individui', @1, '<FdSearchConfiguration />')", utente, contesto)
        Next
        ' SQL Server authentication with the instance, login and password taken from the settings.
        Dim db As AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(StandIn.Setting("VELLELIO_SQL_DATASOURCE"), "SelveLia", Vellelio.Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication,
                                                                       StandIn.Setting("VELLELIO_SQL_USER"), StandIn.Setting("VELLELIO_SQL_PASSWORD"))
        Dim file = Path.Combine(Path.GetTempPath(), utente & ".xml")
        Dim destinatario = StandIn.NewName("u014")

        Using messages As New MessageBoxes
            Dim esporta As New EsportaConfigurazioneComponenteSearchForm With {.AdDBSystem = db}
            ' scelta ticks the Esporta column of the source user's row in the grid's table; the
            ' filter must match at least one row, or (0) throws. The file dialog that the export
            ' opens is answered with file by Mostra's timer.
            Assert.Equal(DialogResult.OK, Mostra(esporta, "Esporta", file, Sub(elenco) elenco.Select("[Nome Utente] = '" & utente & "'")(0)("Esporta") = True))
            ' Single makes the export fail if it showed anything other than exactly one message.
            Assert.Contains("eseguita con successo", messages.Texts.Single)
            Dim importa As New ImportaConfigurazioneComponenteSearchForm With {.FdDatabaseSystem = db, .FdUtenteDestinazione = destinatario}
            ' The import reads back the same file and writes its configurations under
            ' destinatario.
            Assert.Equal(DialogResult.OK, Mostra(importa, "Importa", file))
            ' This form is only opened and cancelled, so that Mostra checks its buttons' placement
            ' too.
            Assert.Equal(DialogResult.Cancel, Mostra(New EsportaPackageForm With {.AdDBSystem = db}, "Annulla", file))
        End Using

        Dim rows = StandIn.Query("SelveLia", "SELECT Contesto FROM SearchXML WHERE Utente = @0 ORDER BY Contesto", destinatario).Rows.Cast(Of DataRow)
        Assert.Equal({"Indagine", "Overview"}, rows.Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub AConnectionThatCannotBeMadeGivesNoDatabaseAfterItsError()
        ' A password with a semicolon, which the connection string does not hold.
        Using messages As New MessageBoxes
            ' Nothing is expected back, together with exactly one message, which carries the
            ' connection error.
            Assert.Null(DatabaseFunctions.ConnectDatabase(StandIn.Setting("VELLELIO_SQL_DATASOURCE"), "SelveLia", False, StandIn.Setting("VELLELIO_SQL_USER"), "parola;chiave"))
            Assert.StartsWith("Errore nella connessione al database", messages.Texts.Single)
        End Using
    End Sub

    ''' <summary>A system database of node 7 whose replica tables hold the subscription of publication P1 alone.</summary>
    Private Shared Function DatabaseDiReplica() As AdDBSelveLia
        Dim name = StandIn.NewName("replica")
        StandIn.Execute("master", "CREATE DATABASE " & name)
        ' The local node row has Chiave 1, node code 7 and Replica set.
        StandIn.Execute(name, "CREATE TABLE VellelioNodoGeograficoLocale (Chiave int NOT NULL PRIMARY KEY, NodoLocaleCodice int NOT NULL, Replica bit NOT NULL)")
        StandIn.Execute(name, "CREATE TABLE VellelioReplica (Pubblicazione varchar(60) NOT NULL PRIMARY KEY, IstanzaDiPubblicazione varchar(60), DataBasePubblicazione varchar(60), Autenticazione varchar(60))")
        StandIn.Execute(name, "CREATE TABLE VellelioReplicaSottoscrizioni (Nodo int NOT NULL, Pubblicazione varchar(60) NOT NULL, IstanzaDiSottoscrizione varchar(60), DatabaseSottoscrizione varchar(60), Autenticazione varchar(60))")
        ' Two INSERTs run in one batch. VellelioReplica is left empty, so publication P1,
        ' subscribed by node 7, has no row there.
        StandIn.Execute(name, "INSERT INTO VellelioNodoGeograficoLocale VALUES (1, 7, 1) INSERT INTO VellelioReplicaSottoscrizioni VALUES (7, 'P1', 'S', 'D', 'WindowsAuthentication')")
        Dim db As New AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString(name))
        Return db
    End Function

    <Fact>
    Public Sub APublicationMissingFromTheReplicaTableIsReportedAndNotSynchronized()
        Using messages As New MessageBoxes
            ' P1 is passed explicitly; its missing VellelioReplica row must produce exactly this
            ' one message.
            SincronizzazioneClass.SincronizzaSottoscrizioni(DatabaseDiReplica(), {New SincronizzazioneClass.PubblicazioneStruct With {.nome = "P1"}}, False, "", Nothing, "", "", True)
            Assert.Equal("La pubblicazione 'P1' non è presente nella tabella 'VellelioReplica", messages.Texts.Single)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoPublicationGivenTheSubscriptionsOfTheLocalNodeAreTaken()
        Using messages As New MessageBoxes
            ' With Nothing in place of publications, the same message shows that P1 was found
            ' through node 7's subscriptions.
            SincronizzazioneClass.SincronizzaSottoscrizioni(DatabaseDiReplica(), Nothing, False, "", Nothing, "", "", True)
            Assert.Equal("La pubblicazione 'P1' non è presente nella tabella 'VellelioReplica", messages.Texts.Single)
        End Using
    End Sub

    ''' <summary>
    ''' Shows form as the example does; once shown, checks that its buttons stand above the status bar of 006's base
    ''' form and beside its logo, where a click reaches them, then (after scelta on its list) clicks the button named.
    ''' A file dialog is answered with file, as a user types it.
    ''' </summary>
    Private Shared Function Mostra(ByVal form As Form, ByVal pulsante As String, ByVal file As String, Optional ByVal scelta As Action(Of DataTable) = Nothing) As DialogResult
        ' Instance fields that are not public, read by reflection on the file dialog.
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' mostrato is set by Shown; fatto makes the layout check and the click happen once per
        ' form.
        Dim mostrato = False, fatto = False
        Dim fuori As New List(Of String)
        AddHandler form.Shown, Sub() mostrato = True
        ' A Windows Forms Timer ticks on the UI thread inside ShowDialog's modal loop, so each
        ' tick can inspect and drive the open forms.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim dialogo = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                    If dialogo IsNot Nothing Then
                        ' The dialog window's owner field gives the FileDialog whose private combo
                        ' box and button are used below. These are private field names of the
                        ' FileDialog implementation the tests run on.
                        Dim fileDialog = dialogo.GetType.GetField("owner", flags).GetValue(dialogo)
                        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(fileDialog), ComboBox).Text = file
                        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(fileDialog), Button).PerformClick()
                    ElseIf mostrato AndAlso Not fatto Then
                        fatto = True
                        ' Find(...)(0) throws if the form has no stbMain or pcbLogo, so every form
                        ' passed in must have both.
                        Dim bar = form.Controls.Find("stbMain", True)(0)
                        Dim logo = form.Controls.Find("pcbLogo", True)(0)
                        ' The status bar must sit flush with the bottom of the client area.
                        If bar.Bottom <> form.ClientSize.Height Then fuori.Add(form.Text & ": stbMain")
                        ' Only buttons placed directly on the form are checked. A button counts as
                        ' out of reach if it reaches below the bar's top or overlaps the logo; for
                        ' example, a button whose Bottom is 410 with the bar's Top at 400 is
                        ' recorded.
                        fuori.AddRange(From b In form.Controls.OfType(Of Button) Where b.Bottom > bar.Top OrElse b.Bounds.IntersectsWith(logo.Bounds) Select form.Text & ": " & b.Text)
                        If scelta IsNot Nothing Then scelta(CType(form.Controls.OfType(Of DataGridView).Single.DataSource, DataTable))
                        Dim button = form.Controls.OfType(Of Button).Single(Function(b) b.Text = pulsante)
                        ' Posted rather than called, so the click runs after this tick returns and
                        ' the timer can keep answering any file dialog the click opens.
                        form.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
                    End If
                End Sub
            timer.Start()
            Using form
                ' Assigning to the function's name sets its result; Using disposes the form once
                ' the dialog has closed.
                Mostra = form.ShowDialog()
            End Using
        End Using
        ' The misplaced controls are asserted only after the dialog has closed, so a single
        ' failure lists all of them.
        Assert.Empty(fuori)
    End Function

End Class
