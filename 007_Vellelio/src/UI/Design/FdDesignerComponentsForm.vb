Namespace UI.Design
''' <summary>
''' Lists the components of FdForm's container. FdForm must be set before the form loads, because
''' Load appends its name to the caption without a null check.
''' </summary>
Public Class FdDesignerComponentsForm

    Private _FdForm As Form

    Public Property FdForm() As Form
        Get
            Return _FdForm
        End Get
        Set(ByVal Value As Form)
            _FdForm = Value
        End Set
    End Property
#Region "Form Methods"
    Private Sub FdFormDesignerCheckPrefix_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Add the name of the Form
        Me.Text &= Me._FdForm.Name

        'Fill the listView
        FdFillListView()

    End Sub
#End Region

#Region "ListView"
    'We populate a ListView with all components of the Form
    Private Sub FdFillListView()

        Dim iFdCompo As Integer
        Dim oFdCompo As System.ComponentModel.IComponent
        Dim sFdClass As String

        Dim sFdPrefix As String
        Dim pInfo As System.Reflection.PropertyInfo

        'We order every components in the ImagesList
        Dim FdimlImage As ImageList = New ImageList()
        FdimlImage.ImageSize = New Size(16, 16)
        ' A new ImageList is built on every fill, so image indexes start again at 0 each time.
        Dim FdimlOldImage As ImageList = lsvComponent.SmallImageList
        lsvComponent.SmallImageList = FdimlImage
        If FdimlOldImage IsNot Nothing Then FdimlOldImage.Dispose()

        'We clear the Items of the ListView
        lsvComponent.Items.Clear()
        'Clear the sort on ListView
        lsvComponent.ListViewItemSorter = Nothing

        'We verify if any form is open to avoid the NullReference Exception
        If _FdForm IsNot Nothing Then

            ' The loop position is shown in the Index column, and the double-click handler reads
            ' it back to find the component in Container.Components.
            For iFdCompo = 0 To _FdForm.Container.Components.Count - 1

                'oFdCompo is every component behind the Form
                oFdCompo = _FdForm.Container.Components(iFdCompo)

                'Do not add the FdForm itself
                If oFdCompo IsNot _FdForm And FdComponent.IsInstance(_FdForm, oFdCompo) Then

                    'We get his prefix
                    sFdPrefix = FdPrefix.GetPrefix(oFdCompo)

                    'We add the components to ListView
                    Dim lsvItem As New ListViewItem(oFdCompo.Site.Name)
                    lsvComponent.Items.Add(lsvItem)

                    lsvItem.SubItems.Add(sFdPrefix)

                    sFdClass = oFdCompo.GetType.ToString

                    'We add class name
                    lsvItem.SubItems.Add(sFdClass)

                    ' An empty sub-item is always added, so the Index column stays in place even
                    ' when the component has no Text property.
                    With lsvItem.SubItems.Add(String.Empty)
                        'We add text
                        pInfo = oFdCompo.GetType.GetProperty(FdDesigner.Properties.Text.ToString)
                        If pInfo IsNot Nothing Then
                            .Text = pInfo.GetValue(oFdCompo, Nothing).ToString
                        End If
                    End With

                    'Add index
                    lsvItem.SubItems.Add(iFdCompo.ToString)

                    'Color the description according to the prefix
                    FdSetListViewItemForeColor(lsvItem)

                    'Add Icon
                    FdimlImage.Images.Add(FdComponent.GetSystemToolboxBitmap(oFdCompo.GetType))
                    ' This relies on exactly one image being added per listed item. The item must
                    ' already be in the ListView (see Items.Add above) for its ImageList to
                    ' resolve to the SmallImageList.
                    lsvItem.ImageIndex = lsvItem.ImageList.Images.Count - 1

                End If

            Next iFdCompo

        End If

        ' Create an instance of a ListView column sorter and assign it 
        ' to the ListView control.
        Me.lsvComponent.ListViewItemSorter = New FdListViewColumnSorter(Me.clhPrefix.Index, SortOrder.Ascending)

    End Sub

    'The color get red if the name don't begin with the prefix
    Private Sub FdSetListViewItemForeColor(ByVal lvItem As ListViewItem)

        Dim sFdName As String = lvItem.SubItems(clhName.Index).Text
        Dim sFdPrefix As String = lvItem.SubItems(clhPrefix.Index).Text

        ' With this off, the item ForeColor colours only the Name column and the other columns
        ' keep their own colour.
        lvItem.UseItemStyleForSubItems = False
        ' An empty prefix always matches, so components without a known prefix keep the default
        ' colour.
        If Not sFdName.StartsWith(sFdPrefix) Then
            lvItem.ForeColor = Color.Red
        Else
            lvItem.ForeColor = Control.DefaultForeColor
        End If
    End Sub

    'When double click on the name a popup menu permit to change the name or the prefix of a component
    Private Sub lsvComponent_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lsvComponent.DoubleClick

        'Popup to rename a component
        Using frmFdEditor As New FdEditorComponentForm

        ' The row order is the sorted order, so the component is found through the stored index,
        ' not through the row position.
        Dim iFdCompo As Integer = CInt(lsvComponent.FocusedItem.SubItems(clhIndex.Index).Text)

        frmFdEditor.FdComponent = _FdForm.Container.Components(iFdCompo)

        If frmFdEditor.ShowDialog(Me) = DialogResult.OK Then

            'top sort while filling
            Dim iFdOldItem As Integer = lsvComponent.FocusedItem.Index
            FdFillListView()

            'we stay on the old item
            lsvComponent.Items(iFdOldItem).Focused = True
            lsvComponent.Items(iFdOldItem).Selected = True
            lsvComponent.Items(iFdOldItem).EnsureVisible()

        End If
        End Using

    End Sub
#End Region

#Region "Button"
    'Change the current prefix list
    Private Sub btnPrefixList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrefixList.Click

        Using frmFdPrefix As New FdDesignerPrefixListForm

        ' The list is not refilled afterwards, so red names reflect the earlier prefixes until the
        ' next fill.
        frmFdPrefix.ShowDialog(Me)
        End Using

    End Sub
#End Region

End Class
End Namespace
