Imports Vellelio.Configuration

''' <summary>
''' Example host of 014 (a library): a program of the system database (the database use SelveLia, then
''' Vellelio.Configuration.Env.Initialize) whose buttons open 014's consoles and dialogs, one a job:
''' maintenance, backup and restore with 005's comparer, stored SQL commands and the tables,
''' packages and search configurations exported and imported, the clipboard as a table,
''' the password kept as an encrypted parameter, the processes started between two snapshots.
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "SelveLia"
        ' A console of the system database, whatever dataset version it keeps.
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Vellelio.Configuration.Env.Initialize(args)
        Dim selveLia As New SelveLia.DB.AdDBSelveLia
        selveLia.InitializeWithConnectionString(DatabaseClass.GetConnectionString("SelveLia"))
        Dim form As New Form With {.Text = "Vellelio.Utilities", .ClientSize = New Size(640, 110)}
        Dim pulsanti As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        form.Controls.Add(pulsanti)
        Dim apri = Sub(testo As String, azione As Action)
                       Dim button As New Button With {.Text = testo, .AutoSize = True}
                       AddHandler button.Click, Sub() azione()
                       pulsanti.Controls.Add(button)
                   End Sub
        apri("Manutenzione", Sub() Call New DatabaseControlloCaratteristicheForm().ShowDialog(form))
        apri("Backup e ripristino", Sub() Call New DatabaseBackupERestoreDBForm().ShowDialog(form))
        apri("Comandi SQL", Sub() Call New EsecuzioneComandiSQLForm With {.AdDatabase = selveLia.Database, .AdDataset = selveLia.DataSet}.ShowDialog(form))
        apri("Tabelle", Sub() FdVisualizzaDBInSearchControlForm.FdVisualizza(Nothing, selveLia.Database, selveLia.DataSet, False, True))
        apri("Esporta pacchetti", Sub() Call New EsportaPackageForm With {.AdDBSystem = selveLia}.ShowDialog(form))
        apri("Esporta configurazioni", Sub() Call New EsportaConfigurazioneComponenteSearchForm With {.AdDBSystem = selveLia}.ShowDialog(form))
        apri("Importa configurazioni", Sub() Call New ImportaConfigurazioneComponenteSearchForm With {.FdDatabaseSystem = selveLia, .FdUtenteDestinazione = Env.User.Name}.ShowDialog(form))
        apri("Appunti come tabella", Sub() Call New ClipboardAsTableInSearchControlForm().ShowDialog(form))
        apri("Password", Sub()
                             ' The station's password kept in VellelioParametri (Sicurezza/Password), encrypted.
                             Dim vecchia = Parameters.GetOptionalObject(selveLia.Database, selveLia.VellelioParametri.Table, "Sicurezza", "Password", -1, Env.User.Name, Parameters.ParameterTypes.String, True)
                             Call New SicurezzaPasswordCambiaForm().ShowDialog(form, If(vecchia, "").ToString, selveLia.Database, selveLia.VellelioParametri.Table, "Sicurezza", "Password", -1, Env.User.Name)
                         End Sub)
        apri("Processi", Sub()
                             ' The host's part of the two snapshots: the processes of a name before and after one is started, the list shown, the new
                             ' one ended. A copy of sleep with a name of its own: other programs start and end sleeps at any time.
                             Dim programma = IO.Path.Combine(IO.Path.GetTempPath, "VellelioAttesa")
                             If Not IO.File.Exists(programma) Then IO.File.Copy("/bin/sleep", programma)
                             Dim processi As New FdProcessiEnumerazioneForm
                             processi.ProcessiEnumeratore(FdProcessiEnumerazioneForm.SequenzaChiamataEnum.Prima, {"VellelioAttesa"})
                             Process.Start(programma, "600")
                             processi.ProcessiEnumeratore(FdProcessiEnumerazioneForm.SequenzaChiamataEnum.Seconda, {"VellelioAttesa"})
                             processi.ShowDialog(form)
                             processi.ProcessiEccedentiDelete()
                         End Sub)
        Application.Run(form)
        Return 0
    End Function

End Module
