Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports System.ComponentModel.Design

Namespace UI

<PropertyTab(GetType(Vellelio.UI.PropertyGridInternal.FdVellelioPropertiesTab))> _
<ToolboxBitmap(GetType(FdListView))> _
Public Class FdListView

#Region " Dichiarazioni private "
    ''' <summary>
    ''' Each instance has its own verb, bound to FdDesignerVerbPerformTableFormat.
    ''' </summary>
    Private _FdDesignerVerbTableFormat As New System.ComponentModel.Design.DesignerVerb("TableFormat", AddressOf Me.FdDesignerVerbPerformTableFormat)
    Private _FdFillStop As Boolean = False
    Private _FdFillBackgroundDataTableOrigin As DataTable
    Private _FdFillThread As System.Threading.Thread
    ''' <summary>
    ''' Set by FdFillBackground. Dispose calls FdFillBackgroundAbort while this is True.
    ''' </summary>
    Private _FdIsFillBackground As Boolean = False
    ''' <summary>
    ''' Check and CheckEditable cells are single characters drawn in this font. The family name is
    ''' what tells them apart from Default cells when the style is read back.
    ''' </summary>
    Private Const _FdCheckFontFamilyName As String = "Wingdings"
    ''' <summary>
    ''' Points added to the cell's current font size when it switches to a Wingdings style.
    ''' </summary>
    Private Const _FdCheckFontSizeIncrement As Integer = 4
    Private Const _FdCheckCheckedChar As Char = "ü"c
    Private Const _FdCheckUncheckedChar As Char = " "c
    Private Const _FdCheckIndeterminateChar As Char = "n"c
    Private Const _FdCheckEditableCheckedChar As Char = "þ"c
    Private Const _FdCheckEditableUncheckedChar As Char = "¨"c
    Private Const _FdCheckEditableIndeterminateChar As Char = "ý"c
    ''' <summary>
    ''' The Default style writes and recognizes the Boolean texts "True" and "False", and an empty
    ''' string for Indeterminate.
    ''' </summary>
    Private Shared _FdDefaultCheckedChar As String = True.ToString
    Private Shared _FdDefaultUncheckedChar As String = False.ToString
    Private Shared _FdDefaultIndeterminateChar As String = String.Empty
    ''' <summary>
    ''' One shared instance is thrown every time Unspecified is used.
    ''' </summary>
    Private Shared _FdCheckStyleUnspecifiedInvalidException As New InvalidEnumArgumentException("Il CheckStyle " & FdCheckStyle.Unspecified.ToString & " non consente l'esecuzione dell'operazione.")
    ''' <summary>
    ''' Read on every mouse move.
    ''' </summary>
    Private _FdItemToolTips As Boolean = False
    ''' <summary>
    ''' When False, WndProc cancels column drag-resizing at run time.
    ''' </summary>
    Private _FdAllowResizeColumn As Boolean = True
