Imports System.Data.SqlClient
Imports Vellelio.Commerce.Sistema
Imports Xunit

''' <summary>The series of a workstation and the numbers of a series, on the stand-in.</summary>
Public Class SerieTests

    <Fact>
    Public Sub GetSerialNumberHandsOutTheNextNumberAndSetSerialNumberCommitsIt()
        ' The series name is unique to this test, so its numbers start from the rows inserted
        ' here.
        Dim serie = "T" & NewKey()
        Execute("VellelioCommerce", "INSERT INTO Serie (Serie, Utilizzo, Attivo, ConsentiNumeroManuale) VALUES (@0, @1, 1, 0)", serie, "Fatture vendita")
        ' Each numbering has prefix FV, five digits, last number 999 and a notice at 900.
        Const Dettaglio As String = "INSERT INTO SerieDettaglio (Serie, Progressivo, DallaData, AllaData, UltimoNumeroUsato, NumeroFinale, NotificaAlNumero, Prefisso, NumeroCifre) VALUES (@0, @1, @2, @3, @4, @5, 900, 'FV', 5)"
        ' Last year's numbering is not valid on the working date.
        Execute("VellelioCommerce", Dettaglio, serie, 1, Today.AddYears(-1).AddDays(-10), Today.AddDays(-1), 7, 999)
        ' The numbering in force today, whose last used number is 41.
        Execute("VellelioCommerce", Dettaglio, serie, 2, Today.AddDays(-10), Today.AddDays(10), 41, 999)
        Dim db = CommerceDatabase()
        Dim ds As New VellelioCommerce.DB.FdDataset

        ' Only numbering 2 covers today: 41 + 1 = 42 is padded to five digits with the prefix,
        ' giving FV00042. Numbering 1 would have given FV00008.
        Dim numero = Utilities.GetSerialNumber(db, ds, serie)
        Assert.Equal("FV00042", numero)
        ' SetSerialNumber records the number in ds only; the table changes when the view's changes
        ' are committed below.
        Utilities.SetSerialNumber(db, ds, serie, numero)
        ' The number is taken when the document is saved (through the view vwSerieDettaglio).
        db.Commit(ds.vwSerieDettaglio)

        ' The value is read back with a plain SQL connection, apart from the data layer under
        ' test.
        Assert.Equal(42, UltimoNumeroUsato(serie, 2))
        ' A new empty dataset, so the next number is read from the table: 43.
        Assert.Equal("FV00043", Utilities.GetSerialNumber(db, New VellelioCommerce.DB.FdDataset, serie))

        ' A used-up series gives no number.
        Execute("VellelioCommerce", "UPDATE SerieDettaglio SET UltimoNumeroUsato = NumeroFinale WHERE Serie = @0", serie)
        ' With UltimoNumeroUsato equal to NumeroFinale (999), no number is left and an empty
        ' string comes back.
        Assert.Equal("", Utilities.GetSerialNumber(db, New VellelioCommerce.DB.FdDataset, serie, False))
    End Sub

    <Fact>
    Public Sub GetSeriePerPostazioneGivesTheOnlyActiveSeriesOfAWorkstationForAUse()
        Dim key = NewKey()
        Dim postazione = "S" & key
        ' Attivo and ConsentiNumeroManuale are passed as booleans.
        Const Serie As String = "INSERT INTO Serie (Serie, Utilizzo, Attivo, ConsentiNumeroManuale) VALUES (@0, @1, @2, @3)"
        Const Abbinamento As String = "INSERT INTO Postazioni_Serie (Postazione, Serie, Attivo) VALUES (@0, @1, @2)"
        Execute("VellelioCommerce", Serie, "A" & key, "Fatture vendita", True, False)
        Execute("VellelioCommerce", Serie, "B" & key, "Fatture vendita", False, False)
        Execute("VellelioCommerce", Serie, "C" & key, "Bolle vendita", True, False)
        ' D is active as a series but not on the workstation, so that exclusion depends only on
        ' Postazioni_Serie.
        Execute("VellelioCommerce", Serie, "D" & key, "Fatture vendita", True, False)
        Execute("VellelioCommerce", Abbinamento, postazione, "A" & key, True)
        Execute("VellelioCommerce", Abbinamento, postazione, "B" & key, True)
        Execute("VellelioCommerce", Abbinamento, postazione, "C" & key, True)
        Execute("VellelioCommerce", Abbinamento, postazione, "D" & key, False)
        Dim db = CommerceDatabase()

        ' B is not active, C has another use, D is not active on the workstation.
        Assert.Equal("A" & key, Utilities.GetSeriePerPostazione(db, "Fatture vendita", False, "", postazione, False))
        ' The use is read back from the Serie row, here Bolle vendita for C.
        Assert.Equal("Bolle vendita", Utilities.GetUtilizzoPerSerie(db, "C" & key))
    End Sub

    ''' <summary>
    ''' The read goes straight to the table with the SQL user from the settings, independent of the
    ''' code under test.
    ''' </summary>
    Private Shared Function UltimoNumeroUsato(ByVal serie As String, ByVal progressivo As Integer) As Integer
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=VellelioCommerce;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            connection.Open()
            Using command As New SqlCommand("SELECT UltimoNumeroUsato FROM SerieDettaglio WHERE Serie = @0 AND Progressivo = @1", connection)
                command.Parameters.AddWithValue("@0", serie)
                command.Parameters.AddWithValue("@1", progressivo)
                Return CInt(command.ExecuteScalar())
            End Using
        End Using
    End Function

End Class
