Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Vellelio.Spool
Imports Xunit

''' <summary>
''' A portion of the screen captured over a program's form (006's capture overlay, on the Win32
''' stand-in's screen reader) and printed through 013's report form.
''' </summary>
Public Class SchermoTests

    ''' <summary>The mouse event of a control, as the user's mouse raises it.</summary>
    Private Shared Sub Mouse(ByVal controllo As Control, ByVal evento As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod("On" & evento, BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(controllo, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub ScreenPortionCapturedOverAFormIsSavedThroughTheReportForm()
        Login()
        Dim cartella = NewFolder("schermo")
        Dim catturata As Bitmap = Nothing
        Dim risposte As New Dictionary(Of String, Action(Of Form)) From {
            {"CatturaPorzioneDiSchermoFullImageForm",
             Sub(f)
                 ' The user hides the instructions, then drags a rectangle over the red form.
                 Operatore.Trova(Of Button)(f, "btnIstruzioni").PerformClick()
                 f.Refresh()
                 Application.DoEvents()
                 Dim immagine = Operatore.Trova(Of PictureBox)(f, "pcbImmagine")
                 Mouse(immagine, "MouseDown", 150, 120)
                 Mouse(immagine, "MouseMove", 350, 220)
                 Mouse(immagine, "MouseUp", 350, 220)
             End Sub},
            {"StampaPorzioneDiSchermoForm",
             Sub(f)
                 catturata = CType(Operatore.Trova(Of PictureBox)(f, "pcbImmagine").Image.Clone, Bitmap)
                 Operatore.Trova(Of TextBox)(f, "txtIntestazione").Text = "Schermata rossa"
                 Dim controllo = Operatore.Trova(Of StampeParametrizzateTestataDettaglioControl)(f, "cntStampeParametrizzateTestataDettaglioControl")
                 controllo.FdSalvaSuFileDirectory = cartella
                 controllo.FdSalvaSuFileNomeFile = "schermata.pdf"
                 controllo.FdSalvaSuFileRichiestaDialog = False
                 controllo.cntSpoolImmediatoControl.FdPerformSaveFile(GestioneSpoolImmediato.TipoSalvaSuFileEnum.SalvaSuFile)
                 ' Chiudi a moment later, as the user does: the save's wait window (006 WaitStandaloneClass) ends on a thread
                 ' of its own, where Mono's end of its modal loop enables this thread's forms again; the form closed meanwhile
                 ' raced it (NullReferenceException in ApplicationContext.OnMainFormClosed, then Application.Exit: every form disposed).
                 Dim attesa = Now.AddSeconds(1)
                 Do While Now < attesa
                     Application.DoEvents()
                     Threading.Thread.Sleep(20)
                 Loop
                 Operatore.Trova(Of Button)(f, "btnChiudi").PerformClick()
             End Sub}}

        ' A program's form, red, at the top left of the screen.
        Using programma As New Vellelio.UI.FdExtensionBaseForm With {
                .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0), .Size = New Size(600, 400), .BackColor = Color.Red},
              operatore As New Operatore(risposte)
            programma.Show()
            programma.Refresh()
            Application.DoEvents()
            SpoolScreenShotSharedClass.Esegui(programma)
            Assert.Empty(operatore.Messaggi)
        End Using

        Assert.NotNull(catturata)
        Assert.Equal(New Size(200, 100), catturata.Size)
        Assert.Equal(Color.Red.ToArgb, catturata.GetPixel(100, 50).ToArgb)
        Assert.Contains("Schermata rossa) Tj", File.ReadAllText(Path.Combine(cartella, "schermata.pdf")))
    End Sub

End Class