#End Region

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Crea un'istanza di FdListView
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <Browsable(False)> _
    Protected ReadOnly Property FdDesigner() As IDesigner
        Get
            Return Vellelio.UI.Design.FdDesigner.GetDesigner(Me)
        End Get
    End Property

    Protected Overridable ReadOnly Property FdDesignerVerbTableFormat() As System.ComponentModel.Design.DesignerVerb
        Get
            Return Me._FdDesignerVerbTableFormat
        End Get
    End Property

    Protected Overridable Sub FdDesignerVerbPerformTableFormat(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim message As String = "Confermi l'applicazione del Formato Table."
        ' Answering No leaves the control unchanged.
        If FdMsgBox.Question(message) = DialogResult.No Then Exit Sub
        Vellelio.UI.Design.FdDesigner.ListView.SetTableFormat(Me)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
        MyBase.OnHandleCreated(e)
        ' The verb is added only in design mode, once the handle exists.
        If Me.DesignMode AndAlso Not Me.FdDesigner.Verbs.Contains(Me._FdDesignerVerbTableFormat) Then Me.FdDesigner.Verbs.Add(Me._FdDesignerVerbTableFormat)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Ottenere il valore di una colonna specificata per la riga selezionata.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function FdGetColumnValue(ByVal columnHeader As System.Windows.Forms.ColumnHeader) As String
        ' Uses the first selected row. With no selection, SelectedIndices(0) throws.
        Return Me.FdGetColumnValue(columnHeader, MyBase.SelectedIndices(0))
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Ottenere il valore di una colonna specificata e la riga selezionata.
    ''' </summary>
    ''' <param name="columnHeader">La colonna per il quale si desidera ottenere il valore.</param>
    ''' <param name="index">La riga da cui ottenere il valore.</param>
    ''' <returns>Il valore della colonna specificata.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function FdGetColumnValue(ByVal columnHeader As System.Windows.Forms.ColumnHeader, ByVal index As Integer) As String
        ' The column's position in Columns is used as the subitem index. This holds for items
        ' built by FdCreateItem.
        Return Me.Items(index).SubItems(columnHeader.Index).Text
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Evento scatenato al riempimento di un listViewItem.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Event FdItemFilled As FdListViewItemFilledEventHandler

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Evento scatenato al completamento del riempimento del listview.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Event FdFilled As FdListViewFilledEventHandler

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Evento scatenato al completamento del riempimento del listview.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Event FdFillStopped As FdListViewFillStoppedEventHandler


    ''' Scatena l'evento ItemFilled
    Protected Overridable Sub FdOnItemFilled(ByVal e As FdListViewItemFilledEventArgs)
        RaiseEvent FdItemFilled(Me, e)
    End Sub

    ''' Scatena l'evento Filled
    Protected Overridable Sub FdOnFilled(ByVal e As System.EventArgs)
        RaiseEvent FdFilled(Me, e)
    End Sub

    ''' Scatena l'evento FillStopped
    Protected Overridable Sub FdOnFillStopped(ByVal e As System.EventArgs)
        RaiseEvent FdFillStopped(Me, e)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' Metodo richiamato dal thread creato da FdFill() per scatenare l'evento FdItemFilled().
    ''' L'evento non viene scatenato direttamente dal thread poichè su framework 1.1 l'operazione
    ''' causa un'eccezione.
    ''' </summary>
    ''' <param name="sender">Mittente.</param>
    ''' <param name="e">Argomenti.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Protected Sub FdInvokeOnItemFilled(ByVal sender As Object, ByVal e As FdListViewItemFilledEventArgs)
        ' The signature matches the event handler delegate, so this method can be passed to Invoke
        ' from the fill thread. The sender argument is ignored and the event is raised with Me.
        Call Me.FdOnItemFilled(e)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' Metodo richiamato dal thread creato da FdFill() per scatenare l'evento FdFilled().
    ''' L'evento non viene scatenato direttamente dal thread poichè su framework 1.1 l'operazione
    ''' causa un'eccezione.
    ''' </summary>
    ''' <param name="sender">Mittente.</param>
    ''' <param name="e">Argomenti.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Protected Sub FdInvokeOnFilled(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same pattern as FdInvokeOnItemFilled, for FdFilled.
        Call Me.FdOnFilled(e)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' Metodo richiamato dal thread creato da FdFill() per scatenare l'evento FdFillStopped().
    ''' L'evento non viene scatenato direttamente dal thread poichè su framework 1.1 l'operazione
    ''' causa un'eccezione.
    ''' </summary>
    ''' <param name="sender">Mittente.</param>
    ''' <param name="e">Argomenti.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Protected Sub FdInvokeOnFillStopped(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same pattern as FdInvokeOnItemFilled, for FdFillStopped.
        Call Me.FdOnFillStopped(e)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Riempie la listView dai dati contenuti in un DataTable. L'operazione è svolta nel thread chiamante causando un
    ''' possibile blocco dell'UI. Per eseguire l'operazione in un thread asincrono vedere FdFillBackground().
    ''' </summary>
    ''' <param name="dataTable">Il DataTable contenente i dati sorgente.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub FdFill(ByVal dataTable As DataTable)
        ' The stop flag is reset first, so a stop requested before this call does not cut the new
        ' fill short.
        Me._FdFillStop = False
        ' When FdFill runs on the background thread, every touch of the control goes through
        ' Invoke. Invoke blocks until the UI thread has run the step, so each row is added, filled
        ' and reported before the next row is read.
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf Me.SelectedItems.Clear))
        Else
            Me.SelectedItems.Clear()
        End If
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf Me.Items.Clear))
        Else
            Me.Items.Clear()
        End If
        ' A Nothing table only empties the list; FdFilled is still raised below.
        If Not dataTable Is Nothing Then
            ' The stop flag is checked before each row. A stop lets the current row finish and
            ' raises FdFillStopped instead of FdFilled. Rows already added stay in the list.
            For Each row As DataRow In dataTable.Rows
                If Me._FdFillStop Then
                    Dim stoppedEventArgs As New System.EventArgs
                    If Me.InvokeRequired Then
                        Me.Invoke(New FdListViewFillStoppedEventHandler(AddressOf Me.FdInvokeOnFillStopped), New Object() {Me, stoppedEventArgs})
                    Else
                        Me.FdOnFillStopped(stoppedEventArgs)
                    End If
                    Exit Sub
                End If
                ' The item is added empty, with one subitem per column, before it is filled.
                ' FdFillItem then writes into the existing subitems, and columns beyond the row's
                ' values stay empty.
                Dim newItem As ListViewItem
                If Me.InvokeRequired Then
                    newItem = CType(Me.Invoke(New FdAddItemDelegate(AddressOf Me.FdAddItem)), ListViewItem)
                Else
                    newItem = Me.FdAddItem()
                End If
                If Me.InvokeRequired Then
                    Me.Invoke(New FdFillItemDelegate(AddressOf FdFillItem), New Object() {newItem, row})
                Else
                    Call FdFillItem(newItem, row)
                End If
                Dim listViewItemFilledEventArgs As FdListViewItemFilledEventArgs
                ' The arguments carry both the new item and its source row, so handlers can adjust
                ' each item from its row.
                listViewItemFilledEventArgs = New FdListViewItemFilledEventArgs(newItem, row)
                If Me.InvokeRequired Then
                    Me.Invoke(New FdListViewItemFilledEventHandler(AddressOf Me.FdInvokeOnItemFilled), New Object() {Me, listViewItemFilledEventArgs})
                Else
                    Me.FdOnItemFilled(listViewItemFilledEventArgs)
                End If
            Next
        End If
        Dim filledEventArgs As New System.EventArgs
        If Me.InvokeRequired Then
            Me.Invoke(New FdListViewFilledEventHandler(AddressOf Me.FdInvokeOnFilled), New Object() {Me, filledEventArgs})
        Else
            Me.FdOnFilled(filledEventArgs)
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Interrompere il riempimento dei dati della lista.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub FdFillStop()
        ' The fill loop reads this flag only between rows.
        SyncLock Me
            Me._FdFillStop = True
        End SyncLock
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Restituisce un valore che determina se il riempimento è associato ad un thread in esecuzione.
    ''' </summary>
    ''' <value>Valore Boolean che indica se il riempimento è associato ad un thread in esecuzione.</value>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <Browsable(False)> _
    Public ReadOnly Property FdIsFillBackground() As Boolean
        Get
            Return Me._FdIsFillBackground
        End Get
    End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Riempie la lista in background con la priorità di thread standard.
    ''' </summary>
    ''' <param name="table">La tabella contenente i dati sorgente.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub FdFillBackground(ByVal table As DataTable)
        ' The default priority is BelowNormal.
        Me.FdFillBackground(table, System.Threading.ThreadPriority.BelowNormal)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Riempie la listView in background con la priorità specificata.
    ''' </summary>
    ''' <param name="table">La tabella contenente i dati sorgente.</param>
    ''' <param name="priority">La priorità da assegnare al thread.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub FdFillBackground(ByVal table As DataTable, _
                                ByVal priority As System.Threading.ThreadPriority)
        ' Each call first stops the previous thread, then creates a new one, so only one thread
        ' fills the list and FdFillBackgroundAbort reaches it.
        Me.FdFillBackgroundAbort()
        Me._FdFillThread = New System.Threading.Thread(AddressOf Me.FdFillBackgroundStart)
        Me._FdFillThread.Priority = priority
        ' Example: a control named "lvwOrders" gets a thread named "lvwOrdersFillBackground".
        Me._FdFillThread.Name = Me.Name & "FillBackground"
        Me._FdIsFillBackground = True
        ' The table is stored before Start because the thread reads it from this field, not from a
        ' parameter.
        Me._FdFillBackgroundDataTableOrigin = table
        Me._FdFillThread.Start()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' Operazione di riempimento in background iniziata dal thread.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub FdFillBackgroundStart()
        ' Runs on the background thread. FdFill sees InvokeRequired there and marshals each UI
        ' step.
        Try
            Call Me.FdFill(Me._FdFillBackgroundDataTableOrigin)
        Finally
            Me._FdIsFillBackground = False
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Abortisce il riempimento della lista associata al thread.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub FdFillBackgroundAbort()
        ' The stop flag is set first, so a fill that is between rows leaves on its own. Abort then
        ' ends a thread that is still running, and Join waits for it to finish before the
        ' reference is cleared.
        Me.FdFillStop()
        If Not Me._FdFillThread Is Nothing Then
            If Me._FdFillThread.IsAlive Then
                Me._FdFillThread.Abort()
                Me._FdFillThread.Join()
            End If
            ' A thread that has already ended is just released.
            Me._FdFillThread = Nothing
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Aggiunge un ListViewItem alla list presente nell'istanza corrente.
    ''' </summary>
    ''' <returns>Il ListViewItem aggiunto.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function FdAddItem() As ListViewItem
        Return FdAddItem(CType(Me, ListView))
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Aggiunge un ListViewItem alla list specificata.
    ''' </summary>
    ''' <param name="listView">La lista a cui aggiungere l'elemento.</param>
    ''' <returns>Il ListViewItem aggiunto.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function FdAddItem(ByVal listView As ListView) As ListViewItem
        Dim newItem As ListViewItem
        ' The item is created before it is added, so it already has one subitem per column of
        ' listView.
        newItem = FdCreateItem(listView)
        listView.Items.Add(newItem)
        Return newItem
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Crea un ListViewItem per il controllo attivo.
    ''' </summary>
    ''' <returns>Un ListViewItem con numero di SubItem equivalente al numero di colonne associato.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Function FdCreateItem() As ListViewItem
        Return FdCreateItem(CType(Me, ListView))
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Crea un ListViewItem per il ListView specificato.
    ''' </summary>
    ''' <param name="listView">Il ListView per cui creare l'itemView.</param>
    ''' <returns>Un ListViewItem con numero di SubItem equivalente al numero di colonne associato.</returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Function FdCreateItem(ByVal listView As ListView) As ListViewItem
        ' The item text is subitem 0, so the loop starts at 1. With 4 columns the item ends up
        ' with 4 subitems; with no columns it still has that one.
        Dim item As New ListViewItem(String.Empty)
        Dim i As Integer
        For i = 1 To listView.Columns.Count - 1
            item.SubItems.Add(String.Empty)
        Next
        Return item
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Riempie un ListViewItem con un array di Object specificato.
    ''' </summary>
    ''' <param name="item">L'ListViewItem da riempire</param>
    ''' <param name="values">Array di object contenente i valori per la compilazione</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub FdFillItem(ByVal item As ListViewItem, _
                                 ByVal values() As Object)
        Dim j As Integer
        ' Values map to subitems by position, and the loop stops at the shorter of the two.
        ' Example: 3 subitems and 5 values fill all 3 and ignore the rest. With 3 subitems and 2
        ' values, the third subitem keeps its old text.
        For j = 0 To item.SubItems.Count - 1
            If values.Length - 1 < j Then Exit Sub
            ' DBNull becomes an empty text. Other values go through the VB string conversion,
            ' which throws InvalidCastException for types it cannot convert.
            If values(j) Is System.Convert.DBNull Then
                item.SubItems(j).Text = String.Empty
            Else
                item.SubItems(j).Text = CType(values(j), String)
            End If
        Next
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Riempie un ListViewItem associandovi i valori di una DataRow.
    ''' Se il RowState della DataRow è RowState.Deleted, la riga di ListView viene pulita.
    ''' </summary>
    ''' <param name="listViewItem">L'ListViewItem da riempire.</param>
    ''' <param name="dataRow">DataRow in cui sono contenuti i dati sorgente.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub FdFillItem(ByVal listViewItem As ListViewItem, _
                                 ByVal dataRow As DataRow)
        ' The Deleted test must come before ItemArray, which throws
        ' DeletedRowInaccessibleException on a deleted row.
        If dataRow.RowState = DataRowState.Deleted Then
            Call FdClearItem(listViewItem)
            Exit Sub
        Else
            Call FdFillItem(listViewItem, dataRow.ItemArray())
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Riempie un ListViewItem associandovi i valori di un DataReader.
    ''' </summary>
    ''' <param name="listViewItem">L'ListViewItem da riempire.</param>
    ''' <param name="dataReader">Un DataReader operativo e con dati validi (already advanced).</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub FdFillItem(ByVal listViewItem As ListViewItem, _
                                 ByVal dataReader As IDataReader)
        ' The reader must already be on a row. The array is sized to FieldCount, so GetValues
        ' fills every field.
        Dim values(dataReader.FieldCount - 1) As Object
        dataReader.GetValues(values)
        FdFillItem(listViewItem, values)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Cancia il contenuto dei SubItems di un ListViewItem.
    ''' </summary>
    ''' <param name="item">L'ListViewItem da pulire</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub FdClearItem(ByVal item As ListViewItem)
        ' Only the texts are blanked; the subitem count, fonts and colors stay as they are.
        Dim i As Integer
        For i = 0 To item.SubItems.Count - 1
            item.SubItems(i).Text = String.Empty
        Next
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Cambia la posizione di un ListviewItem all'interno della lista.
    ''' </summary>
    ''' <param name="item">L'ListviewItem da spostare.</param>
    ''' <param name="indexDestination">Il nuovo indice.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub FdMoveItem(ByVal item As ListViewItem, _
                                 ByVal indexDestination As Integer)
        ' The owner must be read before Remove, because a removed item no longer has a ListView.
        Dim ownerListView As ListView
        ownerListView = item.ListView
        item.Remove()
        ' The destination index applies to the list after removal. Example: in a list of 5, moving
        ' index 0 to 4 puts the item last, while 5 would be out of range.
        ownerListView.Items.Insert(indexDestination, item)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Cambia la posizione di un ListviewItem all'interno della lista.
    ''' </summary>
    ''' <param name="indexItem">L'indice dell'ListviewItem da spostare.</param>
    ''' <param name="indexDestination">Il nuovo indice.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub FdMoveItem(ByVal indexItem As Integer, _
                          ByVal indexDestination As Integer)
        FdMoveItem(Me.Items(indexItem), indexDestination)
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Cambia la posizione di un ListviewItem all'interno della lista.
    ''' </summary>
    ''' <param name="listView">La lista contenente l'ListviewItem.</param>
    ''' <param name="indexItem">L'indice dell'ListviewItem da spostare.</param>
    ''' <param name="indexDestination">Il nuovo indice.</param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub FdMoveItem(ByVal listView As ListView, _
                                 ByVal indexItem As Integer, _
                                 ByVal indexDestination As Integer)
        Dim item As ListViewItem
        item = listView.Items(indexItem)
        FdMoveItem(item, indexDestination)
    End Sub

    ''' <summary>
    ''' Unspecified is returned for a cell that matches no style, and the setters reject it.
    ''' </summary>
    Public Enum FdCheckStyle
        [Default] = 0
        Check = 1
        CheckEditable = 2
        Unspecified = 3
    End Enum

    ''' <summary>
    ''' Restituisce il testo utilizzato per il disegno del Check.
    ''' </summary>
    ''' <param name="state">Valore dell'enumerazione CheckState.</param>
    ''' <param name="style">CheckStyle del Check.</param>
    ''' <returns>Il testo utilizzato per la rappresentazione corrispondente.</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function FdGetCheckText(ByVal state As System.Windows.Forms.CheckState, _
                                          ByVal style As FdCheckStyle _
                                          ) As String
        ' Unspecified throws. A CheckState outside the three known values falls through and
        ' returns an empty string.
        Select Case style
            Case FdCheckStyle.Default
                Select Case state
                    Case CheckState.Checked
                        Return _FdDefaultCheckedChar
                    Case CheckState.Unchecked
                        Return _FdDefaultUncheckedChar
                    Case CheckState.Indeterminate
                        Return _FdDefaultIndeterminateChar
                End Select
            Case FdCheckStyle.Check
                Select Case state
                    Case CheckState.Checked
                        Return _FdCheckCheckedChar
                    Case CheckState.Unchecked
                        Return _FdCheckUncheckedChar
                    Case CheckState.Indeterminate
                        Return _FdCheckIndeterminateChar
                End Select
            Case FdCheckStyle.CheckEditable
                Select Case state
                    Case CheckState.Checked
                        Return _FdCheckEditableCheckedChar
                    Case CheckState.Unchecked
                        Return _FdCheckEditableUncheckedChar
                    Case CheckState.Indeterminate
                        Return _FdCheckEditableIndeterminateChar
                End Select
            Case FdCheckStyle.Unspecified
                Throw _FdCheckStyleUnspecifiedInvalidException
        End Select
        Return ""
    End Function
    Public Shared Sub FdSetSubItemCheckStyle(ByVal item As ListViewItem, _
                                             ByVal column As ColumnHeader, _
                                             ByVal style As FdCheckStyle _
                                             )
        FdSetSubItemCheckStyle(item, column.Index, style)
    End Sub

    ''' <summary>
    ''' Imposta lo CheckStyle di un elemento.
    ''' </summary>
    ''' <param name="item">ListViewItem contenente l'elemento.</param>
    ''' <param name="index">Indice del SubItem dell'elemento.</param>
    ''' <param name="style">Stili Check</param>
    ''' <remarks>
    ''' </remarks>
    Public Shared Sub FdSetSubItemCheckStyle(ByVal item As ListViewItem, _
                                             ByVal index As Integer, _
                                             ByVal style As FdCheckStyle _
                                             )
        Dim sub_useItemStyleForSubItems As Boolean
        ' Unspecified can only be detected, never applied, so it is rejected before anything is
        ' changed.
        If style = FdCheckStyle.Unspecified Then Throw _FdCheckStyleUnspecifiedInvalidException
        Dim state As CheckState
        ' The state must be read before the font is changed below. Style and state are never
        ' stored; they are inferred from the subitem's font family and text. Once the font
        ' switches, the old text would be read against the new style.
        state = FdGetSubItemCheckState(item, index)
        Dim currentItem As ListViewItem.ListViewSubItem
        currentItem = item.SubItems(index)
        ' Going back to Default restores the item's font and fore color. UseItemStyleForSubItems
        ' stays False if an earlier call cleared it.
        If style = FdCheckStyle.Default Then
            If Not currentItem.Font Is item.Font Then
                currentItem.Font.Dispose()
                currentItem.Font = Nothing
                currentItem.Font = item.Font
            End If
            currentItem.ForeColor = item.ForeColor
        Else
            ' The conversion runs only when the font is not already Wingdings. Calling this again,
            ' or switching between Check and CheckEditable, does not grow the font a second time.
            If currentItem.Font.FontFamily.Name <> _FdCheckFontFamilyName Then
                sub_useItemStyleForSubItems = item.UseItemStyleForSubItems
                ' A subitem's own font and colors are ignored while UseItemStyleForSubItems is
                ' True, so it has to be turned off. Before that, the item's back and fore colors
                ' are copied onto subitems 1 and up, so those cells keep the look they had.
                ' Subitem 0 holds the item's own colors.
                If sub_useItemStyleForSubItems Then
                    item.UseItemStyleForSubItems = False
                    Dim i As Integer
                    For i = 1 To item.SubItems.Count - 1
                        If item.SubItems(i).BackColor.Equals(item.BackColor) = False Then
                            item.SubItems(i).BackColor = item.BackColor
                        End If
                        If item.SubItems(i).ForeColor.Equals(item.ForeColor) = False Then
                            item.SubItems(i).ForeColor = item.ForeColor
                        End If
                    Next
                End If
                ' Size example: an 8.25 point subitem font becomes a 12.25 point Wingdings font
                ' with the same style.
                currentItem.Font = New Font(_FdCheckFontFamilyName, _
                                            currentItem.Font.Size + _
                                            _FdCheckFontSizeIncrement, _
                                            currentItem.Font.Style _
                                            )
            End If
        End If
        FdSetSubItemCheckStateStyle(item, index, state, style)
    End Sub

    Public Shared Function FdGetSubItemCheckState(ByVal item As ListViewItem, _
                                                  ByVal column As ColumnHeader _
                                                  ) As System.Windows.Forms.CheckState
        Return FdGetSubItemCheckState(item, column.Index)
    End Function

    ''' <summary>
    ''' Restituisce il valore dell'enumerazione CheckState associata all'elemento.
    ''' </summary>
    ''' <param name="item">ListViewItem contenente l'elemento.</param>
    ''' <param name="index">Indice SubItem contenente l'elemento.</param>
    ''' <returns>Valore dell'enumerazione CheckState associata all'elemento.</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function FdGetSubItemCheckState(ByVal item As ListViewItem, _
                                                  ByVal index As Integer _
                                                  ) As System.Windows.Forms.CheckState
        ' Any text that is neither the checked nor the unchecked form of the inferred style reads
        ' as Indeterminate. This includes Unspecified cells, so an unrecognized cell does not
        ' throw here.
        Dim style As FdCheckStyle
        style = FdGetSubItemCheckStyle(item, index)
        Dim subItem As ListViewItem.ListViewSubItem
        subItem = item.SubItems(index)
        Select Case style
            Case FdCheckStyle.Default
                If subItem.Text = _FdDefaultCheckedChar Then
                    Return CheckState.Checked
                ElseIf subItem.Text = _FdDefaultUncheckedChar Then
                    Return CheckState.Unchecked
                End If
            Case FdCheckStyle.Check
                If subItem.Text = _FdCheckCheckedChar Then
                    Return CheckState.Checked
                ElseIf subItem.Text = _FdCheckUncheckedChar Then
                    Return CheckState.Unchecked
                End If
            Case FdCheckStyle.CheckEditable
                If subItem.Text = _FdCheckEditableCheckedChar Then
                    Return CheckState.Checked
                ElseIf subItem.Text = _FdCheckEditableUncheckedChar Then
                    Return CheckState.Unchecked
                End If
        End Select
        Return CheckState.Indeterminate
    End Function

    ''' <summary>
    ''' Imposta lo CheckState associato all'elemento.
    ''' </summary>
    ''' <param name="item">ListViewItem contenente l'elemento.</param>
    ''' <param name="column">Colonna dell'elemento.</param>
    ''' <param name="state">Imposta il valore dell'enumerazione CheckState associato all'elemento.</param>
    ''' <remarks>
    ''' </remarks>
    Public Shared Sub FdSetSubItemCheckState(ByVal item As ListViewItem, _
                                             ByVal column As ColumnHeader, _
                                             ByVal state As CheckState _
                                             )
        FdSetSubItemCheckState(item, column.Index, state)
    End Sub

    ''' <summary>
    ''' Imposta lo CheckState associato all'elemento.
    ''' </summary>
    ''' <param name="item">ListViewItem contenente l'elemento.</param>
    ''' <param name="index">Indice SubItem contenente l'elemento.</param>
    ''' <param name="state">Imposta il valore dell'enumerazione CheckState associato all'elemento.</param>
    ''' <remarks>
    ''' </remarks>
    Public Shared Sub FdSetSubItemCheckState(ByVal item As ListViewItem, _
                                             ByVal index As Integer, _
                                             ByVal state As CheckState _
                                             )
        Dim checkStyle As FdCheckStyle
        checkStyle = FdGetSubItemCheckStyle(item, index)
        FdSetSubItemCheckStateStyle(item, index, state, checkStyle)
    End Sub

    ''' <summary>
    ''' Imposta lo CheckState associato all'elemento.
    ''' </summary>
    ''' <param name="item">ListViewItem contenente l'elemento.</param>
    ''' <param name="index">Indice SubItem contenente l'elemento.</param>
    ''' <param name="state">Imposta il valore dell'enumerazione CheckState associato all'elemento.</param>
    ''' <remarks>
    ''' </remarks>
    Private Shared Sub FdSetSubItemCheckStateStyle(ByVal item As ListViewItem, _
                                                   ByVal index As Integer, _
                                                   ByVal state As CheckState, _
                                                   ByVal style As FdCheckStyle _
                                                   )
        Dim subItem As ListViewItem.ListViewSubItem
        subItem = item.SubItems(index)
        subItem.Text = FdGetCheckText(state, style)
        ' Only the two Wingdings styles change color. Indeterminate cells are drawn in the control
        ' face color and the others in the item's fore color. A Default cell keeps its color.
        If style = FdCheckStyle.Check OrElse style = FdCheckStyle.CheckEditable Then
            If state = CheckState.Indeterminate Then
                subItem.ForeColor = SystemColors.Control
            Else
                subItem.ForeColor = item.ForeColor
            End If
        End If
    End Sub

    Public Shared Function FdGetSubItemCheckStyle(ByVal listViewItem As ListViewItem, _
                                                  ByVal columnHeader As ColumnHeader _
                                                  ) As FdCheckStyle
        Return FdGetSubItemCheckStyle(listViewItem, columnHeader.Index)
    End Function

    ''' <summary>
    ''' Impostare lo CheckStyle per l'SubItem specificato.
    ''' </summary>
    ''' <param name="listViewItem">ListViewItem contenente l'SubItem.</param>
    ''' <param name="index">Indice SubItem contenente l'SubItem.</param>
    ''' <returns>Restituisce il valore dell'enumerazione CheckStyle associato all'SubItem.</returns>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function FdGetSubItemCheckStyle(ByVal listViewItem As ListViewItem, _
                                                  ByVal index As Integer _
                                                  ) As FdCheckStyle
        ' The style is worked out from the cell itself. A Wingdings font with one of the Check
        ' characters gives Check, and one of the CheckEditable characters gives CheckEditable. Any
        ' other font with "True", "False" or an empty text gives Default. Everything else,
        ' including ordinary text in Wingdings, is Unspecified. An empty cell in a normal font
        ' therefore reports Default.
        Dim subItem As ListViewItem.ListViewSubItem
        subItem = listViewItem.SubItems(index)
        If subItem.Font.FontFamily.Name = _FdCheckFontFamilyName Then
            If subItem.Text = _FdCheckCheckedChar OrElse _
               subItem.Text = _FdCheckUncheckedChar OrElse _
               subItem.Text = _FdCheckIndeterminateChar Then
                Return FdCheckStyle.Check
            ElseIf subItem.Text = _FdCheckEditableCheckedChar OrElse _
                   subItem.Text = _FdCheckEditableUncheckedChar OrElse _
                   subItem.Text = _FdCheckEditableIndeterminateChar Then
                Return FdCheckStyle.CheckEditable
            End If
        Else
            If subItem.Text = _FdDefaultCheckedChar OrElse _
                   subItem.Text = _FdDefaultUncheckedChar OrElse _
                   subItem.Text = _FdDefaultIndeterminateChar Then
                Return FdCheckStyle.Default
            End If
        End If
        Return FdCheckStyle.Unspecified
    End Function

    ''' <summary>
    ''' Visualizza un ToolTip se il testo dell'elemento eccede le dimensioni della colonna.
    ''' </summary>
    ''' <value>Booleano che indica se visualizzare il ToolTip.</value>
    ''' <remarks>
    ''' </remarks>
    <Vellelio.ComponentModel.FdCategory(), _
     DefaultValue(False), _
     Description("Visualizza ToolTip se il testo eccede la larghezza della colonna.") _
     > _
     Public Property FdItemToolTips() As Boolean
        Get
            Return Me._FdItemToolTips
        End Get
        Set(ByVal Value As Boolean)
            ' OnMouseMove picks up the new value on the next move.
            Me._FdItemToolTips = Value
        End Set
    End Property

    ''' <summary>
    ''' Restituisce un valore che determina se il testo dell'elemento eccede le dimensioni della colonna.
    ''' </summary>
    ''' <param name="item">ListViewItem contenente l'elemento.</param>
    ''' <param name="column">Colonna contenente l'elemento.</param>
    ''' <remarks>
    ''' </remarks>
    Public Shared Function FdIsTextExceedColumnWidth(ByVal item As ListViewItem, ByVal column As ColumnHeader) As Boolean
        ' Measuring uses the font that is actually drawn: the item's font while
        ' UseItemStyleForSubItems is True, the subitem's own font otherwise.
        Dim listViewSubItem As ListViewItem.ListViewSubItem
        listViewSubItem = item.SubItems(column.Index)
        Dim itemFont As Font
        If item.UseItemStyleForSubItems Then
            itemFont = item.Font
        Else
            itemFont = listViewSubItem.Font
        End If
        Dim itemGraphics As Graphics
        ' A Graphics is created and disposed on every call, and OnMouseMove calls this on every
        ' mouse move while tooltips are on.
        itemGraphics = item.ListView.CreateGraphics
        ' The layout area is one column wide and one row high, with trimming off, so
        ' charactersFitted and linesFilled show whether the text fits the cell.
        Dim layoutArea As New System.Drawing.SizeF(column.Width, item.Bounds.Height)
        Dim charactersFitted As Integer
        Dim linesFilled As Integer
        Dim textSize As SizeF
        Dim textFormat As New StringFormat
        textFormat.Trimming = StringTrimming.None
        textSize = itemGraphics.MeasureString(listViewSubItem.Text, itemFont, layoutArea, textFormat, charactersFitted, linesFilled)
        textFormat.Dispose()
        Dim requiredWidth As Integer
        requiredWidth = Convert.ToInt32(Math.Ceiling(textSize.Width))
        requiredWidth += 16 'Giri per la visualizzazione del ToolTip.
        itemGraphics.Dispose()
        itemGraphics = Nothing
        layoutArea = New SizeF
        ' Example: text 80 pixels wide in a 100-pixel column needs 96 and fits. In the first
        ' column with check boxes it needs 112 and counts as cut off.
        If column.Index = 0 Then
            'La prima colonna a differenza delle restanti, ha lo spazio aggiuntivo per il ckeckBox e l'icona.
            If item.ListView.CheckBoxes Then requiredWidth += 16
            If Not item.ImageList Is Nothing AndAlso item.ImageIndex <> -1 Then
                requiredWidth += item.ImageList.Images(item.ImageIndex).Width + 1
            End If
        End If
        ' Any one of three tests counts the text as cut off: the padded width reaches the column
        ' width, the text wraps onto more than one line, or not every character fits.
        If requiredWidth >= column.Width Then Return True
        If linesFilled > 1 Then Return True
        Return listViewSubItem.Text.Length > charactersFitted
    End Function

    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(e)
        If _FdItemToolTips Then
            Dim exceedWidth As Boolean
            exceedWidth = False
            Dim item As ListViewItem
            item = Nothing
            Dim info As FdHitTestInfo
            info = FdHitTest(Me, e.X, e.Y)
            ' Outside an item the tooltip is removed.
            If info.OnItem Then
                item = Me.Items(info.Row)
                Dim column As ColumnHeader
                column = Me.Columns(info.Column)
                exceedWidth = FdIsTextExceedColumnWidth(item, column)
            End If
            If exceedWidth Then
                ' The tooltip is set on the whole control, showing the text of the subitem under
                ' the pointer.
                Me.tltMain.SetToolTip(Me, item.SubItems(info.Column).Text)
            Else
                tltMain.RemoveAll()
            End If
        End If
    End Sub

    Public Function FdHitTest(ByVal x As Integer, _
                              ByVal y As Integer _
                              ) As FdListView.FdHitTestInfo
        Return FdHitTest(Me, x, y)
    End Function

    Public Function FdHitTest(ByVal position As Point _
                              ) As FdListView.FdHitTestInfo
        Return FdHitTest(Me, position.X, position.Y)
    End Function

    Public Shared Function FdHitTest(ByVal listView As ListView, _
                                     ByVal x As Integer, _
                                     ByVal y As Integer _
                                     ) As FdListView.FdHitTestInfo
        ' LVM_SUBITEMHITTEST fills the structure with the item and subitem under the point and the
        ' hit flags. Reading listView.Handle creates the handle if it does not exist yet.
        Dim lvhti As Api.FdListView.LVHITTESTINFO
        lvhti.pt.x = x
        lvhti.pt.y = y
        Dim msg_LVM_SUBITEMHITTEST As UInteger
        msg_LVM_SUBITEMHITTEST = Convert.ToUInt32(&H1039)
        Api.FdListView.SendMessage(listView.Handle, msg_LVM_SUBITEMHITTEST, 0, lvhti)
        Return New FdHitTestInfo(lvhti.iItem, _
                                 lvhti.iSubItem, _
                                 Convert.ToInt32(lvhti.flags) _
                                 )
    End Function

    Public Shared Function FdHitTest(ByVal listView As ListView, _
                                     ByVal position As Point _
                                     ) As FdListView.FdHitTestInfo
        Return FdHitTest(listView, position.X, position.Y)
    End Function
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Restituisce o imposta il ridimensionamento delle colonne in modalità dettaglio.
    ''' </summary>
    ''' <value>
    ''' False per disabilitare la modalità ridimensionamento colonne. 
    ''' True per consentire il ridimensionamento delle colonne.
    ''' </value>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <DefaultValue(True), _
     Description("Abilitazione ridimensionamento colonne in modalità dettaglio."), _
     Vellelio.ComponentModel.FdCategory()> _
    Public Property FdAllowResizeColumn() As Boolean
        Get
            Return Me._FdAllowResizeColumn
        End Get
        Set(ByVal Value As Boolean)
            ' Takes effect on the next resize attempt, because WndProc reads the field on every
            ' message.
            Me._FdAllowResizeColumn = Value
        End Set
    End Property

#Region " Bypass ridimensionamento colonna "
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' WM_NOTIFY carries the header's notifications, and the NMHDR code tells which one it is.
        If m.Msg = &H4E Then 'WM_NOTIFY
            Dim pnm As Api.FdMessage.NMHDR
            pnm = CType(m.GetLParam(GetType(Api.FdMessage.NMHDR)), Api.FdMessage.NMHDR)
            ' Only at run time, so columns can still be resized in the designer.
            If Not Me.DesignMode AndAlso Not _FdAllowResizeColumn Then
                Select Case pnm.code
                    Case -326, _
                         -306 'HDN_BEGINTRACKW, HDN_BEGINTRACKA
                        ' A nonzero result to the begin-track notification cancels the drag, so
                        ' the column keeps its width. Both the Unicode and the ANSI codes are
                        ' handled, and MyBase.WndProc is skipped for them.
                        m.Result = New IntPtr(Convert.ToInt32(True))
                        Exit Sub
                End Select
            End If
        End If
        MyBase.WndProc(m)
    End Sub
#End Region

#Region " Hit test info class "
    ''' <summary>
    ''' Read-only result of FdHitTest. Row and Column are the item and subitem indexes as returned,
    ''' and Type holds the raw hit flags.
    ''' </summary>
    Public NotInheritable Class FdHitTestInfo
        Friend Sub New(ByVal row As Integer, _
                       ByVal column As Integer, _
                       ByVal type As Integer _
                       )
            Me._Row = row
            Me._Column = column
            Me._Type = type
        End Sub
        Private _Row As Integer
        Private _Column As Integer
        Private _Type As Integer
        Public ReadOnly Property Row() As Integer
            Get
                Return Me._Row
            End Get
        End Property
        Public ReadOnly Property Column() As Integer
            Get
                Return Me._Column
            End Get
        End Property
        Public ReadOnly Property Type() As Integer
            Get
                Return Me._Type
            End Get
        End Property
        Enum HitTestTypeFlags
            NoWhere = 1
            OnItemIcon = 2
            OnItemLabel = 4
            OnItemStateIcon = 8
            Above = HitTestTypeFlags.OnItemStateIcon
            Below = 16
            ToRight = 32
            ToLeft = 64
        End Enum
        Public ReadOnly Property OnItem() As Boolean
            Get
                ' True when the point is on an item's icon, label or state icon.
                Return Me.IsType(HitTestTypeFlags.OnItemIcon Or _
                    HitTestTypeFlags.OnItemLabel Or _
                    HitTestTypeFlags.OnItemStateIcon _
                    )
            End Get
        End Property
        Public Function IsType(ByVal flags As HitTestTypeFlags) As Boolean
            ' A nonzero And result converts to True, so passing several flags tests for any one of
            ' them, not all.
            Return Me._Type And flags
        End Function
    End Class
#End Region

    ''' <summary>
    ''' Used with Invoke so the item is created and added on the UI thread.
    ''' </summary>
    Private Delegate Function FdAddItemDelegate() As ListViewItem

    ''' <summary>
    ''' Its signature selects the DataRow overload of FdFillItem when passed to Invoke.
    ''' </summary>
    Private Delegate Sub FdFillItemDelegate(ByVal listViewItem As ListViewItem, ByVal dataRowSource As DataRow)

End Class

End Namespace
