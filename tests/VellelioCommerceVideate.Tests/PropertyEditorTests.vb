Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms.Design
Imports Vellelio.Commerce.Videate.Common
Imports Vellelio.Commerce.Videate.Common.Structs
Imports Vellelio.Commerce.Videate.UI
Imports Vellelio.Commerce.Videate.UI.Design
Imports Xunit

''' <summary>
''' The property editor of a designer button's Article, as a property grid opens it: the search
''' form on the articles of the commerce database (the stand-in), the double-clicked row returned as
''' the button's LinkableArticle.
''' </summary>
Public Class PropertyEditorTests

    ''' <summary>
    ''' The host plays the property grid's part: EditValue gets the editor service from it, its
    ''' ShowDialog runs the search form modally, and the DialogShown handler works the form from
    ''' inside that modal loop. EditValue therefore returns only after the double-click has closed
    ''' the form.
    ''' </summary>
    <Fact>
    Public Sub SearchEditorReturnsTheArticleOfTheDoubleClickedRow()
        ' Rows are matched on this producer and on the article code, so rows with other producers
        ' never satisfy the row lookup below.
        Dim producer As String = "Editor-" & NewKey()
        ' Two articles share the producer, so the assertions check that the chosen row decides the
        ' result: picking RON must not come back as BULL.
        Execute("VellelioCommerce", "INSERT INTO Articoli (Produttore, Articolo, Descrizione) VALUES (@0, @1, @2)", producer, "BULL", "Bullone")
        Execute("VellelioCommerce", "INSERT INTO Articoli (Produttore, Articolo, Descrizione) VALUES (@0, @1, @2)", producer, "RON", "Rondella")
        ' Assigned after the inserts and before EditValue, so the database is in place when the
        ' search form opens.
        Globals.CommerceDatabase = CommerceDatabase()
        ' The editor's first use: no column layout saved by an earlier one.
        Dim layout = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Vellelio\SearchFormConfigurations\Articoli_Designer.xml")
        ' Deleting any stored layout makes the run independent of what an earlier run saved there.
        If File.Exists(layout) Then File.Delete(layout)

        ' The search control warns that the commerce data set keeps no VellelioTabelleStorico: answered.
        Using panel As New ContainerBase With {.Name = "Editor"}, button As New DesignerControl, messages As New MessageBoxes
            panel.Controls.Add(button)
            ' The descriptor comes from TypeDescriptor on the button itself, so Instance and
            ' PropertyDescriptor answer as they would for a grid editing that button.
            Dim host As New PropertyGridHost(button, "Article")
            ' The handler runs on the form's Shown event inside ShowDialog, so every step in it
            ' finishes before EditValue can return.
            AddHandler host.DialogShown,
                Sub(dialog)
                    Dim search = CType(dialog, Vellelio.UI.FdSearchForm)
                    ' The search runs first so the result rows exist before they are scanned by
                    ' index.
                    search.FdPerformSearch()
                    ' First throws when no row matches, so a missing article fails the test here
                    ' instead of selecting a wrong row.
                    Dim index = Enumerable.Range(0, search.FdRowsCount).First(Function(i) search.FdRowAt(i)("Produttore").ToString = producer AndAlso search.FdRowAt(i)("Articolo").ToString = "RON")
                    search.cntSearch.FdSelectItem(index)
                    ' OnDoubleClick is protected, so reflection calls it on the result list; the
                    ' list's own DoubleClick handlers then run as they would for a real
                    ' double-click.
                    GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(search.cntSearch.lsvSearchResults, New Object() {EventArgs.Empty})
                End Sub

            ' The host is passed both as the context and as the service provider, and the button's
            ' current Article is the starting value.
            Dim value = New SearchEditor().EditValue(host, host, button.Article)

            ' Result holds what ShowDialog returned, so OK shows that the double-click closed the
            ' form as accepted.
            Assert.Equal(DialogResult.OK, host.Result)
            Dim article = CType(value, LinkableArticle)
            Assert.Equal(producer, article.Vendor)
            Assert.Equal("RON", article.CodeArt)
        End Using
    End Sub

    ''' <summary>The "..." of a button's ImageEdit: the image typed in the editor's file dialog (of images) becomes its name.</summary>
    <Fact>
    Public Sub ImageNameEditorSetsTheImageChosenInItsFileDialog()
        ' The file is written empty because only its path is checked afterwards.
        Dim image = Path.Combine(Path.GetTempPath, "Editor-" & NewKey() & ".png")
        File.WriteAllBytes(image, {})
        ' Filled by the timer while the dialog is open and asserted only after it has closed.
        Dim filter As String = Nothing
        ' The timer ticks inside the file dialog's modal loop, where the test's own code is
        ' blocked in EditValue.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "Open")
                ' Ticks that come before the dialog is visible do nothing and wait for the next
                ' one.
                If dialog Is Nothing Then Return
                ' Stopped first so that a later tick cannot act on the same dialog again.
                timer.Stop()
                ' The combo boxes are taken in control order: the first is read as the type filter
                ' and the second gets the file name.
                Dim boxes = dialog.Controls.OfType(Of ComboBox).ToList
                filter = boxes(0).Text
                boxes(1).Text = image
                ' Clicking Open closes the dialog, which lets EditValue return the chosen name.
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
            End Sub
        timer.Start()
        Using panel As New ContainerBase With {.Name = "Editor"}, button As New DesignerControl
            panel.Controls.Add(button)
            Dim host As New PropertyGridHost(button, "ImageEdit")
            ' EditValue only returns the new value; writing it through the descriptor is the
            ' grid's step.
            host.PropertyDescriptor.SetValue(button, New ImageNameEditor().EditValue(host, host, button.ImageEdit))
            Assert.Equal(image, button.ImageEdit)
        End Using
        timer.Dispose()
        ' Read here, after the dialog is gone, since the timer set it while the dialog was open.
        Assert.StartsWith("Immagini", filter)
    End Sub

    ''' <summary>
    ''' What a PropertyGrid hands a UITypeEditor: the context of the edited property and the service
    ''' that shows the editor's dialog (here modal, with DialogShown raised once it is on screen).
    ''' </summary>
    Private Class PropertyGridHost
        Implements ITypeDescriptorContext, IWindowsFormsEditorService

        Private ReadOnly _instance As Object
        Private ReadOnly _property As PropertyDescriptor
        Public Result As DialogResult
        Public Event DialogShown(ByVal dialog As Form)

        Public Sub New(ByVal instance As Object, ByVal propertyName As String)
            _instance = instance
            _property = TypeDescriptor.GetProperties(instance)(propertyName)
        End Sub

        Public Function ShowDialog(ByVal dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
            ' The handler is attached before ShowDialog because that call blocks until the dialog
            ' closes.
            AddHandler dialog.Shown, Sub() RaiseEvent DialogShown(dialog)
            Result = dialog.ShowDialog()
            Return Result
        End Function

        Public Function GetService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
            ' The only service offered is the editor service; any other request gets Nothing.
            Return If(serviceType Is GetType(IWindowsFormsEditorService), Me, Nothing)
        End Function

        Public ReadOnly Property Instance As Object Implements ITypeDescriptorContext.Instance
            Get
                Return _instance
            End Get
        End Property

        Public ReadOnly Property PropertyDescriptor As PropertyDescriptor Implements ITypeDescriptorContext.PropertyDescriptor
            Get
                Return _property
            End Get
        End Property

        ''' <summary>
        ''' There is no container, and the change notifications below accept every change without
        ''' acting on it.
        ''' </summary>
        Public ReadOnly Property Container As System.ComponentModel.IContainer Implements ITypeDescriptorContext.Container
            Get
                Return Nothing
            End Get
        End Property

        Public Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
        End Sub

        Public Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
            Return True
        End Function

        ''' <summary>
        ''' Only modal dialogs are used, so the drop-down members do nothing.
        ''' </summary>
        Public Sub CloseDropDown() Implements IWindowsFormsEditorService.CloseDropDown
        End Sub

        Public Sub DropDownControl(ByVal control As Control) Implements IWindowsFormsEditorService.DropDownControl
        End Sub

    End Class

End Class
