Imports VellelioCommerce.DB
Imports Xunit

''' <summary>
''' The commerce database through AdDBVellelioCommerce, as 002 and 003 use it, against the SQL Server
''' stand-in.
''' </summary>
Public Class AdDBVellelioCommerceTests

    ''' <summary>
    ''' Each call builds its own AdDBVellelioCommerce on the VellelioCommerce connection string. A
    ''' second instance that reads what the first committed shows the rows reached the database, not
    ''' just one instance's tables.
    ''' </summary>
    Private Shared Function Open() As AdDBVellelioCommerce
        Dim db As New AdDBVellelioCommerce
        db.InitializeWithConnectionString(StandIn.ConnectionString("VellelioCommerce"))
        Return db
    End Function

    <Fact>
    Public Sub FiscalYearsLoadByTheDateFilterOf002AndReadByTheirKey()
        Dim key = StandIn.NewKey()
        Dim db = Open()
        ' This adds two adjacent fiscal years under key and key + 1: 2023 closed and 2024 open.
        ' The IN list in the filter below keeps other rows out of the count.
        db.EserciziContabili.Table.AddEserciziContabiliRow(key, New Date(2023, 1, 1), New Date(2023, 12, 31), True)
        db.EserciziContabili.Table.AddEserciziContabiliRow(key + 1, New Date(2024, 1, 1), New Date(2024, 12, 31), False)
        db.EserciziContabili.Commit()

        ' 002 Utilities.EsercizioContabileGetEsercizio: the day-first date literal right before BETWEEN.
        Dim other = Open()
        Dim filter = "Esercizio IN (" & key & ", " & (key + 1) & ") AND " & "'05/03/2024'" & "BETWEEN Dal AND Al"
        ' Load returns the number of matching rows. 5 March 2024 lies only in key + 1's range of 1
        ' January to 31 December 2024, so exactly one row matches.
        Assert.Equal(1, other.EserciziContabili.Load(filter))
        ' MoveAt(0) points Row at the first loaded row before its fields are checked.
        other.EserciziContabili.MoveAt(0)
        Assert.Equal(key + 1, other.EserciziContabili.Row.Esercizio)
        Assert.False(other.EserciziContabili.Row.Chiuso)

        ' EsercizioContabileCheck/Chiuso/Inizio/Fine: by key.
        Assert.True(other.EserciziContabili.Read(key))
        Assert.True(other.EserciziContabili.Row.Chiuso)
        Assert.Equal(New Date(2023, 12, 31), other.EserciziContabili.Row.Al)
        ' Reading a key that has no row returns False. As the next assert requires, it leaves Row
        ' as Nothing rather than the previously read row.
        Assert.False(other.EserciziContabili.Read(key + 2))
        Assert.Null(other.EserciziContabili.Row)
    End Sub

    <Fact>
    Public Sub AFavouriteArticlesRowAddedAs003DoesIsCommittedAndShownByTheCustomersDetailView()
        Dim cliente = StandIn.NewKey()
        ' The record type embeds the customer key, so each run adds its own
        ' ClientiDettaglioTipoRecord row. That row is committed first, so a separate instance can
        ' find it with Exists before the detail row is written.
        Dim tipo = "Preferiti " & cliente
        Dim db = Open()
        db.ClientiDettaglioTipoRecord.Table.AddClientiDettaglioTipoRecordRow(tipo, "Testo", 1)
        db.ClientiDettaglioTipoRecord.Commit()

        ' 003 SearchProduttoreArticolo_ArticoliPreferitiForm.cntSearchPreferiti_FdCreateBefore
        Dim form = Open()
        ' Exists matches the whole key, so the same text plus "?" is not found.
        Assert.False(form.ClientiDettaglioTipoRecord.Exists(tipo & "?"))
        Assert.True(form.ClientiDettaglioTipoRecord.Exists(tipo))
        ' Row is filled field by field, and then Add and Commit follow in that order before
        ' another instance reads it.
        form.ClientiDettaglio.NewRow(False, True)
        form.ClientiDettaglio.Row.Cliente = cliente
        form.ClientiDettaglio.Row.Contatto = 2
        form.ClientiDettaglio.Row.Progressivo = 1
        form.ClientiDettaglio.Row.DettaglioTipoRecord = tipo
        form.ClientiDettaglio.Row.DatoStringa = "ART1 ART2"
        form.ClientiDettaglio.Row.Attivo = True
        form.ClientiDettaglio.Row.UtenteCreazione = "root"
        form.ClientiDettaglio.Row.DataCreazione = New Date(2024, 3, 5, 10, 0, 0)
        form.ClientiDettaglio.Add()
        form.ClientiDettaglio.Commit()

        Dim other = Open()
        ' Read takes the key as customer, contact and progressive number, here 2 and 1 as set
        ' above.
        Assert.True(other.ClientiDettaglio.Read(cliente, 2, 1))
        Assert.Equal("ART1 ART2", other.ClientiDettaglio.Row.DatoStringa)
        ' Sequenza is never assigned above, so it comes back null.
        Assert.True(other.ClientiDettaglio.Row.IsSequenzaNull())

        ' 003 IndagineInformazioniSearchForm: the detail of the selected customer and contact.
        Dim view = other.vwClientiDettaglio
        ' The filter is built from the view's own column names, where Conto holds the customer.
        ' With contact 2 it matches the single row just committed.
        Dim detailFilter = view.ContoColumn.ColumnName & " = " & cliente & " AND " & view.ContattoColumn.ColumnName & " = 2"
        Assert.Equal(1, view.Load(detailFilter))
        Assert.Equal(cliente, view.Row.Conto)
        Assert.Equal(tipo, view.Row.DettaglioTipoRecord)
        Assert.True(view.Row.Attivo)
        ' The same customer with contact 0 has no detail, so Load returns 0.
        Assert.Equal(0, view.Load(view.ContoColumn.ColumnName & " = " & cliente & " AND " & view.ContattoColumn.ColumnName & " = 0"))
    End Sub

    <Fact>
    Public Sub TheWorkstationOfTheUserAndItsDepotReadByKeyThroughTheirViewsAs002EnvDoes()
        Dim db = Open()
        ' 002 Env.InternalInitialize: the workstation is the user's name; a depot of -1 would stop the program.
        For Each user In New String() {"root", "Administrator"}
            ' Database.Read takes the view's key values as an object array. It returns the row, or
            ' Nothing when there is none, as the last assert checks with an unknown user.
            Dim postazione = db.Database.Read(db.DataSet.vwPostazioni, New Object() {user})
            Assert.NotNull(postazione)
            ' The workstation's Deposito value is the key of its depot in vwDepositi, which is
            ' read next.
            Dim deposito = CInt(postazione(db.vwPostazioni.DepositoColumn))
            Assert.NotEqual(-1, deposito)
            Dim depositoRecord = CType(db.Database.Read(db.DataSet.vwDepositi, New Object() {deposito}), FdDataset.vwDepositiRow)
            Assert.NotNull(depositoRecord)
            ' Both users' depots must have Paese set.
            Assert.False(depositoRecord.IsPaeseNull())
        Next
        Assert.Null(db.Database.Read(db.DataSet.vwPostazioni, New Object() {"nessuno"}))
    End Sub

End Class
