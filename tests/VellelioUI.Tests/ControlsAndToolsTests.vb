Imports System.Data.SqlClient
Imports System.IO
Imports Vellelio.Data
Imports Xunit

''' <summary>
''' The header/detail search on OrologioFULL of the SQL Server stand-in (.ci/test), set up as 003 and
''' 008 set theirs: shop groups in the header, the shops of the selected group in the detail.
''' </summary>
Public Class HeaderDetailTests
    Implements IDisposable

    Private ReadOnly _gruppo As String = "HD" & Guid.NewGuid.ToString("N").Substring(0, 10)
    Private ReadOnly _user As String
    Private ReadOnly _messages As New MessageBoxes
    Private ReadOnly _settings As New Timer With {.Interval = 100}

    Public Sub New()
        _user = UseNewUser()
        ' A new user has no saved layout: each list offers those of other contexts, and the user
        ' goes on without one (Annulla), as at a program's first opening.
        AddHandler _settings.Tick,
            Sub()
                For Each f In Application.OpenForms.OfType(Of FdLeggiSalvaImpostazioniForm).Where(Function(x) x.Visible).ToArray
                    f.DialogResult = DialogResult.Cancel
                Next
            End Sub
        _settings.Start()
        For Each g In {"A", "B"}
            Execute("INSERT INTO GruppiDiNegozi (GruppoDiNegozi, Descrizione) VALUES (@0, @1)", _gruppo & g, "Gruppo " & g)
        Next
        Dim key = Math.Abs(_gruppo.GetHashCode Mod 100000) * 10 + 2000000
        Execute("INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, 'A1'), (@2, @1, 'A2'), (@3, @4, 'B1')", key + 1, _gruppo & "A", key + 2, key + 3, _gruppo & "B")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        _settings.Dispose()
        Execute("DELETE FROM Negozi WHERE GruppoDiNegozi LIKE @0", _gruppo & "%")
        Execute("DELETE FROM GruppiDiNegozi WHERE GruppoDiNegozi LIKE @0", _gruppo & "%")
        ForgetUser(_user)
    End Sub

    <Fact>
    Public Sub TheDetailListsTheRowsOfTheSelectedHeader()
        Using form As New Form With {.Width = 900, .Height = 700}
            Dim control As New SearchHeaderDetailControl With {.Dock = DockStyle.Fill}
            form.Controls.Add(control)
            control.AdDatabase = New FdDatabase(StandIn.ConnectionString("OrologioFULL"))
            control.AdDataset = New OrologioFULL.DB.FdDataset
            control.AdContext = "HeaderDetailTests"
            control.AdHeaderTableName = "GruppiDiNegozi"
            control.AdDetailTableName = "Negozi"
            control.AdSQLFilter = "GruppoDiNegozi LIKE '" & _gruppo & "%'"
            Dim filters As New List(Of String)
            AddHandler control.AdSetDetailFilterOnHeaderSelectionChanged,
                Sub(sender, e)
                    e.Filter = "GruppoDiNegozi = '" & e.HeaderRow("GruppoDiNegozi").ToString & "'"
                    filters.Add(e.Filter)
                End Sub
            control.Visible = True
            form.Show()
            Application.DoEvents()

            control.AdHeaderPerformSearch()
            Application.DoEvents()
            Assert.Equal(2, control.AdHeaderRows.Length)
            ' The header search ends by selecting its first row, which filters the detail.
            Dim first = control.AdSelectedRowHeader("GruppoDiNegozi").ToString
            Assert.Equal(first, control.AdHeaderRows(0)("GruppoDiNegozi").ToString)
            Assert.Equal({first}, control.AdDetailRows.Select(Function(r) r("GruppoDiNegozi").ToString).Distinct)

            Dim other = If(first = _gruppo & "A", _gruppo & "B", _gruppo & "A")
            control.AdHeaderForceSelection(If(control.AdHeaderRows(1)("GruppoDiNegozi").ToString = other, 1, 0))
            Application.DoEvents()
            Assert.Equal(other, control.AdSelectedRowHeader("GruppoDiNegozi").ToString)
            Assert.Equal(If(other.EndsWith("A"), {"A1", "A2"}, {"B1"}), control.AdDetailRows.Select(Function(r) r("Descrizione").ToString).OrderBy(Function(d) d))
            ' The header's filter replaces the last one: it is not added to it.
            Assert.Equal("GruppoDiNegozi = '" & other & "'", control.cntDettaglioSearch.FdSQLFilter)
            Assert.Empty(_messages.Texts)
            form.Close()
        End Using
    End Sub

    Private Shared Sub Execute(ByVal statement As String, ParamArray values() As Object)
        StandIn.Scalar("OrologioFULL", statement, values)
    End Sub

