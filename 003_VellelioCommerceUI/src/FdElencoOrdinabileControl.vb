' A user control that pairs a title label with a ListView and up/down buttons that shift the
' selected rows by one position. SetBoundsCore does all the layout, and the FdHideLabel and
' FdShowButtons setters call it so that changes show at once. Selection changes run
' FdAggiornaBottoni, which enables only the buttons whose move is possible. The buttons and
' FdSpostaSu/FdSpostaGiu share one path: OrdinaItems moves the rows, then modificato is set and an
' event is raised. FdFillElenco appends rows from parallel arrays, and MouseMove shows a tooltip
' holding the full text of a cell whose text is wider than its column.
Imports Vellelio.UI

''' <remarks>
''' Esistono due possibili motivi per cui scegliere una ListView al posto di una ListBox:
'''     1) È possibile creare una griglia fittizia per rappresentare l'elenco. Una listbox può mostrare solo due colonne, il suo
'''        valore primario ed il valore aggiuntivo (ripetuto per tutte le voci in un elenco).
'''     2) È possibile mostrare le icone insieme alle voci di elenco solo in ListView che fornisce un formato di visualizzazione
'''        ricco (singole icone grandi o piccole) perchè la classe ListView supporta la visualizzazione interfaccia utente mediante
'''        le proprietà LargeImageList e SmallImageList.
'''
''' Spostamento di elementi della ListView
'''     - http://www.codeproject.com/KB/listview/livewaysort.aspx
''' </remarks>
Partial Public Class FdElencoOrdinabileControl

#Region "Dichiara Enums"

    ''' <summary>
    ''' Chooses which move buttons SetBoundsCore shows; NessunBottone also gives the list the height
    ''' of the button row.
    ''' </summary>
    Public Enum BottoniAVideo
        NessunBottone = 0
        SoloBottoneSu = 1
        SoloBottoneGiu = 2
        EntrambiBottoni = 3
    End Enum

#End Region

#Region "Dichiara Variabili"

    'Campi Privati
    Private _toolTipHide As Boolean
    ''' <summary>
    ''' These three fields remember the cell that last had a tooltip, so it is set again only when
    ''' the pointer reaches a different cell or text.
    ''' </summary>
    Private _tooltipRigaPrecedente As Integer = -1
    Private _tooltipColonnaPrecedente As Integer = -1
    ''' <summary>
    ''' This marker is also the reset value for when the pointer is over no item, so the next
    ''' overflowing cell always counts as new.
    ''' </summary>
    Private _tooltipTestoPrecedente As String = "zzzAAAzzz"
    ''' <summary>
    ''' One ToolTip, attached only to lsvElenco, and reused for every cell.
    ''' </summary>
    Private tltMain As New ToolTip

#End Region

#Region "Dichiara Proprietà"

    'Proprietà
    Public modificato As Boolean = False 'Compare on item dragged by user

#End Region

#Region "Dichiara Campi Privati"

    ''' <summary>
    ''' Set to True only while the base OnVisibleChanged runs, and False after it returns.
    ''' </summary>
    Private _isVisibleChanging As Boolean = True 'IMPORTANTE per avere funzioni corrette nella Progettazione Vista Dettaglio

    'Stato Mouse 
    Private _ultimaRigaMouseMove As Integer = -1
    ''' <summary>
    ''' The MouseDown fields are written by ImpostaRigaColonna only when its mouseDown argument is
    ''' True.
    ''' </summary>
    Private _ultimaRigaMouseDown As Integer = -1
    Private _ultimaColonnaMouseMove As Integer = -1
    Private _ultimaColonnaMouseDown As Integer = -1
    Private _ultimoNomeColonnaMouseMove As String = ""
    Private _ultimoNomeColonnaMouseDown As String = ""

#End Region

#Region "Eventi"

    ''' <summary>
    ''' Raised after OrdinaItems has run, even when the selection was at the edge and nothing moved.
    ''' </summary>
    Public Event FdBottoneSuClick()
    Public Event FdBottoneGiuClick()

