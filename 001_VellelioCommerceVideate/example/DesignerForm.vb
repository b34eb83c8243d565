Imports Vellelio.Commerce.Videate.Serialization
Imports Vellelio.Commerce.Videate.UI
Imports Vellelio.Commerce.Videate.UI.Design
Imports Vellelio.Commerce.Videate.UI.Execution
Imports Vellelio.Commerce.Videate.Util
Imports Vellelio.Data

''' <summary>
''' The designer's host: the toolbox (one item a class of UISceltaArticoliClassi), the DesignerEditor
''' and a PropertyGrid wired to it, the undo/redo history, and the panels of one use (utilizzo) loaded
''' from and saved to the commerce database; "Apri scheda" shows them at run time (Manager.OpenForm).
''' </summary>
Public Class DesignerForm
    Inherits Form

    ''' <summary>
    ''' The commerce database: the toolbox classes and the panels of the use are loaded from it and
    ''' committed to it.
    ''' </summary>
    Private ReadOnly _db As FdDatabase
    Private ReadOnly _utilizzo As String
    ''' <summary>
    ''' This holds the toolbox classes, the loaded panel's single row and its detail rows. Salva
    ''' rewrites these rows in place, so they must stay the ones Carica loaded.
    ''' </summary>
    Private ReadOnly _ds As New VellelioCommerce.DB.FdDataset
    Private ReadOnly _editor As New DesignerEditor With {.Dock = DockStyle.Fill}
    Private ReadOnly _grid As New PropertyGrid With {.Dock = DockStyle.Right, .Width = 260}
    Private ReadOnly _toolbox As New Panel With {.Dock = DockStyle.Left, .Width = 150, .AutoScroll = True}
    Private ReadOnly _txtPannello As New TextBox With {.Width = 120}
    Private ReadOnly _chkRighelli As New CheckBox With {.Text = "Righelli", .AutoSize = True}
    Private ReadOnly _chkTabOrder As New CheckBox With {.Text = "Ordine tab", .AutoSize = True}
    Private ReadOnly _lblScelta As New Label With {.AutoSize = True}
    Private ReadOnly _history As HistoryManager
    ''' <summary>
    ''' This is created at the first "Apri scheda" and reused for every later opening. It is
    ''' disposed when the form closes.
    ''' </summary>
    Private _manager As Manager

    Public Sub New(ByVal db As FdDatabase, ByVal utilizzo As String, ByVal pannello As String)
        _db = db
        _utilizzo = utilizzo
        Text = "Schede articoli - " & utilizzo
        Size = New Size(1100, 700)
        ' The history records the editor's work space, so undo and redo act on the controls being
        ' designed.
        _history = New HistoryManager(_editor.AdWorkSpace)

        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        bar.Controls.Add(New Label With {.Text = "Pannello", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)})
        bar.Controls.Add(_txtPannello)
        bar.Controls.Add(Button("Carica", AddressOf Carica))
        bar.Controls.Add(Button("Salva", AddressOf Salva))
        ' Both statements belong to the Then part, so the grid is refreshed only after an undo
        ' actually ran, and it then shows the restored values.
        bar.Controls.Add(Button("Annulla", Sub() If _history.CanUndo Then _history.Undo() : _grid.Refresh()))
        bar.Controls.Add(Button("Ripeti", Sub() If _history.CanRedo Then _history.Redo() : _grid.Refresh()))
        bar.Controls.Add(_chkRighelli)
        bar.Controls.Add(_chkTabOrder)
        bar.Controls.Add(Button("Apri scheda", AddressOf ApriScheda))
        bar.Controls.Add(_lblScelta)
        Controls.Add(_editor)
        Controls.Add(_grid)
        Controls.Add(_toolbox)
        Controls.Add(bar)

        AddHandler _editor.AdSetPropertyGridObjects, AddressOf Editor_SetPropertyGridObjects
        AddHandler _editor.AdRefreshPropertyGrid, Sub() _grid.Refresh()
        ' Moves, resizes and other editor actions enter the history here with their store mode.
        ' Grid edits enter it separately, through Grid_PropertyValueChanged.
        AddHandler _editor.AdStoreActionCompleted, Sub(e) _history.AddUndoInfo(e.Info, e.StoreMode)
        ' When the editor leaves tab-order mode, the box is unchecked. That unchecking raises
        ' CheckedChanged, which in turn calls AdSetTabOrder(False).
        AddHandler _editor.AdTabOrderManagementCompleted, Sub(sender, e) _chkTabOrder.Checked = False
        AddHandler _grid.PropertyValueChanged, AddressOf Grid_PropertyValueChanged
        AddHandler _chkRighelli.CheckedChanged, Sub() _editor.AdSetVisibleRulers(_chkRighelli.Checked)
        AddHandler _chkTabOrder.CheckedChanged, Sub() _editor.AdSetTabOrder(_chkTabOrder.Checked)

        FillToolbox()
        _txtPannello.Text = pannello
        ' A panel is loaded at start only when one was named.
        If pannello <> String.Empty Then Carica()
    End Sub

    ''' <summary>
    ''' This wraps an Action in a Click handler, so the toolbar entries can be created in one line
    ''' each.
    ''' </summary>
    Private Shared Function Button(ByVal text As String, ByVal click As Action) As Button
        Dim b As New Button With {.Text = text, .AutoSize = True}
        AddHandler b.Click, Sub() click()
        Return b
    End Function

    ''' <summary>One toolbox item a class; a first class "Pulsante" is made from a new button when none exists.</summary>
    Private Sub FillToolbox()
        _db.Load(_ds.vwUISceltaArticoliClassi)
        ' When the table is empty, a single class "Pulsante" is created. Its values are serialized
        ' from a temporary 120x60 DesignerControl, which is disposed afterwards, and the row is
        ' committed so later starts find it.
        If _ds.vwUISceltaArticoliClassi.Count = 0 Then
            Using model As New DesignerControl With {.Text = "Pulsante", .Size = New Size(120, 60)}
                _ds.vwUISceltaArticoliClassi.AddvwUISceltaArticoliClassiRow("Pulsante", ClassProperties.Serialize(model))
            End Using
            _db.Commit(_ds.vwUISceltaArticoliClassi)
        End If
        For Each row As VellelioCommerce.DB.FdDataset.vwUISceltaArticoliClassiRow In _ds.vwUISceltaArticoliClassi
            Dim item As New ToolBoxItem With {.AdText = row.Classe}
            ' A blank 16x16 bitmap is used when there is no default toolbox image.
            item.AdImage = If(Util.Graphics.GetDefaultToolboxImage(), New Bitmap(16, 16))
            ' The Tag carries everything a drop needs: the class name, its serialized values and
            ' the type to create. Salva later reads the class name back from each dropped
            ' control's Tag.
            item.Tag = New DataDragDropBaseInfo With {.ClassName = row.Classe, .ClassSerializedValues = row.Proprieta,
                                                      .ObjTypeName = GetType(DesignerControl).AssemblyQualifiedName}
            AddHandler item.AdDragItem, AddressOf ToolBoxItem_DragItem
            _toolbox.Controls.Add(item)
        Next
    End Sub

    Private Sub ToolBoxItem_DragItem(ByVal sender As Object)
        Dim item = CType(sender, ToolBoxItem)
        ' The drag data is an array of one DataDragDropBaseInfo, in the toolbox format of
        ' Components, offered as a copy.
        item.DoDragDrop(New DataObject(Components.DataFormatDragToolBoxItem, New DataDragDropBaseInfo() {CType(item.Tag, DataDragDropBaseInfo)}), DragDropEffects.Copy)
    End Sub

    ''' <summary>Loads the panel named in the box (a new one when the database has none of that name).</summary>
    Private Sub Carica()
        Dim pannello As String = _txtPannello.Text.Trim
        ' With a blank name nothing changes, and the panel already in the editor stays.
        If pannello = String.Empty Then Return
        ' The work space stays hidden while it is cleared and renamed. It is shown again before
        ' FillDesignerEditor builds its controls.
        _editor.AdWorkSpace.Visible = False
        _editor.AdClearWorkSpace()
        _db.Load(_ds.vwUISceltaArticoliPannelli, New Object() {pannello})
        _db.Load(_ds.vwUISceltaArticoliPannelliDettaglio, New Object() {pannello, Nothing})
        _editor.AdWorkSpace.Name = pannello
        ' A panel name absent from the database becomes a new, uncommitted row whose properties
        ' come from the empty work space. It is written only by Salva.
        If _ds.vwUISceltaArticoliPannelli.Count = 0 Then
            ' The first panel of the use is its startup panel.
            Dim pannelli As New VellelioCommerce.DB.FdDataset.vwUISceltaArticoliPannelliDataTable
            _db.Load(pannelli)
            ' The Startup check covers every panel row, filtered by use. For example, if use
            ' Vendita already has a startup panel A, a new panel B gets False.
            Dim primo As Boolean = Not pannelli.Cast(Of VellelioCommerce.DB.FdDataset.vwUISceltaArticoliPannelliRow).Any(Function(r) r.Utilizzo = _utilizzo AndAlso r.Startup)
            _ds.vwUISceltaArticoliPannelli.AddvwUISceltaArticoliPannelliRow(pannello, pannello, _utilizzo, primo, BaseProperties.Serialize(_editor.AdWorkSpace))
        End If
        _editor.AdWorkSpace.Visible = True
        Components.FillDesignerEditor(_db, _ds, _editor.AdWorkSpace)
        ' The history is cleared so that undo cannot reach back across a load.
        _history.Clear()
    End Sub

    ''' <summary>The panel's properties, and one detail row a button (its class and its own values).</summary>
    Private Sub Salva()
        ' Nothing is saved before a panel is loaded.
        If _ds.vwUISceltaArticoliPannelli.Count = 0 Then Return
        Dim panelRow = _ds.vwUISceltaArticoliPannelli(0)
        panelRow.Proprieta = BaseProperties.Serialize(_editor.AdWorkSpace)
        Dim details = _ds.vwUISceltaArticoliPannelliDettaglio
        ' Only DesignerControls placed directly on the work space are saved as details.
        Dim buttons = _editor.AdWorkSpace.Controls.OfType(Of DesignerControl).ToArray
        ' Detail rows are reused by position, and new ones are numbered i + 1. With 5 buttons and
        ' 3 rows, rows 0 to 2 are overwritten and rows numbered 4 and 5 are added.
        For i As Integer = 0 To buttons.Length - 1
            Dim classe As String = CType(buttons(i).Tag, DataDragDropBaseInfo).ClassName
            Dim proprieta As String = ComponentProperties.Serialize(buttons(i))
            If i < details.Count Then
                details(i).Classe = classe
                details(i).Proprieta = proprieta
            Else
                details.AddvwUISceltaArticoliPannelliDettaglioRow(panelRow.Pannello, i + 1, classe, proprieta)
            End If
        Next
        ' Rows beyond the buttons are deleted from the end backwards. With 3 buttons and 5 rows,
        ' indexes 4 and then 3 are deleted.
        For i As Integer = details.Count - 1 To buttons.Length Step -1
            details(i).Delete()
        Next
        _db.Commit(_ds.vwUISceltaArticoliPannelli, details)
        ' After a save, closing the form no longer asks for confirmation.
        _history.SetDocumentUnmodified()
        ' The kept manager is told to clear its data source, so its next opening does not rely on
        ' what it held before the save.
        If _manager IsNot Nothing Then _manager.ClearDataSource()
    End Sub

    Private Sub ApriScheda()
        ' The manager works on its own new dataset, separate from the designer's _ds.
        If _manager Is Nothing Then _manager = New Manager(_db, New VellelioCommerce.DB.FdDataset, _utilizzo)
        If _manager.OpenForm(Me) = DialogResult.OK Then
            ' The label shows the producer, article and text of the choice, and only when the form
            ' returns OK.
            _lblScelta.Text = _manager.ReturnProducer & " / " & _manager.ReturnArticle & " (" & _manager.ReturnText & ")"
        End If
    End Sub

    Private Sub Editor_SetPropertyGridObjects(ByVal sender As Object, ByVal e As EventArgs)
        Dim selected = _editor.AdWorkSpace.AdControlManager.GetSelectedObjectCollection
        ' With several controls selected, the grid edits all of them together. Otherwise it shows
        ' the object that raised the event.
        If selected.Count > 1 Then
            _grid.SelectedObjects = selected.ToArray
        Else
            _grid.SelectedObject = sender
        End If
    End Sub

    ''' <summary>A property changed in the grid goes in the history with its previous value.</summary>
    Private Sub Grid_PropertyValueChanged(ByVal s As Object, ByVal e As PropertyValueChangedEventArgs)
        Dim edited = TryCast(_grid.SelectedObject, Control)
        ' Only a Control shown as the single object, with a known property, is recorded.
        If edited Is Nothing OrElse e.ChangedItem.PropertyDescriptor Is Nothing Then Return
        ' The old value is stored, so undo can put the property back.
        Dim info As New HistoryManager.StoredInfo With {.Action = HistoryManager.ActionType.SetProperty, .PriorityInMacro = HistoryManager.PriorityType.Low,
            .ObjectsInfo = New HistoryManager.ObjectInfo() {HistoryManager.ObjectInfo.GetInfoForSetPropertyAction(edited, e.ChangedItem.PropertyDescriptor.Name, e.OldValue)}}
        _history.AddUndoInfo(info, HistoryManager.StoreType.None)
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        ' The question is asked only when the history reports changes since the load or the last
        ' save. Answering No cancels the closing.
        If _history.IsDocumentModified AndAlso MessageBox.Show(Me, "Il pannello è stato modificato: uscire senza salvare?", Text, MessageBoxButtons.YesNo) = DialogResult.No Then e.Cancel = True
        MyBase.OnFormClosing(e)
        ' The base call comes first because FormClosing handlers may still cancel. The manager is
        ' disposed only if the form really closes.
        If Not e.Cancel AndAlso _manager IsNot Nothing Then _manager.Dispose()
    End Sub

End Class
