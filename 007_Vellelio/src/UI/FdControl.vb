' Reads and writes a control's value or text in one uniform way, and also collects child controls
' breadth-first, forces validation and tests editability. Date pickers go through
' FdDateTimePicker, so an unchecked box reads as Nothing or as empty text. Combo boxes use
' SelectedValue or Text depending on whether they are data-bound with a ValueMember. All other
' controls use Text.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Reflection

Imports Vellelio.Util

Namespace UI

    Public MustInherit Class FdControl
#Region " Value "
        Public Shared Function GetValue(ByVal control As Control) As Object

            If TypeOf control Is DateTimePicker Then
                Return FdDateTimePicker.GetValue(CType(control, DateTimePicker))

            ElseIf TypeOf control Is ComboBox Then
                Dim combo As ComboBox = CType(control, ComboBox)
                ' A combo counts as value-bound only when it has both a DataSource and a
                ' ValueMember; otherwise its text is used.
                If combo.DataSource IsNot Nothing AndAlso combo.ValueMember <> String.Empty Then
                    Return combo.SelectedValue
                Else
                    Return combo.Text
                End If

            Else
                Return control.Text
            End If

        End Function

        Public Shared Sub SetValue(ByVal control As Control, ByVal value As Object)

            If TypeOf control Is DateTimePicker Then
                ' value must be a boxed DateTime. If the picker shows a checkbox, the box is
                ' ticked so the picker no longer reads as null.
                FdDateTimePicker.SetValue(CType(control, DateTimePicker), DirectCast(value, DateTime))

            ElseIf TypeOf control Is ComboBox Then
                Dim combo As ComboBox = CType(control, ComboBox)
                If combo.DataSource IsNot Nothing AndAlso combo.ValueMember <> String.Empty Then
                    combo.SelectedValue = value
                Else
                    ' Convert.ToString turns Nothing and DBNull into an empty string, so either
                    ' one clears the text.
                    combo.Text = Convert.ToString(value)
                End If
            Else
                control.Text = Convert.ToString(value)
            End If

        End Sub
#End Region

#Region " Text "
        Public Shared Function GetText(ByVal control As Control) As String

            If TypeOf control Is DateTimePicker Then
                Return FdDateTimePicker.GetText(CType(control, DateTimePicker))
            Else
                Return control.Text
            End If

        End Function


#End Region

#Region " Childs "
        ''' <summary>
        ''' Get the all controls in specified control
        ''' </summary>
        ''' <remarks>
        ''' Does not descend into child ContainerControls
        ''' </remarks>
        Public Shared Function GetChilds(ByVal control As Control) As Control()
            Dim queue As New ArrayList()
            Dim controls As New ArrayList()
            Dim parent As Control

            Dim index As Integer = 0
            queue.Add(control)
            ' The list doubles as a queue: index walks forward while new parents are appended,
            ' which gives breadth-first order. Example: a form holding a Panel with a TextBox and
            ' a UserControl with a Button yields Panel, UserControl, TextBox. The Button is left
            ' out because UserControl is a ContainerControl. The root control is always expanded.
            While index <= queue.Count - 1
                parent = CType(queue(index), Control)
                For Each child As Control In parent.Controls
                    controls.Add(child)
                    If Not TypeOf child Is ContainerControl AndAlso child.Controls.Count > 0 Then queue.Add(child)
                Next
                index += 1
            End While

            Dim array(controls.Count - 1) As Control
            controls.CopyTo(array)
            queue.Clear()
            parent = Nothing
            controls.Clear()
            controls = Nothing

            Return array
        End Function


        Public Shared Function ControlCollectionToArray(ByVal controls As Control.ControlCollection) As Control()
            Dim array(controls.Count - 1) As Control
            controls.CopyTo(array, 0)
            Return array
        End Function
#End Region

#Region " Validating "
        Public Shared Function PerformValidating(ByVal control As Control) As Boolean
            ' Calls the protected OnValidating through reflection, so the control's Validating
            ' handlers run without a focus change. The result is False when any handler sets
            ' Cancel.
            Dim method As MethodInfo = control.GetType.GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim e As New CancelEventArgs()
            method.Invoke(control, New Object() {e})
            Return Not e.Cancel
        End Function
#End Region

#Region " Editable "
        Public Overloads Shared Function IsEditable(ByVal control As Control) As Boolean
            ' Only date pickers, list controls, month calendars, text boxes and data grids can
            ' count as editable. The control must also be enabled, and text boxes and grids must
            ' not be read-only.
            If Not TypeOf control Is DateTimePicker And Not TypeOf control Is ListControl And Not TypeOf control Is MonthCalendar _
                And Not TypeOf control Is TextBoxBase And Not TypeOf control Is DataGrid Then Return False
            If Not control.Enabled Then Return False
            If TypeOf control Is TextBoxBase Then If CType(control, TextBoxBase).ReadOnly Then Return False
            If TypeOf control Is DataGrid Then If CType(control, DataGrid).ReadOnly Then Return False
            Return True
        End Function
#End Region

    End Class
End Namespace
