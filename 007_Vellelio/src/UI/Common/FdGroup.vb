' Resets and focuses the input controls inside a GroupBox, a ControlCollection or an array of
' controls. Each overload passes its controls on to the array form, where the work is done.
' FdClear picks a reset for each control type and descends into nested containers. FdFocus scans
' the editable controls once, then focuses the one that the FdFocusItems value selects.
Namespace UI.Common
''' <summary>
''' All members are Shared, so callers use the class without creating an instance.
''' </summary>
Public MustInherit Class FdGroup

#Region "Clear"
    ''' <summary>
    ''' Clear all simple controls of a GroupBox
    ''' </summary>
    Shared Sub FdClear(ByVal groupBox As GroupBox)
        FdClear(groupBox.Controls)
    End Sub

    ''' <summary>
    ''' Clear all simple controls of a ControlCollection
    ''' </summary>
    Shared Sub FdClear(ByVal controls As Control.ControlCollection)
        FdClear(FdControl.ControlCollectionToArray(controls))
    End Sub

    ''' <summary>
    ''' Clear all simple controls of an array of Control
    ''' </summary>
    Shared Sub FdClear(ByVal controls As Control())

        ' Only the first matching type test applies, so specific types such as ListControl are
        ' handled before the general ResetText case.
        For Each ctl As Control In controls
            If TypeOf ctl Is ListControl Then
                ' An index of -1 leaves the list with no selected item.
                CType(ctl, ListControl).SelectedIndex = -1
            ElseIf TypeOf ctl Is CheckBox Then
                CType(ctl, CheckBox).Checked = False
            ElseIf TypeOf ctl Is ListView Then
                CType(ctl, ListView).Items.Clear()
            ElseIf TypeOf ctl Is DataGrid Then
                ' The rows of the bound DataTable are cleared instead of the grid itself; an
                ' unbound grid returns Nothing and is left unchanged.
                Dim tableBind As DataTable = FdDataGrid.FdGetDataTableBind(CType(ctl, DataGrid))
                If tableBind IsNot Nothing Then tableBind.Clear()
            ElseIf TypeOf ctl Is DateTimePicker Then
                With CType(ctl, DateTimePicker)
                    ' With a checkbox shown, the picker is checked before the reset and unchecked
                    ' after it, so it ends reset and with its box cleared.
                    If .ShowCheckBox Then .Checked = True
                    .ResetText()
                    If .ShowCheckBox Then .Checked = False
                End With
            ElseIf TypeOf ctl Is PictureBox Then
                CType(ctl, PictureBox).Image = Nothing
            ElseIf Not (TypeOf ctl Is Label) AndAlso Not (TypeOf ctl Is ButtonBase) AndAlso Not (TypeOf ctl Is GroupBox) Then
                ctl.ResetText()
            End If

            ' This second test is separate from the first one, so a GroupBox keeps its caption and
            ' still has its children cleared.
            If TypeOf ctl Is ContainerControl Then
                FdClear(ctl.Controls)
            ElseIf TypeOf ctl Is GroupBox Then
                FdClear(CType(ctl, GroupBox).Controls)
            ElseIf TypeOf ctl Is TabControl Then
                With CType(ctl, TabControl)
                    ' A TabControl is not handled by the ContainerControl test, so the controls of
                    ' each page are cleared here.
                    For iFdTabPage As Integer = 0 To .TabPages.Count - 1
                        FdClear(.TabPages(iFdTabPage).Controls)
                    Next iFdTabPage
                End With
            End If

        Next ctl

    End Sub
#End Region

#Region "Focus"
    ''' <summary>
    ''' Focus a control of a GroupBox
    ''' </summary>
    Shared Sub FdFocus(ByVal groupBox As GroupBox, ByVal item As FdFocusItems)
        FdFocus(groupBox.Controls, item)
    End Sub

    ''' <summary>
    ''' Focus a control of a ControlCollection
    ''' </summary>
    Shared Sub FdFocus(ByVal controls As Control.ControlCollection, ByVal item As FdFocusItems)
        FdFocus(FdControl.ControlCollectionToArray(controls), item)
    End Sub

    ''' <summary>
    ''' Focus a control of an array of Control
    ''' </summary>
    Shared Sub FdFocus(ByVal controls As Control(), ByVal item As FdFocusItems)

        ' The three candidates are found in one pass. On equal TabIndex the strict comparisons
        ' keep the control that comes first in the array.
        Dim FdControlByLastIndex As Control = Nothing
        Dim FdControlByFirstIndex As Control = Nothing
        Dim FdControlByFirstVoidIndex As Control = Nothing

        ' Only this level is scanned; controls nested in child containers are not candidates for
        ' focus.
        For Each ctl As Control In controls
            ' For example, editable controls with TabIndex 3, 1 and 5, where 3 and 5 are empty,
            ' give first = 1, last = 5 and first empty = 3.
            If FdControl.IsEditable(ctl) Then
                'Control byLastIndex
                If FdControlByLastIndex Is Nothing Then
                    FdControlByLastIndex = ctl
                ElseIf ctl.TabIndex > FdControlByLastIndex.TabIndex Then
                    FdControlByLastIndex = ctl
                End If

                'Control byFirstIndex
                If FdControlByFirstIndex Is Nothing Then
                    FdControlByFirstIndex = ctl
                ElseIf ctl.TabIndex < FdControlByFirstIndex.TabIndex Then
                    FdControlByFirstIndex = ctl
                End If

                'Control byFirstVoidIndex
                If ctl.Text.Length = 0 AndAlso (FdControlByFirstVoidIndex Is Nothing OrElse ctl.TabIndex < FdControlByFirstVoidIndex.TabIndex) Then FdControlByFirstVoidIndex = ctl
            End If
        Next ctl

        'Find first control
        If item = FdFocusItems.First Then
            ' If no control is editable, every candidate stays Nothing and no control receives
            ' focus.
            If Not FdControlByFirstIndex Is Nothing Then
                FdControlByFirstIndex.Focus()
            End If

            'Find last control
        ElseIf item = FdFocusItems.Last Then
            If Not FdControlByLastIndex Is Nothing Then
                FdControlByLastIndex.Focus()
            End If

            'Find the first void control or the first control
        ElseIf item = FdFocusItems.FirstVoidOrFirst Then
            ' If every editable control has text, the control with the lowest TabIndex is focused.
            If Not FdControlByFirstVoidIndex Is Nothing Then
                FdControlByFirstVoidIndex.Focus()
            ElseIf Not FdControlByFirstIndex Is Nothing Then
                FdControlByFirstIndex.Focus()
            End If

            'Find the first void control or the last control
        ElseIf item = FdFocusItems.FirstVoidOrLast Then
            ' If every editable control has text, the control with the highest TabIndex is
            ' focused.
            If Not FdControlByFirstVoidIndex Is Nothing Then
                FdControlByFirstVoidIndex.Focus()
            ElseIf Not FdControlByLastIndex Is Nothing Then
                FdControlByLastIndex.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selects which candidate FdFocus focuses.
    ''' </summary>
    Public Enum FdFocusItems
        First
        Last
        FirstVoidOrLast
        FirstVoidOrFirst
    End Enum
#End Region

End Class
End Namespace
