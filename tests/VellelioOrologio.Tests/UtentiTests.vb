Imports System.Data.SqlClient
Imports System.Reflection
Imports Vellelio.Orologio.Library
Imports Xunit

''' <summary>
''' The codes a helper program sends to 010's RiceviCodici... window, the
''' workstation users of 010 (UtentiSearchForm, NuovoUtenteForm) and the change of the own SQL
''' password (CambioPasswordForm, which ends the program: run as StartProgram "password").
''' </summary>
<Collection("Forms")>
Public Class UtentiTests

    ''' <summary>
    ''' Ufficio.Avvia runs its setup only once per process, because _avviato guards it, so the
    ''' database environment and settings file are shared by every test built after the first.
    ''' </summary>
    Public Sub New()
        Ufficio.Avvia()
    End Sub

    <Fact>
    Public Sub NewUserIsAddedToTheTimeClockEnvironmentAndRefusedTwice()
        Dim nome = "u" & NewKey()
        Dim visti As List(Of String) = Nothing
        ' It is set on the UI thread inside the handler and read only after OnUiThread has joined
        ' that thread.
        Dim sporgenza As Integer
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           risposte.Altri("NuovoUtenteForm") =
                               Sub(f)
                                   Dim nuovo = CType(f, NuovoUtenteForm)
                                   ' The first time the handler meets a window it records the
                                   ' overhang, types the name and confirms. If the same window is
                                   ' still open on a later tick after its Conferma, as after a
                                   ' refused duplicate, Annulla closes it.
                                   If nuovo.Tag Is Nothing Then
                                       ' How far Conferma and Annulla reach below the window's client area.
                                       sporgenza = Math.Max(nuovo.btnConferma.Bottom, nuovo.btnAnnulla.Bottom) - nuovo.ClientSize.Height
                                       nuovo.Tag = "compilato"
                                       nuovo.txtNomeUtente.Text = nome
                                       nuovo.btnConferma.PerformClick()
                                   Else
                                       nuovo.btnAnnulla.PerformClick()
                                   End If
                               End Sub
                           Dim form As New UtentiSearchForm
                           form.Show()
                           Pump()
                           ' The second FdNew offers the same name again, so only that attempt
                           ' should raise the duplicate message, which Risposte answers and
                           ' records in Seen.
                           form.cntSearchUtenti.FdNew()
                           form.cntSearchUtenti.FdNew()
                           ' The list itself is kept rather than a copy; the Using disposes the
                           ' timer next, so nothing is added after this.
                           visti = risposte.Seen
                           form.Close()
                       End Using
                   End Sub)
        Assert.Equal("Amministratore", Sql("SelveLia", "SELECT Personalita FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0 AND AmbienteDiEsecuzione = 'Orologio'", nome))
        ' Exactly one message is expected: the first insert passes silently and the second is
        ' refused.
        Assert.Equal({"L'utente inserito è già presente"}, visti)
        ' A zero or negative value means both buttons end inside the client area. For example, a
        ' Bottom of 230 in a client height of 240 gives -10.
        Assert.True(sporgenza <= 0, "buttons cut by " & sporgenza & " pixels")
        ' This cleanup runs only when the asserts above pass, since a failing Assert throws before
        ' it.
        Sql("SelveLia", "DELETE FROM CfgNomiUtenti_AmbientiDiEsecuzione WHERE NomeUtente = @0", nome)
    End Sub

    ''' <summary>
    ''' The helper program (GetCodici, not here) posts a code one character a WM_USER message, then a
    ''' 0; the window shows it as a line. Without the helper it says so and closes.
    ''' </summary>
    <Fact>
    Public Sub TheCodeAHelperSendsIsShownAndAMissingHelperIsToldOf()
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           Dim form As New RiceviCodiciDalLettoreDaAltraApplicazioneForm
                           form.SetArgomenti(RiceviCodiciDalLettoreDaAltraApplicazioneForm.lettoreOIButtonEnum.Lettore, 6, "Comunicazione con lettore iButton")
                           form.Show()
                           ' WndProc is protected, so it is called by reflection to deliver the
                           ' messages synchronously, with no helper process sending them.
                           Dim wndProc = GetType(RiceviCodiciDalLettoreDaAltraApplicazioneForm).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
                           For Each lParam In AltraApplicazioneCodificaDecodificaStringaPerInvio.CodificaPerInvio("0000001234567881")
                               ' Message 1024 is WM_USER. Each lParam from CodificaPerInvio goes
                               ' in with a zero wParam, one per message.
                               wndProc.Invoke(form, {Message.Create(form.Handle, 1024, IntPtr.Zero, lParam)})
                           Next
                           ' The line is complete as soon as the last message has been handled,
                           ' with no pumping in between.
                           Assert.Equal("0000001234567881" & vbCrLf, form.txtTestoRicevente.Text)

                           ' With no helper running, the form reports it and closes by itself;
                           ' WaitFor pumps for up to 10 seconds until it does.
                           Assert.True(WaitFor(Function() form.IsDisposed OrElse Not form.Visible, 10))
                           Assert.Single(risposte.Seen)
                           Assert.StartsWith("L'applicazione per la comunicazione con l'iButton non è stata trovata", risposte.Seen(0))
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheOwnSqlPasswordIsChangedAndTheProgramEnds()
        Dim login = "orpw" & NewKey()
        Sql("OrologioFULL", "CREATE LOGIN [" & login & "] WITH PASSWORD = 'Vecchia1'")
        ' This OLE DB-style string goes to StartProgram "password", which passes it to
        ' Globale.db.InitializeWithConnectionString; the SqlClient checks below use the plain
        ' keywords instead.
        Dim connessione = "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=OrologioFULL;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";User ID=" & login & ";Password=Vecchia1"
        Using run As New Child(NewFolder("password"), "password", connessione, "Nuova2")
            ' StartProgram returns 1 once Application.Run comes back, so a 0 shows the process
            ' ended from inside the form before that return.
            Assert.Equal(0, run.ExitCode(60))
            ' The only output is the one message box that StartProgram's timer found and answered,
            ' printed as its type name followed by its text.
            Assert.Equal({"FdMessageBoxForm_Fatto Il programma verrà chiuso per poterlo riavviare utilizzando la nuova password"}, run.Output)
        End Using
        Using nuova As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=OrologioFULL;User ID=" & login & ";Password=Nuova2")
            nuova.Open()
        End Using
        Assert.ThrowsAny(Of SqlException)(Sub()
                                              Using vecchia As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=OrologioFULL;User ID=" & login & ";Password=Vecchia1")
                                                  vecchia.Open()
                                              End Using
                                          End Sub)
    End Sub

End Class
