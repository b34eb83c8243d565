' Validates WinForms input before data is saved. Each check inspects a control, or the DataTable
' bound to a grid, and shows any message through FdMsgBox. When the IsNull and IsBindText checks
' find a problem, they show an exclamation, move focus to the offending control and return True.
' Group and collection overloads stop at the first failure, so the user sees one message at a
' time. The binding checks read the DataColumn behind a control's binding to learn whether nulls
' are allowed and how long the text may be.
Imports Vellelio.UI.Design

Namespace UI.Common
Public MustInherit Class FdCheck

    Public Shared Function IsNull(ByVal control As Control) As Boolean

        Return FdCheck.IsNull(control, String.Empty)

    End Function

    ''' <summary>
    ''' Emptiness depends on the control type: a DateTimePicker follows FdDateTimePicker.IsNull, a
    ''' CheckBox counts only when it is three-state and Indeterminate, and list and text controls
    ''' count when Text is empty. Any other control type is never reported empty.
    ''' </summary>
    Public Shared Function IsNull(ByVal control As Control, _
                                  ByVal errorPrompt As String) As Boolean

        Dim message As String
        Dim dateTimePicker As DateTimePicker
        Dim checkBox As CheckBox
        Dim labelControl As Control

        If TypeOf control Is DateTimePicker Then
            dateTimePicker = CType(control, DateTimePicker)
            If FdDateTimePicker.IsNull(dateTimePicker) = False Then
                Return False
            End If

        ElseIf TypeOf control Is CheckBox Then
            checkBox = CType(control, CheckBox)
            If checkBox.ThreeState = False Then
                Return False
            ElseIf checkBox.CheckState <> CheckState.Indeterminate Then
                Return False
            End If

        ElseIf TypeOf control Is ListControl Then
            If control.Text <> String.Empty Then
                Return False
            End If

        ElseIf TypeOf control Is TextBoxBase Then
            If control.Text <> String.Empty Then
                Return False
            End If

        Else
            Return False

        End If

        ' Without a custom prompt, the field is named after the control before it in tab order if
        ' that control is a Label; for example, a Label Nome at tab 0 and a TextBox at tab 1 give
        ' Il Campo "Nome". Otherwise the control's Name is used, and the control must sit on a
        ' form.
        message = errorPrompt
        If message = String.Empty Then

            message = "Il Campo " & Chr(34) & "{0}" & Chr(34) & " non è stato digitato."
            labelControl = control.FindForm().GetNextControl(control, False)

            If TypeOf labelControl Is Label Then
                message = String.Format(message, labelControl.Text)
            Else
                message = String.Format(message, control.Name)
            End If
        End If

        FdMsgBox.Exclamation(message)
        control.Focus()
        Return True

    End Function

    Public Shared Function IsNull(ByVal groupBox As GroupBox) As Boolean

        ' TabIndex is used as the array position, so the direct children need tab indexes from 0
        ' to Count-1. A duplicate overwrites one slot and leaves another as Nothing, which IsNull
        ' treats as not empty.
        Dim controls(groupBox.Controls.Count - 1) As Control
        Dim control As Control

        For Each control In groupBox.Controls
            controls(control.TabIndex) = control
        Next

        For Each control In controls
            If FdCheck.IsNull(control) Then
                Return True
            End If
        Next

        Return False

    End Function


    Public Shared Function IsNull(ByVal group As FdGroupProvider) As Boolean

        Dim control As Control
        Dim i As Integer
        Dim controls() As Control

        controls = group.FdGetControls
        ' Only controls the provider marks as grouped are checked, ordered by TabIndex;
        ' SortedList.Add throws if two of them share a tab index.
        Dim sortedControls As New SortedList(controls.Length)

        For i = 0 To controls.Length - 1
            control = controls(i)
            If group.GetFdGroup(control) Then
                sortedControls.Add(control.TabIndex, control)
            End If
        Next

        For i = 0 To sortedControls.Count - 1
            control = CType(sortedControls.GetByIndex(i), Control)
            If FdCheck.IsNull(control) Then
                Return True
            End If
        Next

        Return False

    End Function

    Public Shared Function HasError(ByVal dataGrid As DataGrid) As Boolean

        Return FdCheck.HasError(dataGrid, String.Empty)

    End Function

    Public Shared Function HasError(ByVal dataGrid As DataGrid, _
                                    ByVal errorPrompt As String) As Boolean

        Dim dataTable As DataTable
        Dim message As String

        ' Works on the DataTable bound to the grid, whose HasErrors reflects row errors set on any
        ' row.
        dataTable = FdDataGrid.FdGetDataTableBind(dataGrid)

        If dataTable.HasErrors Then
            message = errorPrompt

            If message = String.Empty Then
                message = "La tabella contiene valori non corretti."
            End If

            FdMsgBox.Exclamation(message)
            Return False

        Else
            Return True
        End If
    End Function

    Public Shared Function HasChanges(ByVal dataGrid As DataGrid) As Boolean

        Return FdCheck.HasChanges(dataGrid, String.Empty)

    End Function

    ''' <summary>
    ''' Returns True when there is nothing to lose or the user agrees to discard the changes. It
    ''' returns False only when changes are pending and the user answers No; GetChanges is Nothing
    ''' when no row was added, modified or deleted.
    ''' </summary>
    Public Shared Function HasChanges(ByVal dataGrid As DataGrid, _
                                      ByVal questionPrompt As String) As Boolean

        Dim dataTable As DataTable
        Dim message As String

        dataTable = FdDataGrid.FdGetDataTableBind(dataGrid)

        If dataTable.GetChanges Is Nothing = False Then

            message = questionPrompt

            If message = String.Empty Then
                message = "Annullare le variazioni?"
            End If

            If FdMsgBox.Question(message) = DialogResult.No Then
                Return False

            End If
        End If

        Return True
    End Function

    Public Shared Function IsBindTextNull(ByVal control As Control) As Boolean
        Return FdCheck.IsBindTextNull(control, String.Empty)

    End Function

    ''' <summary>
    ''' Only an empty control with at least one binding is examined, and any bound property counts,
    ''' not just Text. A binding to a column that disallows DBNull hands over to IsNull, which shows
    ''' the message.
    ''' </summary>
    Public Shared Function IsBindTextNull(ByVal control As Control, _
                                          ByVal errorPrompt As String) _
                                          As Boolean

        Dim binding As Binding
        Dim dataColumn As DataColumn

        If control.Text <> String.Empty Then
            Return False
        End If

        If control.DataBindings.Count = 0 Then
            Return False
        End If

        For Each binding In control.DataBindings
            dataColumn = FdBinding.GetDataColumnBind(binding)
            If dataColumn Is Nothing = False AndAlso dataColumn.AllowDBNull = False Then
                If FdCheck.IsNull(control, errorPrompt) Then
                    Return True
                End If
            End If
        Next

        Return False

    End Function


    ''' <summary>
    ''' Checks only the direct children, in collection order.
    ''' </summary>
    Public Shared Function IsBindTextNull(ByVal controls As Control.ControlCollection) _
                                          As Boolean

        Dim control As Control

        For Each control In controls
            If FdCheck.IsBindTextNull(control, String.Empty) Then
                Return True
            End If
        Next

        Return False

    End Function

    Public Shared Function IsBindTextOverMaxLength(ByVal control As Control) As Boolean

        Return FdCheck.IsBindTextOverMaxLength(control, String.Empty)

    End Function

    ''' <summary>
    ''' Only the Text binding is checked, and only when the column's MaxLength is positive; the
    ''' DataColumn default of -1 means unlimited.
    ''' </summary>
    Public Shared Function IsBindTextOverMaxLength(ByVal control As Control, _
                                                   ByVal errorPrompt As String) _
                                                   As Boolean

        Dim binding As Binding
        Dim dataColumn As DataColumn
        Dim textLength As Integer
        Dim message As String
        Dim labelControl As Control

        If control.Text = String.Empty Then
            Return False

        ElseIf control.DataBindings.Count = 0 Then
            Return False

        Else

            For Each binding In control.DataBindings
                If binding.PropertyName = FdDesigner.Properties.Text.ToString Then
                    dataColumn = FdBinding.GetDataColumnBind(binding)
                    If dataColumn Is Nothing = False AndAlso dataColumn.MaxLength > 0 Then
                        ' For a non-string column, the text is converted to the column type and
                        ' the converted value's length is measured. For example, 007 in an Int32
                        ' column becomes 7, which has length 1, and text that cannot be converted
                        ' makes ChangeType throw.
                        If dataColumn.DataType Is GetType(String) Then
                            textLength = control.Text.Length
                        Else
                            textLength = Convert.ChangeType(control.Text, dataColumn.DataType).ToString.Length
                        End If
                        If textLength > dataColumn.MaxLength Then
                            message = errorPrompt

                            If message = String.Empty Then
                                ' The default message names the preceding Label, or failing that
                                ' the column name, and states the limit.
                                message = "Il Campo " & Chr(34) & "{0}" & Chr(34) & " supera la lunghezza consentita di " & "{1}" & " caratteri."
                                labelControl = control.FindForm().GetNextControl(control, False)

                                If TypeOf labelControl Is Label Then
                                    message = String.Format(message, labelControl.Text, dataColumn.MaxLength)
                                Else
                                    message = String.Format(message, dataColumn.ColumnName, dataColumn.MaxLength)
                                End If
                            End If
                            FdMsgBox.Exclamation(message)
                            control.Focus()
                            Return True
                        End If
                    End If
                End If
            Next
            Return False
        End If

    End Function


    ''' <summary>
    ''' Walks the direct children the same way as the IsBindTextNull collection overload.
    ''' </summary>
    Public Shared Function IsBindTextOverMaxLength(ByVal controls As Control.ControlCollection) _
                                                   As Boolean
        Dim item As Control

        For Each item In controls
            If FdCheck.IsBindTextOverMaxLength(item, String.Empty) Then
                Return True
            End If
        Next
        Return False
    End Function

End Class '.FdCheck
End Namespace
