Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Namespace UI

    ''' <summary>
    ''' Table style of FdDataGrid: the grid's designer verbs generate their column styles only
    ''' into this class, and its column collection editor offers the framework's column types.
    ''' </summary>
    Public Class FdDataGridTableStyle
        Inherits DataGridTableStyle

        Public Sub New()
            MyBase.New()
        End Sub

        <Editor(GetType(FdGridColumnStylesCollectionEditor), GetType(UITypeEditor))> _
        Public Shadows ReadOnly Property GridColumnStyles() As GridColumnStylesCollection
            Get
                Return MyBase.GridColumnStyles
            End Get
        End Property

        Private Class FdGridColumnStylesCollectionEditor
            Inherits CollectionEditor

            Public Sub New(ByVal type As Type)
                MyBase.New(type)
            End Sub

            Protected Overrides Function CreateNewItemTypes() As Type()
                Return New Type() {GetType(DataGridTextBoxColumn), GetType(FdDataGridNumberBoxColumn), _
                                   GetType(DataGridBoolColumn), GetType(FdDataGridBoolColumn), _
                                   GetType(FdDataGridDateTimePickerColumn), GetType(FdDataGridComboBoxColumn), _
                                   GetType(FdDataGridLabelColumn), GetType(FdDataGridButtonColumn)}
            End Function
        End Class

    End Class

End Namespace
