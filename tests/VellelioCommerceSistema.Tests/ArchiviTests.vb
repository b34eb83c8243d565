Imports Vellelio.Commerce.Sistema
Imports Xunit

''' <summary>
''' The parameter catalogue, fiscal years, stock, document statuses and a customer's group,
''' read from the commerce database of the stand-in.
''' </summary>
Public Class ArchiviTests

    ''' <summary>
    ''' The categories and types are compared with fixed values, so this test inserts no rows of its
    ''' own.
    ''' </summary>
    <Fact>
    Public Sub ParametersNameTheirCategoryAndTheTypeOfEachParameter()
        Assert.Equal("Ditta", Parameters.Ditta.GetCategoryName)
        Assert.Equal(Vellelio.Utilities.Parameters.ParameterTypes.Integer, Parameters.eCommerce.GetParameterType(Parameters.eCommerce.ArticoliIDCategoriaDiDefaultAlbevia24ParameterName))
        Assert.Equal(Vellelio.Utilities.Parameters.ParameterTypes.DateTime, Parameters.Contabilita.GetParameterType(Parameters.Contabilita.LiquidazioneIvaAlParameterName))
        Assert.Equal(Vellelio.Utilities.Parameters.ParameterTypes.String, Parameters.ZPersonalizzati.GetParameterType(Parameters.ZPersonalizzati.Valore07ParameterName))
    End Sub

    <Fact>
    Public Sub EsercizioContabileFindsTheFiscalYearOfADateAndItsBounds()
        ' One key from NewKey names the year and also places its period: for example a key of
        ' 2000005 gives an offset of 5 days, so the year runs from 6 to 15 January 3000; the Mod
        ' keeps the offset under 2,000,000 days, so the date stays within the range of Date.
        Dim esercizio = NewKey()
        ' A period of its own, far from any other test's.
        Dim dal = New Date(3000, 1, 1).AddDays(esercizio Mod 2000000)
        ' The year covers dal through dal+9 and is inserted already closed (Chiuso = 1), which the
        ' Chiuso assertion below relies on.
        Execute("VellelioCommerce", "INSERT INTO EserciziContabili (Esercizio, Dal, Al, Chiuso) VALUES (@0, @1, @2, 1)", esercizio, dal, dal.AddDays(9))
        Dim db = CommerceDatabase()

        ' Day 5 lies inside the period. Day 10 is one past Al and gives -1, so Al is the last day
        ' included and -1 means no year was found.
        Assert.Equal(esercizio, Utilities.EsercizioContabileGetEsercizio(db, dal.AddDays(5)))
        Assert.Equal(-1, Utilities.EsercizioContabileGetEsercizio(db, dal.AddDays(10)))
        ' Both bounds are inclusive: the last day (Al) passes, the day before Dal fails.
        Assert.True(Utilities.EsercizioContabileCheck(db, esercizio, dal.AddDays(9)))
        Assert.False(Utilities.EsercizioContabileCheck(db, esercizio, dal.AddDays(-1)))
        Assert.True(Utilities.EsercizioContabileChiuso(db, esercizio))
        Dim inizio, fine As Date
        ' inizio and fine are filled through their arguments with the bounds of the year that
        ' contains day 3.
        Assert.True(Utilities.EsercizioContabileGetDateInizioFineFromData(db, dal.AddDays(3), inizio, fine))
        Assert.Equal({dal, dal.AddDays(9)}, {inizio, fine})

        ' The same through the commerce data layer.
        Dim commerce As New VellelioCommerce.DB.AdDBVellelioCommerce
        ' It reuses the same connection string, so this data layer reads the row inserted above.
        commerce.InitializeWithConnectionString(db.ConnectionString)
        ' The first day of the period (Dal) is found too.
        Assert.Equal(esercizio, Utilities.EsercizioContabileGetEsercizio(commerce, dal))
        Assert.Equal(dal.AddDays(9), Utilities.EsercizioContabileFine(commerce, esercizio))
    End Sub

    <Fact>
    Public Sub GetGiacenzaSumsTheStockMovementsOfAnArticleBetweenTwoDates()
        Dim produttore = "G" & NewKey()
        Const Movimento As String = "INSERT INTO MagazzinoMovimenti (Produttore, Articolo, Data, GiacenzaIniziale, Entrate, Uscite) VALUES (@0, @1, @2, @3, @4, @5)"
        Execute("VellelioCommerce", Movimento, produttore, "A", New Date(2024, 1, 1), 10D, 0D, 0D)
        Execute("VellelioCommerce", Movimento, produttore, "A", New Date(2024, 2, 1), 0D, 5D, 3D)
        Execute("VellelioCommerce", Movimento, produttore, "A", New Date(2024, 3, 1), 0D, 100D, 0D)
        Execute("VellelioCommerce", Movimento, produttore, "B", New Date(2024, 2, 1), 0D, 7D, 0D)

        ' Only article A from 1 January to 1 February counts: 10 initial, then +5 -3, which gives
        ' 12. The March movement (+100) and article B (+7) are left out, and the movements on both
        ' end dates are included.
        Assert.Equal(12D, Utilities.GetGiacenza(CommerceDatabase(), produttore, "A", New Date(2024, 1, 1), New Date(2024, 2, 1)))
    End Sub

    <Fact>
    Public Sub DocumentStatusesAreReadPerTypeAndUse()
        ' The type is unique to this test, so the counts below see only its three rows.
        Dim tipo = "T" & NewKey()
        Execute("VellelioCommerce", "INSERT INTO DocAllStatus (Tipo, SerieUtilizzo, Status) VALUES (@0, @1, @2)", tipo, "Fatture vendita", "Attivo")
        Execute("VellelioCommerce", "INSERT INTO DocAllStatus (Tipo, SerieUtilizzo, Status) VALUES (@0, @1, @2)", tipo, "Fatture vendita", "Annullato")
        Execute("VellelioCommerce", "INSERT INTO DocAllStatus (Tipo, SerieUtilizzo, Status) VALUES (@0, @1, @2)", tipo, "Bolle vendita", "Sospeso")
        Dim ds As New VellelioCommerce.DB.FdDataset

        ' Of the three rows, 2 match both the type and the use, and only those are loaded into ds.
        Assert.Equal(2, Utilities.LoadDocumentStatusesPerTipo(CommerceDatabase(), ds, tipo, "Fatture vendita"))
        ' Annullato was inserted after Attivo yet comes back first, so "first" does not follow
        ' insertion order. The last argument names the column whose value is returned.
        Assert.Equal("Annullato", Utilities.GetDocumentFirstStatusPerTipo(CommerceDatabase(), ds, tipo, "Fatture vendita", "Status"))
    End Sub

    <Fact>
    Public Sub GetInsiemeClienteGivesTheGroupOfACustomerUnderARoot()
        ' The same key serves as the group ID, its root and the customer code.
        Dim id = NewKey()
        ' A root group: no parent (IDPadre 0), its own ID as root, level 1.
        Execute("VellelioCommerce", "INSERT INTO ClientiInsiemiStrutture (ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello) VALUES (@0, 0, @1, 1, @2, 1)", id, id, "Grossisti")
        Execute("VellelioCommerce", "INSERT INTO Clienti_ClientiInsiemiStrutture (ID, Cliente, Contatto) VALUES (@0, @1, 0)", id, id)

        ' Contact 0 matches the link row, so the group's description comes back for that customer
        ' under that root.
        Assert.Equal("Grossisti", SetupEnumerativi.TipoDocumentiDaGenerareInViaggi.GetInsiemeCliente(CommerceDatabase(), id, 0, id))
        ' With contact 1 there is no link, and the result is an empty string rather than an error.
        Assert.Equal("", SetupEnumerativi.TipoDocumentiDaGenerareInViaggi.GetInsiemeCliente(CommerceDatabase(), id, 1, id))
    End Sub

End Class
