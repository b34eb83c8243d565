' A table style whose column collection, when edited in the designer, offers a fixed set of
' standard and custom column types to add. The shadowed GridColumnStyles returns the base
' collection unchanged and serves only to attach the nested editor.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.Windows.Forms

<ToolboxBitmap(GetType(FdDataGridTableStyleExt))> _
Public Class FdDataGridTableStyleExt
    Inherits FdDataGridTableStyle


    Public Sub New()
        MyBase.New()
    End Sub


    <Editor(GetType(FdGridColumnStylesCollectionEditorExt), GetType(UITypeEditor))> _
    Public Shadows ReadOnly Property GridColumnStyles() As GridColumnStylesCollection
        Get
            Return MyBase.GridColumnStyles
        End Get
    End Property

    Private Class FdGridColumnStylesCollectionEditorExt
        Inherits CollectionEditor

        Public Sub New(ByVal type As Type)
            MyBase.New(type)
        End Sub

        Protected Overrides Function CreateNewItemTypes() As Type()
            ' Upper bound 8 gives nine slots, one per type below; adding a type means raising the
            ' bound as well.
            Dim t(8) As Type

            t(0) = GetType(DataGridTextBoxColumn)
            t(1) = GetType(FdDataGridNumberBoxColumn)
            t(2) = GetType(DataGridBoolColumn)
            t(3) = GetType(FdDataGridBoolColumn)
            t(4) = GetType(FdDataGridDateTimePickerColumn)
            t(5) = GetType(FdDataGridDateBoxColumnExt)
            t(6) = GetType(FdDataGridComboBoxColumn)
            t(7) = GetType(FdDataGridLabelColumn)
            t(8) = GetType(FdDataGridButtonColumn)

            Return t
        End Function
    End Class

End Class