End Class

''' <summary>
''' The configuration editor base form, as the search list's column editor (FdSearchControl settings
''' menu, "Colonne") opens it: a column moved down with the toolbar arrow and one hidden, confirmed with OK.
''' </summary>
Public Class ConfigEditorTests
    Implements IDisposable

    Private ReadOnly _user As String = UseNewUser()
    Private ReadOnly _messages As New MessageBoxes

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
        ForgetUser(_user)
    End Sub

    <Fact>
    Public Sub TheColumnEditorReordersAndHidesTheListColumns()
        Using form As New Form With {.Width = 900, .Height = 600}
            Dim search As New FdSearchControl With {.Dock = DockStyle.Fill}
            form.Controls.Add(search)
            form.Show()
            search.FdDatabase = New FdDatabase(StandIn.ConnectionString("OrologioFULL"))
            search.FdDataset = New OrologioFULL.DB.FdDataset
            search.FdTableName = "Negozi"
            search.FdTableName_Visualization = "Negozi"
            search.FdConfiguration = New FdSearchConfiguration
            search.FdSQLFilter = "1 = 0"
            search.Visible = True
            Application.DoEvents()
            search.FdPerformSearch()
            Dim before = search.FdConfiguration.ColumnConfigs.Cast(Of FdSearchConfiguration.ConfigBase).Select(Function(c) c.ColumnName).ToArray
            Assert.True(before.Length >= 3)
            Dim shown = search.FdConfiguration.ColumnConfigs.Cast(Of FdSearchConfiguration.ConfigBase).Select(Function(c) c.Checked).ToArray

            Dim title As String = Nothing
            Using Answer(Of FdColumnConfigEditorForm)(
                Sub(f)
                    title = f.Text
                    f.dgrMain.CurrentRowIndex = 0
                    Raise(f.tlbMain, "OnButtonClick", New ToolBarButtonClickEventArgs(f.tbbMoveDown))
                    ' The moved column is switched (its check box in the grid).
                    f.dvwMain(1)("Checked") = Not CBool(f.dvwMain(1)("Checked"))
                    f.btnOK.PerformClick()
                End Sub)
                search.mniSettingsColumns.PerformClick()
            End Using

            Assert.Equal("Colonne visualizzate", title)
            Dim after = search.FdConfiguration.ColumnConfigs.Cast(Of FdSearchConfiguration.ConfigBase).ToArray
            Assert.Equal({before(1), before(0)}.Concat(before.Skip(2)), after.Select(Function(c) c.ColumnName))
            Assert.Equal({shown(1), Not shown(0)}.Concat(shown.Skip(2)), after.Select(Function(c) c.Checked))
            Assert.Empty(_messages.Texts)
            form.Close()
        End Using
    End Sub

End Class

