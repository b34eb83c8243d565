Imports System.ComponentModel
Imports Vellelio.Utils


Namespace UI
    ''' <summary>
    ''' Component that turns the values of form controls into SQL conditions: FdAddSqlFilter walks
    ''' FdSqlFilterItems in collection order and adds one text fragment per usable item to a
    ''' command's CommandText, joining the fragments with AND.
    ''' </summary>
    <ToolboxBitmap(GetType(FdSqlFilter))> _
    <PropertyTab(GetType(PropertyGridInternal.FdVellelioPropertiesTab))> _
    Public Class FdSqlFilter
        Inherits Component
        Implements IFdSqlFilter

        ''' <summary>
        ''' Holds designer-added subcomponents. InitializeComponent creates it in every construction
        ''' path, so the Dispose branch that also disposes the filter items runs whenever disposing
        ''' is True.
        ''' </summary>
        Private components As System.ComponentModel.IContainer
        ''' <summary>
        ''' Designer constructor: it runs the parameterless constructor first, then registers with
        ''' the given container so that the container disposes this component along with itself.
        ''' Passing Nothing for the container throws when Add is called.
        ''' </summary>
        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            Me.New()
            Container.Add(Me)
        End Sub
        ''' <summary>
        ''' Both constructors end up here, so components is never Nothing once construction
        ''' finishes.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Component Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub
        
        'Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Managed cleanup runs only on an explicit Dispose. The filter items held in the
            ' collection are disposed together with this component.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                    For Each Item As FdSqlFilterItemBase In _FdSqlFilterItems
                        Item.Dispose()
                    Next
                End If
            End If
            ' Chained last in every case, so the base Component finishes its own cleanup after the
            ' items are gone.
            MyBase.Dispose(disposing)
        End Sub

        <DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
        End Sub

        ''' <summary>
        ''' Created with the component and never replaced; the read-only property always hands out
        ''' this same instance.
        ''' </summary>
        Dim _FdSqlFilterItems As New FdSqlFilterItemCollection
        ''' <summary>
        ''' Content serialization makes the designer write each item into generated code instead of
        ''' assigning a new collection, which the read-only property could not accept. The custom
        ''' editor limits new entries to the concrete item types.
        ''' </summary>
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Collezione di filter item tramite cui verrà costruito il filtro.")> _
        <Editor(GetType(FdSqlFilterItemCollectionEditor), GetType(System.Drawing.Design.UITypeEditor))> _
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
        Public ReadOnly Property FdSqlFilterItems() As FdSqlFilterItemCollection Implements IFdSqlFilter.FdSqlFilterItems
            Get
                Return _FdSqlFilterItems
            End Get
        End Property


        ''' <summary>
        ''' Extends command.CommandText with the filter built from FdSqlFilterItems. Text already in
        ''' CommandText is kept. For each item, the text so far is set aside and CommandText is
        ''' emptied, so whatever that item's branch leaves there is its fragment alone. The fragment
        ''' is then optionally prefixed with NOT and AND and appended to the saved text. The
        ''' collection order is the order of the conditions, and an item that cannot be used leaves
        ''' the text unchanged.
        ''' </summary>
        Public Sub FdAddSqlFilter(ByVal command As Data.FdCommand) Implements IFdSqlFilter.FdAddSqlFilter
            ' Declared outside the loop but read only for FdSqlFilterItemCondition items, whose
            ' branch resets it before use.
            Dim isChecked As Boolean = False
            For Each Item As FdSqlFilterItemBase In _FdSqlFilterItems
                ' Saves the accumulated text and clears CommandText. The AddCommandCondition call
                ' below then writes into an empty buffer, and its output can be told apart from
                ' earlier conditions.
                Dim oldCommandText As String = command.CommandText
                command.CommandText = String.Empty
                ' Stays False when the item's control, column or condition is missing. An invalid
                ' item adds nothing and skips the NOT and AND steps.
                Dim valid As Boolean = False
                ' Dispatches on the concrete item type. An item of a type not handled here keeps
                ' valid False and contributes nothing.
                If TypeOf Item Is FdSqlFilterItemFromTo Then
                    Dim ItemCast As FdSqlFilterItemFromTo = Item
                    ' The bound controls are typed IWin32Window on the item; assigning them to
                    ' Control variables converts them, and a window that is not a Control raises
                    ' an exception here.
                    Dim ControlFrom As Control = ItemCast.FdControlFrom
                    Dim ControlTo As Control = ItemCast.FdControlTo
                    ' A range needs both bounding controls and a column. Both values are read and
                    ' passed together, so a single bound on its own produces no condition.
                    valid = ControlFrom IsNot Nothing And ControlTo IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionFromTo(ItemCast.FdColumnName, FdControl.GetValue(ControlFrom), FdControl.GetValue(ControlTo))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemContent Then
                    Dim ItemCast As FdSqlFilterItemContent = Item
                    Dim Control As Control = ItemCast.FdControl
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionContent(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemEqual Then
                    Dim ItemCast As FdSqlFilterItemEqual = Item
                    Dim Control As Control = ItemCast.FdControl
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionEqual(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemBegin Then
                    Dim ItemCast As FdSqlFilterItemBegin = Item
                    ' FdControl is typed IWin32Window, so it is cast to Control before its value
                    ' is read; CType throws for a window that is not a Control.
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionBegin(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemEnd Then
                    Dim ItemCast As FdSqlFilterItemEnd = Item
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionEnd(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemCondition Then
                    ' Condition items carry fixed SQL in FdCondition and use their control only as
                    ' a switch. A valid but unchecked item leaves CommandText empty, so the NOT
                    ' and AND steps below add nothing for it.
                    Dim ItemCast As FdSqlFilterItemCondition = Item
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdCondition IsNot String.Empty
                    If valid Then
                        isChecked = False
                        ' Any other control type leaves isChecked False; the item's setter accepts
                        ' only these two types or Nothing.
                        If TypeOf Control Is CheckBox Then
                            isChecked = CType(Control, CheckBox).Checked
                        ElseIf TypeOf Control Is RadioButton Then
                            isChecked = CType(Control, RadioButton).Checked
                        End If

                        If isChecked Then
                            command.CommandText = ItemCast.FdCondition
                        End If
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemStatement Then
                    ' Statement items copy the control's Text verbatim as the fragment, with no
                    ' column. A missing control or empty Text contributes nothing.
                    Dim ItemCast As FdSqlFilterItemStatement = Item
                    Dim Control As Control = ItemCast.FdControl
                    valid = Control IsNot Nothing AndAlso Control.Text IsNot String.Empty
                    If valid Then
                        command.CommandText = Control.Text
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemGreater Then
                    Dim ItemCast As FdSqlFilterItemGreater = Item
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionGreater(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemGreaterEqual Then
                    Dim ItemCast As FdSqlFilterItemGreaterEqual = Item
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionGreaterEqual(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemLess Then
                    Dim ItemCast As FdSqlFilterItemLess = Item
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionLess(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                ElseIf TypeOf Item Is FdSqlFilterItemLessEqual Then
                    Dim ItemCast As FdSqlFilterItemLessEqual = Item
                    Dim Control As Control = CType(ItemCast.FdControl, Control)
                    valid = Control IsNot Nothing And ItemCast.FdColumnName IsNot String.Empty
                    If valid Then
                        command.AddCommandConditionLessEqual(ItemCast.FdColumnName, FdControl.GetValue(Control))
                    End If
                End If

                ' NOT applies to this item's fragment only. A Condition item gets it only when
                ' checked, because an unchecked one produced no fragment. Example: with
                ' FdNOTFilter True, a fragment c becomes " NOT c".
                If valid Then
                    If TypeOf Item Is FdSqlFilterItemCondition Then
                        If isChecked Then
                            If Item.FdNOTFilter Then
                                command.CommandText = " NOT " & command.CommandText
                            End If
                        End If
                    Else
                        If Item.FdNOTFilter Then
                            command.CommandText = " NOT " & command.CommandText
                        End If
                    End If
                End If

                If valid Then
                    ' AND is added only between two non-empty parts, so the first contributing
                    ' item gets no leading AND. Example: saved text "c1" and fragment " NOT c2"
                    ' give "c1 AND  NOT c2"; with nothing saved the result is just " NOT c2".
                    If oldCommandText <> String.Empty And command.CommandText <> String.Empty Then
                        command.CommandText = " AND " & command.CommandText
                    End If
                End If
                ' Runs for every item, valid or not: it restores the saved text and appends this
                ' item's fragment, which is empty when the item added nothing.
                command.CommandText = oldCommandText & command.CommandText
            Next
        End Sub

        ''' <summary>
        ''' Typed list behind FdSqlFilterItems. Add and Remove delegate to the inner ArrayList, and
        ''' Add returns the index of the new item.
        ''' </summary>
        Public Class FdSqlFilterItemCollection
            Inherits CollectionBase
            Public Function Add(ByVal item As FdSqlFilterItemBase) As Integer
                Return Me.InnerList.Add(item)
            End Function

            Public Sub Remove(ByVal item As FdSqlFilterItemBase)
                ' Removing an item that is not in the list leaves the list unchanged, as
                ' ArrayList.Remove does.
                Me.InnerList.Remove(item)
            End Sub

            Default Public ReadOnly Property Items(ByVal index As Integer) As FdSqlFilterItemBase
                Get
                    ' Entries are stored untyped and cast back on read; DirectCast throws
                    ' InvalidCastException for an entry that is not a FdSqlFilterItemBase.
                    Return DirectCast(InnerList.Item(index), FdSqlFilterItemBase)
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Collection editor attached to FdSqlFilterItems through its Editor attribute. It lets the
        ''' designer create any of the concrete item types instead of the abstract base.
        ''' </summary>
        Private Class FdSqlFilterItemCollectionEditor
            Inherits System.ComponentModel.Design.CollectionEditor

            Public Sub New(ByVal type As System.Type)
                MyBase.New(type)
            End Sub

            Protected Overrides Function CreateNewItemTypes() As System.Type()
                ' An upper bound of 10 gives eleven slots, one for each type assigned below;
                ' adding a new item type means raising the bound.
                Dim types(10) As Type
                types(0) = GetType(FdSqlFilterItemEqual)
                types(1) = GetType(FdSqlFilterItemBegin)
                types(2) = GetType(FdSqlFilterItemEnd)
                types(3) = GetType(FdSqlFilterItemContent)
                types(4) = GetType(FdSqlFilterItemFromTo)
                types(5) = GetType(FdSqlFilterItemCondition)
                types(6) = GetType(FdSqlFilterItemStatement)
                types(7) = GetType(FdSqlFilterItemGreater)
                types(8) = GetType(FdSqlFilterItemGreaterEqual)
                types(9) = GetType(FdSqlFilterItemLess)
                types(10) = GetType(FdSqlFilterItemLessEqual)

                'Return the array of types you created.
                Return types
            End Function

        End Class


    End Class
End Namespace