#End Region

#Region "Inizializza"

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

#End Region

#Region "Dichiarazione Proprietà VB"

    'Proprietà VB

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetLabel() As String
        Get
            Return lblTitolo.Text
        End Get
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property FdSetLabel() As String
        Get
            Return lblTitolo.Text
        End Get
        Set(ByVal value As String)
            lblTitolo.Text = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdGetListView() As System.Windows.Forms.ListView
        Get
            ' Exposes the inner ListView so callers can set columns, check boxes and images on it
            ' directly.
            Return lsvElenco
        End Get
        Set(ByVal value As System.Windows.Forms.ListView)
            value = lsvElenco
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Description("Hide title label")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdHideLabel() As Boolean
        Get
            ' Hidden is read from the label height, so any code that sets the label height to 0
            ' also makes this property report True.
            If lblTitolo.Height = 0 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value Then
                lblTitolo.Height = 0
            Else
                ' 15 is the height the label gets back when it is shown again.
                lblTitolo.Height = 15
            End If
            ' Runs the layout again with the current bounds so the list moves up into, or back out
            ' of, the label area.
            Me.SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    ''' <summary>
    ''' The field starts at EntrambiBottoni, the same value as the designer default.
    ''' </summary>
    Private bottoni As BottoniAVideo = BottoniAVideo.EntrambiBottoni
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.DefaultValue(BottoniAVideo.EntrambiBottoni)> _
    <System.ComponentModel.Description("Show/Hide Buttons")> _
    Public Property FdShowButtons() As BottoniAVideo
        Get
            Return bottoni
        End Get
        Set(ByVal value As BottoniAVideo)
            bottoni = value
            ' This calls the override in this class with the current bounds.
            Me.SetBoundsCore(Me.Location.X, Me.Location.Y, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Description("Hide ToolTip")> _
    Public Property FdToolTipHide() As Boolean
        Get
            Return _toolTipHide
        End Get
        Set(ByVal value As Boolean)
            _toolTipHide = value
        End Set
    End Property

#End Region

#Region "Metodi Privati"

    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)

        ' The result is 1 only when the label is hidden and no buttons are shown, and 0 otherwise;
        ' the If below treats any nonzero value as True.
        Dim NascondiLbl As Integer = If(Not FdHideLabel OrElse FdShowButtons <> BottoniAVideo.NessunBottone, 0, 1)

        If NascondiLbl Then
            ' For example, a hidden label with NessunBottone gives a minimum height of 58, while a
            ' hidden label with EntrambiBottoni gives 80.
            height = Math.Max(58, height) 'Minimum height is 58 
        Else
            height = Math.Max(80, height) 'Minimum height is 80
        End If

        width = Math.Max(100, width) 'Minimum width is 100
        MyBase.SetBoundsCore(x, y, width, height, specified)

        If FdShowButtons = BottoniAVideo.NessunBottone Then
            lsvElenco.SetBounds(0, lblTitolo.Size.Height, width, height - lblTitolo.Size.Height)
        Else
            ' The btnSu height is reserved even for SoloBottoneGiu, so both buttons are assumed to
            ' have the same height.
            lsvElenco.SetBounds(0, lblTitolo.Size.Height, width, height - lblTitolo.Size.Height - btnSu.Height)
        End If

        Dim bWidthButton As Integer = width
        If FdShowButtons = BottoniAVideo.SoloBottoneSu Then
            btnSu.Visible = True
            btnGiu.Visible = False

            ' A single button takes the full width directly below the list.
            btnSu.SetBounds(0, lblTitolo.Size.Height + lsvElenco.Height, bWidthButton, btnSu.Height)
        ElseIf FdShowButtons = BottoniAVideo.SoloBottoneGiu Then
            btnSu.Visible = False
            btnGiu.Visible = True

            btnGiu.SetBounds(0, lblTitolo.Size.Height + lsvElenco.Height, bWidthButton, btnGiu.Height)
        ElseIf FdShowButtons = BottoniAVideo.EntrambiBottoni Then
            btnSu.Visible = True
            btnGiu.Visible = True

            ' The width is split in half with CInt, which rounds halves to even: a width of 101
            ' gives 50 and 50, leaving one pixel, and 103 gives 52 and 52.
            btnSu.SetBounds(0, height - btnSu.Height, CInt(bWidthButton / 2), btnSu.Height)
            btnGiu.SetBounds(CInt(bWidthButton / 2), height - btnGiu.Height, CInt(bWidthButton / 2), btnGiu.Height)
        Else
            btnSu.Visible = False
            btnGiu.Visible = False
        End If
    End Sub

    Private Sub FdElencoOrdinabileControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With nothing selected yet, both buttons start disabled.
        FdAggiornaBottoni()
    End Sub

    Private Sub lsvElenco_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvElenco.SelectedIndexChanged
        FdAggiornaBottoni()
        ' Any change of selection also marks the list as modified, not only an actual move.
        modificato = True
    End Sub

#End Region

#Region "Metodi Pubblici"

    Public Sub FdSpostaSu()
        ' The handler ignores its arguments, so passing Nothing runs the same move and raises the
        ' same event as a real click.
        btnSu_Click(Nothing, Nothing)
    End Sub

    Public Sub FdSpostaGiu()
        btnGiu_Click(Nothing, Nothing)
    End Sub

    Public Sub FdDisabilita()

        ' Only the rows and the header display are affected; the columns and the buttons stay as
        ' they are.
        lsvElenco.Items.Clear()
        lsvElenco.HeaderStyle = ColumnHeaderStyle.None

    End Sub

    Public Sub FdAggiornaBottoni()

        ' This branch also covers an empty list, so Items(0) below is read only when at least one
        ' item exists.
        If lsvElenco.SelectedItems.Count = 0 Then
            btnGiu.Enabled = False : btnSu.Enabled = False
        Else
            ' With a single item, or first and last both selected, no move is possible.
            If lsvElenco.Items(0).Selected AndAlso lsvElenco.Items(lsvElenco.Items.Count - 1).Selected Then
                btnGiu.Enabled = False : btnSu.Enabled = False
            ElseIf lsvElenco.Items(0).Selected Then
                ' When one button is disabled, focus moves to the button that is still enabled.
                btnGiu.Enabled = True : btnSu.Enabled = False : btnGiu.Focus()
            ElseIf lsvElenco.Items(lsvElenco.Items.Count - 1).Selected Then
                btnGiu.Enabled = False : btnSu.Enabled = True : btnSu.Focus()
            Else
                btnGiu.Enabled = True : btnSu.Enabled = True
            End If
        End If

    End Sub

    Private Sub btnSu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSu.Click
        ' modificato is set even when OrdinaItems left early because a selected row was already at
        ' the top.
        OrdinaItems(True)
        modificato = True
        RaiseEvent FdBottoneSuClick()
    End Sub

    Private Sub btnGiu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGiu.Click
        OrdinaItems(False)
        modificato = True
        RaiseEvent FdBottoneGiuClick()
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        _isVisibleChanging = True
        MyBase.OnVisibleChanged(e)
        _isVisibleChanging = False
    End Sub

    ''' <summary>
    ''' Every selected row moves one step up or down as a block; if any selected row is already at
    ''' the edge in that direction, nothing moves.
    ''' </summary>
    Private Sub OrdinaItems(ByVal spostaInAlto As Boolean)
        Try
            Dim lastItemNotMove As Integer = lsvElenco.Items.Count - 1
            ' The edge index is 0 for moving up and Count - 1 for moving down.
            If spostaInAlto Then lastItemNotMove = 0

            'http://www.codeproject.com/KB/listview/livewaysort.aspx
            'Il codice che segue permette di spostare i record con la funzionalità Cut/Paste
            'ma se si sposta l'immagine ci sono spiacevoli effetti grafici...
            'Quindi con questo codice di seguito devo prima spostare i record sulla listview e
            'poi selezionarne gli elementi...
            Dim elemntsSelectedList As New ArrayList
            ' Indices are collected before the list changes, because removing and inserting items
            ' changes SelectedItems.
            For Each item As ListViewItem In lsvElenco.SelectedItems
                elemntsSelectedList.Add(item.Index)
                If item.Index = lastItemNotMove Then Exit Sub
            Next
            ' When moving down, the lowest row goes first so the rows still to move keep their
            ' indices: for A B C D with B and C selected, C moves to give A B D C, then B gives A
            ' D B C.
            If spostaInAlto = False Then elemntsSelectedList.Reverse()
            For Each itemIndex As Integer In elemntsSelectedList
                ' Each row is cloned, removed and reinserted one place away; the clone then gets
                ' the selection that the removed item had.
                Dim itm As ListViewItem = CType(lsvElenco.Items(itemIndex).Clone, ListViewItem)
                lsvElenco.Items(itemIndex).Remove()
                If spostaInAlto = True Then
                    ' Moving up: for A B C D with B and C selected, B goes to 0 giving B A C D,
                    ' then C goes to 1 giving B C A D.
                    lsvElenco.Items.Insert(itemIndex - 1, itm)
                Else
                    lsvElenco.Items.Insert(itemIndex + 1, itm)
                End If
                itm.Selected = True
            Next

        Catch ex As Exception
            ' Any failure is only written to the trace output; rows that already moved stay where
            ' they are.
            Trace.WriteLine(ex.Message)
        Finally
            If lsvElenco.SelectedItems.Count > 0 Then
                ' Scrolls so the first selected row is visible after the move.
                lsvElenco.SelectedItems(0).EnsureVisible()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row per element of colonna1 and never clears the list; each optional array
    ''' present adds the next subitem in order.
    ''' </summary>
    Public Sub FdFillElenco(ByVal checkAll As Boolean, _
                           ByVal colonna1 As String(), _
                           Optional ByVal colonna2 As String() = Nothing, _
                           Optional ByVal colonna3 As String() = Nothing, _
                           Optional ByVal colonna4 As String() = Nothing, _
                           Optional ByVal colonna5 As String() = Nothing)

        'Controllo se passo dati errati
        If colonna1.Length < 0 Then MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Traduci("la lunghezza della colonna1 è minore di 0"), True)
        ' Each optional array must match colonna1 in length; colonna1 itself must not be Nothing,
        ' since its Length is read first.
        If Not colonna2 Is Nothing AndAlso colonna2.Length <> colonna1.Length Then _
            MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Traduci("la colonna2 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If Not colonna3 Is Nothing AndAlso colonna3.Length <> colonna1.Length Then _
            MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Traduci("la colonna3 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If Not colonna4 Is Nothing AndAlso colonna4.Length <> colonna1.Length Then _
            MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Traduci("la colonna4 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)
        If Not colonna5 Is Nothing AndAlso colonna5.Length <> colonna1.Length Then _
            MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("Vellelio.Commerce.UI.FdFillElenco", "'", "'", True) & Traduci("la colonna5 non è a NULL e la sua dimensione è diversa da quella della colonna1"), True)

        'Ciclo per tutti gli elementi trovati
        For i As Integer = 0 To colonna1.Length - 1

            Dim itm As New ListViewItem(colonna1(i))

            ' Missing arrays leave no gap: if colonna2 is Nothing and colonna3 is given, colonna3
            ' fills the second column.
            If Not colonna2 Is Nothing Then
                itm.SubItems.Add(colonna2(i))
            End If
            If Not colonna3 Is Nothing Then
                itm.SubItems.Add(colonna3(i))
            End If
            If Not colonna4 Is Nothing Then
                itm.SubItems.Add(colonna4(i))
            End If
            If Not colonna5 Is Nothing Then
                itm.SubItems.Add(colonna5(i))
            End If

            If checkAll Then itm.Checked = True

            lsvElenco.Items.Add(itm)

        Next

    End Sub

#End Region

#Region "Gestione Eventi Risultato"

    'Piazzo questo pezzo di codice nell'EVENTO MouseMove della ListView
    Private Sub lsvSearchResults_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvElenco.MouseMove

        ' Passes the list's mouse move on to this control's own MouseMove handlers, with
        ' coordinates still relative to the list.
        MyBase.OnMouseMove(e)

        ' When tooltips are hidden, the MouseMove row and column fields also stop updating,
        ' because ImpostaRigaColonna is not reached.
        If _toolTipHide Then Exit Sub

        Try
            ImpostaRigaColonna(e.X, e.Y, False)

            Dim overflow As Boolean = False
            Dim itm As ListViewItem = Nothing
            Dim info As FdListView.FdHitTestInfo = FdListView.FdHitTest(Me.lsvElenco, e.X, e.Y)
            If info.OnItem Then
                itm = Me.lsvElenco.Items(info.Row)
                Dim colum As ColumnHeader = Me.lsvElenco.Columns(info.Column)
                ' overflow is True only when the hit test finds an item and
                ' FdIsTextExceedColumnWidth returns True for that cell and its column.
                overflow = FdListView.FdIsTextExceedColumnWidth(itm, colum)
            End If
            If overflow Then
                ' If overflow, show the ToolTip.
                If _tooltipTestoPrecedente <> itm.SubItems(info.Column).Text _
                   Or _tooltipRigaPrecedente <> info.Row _
                   Or _tooltipColonnaPrecedente <> info.Column Then
                    ' The tooltip is set only when the cell or its text changes, so moving within
                    ' the same cell does not reset it.
                    tltMain.SetToolTip(lsvElenco, itm.SubItems(info.Column).Text)
                End If
            Else
                ' Leaving an overflowing cell, or the items, removes the tooltip.
                tltMain.RemoveAll()
            End If

            If info.OnItem Then
                _tooltipRigaPrecedente = info.Row
                _tooltipColonnaPrecedente = info.Column
                _tooltipTestoPrecedente = itm.SubItems(info.Column).Text
            Else
                _tooltipRigaPrecedente = -1
                _tooltipColonnaPrecedente = -1
                ' Restoring the marker values makes any later overflowing cell differ from the
                ' remembered one.
                _tooltipTestoPrecedente = "zzzAAAzzz"
            End If

        Catch ex As Exception
        End Try

    End Sub

    'Return coordinata della colonna e relativa riga cliccata con il mouse
    Private Sub ImpostaRigaColonna(ByVal x As Integer, ByVal y As Integer, ByVal mouseDown As Boolean)

        ' Errors are swallowed, so a failed hit test leaves the fields as they were before the
        ' call.
        Try

            Dim info As FdListView.FdHitTestInfo = FdListView.FdHitTest(Me.lsvElenco, x, y)

            'Se e' la prima colonna trovo la prima colonna dal lato sx che ha del testo
            If info.Column = 0 Then
                ' For column 0, the first position at x = 2..100 on the same row that hits an item
                ' replaces the original hit; if none does, the result at x = 100 is kept.
                For xNew As Integer = 2 To 100
                    info = FdListView.FdHitTest(Me.lsvElenco, xNew, y)
                    If info.OnItem Then Exit For
                Next
            End If

            'Azzero i campi globali
            _ultimaRigaMouseMove = -1
            ' The fields are cleared first, so a position off the items leaves them at -1 and
            ' empty.
            _ultimaColonnaMouseMove = -1
            _ultimoNomeColonnaMouseMove = String.Empty

            'Verifica se il mouse è Onclick e valorizzo campi globali
            If info.OnItem Then
                _ultimaRigaMouseMove = info.Row
                _ultimaColonnaMouseMove = info.Column
                ' The column name is read from the header text of the hit column.
                _ultimoNomeColonnaMouseMove = lsvElenco.Columns.Item(info.Column).Text
                If mouseDown Then
                    _ultimaRigaMouseDown = info.Row
                    _ultimaColonnaMouseDown = info.Column
                    _ultimoNomeColonnaMouseDown = lsvElenco.Columns.Item(info.Column).Text
                End If
            End If

            info = Nothing

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