''' <summary>
''' The tree editor over a table of nodes (as 003 hands it its groups): the children of the selected
''' node listed in order, moved, added, removed with their numbering kept, and the host's save called.
''' </summary>
Public Class TreeEditorTests
    Implements IDisposable

    ''' <summary>The questions asked, each answered Sì as a user confirming.</summary>
    Private ReadOnly _questions As New List(Of String)
    Private ReadOnly _answer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler _answer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType.Name = "FdMessageBoxForm_Fatto").ToArray
                    _questions.Add(box.Controls.Find("lblMessage", True)(0).Text)
                    box.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.Yes).PerformClick()
                Next
            End Sub
        _answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _answer.Dispose()
    End Sub

    <Fact>
    Public Sub TheToolbarEditsTheChildrenOfTheSelectedNode()
        Dim table As New DataTable("Insiemi")
        For Each c In {"ID", "IDPadre", "IDRadice", "Progressivo", "Livello"}
            table.Columns.Add(c, GetType(Integer))
        Next
        table.Columns.Add("Descrizione", GetType(String))
        table.Columns.Add("Cancellabile", GetType(Boolean))
        table.Rows.Add(0, -1, 0, 0, 0, "Tutti gli insiemi", False)
        table.Rows.Add(1000, 0, 1000, 1, 1, "Primo", True)
        table.Rows.Add(1001, 0, 1001, 2, 1, "Secondo", True)
        table.Rows.Add(1002, 1000, 1000, 1, 2, "Figlio del primo", True)
        table.AcceptChanges()

        Using form As New Form With {.Width = 700, .Height = 500}
            Dim editor As New FdTreeEditorControl With {.Dock = DockStyle.Fill}
            form.Controls.Add(editor)
            form.Show()
            Dim saved As Integer = 0
            editor.FdUserSaveFunction = Sub(sender, e) saved += 1
            editor.FdDataTable = table
            Dim listed = Function() editor.FdListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
            Dim click = Sub(button As ToolBarButton) Raise(editor.FdToolBar, "OnButtonClick", New ToolBarButtonClickEventArgs(button))

            editor.FdTreeView.SelectedNode = editor.FdTreeView.Nodes(0)
            Assert.Equal({"Primo", "Secondo"}, listed())

            editor.FdListView.Items(0).Selected = True
            click(editor.tbbMoveDown)
            Assert.Equal({"Secondo", "Primo"}, listed())
            Assert.Equal({"Secondo", "Primo"}, editor.FdTreeView.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

            ' A new element goes last under the selected node, with the next free ID (at least 1000).
            Dim added As FdTreeSchema.NodiRow = Nothing
            AddHandler editor.FdElementAdded, Sub(sender, e) added = e.Row
            click(editor.tbbNew)
            Assert.Equal(1003, added.ID)
            Assert.Equal(0, added.IDPadre)
            Assert.Equal(1003, added.IDRadice)
            Assert.Equal(3, added.Progressivo)
            Assert.Equal(3, editor.FdListView.Items.Count)

            ' Removing the first element (asked and confirmed) removes its child too and renumbers the rest.
            Dim removed As New List(Of Integer)
            AddHandler editor.FdElementRemoved, Sub(sender, e) removed.Add(CInt(e.Row("ID", DataRowVersion.Original)))
            editor.FdListView.SelectedItems.Clear()
            editor.FdListView.Items(1).Selected = True
            click(editor.tbbRemove)
            Assert.Equal(2, _questions.Count)
            Assert.Contains("ha nodi figli", _questions(1))
            Assert.Equal({1002, 1000}, removed)
            Assert.Equal({"Secondo", added.Descrizione}, listed())
            Assert.Equal({1, 2}, editor.FdDataTable.Select("IDPadre = 0", "Progressivo").Select(Function(r) CInt(r("Progressivo"))))
            Assert.True(editor.FdIsChanged)

            click(editor.tbbSaveNow)
            Assert.Equal(1, saved)
            form.Close()
        End Using
    End Sub

End Class

''' <summary>
''' A grid made of row controls, as a program derives it: the header, the rows shown at the start,
''' then a row inserted from a row's "+" and one removed from its "x", the others renumbered.
''' </summary>
Public Class GridTests
    Implements IDisposable

    Private ReadOnly _messages As New MessageBoxes

    Public Sub Dispose() Implements IDisposable.Dispose
        _messages.Dispose()
    End Sub

    ''' <summary>A row of the program: a code and a description in the row panel.</summary>
    Public Class Riga
        Inherits VellelioGridBaseRowControl
        Public ReadOnly txtCodice As New TextBox With {.Location = New Point(40, 8), .TabIndex = 0}
        Public ReadOnly txtDescrizione As New TextBox With {.Location = New Point(150, 8), .TabIndex = 1}
        Public Sub New(ByVal codice As String)
            txtCodice.Text = codice
            pnlRiga.Controls.AddRange({txtCodice, txtDescrizione})
        End Sub
    End Class

    ''' <summary>The program's grid: a new row after the one whose "+" was pressed, a row removed by its "x".</summary>
    Public Class Griglia
        Inherits VellelioGridBaseControl
        Public Overrides Sub FdInserisciRigaSuccessiva(ByVal posizioneRiga As Integer, ByVal rigaObj As Object)
            MyBase.FdInserisciRigaSuccessiva(posizioneRiga, New Riga("nuova"))
        End Sub
        Public Overrides Sub FdRimuoviRigaEDatiOriginali(ByVal posizioneRiga As Integer, ByVal silenzioso As Boolean)
            FdRimuoviRiga(posizioneRiga, silenzioso)
        End Sub
    End Class

    <Fact>
    Public Sub RowsAreInsertedAndRemovedInPlace()
        Using form As New Form With {.Width = 600, .Height = 500}
            Dim grid As New Griglia With {.Dock = DockStyle.Fill}
            form.Controls.Add(grid)
            form.Show()
            Dim disposing As New List(Of String)
            AddHandler grid.FdRigaDisposing, Sub(sender, e) disposing.Add(DirectCast(sender, Riga).txtCodice.Text)

            Assert.True(grid.FdAggiungiIntestazione(New Riga("intestazione"), True))
            Assert.False(grid.FdAggiungiIntestazione(New Riga("seconda intestazione"), True))
            Assert.Equal(0, grid.FdInserisciRigaIniziale(New Riga("a"), True))
            Assert.Equal(1, grid.FdInserisciRigaIniziale(New Riga("b"), True))
            ' Until the start rows are done, rows are not inserted in place.
            Assert.False(grid.FdInserisciRiga(1, New Riga("x"), True))
            grid.FdFineInserimentoRigheIniziali()
            Assert.Equal(-1, grid.FdInserisciRigaIniziale(New Riga("y"), True))

            Dim codes = Function() grid.FdRigheVettore.Select(Function(r) DirectCast(r, Riga).txtCodice.Text).ToArray
            Raise(grid.FdRigheVettore(0).btnInserisciPCB, "OnClick", EventArgs.Empty)
            Assert.Equal({"a", "nuova", "b"}, codes())
            Dim height = grid.FdIntestazione.pnlRiga.Height
            Assert.Equal({0, 1, 2}, grid.FdRigheVettore.Select(Function(r) r.FdPosizioneAttuale))
            Assert.Equal({0, height, 2 * height}, grid.FdRigheVettore.Select(Function(r) r.Top))
            Assert.Equal(VellelioGridBaseRowControl.FdTipoRigaEnum.Nuova, grid.FdRigheVettore(1).FdTipoRiga)

            Raise(grid.FdRigheVettore(0).btnCancellaPCB, "OnClick", EventArgs.Empty)
            Assert.Equal({"a"}, disposing)
            Assert.Equal({"nuova", "b"}, codes())
            Assert.Equal({0, 1}, grid.FdRigheVettore.Select(Function(r) r.FdPosizioneAttuale))
            Assert.Equal({0, height}, grid.FdRigheVettore.Select(Function(r) r.Top))
            ' The header goes only from an empty grid.
            Assert.False(grid.FdRimuoviIntestazione(True))
            Assert.Empty(_messages.Texts)
            form.Close()
        End Using
    End Sub

End Class

''' <summary>A file is seen as locked while another holder keeps it open without sharing.</summary>
Public Class FileLockTests

    <Fact>
    Public Sub AFileOpenElsewhereIsLocked()
        Dim file = Path.GetTempFileName
        Try
            Assert.False(Common.Base.FdFileIsLocked(file))
            Using holder As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Assert.True(Common.Base.FdFileIsLocked(file))
            End Using
            Assert.False(Common.Base.FdFileIsLocked(file))
            ' A file that is not there can not be opened either.
            IO.File.Delete(file)
            Assert.True(Common.Base.FdFileIsLocked(file))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

