' Hosts a combo box as a grid column's editing control, passing its design-time properties
' straight to that control and re-raising its drop-down and selection events as events of the
' column. When a data source and a value member are both set, the cell value is read and written
' through SelectedValue, and the painted text is looked up from the display member of the matching
' row. The constructor attaches the two event handlers and Dispose detaches them, so the two lists
' must stay in step.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data
Imports Vellelio.ComponentModel

Namespace UI
Public Class FdDataGridComboBoxColumn : Inherits Vellelio.UI.FdDataGridColumnStyleBase

    Public Sub New()
        ' The new combo box is handed to the base constructor, and FdComboBox casts FdControl back
        ' to it, so the handlers below can only be attached after this call.
        MyBase.New(New FdDataGridComboBox)

        ' These handlers are separate from the value-changed handler added in
        ' FdAddHandlerControlValueChanged, so SelectedIndexChanged can have two subscribers from
        ' this class at once.
        AddHandler Me.FdComboBox.DropDown, AddressOf FdRaiseFdDropDown
        AddHandler Me.FdComboBox.SelectedIndexChanged, AddressOf FdRaiseFdSelectedIndexChanged
    End Sub

#Region " Dispose "
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' RemoveHandler must name the same methods that the constructor added, or the
            ' delegates stay attached.
            RemoveHandler Me.FdComboBox.DropDown, AddressOf FdRaiseFdDropDown
            RemoveHandler Me.FdComboBox.SelectedIndexChanged, AddressOf FdRaiseFdSelectedIndexChanged
        End If

        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region " Public Properties "

    <Browsable(False)> _
    Public ReadOnly Property FdComboBox() As FdDataGridComboBox
        Get
            ' Relies on the control that was passed to the base constructor being an
            ' FdDataGridComboBox.
            Return CType(Me.FdControl, FdDataGridComboBox)
        End Get
    End Property

    <FdCategory()> _
    Public Property FdDropDownStyle() As ComboBoxStyle
        Get
            Return Me.FdComboBox.DropDownStyle
        End Get
        Set(ByVal value As ComboBoxStyle)
            Me.FdComboBox.DropDownStyle = value
        End Set
    End Property
    ''' <summary>
    ''' The designer writes the style only when it differs from DropDownList, which is treated as
    ''' the default.
    ''' </summary>
    Private Function ShouldSerializeFdDropDownStyle() As Boolean
        If Me.FdDropDownStyle = ComboBoxStyle.DropDownList Then
            Return False
        Else
            Return True
        End If
    End Function

    <FdCategory()> _
    Public Property FdSorted() As Boolean
        Get
            Return Me.FdComboBox.Sorted
        End Get
        Set(ByVal value As Boolean)
            Me.FdComboBox.Sorted = value
        End Set
    End Property
    ''' <summary>
    ''' Sorted is persisted only when it is True.
    ''' </summary>
    Private Function ShouldSerializeFdSorted() As Boolean
        Return Me.FdSorted
    End Function

    ' DataSource
    <FdCategory()> _
    <TypeConverter("System.Windows.Forms.Design.DataSourceConverter,System.Design")> _
    <RefreshProperties(RefreshProperties.Repaint)> _
    Public Property DataSource() As Object
        Get
            Return Me.FdComboBox.DataSource
        End Get
        Set(ByVal value As Object)
            ' A data source alone does not switch to bound mode; FdGetControlValue and
            ' FdSetControlValue also need a non-empty ValueMember.
            Me.FdComboBox.DataSource = value
        End Set
    End Property

    ' DisplayMember
    <FdCategory()> _
    <Editor("System.Windows.Forms.Design.DataMemberFieldEditor,System.Design", GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property DisplayMember() As String
        Get
            Return Me.FdComboBox.DisplayMember
        End Get
        Set(ByVal value As String)
            Me.FdComboBox.DisplayMember = value
        End Set
    End Property

    ' ValueMember
    <FdCategory()> _
    <Editor("System.Windows.Forms.Design.DataMemberFieldEditor,System.Design", GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property ValueMember() As String
        Get
            Return Me.FdComboBox.ValueMember
        End Get
        Set(ByVal value As String)
            Me.FdComboBox.ValueMember = value
        End Set
    End Property

    ' Add items to combobox
    <FdCategory()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", "System.Drawing.Design.UITypeEditor, System.Drawing")> _
    Public ReadOnly Property FdItems() As ComboBox.ObjectCollection
        Get
            ' Content serialization makes the designer persist the individual items instead of the
            ' collection reference.
            Return Me.FdComboBox.Items
        End Get
    End Property
#End Region

#Region " Public Events "

    ' FdDropDown Event
    Public Event FdDropDown As EventHandler

    ''' <summary>
    ''' If the event arrives off the control's thread, Invoke runs the handler synchronously on that
    ''' thread with the column as sender, so FdDropDown subscribers run on the control's thread.
    ''' </summary>
    Private Sub FdRaiseFdDropDown(ByVal sender As Object, ByVal e As EventArgs)
        ' Make sure we don't try cross thread (perhaps make this optional)
        If Me.FdComboBox.InvokeRequired Then
            Me.FdComboBox.Invoke(New EventHandler(AddressOf FdInvokeOnFdDropDown), New Object() {Me, e})
        Else
            Me.FdOnFdDropDown(e)
        End If
    End Sub
    ''' <summary>
    ''' Overridable so that a subclass can act before or after raising the event, or suppress it.
    ''' </summary>
    Protected Overridable Sub FdOnFdDropDown(ByVal e As EventArgs)
        RaiseEvent FdDropDown(Me, e)
    End Sub
    Protected Sub FdInvokeOnFdDropDown(ByVal sender As Object, ByVal e As EventArgs)
        Me.FdOnFdDropDown(e)
    End Sub

    ' FdSelectedIndexChanged Event
    Public Event FdSelectedIndexChanged As EventHandler

    ''' <summary>
    ''' Selection changes are marshalled to the control's thread in the same way as drop-down
    ''' events.
    ''' </summary>
    Private Sub FdRaiseFdSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Make sure we don't try cross thread (perhaps make this optional)
        If Me.FdComboBox.InvokeRequired Then
            Me.FdComboBox.Invoke(New EventHandler(AddressOf FdInvokeOnFdSelectedIndexChanged), New Object() {Me, e})
        Else
            Me.FdOnFdSelectedIndexChanged(e)
        End If
    End Sub
    Protected Overridable Sub FdOnFdSelectedIndexChanged(ByVal e As EventArgs)
        RaiseEvent FdSelectedIndexChanged(Me, e)
    End Sub
    Protected Sub FdInvokeOnFdSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.FdOnFdSelectedIndexChanged(e)
    End Sub

