' Fills a list view with the element names of one table and colours each one by the change
' recorded for it in a changes table. The control also exposes its title, its action button and
' its current selection through properties. AdFill looks up each element's row by table name and
' element name, leaves out elements whose change type the caller wants ignored, and picks a colour
' from the four colour fields. The action button's click is passed on to listeners through the
' ActionButton_Click event.
Imports Vellelio.DBComparer.Comparer

Partial Class TableElementListControl

    ''' <summary>
    ''' Colours read by AdFill: insert rows get red, delete rows green, modify rows blue, and
    ''' elements with no changes row the system text colour; changing a colour later does not
    ''' recolour items already added.
    ''' </summary>
    Private _addedItemColor As Color = Color.Red
    Private _modifiedItemColor As Color = Color.Blue
    Private _removedItemColor As Color = Color.Green
    Private _invariantItemColor As Color = System.Drawing.SystemColors.ControlText

    Friend Property AddedItemColor() As Color
        Get
            Return _addedItemColor
        End Get
        Set(ByVal Value As Color)
            _addedItemColor = Value
        End Set
    End Property

    Friend Property AdModifiedItemColor() As Color
        Get
            Return _modifiedItemColor
        End Get
        Set(ByVal Value As Color)
            _modifiedItemColor = Value
        End Set
    End Property

    Friend Property AdRemovedItemColor() As Color
        Get
            Return _removedItemColor
        End Get
        Set(ByVal Value As Color)
            _removedItemColor = Value
        End Set
    End Property

    Friend Property AdInvariantItemColor() As Color
        Get
            Return _invariantItemColor
        End Get
        Set(ByVal Value As Color)
            _invariantItemColor = Value
        End Set
    End Property

    Public Property AdTitle() As String
        Get
            Return lblHeader.Text
        End Get
        Set(ByVal Value As String)
            lblHeader.Text = Value
        End Set
    End Property

    Public Property AdActionText() As String
        Get
            Return btnAction.Text
        End Get
        Set(ByVal Value As String)
            btnAction.Text = Value
        End Set
    End Property

    Public Property AdIsActionEnabled() As Boolean
        Get
            Return btnAction.Enabled
        End Get
        Set(ByVal Value As Boolean)
            btnAction.Enabled = Value
        End Set
    End Property

    Public ReadOnly Property AdListColumns() As ListView.ColumnHeaderCollection
        Get
            Return lsvElements.Columns
        End Get
    End Property

    Public ReadOnly Property AdSelectedItems() As String()
        Get
            ' With nothing selected the property returns an empty array (upper bound -1), never
            ' Nothing; otherwise it returns the item texts in SelectedItems order.
            Dim selItems(-1) As String
            If lsvElements.SelectedItems.Count > 0 Then
                ReDim selItems(lsvElements.SelectedItems.Count - 1)
                For x As Integer = 0 To lsvElements.SelectedItems.Count - 1
                    selItems(x) = lsvElements.SelectedItems(x).Text
                Next x
            End If
            Return selItems
        End Get
    End Property

    ''' <summary>
    ''' Clicking any column header inverts the selection of every item instead of sorting; e.g. with
    ''' items A and B and only A selected, a click leaves only B selected.
    ''' </summary>
    Private Sub lsvElements_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvElements.ColumnClick
        For Each item As ListViewItem In lsvElements.Items
            item.Selected = Not item.Selected
        Next
    End Sub

    ''' <summary>
    ''' tableChanges must have TableName, Name and DiffType columns; with clear False new items are
    ''' appended, so filling twice without clearing can list an element twice.
    ''' </summary>
    Friend Sub AdFill(ByVal parentTable As String, ByVal elements() As String, ByVal tableChanges As DataTable, ByVal ignoreDiffType As Comparer.ChangeType(), ByVal clear As Boolean)
        Dim curItem As ListViewItem = Nothing
        ' Redrawing is suspended while the whole batch of items is added and resumed at the end.
        lsvElements.BeginUpdate()
        If clear Then lsvElements.Items.Clear()
        Dim changedElementRows() As DataRow
        For Each elem As String In elements
            curItem = Nothing
            ' Single quotes are doubled so that names containing an apostrophe keep the filter
            ' expression valid; e.g. table x'y is matched as 'x''y'.
            changedElementRows = tableChanges.Select(String.Format("TableName = '{0}' AND Name ='{1}'", Replace(parentTable, "'", "''"), Replace(elem, "'", "''")))

            ' An element with no changes row is always shown, because the ignore list is only
            ' checked in the other branch.
            If changedElementRows.Length = 0 Then
                'N.B. La modifica del changes table è bi-direzionale, pertanto un elemento non presente 
                '     nel risultato significa che è invariato.
                curItem = New ListViewItem
                curItem.ForeColor = _invariantItemColor
            Else
                ' Only the first matching row is looked at, and its DiffType is passed as an
                ' Integer to the ignore check.
                If Not AdIsDiffTypeToIgnore(CInt(changedElementRows(0)("DiffType")), ignoreDiffType) Then
                    curItem = New ListViewItem
                    ' A DiffType other than insert, delete or modify still produces an item, which
                    ' keeps the list view's default text colour.
                    If CType(changedElementRows(0)("DiffType"), ChangeType) = ChangeType.nInsert Then
                        curItem.ForeColor = _addedItemColor
                    ElseIf CType(changedElementRows(0)("DiffType"), ChangeType) = ChangeType.nDelete Then
                        curItem.ForeColor = _removedItemColor
                    ElseIf CType(changedElementRows(0)("DiffType"), ChangeType) = ChangeType.nModify Then
                        curItem.ForeColor = _modifiedItemColor
                    End If
                End If
            End If

            ' curItem stays Nothing only when the element's change type was ignored, so such
            ' elements are left out.
            If Not curItem Is Nothing Then
                curItem.Text = elem
                lsvElements.Items.Add(curItem)
            End If

        Next
        lsvElements.EndUpdate()
    End Sub

    ''' <summary>
    ''' An empty ignore array makes this return False, so no change type is skipped.
    ''' </summary>
    Private Function AdIsDiffTypeToIgnore(ByVal currDiffType As Integer, ByVal ignoreDiffType As Comparer.ChangeType()) As Boolean
        Return Array.IndexOf(ignoreDiffType, currDiffType) <> -1
    End Function

    Friend Event ActionButton_Click(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The button's own sender and arguments are forwarded, so handlers receive the button, not
    ''' this control, as sender.
    ''' </summary>
    Private Sub btnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAction.Click
        RaiseEvent ActionButton_Click(sender, e)
    End Sub

End Class
