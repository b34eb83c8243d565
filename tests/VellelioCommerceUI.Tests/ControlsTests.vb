Imports Vellelio.Commerce.UI
Imports Xunit

''' <summary>The list controls of 003 as 009/010 fill them (FdFiltriControlExt) and the ordered list.</summary>
Public Class ControlsTests

    <Fact>
    Public Sub FiltersAreFilledAndGiveTheCheckedItemsAsListAndInClause()
        Using form As New Form
            Dim filtri As New FdFiltriControlExt With {.Dock = DockStyle.Fill}
            form.Controls.Add(filtri)
            form.Show()
            filtri.FdInitialize(FdFiltriControlExt.StyleEnum.VisualizzaTitolo, Color.Orange, True)
            filtri.FdGetListView.Columns.Add("Gruppo")
            filtri.FdFillElenco(False, {"Nord", "Centro", "Sud"})
            filtri.FdGetListView.Items(0).Checked = True
            filtri.FdGetListView.Items(2).Checked = True
            Assert.Equal(2, filtri.FdCheckedItemsCount)
            Assert.Equal({"Nord", "Sud"}, filtri.FdGetCheckedItem_InVettore)
            ' Each value as Shortcut.TraApici writes it (with a space either side), after a column name.
            Assert.Equal(" IN (  'Nord' ,  'Sud' ) ", filtri.FdGetCheckedItem_InClausolaIN)
            Assert.True(filtri.FdItemIsChecked("nord"))
            Assert.False(filtri.FdItemIsChecked("Centro"))
            filtri.FdSelezionaTutti()
            Assert.Equal(3, filtri.FdCheckedItemsCount)
            filtri.FdSelezionaNessuno()
            Assert.Equal("", filtri.FdGetCheckedItem_InClausolaIN)
        End Using
    End Sub

    ''' <summary>The article images' navigator: a record number typed in its box and left is the record shown.</summary>
    <Fact>
    Public Sub ARecordNumberTypedInTheNavigatorIsTheOneShown()
        Using form As New Form
            Dim navigatore As New ForwardAndBackControl
            form.Controls.Add(navigatore)
            form.Show()
            Dim shown As Integer
            AddHandler navigatore.FdPositionChanged, Sub(s, e) shown = e
            navigatore.FdRecord = 1
            navigatore.FdNumeroDiRecord = 5
            Dim box = Find(Of Vellelio.UI.FdIntegerBoxExt)(navigatore, "txtRecord")
            box.Text = "3"
            Raise(box, "OnLeave", EventArgs.Empty)
            Assert.Equal(3, shown)
            Assert.Equal(3, navigatore.FdRecord)
        End Using
    End Sub

End Class
