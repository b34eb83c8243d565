Imports System.Reflection
Imports Vellelio.Orologio.GestionePresenze
Imports Xunit

''' <summary>
''' Raw punches of 009 (EsportaTimbratureGrezzeForm, from its button): a filter is required; the chosen punches
''' are marked exported with the date asked (InserimentoDataMarcaturaForm), the others stay not
''' exported (Estratta 01/01/2000).
''' </summary>
<Collection("Forms")>
Public Class EsportaTests

    ''' <summary>
    ''' Each key comes from NewKey when the instance is built, and xUnit builds a new instance for
    ''' every test, so each test writes and reads its own shop and person rows.
    ''' </summary>
    Private ReadOnly negozio As Integer = NewKey()
    Private ReadOnly individuo As Integer = NewKey()

    ''' <summary>
    ''' Gives the person exactly three punches on 2 April 2024, at 8:00 "E", 9:00 "U" and 10:00 "E".
    ''' The filtered search in the first test counts on there being three rows.
    ''' </summary>
    Public Sub New()
        Ufficio.Avvia()
        AddShopAndPerson(negozio, individuo, "Rossi")
        For ora As Integer = 8 To 10
            AddPunch(individuo, negozio, New Date(2024, 4, 2, ora, 0, 0), If(ora = 9, "U", "E"))
        Next
    End Sub

    <Fact>
    Public Sub TheChosenPunchesAreMarkedExportedWithTheDateAsked()
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           ' The date form is answered with 30 April 2024. This is the Estratta
                           ' value the assertions expect on the chosen punches.
                           risposte.Altri("InserimentoDataMarcaturaForm") =
                               Sub(f)
                                   Dim data = CType(f, InserimentoDataMarcaturaForm)
                                   data.dtpData.FdValue = New Date(2024, 4, 30)
                                   data.btnConferma.PerformClick()
                               End Sub
                           Dim elencate As New List(Of Integer)
                           Dim scelti As Decimal() = Nothing
                           ' From 009's button, as the user: search without a filter (nothing listed), with
                           ' the person's filter, two rows chosen and marked from the rows' menu.
                           risposte.Altri("EsportaTimbratureGrezzeForm") =
                               Sub(f)
                                   Dim form = CType(f, EsportaTimbratureGrezzeForm)
                                   ' The first call sets Tag, so any later call for the same form
                                   ' returns at once. The handler also waits until the search
                                   ' control is enabled before it acts.
                                   If f.Tag IsNot Nothing OrElse Not form.cntSearch.Enabled Then Return
                                   f.Tag = "usato"
                                   ' The first search runs with no filter. The test expects it to
                                   ' list 0 rows, which is how the form requires a filter.
                                   Premi(form.cntSearch.tbbSearch)
                                   elencate.Add(form.cntSearch.FdRowsCount)
                                   form.cntSearch.FdSQLFilter = "Individuo = " & individuo
                                   Premi(form.cntSearch.tbbSearch)
                                   elencate.Add(form.cntSearch.FdRowsCount)
                                   form.cntSearch.lsvSearchResults.Items(0).Selected = True
                                   form.cntSearch.lsvSearchResults.Items(2).Selected = True
                                   ' The two selected rows are read back as the first and second
                                   ' selected row. Their Tick values become Decimal so they can be
                                   ' compared with the Tick column read from the database.
                                   scelti = {form.cntSearch.FdSelectedRowAt(0)("Tick"), form.cntSearch.FdSelectedRowAt(1)("Tick")}.Select(Function(t) CDec(t)).ToArray()
                                   ' The menu item is a private field, so it is reached by
                                   ' reflection under this exact name. Renaming the field makes
                                   ' GetField return Nothing and the test fail.
                                   Dim marca = CType(GetType(EsportaTimbratureGrezzeForm).GetField("_mniMarcaComeEsportateLeTimbratureSelezionate", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), MenuItem)
                                   marca.PerformClick()
                                   form.Close()
                               End Sub
                           Da009(risposte, "btnEsportaTimbratureGrezze")
                           ' The expected counts are 0 for the unfiltered search and 3 for the
                           ' filtered one.
                           Assert.Equal({0, 3}, elencate)
                           ' Each of the three punches is checked. The two chosen ones (8:00 and
                           ' 10:00, rows 0 and 2) must hold 30/04/2024, and the 9:00 one must
                           ' still hold 01/01/2000.
                           For Each r In Rows("OrologioFULL", "SELECT Tick, Estratta FROM IndividuiTimbrature WHERE Individuo = @0", individuo)
                               Assert.Equal(If(scelti.Contains(CDec(r("Tick"))), New Date(2024, 4, 30), New Date(2000, 1, 1)), CDate(r("Estratta")))
                           Next
                           ' No message text may have been recorded while the forms were answered.
                           Assert.Empty(risposte.Seen)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub WithNoPunchChosenNoneIsMarkedExported()
        OnUiThread(Sub()
                       Using risposte As New Risposte
                           risposte.Altri("InserimentoDataMarcaturaForm") =
                               Sub(f)
                                   CType(f, InserimentoDataMarcaturaForm).dtpData.FdValue = New Date(2024, 4, 30)
                                   CType(f, InserimentoDataMarcaturaForm).btnConferma.PerformClick()
                               End Sub
                           ' The person's punches listed, none chosen, then "mark as exported" from the rows' menu.
                           risposte.Altri("EsportaTimbratureGrezzeForm") =
                               Sub(f)
                                   Dim form = CType(f, EsportaTimbratureGrezzeForm)
                                   If f.Tag IsNot Nothing OrElse Not form.cntSearch.Enabled Then Return
                                   f.Tag = "usato"
                                   ' This time the filter is set before the only search, and no
                                   ' row is selected before marking.
                                   form.cntSearch.FdSQLFilter = "Individuo = " & individuo
                                   Premi(form.cntSearch.tbbSearch)
                                   Dim marca = CType(GetType(EsportaTimbratureGrezzeForm).GetField("_mniMarcaComeEsportateLeTimbratureSelezionate", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), MenuItem)
                                   marca.PerformClick()
                                   form.Close()
                               End Sub
                           Da009(risposte, "btnEsportaTimbratureGrezze")
                           ' DISTINCT must give exactly one value, 01/01/2000. So none of the
                           ' three punches was changed by marking with nothing chosen.
                           Assert.Equal({New Date(2000, 1, 1)}, Rows("OrologioFULL", "SELECT DISTINCT Estratta FROM IndividuiTimbrature WHERE Individuo = @0", individuo).Select(Function(r) CDate(r("Estratta"))))
                       End Using
                   End Sub)
    End Sub


End Class
