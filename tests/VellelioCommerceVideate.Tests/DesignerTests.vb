Imports System.Reflection
Imports Vellelio.Commerce.Videate.Serialization
Imports Vellelio.Commerce.Videate.UI
Imports Vellelio.Commerce.Videate.UI.Design
Imports Vellelio.Commerce.Videate.Util
Imports Xunit

''' <summary>
''' A button panel designed in a DesignerEditor as its host drives it (controls dropped from the
''' toolbox, moved with the arrow keys, the history undone and redone), saved as the XML of its rows and
''' loaded back into another designer.
''' </summary>
Public Class DesignerTests

    <Fact>
    Public Sub APanelDesignedInCodeSerialisesAndLoadsBackEqual()
        ' Placed at the screen's corner and shown, so the work space is laid out on screen before
        ' Drop turns its points into screen coordinates.
        Using form As New Form With {.Size = New Size(800, 600), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
            Dim editor As New DesignerEditor With {.Dock = DockStyle.Fill}
            form.Controls.Add(editor)
            Dim history As New HistoryManager(editor.AdWorkSpace)
            ' Only actions the editor reports through this event reach the history, in the order
            ' they complete: here two drops, then three moves.
            AddHandler editor.AdStoreActionCompleted, Sub(e) history.AddUndoInfo(e.Info, e.StoreMode)
            form.Show()
            ' The work space's name becomes the Pannello of the rows Save writes.
            editor.AdWorkSpace.Name = "P1"
            editor.AdWorkSpace.Visible = True
            Application.DoEvents()

            Dim info As DataDragDropBaseInfo = ButtonClass()
            ' Each drop names its control from the class name "Pulsante" and a count, and places
            ' it at the given point, as the asserts below check.
            Drop(editor.AdWorkSpace, info, New Point(20, 30))
            Drop(editor.AdWorkSpace, info, New Point(200, 40))
            Dim first As Control = editor.AdWorkSpace.Controls(0)
            Dim second As Control = editor.AdWorkSpace.Controls(1)
            Assert.Equal("Pulsante1", first.Name)
            Assert.Equal("Pulsante2", second.Name)
            Assert.Equal(New Point(200, 40), second.Location)

            ' The second control is selected (the last dropped): Right, Right, Down move it by a pixel each.
            PressKey(second, Keys.Right)
            ' From (200, 40): Right gives (201, 40), Right (202, 40), Down (202, 41).
            PressKey(second, Keys.Right)
            PressKey(second, Keys.Down)
            Application.DoEvents()
            Assert.Equal(New Point(202, 41), second.Location)

            ' The history is drop, drop, Right, Right, Down. Undo takes back Down to give (202,
            ' 40), then both Rights to give (200, 40), and Redo gives one Right again, (201, 40).
            history.Undo()
            Assert.Equal(New Point(202, 40), second.Location)
            history.Undo()
            history.Undo()
            Assert.Equal(New Point(200, 40), second.Location)
            history.Redo()
            Assert.Equal(New Point(201, 40), second.Location)
            ' Undoing a drop removes the control, redoing it creates it again.
            history.Undo()
            history.Undo()
            Assert.Equal(1, editor.AdWorkSpace.Controls.Count)
            history.Redo()
            Assert.Equal(2, editor.AdWorkSpace.Controls.Count)
            ' Redoes the Right on the re-created control. That is a new object, so it is looked up
            ' by name instead of through second.
            history.Redo()
            Dim moved As Control = Components.FindControlByName(editor.AdWorkSpace, "Pulsante2")
            Assert.Equal(New Point(201, 40), moved.Location)
            Assert.True(history.IsDocumentModified)

            ' One panel row, one class row and one detail row for each control: two detail rows.
            Dim saved As VellelioCommerce.DB.FdDataset = Save(editor.AdWorkSpace, info)
            Assert.Equal(2, saved.vwUISceltaArticoliPannelliDettaglio.Count)

            Dim reloaded As New DesignerEditor With {.Dock = DockStyle.Fill}
            form.Controls.Add(reloaded)
            ' Both editors fill the form, so the new one is brought in front of the first.
            reloaded.BringToFront()
            reloaded.AdWorkSpace.Name = "P1"
            reloaded.AdWorkSpace.Visible = True
            ' Loads the saved rows into a work space of the same name as the first.
            Components.FillDesignerEditor(Nothing, saved, reloaded.AdWorkSpace)
            Application.DoEvents()

            Assert.Equal(New Point(201, 40), Components.FindControlByName(reloaded.AdWorkSpace, "Pulsante2").Location)
            Dim again As VellelioCommerce.DB.FdDataset = Save(reloaded.AdWorkSpace, info)
            ' Saving the reloaded panel again must give the same serialized strings for the panel
            ' and for each detail row, matched by progressivo, which follows the Controls order.
            Assert.Equal(saved.vwUISceltaArticoliPannelli(0).Proprieta, again.vwUISceltaArticoliPannelli(0).Proprieta)
            For i As Integer = 0 To 1
                Assert.Equal(saved.vwUISceltaArticoliPannelliDettaglio(i).Proprieta, again.vwUISceltaArticoliPannelliDettaglio(i).Proprieta)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AButtonTextDifferingFromItsClassOnlyInCaseIsSavedAndLoadedBack()
        Using form As New Form With {.Size = New Size(800, 600), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
            Dim editor As New DesignerEditor With {.Dock = DockStyle.Fill}
            form.Controls.Add(editor)
            form.Show()
            editor.AdWorkSpace.Name = "P2"
            editor.AdWorkSpace.Visible = True
            Application.DoEvents()

            Dim info As DataDragDropBaseInfo = ButtonClass()
            Drop(editor.AdWorkSpace, info, New Point(20, 30))
            ' The class's Text is "Articolo".
            editor.AdWorkSpace.Controls(0).Text = "ARTICOLO"
            Dim saved As VellelioCommerce.DB.FdDataset = Save(editor.AdWorkSpace, info)

            Dim reloaded As New DesignerEditor With {.Dock = DockStyle.Fill}
            form.Controls.Add(reloaded)
            reloaded.AdWorkSpace.Name = "P2"
            reloaded.AdWorkSpace.Visible = True
            Components.FillDesignerEditor(Nothing, saved, reloaded.AdWorkSpace)
            Application.DoEvents()

            Assert.Equal("ARTICOLO", Components.FindControlByName(reloaded.AdWorkSpace, "Pulsante1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArrowKeysDoNotMoveAButtonPastTheTopOrLeftEdge()
        Using form As New Form With {.Size = New Size(800, 600), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
            Dim editor As New DesignerEditor With {.Dock = DockStyle.Fill}
            form.Controls.Add(editor)
            form.Show()
            editor.AdWorkSpace.Name = "P3"
            editor.AdWorkSpace.Visible = True
            Application.DoEvents()

            ' Dropped at (1, 0): Up at y = 0 stays at 0, the first Left reaches x = 0, and the
            ' second stays there.
            Drop(editor.AdWorkSpace, ButtonClass(), New Point(1, 0))
            Dim button As Control = editor.AdWorkSpace.Controls(0)
            PressKey(button, Keys.Up)
            PressKey(button, Keys.Left)
            PressKey(button, Keys.Left)
            Assert.Equal(New Point(0, 0), button.Location)
        End Using
    End Sub

    <Fact>
    Public Sub UndoingAFontChangeGivesTheButtonBackAUsableFont()
        Using form As New Form With {.Size = New Size(800, 600), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
            Dim editor As New DesignerEditor With {.Dock = DockStyle.Fill}
            form.Controls.Add(editor)
            ' Not tied to AdStoreActionCompleted, so the history holds only the entry added below,
            ' and Undo takes back the font alone.
            Dim history As New HistoryManager(editor.AdWorkSpace)
            form.Show()
            editor.AdWorkSpace.Name = "P4"
            editor.AdWorkSpace.Visible = True
            Application.DoEvents()

            Drop(editor.AdWorkSpace, ButtonClass(), New Point(20, 30))
            Dim button As Control = editor.AdWorkSpace.Controls(0)
            ' The grid's edit as the host stores it: the old value in a SetProperty entry.
            Dim old As Font = button.Font
            button.Font = New Font(old.FontFamily, 14)
            history.AddUndoInfo(New HistoryManager.StoredInfo With {.Action = HistoryManager.ActionType.SetProperty,
                .ObjectsInfo = New HistoryManager.ObjectInfo() {HistoryManager.ObjectInfo.GetInfoForSetPropertyAction(button, "Font", old)}}, HistoryManager.StoreType.None)
            history.Undo()

            Assert.Equal(old.Size, button.Font.Size)
            ' A positive height shows that the restored font can still be measured.
            Assert.True(button.Font.GetHeight() > 0)
        End Using
    End Sub

    ''' <summary>A toolbox class: a DesignerControl's class values, as a toolbox item carries them.</summary>
    Friend Shared Function ButtonClass() As DataDragDropBaseInfo
        ' Only the serialized values are kept, so the model can be disposed once Serialize has
        ' read it. The control type travels as an assembly-qualified name.
        Using model As New DesignerControl With {.Text = "Articolo", .Size = New Size(120, 60), .BackColor = Color.LightYellow}
            Return New DataDragDropBaseInfo With {.ClassName = "Pulsante", .ObjTypeName = GetType(DesignerControl).AssemblyQualifiedName,
                                                  .ClassSerializedValues = ClassProperties.Serialize(model)}
        End Using
    End Function

    ''' <summary>A key pressed on a designed control: the message the loop hands to the message filters.</summary>
    Private Shared Sub PressKey(ByVal target As Control, ByVal key As Keys)
        ' &H100 is WM_KEYDOWN, with the key code as wParam. FilterMessage returns True only if a
        ' registered filter consumed the message, so the assert requires the designer to have
        ' handled the key.
        Dim message As Message = Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        Assert.True(Application.FilterMessage(message))
        Application.DoEvents()
    End Sub

    ''' <summary>A drop of a toolbox item at a point of the work space (what DoDragDrop ends in).</summary>
    Private Shared Sub Drop(ByVal workSpace As ContainerBase, ByVal info As DataDragDropBaseInfo, ByVal at As Point)
        ' DragEventArgs carries screen coordinates, so the work-space point is converted first.
        Dim screen As Point = workSpace.PointToScreen(at)
        Dim data As New DataObject(Components.DataFormatDragToolBoxItem, New DataDragDropBaseInfo() {info})
        Dim e As New DragEventArgs(data, 0, screen.X, screen.Y, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is protected, so it is invoked through reflection, as the drag-and-drop loop
        ' would raise it.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(workSpace, New Object() {e})
        Application.DoEvents()
    End Sub

    ''' <summary>The rows a host saves for a panel: the panel's properties, its class, one detail row a control.</summary>
    Friend Shared Function Save(ByVal workSpace As ContainerBase, ByVal info As DataDragDropBaseInfo) As VellelioCommerce.DB.FdDataset
        Dim ds As New VellelioCommerce.DB.FdDataset
        ' Arguments in the column order Pannello, Descrizione, Utilizzo, Startup, Proprieta.
        ds.vwUISceltaArticoliPannelli.AddvwUISceltaArticoliPannelliRow(workSpace.Name, "Pannello", "VD", True, BaseProperties.Serialize(workSpace))
        ds.vwUISceltaArticoliClassi.AddvwUISceltaArticoliClassiRow(info.ClassName, info.ClassSerializedValues)
        Dim progressivo As Integer = 0
        For Each designed As Control In workSpace.Controls
            progressivo += 1
            ' Detail rows are numbered from 1 in Controls order. Each control's Tag must hold the
            ' DataDragDropBaseInfo it was dropped with, or the cast fails.
            ds.vwUISceltaArticoliPannelliDettaglio.AddvwUISceltaArticoliPannelliDettaglioRow(workSpace.Name, progressivo,
                CType(designed.Tag, DataDragDropBaseInfo).ClassName, ComponentProperties.Serialize(designed))
        Next
        Return ds
    End Function

End Class
