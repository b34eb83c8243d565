Imports System.IO
Imports Vellelio.Configuration

''' <summary>
''' 009 behind the licence, in this process: Env.Initialize as 009's Main calls it (its settings file
''' "#OrologioSulCloud", here for user "ortest" whose environment reaches SelveLia and OrologioFULL on
''' the stand-in; no licence file asked), then the databases 009's Main opens.
''' </summary>
Friend Module Ufficio

    Private _avviato As Boolean

    Sub Avvia()
        If _avviato Then Return
        ' The programs run on Italian PCs: the data sets (made from here on) read dates day first.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("it-IT")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Dim home = NewFolder("ufficio")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(home, ".config"))
        SettingsClass.Save(New SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"), .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"), .SQLPassword = Setting("VELLELIO_SQL_PASSWORD"),
            .AliasUser = "ortest", .MenuSelectionOnly = False},
            Path.Combine(home, ".config", "Vellelio", "Vellelio310System.xml#OrologioSulCloud"))
        Sql("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = 'ortest'")
        Sql("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione_MnemoniciDatabases WHERE AmbienteDiEsecuzione = 'ORTEST'")
        Sql("SelveLia", "DELETE FROM CfgMnemoniciDatabases WHERE MnemonicoDatabase IN ('ORTESTSelveLia', 'ORTESTOrologio')")
        Sql("SelveLia", "DELETE FROM CfgAmbientiDiEsecuzione WHERE AmbienteDiEsecuzione = 'ORTEST'")
        Sql("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione (AmbienteDiEsecuzione, Descrizione, MostraInStatusBar) VALUES ('ORTEST', 'ORTEST', 1)")
        For Each m In {({"ORTESTSelveLia", "SelveLia", "SelveLia"}), ({"ORTESTOrologio", "VellelioOrologio", "OrologioFULL"})}
            Sql("SelveLia", "INSERT INTO CfgMnemoniciDatabases (MnemonicoDatabase, Descrizione, TipoConnessione, StringaDiConnessione, UtilizzoDatabase, Attivo, Aggiornabile, Owner) VALUES (@0, @0, 0, @1, @2, 1, 1, 'Vellelio')",
                m(0), "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & m(2) & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"), m(1))
            Sql("SelveLia", "INSERT INTO CfgAmbientiDiEsecuzione_MnemoniciDatabases (AmbienteDiEsecuzione, MnemonicoDatabase) VALUES ('ORTEST', @0)", m(0))
        Next
        Sql("SelveLia", "INSERT INTO CfgNomiUtenti_AmbientiDiEsecuzione (NomeUtente, AmbienteDiEsecuzione, AmbienteDiEsecuzioneInUso, Attivo, SelezioneSoloDaMenu, LoginAliasAmmesso, CambioDiIdentitaAmmesso, WorkDate, WorkDateManual, Lingua, Personalita) VALUES ('ortest', 'ORTEST', 1, 1, 0, 1, 0, @0, 0, 'IT', 'Amministratore')", New Date(1900, 1, 1))

        Env.ApplicationDatabaseUse = "VellelioOrologio"
        Env.ApplicationDatasetVersion = "01-11-2007"
        Env.VersioneFramework = Vellelio.Orologio.Library.Globale.MessaggioApplicazioneIButton
        Env.Initialize(New String() {"##OrologioSulCloud##"})

        Dim cs = DatabaseClass.GetConnectionString(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse, True))
        Vellelio.Orologio.GestionePresenze.Globale.db.InitializeWithConnectionString(cs)
        Vellelio.Orologio.Library.Globale.db.InitializeWithConnectionString(cs)
        Vellelio.Orologio.Library.Globale.dbRO.InitializeWithConnectionString(cs)
        cs = DatabaseClass.GetConnectionString(DatabaseClass.GetDBName("SelveLia", True))
        Vellelio.Orologio.GestionePresenze.Globale.dbSys.InitializeWithConnectionString(cs)
        Vellelio.Orologio.Library.Globale.dbSys.InitializeWithConnectionString(cs)
        _avviato = True
    End Sub

    ''' <summary>
    ''' 009's window as its Main opens it (here with ShowDialog, so that risposte reaches it), its button
    ''' clicked once, then closed: risposte acts in the forms the button opens.
    ''' </summary>
    Sub Da009(ByVal risposte As Risposte, ByVal bottone As String)
        risposte.Altri("GestioneTimbratureForm") = Sub(f) Clicca(f, bottone, True)
        Dim form As New Vellelio.Orologio.GestionePresenze.GestioneTimbratureForm
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clicks the form's button once it can be clicked (not under another dialog), once (the form's Tag
    ''' remembers it), then closes the form if asked.
    ''' </summary>
    Sub Clicca(ByVal f As Form, ByVal bottone As String, Optional ByVal chiudi As Boolean = False)
        If f.Tag IsNot Nothing OrElse Not f.Controls.Find(bottone, True)(0).Enabled Then Return
        f.Tag = bottone
        CType(f.Controls.Find(bottone, True)(0), Button).PerformClick()
        If chiudi Then f.Close()
    End Sub

    ''' <summary>Raises a toolbar button's click, as the user's click does.</summary>
    Sub Premi(ByVal button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button.Parent, {New ToolBarButtonClickEventArgs(button)})
    End Sub

End Module

''' <summary>
''' Answers, on the UI thread, the dialogs the forms open as a user would: message boxes with the
''' button named (else the first), their text written in Seen; other dialogs through the action given
''' for their type name.
''' </summary>
Friend Class Risposte
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Bottone As String = "Sì"
    Public ReadOnly Altri As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Private ReadOnly _inCorso As New HashSet(Of Form)

    Public Sub New()
        ' No saved search layout is chosen: the search shows its table's columns.
        Altri("FdLeggiSalvaImpostazioniForm") = Sub(f) f.Controls.Find("btnAnnulla", True).Cast(Of Button).Concat(f.Controls.OfType(Of Button)().Where(Function(b) b.Text = "Annulla")).First().PerformClick()
        AddHandler _timer.Tick, AddressOf Rispondi
        _timer.Start()
    End Sub

    Private Sub Rispondi(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not form.Visible OrElse Not form.Modal Then Continue For
            Dim nome = form.GetType.Name
            If nome.StartsWith("FdMessageBoxForm") Then
                Seen.Add(form.Controls.Find("lblMessage", True)(0).Text.Replace(vbCrLf, " "))
                Dim buttons = form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button)
                Dim scelto = buttons.FirstOrDefault(Function(b) b.Text = Bottone)
                If scelto Is Nothing Then scelto = buttons.First
                scelto.PerformClick()
            ElseIf Altri.ContainsKey(nome) AndAlso Not _inCorso.Contains(form) Then
                ' Posted, not run here: what it opens modally gets answered by the next ticks.
                _inCorso.Add(form)
                Dim f = form
                form.BeginInvoke(New MethodInvoker(Sub()
                                                       Try
                                                           Altri(nome)(f)
                                                       Finally
                                                           _inCorso.Remove(f)
                                                       End Try
                                                   End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
