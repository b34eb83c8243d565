Imports OrologioFULL.DB
Imports Xunit

''' <summary>
''' The time-clock database through AdDBOrologioFULL, as 011 records a punch and 009/010 read
''' them back, against the SQL Server stand-in.
''' </summary>
Public Class AdDBOrologioFULLTests

    ''' <summary>
    ''' Each call builds a new instance on the OrologioFULL catalog, so a test can write with one
    ''' instance and check what was committed through another.
    ''' </summary>
    Private Shared Function Open() As AdDBOrologioFULL
        Dim db As New AdDBOrologioFULL
        db.InitializeWithConnectionString(StandIn.ConnectionString("OrologioFULL"))
        Return db
    End Function

    ''' <summary>A shop in its group and a person whose usual shop it is, committed.</summary>
    Private Shared Sub AddPersonAndShop(ByVal db As AdDBOrologioFULL, ByVal key As Integer)
        ' Rows go in reference order: the shop names the group by its code, the person names the
        ' shop as NegozioAbituale, and the one Commit at the end stores all three.
        db.GruppiDiNegozi.NewRow(False, True)
        db.GruppiDiNegozi.Row.GruppoDiNegozi = "G" & key
        db.GruppiDiNegozi.Row.Descrizione = "Gruppo " & key
        db.GruppiDiNegozi.Add()
        db.Negozi.NewRow(False, True)
        db.Negozi.Row.Negozio = key
        db.Negozi.Row.GruppoDiNegozi = "G" & key
        db.Negozi.Row.Descrizione = "Negozio " & key
        db.Negozi.Add()
        db.Individui.NewRow(True, True)
        db.Individui.Row.Individuo = key
        db.Individui.Row.Cognome = "Rossi"
        db.Individui.Row.NegozioAbituale = key
        db.Individui.Add()
        db.Commit()
    End Sub

    ''' <summary>
    ''' Sets the columns a punch is written with but not UtenteModifica, which the read-back test
    ''' expects to stay null; the row is only added, and the caller commits it.
    ''' </summary>
    Private Shared Sub AddPunch(ByVal db As AdDBOrologioFULL, ByVal individuo As Integer, ByVal negozio As Integer, ByVal tempo As Date)
        db.IndividuiTimbrature.NewRow(False, True)
        db.IndividuiTimbrature.Row.Individuo = individuo
        ' Tick and DataOra come from the same Date, so the key part (Individuo, Tick) and the
        ' readable time agree.
        db.IndividuiTimbrature.Row.Tick = tempo.Ticks
        db.IndividuiTimbrature.Row.DataOra = tempo
        db.IndividuiTimbrature.Row.CodiceLettore = "L1"
        db.IndividuiTimbrature.Row.CodiceIButton = "0000000012345678"
        db.IndividuiTimbrature.Row.EntrataUscita = "E"
        db.IndividuiTimbrature.Row.Estratta = New Date(630822816000000000)
        db.IndividuiTimbrature.Row.Negozio = negozio
        db.IndividuiTimbrature.Row.UtenteCreazione = ""
        db.IndividuiTimbrature.Row.DataCreazione = Now
        db.IndividuiTimbrature.Add()
    End Sub

    <Fact>
    Public Sub APunchRecordedAsTheKioskDoesIsReadBackByItsTwoPartKey()
        ' A fresh key keeps this punch apart from rows other tests write to the shared database;
        ' shop 1 is passed as is, with no shop row added here.
        Dim individuo = StandIn.NewKey()
        Dim tempo As New Date(2024, 3, 5, 8, 30, 15)
        Dim kiosk = Open()
        AddPunch(kiosk, individuo, 1, tempo)
        kiosk.IndividuiTimbrature.Commit()

        Dim office = Open()
        ' One tick later is not found, so the second key part must match exactly; Read takes that
        ' part as a Decimal, hence CDec.
        Assert.False(office.IndividuiTimbrature.Exists(individuo, tempo.Ticks + 1))
        Assert.True(office.IndividuiTimbrature.Read(individuo, CDec(tempo.Ticks)))
        Assert.Equal(tempo, office.IndividuiTimbrature.Row.DataOra)
        Assert.Equal("0000000012345678", office.IndividuiTimbrature.Row.CodiceIButton)
        Assert.True(office.IndividuiTimbrature.Row.IsUtenteModificaNull())

        ' Cleanup through the reading instance, confirmed by yet another instance so the deletion
        ' is known to be committed.
        office.IndividuiTimbrature.Delete()
        office.IndividuiTimbrature.Commit()
        Assert.False(Open().IndividuiTimbrature.Exists(individuo, CDec(tempo.Ticks)))
    End Sub

    <Fact>
    Public Sub PunchesLoadByFilterInOrderAndTheJoinedViewNamesPersonShopAndGroup()
        ' One key serves as person, shop and, with a G prefix, group, so each field of the joined
        ' view can be checked against it.
        Dim key = StandIn.NewKey()
        Dim db = Open()
        AddPersonAndShop(db, key)
        AddPunch(db, key, key, New Date(2024, 3, 5, 8, 0, 0))
        AddPunch(db, key, key, New Date(2024, 3, 5, 17, 45, 30))
        db.IndividuiTimbrature.Commit()

        Dim office = Open()
        ' Load returns the row count; with Tick descending, the 17:45:30 punch comes first and is
        ' the current Row.
        Assert.Equal(2, office.IndividuiTimbrature.Load("Individuo = " & key, "Tick DESC"))
        Assert.Equal(17, office.IndividuiTimbrature.Row.DataOra.Hour)

        Dim view = office.vwIndividuiTimbratureJoinIndividuiENegozi
        ' Sorted by DataOra within one shop and person, the 08:00 punch is current, and Data and
        ' Ora are that time as text.
        Assert.Equal(2, view.Load("Individuo = " & key, "Negozio, Individuo, DataOra"))
        Assert.Equal("Rossi", view.Row.Cognome)
        Assert.Equal("Negozio " & key, view.Row.NegozioDescrizione)
        Assert.Equal("Negozio " & key, view.Row.NegozioAbitualeDescrizione)
        Assert.Equal("Gruppo " & key, view.Row.GruppoDescrizione)
        Assert.Equal("05/03/2024", view.Row.Data)
        Assert.Equal("08:00:00", view.Row.Ora)

        ' The person read by key from the joined rows, as 010 PresentiForm does.
        Assert.True(office.Individui.Find(view.Row.Individuo))
        Assert.Equal(key, office.Individui.Row.NegozioAbituale)
    End Sub

    <Fact>
    Public Sub NewRowFillsTheNotNullColumnsOnlySoTheRowCommitsWithItsKeyAlone()
        Dim key = StandIn.NewKey()
        Dim db = Open()
        ' NewRow gives CodiceIButton an empty string but leaves Individuo null, so the row commits
        ' with only its key set; another instance reads the null back and deletes the row.
        Dim row = db.IButton.NewRow(True, True)
        Assert.Equal(String.Empty, row.CodiceIButton)
        Assert.True(row.IsIndividuoNull())
        row.CodiceIButton = "K" & key
        db.IButton.Add()
        db.IButton.Commit()

        Dim other = Open()
        Assert.True(other.IButton.Read("K" & key))
        Assert.True(other.IButton.Row.IsIndividuoNull())
        other.IButton.Delete()
        other.IButton.Commit()
    End Sub

    <Fact>
    Public Sub KeyOneOfVellelioVersioneHoldsTheDatasetVersion009Checks()
        Dim db = Open()
        ' Only reads the seeded row with key 1, so nothing is written or cleaned up.
        Assert.True(db.VellelioVersione.Read(1))
        Assert.Equal("01-11-2007", db.VellelioVersione.Row.Versione)
        Assert.False(db.VellelioVersione.Row.Modificato)
    End Sub

End Class
