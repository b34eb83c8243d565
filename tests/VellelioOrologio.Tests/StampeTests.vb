Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Vellelio.Orologio.GestionePresenze
Imports Xunit

''' <summary>
''' The daily and monthly punch printouts of 009 (GestioneTimbratureForm): a shop group,
''' its shop and a person are chosen as the user does, "Visualizza" builds the report, and its data
''' is read back from the report stand-in (the .rpt export holds the data set as XML).
''' </summary>
<Collection("Forms")>
Public Class StampeTests

    Private ReadOnly negozio As Integer = NewKey()
    Private ReadOnly individuo As Integer = NewKey()
    ''' <summary>
    ''' The day is 5 March 2024, a Tuesday, which the monthly test expects as "05 - Martedì".
    ''' </summary>
    Private Shared ReadOnly Giorno As New Date(2024, 3, 5)

    ''' <summary>
    ''' On that day the punches are 8:00 E, 12:00 U and 13:00 E, so the second pair has no exit. The
    ''' 9:00 E punch on the next day shows up only in the monthly printout.
    ''' </summary>
    Public Sub New()
        Ufficio.Avvia()
        AddShopAndPerson(negozio, individuo, "Rossi")
        AddPunch(individuo, negozio, Giorno.AddHours(8), "E")
        AddPunch(individuo, negozio, Giorno.AddHours(12), "U")
        AddPunch(individuo, negozio, Giorno.AddHours(13), "E")
        AddPunch(individuo, negozio, Giorno.AddDays(1).AddHours(9), "E")
    End Sub

    ''' <summary>Chooses the test's group, its shop and its person; gives the form ready for "Visualizza".</summary>
    Private Function Scegli() As GestioneTimbratureForm
        Dim form As New GestioneTimbratureForm
        form.Show()
        Pump()
        ' The steps run in order: the group is checked, then shops are searched and the first is
        ' selected, then people are searched and the first is selected. Each list holds this
        ' test's single shop or person at index 0.
        form.cntGruppi.lsvElenco.Items.Cast(Of ListViewItem).First(Function(i) i.Tag.ToString = "G" & negozio).Checked = True
        form.cntSearchNegozi.FdPerformSearch(False, False)
        form.cntSearchNegozi.lsvSearchResults.Items(0).Selected = True
        form.cntSearchIndividui.FdPerformSearch(False, False)
        form.cntSearchIndividui.lsvSearchResults.Items(0).Selected = True
        Return form
    End Function

    ''' <summary>The data of the report on screen, as its .rpt export holds it.</summary>
    Private Shared Function Dati(ByVal form As GestioneTimbratureForm) As DataSet
        ' Each call exports into a new folder. The file is written in Crystal Reports format and
        ' then read with DataSet.ReadXml, because the export holds the data set as XML.
        Dim file = Path.Combine(NewFolder("stampa"), "stampa.rpt")
        CType(form.crvMain.ReportSource, ReportDocument).ExportToDisk(ExportFormatType.CrystalReport, file)
        Dim ds As New DataSet
        ds.ReadXml(file)
        Return ds
    End Function

    <Fact>
    Public Sub TheDailyPrintoutPairsTheDaysPunchesAndFlagsTheMissingExit()
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           Dim form = Scegli()
                           form.rdbStampaGiornaliera.Checked = True
                           form.dtpGiorno.FdValue = Giorno
                           form.btnVisualizza.PerformClick()
                           ' Single() fails unless the daily table has exactly one row for the
                           ' person.
                           Dim riga = Dati(form).Tables("Timbrature").Rows.Cast(Of DataRow).Single()
                           ' Values are lowered so "True" and "true" compare alike, then "Rossi"
                           ' and "MANCA" are put back in their case. Uscita2 is ":" (no time),
                           ' ColoreU2 is "MANCA" and Errore is true because the 13:00 entry has no
                           ' exit.
                           Assert.Equal({"Rossi", "08:00", "12:00", "13:00", ":", "MANCA", "true"},
                                        {riga("Cognome"), riga("Entrata1"), riga("Uscita1"), riga("Entrata2"), riga("Uscita2"), riga("ColoreU2"), riga("Errore")}.Select(Function(v) v.ToString().ToLower().Replace("rossi", "Rossi").Replace("manca", "MANCA")))
                           ' The header must end with the chosen day, 05/03/2024.
                           Assert.EndsWith("05/03/2024", riga("IntestazioneReport").ToString())
                           Assert.Empty(risposte.Seen)
                           form.Close()
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheDailyPrintoutShowsThePunchesOfEachOtherShopOnItsOwnRow()
        ' Two more shops, each with its own person named Bianchi. Rossi then punches at both shops
        ' on 7 March 2024: 9:00–10:00 at the first and 11:00–12:00 at the second.
        Dim altri = {NewKey(), NewKey()}
        For Each altro In altri
            AddShopAndPerson(altro, NewKey(), "Bianchi")
        Next
        Dim altroGiorno = Giorno.AddDays(2)
        AddPunch(individuo, altri(0), altroGiorno.AddHours(9), "E")
        AddPunch(individuo, altri(0), altroGiorno.AddHours(10), "U")
        AddPunch(individuo, altri(1), altroGiorno.AddHours(11), "E")
        AddPunch(individuo, altri(1), altroGiorno.AddHours(12), "U")
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           Dim form = Scegli()
                           form.rdbStampaGiornaliera.Checked = True
                           form.dtpGiorno.FdValue = altroGiorno
                           form.btnVisualizza.PerformClick()
                           ' Only rows with a non-empty NegozioTimbratura are kept. Two rows are
                           ' expected, one per other shop, each labelled "<key> - Negozio <key>"
                           ' and followed by its own entry and exit.
                           Dim righe = Dati(form).Tables("Timbrature").Rows.Cast(Of DataRow).Where(Function(r) r("NegozioTimbratura").ToString().Trim() <> "")
                           Assert.Equal({altri(0) & " - Negozio " & altri(0) & " 09:00 10:00", altri(1) & " - Negozio " & altri(1) & " 11:00 12:00"},
                                        righe.Select(Function(r) String.Join(" ", r("NegozioTimbratura").ToString().Trim(), r("Entrata1"), r("Uscita1"))))
                           form.Close()
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub TheMonthlyPrintoutHasADayRowEachDayWithThatDaysPunches()
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           Dim form = Scegli()
                           form.rdbStampaMensile.Checked = True
                           ' Index 2 with year 2024 must pick the month of Giorno. The test
                           ' expects 31 day rows and the 5th as Tuesday.
                           form.cmbMese.SelectedIndex = 2
                           form.txtAnno.Text = "2024"
                           form.btnVisualizza.PerformClick()
                           Dim ds = Dati(form)
                           ' The person table must have exactly one row. Its legend and monthly
                           ' hours must equal the values held in GestionePresenze.Globale.
                           Dim persona = ds.Tables("Individui").Rows.Cast(Of DataRow).Single()
                           Assert.Equal(Vellelio.Orologio.GestionePresenze.Globale.legenda1, persona("Legenda1").ToString())
                           Assert.Equal(Vellelio.Orologio.GestionePresenze.Globale.oreMensili, persona("OreMensili").ToString())
                           Assert.EndsWith(" 2024", persona("IntestazioneReport").ToString())
                           Dim giorni = ds.Tables("Timbrature").Rows.Cast(Of DataRow).ToArray()
                           Assert.Equal(31, giorni.Length)
                           ' Day rows run from the 1st, so index 4 is the 5th. It carries 08:00,
                           ' 12:00 and 13:00 with an empty second exit.
                           Assert.Equal({"05 - Martedì", "08:00", "12:00", "13:00", ":"}, {giorni(4)("DataInstring"), giorni(4)("Entrata1"), giorni(4)("Uscita1"), giorni(4)("Entrata2"), giorni(4)("Uscita2")}.Select(Function(v) v.ToString()))
                           ' Index 5 is 6 March, whose only punch is the 9:00 entry.
                           Assert.Equal("09:00", giorni(5)("Entrata1").ToString())
                           ' Index 2 is 3 March 2024, a Sunday, so Domenica must be true.
                           Assert.Equal("true", giorni(2)("Domenica").ToString().ToLower())
                           ' No message text may have been recorded while the report was built.
                           Assert.Empty(risposte.Seen)
                           form.Close()
                       End Using
                   End Sub)
    End Sub

End Class
