Imports System.IO
Imports SelveLia.DB
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' UT6 and UT9: a system database reached by instance, name and SQL login; its saved search-control
''' configurations exported to an XML file and read back; the export and import forms' buttons within reach.
''' </summary>
Public Class ConfigurationExportTests

    <Fact>
    Public Sub TheSearchConfigurationsOfAUserAreExportedToXmlAndReadBack()
        Dim utente = StandIn.NewName("u014")
        For Each contesto In {"Indagine", "Overview"}
            StandIn.Execute("SelveLia", "INSERT INTO SearchXML (Utente, UtilizzoDatabase, NomeTabella, Contesto, Dati) VALUES (@0, 'VellelioOrologio', 'Individui', @1, '<FdSearchConfiguration />')", utente, contesto)
        Next
        Dim db As AdDBSelveLia = DatabaseFunctions.ConnectSQLDBSystem(StandIn.Setting("VELLELIO_SQL_DATASOURCE"), "SelveLia", Vellelio.Configuration.Enums.AuthenticationTypeEnum.SQLServerAuthentication,
                                                                       StandIn.Setting("VELLELIO_SQL_USER"), StandIn.Setting("VELLELIO_SQL_PASSWORD"))
        Dim file = Path.Combine(Path.GetTempPath(), utente & ".xml")

        Assert.True(ImportExportXMLConfiguration.WriteFileXML(db, "Utente = '" & utente & "'", file, True))

        Dim read As New FdDataset
        read.ReadXml(file)
        Dim rows = read.SearchXML.Rows.Cast(Of FdDataset.SearchXMLRow)().ToList()
        Assert.Equal({"Indagine", "Overview"}, rows.Select(Function(r) r.Contesto).OrderBy(Function(c) c).ToArray())
        Assert.All(rows, Sub(r) Assert.Equal(utente, r.Utente))
    End Sub

    ''' <summary>The export and import forms' buttons stand above the status bar of 006's base form and beside its logo, where a click reaches them.</summary>
    <Fact>
    Public Sub TheExportAndImportFormsKeepTheirButtonsAboveTheStatusBar()
        For Each form As Windows.Forms.Form In {New EsportaPackageForm, New EsportaConfigurazioneComponenteSearchForm, New ImportaConfigurazioneComponenteSearchForm}
            Using form
                Dim handle = form.Handle
                Dim bar = form.Controls.Find("stbMain", True)(0)
                Dim logo = form.Controls.Find("pcbLogo", True)(0)
                Assert.Equal(form.ClientSize.Height, bar.Bottom)
                Assert.All(form.Controls.OfType(Of Windows.Forms.Button), Sub(b) Assert.True(b.Bottom <= bar.Top AndAlso Not b.Bounds.IntersectsWith(logo.Bounds), form.Text & ": " & b.Text))
            End Using
        Next
    End Sub

End Class
