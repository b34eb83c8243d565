' Static helpers for design-time code that read, write and reset component properties by name
' through TypeDescriptor property descriptors, rather than through the control's own members.
' Nested DataGrid, ListView and Form classes wrap those helpers with their own property-name enums
' and apply preset formats by chaining several property writes. Each enum member is turned into a
' property name with ToString, so its spelling must match a real property on the target component,
' or the lookup finds nothing at run time. GetDesigner and GetDesignerHost reach the designer host
' through the component's Site, so they need a sited component.
Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Reflection
Imports System.Windows.Forms

Namespace UI.Design

    Public MustInherit Class FdDesigner

#Region " Shared Methods "

        Public Shared Function GetDesigner(ByVal component As System.ComponentModel.IComponent) As System.ComponentModel.Design.IDesigner
            ' The component must be sited and its site must supply an IDesignerHost; otherwise
            ' this line or the next fails on a Nothing reference.
            Dim objDesignerHost As IDesignerHost = CType(component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            Return objDesignerHost.GetDesigner(component)
        End Function

        Public Shared Function GetDesignerHost(ByVal component As System.ComponentModel.IComponent) As System.ComponentModel.Design.IDesignerHost
            Return CType(component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
        End Function

#Region " Component Property Handling "

        ''' <summary>
        ''' Each member's name is used as the literal property name, so renaming a member silently
        ''' breaks every lookup that uses it. Brackets let keyword names such as ReadOnly serve as
        ''' members.
        ''' </summary>
        Public Enum Properties
            [CausesValidation]
            [Height]
            [ImageAlign]
            [ImageIndex]
            [Left]
            [Location]
            [TabStop]
            [Text]
            [TextAlign]
            [Top]

            'Control Standard Properties
            [ReadOnly]
            [Size]
            [Width]

            'Form Standard Properties
            [WindowState]
        End Enum

        Public Shared Function GetPropertyValue(ByVal component As System.ComponentModel.IComponent, ByVal [property] As Properties) As Object
            Return GetPropertyValue(component, [property].ToString)
        End Function

        Public Shared Function GetPropertyValue(ByVal component As System.ComponentModel.IComponent, ByVal propertyName As String) As Object
            ' The collection indexer matches the exact property name and gives Nothing when the
            ' component has no such property, so the next line then fails.
            Dim objPropertyDescriptor As PropertyDescriptor = TypeDescriptor.GetProperties(component)(propertyName)

            Return objPropertyDescriptor.GetValue(component)
        End Function

        Public Shared Sub SetPropertyValue(ByVal component As System.ComponentModel.IComponent, ByVal [property] As Properties, ByVal value As Object)
            SetPropertyValue(component, [property].ToString, value)
        End Sub

        Public Shared Sub SetPropertyValue(ByVal component As System.ComponentModel.IComponent, ByVal propertyName As String, ByVal propertyvalue As Object)
            Dim objPropertyDescriptor As PropertyDescriptor = TypeDescriptor.GetProperties(component)(propertyName)

            ' The value is boxed as Object and must suit the property's type; SetLocation, for
            ' example, passes an Integer boxed for Left.
            objPropertyDescriptor.SetValue(component, propertyvalue)
        End Sub

        Public Shared Sub ResetPropertyValue(ByVal component As System.ComponentModel.IComponent, ByVal [property] As Properties)
            ResetPropertyValue(component, [property].ToString)
        End Sub

        Public Shared Sub ResetPropertyValue(ByVal component As System.ComponentModel.IComponent, ByVal propertyName As String)
            Dim objPropertyDescriptor As PropertyDescriptor = TypeDescriptor.GetProperties(component)(propertyName)

            ' ResetValue restores the default that the descriptor knows for this property, through
            ' a DefaultValue attribute or a Reset method on the component.
            objPropertyDescriptor.ResetValue(component)
        End Sub

        ''' <summary>
        ''' Left and Top are written as two separate property sets; SetLocation(c, 10, 20) gives
        ''' Left = 10 and then Top = 20.
        ''' </summary>
        Public Shared Sub SetLocation(ByVal component As System.ComponentModel.IComponent, ByVal left As Integer, ByVal top As Integer)
            SetPropertyValue(component, FdDesigner.Properties.Left.ToString, left)
            SetPropertyValue(component, FdDesigner.Properties.Top.ToString, top)
        End Sub

        Public Shared Sub SetSize(ByVal component As System.ComponentModel.IComponent, ByVal width As Integer, ByVal height As Integer)
            SetPropertyValue(component, FdDesigner.Properties.Width.ToString, width)
            SetPropertyValue(component, FdDesigner.Properties.Height.ToString, height)
        End Sub

        ''' <summary>
        ''' Resets the composite Location property rather than Left and Top separately.
        ''' </summary>
        Public Shared Sub ResetLocation(ByVal component As System.ComponentModel.IComponent)
            ResetPropertyValue(component, FdDesigner.Properties.Location.ToString)
        End Sub

        Public Shared Sub ResetSize(ByVal component As System.ComponentModel.IComponent)
            'fix buggy VS designer, can only set width/height through property Size
            ResetPropertyValue(component, FdDesigner.Properties.Size.ToString)
        End Sub

        ''' <summary>
        ''' Helpers for DataGrid components: row colouring, the editable or read-only presets, and
        ''' building a column style from a DataColumn.
        ''' </summary>
        Public MustInherit Class DataGrid

            Public Enum Properties
                [AlternatingBackColor]
            End Enum

            Public Shared Sub SetAlternatingBackColor(ByVal component As System.ComponentModel.IComponent, ByVal color As System.Drawing.Color)
                FdDesigner.SetPropertyValue(component, DataGrid.Properties.AlternatingBackColor.ToString, color)
            End Sub

            ''' <summary>
            ''' Input preset: alternating rows take SystemColors.Info and the grid is made editable
            ''' by writing ReadOnly = False through the outer enum overload.
            ''' </summary>
            Public Shared Sub SetInputFormat(ByVal component As System.ComponentModel.IComponent)
                SetAlternatingBackColor(component, System.Drawing.SystemColors.Info)
                FdDesigner.SetPropertyValue(component, FdDesigner.Properties.ReadOnly, False)
            End Sub

            ''' <summary>
            ''' Output preset: alternating rows take SystemColors.InactiveCaptionText and the grid
            ''' is made read-only.
            ''' </summary>
            Public Shared Sub SetOutputFormat(ByVal component As System.ComponentModel.IComponent)
                SetAlternatingBackColor(component, System.Drawing.SystemColors.InactiveCaptionText)
                FdDesigner.SetPropertyValue(component, FdDesigner.Properties.ReadOnly, True)
            End Sub

            ''' <summary>
            ''' Picks a column style by testing the column in a fixed order, and the first match
            ''' wins. ReadOnly is checked before the data type, so a read-only DateTime column gets
            ''' a label column and not a date picker.
            ''' </summary>
            Public Shared Function CreateColumnStyle(ByVal dataColumn As System.Data.DataColumn) As System.Windows.Forms.DataGridColumnStyle
                'object to return
                Dim objDataGridColumnStyle As System.Windows.Forms.DataGridColumnStyle
                Dim objDataGridDateTimePickerColumn As FdDataGridDateTimePickerColumn

                'create the style for display only columns
                If dataColumn.ReadOnly Then
                    objDataGridColumnStyle = New FdDataGridLabelColumn

                    'create the style for string(text) and char(text) columns
                ElseIf dataColumn.DataType Is GetType(String) Or dataColumn.DataType Is GetType(Char) Then
                    objDataGridColumnStyle = New System.Windows.Forms.DataGridTextBoxColumn

                    'create the style for date/time columns
                ElseIf dataColumn.DataType Is GetType(System.DateTime) Or dataColumn.DataType Is GetType(System.TimeSpan) Then
                    objDataGridColumnStyle = New FdDataGridDateTimePickerColumn

                    ' Only date or time columns that allow DBNull get FdShowCheckBox turned on;
                    ' columns that forbid nulls keep the style's default.
                    If dataColumn.AllowDBNull Then
                        objDataGridDateTimePickerColumn = CType(objDataGridColumnStyle, FdDataGridDateTimePickerColumn)
                        objDataGridDateTimePickerColumn.FdShowCheckBox = True
                        objDataGridDateTimePickerColumn = Nothing
                    End If

                    'create the style for numeric columns
                ElseIf dataColumn.DataType Is GetType(System.Int16) Or _
                       dataColumn.DataType Is GetType(System.Int32) Or _
                       dataColumn.DataType Is GetType(System.Int64) Or _
                       dataColumn.DataType Is GetType(System.UInt16) Or _
                       dataColumn.DataType Is GetType(System.UInt32) Or _
                       dataColumn.DataType Is GetType(System.UInt64) Or _
                       dataColumn.DataType Is GetType(System.Single) Or _
                       dataColumn.DataType Is GetType(System.SByte) Or _
                       dataColumn.DataType Is GetType(System.Double) Or _
                       dataColumn.DataType Is GetType(System.Decimal) Or _
                       dataColumn.DataType Is GetType(System.Byte) Then
                    objDataGridColumnStyle = New FdDataGridNumberBoxColumn

                    'create the style for bool(checkbox) columns
                ElseIf dataColumn.DataType Is GetType(Boolean) Then
                    objDataGridColumnStyle = New FdDataGridBoolColumn

                    'if no data type matched, create a text box style
                Else
                    ' Types matched by none of the branches above, such as Guid, fall back to a
                    ' plain text box column.
                    objDataGridColumnStyle = New System.Windows.Forms.DataGridTextBoxColumn
                End If

                'assign mapping name
                objDataGridColumnStyle.MappingName = dataColumn.ColumnName
                ' MappingName binds the style to the column by name, and the header shows the
                ' column's Caption, which DataColumn returns as the ColumnName when no caption was
                ' set.
                objDataGridColumnStyle.HeaderText = dataColumn.Caption

                Return objDataGridColumnStyle
            End Function

        End Class

#Region " ListView "

        ''' <summary>
        ''' Helpers for ListView components that write the selection, grid and view properties by
        ''' name.
        ''' </summary>
        Public MustInherit Class ListView

            Public Enum Properties
                [FullRowSelect]
                [GridLines]
                [HideSelection]
                [MultiSelect]
                [View]
            End Enum

            Public Shared Sub SetMultiSelect(ByVal component As System.ComponentModel.IComponent, ByVal value As Boolean)
                FdDesigner.SetPropertyValue(component, ListView.Properties.MultiSelect.ToString, value)
            End Sub

            Public Shared Sub SetFullRowSelect(ByVal component As System.ComponentModel.IComponent, ByVal value As Boolean)
                FdDesigner.SetPropertyValue(component, ListView.Properties.FullRowSelect.ToString, value)
            End Sub

            Public Shared Sub SetGridLines(ByVal component As System.ComponentModel.IComponent, ByVal value As Boolean)
                FdDesigner.SetPropertyValue(component, ListView.Properties.GridLines.ToString, value)
            End Sub

            ''' <summary>
            ''' Sets the single View property, despite the plural in the method's name.
            ''' </summary>
            Public Shared Sub SetViews(ByVal component As System.ComponentModel.IComponent, ByVal value As System.Windows.Forms.View)
                FdDesigner.SetPropertyValue(component, ListView.Properties.View.ToString, value)
            End Sub

            Public Shared Sub ResetMultiSelect(ByVal component As System.ComponentModel.IComponent)
                FdDesigner.ResetPropertyValue(component, ListView.Properties.MultiSelect.ToString)
            End Sub

            ''' <summary>
            ''' Only MultiSelect and HideSelection have reset helpers; the other properties can only
            ''' be set here.
            ''' </summary>
            Public Shared Sub ResetHideSelection(ByVal component As System.ComponentModel.IComponent)
                FdDesigner.ResetPropertyValue(component, ListView.Properties.HideSelection.ToString)
            End Sub

            ''' <summary>
            ''' Table preset made of three separate writes: the Details view, full-row selection and
            ''' grid lines.
            ''' </summary>
            Public Shared Sub SetTableFormat(ByVal component As System.ComponentModel.IComponent)
                SetViews(component, System.Windows.Forms.View.Details)
                SetFullRowSelect(component, True)
                SetGridLines(component, True)
            End Sub

        End Class

#End Region

#End Region

#End Region

#Region " Inherit "

        'form component property handling
        Public MustInherit Class Form

            ''' <summary>
            ''' Passes the literal name "WindowState", the same text as the outer
            ''' Properties.WindowState member.
            ''' </summary>
            Public Shared Sub ResetWindowState(ByVal component As System.ComponentModel.IComponent)
                FdDesigner.ResetPropertyValue(component, "WindowState")
            End Sub

        End Class

#End Region

    End Class

End Namespace