#End Region

#Region " Public Functions "

    ''' <summary>
    ''' Selection changes count as value changes; the remove method below must name the same handler
    ''' to undo this.
    ''' </summary>
    Protected Overrides Sub FdAddHandlerControlValueChanged()
        AddHandler Me.FdComboBox.SelectedIndexChanged, AddressOf FdControlValueChanged
    End Sub
    Protected Overrides Sub FdRemoveHandlerControlValueChanged()
        RemoveHandler Me.FdComboBox.SelectedIndexChanged, AddressOf FdControlValueChanged
    End Sub

    ''' <summary>
    ''' Bound mode needs both a DataSource and a ValueMember; the cell then stores the key, such as
    ''' an ID, rather than the shown text.
    ''' </summary>
    Protected Overrides Function FdGetControlValue() As Object
        If Not (Me.FdComboBox.DataSource Is Nothing) AndAlso _
           Me.FdComboBox.ValueMember <> String.Empty Then
            Return Me.FdComboBox.SelectedValue
        Else
            Return MyBase.FdGetControlValue()
        End If
    End Function

    Protected Overrides Sub FdSetControlValue(ByVal value As Object)
        If Not (Me.FdComboBox.DataSource Is Nothing) AndAlso _
           Me.FdComboBox.ValueMember <> String.Empty Then
            ' For DBNull, the index is forced to -1 afterwards so that the box shows no selection.
            Me.FdComboBox.SelectedValue = value
            If value Is System.Convert.DBNull Then
                Me.FdComboBox.SelectedIndex = -1
            End If
        Else
            MyBase.FdSetControlValue(value)
        End If
    End Sub

    ''' <summary>
    ''' Starts from the base string and replaces it with the display text of the first row whose
    ''' value matches. For example, value 3 with a row ID=3, Name="Red" paints "Red"; if no row
    ''' matches, the base string is kept.
    ''' </summary>
    Protected Overrides Function FdGetPaintString(ByVal value As Object) As String
        Dim stringValue As String

        ' Get display string
        stringValue = MyBase.FdGetPaintString(value)

        If Not (Me.FdComboBox.DataSource Is Nothing) AndAlso _
           Me.FdComboBox.ValueMember <> String.Empty AndAlso _
           Me.FdComboBox.DisplayMember <> String.Empty Then
            ' The list comes through the combo box's own BindingContext, so the lookup searches
            ' the same list the box is bound to.
            Dim cm As CurrencyManager = CType(FdComboBox.BindingContext(FdComboBox.DataSource), CurrencyManager)

            ' Only DataView and DataViewManager lists are searched; any other list type paints the
            ' base string.
            If TypeOf cm.List Is DataView Then

                Dim dv As DataView = CType(cm.List, DataView)

                For Each dvrv As DataRowView In dv
                    ' Comparing as strings lets an Integer 3 match an Int64 3 or the text "3".
                    ' DBNull converts to an empty string.
                    If Convert.ToString(dvrv.Row(FdComboBox.ValueMember)) = Convert.ToString(value) Then
                        stringValue = dvrv.Row(FdComboBox.DisplayMember).ToString
                        Exit For
                    End If
                Next
            ElseIf TypeOf cm.List Is DataViewManager Then
                Dim dvm As DataViewManager = CType(cm.List, DataViewManager)

                ' Here the members have the form Table.Column. ValueMember "Colors.ID" with
                ' DisplayMember "Colors.Name" searches table Colors, compares column ID and shows
                ' column Name. The table is taken from ValueMember only, and both members must
                ' contain a dot.
                Dim allItemsTable As String = FdComboBox.ValueMember.Split(New Char() {"."c})(0)
                Dim displayItem As String = FdComboBox.DisplayMember.Split(New Char() {"."c})(1)
                Dim valueItem As String = FdComboBox.ValueMember.Split(New Char() {"."c})(1)
                ' The table's rows are read directly, so any sort or filter in the manager's views
                ' does not affect the match.
                For Each r As DataRow In dvm.DataSet.Tables(allItemsTable).Rows
                    If Convert.ToString(r(valueItem)) = Convert.ToString(value) Then
                        stringValue = r(displayItem).ToString
                        Exit For
                    End If
                Next
            End If
        End If

        Return stringValue
    End Function

#End Region

End Class
End Namespace
