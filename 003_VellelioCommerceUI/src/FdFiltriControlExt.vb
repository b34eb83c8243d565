' Shows a checkable list (lsvElenco) under a title label (lblTitolo), with optional "all", "none"
' and delete buttons laid out beneath it. SetBoundsCore recomputes that layout, and layout-related
' property setters call it with the current bounds. The ItemCheck handler keeps the buttons'
' Enabled state, the modificato flag and the error back color in step with the ticks, then
' re-raises the change as FdItemCheck or FdItemCheck_NoMultiSelect. Bulk check changes are wrapped
' by FdInizioOperazioniSuItems and FdFineOperazioniSuItems, which detach that handler, then
' reattach it and refresh the buttons. The shared FdCheck_MustBeChecked walks a form's panels and
' group boxes, warning about and coloring the first control that needs a tick but has none.
Imports Vellelio.UI

Partial Public Class FdFiltriControlExt
    Inherits System.Windows.Forms.UserControl

#Region " FIELDS "
    ''' <summary>
    ''' Set to True on every single tick and every bulk select or unselect; nothing in this class
    ''' sets it back to False, so callers clear it themselves.
    ''' </summary>
    Public modificato As Boolean = False
    ''' <summary>
    ''' Starts True and is False after the first OnVisibleChanged; FdAggiornaBottoni(e) predicts the
    ''' checked count only while it is False.
    ''' </summary>
    Dim _isVisibleChanging As Boolean = True
    ''' <summary>
    ''' Custom warning text for FdCheck_MustBeChecked_Control; when empty, a default message built
    ''' from the title label is shown instead.
    ''' </summary>
    Dim _errortText As String = ""
    ''' <summary>
    ''' Normal list color, put back when a required list gets a tick or passes the check; the error
    ''' color below is applied when a required list has none.
    ''' </summary>
    Dim _listViewBackColor As Color = SystemColors.Window
    Dim _listViewBackColorError As Color = Color.OrangeRed
    ''' <summary>
    ''' Selects which of the two select buttons SetBoundsCore shows and how it sizes them.
    ''' </summary>
    Dim bottoni As BottoniAVideoEnum = BottoniAVideoEnum.EntrambiBottoni
    Dim _toolTipHide As Boolean
    Dim _multiSelect As Boolean = True
    ''' <summary>
    ''' When True, FdCheck_MustBeChecked treats this list as invalid while it has no checked items.
    ''' </summary>
    Dim _mustBeChecked As Boolean = True

    'Tooltip
    Private _tooltipRigaPrecedente As Integer = -1
    ''' <summary>
    ''' Row, column and text of the last hovered cell; the -1 values and the sentinel text mean "no
    ''' cell", so the first cell hovered afterwards always differs and gets its tooltip set.
    ''' </summary>
    Private _tooltipColonnaPrecedente As Integer = -1
    Private _tooltipTestoPrecedente As String = "zzzAAAzzz"
    Private tltMain As New ToolTip

    'ToolTip e ContextMenu (rowset, col) e (rowset2, col2)
    Private _ultimaRigaMouseMove As Integer = -1
    ''' <summary>
    ''' Row, column index and header text last resolved by ImpostaRigaColonna; the MouseDown trio is
    ''' written only when that method is called with mouseDown True.
    ''' </summary>
    Private _ultimaRigaMouseDown As Integer = -1
    Private _ultimaColonnaMouseMove As Integer = -1
    Private _ultimaColonnaMouseDown As Integer = -1
    Private _ultimoNomeColonnaMouseMove As String = ""
    Private _ultimoNomeColonnaMouseDown As String = ""
#End Region

