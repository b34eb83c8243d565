Imports SelveLia.DB
Imports Xunit

''' <summary>
''' The configuration database through AdDBSelveLia, as 004 reads a user's environment and
''' databases and 010 adds a user, against the SQL Server stand-in.
''' </summary>
Public Class AdDBSelveLiaTests

    ''' <summary>
    ''' A new instance per call on the SelveLia catalog, so rows committed by one instance are
    ''' checked through another.
    ''' </summary>
    Private Shared Function Open() As AdDBSelveLia
        Dim db As New AdDBSelveLia
        db.InitializeWithConnectionString(StandIn.ConnectionString("SelveLia"))
        Return db
    End Function

    <Fact>
    Public Sub TheSeededUserReachesTheTimeClockDatabaseOfItsEnvironment()
        Dim db = Open()
        ' Partial key, as 004 UserClass.SetCurrentExecutionEnvironment loads a user's rows.
        Assert.Equal(1, db.CfgNomiUtenti_AmbientiDiEsecuzione.LoadByPrimaryKeys("Administrator", Nothing))
        Dim user = db.CfgNomiUtenti_AmbientiDiEsecuzione.Row
        Assert.Equal("Orologio", user.AmbienteDiEsecuzione)
        Assert.True(user.AmbienteDiEsecuzioneInUso)
        Assert.True(user.CambioDiIdentitaAmmesso)
        Assert.True(user.IsNomeUtenteInUsoNull())

        ' Follows the user's environment to its mnemonic, then to the one active mnemonic row for
        ' the database use, whose connection string names the OrologioFULL catalog.
        Assert.True(db.CfgAmbientiDiEsecuzione_MnemoniciDatabases.Exists("Orologio", "OrologioFULL"))
        Assert.Equal(1, db.CfgMnemoniciDatabases.Load("UtilizzoDatabase = 'VellelioOrologio' AND Attivo = 1 AND MnemonicoDatabase = 'OrologioFULL'"))
        Assert.Contains("Initial Catalog=OrologioFULL", db.CfgMnemoniciDatabases.Row.StringaDiConnessione)
        Assert.True(db.CfgUtilizziDatabases.Read("VellelioOrologio"))
        ' The Owner read from the mnemonic row is the key into CfgOwner, and the user's Lingua the
        ' key into Lingue, so each link of the chain is checked.
        Assert.True(db.CfgOwner.Read(db.CfgMnemoniciDatabases.Row.Owner))
        Assert.True(db.Lingue.Find(user.Lingua))
        Assert.Equal(1, db.vwLingue.Load("Lingua = 'IT'"))
        Assert.Equal("Italiano", db.vwLingue.Row.Descrizione)
    End Sub

    <Fact>
    Public Sub AUserAddedAsTheOrologioLibraryDoesIsReadBackAndItsIdentityCleared()
        ' A GUID-based suffix keeps the name unused on the shared server, and the Exists check
        ' confirms no row is left from before.
        Dim name = "utente" & StandIn.NewKey()
        Dim db = Open()
        Assert.False(db.CfgNomiUtenti_AmbientiDiEsecuzione.Exists(name, "Orologio"))
        db.CfgNomiUtenti_AmbientiDiEsecuzione.NewRow(False, True)
        ' The values written as the library adds a user; NomeUtenteInUso is set so that clearing
        ' it can be checked below.
        With db.CfgNomiUtenti_AmbientiDiEsecuzione.Row
            .NomeUtente = name
            .AmbienteDiEsecuzione = "Orologio"
            .AmbienteDiEsecuzioneInUso = True
            .Attivo = True
            .SelezioneSoloDaMenu = False
            .LoginAliasAmmesso = True
            .CambioDiIdentitaAmmesso = False
            .WorkDate = #1/1/1900#
            .WorkDateManual = False
            .Lingua = "IT"
            .Personalita = "Amministratore"
            .NomeUtenteInUso = "Administrator"
            .DataCreazione = Now
            .__AutoNodo = 0
        End With
        db.CfgNomiUtenti_AmbientiDiEsecuzione.Add()
        db.CfgNomiUtenti_AmbientiDiEsecuzione.Commit()

        Dim other = Open()
        ' Read by the two-part key, name and environment, on a separate instance.
        Assert.True(other.CfgNomiUtenti_AmbientiDiEsecuzione.Read(name, "Orologio"))
        Assert.Equal(#1/1/1900#, other.CfgNomiUtenti_AmbientiDiEsecuzione.Row.WorkDate)
        Assert.Equal("Administrator", other.CfgNomiUtenti_AmbientiDiEsecuzione.Row.NomeUtenteInUso)
        ' 010 UtentiSearchForm: back to the Administrator identity.
        other.CfgNomiUtenti_AmbientiDiEsecuzione.Row.SetNomeUtenteInUsoNull()
        ' Committing the row with only NomeUtenteInUso changed stores the null, which a third
        ' instance then reads back.
        other.CfgNomiUtenti_AmbientiDiEsecuzione.Commit()
        Dim again = Open()
        Assert.True(again.CfgNomiUtenti_AmbientiDiEsecuzione.Read(name, "Orologio"))
        Assert.True(again.CfgNomiUtenti_AmbientiDiEsecuzione.Row.IsNomeUtenteInUsoNull())

        ' The row still current in other is deleted, and a fresh instance confirms nothing is
        ' left.
        other.CfgNomiUtenti_AmbientiDiEsecuzione.Delete()
        other.CfgNomiUtenti_AmbientiDiEsecuzione.Commit()
        Assert.False(Open().CfgNomiUtenti_AmbientiDiEsecuzione.Exists(name, "Orologio"))
    End Sub

End Class
