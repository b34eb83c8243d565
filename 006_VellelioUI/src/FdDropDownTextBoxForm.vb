Imports Vellelio.UI.Common
Imports System.ComponentModel


Partial Public Class FdDropDownTextBoxForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Public Declarations "

    Friend Event FdDropDownListSelectionChanged(ByVal sender As Object, ByVal e As FdTexBoxExtDropDownSelectionEventArgs)

#End Region

#Region " Private Declarations "

    Private _colonnaPrecedente As Int32 = -1
    Private _sortPrecedenteAscendente As Boolean = False
    Private _PControl As FdTextBoxExt
    Private _tableSource As DataTable
    Private _mousePosition As Point

    ' Columns
    ' struct used in sending message to header control
    Public Structure LV_COLUMN
        ''' <summary>
        ''' The field order and Int32/String types are marshalled as-is into the LVM_GETCOLUMN
        ''' message, so they must not be reordered or retyped.
        ''' </summary>
        Dim mask As Int32
        Dim fmt As Int32
        Dim cx As Int32
        Dim pszText As String
        Dim cchTextMax As Int32
        Dim iSubItem As Int32
        Dim iImage As Int32
        Dim iOrder As Int32
    End Structure

    ' mask values
    Private Const LVM_FIRST = &H1000
    Private Const LVM_GETCOLUMN = LVM_FIRST + 95
    Private Const LVCF_ORDER = &H20
    Private Const LVCF_WIDTH = &H2

    ''' <summary>
    ''' The mask asks only for order and width, so the pszText field is never filled by this
    ''' call. Field order and types of LV_COLUMN must match what the list view control expects.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByRef lParam As LV_COLUMN) As Boolean
    Private _config As FdSearchConfiguration

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' When True, no cell tooltips are shown.
    ''' </summary>
    Public ToolTipDisabilitato As Boolean = False


    Friend Property ParentControl() As FdTextBoxExt
        Get
            Return _PControl
        End Get
        Set(ByVal Value As FdTextBoxExt)
            _PControl = Value
        End Set
    End Property

    <Browsable(False)> Public ReadOnly Property FdConfiguration() As FdSearchConfiguration
        Get
            Return _config
        End Get
    End Property


#End Region