#Region " INITIALIZE "
    Public Sub New()

        ' Chiamata richiesta da Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region " EVENTS "
    ''' <summary>
    ''' Raised for a single tick in multi-select mode, and by the bulk buttons with Nothing as
    ''' sender. Because the handler passes e.NewValue ByRef, a subscriber that changes newValue
    ''' changes the check state the ListView applies.
    ''' </summary>
    Public Shadows Event FdItemCheck(ByVal sender As ListViewItem, ByRef newValue As CheckState)
    ''' <summary>
    ''' Raised instead of FdItemCheck in single-select mode, after every other tick has been
    ''' cleared.
    ''' </summary>
    Public Shadows Event FdItemCheck_NoMultiSelect(ByVal sender As ListViewItem, ByRef newValue As CheckState)
#End Region

#Region " PUBLIC PROPERTIES "
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetLabel() As String
        Get
            Return lblTitolo.Text
        End Get
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdSetLabel() As String
        Get
            Return lblTitolo.Text
        End Get
        Set(ByVal value As String)
            lblTitolo.Text = value
            ' In the designer, a repaint makes the new title show at once.
            If Me.DesignMode Then : Me.Invalidate(True) : End If
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdSetErrorText() As String
        Get
            Return _errortText
        End Get
        Set(ByVal value As String)
            _errortText = value
        End Set
    End Property

    <System.ComponentModel.Description("Colore di sfondo del ListView")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdListViewBackColor() As System.Drawing.Color
        Get
            Return _listViewBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _listViewBackColor = value
            ' The runtime color changes at once; the error color set by the validation check stays
            ' until a tick or a passing check restores this value.
            lsvElenco.BackColor = value
            If Me.DesignMode Then
                lsvElenco.BackColor = value
                Me.Invalidate(True)
            End If
        End Set
    End Property

    <System.ComponentModel.Description("Colore di sfondo del ListView in caso di errori")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdListViewBackColorError() As System.Drawing.Color
        Get
            Return _listViewBackColorError
        End Get
        Set(ByVal value As System.Drawing.Color)
            _listViewBackColorError = value
            If Me.DesignMode Then : Me.Invalidate(True) : End If
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdGetListView() As ListView
        Get
            Return lsvElenco
        End Get
        Set(ByVal value As ListView)
            value = lsvElenco
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Show button 'Cancella'")> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdShowButtonDelete() As Boolean
        Get
            Return btnCancella.Visible
        End Get
        Set(ByVal value As Boolean)
            btnCancella.Visible = value
            ' Re-running the layout with unchanged bounds lets the list grow into, or give up, the
            ' row the delete button uses.
            SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Description("Hide title label")> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdHideLabel() As Boolean
        Get
            ' The label height doubles as the hidden flag: 0 means hidden, any other height means
            ' shown.
            If Me.lblTitolo.Height = 0 Then Return True Else Return False
        End Get
        Set(ByVal value As Boolean)
            ' SetBoundsCore uses lblTitolo.Size.Height as the list's top offset, so 0 lets the
            ' list start at the top edge and 15 puts it back below the title.
            If value = True Then Me.lblTitolo.Height = 0 Else Me.lblTitolo.Height = 15
            SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Show/Hide Buttons")> _
    Public Property FdShowButtons() As BottoniAVideoEnum
        Get
            Return bottoni
        End Get
        Set(ByVal value As BottoniAVideoEnum)
            bottoni = value
            ' Button visibility and the list height both depend on this value, so the layout is
            ' rebuilt right away.
            SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Hide ToolTip")> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdToolTipHide() As Boolean
        Get
            Return _toolTipHide
        End Get
        Set(ByVal value As Boolean)
            _toolTipHide = value
            SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Listview Column Header Style")> _
    <System.ComponentModel.DefaultValue(ColumnHeaderStyle.Nonclickable)> _
    <System.ComponentModel.Category("Vellelio")> _
    Public Property FdListviewColumnHeaderStyle() As ColumnHeaderStyle
        Get
            Return lsvElenco.HeaderStyle
        End Get
        Set(ByVal value As ColumnHeaderStyle)
            lsvElenco.HeaderStyle = value
            SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property FdMultiSelect() As Boolean
        Get
            Return _multiSelect
        End Get
        Set(ByVal value As Boolean)
            _multiSelect = value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property FdMustBeChecked() As Boolean
        Get
            Return _mustBeChecked
        End Get
        Set(ByVal value As Boolean)
            _mustBeChecked = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Places the list below the label and the buttons in one row at the bottom, using the width
    ''' and height passed in. Example: width 300, height 200, label 15, buttons 23, EntrambiBottoni
    ''' with delete shown gives the list (0,15,300,162), a button row 200 wide, "all" at
    ''' (0,177,100,23), "none" at (100,177,100,23) and delete at (200,177,100,23).
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' The base call sets this control's own bounds first; the children are then sized from the
        ' parameters, not from Me.Width and Me.Height.
        MyBase.SetBoundsCore(x, y, width, height, specified)
        Dim larghezzaBottoni As Integer

        ' The list takes the full height below the label only when neither a select button nor the
        ' delete button is shown; otherwise one button height is kept free.
        If FdShowButtons = BottoniAVideoEnum.NessunBottone AndAlso Not btnCancella.Visible Then
            lsvElenco.SetBounds(0, lblTitolo.Size.Height, width, height - lblTitolo.Size.Height)
        Else
            lsvElenco.SetBounds(0, lblTitolo.Size.Height, width, height - lblTitolo.Size.Height - btnSelezionaTutti.Height)
        End If

        larghezzaBottoni = width
        ' With delete shown, the select buttons share the left two-thirds and delete takes the
        ' right third.
        If btnCancella.Visible Then larghezzaBottoni = CInt(width * 2 / 3)

        ' A lone select button is placed directly under the list, using the list's height; with
        ' both buttons, the row is anchored to the bottom edge instead.
        If FdShowButtons = BottoniAVideoEnum.SoloBottoneTutti Then
            btnSelezionaTutti.Visible = True
            btnSelezionaNessuno.Visible = False
            btnSelezionaTutti.SetBounds(0, lblTitolo.Size.Height + lsvElenco.Height, larghezzaBottoni, btnSelezionaTutti.Height)
        ElseIf FdShowButtons = BottoniAVideoEnum.SoloBottoneNessuno Then
            btnSelezionaTutti.Visible = False
            btnSelezionaNessuno.Visible = True
            btnSelezionaNessuno.SetBounds(0, lblTitolo.Size.Height + lsvElenco.Height, larghezzaBottoni, btnSelezionaNessuno.Height)
        ElseIf FdShowButtons = BottoniAVideoEnum.EntrambiBottoni Then
            btnSelezionaTutti.Visible = True
            btnSelezionaNessuno.Visible = True
            btnSelezionaTutti.SetBounds(0, height - btnSelezionaTutti.Height, CInt(larghezzaBottoni / 2), btnSelezionaTutti.Height)
            btnSelezionaNessuno.SetBounds(CInt(larghezzaBottoni / 2), height - btnSelezionaNessuno.Height, CInt(larghezzaBottoni / 2), btnSelezionaNessuno.Height)
        Else
            btnSelezionaTutti.Visible = False
            btnSelezionaNessuno.Visible = False
        End If

        If btnCancella.Visible Then
            ' Delete alone fills the whole row. The row height is taken from btnSelezionaNessuno
            ' even when that button is hidden.
            If FdShowButtons = BottoniAVideoEnum.NessunBottone Then
                btnCancella.SetBounds(0, height - btnSelezionaNessuno.Height, width, btnSelezionaNessuno.Height)
            Else
                btnCancella.SetBounds(CInt(width * 2 / 3), height - btnSelezionaNessuno.Height, CInt(width / 3), btnSelezionaNessuno.Height)
            End If
        End If
    End Sub

