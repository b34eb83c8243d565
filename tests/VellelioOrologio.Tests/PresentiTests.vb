Imports Vellelio.Orologio.Library
Imports Xunit

''' <summary>
''' Who is present (010 PresentiForm), from the shop kiosk (today, its own shop, in the layout that
''' 011 ships beside its exe, copied beside the tests) and from the office (shop groups and a date range);
''' green = in, orange ("Rosso") = left.
''' </summary>
<Collection("Forms")>
Public Class PresentiTests

    Private ReadOnly negozio As Integer = NewKey()
    Private ReadOnly dentro As Integer = NewKey()
    Private ReadOnly uscito As Integer = NewKey()
    Private ReadOnly assente As Integer = NewKey()

    ''' <summary>
    ''' Three people share one shop. Dentro has only an 8:00 entry, so the expected colour is Verde.
    ''' Uscito entered at 8:05 and left at 12:00, so Rosso. Assente has no punch.
    ''' </summary>
    Public Sub New()
        Ufficio.Avvia()
        AddShopAndPerson(negozio, dentro, "Dentro")
        AddPerson(uscito, negozio, "Uscito")
        AddPerson(assente, negozio, "Assente")
        AddPunch(dentro, negozio, Today.AddHours(8), "E")
        AddPunch(uscito, negozio, Today.AddHours(8).AddMinutes(5), "E")
        AddPunch(uscito, negozio, Today.AddHours(12), "U")
    End Sub

    ''' <summary>The listed rows: surname, entries, exits, colour.</summary>
    Private Shared Function Elenco(ByVal form As PresentiForm) As String()
        Dim righe As New List(Of String)
        For i As Integer = 0 To form.cntSearchPresenti.FdRowsCount - 1
            Dim r = form.cntSearchPresenti.FdRowAt(i)
            ' Empty values are dropped before joining. So Assente's row, with no entry, exit or
            ' colour, becomes just "Assente", and Dentro's becomes "Dentro 08:00 Verde".
            righe.Add(String.Join(" ", {r("Cognome"), r("E1"), r("U1"), r("Colore")}.Select(Function(v) v.ToString()).Where(Function(v) v <> "")))
        Next
        Return righe.ToArray()
    End Function

    <Fact>
    Public Sub TheOfficeViewListsWhoIsInByShopGroup()
        Dim elencati As String() = Nothing
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           ' From 009's button: the shop group checked, today only, "Cerca".
                           risposte.Altri("PresentiForm") =
                               Sub(f)
                                   Dim form = CType(f, PresentiForm)
                                   ' Tag marks the form as handled, so later calls for it do
                                   ' nothing. The handler also waits until the search control is
                                   ' enabled.
                                   If f.Tag IsNot Nothing OrElse Not form.cntSearchPresenti.Enabled Then Return
                                   f.Tag = "usato"
                                   form.dtpDal.FdValue = Today
                                   form.dtpAl.FdValue = Today
                                   ' Today is both the start and end of the range. Only the group
                                   ' whose item Tag is "G" followed by this test's shop key is
                                   ' checked.
                                   form.cntGruppi.lsvElenco.Items.Cast(Of ListViewItem).First(Function(i) i.Tag.ToString = "G" & negozio).Checked = True
                                   Premi(form.cntSearchPresenti.tbbSearch)
                                   elencati = Elenco(form)
                                   form.Close()
                               End Sub
                           Da009(risposte, "btnSituazioneTimbrature")
                           Assert.Empty(risposte.Seen)
                       End Using
                   End Sub)
        ' The rows are sorted before comparing, so the order the form lists them in does not
        ' matter.
        Assert.Equal({"Assente", "Dentro 08:00 Verde", "Uscito 08:05 12:00 Rosso"}, elencati.OrderBy(Function(s) s).ToArray())
    End Sub

    <Fact>
    Public Sub TheKioskViewListsWhoClockedInTodayAtItsShop()
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           ' The shared shop key is set to this test's shop before the form is
                           ' built with the Negozio caller.
                           Vellelio.Orologio.Library.Globale.negozio = negozio
                           Dim form As New PresentiForm With {.Chiamante = PresentiForm.ChiamanteEnum.Negozio}
                           form.Show()
                           ' No search button is pressed in this view. The rows are read right
                           ' after the form is shown and Pump has run.
                           Pump()
                           Assert.Equal({"Assente", "Dentro 08:00 Verde", "Uscito 08:05 12:00 Rosso"}, Elenco(form).OrderBy(Function(s) s).ToArray())
                           ' Shown with the columns of the layout beside the kiosk's exe (the office's layout of Presenti).
                           Dim lista = form.cntSearchPresenti.lsvSearchResults
                           ' Only the first six column headers are compared.
                           Assert.Equal({"Data", "Negozio", "Cognome", "Nome", "Entrata", "Uscita"}, lista.Columns.Cast(Of ColumnHeader).Take(6).Select(Function(c) c.Text))
                           ' Each row's cells are joined with spaces and trimmed. Uscito's row
                           ' must read as today's date in dd-MM-yyyy format, then "Negozio <key>
                           ' Uscito Mario 08:05 12:00".
                           Assert.Contains(Today.ToString("dd-MM-yyyy") & " Negozio " & negozio & " Uscito Mario 08:05 12:00",
                                           lista.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text)).Trim()))
                           ' The shop-group list is hidden in this view.
                           Assert.False(form.cntGruppi.Visible)
                           form.Close()
                       End Using
                   End Sub)
    End Sub

End Class
