Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace UI.Design

    ''' <summary>
    ''' Modal dialog that lists each grouped control by name and full type name, with its toolbox
    ''' bitmap.
    ''' </summary>
    Public Class FdDesignerGroupControlsForm

#Region " Private Variables "

        Private _FdControlsGroup As FdGroupProvider

#End Region
        
#Region " Constructor "

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

#End Region

#Region " Private Methods "

        ''' <summary>
        ''' FdControlsGroup must be assigned before ShowDialog, because Load reads it immediately.
        ''' Nothing makes the fill fail.
        ''' </summary>
        Private Sub FdFormDesignerControlsGroupComponents_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            FdFillListView(_FdControlsGroup)
        End Sub

        Private Sub FdFillListView(ByVal controlsGroup As FdGroupProvider)
            'used to load the system image list of the toolbox bitmaps
            Dim ilstControls As New ImageList

            'clears existing items
            lsvControl.Items.Clear()

            'set the control image list size
            ilstControls.ImageSize = New Size(16, 16)

            'set a image list to display the toolbox images
            lsvControl.SmallImageList = ilstControls

            'filling the listview with the components values in the form
            For Each objComponent As IComponent In controlsGroup.Container.Components
                ' Only Control instances in the provider's container that GetFdGroup reports as
                ' grouped are listed. Other components are skipped.
                If TypeOf (objComponent) Is Control Then
                    Dim objControl As Control = CType(objComponent, Control)

                    If controlsGroup.GetFdGroup(objControl) Then
                        Dim itmControl As ListViewItem = lsvControl.Items.Add(objControl.Name)
                        ' The full type name serves as the Class column text. The control's own
                        ' type object is passed to the bitmap helper.
                        Dim strClass As String = objControl.GetType().ToString()

                        itmControl.SubItems.Add(strClass)

                        'Add the Toolbox Bitmap
                        ilstControls.Images.Add(FdComponent.GetSystemToolboxBitmap(objControl.GetType()))

                        ' The bitmap was added just above, so it sits at Count - 1. This keeps
                        ' each item paired with its own image.
                        itmControl.ImageIndex = itmControl.ImageList.Images.Count - 1
                    End If
                End If
            Next

            'set a sorter
            lsvControl.ListViewItemSorter = New FdListViewColumnSorter(1, SortOrder.Ascending)

        End Sub

#End Region

#Region " Public Properties "

        Public Property FdControlsGroup() As FdGroupProvider
            Get
                Return _FdControlsGroup
            End Get
            Set(ByVal Value As FdGroupProvider)
                _FdControlsGroup = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
