Imports System.Windows.Forms
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' UT11: cells copied from a spreadsheet (tab-separated lines on the clipboard) become a table in
''' the search control, the first line naming the columns, rows filtered by column values.
''' </summary>
Public Class ClipboardTableTests

    <Fact>
    Public Sub TheClipboardBecomesATableWithItsHeadingsAndFilters()
        Clipboard.SetText("Articolo" & vbTab & "Stato" & vbCrLf & "A1" & vbTab & "Attivo" & vbCrLf & "A2" & vbTab & "Annullato" & vbCrLf & "A3" & vbTab & "Attivo" & vbCrLf)
        Using form As New ClipboardAsTableInSearchControlForm
            ' Not shown: Mono's ListView.EnsureVisible, which the search control calls when its
            ' filled list becomes visible, throws on a shown form (see README, 014); so the
            ' button's Click handler is called as the click would.
            form.Controls.Find("txtNomeTabella", True)(0).Text = "Incollata"
            CType(form.Controls.Find("chkIntestazioni", True)(0), CheckBox).Checked = True
            form.Controls.Find("txtColonna1", True)(0).Text = "Stato#Annullato"
            GetType(ClipboardAsTableInSearchControlForm).GetMethod("btnClipBoardInTabella_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})

            Assert.True(form.ritorno)
            Dim table = form.ds.Tables("Incollata")
            Assert.Equal({"Articolo", "Stato"}, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            Assert.Equal({"A1", "A3"}, table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Articolo"))).ToArray())
        End Using
    End Sub

End Class
