Imports Vellelio.Utilities
Imports VellelioCommerce.DB
Imports Xunit

''' <summary>
''' The parameter store over the commerce database's Parametri table and vwParametri view,
''' as 002 and 003 call it.
''' </summary>
Public Class ParametersTests

    ''' <summary>
    ''' Each call opens a separate connection over VellelioCommerce, which lets a value be read back
    ''' through a different connection than the one that wrote it.
    ''' </summary>
    Private Shared Function Open() As AdDBVellelioCommerce
        Dim db As New AdDBVellelioCommerce
        db.InitializeWithConnectionString(StandIn.ConnectionString("VellelioCommerce"))
        Return db
    End Function

    <Fact>
    Public Sub AParameterWrittenEncryptedIsReadBackAsItsTypeAndRewrittenInPlace()
        Dim categoria = StandIn.NewName("Categoria")
        Dim db = Open()
        Parameters.SetStringEncrypted(db.Database, db.Parametri.Table, categoria, "Password", -1, "Sistema", "prima password", True)
        ' The second write uses the same category, name, deposit and workstation, so it must
        ' replace the first row rather than add one.
        Parameters.SetStringEncrypted(db.Database, db.Parametri.Table, categoria, "Password", -1, "Sistema", "seconda password", True)

        Dim stored = StandIn.Query("VellelioCommerce", "SELECT ValoreStringa FROM Parametri WHERE Categoria = @0", categoria)
        Assert.Equal(1, stored.Rows.Count)
        ' The stored text is not the plain password, so it was encrypted before being written.
        Assert.NotEqual("seconda password", stored.Rows(0)(0))

        ' Read on another connection, through the view, from a workstation with no row of its own.
        Dim other = Open()
        ' Deposit 4 with Cassa1 has no row, so the read falls back to the system row (-1,
        ' "Sistema"); True asks for the value to be decrypted.
        Dim value = Parameters.GetOptionalObject(other.Database, other.vwParametri.Table, categoria, "Password", 4, "Cassa1", Parameters.ParameterTypes.String, True, "")
        Assert.Equal("seconda password", value)
        ' GetString hands back the stored encrypted text unchanged.
        Assert.Equal(stored.Rows(0)(0), Parameters.GetString(other.Database, other.vwParametri.Table, categoria, "Password", 4, "Cassa1"))
    End Sub

    <Fact>
    Public Sub AValueIsTakenForTheWorkstationThenTheDepositThenTheSystem()
        Dim categoria = StandIn.NewName("Categoria")
        Dim insert = "INSERT INTO Parametri (Categoria, Parametro, Deposito, Postazione, ValoreIntero, ValoreBooleano) VALUES (@0, @1, @2, @3, @4, @5)"
        StandIn.Execute("VellelioCommerce", insert, categoria, "Listino", -1, "Sistema", 1, False)
        StandIn.Execute("VellelioCommerce", insert, categoria, "Listino", 5, "Sistema", 2, False)
        ' Three levels: system = 1, deposit 5 = 2, deposit 5 with Cassa1 = 3 (whose Boolean value
        ' is True).
        StandIn.Execute("VellelioCommerce", insert, categoria, "Listino", 5, "Cassa1", 3, True)
        Dim db = Open()
        Dim table = db.Parametri.Table

        Assert.Equal(3, Parameters.GetInteger(db.Database, table, categoria, "Listino", 5, "Cassa1"))
        ' Cassa2 has no row of its own in deposit 5, so deposit 5's value, 2, is taken.
        Assert.Equal(2, Parameters.GetInteger(db.Database, table, categoria, "Listino", 5, "Cassa2"))
        ' Deposit 7 has no rows, so the system value, 1, is taken.
        Assert.Equal(1, Parameters.GetInteger(db.Database, table, categoria, "Listino", 7, "Cassa1"))
        Dim flag = Parameters.GetOptionalObject(db.Database, table, categoria, "Listino", 5, "Cassa1", Parameters.ParameterTypes.Boolean, False, "")
        Assert.IsType(Of Boolean)(flag)
        Assert.True(CBool(flag))

        ' A missing parameter, or one with no value of the type asked, is Nothing (002 and 003 keep their default).
        Assert.Null(Parameters.GetOptionalObject(db.Database, table, categoria, "Manca", 5, "Cassa1", Parameters.ParameterTypes.Boolean, False, ""))
        ' The rows hold only integer and Boolean values, so asking for a DateTime gives Nothing.
        Assert.Null(Parameters.GetOptionalObject(db.Database, table, categoria, "Listino", 5, "Cassa1", Parameters.ParameterTypes.DateTime, False, ""))
        Assert.Equal("", Parameters.GetString(db.Database, table, categoria, "Manca", 5, "Cassa1"))
        ' A missing parameter reads as "" through GetString and as 0 through GetInteger.
        Assert.Equal(0, Parameters.GetInteger(db.Database, table, categoria, "Manca", 5, "Cassa1"))
    End Sub

End Class
