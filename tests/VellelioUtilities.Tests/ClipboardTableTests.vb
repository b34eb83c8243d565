Imports System.Windows.Forms
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' Cells copied from a spreadsheet (tab-separated lines on the clipboard) become a table in
''' the search control, the first line naming the columns, rows filtered by column values; each paste
''' on the open form lists its table.
''' </summary>
Public Class ClipboardTableTests

    <Fact>
    Public Sub TheClipboardBecomesATableWithItsHeadingsAndFilters()
        Clipboard.SetText("Articolo" & vbTab & "Stato" & vbCrLf & "A1" & vbTab & "Attivo" & vbCrLf & "A2" & vbTab & "Annullato" & vbCrLf & "A3" & vbTab & "Attivo" & vbCrLf)
        Using form As New ClipboardAsTableInSearchControlForm
            form.Show()
            Dim list = CType(form.Controls.Find("cntSearch", True)(0), Vellelio.UI.FdSearchControl).lsvSearchResults
            Dim incolla = Function(nome As String, intestazioni As Boolean) As String
                              form.Controls.Find("txtNomeTabella", True)(0).Text = nome
                              CType(form.Controls.Find("chkIntestazioni", True)(0), CheckBox).Checked = intestazioni
                              CType(form.Controls.Find("btnClipBoardInTabella", True)(0), Button).PerformClick()
                              Application.DoEvents()
                              Return String.Join("|", list.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
                          End Function
            Assert.Equal("A|B", incolla("Grezza", False))
            Assert.Equal(4, list.Items.Count)
            form.Controls.Find("txtColonna1", True)(0).Text = "Stato#Annullato"
            Assert.Equal("Articolo|Stato", incolla("Incollata", True))

            Assert.True(form.ritorno)
            Dim table = form.ds.Tables("Incollata")
            Assert.Equal({"A1", "A3"}, table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Articolo"))).ToArray())
            Assert.Equal(2, list.Items.Count)
        End Using
    End Sub

End Class