#Region " HELPERS FUNCTIONS FORM DESIGNER "
    ''' <summary>
    ''' Sets the first Enabled state of the buttons for items added before the control is shown.
    ''' </summary>
    Private Sub FdFiltriControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FdAggiornaBottoni()
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the item's state changes, so CheckedItems still shows the old ticks;
    ''' that is why FdAggiornaBottoni(e) predicts the new count. In single-select mode,
    ''' FdSelezionaNessuno first unticks everything with this handler detached, then the pending
    ''' tick lands as the only one.
    ''' </summary>
    Private Sub lsvElenco_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvElenco.ItemCheck
        If _multiSelect Then
            FdAggiornaBottoni(e)
            modificato = True
            RaiseEvent FdItemCheck(lsvElenco.Items(e.Index), e.NewValue)
        Else
            modificato = True
            FdSelezionaNessuno()
            RaiseEvent FdItemCheck_NoMultiSelect(lsvElenco.Items(e.Index), e.NewValue)
        End If

        ' Only a new tick clears the error color; unticking the last item does not bring it back,
        ' which is left to FdCheck_MustBeChecked.
        If _mustBeChecked Then
            If e.NewValue = CheckState.Checked Then
                lsvElenco.BackColor = _listViewBackColor
            End If
        End If

    End Sub

    Private Sub lsvElenco_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsvElenco.SelectedIndexChanged
        ' Selecting a row also ticks the first selected item, which fires ItemCheck and runs the
        ' handler above.
        If lsvElenco.SelectedIndices.Count <> 0 Then lsvElenco.Items(lsvElenco.SelectedIndices(0)).Checked() = True
    End Sub

    ''' <summary>
    ''' State of the bulk-update bracket: Start before the first use, Inizio inside it, Fine after
    ''' it has closed.
    ''' </summary>
    Enum UtilizzabileEnum
        Start
        Inizio
        Fine
    End Enum
    Private utilizzabile As UtilizzabileEnum = UtilizzabileEnum.Start
    ''' <summary>
    ''' Layout choice read by SetBoundsCore through FdShowButtons.
    ''' </summary>
    Enum BottoniAVideoEnum
        NessunBottone
        SoloBottoneTutti
        SoloBottoneNessuno
        EntrambiBottoni
    End Enum
    ''' <summary>
    ''' Chooses FdInitialize's look: column view without a title, or a boxed, colored title without
    ''' column headers.
    ''' </summary>
    Enum StyleEnum
        VisualizzaTitolo
        VisualizzaColonne
    End Enum

    'Inizio update al volo
    Public Sub FdInizioOperazioniSuItems()
        ' A second opening without a close is reported through MsgBox_Fatto.Error. Detaching the
        ' ItemCheck handler means per-item check changes neither raise events nor set modificato,
        ' and BeginUpdate holds repainting until the matching close.
        If utilizzabile = UtilizzabileEnum.Inizio Then MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("inizio op doppio"), True)
        utilizzabile = UtilizzabileEnum.Inizio
        RemoveHandler lsvElenco.ItemCheck, AddressOf lsvElenco_ItemCheck
        lsvElenco.BeginUpdate()
    End Sub

    'Fine update al volo
    Public Sub FdFineOperazioniSuItems()
        ' Must follow a matching FdInizioOperazioniSuItems. The handler is reattached after
        ' EndUpdate, and the buttons are recomputed from the actual CheckedItems because the
        ' handler did not run during the bracket.
        If utilizzabile <> UtilizzabileEnum.Inizio Then MsgBox_Fatto.Error(Nothing, Shortcut.Traduci("Fine op senza inizio"), True)
        utilizzabile = UtilizzabileEnum.Fine
        lsvElenco.EndUpdate()
        AddHandler lsvElenco.ItemCheck, AddressOf lsvElenco_ItemCheck
        FdAggiornaBottoni()
    End Sub

    'Seleziona tutti gli items
    Public Sub FdSelezionaTutti()
        ' Runs the click handler directly, so the same bracket, modificato flag and
        ' FdItemCheck(Nothing, Checked) apply as for a user click.
        btnSelezionaTutti_Click(Nothing, Nothing)
    End Sub

    'De-seleziona tutti gli items
    Public Sub FdSelezionaNessuno()
        ' Also called by the ItemCheck handler in single-select mode, so every such tick first
        ' raises FdItemCheck(Nothing, Unchecked).
        btnSelezionaNessuno_Click(Nothing, Nothing)
    End Sub

    Public Sub FdDisabilita()
        ' Empties the list and hides its column headers; FdAggiornaBottoni is not called here, so
        ' the buttons keep their previous Enabled state until it is.
        lsvElenco.Items.Clear()
        lsvElenco.HeaderStyle = ColumnHeaderStyle.None
    End Sub

    'Aggiorna la .Enabled dei bottoni in base allo stato corrente del ListView
    Public Sub FdAggiornaBottoni()
        ' No items disables both buttons; no ticks enables only "all"; every item ticked enables
        ' only "none"; a mix enables both.
        If lsvElenco.Items.Count = 0 Then
            btnSelezionaNessuno.Enabled = False
            btnSelezionaTutti.Enabled = False
        Else
            If lsvElenco.CheckedItems.Count = 0 Then
                btnSelezionaNessuno.Enabled = False
                btnSelezionaTutti.Enabled = True
            ElseIf lsvElenco.CheckedItems.Count = lsvElenco.Items.Count Then
                btnSelezionaNessuno.Enabled = True
                btnSelezionaTutti.Enabled = False
            Else
                btnSelezionaNessuno.Enabled = True
                btnSelezionaTutti.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Overload used from ItemCheck that predicts the count after the pending change. Example: 5
    ''' items with 4 ticked, and an unticked one being ticked: CurrentValue is Unchecked, so 4+1=5
    ''' equals Items.Count and only "none" is enabled. If e is Nothing or visibility is changing,
    ''' the count stays 0 and the list is treated as having no ticks.
    ''' </summary>
    Private Sub FdAggiornaBottoni(ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        Dim checkedItems As Integer
        If Not (e Is Nothing Or _isVisibleChanging) Then
            Try
                If e.CurrentValue = CheckState.Checked Then
                    checkedItems = lsvElenco.CheckedItems.Count - 1
                Else
                    checkedItems = lsvElenco.CheckedItems.Count + 1
                End If
            Catch ex As Exception
                ' Any failure while counting falls back to 0, the "nothing ticked" button state.
                checkedItems = 0
            End Try
        End If
        If lsvElenco.Items.Count = 0 Then
            btnSelezionaNessuno.Enabled = False
            btnSelezionaTutti.Enabled = False
        Else
            If checkedItems = 0 Then
                btnSelezionaNessuno.Enabled = False
                btnSelezionaTutti.Enabled = True
            ElseIf checkedItems = lsvElenco.Items.Count Then
                btnSelezionaNessuno.Enabled = True
                btnSelezionaTutti.Enabled = False
            Else
                btnSelezionaNessuno.Enabled = True
                btnSelezionaTutti.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking inside the bracket keeps the handler from firing once per item; subscribers then get
    ''' a single FdItemCheck with a Nothing sender, which they must allow for.
    ''' </summary>
    Private Sub btnSelezionaTutti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelezionaTutti.Click
        FdInizioOperazioniSuItems()
        For i As Integer = 0 To lsvElenco.Items.Count - 1
            lsvElenco.Items(i).Checked = True
        Next
        FdFineOperazioniSuItems()
        modificato = True
        RaiseEvent FdItemCheck(Nothing, CheckState.Checked)
    End Sub

    Private Sub btnSelezionaNessuno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelezionaNessuno.Click
        FdInizioOperazioniSuItems()
        For i As Integer = 0 To lsvElenco.Items.Count - 1
            lsvElenco.Items(i).Checked = False
        Next
        FdFineOperazioniSuItems()
        modificato = True
        RaiseEvent FdItemCheck(Nothing, CheckState.Unchecked)
    End Sub


#End Region

    ''' <summary>
    ''' Nothing happens on an empty list. With ticks, only the ticked items are removed; with none,
    ''' every item is cleared.
    ''' </summary>
    Private Sub btnCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancella.Click
        If lsvElenco.Items.Count > 0 Then
            If lsvElenco.CheckedItems.Count > 0 Then
                ' Removing from the end keeps the lower indexes of the shrinking CheckedItems
                ' collection valid.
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
    ''' The flag is True only while the base class handles the visibility change, so ItemCheck
    ''' events raised in that window skip the count prediction.
    ''' </summary>
    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        _isVisibleChanging = True
        MyBase.OnVisibleChanged(e)
        _isVisibleChanging = False
    End Sub

    ''' <summary>
    ''' Returns False at the first required, unticked control found in control order, after warning
    ''' about it and coloring it; controls after it are not examined. Returns True when all controls
    ''' found pass.
    ''' </summary>
    Public Shared Function FdCheck_MustBeChecked(ByVal frm As Form) As Boolean
        Return FdCheck_MustBeChecked_Recursive(frm, frm)
    End Function
    Private Shared Function FdCheck_MustBeChecked_Recursive(ByVal cnt As Control, ByVal frm As Form) As Boolean
        For Each ctlCurr As Control In cnt.Controls
            ' Only Panel and GroupBox types, and their subclasses, are searched for nested
            ' controls; lists inside other containers, such as a TabControl, are not reached.
            If TypeOf ctlCurr Is Panel OrElse ctlCurr.GetType.IsSubclassOf(GetType(Panel)) OrElse TypeOf ctlCurr Is GroupBox OrElse ctlCurr.GetType.IsSubclassOf(GetType(GroupBox)) Then
                If Not FdCheck_MustBeChecked_Recursive(ctlCurr, frm) Then Return False
            ElseIf TypeOf ctlCurr Is FdFiltriControlExt OrElse ctlCurr.GetType.IsSubclassOf(GetType(FdFiltriControlExt)) Then
                If Not FdCheck_MustBeChecked_Control(ctlCurr, frm) Then Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' A required list with no ticks gets a warning with the custom text, or a default message
    ''' built from the title, and then the error color. A passing required list gets its normal
    ''' color back.
    ''' </summary>
    Private Shared Function FdCheck_MustBeChecked_Control(ByVal cnt As FdFiltriControlExt, ByVal frm As Form) As Boolean
        If cnt._mustBeChecked Then
            If cnt.lsvElenco.CheckedItems.Count = 0 Then
                If cnt._errortText = "" Then
                    MsgBox_Fatto.Warning(frm, "Nell'elenco" & Shortcut.TraApici(cnt.FdGetLabel, "'", "'", True) & "è obbligatorio selezionare un elemento", False)
                Else
                    MsgBox_Fatto.Warning(frm, cnt._errortText, False)
                End If
                cnt.lsvElenco.BackColor = cnt._listViewBackColorError
                Return False
            Else
                cnt.lsvElenco.BackColor = cnt._listViewBackColor
            End If
        End If
        Return True
    End Function

#Region " NEW / INIT "

    'Visualizzazione colonne
    Public Sub FdFillElenco(ByVal checkAll As Boolean, ByVal colonna1() As String, Optional ByVal colonna2() As String = Nothing, Optional ByVal colonna3() As String = Nothing, Optional ByVal colonna4() As String = Nothing, Optional ByVal colonna5() As String = Nothing)
        If colonna1.Length < 0 Then MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione") & Shortcut.TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Shortcut.Traduci("la lunghezza della colonna1 è minore di 0"), True)
        ' Each optional array that is given must have the same length as colonna1; a mismatch is
        ' reported through MsgBox_Fatto.Stop.
        If colonna2 IsNot Nothing AndAlso colonna2.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione") & Shortcut.TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Shortcut.Traduci("la colonna2 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If colonna3 IsNot Nothing AndAlso colonna3.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione") & Shortcut.TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Shortcut.Traduci("la colonna3 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If colonna4 IsNot Nothing AndAlso colonna4.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione") & Shortcut.TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Shortcut.Traduci("la colonna4 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If colonna5 IsNot Nothing AndAlso colonna5.Length <> colonna1.Length Then MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Funzione") & Shortcut.TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Shortcut.Traduci("la colonna5 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)

        Dim itm As ListViewItem

        For i As Integer = 0 To colonna1.Length - 1
            itm = New ListViewItem(colonna1(i))
            If colonna2 IsNot Nothing Then itm.SubItems.Add(colonna2(i))
            If colonna3 IsNot Nothing Then itm.SubItems.Add(colonna3(i))
            If colonna4 IsNot Nothing Then itm.SubItems.Add(colonna4(i))
            If colonna5 IsNot Nothing Then itm.SubItems.Add(colonna5(i))
            If checkAll Then itm.Checked = True
            lsvElenco.Items.Add(itm)
        Next
    End Sub

#End Region

#Region " MOUSE ENTER "
    ''' <summary>
    ''' Calling the base OnMouseMove passes moves over the list to this control's own MouseMove
    ''' subscribers, with list-relative coordinates. A tooltip is shown only when
    ''' FdListView.FdIsTextExceedColumnWidth says the hovered cell's text is wider than its column.
    ''' Any exception is swallowed.
    ''' </summary>
    Private Sub lsvSearchResults_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvElenco.MouseMove
        MyBase.OnMouseMove(e)
        If _toolTipHide Then Exit Sub

        Try
            ImpostaRigaColonna(e.X, e.Y, False)

            Dim tooltipCheck As Boolean = False
            Dim currItem As ListViewItem = Nothing
            Dim currColumn As ColumnHeader
            Dim hti As FdListView.FdHitTestInfo = FdListView.FdHitTest(lsvElenco, e.X, e.Y)
            If hti.OnItem Then
                currItem = lsvElenco.Items(hti.Row)
                currColumn = lsvElenco.Columns(hti.Column)
                tooltipCheck = FdListView.FdIsTextExceedColumnWidth(currItem, currColumn)
            End If

            If tooltipCheck Then
                ' The tooltip is set again only when the text, row or column differs from the last
                ' hovered cell, so it is not reset on every pixel of movement.
                If _tooltipTestoPrecedente <> currItem.SubItems(hti.Column).Text Or _tooltipRigaPrecedente <> hti.Row Or _tooltipColonnaPrecedente <> hti.Column Then
                    tltMain.SetToolTip(lsvElenco, currItem.SubItems(hti.Column).Text)
                End If
            Else
                tltMain.RemoveAll()
            End If
            ' Leaving the items resets the remembered cell to the sentinels, so coming back to the
            ' same overflowing cell sets its tooltip again.
            If hti.OnItem Then
                _tooltipRigaPrecedente = hti.Row
                _tooltipColonnaPrecedente = hti.Column
                _tooltipTestoPrecedente = currItem.SubItems(hti.Column).Text
            Else
                _tooltipRigaPrecedente = -1
                _tooltipColonnaPrecedente = -1
                _tooltipTestoPrecedente = "zzzAAAzzz"
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fa un hittest sulla x e sulla y e se siamo sulla colonna che contiene la descrizione (la 0) facciamo in modo che setti la riga e la colonna 
    ''' sulla prima colonna successiva col testo, utile per le descrizioni lunghissime (tipo accessori tipo indirizzo camere hotel e crociere)
    ''' NOTA: nessun gestione di mouse down qui sopra, sarà meglio farlo nel menu contestuale
    ''' </summary>
    ''' <param name="x"></param><param name="y"></param><param name="mouseDown"></param><remarks></remarks>
    Private Sub ImpostaRigaColonna(ByVal x As Integer, ByVal y As Integer, ByVal mouseDown As Boolean)
        Try
            Dim hti As FdListView.FdHitTestInfo = FdListView.FdHitTest(lsvElenco, x, y)

            ' A hit in column 0 is tested again on the same y, with x from 2 up to 100, keeping
            ' the first hit that lands on an item; if none does, the result of the test at x=100
            ' is kept.
            If hti.Column = 0 Then
                For i As Integer = 2 To 100
                    hti = FdListView.FdHitTest(lsvElenco, i, y)
                    If hti.OnItem Then Exit For
                Next
            End If

            ' Resetting before the check leaves -1 and an empty name after a miss, rather than the
            ' previous position.
            _ultimaRigaMouseMove = -1
            _ultimaColonnaMouseMove = -1
            _ultimoNomeColonnaMouseMove = String.Empty

            If hti.OnItem Then
                _ultimaRigaMouseMove = hti.Row
                _ultimaColonnaMouseMove = hti.Column
                _ultimoNomeColonnaMouseMove = lsvElenco.Columns(hti.Column).Text
                If mouseDown Then
                    _ultimaRigaMouseDown = hti.Row
                    _ultimaColonnaMouseDown = hti.Column
                    _ultimoNomeColonnaMouseDown = lsvElenco.Columns(hti.Column).Text
                End If
            End If
            hti = Nothing
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " FD FUNCTIONS "
    ''' <summary>
    ''' Selezione di un singolo oggetto e solo quello (vuole MultiSelect = False)
    ''' </summary>
    ''' <param name="valore">Contiene il nome dell'oggetto da selezionare</param>
    ''' <remarks></remarks>
    Public Sub FdSetCheckedItem(ByVal valore As String)
        ' Matches the item text exactly, including case, and ticks only the first match; if
        ' nothing matches, nothing changes. The tick fires ItemCheck, which in single-select mode
        ' clears the others first.
        If _multiSelect Then MsgBox.Stop(Me, "La funzione FdSetCheckedItem() può essere chiamata solo se il componente NON ammette la selezione multipla", True)
        For i As Integer = 0 To lsvElenco.Items.Count - 1
            If lsvElenco.Items(i).Text = valore Then
                lsvElenco.Items(i).Checked = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restituisce l'item attualmente Selezionato
    ''' MUST: in ListView il parametro MultiSelect deve essere a FALSE
    ''' </summary>
    ''' <remarks>Torna una stringa vuota se nulla è selezionato</remarks>
    Public Function FdGetCheckedItem_NoMultiSelect() As String
        If _multiSelect Then MsgBox.Stop(Me, "La funzione FdGetCheckedItem() può essere chiamata solo se il componente NON ammette la selezione multipla", True)
        ' Returns the first checked item's text, or an empty string when nothing is ticked.
        If lsvElenco.CheckedItems.Count = 0 Then Return ""
        Return lsvElenco.CheckedItems.Item(0).Text
    End Function

    ''' <summary>
    ''' Restituisce un vettore contenente tutti gli items selezionati
    ''' </summary>
    Public Function FdGetCheckedItem_InVettore() As String()
        ' With nothing ticked the upper bound is -1, so the result is an empty array, not Nothing.
        Dim VettoreItems(lsvElenco.CheckedItems.Count - 1) As String

        For i As Integer = 0 To lsvElenco.CheckedItems.Count - 1
            VettoreItems(i) = lsvElenco.CheckedItems.Item(i).Text
        Next

        Return VettoreItems
    End Function

    ''' <summary>
    ''' Restituisce una stringa in formato SQL con i valori da inserire nella clausola WHERE
    ''' </summary>
    ''' <remarks>Funziona se il controllo è settato su MultiSelect = True (tipicamente)</remarks>
    Public Function FdGetCheckedItem_InClausolaIN() As String
        Dim filtro_Corrente As String
        ' An empty result means no ticks, so callers must test for it before adding it to a WHERE
        ' clause.
        If lsvElenco.CheckedItems.Count = 0 Then Return ""

        filtro_Corrente = " IN ( "
        For i As Integer = 0 To lsvElenco.CheckedItems.Count - 1
            If i > 0 Then filtro_Corrente += ", "
            ' Each text is wrapped by Shortcut.TraApici with single quotes and separated by ", ";
            ' two items A and B give " IN ( " + wrapped A + ", " + wrapped B + ") ".
            filtro_Corrente += Shortcut.TraApici(lsvElenco.CheckedItems.Item(i).Text, "'", "'", True)
        Next
        filtro_Corrente += ") "

        Return filtro_Corrente
    End Function

    Public Function FdItemIsChecked(ByVal item As String) As Boolean
        For i As Integer = 0 To lsvElenco.CheckedItems.Count - 1
            ' Compares case-insensitively through ToUpper, unlike the exact match in
            ' FdSetCheckedItem, and only against ticked items.
            If lsvElenco.CheckedItems.Item(i).Text.ToUpper() = item.ToUpper() Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function FdCheckedItemsCount() As Integer
        Return lsvElenco.CheckedItems.Count
    End Function

    ''' <summary>
    ''' VisualizzaColonne hides the title through FdHideLabel, which also redoes the layout;
    ''' VisualizzaTitolo boxes and colors the title and hides the column headers instead.
    ''' </summary>
    Public Sub FdInitialize(ByVal style As StyleEnum, ByVal titoloBackColor As Color, ByVal clear As Boolean)
        If style = StyleEnum.VisualizzaColonne Then
            Me.FdHideLabel = True
        Else
            Me.lblTitolo.BorderStyle = BorderStyle.FixedSingle
            Me.lblTitolo.BackColor = titoloBackColor
            Me.lsvElenco.HeaderStyle = ColumnHeaderStyle.None
        End If

        ' ListView.Clear removes the columns as well as the items, so columns must be added again
        ' before FdFillElenco.
        If clear Then Me.FdGetListView.Clear()
    End Sub
#End Region

End Class
