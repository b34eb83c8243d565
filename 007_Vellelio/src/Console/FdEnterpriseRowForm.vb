Namespace Console
''' <summary>
''' Row form of the admin console lists: one label and one editor for each column of the row's
''' table (a check box for Boolean columns, a text box for the others). The values are copied
''' from the row when the dialog opens and back into it on OK; columns that do not allow NULL
''' must not be left empty.
''' </summary>
Friend Class FdEnterpriseRowForm
    Inherits Vellelio.UI.FdRowModalForm

    Private _Editors As New Dictionary(Of DataColumn, Control)

    ''' <summary>
    ''' Whether the column gets an editor.
    ''' </summary>
    Protected Overridable Function FdShowColumn(ByVal column As DataColumn) As Boolean
        Return True
    End Function

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If Me.DesignMode OrElse FdRow Is Nothing Then Exit Sub
        Dim top As Integer = 12
        For Each column As DataColumn In FdRow.Table.Columns
            If Not FdShowColumn(column) Then Continue For
            Dim label As New Label
            label.Text = column.ColumnName
            label.SetBounds(12, top + 3, 140, 20)
            Dim editor As Control
            If column.DataType Is GetType(Boolean) Then
                Dim check As New CheckBox
                check.Checked = Not FdRow.IsNull(column) AndAlso CBool(FdRow(column))
                editor = check
            Else
                Dim text As New TextBox
                If Not FdRow.IsNull(column) Then text.Text = FdRow(column).ToString
                editor = text
            End If
            editor.SetBounds(160, top, 300, 20)
            Me.Controls.Add(label)
            Me.Controls.Add(editor)
            _Editors(column) = editor
            top += 26
        Next
    End Sub

    Protected Overrides Function FdCheck(ByVal sender As Object) As Boolean
        For Each item As KeyValuePair(Of DataColumn, Control) In _Editors
            If Not item.Key.AllowDBNull AndAlso TypeOf item.Value Is TextBox AndAlso item.Value.Text = String.Empty Then
                Vellelio.FdMsgBox.Exclamation("Il campo " & item.Key.ColumnName & " è obbligatorio.")
                item.Value.Focus()
                Return False
            End If
        Next
        Return MyBase.FdCheck(sender)
    End Function

    Protected Overrides Sub FdButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        If FdCheck(sender) Then
            For Each item As KeyValuePair(Of DataColumn, Control) In _Editors
                If TypeOf item.Value Is CheckBox Then
                    FdRow(item.Key) = DirectCast(item.Value, CheckBox).Checked
                ElseIf item.Value.Text = String.Empty Then
                    FdRow(item.Key) = DBNull.Value
                Else
                    FdRow(item.Key) = item.Value.Text
                End If
            Next
        End If
        MyBase.FdButtonOK_Click(sender, e)
    End Sub

End Class

''' <summary>
''' Row form of the enterprise users: the password is not edited here (it is set with the
''' list's "Reimpostazione Password").
''' </summary>
Friend Class FdUserRowForm
    Inherits FdEnterpriseRowForm

    Protected Overrides Function FdShowColumn(ByVal column As DataColumn) As Boolean
        Return column.ColumnName <> "UserPassword"
    End Function

End Class
End Namespace
