Imports Vellelio.Data
Imports Xunit

''' <summary>
''' The search layout a user sets (columns shown, clicked in the columns editor) is kept in
''' SearchXML for the user, table and context, and the next use of the search form shows it (on Mono
''' the layout's columns are read from the list view through the Win32 stand-in's LVM_GETCOLUMN).
''' </summary>
Public Class LayoutTests
    Implements IDisposable

    Private ReadOnly _messages As New MessageBoxes
    Private ReadOnly _user As String = UseNewUser()

    Public Sub New()
        For i As Integer = 1 To 2
            Scalar("OrologioFULL", "INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, @2)", 3000000 + Math.Abs(_user.GetHashCode Mod 100000) * 10 + i, _user, "Negozio " & i)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        Scalar("OrologioFULL", "DELETE FROM Negozi WHERE GruppoDiNegozi = @0", _user)
        ForgetUser(_user)
    End Sub

    Private Shared Function Columns(ByVal form As NegoziLayoutForm) As String()
        Return form.cntSearch.lsvSearchResults.Columns.Cast(Of FdColumnHeaderEx).Select(Function(c) c.FdColumnName).ToArray
    End Function

    <Fact>
    Public Sub TheColumnsChosenAreShownAgainAtTheNextUse()
        ' First use: no layout saved yet (the list of saved layouts is closed), every column shown.
        Dim first As New NegoziLayoutForm(_user)
        Using Answer(Of FdLeggiSalvaImpostazioniForm)(Sub(f) f.Close())
            first.Show()
        End Using
        first.cntSearch.FdPerformSearch()
        Dim all = Columns(first)
        Assert.Contains("GruppoDiNegozi", all)
        Using Answer(Of FdColumnConfigEditorForm)(
            Sub(f)
                ' The user's click on the column's check box (the grid takes the focus and its mouse down at the
                ' cell), then on OK (the focus leaves the grid).
                Dim row = Enumerable.Range(0, f.dvwMain.Count).First(Function(i) CStr(f.dvwMain(i)("ColumnName")) = "GruppoDiNegozi")
                Dim box = f.dgrMain.GetCellBounds(row, f.dvwMain.Table.Columns.IndexOf("Checked"))
                f.dgrMain.Focus()
                Raise(f.dgrMain, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, box.X + box.Width \ 2, box.Y + box.Height \ 2, 0))
                f.btnOK.Focus()
                f.btnOK.PerformClick()
            End Sub)
            first.cntSearch.mniSettingsColumns.PerformClick()
        End Using
        Dim chosen = all.Where(Function(c) c <> "GruppoDiNegozi").ToArray
        Assert.Equal(chosen, Columns(first))
        first.Close()
        Assert.Equal(1, CInt(Scalar("SelveLia", "SELECT COUNT(*) FROM SearchXML WHERE Utente = @0 AND NomeTabella = 'Negozi' AND Contesto = @1", _user, NegoziLayoutForm.Contesto)))

        ' Second use: the layout is read back and the list shows its columns.
        Dim second As New NegoziLayoutForm(_user)
        second.Show()
        Try
            second.cntSearch.FdPerformSearch()
            Assert.Equal(chosen, Columns(second))
            Assert.Equal(2, second.cntSearch.lsvSearchResults.Items.Count)
        Finally
            second.Close()
        End Try
    End Sub

End Class

''' <summary>
''' A search form as 010's write theirs: the layout read for its table and context in Load (all
''' columns at the first use), saved when it closes.
''' </summary>
Public Class NegoziLayoutForm
    Inherits Form

    Public Const Contesto As String = "NegoziLayoutForm"
    Public ReadOnly cntSearch As New FdSearchControl With {.Dock = DockStyle.Fill, .Visible = False, .FdShowAllColumnsAtFirstVisualization = True}
    Private ReadOnly _gruppo As String

    Public Sub New(ByVal gruppo As String)
        _gruppo = gruppo
        Width = 900
        Height = 600
        Controls.Add(cntSearch)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        cntSearch.FdDatabase = New FdDatabase(ConnectionString("OrologioFULL"))
        cntSearch.FdDataset = New OrologioFULL.DB.FdDataset
        cntSearch.FdTableName = "Negozi"
        cntSearch.FdTableName_Visualization = "Negozi"
        cntSearch.FdSQLFilter = "GruppoDiNegozi = '" & _gruppo & "'"
        cntSearch.FdConfiguration = Common.Base.ReadFromDocumentsAndSettings(cntSearch.FdTableName, Contesto, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        cntSearch.Visible = True
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As EventArgs)
        Common.Base.WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, Contesto, "", False, False)
        MyBase.OnClosed(e)
    End Sub

End Class
