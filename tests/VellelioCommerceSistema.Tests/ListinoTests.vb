Imports System.Data.SqlClient
Imports Vellelio.Commerce.Sistema.StoredProcedures
Imports Xunit

''' <summary>Price-list pricing, through dbo.ListinoGlobale and dbo.ListinoGlobaleDaQuery on the stand-in, and its discounts.</summary>
Public Class ListinoTests

    ''' <summary>
    ''' The output row comes from a fresh typed dataset and is never added to its table, so each
    ''' test fills the price fields by hand without touching the database.
    ''' </summary>
    Private Shared Function NewOutputRow() As StoredProceduresSchema.ListiniOutRow
        Return New StoredProceduresSchema().ListiniOut.NewListiniOutRow()
    End Function

    <Fact>
    Public Sub GetPrezzoNettoAppliesTheListDiscountsInCascadeRoundedToTheDigits()
        Dim row = NewOutputRow()
        row.LI_Prezzo = 100D
        row.LI_Sconto1 = 10D
        row.LI_Sconto2 = 5D
        row.LI_Sconto3 = 2.5D
        row.LI_Sconto4 = 0D
        row.LI_Sconto5 = 0D

        ' Only the first discount flag is set: 100 less 10% gives 90.00 at 2 digits.
        Assert.Equal(90D, Listino.GetPrezzoNetto(row, True, False, False, False, False, 2))
        ' 100 - 10 = 90; 90 - 4.50 = 85.50; 85.50 - 2.1375 (2.14) = 83.36
        Assert.Equal(83.36D, Listino.GetPrezzoNetto(row, True, True, True, False, False, 2))
        ' With all five flags set and no digits argument, nothing is rounded: 100 × 0.90 × 0.95 ×
        ' 0.975 = 83.3625, and the fourth and fifth discounts are zero.
        Assert.Equal(83.3625D, Listino.GetPrezzoNetto(row, True, True, True, True, True))
    End Sub

    <Fact>
    Public Sub CalcoloListinoTakesThePriceInOrderAndCascadesTheDiscounts()
        ' The personal list named on the row is inserted so that it exists when GetValues looks it
        ' up.
        Dim personalizzato = NewKey()
        Execute("VellelioCommerce", "INSERT INTO Listini (Listino, Descrizione) VALUES (@0, @1)", personalizzato, "Listino personalizzato")
        Dim db = CommerceDatabase()
        Dim ds As New VellelioCommerce.DB.FdDataset

        Dim row = NewOutputRow()
        row.ListinoPersonalizzato = personalizzato
        ' -1 marks a source with no price; here the offer (OF) has none.
        row.LI_Prezzo = 100D : row.PE_Prezzo = 80D : row.OF_Prezzo = -1D
        row.LI_Provvigione = 3D : row.PE_Provvigione = -1D : row.OF_Provvigione = -1D
        row.PE_Sconto1 = 10D : row.PE_Sconto2 = 0D : row.PE_Sconto3 = 5D : row.PE_Sconto4 = 0D : row.PE_Sconto5 = 0D
        row.OF_Sconto1 = 0D : row.OF_Sconto2 = 0D : row.OF_Sconto3 = 0D : row.OF_ScontiComplementari = False
        row.GR_Sconto1 = 3D : row.GR_Sconto2 = 2D : row.GR_Sconto3 = 0D : row.GR_ScontiComplementari = True

        ' GetValues leaves its results in the shared members Prezzo, Provvigione and Sconti, so a
        ' second call overwrites the first one's results.
        CalcoloListino.GetValues(db, ds, row)

        ' The customer's price before the standard one; the commission of the first list that has one.
        Assert.Equal(80D, CalcoloListino.Prezzo)
        ' Only the list's commission (3) is not -1, so it is the one taken.
        Assert.Equal(3D, CalcoloListino.Provvigione)
        ' Complementary group discounts first, the customer's fill the free places.
        Assert.Equal(New Decimal() {3D, 2D, 10D, 5D, 0D}, CalcoloListino.Sconti)

        ' An offer discount is taken alone; group discounts not complementary are left out.
        row.OF_Sconto1 = 7D
        ' Trace: the offer discount 7 replaces all others. The customer's 10 and 5 are dropped,
        ' and the group's 3 and 2 are no longer complementary.
        row.GR_ScontiComplementari = False
        CalcoloListino.GetValues(db, ds, row)
        Assert.Equal(New Decimal() {7D, 0D, 0D, 0D, 0D}, CalcoloListino.Sconti)
    End Sub

    <Fact>
    Public Sub ExecutePricesAnArticleThroughListinoGlobaleAndABatchThroughListinoGlobaleDaQuery()
        ' Two keys are used: standard for the list priced at 120/110, and standard+1 for the list
        ' priced at 99. The producer name is derived from the key so the rows are this test's own.
        Dim standard = NewKey()
        Dim produttore = "P" & standard
        Const Riga As String = "INSERT INTO ListiniDettaglio (Listino, Produttore, Articolo, DataDaPrezzo, DataAPrezzo, Prezzo, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, MolPrezzo, DivQuantita, Provvigione) VALUES (@0, @1, @2, @3, @4, @5, @6, 0, 0, 0, 0, 1, 1, 0)"
        ' The current price: 120 with 10% off, valid from ten days ago to ten days ahead.
        Execute("VellelioCommerce", Riga, standard, produttore, "A1", Today.AddDays(-10), Today.AddDays(10), 120D, 10D)
        ' An older price of 110 that ended eleven days ago, so today it is not in force.
        Execute("VellelioCommerce", Riga, standard, produttore, "A1", Today.AddDays(-40), Today.AddDays(-11), 110D, 0D)
        Execute("VellelioCommerce", Riga, standard + 1, produttore, "A1", Today.AddDays(-10), Today.AddDays(10), 99D, 0D)
        Dim db = CommerceDatabase()

        Using listino As New Listino(db)
            ' The second list key (standard+1) is the one whose price comes back in the PE_
            ' fields. The quantity is 1, priced on today's date.
            listino.AddSearchCriteria(standard, standard + 1, produttore, "A1", 0, 0, 0, 1, Today)
            Assert.True(listino.Execute())
            ' In the default mode the test reads only the last output row.
            Dim row = listino.GetRowOutPut(listino.GetListOutPut.Count - 1)
            Assert.Equal(120D, row.LI_Prezzo)
            Assert.Equal(10D, row.LI_Sconto1)
            ' The date returned is the start of the period that holds today, not of the older one.
            Assert.Equal(Today.AddDays(-10), row.LI_DataDaPrezzo)
            Assert.Equal(99D, row.PE_Prezzo)
            ' No offer exists, so its price is -1.
            Assert.Equal(-1D, row.OF_Prezzo)
        End Using

        ' The mode 003's price-list screens ask for: one output row per criterion, in order.
        Using listino As New Listino(db, Listino.ExecutionType.Normal)
            ' Three criteria: the current price of A1, article A2 with no rows at all, and A1
            ' twenty days ago, which falls in the older period from -40 to -11 days.
            listino.AddSearchCriteria(standard, standard, produttore, "A1", 0, 0, 0, 1, Today)
            listino.AddSearchCriteria(standard, standard, produttore, "A2", 0, 0, 0, 1, Today)
            listino.AddSearchCriteria(standard, standard, produttore, "A1", 0, 0, 0, 1, Today.AddDays(-20))
            Assert.True(listino.Execute())
            ' Each criterion gives one row even when nothing is found.
            Assert.Equal(3, listino.GetListOutPut.Count)
            Assert.Equal(120D, listino.GetRowOutPut(0).LI_Prezzo)
            ' The missing article A2 gives -1 rather than no row.
            Assert.Equal(-1D, listino.GetRowOutPut(1).LI_Prezzo)
            ' Twenty days ago the older price of 110 applies.
            Assert.Equal(110D, listino.GetRowOutPut(2).LI_Prezzo)
        End Using
    End Sub

    <Fact>
    Public Sub AddSearchCriteriaForACustomerFindsTheGroupsAndPricesWithTheDiscountsOfTheQuantityBand()
        ' The customer's group and the article's group (each under a root of its own), their condition in two
        ' bands: from 0 pieces 3%, from 10 pieces 6% + 2%.
        Dim key = NewKey()
        Dim produttore = "G" & key
        For Each gruppi In {"ClientiInsiemiStrutture", "ArticoliInsiemiStrutture"}
            ' Each table gets the same pair: a root group (key) and a subgroup (key+1) under it at
            ' level 2.
            Execute("VellelioCommerce", "INSERT INTO " & gruppi & " (ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello) VALUES (@0, 0, @0, 1, 'Gruppo', 1), (@1, @0, @0, 1, 'Sottogruppo', 2)", key, key + 1)
        Next
        ' The customer whose code is key is placed in the customer subgroup.
        Execute("VellelioCommerce", "INSERT INTO Clienti_ClientiInsiemiStrutture (ID, Cliente, Contatto) VALUES (@0, @1, 0)", key + 1, key)
        Execute("VellelioCommerce", "INSERT INTO Articoli_ArticoliInsiemiStrutture (ID, Produttore, Articolo) VALUES (@0, @1, 'A1')", key + 1, produttore)
        ' Two bands on the pair of subgroups, valid for ten days either side of today: band 0
        ' gives 3%, band 10 gives 6% then 2%.
        Execute("VellelioCommerce", "INSERT INTO Condizioni_ClientiInsiemi_ArticoliInsiemi (IDCliente, IDArticolo, FasciaQuantita, Dal, Al, Descrizione, Sconto1, Sconto2, Sconto3, MolPrezzo, DivQuantita, Provvigione, ScontiComplementari) " &
                "VALUES (@0, @0, 0, @1, @2, 'Base', 3, 0, 0, 1, 1, 2, 1), (@0, @0, 10, @1, @2, 'Da 10 pezzi', 6, 2, 0, 1, 1, 2, 1)", key + 1, Today.AddDays(-10), Today.AddDays(10))

        Using listino As New Listino(CommerceDatabase(), Listino.ExecutionType.Normal)
            ' The fifth argument is the customer (key). A quantity of 1 falls in band 0.
            listino.AddSearchCriteria(key, key, produttore, "A1", key, 0, 0, 1, Today)
            ' A quantity of 12 is 10 or more, so band 10 applies.
            listino.AddSearchCriteria(key, key, produttore, "A1", key, 0, 0, 12, Today)
            ' A customer in no group: no group discount.
            listino.AddSearchCriteria(key, key, produttore, "A1", key + 1, 0, 0, 12, Today)
            Assert.True(listino.Execute())
            Dim righe = listino.GetListOutPut
            ' Each root is found by walking from the subgroup key+1 up to key. Customer key+1 is
            ' in no group and gets root 0.
            Assert.Equal({key, key, 0}, righe.Select(Function(r) r.IDRadiceCliente).ToArray)
            Assert.Equal({key, key, 0}, righe.Select(Function(r) r.IDRadiceArticolo).ToArray)
            ' Trace by criterion: band 0 gives 3, band 10 gives 6, and the customer in no group
            ' gets 0.
            Assert.Equal({3D, 6D, 0D}, righe.Select(Function(r) r.GR_Sconto1).ToArray)
            Assert.Equal({0D, 2D, 0D}, righe.Select(Function(r) r.GR_Sconto2).ToArray)
        End Using
    End Sub

End Class
