' A Windows Forms user control that shows a titled, checkable ListView and, below it, optional
' "select all", "select none" and delete buttons. The layout is worked out in SetBoundsCore, and
' each designer property setter calls it again. Check changes go through the ItemCheck handler,
' which updates which buttons are enabled, sets modificato and raises FdItemCheck. Bulk changes
' must be wrapped in FdInizioOperazioniSuItems and then FdFineOperazioniSuItems, which detach and
' reattach that handler. Mouse movement over the list shows a cell's text as a tooltip when the
' text is wider than its column.
Imports System.Drawing
Imports System.Windows.Forms

Public Class FdFiltriControl

    ''' <summary>
    ''' Raised once for each user check change, with the item and its new state. Because newValue is
    ''' ByRef and the caller passes e.NewValue, Visual Basic copies a handler's change back into the
    ''' event args, so a handler can override the outcome. The bulk select buttons raise it only
    ''' once, with sender Nothing.
    ''' </summary>
    Public Event FdItemCheck(ByVal sender As ListViewItem, ByRef newValue As CheckState)

    ''' <summary>
    ''' Records whether a bulk operation is open (Inizio) or closed (Fine), so that unpaired begin
    ''' and end calls can be reported.
    ''' </summary>
    Private utilizzabile As UtilizzabileEnum = UtilizzabileEnum.Start
    ''' <summary>
    ''' Set to True by any check change, select-all, select-none or delete-free bulk action in this
    ''' class, and never reset here. Callers read and clear it.
    ''' </summary>
    Public modificato As Boolean = False
    ''' <summary>
    ''' Starts as True, so the event-based button update counts zero checked items until the first
    ''' OnVisibleChanged has finished and cleared this flag.
    ''' </summary>
    Private _isVisibleChanging As Boolean = True
    Enum UtilizzabileEnum
        Start = 0
        Inizio = 1
        Fine = 2
    End Enum

    Enum BottoniAVideo
        NessunBottone = 0
        SoloBottoneTutti = 1
        SoloBottoneNessuno = 2
        EntrambiBottoni = 3
    End Enum

    Private bottoni As BottoniAVideo = BottoniAVideo.EntrambiBottoni

    Private _toolTipHide As Boolean
    ''' <summary>
    ''' The last cell that had a tooltip. -1 and the placeholder text mean "no cell", so the next
    ''' hit on any item counts as a new cell.
    ''' </summary>
    Private _tooltipRigaPrecedente As Integer = -1
    Private _tooltipColonnaPrecedente As Integer = -1
    Private _tooltipTestoPrecedente As String = "zzzAAAzzz"
    Private tltMain As New ToolTip

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetLabel() As String
        Get
            Return Me.lblTitolo.Text
        End Get
    End Property
    ''' <summary>
    ''' Changing the title text runs the layout again, so the list and buttons are placed to match
    ''' the current label.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdSetLabel() As String
        Get
            Return Me.lblTitolo.Text
        End Get
        Set(ByVal value As String)
            Me.lblTitolo.Text = value
            SetBoundsCore(MyBase.Location.X, MyBase.Location.Y, MyBase.Width, MyBase.Height, BoundsSpecified.All)
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property FdGetListView() As ListView
        Get
            Return Me.lsvElenco
        End Get
        Set(ByVal value As ListView)
            value = Me.lsvElenco
        End Set
    End Property


    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Show button 'Cancella'")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdShowButtonDelete() As Boolean
        Get
            Return Me.btnCancella.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.btnCancella.Visible = value
            SetBoundsCore(MyBase.Location.X, MyBase.Location.Y, MyBase.Width, MyBase.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Hide title label")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdHideLabel() As Boolean
        Get
            ' A hidden label is stored as a height of 0. Showing it sets the height back to a
            ' fixed 15 pixels, not to any earlier height.
            If Me.lblTitolo.Height = 0 Then Return True Else Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                Me.lblTitolo.Height = 0
            Else
                Me.lblTitolo.Height = 15
            End If
            SetBoundsCore(MyBase.Location.X, MyBase.Location.Y, MyBase.Width, MyBase.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Show/Hide Buttons")> _
    <System.ComponentModel.DefaultValue(BottoniAVideo.EntrambiBottoni)> _
    Public Property FdShowButtons() As BottoniAVideo
        Get
            Return bottoni
        End Get
        Set(ByVal value As BottoniAVideo)
            bottoni = value
            SetBoundsCore(MyBase.Location.X, MyBase.Location.Y, MyBase.Width, MyBase.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Hide ToolTip")> _
    Public Property FdToolTipHide() As Boolean
        Get
            Return _toolTipHide
        End Get
        Set(ByVal value As Boolean)
            _toolTipHide = value
            SetBoundsCore(MyBase.Location.X, MyBase.Location.Y, MyBase.Width, MyBase.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Listview Column Header Style")> _
    <System.ComponentModel.DefaultValue(ColumnHeaderStyle.Clickable)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdListviewColumnHeaderStyle() As ColumnHeaderStyle
        Get
            Return Me.lsvElenco.HeaderStyle
        End Get
        Set(ByVal value As ColumnHeaderStyle)
            Me.lsvElenco.HeaderStyle = value
            SetBoundsCore(MyBase.Location.X, MyBase.Location.Y, MyBase.Width, MyBase.Height, BoundsSpecified.All)
        End Set
    End Property


    ''' <summary>
    ''' Lays out the label, list and buttons inside the requested bounds. Every property setter
    ''' calls this with the current bounds, so changing a property moves the controls at once. The
    ''' height is at least 80, or at least 58 when the label is hidden and there are no selection
    ''' buttons. The width is at least 100.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' 1 only when both the label and the selection buttons are hidden. In that case less space
        ' is needed, so the smaller minimum height is allowed.
        Dim nascondiLbl As Integer = (If(Me.FdHideLabel = True AndAlso Me.FdShowButtons = BottoniAVideo.NessunBottone, 1, 0))
        If nascondiLbl = 0 Then
            height = Math.Max(80, height)
        Else
            height = Math.Max(58, height)
        End If

        width = Math.Max(100, width)
        MyBase.SetBoundsCore(x, y, width, height, specified)

        ' The list fills everything under the label. It keeps one button-row height free at the
        ' bottom unless there are no selection buttons and the delete button is hidden.
        If Me.FdShowButtons = BottoniAVideo.NessunBottone AndAlso btnCancella.Visible = False Then
            Me.lsvElenco.SetBounds(0, Me.lblTitolo.Size.Height, width, height - Me.lblTitolo.Size.Height)
        Else
            Me.lsvElenco.SetBounds(0, Me.lblTitolo.Size.Height, width, height - Me.lblTitolo.Size.Height - Me.btnSelezionaTutti.Height)
        End If

        ' When the delete button is visible it takes the right third. Example: width 300 gives
        ' selection buttons 200 pixels wide in total, so in EntrambiBottoni mode each is 100 wide
        ' at x 0 and x 100, and the delete button sits at x 200 with width 100.
        Dim larghezzaBottoni As Integer = width
        If btnCancella.Visible = True Then
            larghezzaBottoni = width * 2 / 3
        End If
        If Me.FdShowButtons = BottoniAVideo.SoloBottoneTutti Then
            Me.btnSelezionaTutti.Visible = True
            Me.btnSelezionaNessuno.Visible = False
            Me.btnSelezionaTutti.SetBounds(0, Me.lblTitolo.Size.Height + Me.lsvElenco.Height, larghezzaBottoni, Me.btnSelezionaTutti.Height)
        ElseIf Me.FdShowButtons = BottoniAVideo.SoloBottoneNessuno Then
            Me.btnSelezionaTutti.Visible = False
            Me.btnSelezionaNessuno.Visible = True
            Me.btnSelezionaNessuno.SetBounds(0, Me.lblTitolo.Size.Height + Me.lsvElenco.Height, larghezzaBottoni, Me.btnSelezionaNessuno.Height)
        ElseIf Me.FdShowButtons = BottoniAVideo.EntrambiBottoni Then
            Me.btnSelezionaTutti.Visible = True
            Me.btnSelezionaNessuno.Visible = True
            ' In this mode the buttons are placed from the bottom edge, height minus button
            ' height. The single-button modes place them right under the list instead.
            Me.btnSelezionaTutti.SetBounds(0, height - Me.btnSelezionaTutti.Height, larghezzaBottoni / 2, Me.btnSelezionaTutti.Height)
            Me.btnSelezionaNessuno.SetBounds(larghezzaBottoni / 2, height - Me.btnSelezionaNessuno.Height, larghezzaBottoni / 2, Me.btnSelezionaNessuno.Height)
        Else
            Me.btnSelezionaTutti.Visible = False
            Me.btnSelezionaNessuno.Visible = False
        End If

        If btnCancella.Visible = True Then
            ' With no selection buttons the delete button takes the full width of the bottom row.
            If Me.FdShowButtons = BottoniAVideo.NessunBottone Then
                btnCancella.SetBounds(0, height - Me.btnSelezionaNessuno.Height, width, Me.btnSelezionaNessuno.Height)
            Else
                btnCancella.SetBounds(width * 2 / 3, height - Me.btnSelezionaNessuno.Height, width / 3, Me.btnSelezionaNessuno.Height)
            End If
        End If

    End Sub

    ''' <summary>
    ''' ItemCheck fires before the item's state changes, so CheckedItems still shows the old state
    ''' here. That is why the button update is given the event args, so it can correct the count.
    ''' </summary>
    Private Sub lstView_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvElenco.ItemCheck
        Me.FdAggiornaBottoni(e)
        modificato = True
        ' Passing the property e.NewValue ByRef lets a FdItemCheck handler change the check result
        ' that the ListView applies.
        RaiseEvent FdItemCheck(Me.lsvElenco.Items(e.Index), e.NewValue)
    End Sub

    ''' <summary>
    ''' Opens a bulk change. Removing the ItemCheck handler stops per-item button updates and
    ''' events, and BeginUpdate stops repaints, until FdFineOperazioniSuItems is called.
    ''' </summary>
    Public Sub FdInizioOperazioniSuItems()
        ' A second begin without an end is reported through the error box, but the code still goes
        ' on and opens the operation again.
        If utilizzabile = UtilizzabileEnum.Inizio Then MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("inizio op doppio"), True)

        utilizzabile = UtilizzabileEnum.Inizio
        RemoveHandler lsvElenco.ItemCheck, AddressOf Me.lstView_ItemCheck
        Me.lsvElenco.BeginUpdate()
    End Sub
    ''' <summary>
    ''' Closes a bulk change. It ends the suspended drawing, reattaches the ItemCheck handler, and
    ''' then works out the button states once from the final checked items.
    ''' </summary>
    Public Sub FdFineOperazioniSuItems()
        If utilizzabile <> UtilizzabileEnum.Inizio Then MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Fine op senza inizio"), True)

        utilizzabile = UtilizzabileEnum.Fine
        lsvElenco.EndUpdate()
        AddHandler lsvElenco.ItemCheck, AddressOf Me.lstView_ItemCheck
        FdAggiornaBottoni()
    End Sub

    ''' <summary>
    ''' Runs the same code as the button click, including one FdItemCheck event with sender Nothing.
    ''' The click handler does not use its arguments, so passing Nothing is fine.
    ''' </summary>
    Public Sub FdSelezionaTutti()
        Me.btnSelezionaTutti_Click(Nothing, Nothing)
    End Sub

    Public Sub FdSelezionaNessuno()
        Me.btnSelezionaNessuno_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' cancella tutte le voci nella lista disabilitando il parametro
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FdDisabilita()
        ' Empties the list and hides the column headers. The columns themselves stay in place.
        lsvElenco.Items.Clear()
        lsvElenco.HeaderStyle = ColumnHeaderStyle.None
    End Sub

    ''' <summary>
    ''' Enables buttons from the real checked count. An empty list disables both buttons. None
    ''' checked enables only "all". All checked enables only "none". Anything in between enables
    ''' both.
    ''' </summary>
    Public Sub FdAggiornaBottoni()
        If Me.lsvElenco.Items.Count = 0 Then
            btnSelezionaNessuno.Enabled = False
            btnSelezionaTutti.Enabled = False

        Else
            If Me.lsvElenco.CheckedItems.Count = 0 Then
                btnSelezionaNessuno.Enabled = False
                btnSelezionaTutti.Enabled = True

            Else
                If Me.lsvElenco.CheckedItems.Count = Me.lsvElenco.Items.Count Then
                    btnSelezionaNessuno.Enabled = True
                    btnSelezionaTutti.Enabled = False
                Else
                    btnSelezionaNessuno.Enabled = True
                    btnSelezionaTutti.Enabled = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The same rules as the public overload, but it uses a count that is expected after the
    ''' pending ItemCheck. The current value is Checked means one fewer checked item, and any other
    ''' value means one more.
    ''' </summary>
    Private Sub FdAggiornaBottoni(ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        Dim count As Integer

        ' When e is Nothing, or while the visible state is changing or has never changed, count
        ' stays 0. The buttons then act as if nothing were checked.
        If e IsNot Nothing AndAlso _isVisibleChanging = False Then

            Try
                If e.CurrentValue = CheckState.Checked Then
                    count = lsvElenco.CheckedItems.Count - 1
                Else
                    count = lsvElenco.CheckedItems.Count + 1
                End If
            Catch ex As Exception
                ' Any error while reading the checked items falls back to the "none checked" case.
                count = 0
            End Try
        End If

        If Me.lsvElenco.Items.Count = 0 Then
            btnSelezionaNessuno.Enabled = False
            btnSelezionaTutti.Enabled = False

        Else
            ' Example: with 5 items and 4 checked, checking an unchecked item gives count 5. That
            ' equals Items.Count, so "all" is disabled and "none" is enabled.
            If count = 0 Then
                btnSelezionaNessuno.Enabled = False
                btnSelezionaTutti.Enabled = True

            Else
                If count = Me.lsvElenco.Items.Count Then
                    btnSelezionaNessuno.Enabled = True
                    btnSelezionaTutti.Enabled = False
                Else
                    btnSelezionaNessuno.Enabled = True
                    btnSelezionaTutti.Enabled = True
                End If


            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks every item inside a bulk operation, so no per-item events are raised. The closing
    ''' call then updates the buttons, and one FdItemCheck event reports the whole change. Because
    ''' the value passed is a constant, a handler's change to newValue has no effect here.
    ''' </summary>
    Private Sub btnSelezionaTutti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelezionaTutti.Click
        FdInizioOperazioniSuItems()

        For i As Integer = 0 To Me.lsvElenco.Items.Count - 1
            Me.lsvElenco.Items.Item(i).Checked = True
        Next

        FdFineOperazioniSuItems()

        modificato = True
        ' sender is Nothing because the change covers every item.
        RaiseEvent FdItemCheck(Nothing, CheckState.Checked)
    End Sub

    Private Sub btnSelezionaNessuno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelezionaNessuno.Click
        FdInizioOperazioniSuItems()

        For i As Integer = 0 To Me.lsvElenco.Items.Count - 1
            Me.lsvElenco.Items.Item(i).Checked = False
        Next

        FdFineOperazioniSuItems()

        modificato = True
        RaiseEvent FdItemCheck(Nothing, CheckState.Unchecked)
    End Sub

    ''' <summary>
    ''' Removes the checked items, or every item when none are checked. With an empty list it does
    ''' nothing.
    ''' </summary>
    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        If lsvElenco.Items.Count > 0 Then
            If lsvElenco.CheckedItems.Count > 0 Then
                ' Works from the last checked item to the first, because each Remove makes
                ' CheckedItems shorter and would move the later indexes.
                For i As Integer = lsvElenco.CheckedItems.Count - 1 To 0 Step -1
                    lsvElenco.CheckedItems(i).Remove()
                Next
            Else
                lsvElenco.Items.Clear()
            End If
            FdAggiornaBottoni()
        End If
    End Sub

    ''' <summary>
    ''' Marks the time while the base class handles the visibility change. From the second
    ''' visibility change on, ItemCheck events outside it use the corrected count.
    ''' </summary>
    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        _isVisibleChanging = True

        MyBase.OnVisibleChanged(e)

        _isVisibleChanging = False
    End Sub

    ''' <summary>
    ''' Sets the first button states from whatever items exist when the control loads.
    ''' </summary>
    Private Sub FdFiltriControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FdAggiornaBottoni()
    End Sub

    ''' <summary>
    ''' Adds one row for each entry of colonna1 and adds to any existing items rather than replacing
    ''' them. Each optional array gives the next subitem for the same index. A length that differs
    ''' from colonna1 is reported through MsgBox_Fatto.Stop before the loop runs.
    ''' </summary>
    Public Sub FdFillElenco(ByVal checkAll As Boolean, ByVal colonna1() As String, Optional ByVal colonna2() As String = Nothing, _
                           Optional ByVal colonna3() As String = Nothing, Optional ByVal colonna4() As String = Nothing, _
                           Optional ByVal colonna5() As String = Nothing)

        If colonna1.Length < 0 Then MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & _
                                                       Traduci("la lunghezza della colonna1 è minore di 0"), True)
        If colonna2 IsNot Nothing AndAlso colonna2.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & _
                                                       Traduci("la colonna2 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If colonna3 IsNot Nothing AndAlso colonna3.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & _
                                                       Traduci("la colonna3 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If colonna4 IsNot Nothing AndAlso colonna4.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & _
                                                       Traduci("la colonna4 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If colonna5 IsNot Nothing AndAlso colonna5.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & _
                                                       Traduci("la colonna5 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)


        ' Columns that are Nothing are skipped, not left as gaps. Passing colonna3 with colonna2
        ' Nothing puts colonna3's values in the second column.
        For i As Integer = 0 To colonna1.Length - 1
            Dim item As New ListViewItem(colonna1(i))
            If colonna2 IsNot Nothing Then item.SubItems.Add(colonna2(i))
            If colonna3 IsNot Nothing Then item.SubItems.Add(colonna3(i))
            If colonna4 IsNot Nothing Then item.SubItems.Add(colonna4(i))
            If colonna5 IsNot Nothing Then item.SubItems.Add(colonna5(i))
            ' Checked is set before the item is added to the list. Buttons are not refreshed here,
            ' but FdFineOperazioniSuItems refreshes them when the fill is wrapped in the
            ' Inizio/Fine pair.
            If checkAll Then item.Checked = True
            lsvElenco.Items.Add(item)
        Next

    End Sub

    ''' <summary>
    ''' Shows a tooltip with the full text of the cell under the pointer when that text is wider
    ''' than its column. Any error is swallowed, so a failed hit test simply shows no tooltip.
    ''' </summary>
    Private Sub lsvSearchResults_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lsvElenco.MouseMove


        ' Raises this control's own MouseMove, using the list's coordinates.
        MyBase.OnMouseMove(e)

        If _toolTipHide = True Then Exit Sub

        Try
            ImpostaRigaColonna(e.X, e.Y, False)

            Dim itemTextExceed As Boolean = False
            Dim rowItem As ListViewItem = Nothing

            Dim fhti As Vellelio.UI.FdListView.FdHitTestInfo = Vellelio.UI.FdListView.FdHitTest(Me.lsvElenco, e.X, e.Y)

            If fhti.OnItem Then
                rowItem = Me.lsvElenco.Items(fhti.Row)
                Dim column As ColumnHeader = Me.lsvElenco.Columns(fhti.Column)
                itemTextExceed = Vellelio.UI.FdListView.FdIsTextExceedColumnWidth(rowItem, column)
            End If

            If itemTextExceed Then
                ' The tooltip is set only when the row, column or text differs from the last cell.
                ' This stops SetToolTip from being called on every pixel of movement inside the
                ' same cell.
                If _tooltipTestoPrecedente <> rowItem.SubItems(fhti.Column).Text Or _
                    _tooltipRigaPrecedente <> fhti.Row Or _
                    _tooltipColonnaPrecedente <> fhti.Column Then

                    tltMain.SetToolTip(Me.lsvElenco, rowItem.SubItems(fhti.Column).Text)
                End If
            Else
                ' The pointer is over a cell whose text fits, or over no item, so every tooltip is
                ' cleared.
                tltMain.RemoveAll()
            End If

            If fhti.OnItem Then
                _tooltipRigaPrecedente = fhti.Row
                _tooltipColonnaPrecedente = fhti.Column
                _tooltipTestoPrecedente = rowItem.SubItems(fhti.Column).Text
            Else
                ' Resets to the "no cell" values so that going back to the same cell later counts
                ' as a change.
                _tooltipRigaPrecedente = -1
                _tooltipColonnaPrecedente = -1
                _tooltipTestoPrecedente = "zzzAAAzzz"
            End If

        Catch ex As Exception
        End Try
    End Sub

#Region "TOOLTIP SU CELLA"
    ''' <summary>
    ''' The last row, column index and column header text found under the pointer. The MouseDown set
    ''' changes only when ImpostaRigaColonna is called with mouseDown True; the MouseMove handler
    ''' passes False.
    ''' </summary>
    Private _ultimaRigaMouseMove As Integer = -1
    Private _ultimaRigaMouseDown As Integer = -1
    Private _ultimaColonnaMouseMove As Integer = -1
    Private _ultimaColonnaMouseDown As Integer = -1
    Private _ultimoNomeColonnaMouseMove As String = ""
    Private _ultimoNomeColonnaMouseDown As String = ""
    ''' <summary>
    ''' Finds the cell under a point and stores it in the fields above. The move fields are reset to
    ''' -1 and empty on every call, so they describe only the latest point.
    ''' </summary>
    Private Sub ImpostaRigaColonna(ByVal x As Integer, ByVal y As Integer, ByVal mouseDown As Boolean)
        Try
            Dim fhti As Vellelio.UI.FdListView.FdHitTestInfo = Vellelio.UI.FdListView.FdHitTest(Me.lsvElenco, x, y)
            ' When the hit test returns column 0, it tries again along the same row from x 2 to
            ' 100, up to 99 tries, and keeps the first result that lands on an item. This lets a
            ' point in the left edge area still resolve to its row.
            If fhti.Column = 0 Then
                Dim xNew As Integer = 2
                While xNew <= 100
                    fhti = Vellelio.UI.FdListView.FdHitTest(Me.lsvElenco, xNew, y)
                    If fhti.OnItem Then Exit While
                    xNew += 1
                End While
            End If

            _ultimaRigaMouseMove = -1
            _ultimaColonnaMouseMove = -1
            _ultimoNomeColonnaMouseMove = String.Empty
            If fhti.OnItem Then
                _ultimaRigaMouseMove = fhti.Row
                _ultimaColonnaMouseMove = fhti.Column
                _ultimoNomeColonnaMouseMove = Me.lsvElenco.Columns(fhti.Column).Text
                If mouseDown Then
                    _ultimaRigaMouseDown = fhti.Row
                    _ultimaColonnaMouseDown = fhti.Column
                    _ultimoNomeColonnaMouseDown = Me.lsvElenco.Columns(fhti.Column).Text
                End If
            End If
            fhti = Nothing
        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