#Region " Public Methods "

    ''' <summary>
    ''' _config must be set before FdConstructListview, which reads it. Columns are rebuilt
    ''' first so that FdCreateItem sizes items to them.
    ''' </summary>
    Public Sub FdFill(ByVal table As DataTable, ByVal configuration As FdSearchConfiguration)
        lsvMain.Clear()
        _tableSource = table
        _config = configuration
        FdConstructListview()
        FdFillTable(table)
    End Sub

    ''' <summary>
    ''' Can be called alone to reload rows while keeping the current columns.
    ''' </summary>
    Public Sub FdFillTable(ByVal table As DataTable)
        _mousePosition = Cursor.Position
        Dim listViewItem As ListViewItem
        lsvMain.Items.Clear()
        ' Forgets the last sort, so the next header click on any column sorts ascending.
        _colonnaPrecedente = -1
        _sortPrecedenteAscendente = False
        _tableSource = table
        Dim dataRow As DataRow
        Dim indice As Int32
        ' An empty table gives a zero-length array, so AddRange adds nothing.
        Dim listViewItemArray(table.Rows.Count - 1) As ListViewItem
        indice = 0
        For Each dataRow In table.Rows
            listViewItem = New ListViewItem
            listViewItem = FdCreateItem()
            ' The DataRow is read back from Tag when a selection is reported.
            listViewItem.Tag = dataRow
            FdFillItem(listViewItem, dataRow)
            listViewItemArray(indice) = listViewItem
            indice += 1
        Next
        lsvMain.Items.AddRange(listViewItemArray)
    End Sub


#End Region

#Region " Private Methods "

    Private Function FdCreateItem() As ListViewItem
        Dim item As New ListViewItem(String.Empty)
        Dim indRiga As Int32
        ' The item's own text is the first subitem, so SubItems.Count ends equal to
        ' Columns.Count.
        For indRiga = 1 To lsvMain.Columns.Count - 1
            item.SubItems.Add(String.Empty)
        Next
        Return item
    End Function

    Private Sub FdFillItem(ByVal listViewItem As ListViewItem, ByVal dataRow As DataRow)
        ' Reading ItemArray of a deleted row throws, so its cells are cleared instead.
        If dataRow.RowState = DataRowState.Deleted Then
            FdListView.FdClearItem(listViewItem)
        Else
            FdFillItemValori(listViewItem, dataRow.ItemArray)
        End If
    End Sub

    Private Sub FdFillItemValori(ByVal item As ListViewItem, ByVal values() As Object)
        Dim indiceColonna As Int32
        Dim indiceDato As Int32
        Dim fdColonna As FdColumnHeaderEx
        For indiceColonna = 0 To item.SubItems.Count - 1
            ' Cells are filled by column name, so each list column shows the value of its own
            ' table column. List columns without a matching value stay empty.
            fdColonna = CType(lsvMain.Columns(indiceColonna), FdColumnHeaderEx)
            indiceDato = _tableSource.Columns.IndexOf(fdColonna.FdColumnName)
            If indiceDato < 0 OrElse values.Length - 1 < indiceDato Then
                Continue For
            End If
            If values(indiceDato) Is DBNull.Value Then
                item.SubItems(indiceColonna).Text = String.Empty
            Else
                item.SubItems(indiceColonna).Text = CStr(values(indiceDato))

            End If
        Next
    End Sub

    Private Sub FdConstructListview()
        Dim fdColonna As FdColumnHeaderEx
        Dim dataColonna As DataColumn
        Dim index As Int32
        lsvMain.Clear()
        lsvMain.BeginUpdate()
        Dim column As FdSearchConfiguration.ColumnConfig
        'Qui reale costruzione della listview
        If _config.ColumnConfigs.Count > 0 Then
            _config.ColumnConfigs.Sort()
            Dim collectonColumnConfig As FdSearchConfiguration.ColumnConfigCollection
            'Faccio look-up sulle colonne visibili
            collectonColumnConfig = _config.VisibleColumnConfigs
            For index = 0 To collectonColumnConfig.Count - 1
                column = collectonColumnConfig.Item(index)
                fdColonna = New FdColumnHeaderEx
                'Inserisco le proprietà e la colonna per
                'tenere conto della posizione
                fdColonna.Text = column.Text
                fdColonna.Width = column.Width
                fdColonna.TextAlign = column.TextAlign
                fdColonna.FdColumnName = column.ColumnName
                fdColonna.FdColumnFormat = column.Format
                'Aggiungo la nuova colonna al ListView control
                lsvMain.Columns.Add(fdColonna)
            Next
            lsvMain.GridLines = True
        Else ' Non ho configurazione per le colonne 
            ' ( o colonna nella configrazione o lista vuota nella configurazione)
            For Each dataColonna In _tableSource.Columns
                fdColonna = New FdColumnHeaderEx
                'Inserisco le proprietà e la colonna al
                'fine di tenere conto della posizione
                fdColonna.Text = dataColonna.ColumnName
                fdColonna.Width = 150
                fdColonna.TextAlign = HorizontalAlignment.Left
                fdColonna.FdColumnName = dataColonna.ColumnName

                'Aggiungo la nuova column al ListView control
                lsvMain.Columns.Add(fdColonna)
            Next
            lsvMain.GridLines = True
        End If
        ' Clickable headers are needed for ColumnClick to fire and sort.
        lsvMain.HeaderStyle = ColumnHeaderStyle.Clickable
        lsvMain.EndUpdate()
    End Sub
    ''' <summary>
    ''' Runs on Closing. It drops settings for columns no longer in the table, adds unchecked
    ''' settings for new table columns, then marks every column shown in the list as checked and
    ''' copies its on-screen order and width.
    ''' </summary>
    Private Sub FdUpdateConfiguration()
        ' Una colonna è stata rimossa dalla
        ' sorgente dei dati.  In questo caso 
        ' rimuoviamo la colonna di layout
        Dim index As Int32
        Dim dataColumn As DataColumn
        Dim columnConfig As FdSearchConfiguration.ColumnConfig
        Dim notFound As Boolean
        Dim gridColumn As FdColumnHeaderEx
        Dim configurazioneCorrettaFdConfiguration As New FdSearchControlBase

        ' Rimuove le configurazioni di colonne che non esitono piu
        For index = _config.ColumnConfigs.Count - 1 To 0 Step -1
            columnConfig = _config.ColumnConfigs.Item(index)
            ' Cerca se vi è nel datatable
            notFound = False
            For Each dataColumn In _tableSource.Columns
                If dataColumn.ColumnName = columnConfig.ColumnName Then
                    ' notFound ends True when the name is present, so the Not test below
                    ' removes only settings whose column is missing.
                    notFound = True
                    Exit For
                End If
            Next
            If Not notFound Then
                ' Non trovata in datatable quindi dovuta rimuovere in configurazione
                _config.ColumnConfigs.RemoveAt(index)
            End If
        Next
        '# Inizializza tutte le colonne come non checked
        For Each dataColumn In _tableSource.Columns
            columnConfig = FdFindOrCreateColumnConfig(dataColumn.ColumnName)
            columnConfig.Checked = False
        Next

        ' Migliorata la gestione in caso di riordino 
        ' da parte dell'utente delle colonne del form
        For Each gridColumn In lsvMain.Columns
            Dim lvc As New FdDropDownTextBoxForm.LV_COLUMN()
            lvc.mask = LVCF_ORDER Or LVCF_WIDTH

            '# Ottiene iOrder dalla vista corrente
            If SendMessage(lsvMain.Handle, LVM_GETCOLUMN, gridColumn.Index, lvc) = True Then

                columnConfig = _config.ColumnConfigs.FindByColumnName(gridColumn.FdColumnName)
                If columnConfig Is Nothing Then
                    Continue For
                End If
                ' iOrder is the display position after any header drag by the user, not the
                ' creation index.
                columnConfig.Index = lvc.iOrder
                columnConfig.Checked = True
                ' A width of -1 is kept unless the user resized. For example, with
                ' PreviousWidth 120, a cx of 120 leaves -1, while a cx of 180 stores 180.
                If columnConfig.Width = -1 Then
                    If Not lvc.cx = 0 And Not columnConfig.PreviousWidth = lvc.cx Then
                        columnConfig.Width = lvc.cx
                    End If
                Else
                    columnConfig.Width = lvc.cx
                End If
                ' Always updated, so the next close compares against the width seen this time.
                columnConfig.PreviousWidth = lvc.cx
                columnConfig.TextAlign = gridColumn.TextAlign
            End If
        Next
    End Sub

    Private Function FdFindOrCreateColumnConfig(ByVal columnName As String) As FdSearchConfiguration.ColumnConfig
        Dim columnConfig As FdSearchConfiguration.ColumnConfig
        columnConfig = _config.ColumnConfigs.FindByColumnName(columnName)
        If columnConfig Is Nothing Then
            columnConfig = New FdSearchConfiguration.ColumnConfig(columnName)
            columnConfig.Checked = False
            Dim dataColumnType As Type
            ' The name must exist in the table. Callers only pass names taken from
            ' _tableSource.Columns.
            dataColumnType = _tableSource.Columns(columnName).DataType
            ' Numeric types align right, DateTime aligns center, and all others align left,
            ' including unlisted numerics such as Byte.
            If dataColumnType Is GetType(String) Then
                columnConfig.TextAlign = HorizontalAlignment.Left
            ElseIf (dataColumnType Is GetType(Decimal)) Or (dataColumnType Is GetType(Int32)) _
                   Or (dataColumnType Is GetType(Int16)) Or (dataColumnType Is GetType(Single)) _
                   Or (dataColumnType Is GetType(Int64)) _
                   Or (dataColumnType Is GetType(Double)) Then
                columnConfig.TextAlign = HorizontalAlignment.Right
            ElseIf (dataColumnType Is GetType(DateTime)) Then
                columnConfig.TextAlign = HorizontalAlignment.Center
            Else
                columnConfig.TextAlign = HorizontalAlignment.Left
            End If

            _config.ColumnConfigs.Add(columnConfig)
        End If
        Return columnConfig
    End Function

    ''' <summary>
    ''' Raised on every mouse release, even if the selection is unchanged.
    ''' </summary>
    Private Sub lsvMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvMain.MouseUp
        FdOnDropDownListSelectionChanged()
    End Sub

    Private Sub FdDropDownTextBoxForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        FdUpdateConfiguration()
    End Sub

    Private Sub FdOnDropDownListSelectionChanged()
        ' Nothing is raised when no row is selected.
        If lsvMain.SelectedItems.Count > 0 Then


            Dim dr As DataRow
            dr = CType(lsvMain.SelectedItems(0).Tag, DataRow)
            Dim ArgsChanged As New FdTexBoxExtDropDownSelectionEventArgs(dr)
            RaiseEvent FdDropDownListSelectionChanged(Me, ArgsChanged)
        End If
    End Sub

    Private Sub lsvMain_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lsvMain.KeyUp
        If e.KeyCode = Keys.Enter Then
            'This section will deal with press the
            'enter key.
            FdOnDropDownListSelectionChanged()
        ElseIf e.KeyCode = Keys.Up Then
            ' KeyUp runs after the list has already moved the selection, so the index seen
            ' here is the new one.
            If lsvMain.SelectedIndices.Count > 0 AndAlso lsvMain.SelectedIndices(0) = 0 Then
                '# La listview è posizionata nella prima riga e quindi 
                '# l'utente che preme la freccia in alto si sta spostando  
                '# nel testbox pertanto metto il focus su di esso
                _PControl.FindForm.Activate()
                _PControl.Focus()
                _PControl.SelectionStart = _PControl.Text.Length
            End If
        ElseIf e.KeyCode = Keys.Tab Or e.KeyCode = Keys.Escape Then
            '# Preme tab l'utente si sposta nel textbox
            _PControl.FindForm.Activate()
            _PControl.Focus()
            _PControl.SelectionStart = _PControl.Text.Length
        End If
    End Sub

    Friend RealWidth, RealHeight As Integer
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Overrides the designer's 300x300. RealWidth and RealHeight must be set before the
        ' form is shown.
        Me.Size = New Size(RealWidth, RealHeight)
    End Sub

    Private WithEvents tltSulListView As New ToolTip

    Private _tooltipRigaPrecedente As Integer = -1
    Private _tooltipColonnaPrecedente As Integer = -1
    ''' <summary>
    ''' Reset value for when the pointer is off items. Together with row and column -1, it makes
    ''' the next hit count as a new cell.
    ''' </summary>
    Private _tooltipTestoPrecedente As String = "zzzAAAzzz"

    Private Sub FdDropDownTextBoxForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvMain.MouseMove
        tltSulListView.ShowAlways = True

        ' Verifichiamo se la dimensione della colonna è più larga
        ' del testo
        Dim exceedWidth As Boolean = False
        Dim itm As ListViewItem = Nothing
        Dim fdColumn As FdColumnHeaderEx

        Dim fdHitTestInfo As FdListView.FdHitTestInfo = FdListView.FdHitTest(lsvMain, e.X, e.Y)

        If fdHitTestInfo.OnItem Then
            ' Mouse passa sopra colonna definita
            itm = lsvMain.Items(fdHitTestInfo.Row)
            ' The cast relies on FdConstructListview adding only FdColumnHeaderEx columns.
            fdColumn = CType(lsvMain.Columns(fdHitTestInfo.Column), FdColumnHeaderEx)
            exceedWidth = FdListView.FdIsTextExceedColumnWidth(itm, fdColumn)
        End If
        If exceedWidth And Not ToolTipDisabilitato Then
            ' Verifichiamo che non è già visibile nella cella sottomouse
            If (_tooltipTestoPrecedente <> itm.SubItems(fdHitTestInfo.Column).Text) Or _
                (_tooltipRigaPrecedente <> fdHitTestInfo.Row) Or _
                (_tooltipColonnaPrecedente <> fdHitTestInfo.Column) Then
                tltSulListView.SetToolTip(lsvMain, itm.SubItems(fdHitTestInfo.Column).Text)
            End If
        Else
            ' Clears the tip when the text fits, the pointer is off items, or tooltips are
            ' turned off.
            tltSulListView.RemoveAll()
        End If
        Try
            ' Uso di try catch perchè il tooltipinfo sembra 
            ' generare una eccezione
            If fdHitTestInfo.OnItem Then
                _tooltipRigaPrecedente = fdHitTestInfo.Row
                _tooltipColonnaPrecedente = fdHitTestInfo.Column
                _tooltipTestoPrecedente = itm.SubItems(fdHitTestInfo.Column).Text
            Else
                _tooltipRigaPrecedente = -1
                _tooltipColonnaPrecedente = -1
                _tooltipTestoPrecedente = "zzzAAAzzz"
            End If
        Catch ex As Exception
            ' Tutto ulteriore comportamento disabilitato 
        End Try

    End Sub

    Private Sub lsvMain_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsvMain.ColumnClick
        'Determine whether the column is the same as the last column clicked. 
        lsvMain.BeginUpdate()
        ' Assigning a new sorter makes the list sort at once.
        lsvMain.ListViewItemSorter = Nothing
        ' The first click on a column sorts ascending and repeated clicks alternate. For
        ' example, clicking col 2 three times gives asc, desc, asc, and clicking col 3 after
        ' that gives asc.
        If _colonnaPrecedente = e.Column Then
            ' Reverse the current sort direction for this column.
            If Not _sortPrecedenteAscendente Then
                ' Sort the column in ascending order.
                lsvMain.ListViewItemSorter = New ListViewSortClass(e.Column, True)
                _sortPrecedenteAscendente = True
            Else
                ' Sort the column in descending order.
                lsvMain.ListViewItemSorter = New ListViewSortClass(e.Column, False)
                _sortPrecedenteAscendente = False
            End If
        Else
            ' Sort the column in ascending order.
            lsvMain.ListViewItemSorter = New ListViewSortClass(e.Column, True)
            _sortPrecedenteAscendente = True
        End If
        _colonnaPrecedente = e.Column

        lsvMain.EndUpdate()
    End Sub


#End Region
End Class