End Class

''' <summary>
''' Two rectangles of the screen captured from the status bar's work date panel ("Cattura schermo", several
''' rectangles) over a red program form, on the Win32 stand-in's screen reader; they are stacked into one image.
''' </summary>
Public Class ScreenCaptureTests
    Implements IDisposable

    Private ReadOnly _user As String = UseNewUser()
    ''' <summary>The messages shown: "another rectangle?" answered Sì once, then No.</summary>
    Private ReadOnly _messages As New List(Of String)
    Private ReadOnly _answer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler _answer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType.Name = "FdMessageBoxForm_Fatto").ToArray
                    Dim text = box.Controls.Find("lblMessage", True)(0).Text
                    _messages.Add(text)
                    Dim buttons = box.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button)
                    Dim answer = If(_messages.Count = 1, DialogResult.Yes, DialogResult.No)
                    buttons.First(Function(b) b.DialogResult = answer).PerformClick()
                Next
            End Sub
        _answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _answer.Dispose()
        ForgetUser(_user)
    End Sub

    Private Shared Sub Drag(ByVal control As Control, ByVal from As Point, ByVal [to] As Point)
        Raise(control, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0))
        Raise(control, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, [to].X, [to].Y, 0))
        Raise(control, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, [to].X, [to].Y, 0))
    End Sub

    <Fact>
    Public Sub TwoRectanglesAreStackedIntoOneImage()
        Dim overlay As CatturaPorzioneDiSchermoFullImageForm = Nothing
        Dim shown As Bitmap = Nothing
        Dim form As New FdExtensionBaseForm With {.StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0), .Size = New Size(600, 400), .BackColor = Color.Red}
        Using workdate = Answer(Of FdWorkdateForm)(
                Sub(f)
                    f.chkMultiSelect.Checked = True
                    f.btnCatturaSchermo.PerformClick()
                End Sub),
              capture = Answer(Of CatturaPorzioneDiSchermoFullImageForm)(
                Sub(f)
                    overlay = f
                    ' The closing message's print offer asks Env.ProductRelease, which reads the entry
                    ' assembly: the test host has none, so the capture ends without that message.
                    f.CatturaNelClipboardMessaggio = False
                    shown = CType(f.pcbImmagine.Image.Clone, Bitmap)
                    f.btnIstruzioni.PerformClick()
                    f.Refresh()
                    Application.DoEvents()
                    Drag(f.pcbImmagine, New Point(150, 120), New Point(350, 220))
                    Drag(f.pcbImmagine, New Point(100, 100), New Point(200, 150))
                End Sub)
            form.Show()
            form.Refresh()
            Application.DoEvents()
            Try
                Raise(form.stbMain, "OnPanelClick", New StatusBarPanelClickEventArgs(form.stpMainWorkdate, MouseButtons.Left, 1, 0, 0))
            Finally
                form.Close()
            End Try
        End Using

        Assert.NotNull(overlay)
        Assert.Equal(2, overlay.m_bmDesktop_vettore.Length)
        ' 200x100 above 100x50, 10 pixels apart, on white; each is the part of the screen image (shown 1:1 by the
        ' overlay) that was dragged over, inside the dashed frame drawn while dragging.
        Dim image = overlay.m_bmDesktop
        Assert.Equal(New Size(200, 160), image.Size)
        For Each p In {New Point(3, 3), New Point(196, 96), New Point(100, 50), New Point(20, 80), New Point(180, 10)}
            Assert.Equal(shown.GetPixel(150 + p.X, 120 + p.Y).ToArgb, image.GetPixel(p.X, p.Y).ToArgb)
        Next
        For Each p In {New Point(3, 3), New Point(96, 46), New Point(50, 25)}
            Assert.Equal(shown.GetPixel(100 + p.X, 100 + p.Y).ToArgb, image.GetPixel(p.X, 110 + p.Y).ToArgb)
        Next
        Assert.Equal(Color.Red.ToArgb, shown.GetPixel(20, 150).ToArgb)
        Assert.Equal(Color.White.ToArgb, image.GetPixel(150, 130).ToArgb)
        Assert.Equal(2, _messages.Count)
        Assert.False(overlay.Visible)
    End Sub

End Class
