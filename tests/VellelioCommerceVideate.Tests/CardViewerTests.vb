Imports System.Reflection
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.Serialization
Imports Vellelio.Commerce.Videate.UI
Imports Vellelio.Commerce.Videate.UI.Design
Imports Vellelio.Commerce.Videate.UI.Execution
Imports Xunit

''' <summary>
''' The card viewer (Manager.OpenForm) built from the panel rows of a utilizzo on the stand-in: the
''' startup panel, a button leading to another panel, and there the article button the user picks; keys
''' pressed in it are its own also where the program has a designer.
''' </summary>
Public Class CardViewerTests

    <Fact>
    Public Sub TheViewerReturnsTheProducerAndArticleOfTheClickedButton()
        Dim key As String = NewKey()
        Dim utilizzo As String = "Viewer-" & key
        Dim info As DataDragDropBaseInfo = DesignerTests.ButtonClass()
        info.ClassName = "Viewer-" & key
        Execute("VellelioCommerce", "INSERT INTO UISceltaArticoliClassi (Classe, Proprieta) VALUES (@0, @1)", info.ClassName, info.ClassSerializedValues)
        Using workSpace As New ContainerBase
            Dim startup As String = "ViewerStart-" & key, others As String = "ViewerOther-" & key
            Execute("VellelioCommerce", "INSERT INTO UISceltaArticoliPannelli (Pannello, Descrizione, Utilizzo, Startup, Proprieta) VALUES (@0, @0, @1, 1, @2)", startup, utilizzo, BaseProperties.Serialize(workSpace))
            Execute("VellelioCommerce", "INSERT INTO UISceltaArticoliPannelli (Pannello, Descrizione, Utilizzo, Startup, Proprieta) VALUES (@0, @0, @1, 0, @2)", others, utilizzo, BaseProperties.Serialize(workSpace))
            Detail(startup, 1, info, "Altri", New Point(10, 10), Sub(button) button.Panel = others)
            Detail(startup, 2, info, "Chiudi", New Point(10, 100), Sub(button) button.IsCloseButton = True)
            Detail(others, 1, info, "Vite", New Point(10, 10), Sub(button) button.Article = New LinkableArticle("PRD" & key, "VITE"))
            Detail(others, 2, info, "Dado", New Point(150, 10), Sub(button) button.Article = New LinkableArticle("PRD" & key, "DADO"))
        End Using

        ' The program designs panels too (as the example's "Apri scheda"): the designer's message filter is on.
        Using designer As New DesignerEditor, manager As New Manager(CommerceDatabase(), New VellelioCommerce.DB.FdDataset, utilizzo)
            Dim shown As New List(Of String)
            AddHandler manager.WorkSpaceFilled, Sub(workSpace) shown.Add(workSpace.Name)
            AddHandler manager._frmVisualization.Shown,
                Sub(sender, e)
                    ' A key on a viewer's button is the button's, not the designer's (it threw there, the program ended).
                    Dim escape As Message = Message.Create(Find(manager._frmVisualization, "Altri").Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
                    Assert.False(Application.FilterMessage(escape))
                    Click(Find(manager._frmVisualization, "Altri"))
                    Click(Find(manager._frmVisualization, "Dado"))
                End Sub

            Assert.Equal(DialogResult.OK, manager.OpenForm(Nothing))
            Assert.Equal({"ViewerStart-" & key, "ViewerOther-" & key}, shown)
            Assert.Equal("PRD" & key, manager.ReturnProducer)
            Assert.Equal("DADO", manager.ReturnArticle)
            Assert.Equal("PRD" & key & " - DADO", manager.ReturnText)
        End Using
    End Sub

    ''' <summary>
    ''' A button with an image shows it full size in a form of its own, closed by a click on the
    ''' picture; the close button then ends the viewer with Cancel.
    ''' </summary>
    <Fact>
    Public Sub AnImageButtonShowsTheImageFullSize()
        Dim key As String = NewKey()
        Dim utilizzo As String = "Image-" & key, panel As String = "Image-" & key
        Dim info As DataDragDropBaseInfo = DesignerTests.ButtonClass()
        info.ClassName = "Image-" & key
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath, "image-" & key & ".png")
        ' 24 bpp, as a photo's JPEG or an RGB PNG.
        Using image As New Bitmap(320, 200, Imaging.PixelFormat.Format24bppRgb), g = Graphics.FromImage(image)
            g.Clear(Color.Red)
            image.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Execute("VellelioCommerce", "INSERT INTO UISceltaArticoliClassi (Classe, Proprieta) VALUES (@0, @1)", info.ClassName, info.ClassSerializedValues)
        Using workSpace As New ContainerBase
            Execute("VellelioCommerce", "INSERT INTO UISceltaArticoliPannelli (Pannello, Descrizione, Utilizzo, Startup, Proprieta) VALUES (@0, @0, @1, 1, @2)", panel, utilizzo, BaseProperties.Serialize(workSpace))
        End Using
        Detail(panel, 1, info, "Foto", New Point(10, 10), Sub(button) button.ImageEdit = picture)
        Detail(panel, 2, info, "Chiudi", New Point(10, 100), Sub(button) button.IsCloseButton = True)

        Dim shown As Color
        Using manager As New Manager(CommerceDatabase(), New VellelioCommerce.DB.FdDataset, utilizzo), watch As New Timer With {.Interval = 100}
            AddHandler watch.Tick,
                Sub()
                    Dim viewer As Form
                    Try
                        viewer = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "ImageEditorForm")
                    Catch ex As InvalidOperationException
                        Return ' a form opened or closed meanwhile (Mono's list is shared by the threads): next tick
                    End Try
                    If viewer Is Nothing Then Return
                    watch.Stop()
                    Dim foto = CType(viewer.Controls.Find("pcbFoto", True)(0), PictureBox)
                    For i As Integer = 1 To 5
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    Next
                    ' What the screen shows at the picture's far corner (under Mono the box, sized, painted nothing).
                    Using shot As New Bitmap(1, 1), screen = Graphics.FromImage(shot)
                        screen.CopyFromScreen(foto.PointToScreen(New Point(310, 190)), Point.Empty, shot.Size)
                        shown = shot.GetPixel(0, 0)
                    End Using
                    Click(foto)
                End Sub
            AddHandler manager._frmVisualization.Shown,
                Sub(sender, e)
                    watch.Start()
                    Click(Find(manager._frmVisualization, "Foto"))
                    Click(Find(manager._frmVisualization, "Chiudi"))
                End Sub

            Assert.Equal(DialogResult.Cancel, manager.OpenForm(Nothing))
        End Using
        Assert.Equal(Color.Red.ToArgb, shown.ToArgb)
        IO.File.Delete(picture)
    End Sub

    ''' <summary>A detail row: a button of the class at a place, with its link, as the designer saves it.</summary>
    Private Shared Sub Detail(ByVal panel As String, ByVal progressivo As Integer, ByVal info As DataDragDropBaseInfo, ByVal name As String,
                              ByVal location As Point, ByVal link As Action(Of DesignerControl))
        Using button As New DesignerControl With {.Tag = info}
            ClassProperties.DeSerialize(button, info.ClassSerializedValues)
            button.Name = name
            button.Location = location
            link(button)
            Execute("VellelioCommerce", "INSERT INTO UISceltaArticoliPannelliDettaglio (Pannello, Progressivo, Classe, Proprieta) VALUES (@0, @1, @2, @3)",
                    panel, progressivo, info.ClassName, ComponentProperties.Serialize(button))
        End Using
    End Sub

    Private Shared Function Find(ByVal viewer As Form, ByVal name As String) As Control
        Return viewer.Controls.Find(name, True)(0)
    End Function

    ''' <summary>A click on a control (what a click on a button's caption raises on the button).</summary>
    Private Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

End Class
