Imports Xunit

''' <summary>
''' Clocking in and out at the shop kiosk (011 TimbratureForm) with an iButton key on the reader
''' stand-in. The kiosk runs as a process of its own behind the licence (StartProgram "kiosk": 011's
''' Main from the read connection file on), on a shop of its own with its reader, a person and the key.
''' </summary>
<Collection("Forms")>
Public Class KioskTests
    Implements IDisposable

    Private ReadOnly negozio As Integer = NewKey()
    Private ReadOnly individuo As Integer = NewKey()
    Private ReadOnly chiave As String = Reader.Id(NewKey(), "01")
    Private ReadOnly lettore As String = Reader.Id(NewKey(), "81")
    Private kiosk As Child

    Public Sub New()
        AddShopAndPerson(negozio, individuo, "Rossi")
        Sql("OrologioFULL", "INSERT INTO Lettori (CodiceLettore, Negozio) VALUES (@0, @1)", lettore, negozio)
        Sql("OrologioFULL", "INSERT INTO IButton (CodiceIButton, Individuo) VALUES (@0, @1)", chiave, individuo)
        Reader.TakeOff()
        Reader.Connect(lettore)
    End Sub

    ''' <summary>Starts the kiosk and waits for its first tick (a key read before it stops the program).</summary>
    Private Sub Apri(ParamArray startDate() As String)
        kiosk = New Child(AppDomain.CurrentDomain.BaseDirectory, {"kiosk", ConnectionString("OrologioFULL")}.Concat(startDate).ToArray())
        Assert.Equal("Negozio " & negozio, kiosk.WaitFor("txtNegozio ", 60))
        Assert.NotNull(kiosk.WaitFor("txtData ", 10))
    End Sub

    ''' <summary>The key on the reader until the kiosk has checked it; gives what it shows.</summary>
    Private Function Appoggia() As String
        Reader.Put(chiave)
        Return kiosk.WaitFor("txtEntrataUscita ", 15)
    End Function

    ''' <summary>The key off the reader; gives the outcome the kiosk shows, then waits for it to listen again.</summary>
    Private Function Togli() As String
        Reader.TakeOff()
        Dim esito = kiosk.WaitFor("txtAcquisita ", 15)
        Assert.True(kiosk.WaitForLine("txtAcquisita ", 30))
        Return esito
    End Function

    Private Function Timbrature() As String()
        Return Rows("OrologioFULL", "SELECT EntrataUscita, Negozio, CodiceIButton, CodiceLettore FROM IndividuiTimbrature WHERE Individuo = @0 ORDER BY DataOra", individuo).
            Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    ''' <summary>Whether the screen shows, within 5 seconds, a pixel of the colour in the area the kiosk said (x y width height argb).</summary>
    Private Function Disegnata() As Boolean
        Dim detto = kiosk.WaitFor("area ", 5).Split(" "c).Select(AddressOf Integer.Parse).ToArray()
        ' The part on the screen: the kiosk's window is wider than the screen of the tests.
        Dim area = Rectangle.Intersect(New Rectangle(detto(0), detto(1), detto(2), detto(3)), Screen.PrimaryScreen.Bounds)
        Dim limite = Now.AddSeconds(5)
        Using shot As New Bitmap(area.Width, area.Height), schermo = Graphics.FromImage(shot)
            Do
                schermo.CopyFromScreen(area.Location, Point.Empty, area.Size)
                If Enumerable.Range(0, area.Width * area.Height).Any(Function(i) shot.GetPixel(i Mod area.Width, i \ area.Width).ToArgb = detto(4)) Then Return True
                Threading.Thread.Sleep(200)
            Loop While Now < limite
        End Using
        Return False
    End Function

    <Fact>
    Public Sub AKeyWritesAnEntryAndTheNextOneAnExitForItsPersonAndShop()
        Apri()
        Assert.StartsWith("Entrata ore", Appoggia())
        ' The direction is drawn on the kiosk's screen (under Mono its box, lower than its font, stayed blank).
        Assert.True(Disegnata())
        Assert.Equal("Timbratura acquisita", Togli())
        Assert.Equal({"E " & negozio & " " & chiave & " " & lettore}, Timbrature())

        ' Two minutes later the next punch is the exit.
        Sql("OrologioFULL", "UPDATE IndividuiTimbrature SET DataOra = @1 WHERE Individuo = @0", individuo, Now.AddMinutes(-2))
        Assert.StartsWith("Uscita ore", Appoggia())
        Assert.Equal("Timbratura acquisita", Togli())
        Assert.Equal({"E " & negozio & " " & chiave & " " & lettore, "U " & negozio & " " & chiave & " " & lettore}, Timbrature())
    End Sub

    <Fact>
    Public Sub ASecondPunchWithinAMinuteIsRefused()
        Apri()
        Appoggia()
        Assert.Equal("Timbratura acquisita", Togli())

        Assert.Equal("Timbratura invalida", Appoggia())
        Assert.Equal("Dall'ultima timbratura è passato meno di un minuto", kiosk.WaitFor("txtErrore ", 15))
        Reader.TakeOff()
        Assert.Null(kiosk.WaitFor("txtAcquisita Timbratura", 3))
        Assert.Single(Timbrature())
    End Sub

    ''' <summary>A kiosk started days ago: yesterday's open entry does not make today's first punch an exit.</summary>
    <Fact>
    Public Sub TodaysFirstPunchIsAnEntryAfterDaysOfRunning()
        AddPunch(individuo, negozio, Today.AddDays(-1).AddHours(9), "E")
        Apri(Today.AddDays(-2).AddHours(8).ToString("s"))
        Assert.StartsWith("Entrata ore", Appoggia())
    End Sub

    ''' <summary>A key that can no longer be read when it is taken off writes no punch.</summary>
    <Fact>
    Public Sub AKeyThatCanNotBeReadAgainWritesNoPunch()
        Apri()
        Assert.StartsWith("Entrata ore", Appoggia())
        Sql("OrologioFULL", "DELETE FROM IButton WHERE CodiceIButton = @0", chiave)
        Assert.Equal("TIMBRATURA NON ACQUISITA (Incoerenza)", Togli())
        Assert.Empty(Timbrature())
    End Sub

    ''' <summary>A key put on while the last outcome is still shown is told "not acquired" and writes no punch when taken off.</summary>
    <Fact>
    Public Sub AKeyPutOnWhileTheLastOutcomeIsShownWritesNoPunch()
        Apri()
        Assert.StartsWith("Entrata ore", Appoggia())
        Sql("OrologioFULL", "DELETE FROM IButton WHERE CodiceIButton = @0", chiave)
        Reader.TakeOff()
        Assert.NotNull(kiosk.WaitFor("txtAcquisita TIMBRATURA NON ACQUISITA", 15))
        Sql("OrologioFULL", "INSERT INTO IButton (CodiceIButton, Individuo) VALUES (@0, @1)", chiave, individuo)
        Reader.Put(chiave)
        Assert.EndsWith("TIMBRATURA NON ACQUISITA", kiosk.WaitFor("FdMessageBoxForm", 15))
        Reader.TakeOff()
        Assert.Null(kiosk.WaitFor("txtAcquisita Timbratura", 5))
        Assert.Empty(Timbrature())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If kiosk IsNot Nothing Then kiosk.Dispose()
        Reader.TakeOff()
    End Sub

End Class
