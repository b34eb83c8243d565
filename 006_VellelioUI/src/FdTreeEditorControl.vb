#Region " Imports "

Option Strict On
Option Explicit On 

Imports System.IO
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

#End Region

''' <summary>
''' Editor for a table of nodes linked by IDPadre. The tree shows the branch under FdRootNodeID,
''' the list shows the children of the selected node, and sibling order is kept in Progressivo.
''' </summary>
Public Class FdTreeEditorControl

#Region " Variables "

    ' Tabella originale fornita dall'utente
    Private _userTable As DataTable = Nothing

    ' ID del nodo che esprime la radice da visualizzare
    Private _rootNodeID As Integer = 0

    ' Funzione di salvataggio fornita dall'utente
    Private _userSaveFunction As EventHandler = Nothing

    ' Ultimo ID usato assegnato ad un nuovo elemento 
    Private _lastUsedID As Integer = -1

    ' Indica se è in corso la modifica del testo di una voce del listview
    Private _editingLabel As Boolean = False

#End Region

#Region " Properties private "

    ' Contenuto della proprietà FdSelectedRows
    Private _selectedRowContents As SelectedRowContents = SelectedRowContents.SelectedListviewNodes

    ' Filtro del doppio click
    Private _doubleClickFilter As DoubleClickFilter = DoubleClickFilter.AllElements

    ' Abilita la creazione di nuovi elementi
    Private _allowNew As Boolean = True

    ' Abilita la cancellazione di elementi
    Private _allowDelete As Boolean = True

    ' Abilita la possibilità di cambiare modo di visualizzazione degli elementi (Dettagli, Icone grandi o Lista)
    Private _allowVisualizationModeChange As Boolean = True

    ' Abilita lo spostamento in su e in giù degli elementi
    Private _allowMove As Boolean = True

    ' Abilita il drag drop tra due tree editor
    ' NB non implementata!

    ' Abilita il salvataggio del ramo dell'elemento selezionato se disponibile
    Private _allowSave As Boolean = True

    ' Mostra la parte di controllo adibito ai dettagli (tutto ciò a destra)
    Private _showDetails As Boolean = True

    ' Larghezza di default del treeview
    Private _treeviewWidth As Integer = 150

    ' Indica se ordinare per descrizione gli elementi aggiunti
    Private _sortByDescription As Boolean = False

    ' Ordinamento dei record
    Private _sort As String = "Progressivo"

    ' Filtro sui record del listview
    Private _rowFilter As String

#End Region

#Region " Costructors "

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Events definitions "

    ''' <summary>
    ''' FdElementAdded fires after the row is added, FdElementRemoved once per deleted row,
    ''' FdElementModified after a rename and FdElementMoved after a Progressivo swap.
    ''' FdElementSelected fires after the list refill, and FdElementDoubleClick only when
    ''' FdDoubleClickFilter allows it.
    ''' </summary>
    Public Event FdElementAdded(ByVal sender As Object, ByVal e As FdTreeEditorEventArgs)
    Public Event FdElementRemoved(ByVal sender As Object, ByVal e As FdTreeEditorEventArgs)
    Public Event FdElementModified(ByVal sender As Object, ByVal e As FdTreeEditorEventArgs)
    Public Event FdElementMoved(ByVal sender As Object, ByVal e As FdTreeEditorEventArgs)
    Public Event FdElementDoubleClick(ByVal sender As Object, ByVal e As FdTreeEditorEventArgs)
    Public Event FdElementSelected(ByVal sender As Object, ByVal e As FdTreeEditorEventArgs)


#End Region

#Region " Proprieta' di runtime pubbliche "

    <Browsable(False)> Public Property FdDataTable() As DataTable
        Get
            ' Returns the internal merged copy of the data, not the table passed in. Edits
            ' land here, and this is what FdIsChanged inspects.
            Return Me.dstTree.Nodi
        End Get
        Set(ByVal Value As DataTable)
            ' At design time no data is loaded.
            If Me.DesignMode Then
                Exit Property
            End If

            ' A Nothing table shows a message and puts the control into the error state
            ' instead of throwing.
            If Value Is Nothing Then
                MessageBox.Show("TreeEditorControl, metodo SetDatasource: Parametro 'table' a nothing", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                HasErrors = True
                Exit Property
            End If

            ' Verifichiamo che colonne ci siano al uopo
            Dim col As DataColumn
            ' Every column of the Nodi schema except "cancellabile" (compared in lower case)
            ' must exist in the incoming table. The first missing column stops the load with a
            ' message and puts the control into the error state, and nothing is merged.
            For Each col In Me.dstTree.Nodi.Columns
                ' Se trovo cancellabile è ok
                If col.ColumnName.ToLower = "cancellabile" Then
                    Continue For
                End If

                ' Se non trovo la colonna lancio un eccezione
                If Not Value.Columns.Contains(col.ColumnName) Then
                    MessageBox.Show("TreeEditorControl, metodo SetDatasource: la tabella passata come argomento deve contenere la colonna '" & _
                                    col.ColumnName & "' ma non è stata trovata.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    HasErrors = True
                    Exit Property
                End If
            Next

            ' Settiamo un nome valido presente nel dttree perchè la merge funzioni
            Dim tempName As String = Me.dstTree.Nodi.TableName
            ' DataSet.Merge matches tables by TableName, so Nodi briefly takes the name of the
            ' incoming table so the rows merge into Nodi instead of arriving as a separate
            ' table. The original name is restored right after the merge, so the typed Nodi
            ' accessors find the table again.
            Me.dstTree.Nodi.Clear()
            Me.lsvDetails.Items.Clear()
            Try
                Me.dstTree.Nodi.TableName = Value.TableName
                Me.dstTree.Merge(Value)
            Finally
                Me.dstTree.Nodi.TableName = tempName
            End Try

            ' Memorizziamo!
            Me._userTable = Value
            Me.HasErrors = False

            ' Riempiamo il treeview
            Me.FdFillTreeview()


        End Set
    End Property

    <Browsable(False)> Public Property FdRootNodeID() As Integer
        Get
            Return Me._rootNodeID
        End Get
        Set(ByVal Value As Integer)
            ' The value is kept even before data is loaded and is used by the next FdDataTable
            ' assignment.
            Me._rootNodeID = Value

            ' Se c'è qualche datasource cerchiamo il fofo da visualizzare nella tabella
            If Me._userTable Is Nothing Then Exit Property
            ' The tree is rebuilt from the new root, collapsing everything except the root.
            Me.FdFillTreeview()
            Me.lsvDetails.Items.Clear()

            ' in lsvDetails potrebbero esserci operazioni non permesse per questo nuovo nodo
            Me.FdUpdateUI()
        End Set

    End Property

    <Browsable(False)> Public Property FdUserSaveFunction() As EventHandler
        Get
            Return Me._userSaveFunction
        End Get
        Set(ByVal Value As EventHandler)
            ' The save button's visibility follows this only on the next FdUpdateUI call.
            Me._userSaveFunction = Value
        End Set
    End Property

#End Region

#Region " Proprietà di runtime readonly pubbliche "

    ''' <summary>
    ''' Never returns Nothing. With no selection the result is an empty array.
    ''' </summary>
    <Browsable(False)> ReadOnly Property FdSelectedRows() As FdTreeSchema.NodiRow()
        Get
            ' Ritorna le righe selezionate nel listview (lsvDetails)
            If Me.FdSelectedRowContents = SelectedRowContents.SelectedListviewNodes Then

                Dim n, arrayIndex As Integer
                If Me.lsvDetails.SelectedItems.Count > 0 Then
                    Dim returnArray(Me.lsvDetails.SelectedItems.Count - 1) As FdTreeSchema.NodiRow

                    For n = 0 To Me.lsvDetails.SelectedItems.Count - 1
                        returnArray(n) = DirectCast(Me.lsvDetails.SelectedItems(n).Tag, FdTreeSchema.NodiRow)
                    Next

                    Return returnArray
                End If

                ' Ritorna la riga selezionata nel treeview (tvwSets)
            ElseIf Me.FdSelectedRowContents = SelectedRowContents.SelectedTreeNode Then
                If Not Me.tvwSets.SelectedNode Is Nothing Then
                    Dim returnArray(0) As FdTreeSchema.NodiRow

                    returnArray(0) = DirectCast(Me.tvwSets.SelectedNode.Tag, FdTreeSchema.NodiRow)
                    Return returnArray
                End If

            End If

            ' Il result di default è un array di dimansione 0 (vuoto)
            Return New FdTreeSchema.NodiRow() {}
        End Get
    End Property

    ' Ritorniamo il puntatore al treeview
    <Browsable(False)> ReadOnly Property FdTreeView() As TreeView
        Get
            Return Me.tvwSets
        End Get
    End Property

    ' Ritorniamo il puntatore al listview
    <Browsable(False)> ReadOnly Property FdListView() As ListView
        Get
            Return Me.lsvDetails
        End Get
    End Property

    ' Ritorniamo il puntatore alla toolbar
    <Browsable(False)> ReadOnly Property FdToolBar() As ToolBar
        Get
            Return Me.tlbMain
        End Get
    End Property

    <Browsable(False)> Property FdLastUsedID() As Integer
        Get
            Return Me._lastUsedID
        End Get
        Set(ByVal Value As Integer)
            Me._lastUsedID = Value
        End Set
    End Property


#End Region

#Region " Proprieta' readwrite pubbliche "

    <Category("Vellelio"), Description("Contenuto della proprietà FdSelectedRows")> _
    Property FdSelectedRowContents() As SelectedRowContents
        Get
            Return Me._selectedRowContents
        End Get
        Set(ByVal Value As SelectedRowContents)
            Me._selectedRowContents = Value
        End Set
    End Property

    <Category("Vellelio"), Description("Filtra il doppio click per...")> _
    Property FdDoubleClickFilter() As DoubleClickFilter
        Get
            Return Me._doubleClickFilter
        End Get
        Set(ByVal Value As DoubleClickFilter)
            Me._doubleClickFilter = Value
        End Set
    End Property

    <Category("Vellelio"), Description("Abilita la creazione di nuovi elementi")> _
    Property FdAllowNew() As Boolean
        Get
            Return Me._allowNew
        End Get
        Set(ByVal Value As Boolean)
            Me._allowNew = Value
            ' Hiding a button also requires recomputing enabling and the toolbar's own
            ' visibility.
            Me.tbbNew.Visible = Me._allowNew
            Me.FdUpdateUI()
        End Set
    End Property

    <Category("Vellelio"), Description("Abilita la cancellazione degli elementi")> _
    Property FdAllowDelete() As Boolean
        Get
            Return Me._allowDelete
        End Get
        Set(ByVal Value As Boolean)
            Me._allowDelete = Value
            Me.tbbRemove.Visible = Me._allowDelete
            Me.FdUpdateUI()
        End Set
    End Property

    <Category("Vellelio"), Description("Abilita la possibilità di cambiare modo di visualizzazione degli elementi (Dettagli, Icone grandi o Lista)")> _
    Property FdAllowVisualizationModeChange() As Boolean
        Get
            Return Me._allowVisualizationModeChange
        End Get
        Set(ByVal Value As Boolean)
            Me._allowVisualizationModeChange = Value
            Me.tbbListviewMode.Visible = Me._allowVisualizationModeChange
            Me.FdUpdateUI()
        End Set
    End Property

    <Category("Vellelio"), Description("Abilita lo spostamento degli elementi")> _
    Property FdAllowMove() As Boolean
        Get
            Return Me._allowMove
        End Get
        Set(ByVal Value As Boolean)
            Me._allowMove = Value
            Me.tbbMoveUp.Visible = Me._allowMove
            Me.tbbMoveDown.Visible = Me._allowMove
            Me.FdUpdateUI()
        End Set
    End Property

    <Category("Vellelio"), Description("Abilita il Drag'n'drop degli elementi tra due tree editor")> _
    Property FdAllowDrop() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            Me.tvwSets.AllowDrop = False
        End Set
    End Property

    <Category("Vellelio"), Description("Abilita lo spostamento degli elementi")> _
    Property FdAllowSave() As Boolean
        Get
            Return Me._allowSave
        End Get
        Set(ByVal Value As Boolean)
            Me._allowSave = Value
            Me.tbbSaveNow.Visible = Me._allowSave
            Me.FdUpdateUI()
        End Set
    End Property

    <Category("Vellelio"), Description("Mostra la parte di controllo adibita ai dettagli")> _
    Property FdShowDetails() As Boolean
        Get
            Return Me._showDetails
        End Get
        Set(ByVal Value As Boolean)
            Me._showDetails = Value

            ' Modo visualizzazione non viene mostrato se non ci sono dettagli
            Me.tbbListviewMode.Visible = Me._showDetails And Me.FdAllowVisualizationModeChange

            Me.lsvDetails.Visible = Me._showDetails
            Me.splVerticale.Visible = Me._showDetails

            ' Dimensiona la parte di treeview visto che esiste solo lei nterfaccia
            If Not Value Then
                ' With the details hidden, the tree panel takes the whole width, and the
                ' SizeChanged handler keeps it that way.
                Me.pnlTree.Width = Me.pnlControls.Width
            Else
                Me.pnlTree.Width = Me.FdTreeviewWidth
            End If
            Me.FdUpdateUI()
        End Set
    End Property

    <Category("Vellelio"), Description("La larghezza di default del treeview")> _
    Property FdTreeviewWidth() As Integer
        Get
            Return Me._treeviewWidth
        End Get
        Set(ByVal Value As Integer)

            ' Controlliamo che il treeview insieme al suo splitter siano di larghezza "giusta"
            If Value < 150 Then Value = 150
            Me._treeviewWidth = Value
            Me.pnlTree.Width = Me._treeviewWidth
            Me.Refresh()

        End Set
    End Property

    <Category("Vellelio"), Description("Testo da mostrare sopra al treeview")> _
    Property FdTreeviewLabel() As String
        Get
            Return Me.lblRoot.Text
        End Get
        Set(ByVal Value As String)
            Me.lblRoot.Text = Value
            Me.Refresh()
        End Set
    End Property

#End Region

#Region " Proprieta' readonly pubbliche "

    <Browsable(False)> _
    ReadOnly Property FdIsChanged() As Boolean
        Get
            ' True as soon as Nodi holds any added, modified or deleted row, because
            ' GetChanges returns Nothing only when there are none.
            Return Not Me.dstTree.Nodi.GetChanges Is Nothing
        End Get
    End Property

    <Browsable(False)> _
    Public Property FdSortByDescription() As Boolean
        Get
            Return Me._sortByDescription
        End Get
        Set(ByVal Value As Boolean)
            Me._sortByDescription = Value
            If Value Then
                Me._sort = "Descrizione,Progressivo"
            Else
                Me._sort = "Progressivo"
            End If
        End Set
    End Property

#End Region

#Region " Proprieta' private "

    ''' <summary>
    ''' The error state is held only by the tree's Enabled flag. Entering it empties Nodi, and
    ''' leaving it does not reload anything.
    ''' </summary>
    Private Property HasErrors() As Boolean
        Get
            ' Se il treeview non è abilitato vuol dire che è è avvenuto un errore
            Return Not Me.tvwSets.Enabled

        End Get
        Set(ByVal Value As Boolean)
            ' Abilitiamo/disaiblitiamo il treeview e la toolbar in base al paramtero
            Me.tvwSets.Enabled = Not Value
            Me.tlbMain.Visible = Not Value
            Me.lsvDetails.Enabled = Not Value
            Me.lblRoot.Enabled = Not Value

            ' Puo' essere dovuto a toolbar.visible=true mentre prima vsialbe=false
            If Value Then
                ' Svuotiamo il datasource per il controllo
                Me.dstTree.Nodi.Clear()
            End If

        End Set
    End Property

#End Region

#Region " Metodi per il riempimento del treeview "


    ' Funzione ricorsiva per l'aggiunta dei nodi al treeview
    Private Sub FdFillTreeviewLevel(ByVal parentNode As TreeNode, ByVal level As Integer)
        ' Inizializziamo il nuodo esterno come foglia (ovvero uno senza nodi figli)
        Dim tempNewNode As TreeNode

        ' Dato il nodo puntato da parentNode cerco il datarow relativo
        Dim rows() As FdTreeSchema.NodiRow = DirectCast(Me.dstTree.Nodi.Select("IDPadre = " & CType(Me.FdGetRow(parentNode).ID, System.String), Me._sort), FdTreeSchema.NodiRow())

        ' Se non trovo nodi figli (ovvero il nodo è una foglia)...
        If rows.Length = 0 Then
            ' Mi setto come icona corrente quella di default

            If Me.FdGetRow(parentNode).Cancellabile Then
                ' Reached only for nodes without children. A node created as a group below
                ' gets its leaf icons here during its own recursive call.
                parentNode.ImageIndex = CInt(NodeImageIndex.UnselectedElement)
                parentNode.SelectedImageIndex = CInt(NodeImageIndex.SelectedElement)
            Else
                parentNode.ImageIndex = CInt(NodeImageIndex.NotErasableUnselectedElement)
                parentNode.SelectedImageIndex = CInt(NodeImageIndex.NotErasableSelectedElement)
            End If


        Else
            ' Ho dei nodi figli. Per ogni riga figlia (nodo figlio) chiamo ricorsivamente questa sub
            Dim n As Integer
            For n = 0 To rows.Length - 1
                ' Creo un nodo figlio se non esiste
                tempNewNode = parentNode.Nodes.Add(rows(n).Descrizione)

                ' Set iimmagini del nuovo nodo
                If rows(n).Cancellabile Then
                    ' Every child starts with group icons, and the recursion replaces them
                    ' with leaf icons when the child turns out to have no children.
                    tempNewNode.ImageIndex = CInt(NodeImageIndex.UnselectedElementGroup)
                    tempNewNode.SelectedImageIndex = CInt(NodeImageIndex.SelectedElementGroup)
                Else
                    tempNewNode.ImageIndex = CInt(NodeImageIndex.NotErasableUnselectedElementGroup)
                    tempNewNode.SelectedImageIndex = CInt(NodeImageIndex.NotErasableSelectedElementGroup)
                End If

                ' Settiamo il riferimento al datarow
                tempNewNode.Tag = rows(n)

                ' Ricorsività!!! rieffettuo la stessa funzione sul nuovo nodo creato
                Me.FdFillTreeviewLevel(tempNewNode, level + 1)

                ' Chiudiamo tutti i riami
                tempNewNode.Collapse()
            Next
        End If

    End Sub

    ' Popola un treeview con gli elementi delle radici ('dtable' è la tabella pubblica del
    ' dataset FdTreeSchema. Se la terabella è vuota il treeview verra riempito cercando
    ' gli elementi che hanno il campo 'padre' uguale a 'rootID='
    Private Sub FdFillTreeview()
        ' Cerchiamo la riga radice dalla quale partire
        Dim rootRow As FdTreeSchema.NodiRow = Me.dstTree.Nodi.FindByID(Me.FdRootNodeID)

        ' Il nodo root non esiste, lo creiamo ex novo
        If rootRow Is Nothing Then

            ' Se l id è zero, creaimo il nodo radice noi
            If Me.FdRootNodeID = 0 Then
                ' Only root ID 0 may be created on the fly. Declining puts the control into
                ' the error state and leaves the tree empty.
                If MessageBox.Show("Il nodo radice di tutti gli insiemi non esiste. Vuoi crearlo adesso?", "Domanda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Me.HasErrors = True
                    Exit Sub
                End If

                rootRow = Me.dstTree.Nodi.AddNodiRow(0, -1, 0, 0, "Tutti gli insiemi", 0, False)
            Else
                ' Se l'id non è zero e non è stato impostato ala proprieta'
                ' FdEditableDataRowFilter o FdReadonlyDataRowFilter dellanciamo
                ' un eccezione
                MessageBox.Show("Impossibile trovate il nodo radice '" & Me.FdRootNodeID & "'", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A nonzero root ID missing from the table is an error, and nothing is shown.
                Me.HasErrors = True
                Exit Sub
            End If
        End If

        ' Blocca il refresh del treetview
        Me.tvwSets.BeginUpdate()

        ' Svuoto treeview
        Me.tvwSets.Nodes.Clear()

        ' Creiamo il nodo radice nel treeview. Nel tag di ogni nodo mettiamo
        ' la riga corrispondente del datatable
        Dim rootNode As TreeNode
        ' The root node gets group icons even when it has no children.
        rootNode = Me.tvwSets.Nodes.Add(rootRow.Descrizione)
        rootNode.Tag = rootRow

        ' Settiamo le icone di default
        If rootRow.Cancellabile Then
            rootNode.ImageIndex = CInt(NodeImageIndex.UnselectedElementGroup)
            rootNode.SelectedImageIndex = CInt(NodeImageIndex.SelectedElementGroup)
        Else
            rootNode.ImageIndex = CInt(NodeImageIndex.NotErasableUnselectedElementGroup)
            rootNode.SelectedImageIndex = CInt(NodeImageIndex.NotErasableSelectedElementGroup)
        End If

        ' Chiamiano la funzione ricorsiva per il riempimento del treeview
        Me.FdFillTreeviewLevel(rootNode, rootRow.Livello)

        ' Chiudiamo tutti i riami
        Me.tvwSets.CollapseAll()

        ' Espandiamo il nodo radice
        rootNode.Expand()

        ' Abilita il refresh del treeview
        Me.tvwSets.EndUpdate()

    End Sub

    Private Sub FdRefreshTreeviewLevel(ByVal parentNode As TreeNode, ByVal level As Integer)
        ' -----------------------------------------------------------------------------
        ' Ricostruisce un livello del treeview 
        ' -----------------------------------------------------------------------------

        ' Blocca il refresh del treetview
        Me.tvwSets.BeginUpdate()

        ' Svuotiamo tutto il livello
        parentNode.Nodes.Clear()
        ' Only this level is rebuilt, so sibling branches keep their expanded state.
        FdFillTreeviewLevel(parentNode, level)

        ' Espandiamo il nodo padre
        parentNode.Collapse()
        parentNode.Expand()

        ' Abilita il refresh del treeview
        Me.tvwSets.EndUpdate()

    End Sub

#End Region

#Region " Metodi per il riempimento del listview "

    Private Sub FdFillListview()
        '-------------------------------------------------------
        ' Riempie il listview partendo da una tabella
        '-------------------------------------------------------

        ' Loccca il refresh della listview
        Me.lsvDetails.BeginUpdate()

        ' Svuota la listview
        Me.lsvDetails.Items.Clear()

        ' Riempie la lista con gli elementi della tabella che soddisfano al
        ' filtro e all'ordinamento della listview
        Dim rows() As FdTreeSchema.NodiRow = DirectCast(Me.dstTree.Nodi.Select(Me._rowFilter, Me._sort), FdTreeSchema.NodiRow())
        Dim n As Integer
        For n = 0 To rows.Length - 1
            Dim listItem As New ListViewItem(rows(n).Descrizione)

            ' Settiamo le immagini del listview
            If Me.FdIsLeaf(rows(n)) Then
                If rows(n).Cancellabile Then
                    listItem.ImageIndex = CInt(NodeImageIndex.UnselectedElement)
                Else
                    listItem.ImageIndex = CInt(NodeImageIndex.NotErasableUnselectedElement)
                End If
            Else
                If rows(n).Cancellabile Then
                    listItem.ImageIndex = CInt(NodeImageIndex.UnselectedElementGroup)
                Else
                    listItem.ImageIndex = CInt(NodeImageIndex.NotErasableUnselectedElementGroup)
                End If
            End If

            ' Aggiungi gli altri sub items qua....
            listItem.SubItems.Add(rows(n).ID.ToString)

            ' Mettiamo un riferimento al datarow
            listItem.Tag = rows(n)

            ' Aggiungi le voce alla listview
            Me.lsvDetails.Items.Add(listItem)
        Next
        ' Abilita il refresh della listview
        Me.lsvDetails.EndUpdate()
    End Sub

#End Region

#Region " Metodi per l'aggiornamento dell'interfaccia "

    Private Sub FdUpdateUI()
        '------------------------------------------------------------------------------
        ' Metodo per l'aggiornamento dell'interfaccia utente a seconda dello stato
        ' del listview
        '------------------------------------------------------------------------------

        ' Abilita/disbilita i bottoni move down, up e romove a seconda dello stato
        If Me.lsvDetails.SelectedItems.Count = 0 Then
            ' L'ordine non ha senso per zero elementi selezionati
            Me.tbbMoveDown.Enabled = False
            Me.tbbMoveUp.Enabled = False
            Me.tbbRemove.Enabled = False

        ElseIf Me.lsvDetails.SelectedItems.Count = 1 Then
            ' Controlliamo gli sposta in su e giu' per quanto riguarda il primo e l'ultimo 
            ' elemento 
            If Me.lsvDetails.SelectedItems(0).Index = 0 Then
                Me.tbbMoveUp.Enabled = False
            Else
                Me.tbbMoveUp.Enabled = True
            End If

            If Me.lsvDetails.SelectedItems(0).Index = Me.lsvDetails.Items.Count - 1 Then
                Me.tbbMoveDown.Enabled = False
            Else
                Me.tbbMoveDown.Enabled = True
            End If

            ' Cancellazione possibile solo se l'elemnto è marcato cancellabile
            If DirectCast(Me.lsvDetails.SelectedItems(0).Tag, FdTreeSchema.NodiRow).Cancellabile Then
                Me.tbbRemove.Enabled = True
            Else
                Me.tbbRemove.Enabled = False
            End If

        Else
            ' Ordinamento impossibile con più di due elementi selezionati
            Me.tbbMoveDown.Enabled = False
            Me.tbbMoveUp.Enabled = False

            ' With several items selected, removal is allowed only if every one of them is
            ' Cancellabile.
            Me.tbbRemove.Enabled = True
            'Controlliamo che tutti gli elementi siano cancellabili
            Dim n As Integer
            For n = 0 To Me.lsvDetails.SelectedItems.Count - 1
                If Not DirectCast(Me.lsvDetails.SelectedItems(n).Tag, FdTreeSchema.NodiRow).Cancellabile Then
                    Me.tbbRemove.Enabled = False
                    Exit For
                End If

            Next
        End If

        ' Se nessun elemento nel ListView possiamo solo aggiungere nuovi elementi
        If Me.tvwSets.SelectedNode Is Nothing Then
            ' New rows always go under the selected tree node, so adding needs one.
            Me.tbbNew.Enabled = False
        Else
            Me.tbbNew.Enabled = True
        End If

        ' Se non è definita la funzione di savataggio mimose il tasto salva
        If Me.FdUserSaveFunction Is Nothing Then
            ' Without a callback the save button stays hidden whatever FdAllowSave says.
            Me.tbbSaveNow.Visible = False
        Else
            If Me.FdAllowSave Then
                Me.tbbSaveNow.Visible = True
            Else
                Me.tbbSaveNow.Visible = False
            End If
        End If

        ' Rendiamo visibile la toolbar solo se visibili sono i bottoni
        Dim oneVisibleButton As Boolean = False
        Dim button As ToolBarButton
        For Each button In Me.tlbMain.Buttons
            If button.Visible Then
                oneVisibleButton = True
                Exit For
            End If
        Next
        ' The toolbar is hidden as a whole when none of its buttons is visible.
        Me.tlbMain.Visible = oneVisibleButton

        ' Ci assicuriano che i touch siano effettuati ...
        Me.Refresh()

    End Sub

#End Region

#Region " Metodi di accesso al tree e al list view "

    Private Function FdAddChildNode() As TreeNode
        ' --------------------------------------------------------
        ' Aggiunre un nuovo nodo figlia a quello selezionato
        ' --------------------------------------------------------

        ' Chiamiamo la funzione passando il TreeNode selezionato
        Return Me.FdAddChildNode(Me.tvwSets.SelectedNode)

    End Function

    Private Function FdAddChildNode(ByVal parentNode As TreeNode) As TreeNode
        ' --------------------------------------------------------
        ' Aggiunre un nuovo nodo figlia direttamente padre di 'node'
        ' --------------------------------------------------------

        ' Otteniamo il noto padre da cui partire
        Dim parentRow As FdTreeSchema.NodiRow = Me.FdGetRow(parentNode)

        ' Esco se il nodo specificato non è valido
        If parentRow Is Nothing Then
            Return Nothing
        End If

        ' Creiamo una nuova riga sotto parentRow
        Dim tempRow As FdTreeSchema.NodiRow = Me.dstTree.Nodi.NewNodiRow

        ' Assegnamo proprieta' alla nuova riga
        ' Assegnamo un ID al nuovo nodo
        If Me.FdLastUsedID = -1 Then
            ' The first new ID is MAX(ID)+1 over the whole table, and later ones just
            ' increment the last one used. Together with the clamp below this gives, for
            ' example: table max 42 gives 43, clamped to 1000, then 1001, 1002. A table max of
            ' 1500 gives 1501, 1502.
            Me.FdLastUsedID = CType(Me.dstTree.Nodi.Compute("MAX(ID)+1", String.Empty), Int32)
        Else
            Me.FdLastUsedID += 1
        End If
        ' Garantiamo che i nuovi id non interferisano con quelli di sistema
        If Me.FdLastUsedID < 1000 Then
            Me.FdLastUsedID = 1000
        End If
        tempRow.ID = Me.FdLastUsedID

        tempRow.IDPadre = parentRow.ID
        ' A child of a level-0 row becomes the root of its own branch (IDRadice is its own
        ' ID). Deeper rows inherit the IDRadice of their parent.
        If parentRow.Livello = 0 Then
            tempRow.IDRadice = tempRow.ID
        Else
            tempRow.IDRadice = parentRow.IDRadice
        End If
        tempRow.Livello = parentRow.Livello + 1

        ' Calcoliamo il progressivo della voce
        If Not IsDBNull(dstTree.Nodi.Compute("MAX(Progressivo)+1", Me._rowFilter)) Then
            tempRow.Progressivo = CType(dstTree.Nodi.Compute("MAX(Progressivo)+1", Me._rowFilter), Int32)
        Else
            tempRow.Progressivo = 1
        End If

        ' Aggiungiamo la riga alla tabella
        Me.dstTree.Nodi.AddNodiRow(tempRow)

        ' e creiamo un nodo figlio a nodo
        Dim newNode As TreeNode
        newNode = parentNode.Nodes.Add(tempRow.Descrizione.ToString)

        ' Settiamo le icone della parte treeview
        newNode.ImageIndex = CInt(NodeImageIndex.UnselectedElement)
        newNode.SelectedImageIndex = CInt(NodeImageIndex.SelectedElement)

        ' Settiamo ill riferimento al datarow
        newNode.Tag = tempRow

        ' Settiamo le icone del padre (precedentemente foglia) con quelle da nodo
        If parentRow.Cancellabile Then
            parentNode.ImageIndex = CInt(NodeImageIndex.UnselectedElementGroup)
            parentNode.SelectedImageIndex = CInt(NodeImageIndex.SelectedElementGroup)
        Else
            parentNode.ImageIndex = CInt(NodeImageIndex.NotErasableUnselectedElementGroup)
            parentNode.SelectedImageIndex = CInt(NodeImageIndex.NotErasableSelectedElementGroup)
        End If


        ' Facciamo scattare l'evento di aggiunta di elemento
        RaiseEvent FdElementAdded(Me, New FdTreeEditorEventArgs(tempRow))

        ' Riaggiorna il listview
        Me.FdFillListview()

        ' Aggiorna l'interfaccia
        Me.FdUpdateUI()
        ' Under Progressivo ordering the new row has the highest Progressivo and so lands last
        ' in the refilled list. Under description ordering the first item is selected instead.
        If Me._sortByDescription Then
            Me.lsvDetails.Items(0).Selected = True
        Else
            Me.lsvDetails.Items(Me.lsvDetails.Items.Count - 1).Selected = True
        End If


        ' Ritorno il nodo nuovo
        Return newNode
    End Function

    ''' <summary>
    ''' The node must have a parent, because node.Parent.Nodes is used. Toolbar moves pass nodes
    ''' found from list items, which are always children of the selected tree node.
    ''' </summary>
    Private Sub FdMoveNodeUp(ByVal node As TreeNode)
        ' Controllo che il datarow non sia il primo
        If node.Index = 0 Then Exit Sub

        ' Calcoliamo qual è il prossimo indice
        Dim previusIndex As Integer = node.Index - 1

        ' Acquisiamo una referenza alla collezione che conterrà il nuovo nodo
        ' (collezione dei fratelli e padri)
        Dim newIndexCollection As TreeNodeCollection = node.Parent.Nodes

        ' Troviamo le nostre due righe e le scambiamo 
        Dim currentRow As FdTreeSchema.NodiRow = Me.FdGetRow(node)
        ' The previous sibling is looked up as Progressivo - 1 under the same IDPadre. This
        ' needs sibling Progressivo values to be contiguous from 1, which the renumbering in
        ' FdRemoveNodes maintains.
        Dim previusRow As FdTreeSchema.NodiRow = Me.FdGetPrevRow(currentRow)

        'Scambiamo l'indice delle tabelle
        Dim temp As Integer = previusRow.Progressivo
        previusRow.Progressivo = currentRow.Progressivo
        currentRow.Progressivo = temp

        ' Ricostruisco il treeview
        ' Rimuovevo il vecchio nodo e ne inserisco uno nuovo
        newIndexCollection.Remove(node)
        newIndexCollection.Insert(previusIndex, node)

        ' Solleviamo gli eventi 
        RaiseEvent FdElementMoved(Me, New FdTreeEditorEventArgs(currentRow))

        ' Ricostruiamo listview e UI, setteddiamo l'elemento selezionato
        Me.FdFillListview()
        Me.FdUpdateUI()
        Me.FdSelectListviewItem(currentRow)

    End Sub

    Private Sub FdMoveNodeDown(ByVal node As TreeNode)
        ' Controllo che il node non sia l'ultimo
        If node.Index = node.Parent.Nodes.Count - 1 Then Exit Sub

        ' Calcoliamo qual è il prossimo indice
        Dim nextIndex As Integer = node.Index + 1

        ' Acquisiamo una referenza alla collezione che conterrà il nuovo nodo
        ' (collezione dei fratelli e padri)
        Dim newIndexCollection As TreeNodeCollection = node.Parent.Nodes

        ' Troviamo le nostre due righe e le scambiamo 
        Dim currentRow As FdTreeSchema.NodiRow = Me.FdGetRow(node)
        Dim nextRow As FdTreeSchema.NodiRow = Me.FdGetNextRow(currentRow)

        'Scambiamo l'indice delle tabelle
        Dim temp As Integer = nextRow.Progressivo
        nextRow.Progressivo = currentRow.Progressivo
        currentRow.Progressivo = temp

        ' Ricostruisco il treeview
        ' Rimuovevo il vecchio node e ne inserisco uno nuovo
        newIndexCollection.Remove(node)
        newIndexCollection.Insert(nextIndex, node)

        ' Solleviamo gli eventi 
        RaiseEvent FdElementMoved(Me, New FdTreeEditorEventArgs(currentRow))

        ' Ricostruiamo listview e UI, setteddiamo l'elemento selezionato
        Me.FdFillListview()
        Me.FdUpdateUI()
        Me.FdSelectListviewItem(currentRow)
    End Sub

    ''' <summary>
    ''' Deletes a node's whole subtree, children first, raising FdElementRemoved once per row
    ''' from the deepest rows upward.
    ''' </summary>
    Private Sub FdRemoveNodes(ByVal parentNode As TreeNode)
        ' Possiamo uscire subito se non esiste il nodo
        If parentNode Is Nothing Then Exit Sub

        ' Se foglia rimuovevo prima tutti i nodi figli ricorsivamente
        If (Not parentNode.Nodes Is Nothing) AndAlso (parentNode.Nodes.Count > 0) Then
            Dim n As Integer

            ' Per ogni nodo figlia effettuo un chiamata ricorsiva
            ' N.B. il ciclo deveoi iniziare dalla fine!!! Nella procedura suddetta vengono
            ' cancellati nodi della collezione 'collection' e quindo se iniziassimo dalla inizio
            ' avremmo un problema se n>0!!!
            For n = parentNode.Nodes.Count - 1 To 0 Step -1
                Me.FdRemoveNodes(parentNode.Nodes(n))
            Next

        End If

        ' Cerca un nodo genitore del nodo passato come argomento
        Dim parentCollection As TreeNodeCollection
        ' The top node has no Parent, so its sibling collection is the tree's own Nodes.
        If Not parentNode.Parent Is Nothing Then
            parentCollection = parentNode.Parent.Nodes
        Else
            parentCollection = Me.tvwSets.Nodes
        End If

        ' Cancella la riga
        Dim theRow As FdTreeSchema.NodiRow = DirectCast(parentNode.Tag, FdTreeSchema.NodiRow)
        ' An ADO.NET row that was added since the last AcceptChanges is discarded outright. A
        ' loaded row is only marked Deleted, so the save callback can still see it through the
        ' row states.
        theRow.Delete()

        ' Cancella il nodo padre dalla collezione
        parentCollection.Remove(parentNode)

        ' Solleviamo gli eventi 
        RaiseEvent FdElementRemoved(Me, New FdTreeEditorEventArgs(theRow))

    End Sub

    ''' <summary>
    ''' Removes the rows selected in the list, after a confirmation and a second confirmation
    ''' for each element that has children.
    ''' </summary>
    Private Sub FdRemoveNodes()
        '-------------------------------------------------------
        ' Cancella le voci selezionati nel listview
        '-------------------------------------------------------

        ' Controllo che il listview non sia vuoto
        If Me.lsvDetails.SelectedItems.Count = 0 Then Exit Sub

        ' Chiediamo conferma al singolare o al plurale ...
        Dim element As String
        If Me.lsvDetails.SelectedItems.Count = 1 Then
            element = Shortcut.Traduci("Confermi la cancellazione della voce selezionata?")
        Else
            element = Shortcut.Traduci("Confermi la cancellazione delle voci selezionate?")
        End If

        ' Cancelliamo gli elementi selezionati nel list view
        If MsgBox_Fatto.Question(Me.ParentForm, Shortcut.Traduci(element), MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then Exit Sub

        ' Iniziamo a cancellare...
        Dim item As ListViewItem
        ' The list items stay in place during the loop, because the recursive removal only
        ' touches the tree and the table. The list is rebuilt only after the loop, so
        ' iterating SelectedItems here is stable.
        For Each item In Me.lsvDetails.SelectedItems
            Dim tempRow As FdTreeSchema.NodiRow = DirectCast(item.Tag, FdTreeSchema.NodiRow)
            ' Se l id indica un elemento di sistema non lo rimuoviamo
            If tempRow.ID >= 1000 Then
                ' Se il nodo ha un nodo figlio lo cancella...
                Dim bDelokay As Boolean
                bDelokay = True
                Dim tempNode As TreeNode = FdGetNode(tempRow)
                If tempNode.Nodes.Count > 0 Then
                    If MsgBox_Fatto.Question(Me.ParentForm, _
                                                   Shortcut.Traduci("L'elemento") & Shortcut.TraApici(tempRow.Descrizione, "'", "'", True) & _
                                                   Shortcut.Traduci("ha nodi figli.") & Shortcut.CrLf() & _
                                                   Shortcut.Traduci("Cancellare comunque?"), MsgBox_Fatto.QuestionBoxDefaultButton.No) = DialogResult.No Then
                        bDelokay = False
                    End If
                End If
                If bDelokay = True Then
                    ' Otteniamo collection dei nodi e le righe con Progressivo maggiore di 'theRow'
                    ' in modo da poter renormalizzare gli indici della tabella
                    Dim parentCollection As TreeNodeCollection = tempNode.Parent.Nodes
                    ' Every later sibling moves down by one to keep Progressivo contiguous.
                    ' Removing 2 out of 1..5 turns 3, 4, 5 into 2, 3, 4. This runs before the
                    ' subtree is deleted, once for each selected item.
                    Dim selectedRows() As DataRow = Me.dstTree.Nodi.Select("IDPadre = " & tempRow.IDPadre.ToString() & _
                                                                           " AND Progressivo > " & tempRow.Progressivo.ToString(), _
                                                                           Me._sort)
                    ' Ri-normalizziamo gli indici della tabella secondo una struttura ad albero
                    Dim temprow2 As FdTreeSchema.NodiRow
                    For Each temprow2 In selectedRows
                        temprow2.Progressivo -= 1
                    Next

                    ' Cancella il nodo e tutti i figli
                    Me.FdRemoveNodes(tempNode)
                End If

            Else

                MsgBox_Fatto.Warning(Me.ParentForm, _
                                        Shortcut.Traduci("Impossibile rimuovere l'elemento") & _
                                        Shortcut.TraApici(tempRow.Descrizione, "'", "'", True) & _
                                        Shortcut.Traduci("perchè di sistema."), False)

            End If

        Next

        ' Rinfrescamo il listview
        Me.FdFillListview()
        Me.FdUpdateUI()

    End Sub

    Private Sub FdCallUserSaveFunction()
        ' ----------------------------------------------------------------------------------
        ' Chiama la funzione di salvataggio dele modifiche fornita dall utente. Dopo il 
        ' salvataggio conviene ricaricare dalla db le modifiche.
        ' ----------------------------------------------------------------------------------

        ' Solo se c'è una funzione di salvataggio defnita
        If Not Me._userSaveFunction Is Nothing Then

            ' Chiamiamo la funzione di salvataggio fornita dall utente 
            Me._userSaveFunction.Invoke(Me, EventArgs.Empty)

            ' Selezioniamo il primo nodo del listview è esistente e scatenana l'evento di selezione
            If Me.lsvDetails.Items.Count > 0 Then
                ' After saving, the tree node whose children are listed is selected again,
                ' found as the parent of the first list item. An empty list leaves the
                ' selection as it is.
                Dim row As FdTreeSchema.NodiRow = DirectCast(Me.lsvDetails.Items(0).Tag, FdTreeSchema.NodiRow)
                Dim parentRow As FdTreeSchema.NodiRow = Me.FdGetParentRow(row)
                Me.tvwSets.SelectedNode = Me.FdGetNode(parentRow)
                Me.tvwSets.SelectedNode.Expand()
            End If


        End If
    End Sub

#End Region

#Region " Metodi pubblici per la ricerca di nodi e righe "

    ''' <summary>
    ''' Depth-first search that returns the first node with the ID, or Nothing.
    ''' </summary>
    Public Function FdFindNodeByID(ByVal parentNode As TreeNode, ByVal id As Integer) As TreeNode
        ' Ricerca con un approccio bottom-up un nodo a partire dalla sua ora ed
        ' il suo ID
        Dim found As Boolean = False
        Dim n As Integer = 0
        Dim tempNode As TreeNode = Nothing

        ' Reviamo nothing se il nodo non è valido
        If parentNode Is Nothing Then
            Return Nothing
        End If

        ' Se il nodo padre è quello da trovare torna il nade padre
        If Me.FdGetRow(parentNode).ID = id Then Return parentNode

        ' Se il nodo è una foglia ritorno nothing
        If parentNode.Nodes Is Nothing OrElse parentNode.Nodes.Count = 0 Then Return Nothing

        ' Chiama la funzione ricorsivamente sto suoi figli e controlla il ritorno di ognuno 
        ' di essi. Se trovato si esce subito
        Do While Not found AndAlso n <= parentNode.Nodes.Count - 1
            tempNode = Me.FdFindNodeByID(parentNode.Nodes(n), id)
            If Not tempNode Is Nothing Then
                found = True
            End If
            n += 1
        Loop


        If found Then
            Return tempNode
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Needs at least one node in the tree, because it starts from Nodes(0).
    ''' </summary>
    Public Function FdFindNodeByID(ByVal id As Integer) As TreeNode
        ' Chiama la funzione principale con il primo nodo dell'albero correntemente visualizzato
        Return Me.FdFindNodeByID(Me.tvwSets.Nodes(0), id)

    End Function

    ''' <summary>
    ''' Case-insensitive pre-order search. Each top-level node is checked before its
    ''' descendants, and the first match wins.
    ''' </summary>
    Public Function FdFindNodeByText(ByVal AValue As String) As TreeNode
        If Me.tvwSets.Nodes.Count = 0 Then Return Nothing
        Dim tempNode As TreeNode = Me.tvwSets.Nodes(0)

        Do While Not tempNode Is Nothing
            ' Controlliamo primo il nodo stesso
            If tempNode.Text.ToUpper() = AValue.ToUpper() Then
                Return tempNode
            End If

            ' Cerchiamo i nodi relativi al nodo non temp,
            ' ricorsivamente , se siamo arrivati a trovare il nodo ritorniamolo.
            ' Se non abbiamo trovato nulla nel ramo lo passiamo
            If tempNode.Nodes.Count <> 0 Then
                Dim ret As TreeNode = Me.FdFindNodeNodeByText(tempNode, AValue)
                If Not ret Is Nothing Then
                    Return ret
                End If
            End If

            ' Va al nodo successivo
            tempNode = tempNode.NextNode
        Loop

        ' Non trovato
        Return Nothing
    End Function

    Private Function FdFindNodeNodeByText(ByVal ANode As TreeNode, ByVal AValue As String) As TreeNode
        ' Callers only pass nodes with at least one child, because Nodes(0) is read at once.
        Dim tempNode As TreeNode = ANode.Nodes(0)

        Do While Not tempNode Is Nothing
            ' Controlliamo primo il nodo stesso
            If tempNode.Text.ToUpper() = AValue.ToUpper() Then
                Return tempNode
            End If

            ' Cerchiamo i nodi relativi al nodo non temp,
            ' ricorsivamente , se siamo arrivati a trovare il nodo ritorniamolo.
            ' Se non abbiamo trovato nulla nel ramo lo passiamo
            If tempNode.Nodes.Count <> 0 Then
                Dim ret As TreeNode = Me.FdFindNodeNodeByText(tempNode, AValue)
                If Not ret Is Nothing Then
                    Return ret
                End If
            End If

            ' Va al nodo successivo
            tempNode = tempNode.NextNode
        Loop
        Return Nothing
    End Function

    ''' <summary>
    ''' The node must belong to a TreeView. It is selected, all its ancestors are expanded and
    ''' it is scrolled into view.
    ''' </summary>
    Public Sub FdEnsureNodeIsVisible(ByVal node As TreeNode)
        ' Espandi tutti i nodi oltre il nodo specificato
        Dim tv As TreeView = node.TreeView
        tv.SelectedNode = node

        Do While Not node.Parent Is Nothing
            node = node.Parent
            node.Expand()
        Loop

        tv.SelectedNode.EnsureVisible()

    End Sub

#End Region

#Region " Metodi di conversione datarow / treenode "

    Private Function FdGetRow(ByVal node As TreeNode) As FdTreeSchema.NodiRow
        ' ------------------------------------------------------------
        ' Dato un Treenode ritorna la datarow che lo rappresenta
        ' ------------------------------------------------------------

        ' Se il nodo è vuoto ritorno nothing
        If node Is Nothing Then Return Nothing

        ' Ritorno il datarow con il controllo nullo
        Return DirectCast(node.Tag, FdTreeSchema.NodiRow)
    End Function

    Private Function FdGetNode(ByVal row As FdTreeSchema.NodiRow) As TreeNode
        ' ------------------------------------------------------------
        ' Dato una Datarow relativo ad una tabella con la struttura
        ' sopra descritta ritorna il nodo del treview che la rappresental.
        ' ------------------------------------------------------------
        Dim returnNode As TreeNode = Me.tvwSets.Nodes(0)
        Dim path() As Integer = Me.FdGetPath(row)

        ' Se il percorso non è valido esci
        If path.Length = 0 Then Return Nothing

        ' Se il r dpercorso è il primo in base 1 ritorniamo il nodo root
        If path.Length = 1 Then Return returnNode

        ' Path (0...N)
        ' Returnode level (N-1...0) 
        Dim i As Integer
        ' The last path element is the root node itself, so the descent starts from the second
        ' to last element and goes down one level per element. {15, 7, 0} goes root, then
        ' child 7, then child 15.
        For i = path.Length - 2 To 0 Step -1
            ' FdGetChildNode returns Nothing when the ID is not among the children. Every
            ' later step then also returns Nothing, so a broken path yields Nothing overall.
            returnNode = Me.FdGetChildNode(returnNode, path(i))
        Next

        Return returnNode

    End Function

    Private Function FdGetPrevRow(ByVal row As FdTreeSchema.NodiRow) As FdTreeSchema.NodiRow
        ' -------------------------------------------------------
        ' Dato un datarow ti torna il datarow precedente 
        ' -------------------------------------------------------

        ' Se il datarow è vuoto o la sua progressivo è 1 ritorno nothing
        If row Is Nothing OrElse row.Progressivo = 1 Then Return Nothing

        ' Cerchiamo nella tabella l'elemeno precedente al
        ' progressivo attuale: il suo padre è uguale a quello attuale
        Dim queryString As String
        queryString = "IDPadre = " & row.IDPadre & " AND "
        queryString &= "Progressivo = " & CType(row.Progressivo - 1, System.String)

        ' Lancio la query e ottengo un array di datarow con risultato 
        ' unitario se tutto va bene, oppure nullo se qualcosa è andato storto (non avviene mai)
        Dim rows As FdTreeSchema.NodiRow() = DirectCast(Me.dstTree.Nodi.Select(queryString), FdTreeSchema.NodiRow())

        If rows.Length = 0 Then
            Return Nothing
        Else
            Return rows(0)
        End If

    End Function

    Private Function FdGetNextRow(ByVal row As FdTreeSchema.NodiRow) As FdTreeSchema.NodiRow
        ' -------------------------------------------------------
        ' Dato un datarow ti torna il datarow successivo. Ovviamente
        ' row deve avere la stessa struttura di FdTreeSchema.Nodi
        ' -------------------------------------------------------

        ' Se il datarow è vuoto ritorno nothing
        If row Is Nothing Then Return Nothing

        ' Cerchiamo nella tabella l'elemeno successivo al
        ' progressivo attule: il suo padre è uguale a quello attuale
        Dim queryString As String
        queryString = "IDPadre = " & row.IDPadre & " AND "
        queryString &= "Progressivo = " & CType(row.Progressivo + 1, System.String)

        ' Lancio la query e ottengo un array di datarow con risultato 
        ' unitario se tutto va bene, oppure nullo se qualcosa è andato storto (non avviene mai)
        Dim rows As FdTreeSchema.NodiRow() = DirectCast(Me.dstTree.Nodi.Select(queryString), FdTreeSchema.NodiRow())

        If rows.Length = 0 Then
            Return Nothing
        Else
            Return rows(0)
        End If

    End Function

    Private Function FdGetParentRow(ByVal row As FdTreeSchema.NodiRow) As FdTreeSchema.NodiRow
        ' -------------------------------------------------------------
        ' Ritotna il nodo "padre" di quello passato come argomento
        ' -------------------------------------------------------------

        ' Verifichiamo inazitutto che il nodo abbia un padre da restituire.
        ' Il padre è considerato tale se non è la radice di piano dei conti
        Dim parentRow As FdTreeSchema.NodiRow = Me.dstTree.Nodi.FindByID(Me.FdRootNodeID)
        Dim rootID As Integer
        If Not parentRow Is Nothing Then
            rootID = parentRow.IDPadre
        Else
            Throw New _
                Exception("TreeEditorControl, metodo FdGetParentRow: " & _
                          "non è stato possibile trovare la riga di levello " & _
                          "superiore a quella passata come argomento")

        End If

        ' Controlliamo che il nodo padre del parametro 'row' non sia 'root'
        parentRow = Me.dstTree.Nodi.FindByID(row.IDPadre)

        If Not parentRow Is Nothing Then
            ' A child of the displayed root still gets the root row back. Only the displayed
            ' root yields Nothing, which is what stops FdGetPath at the top of the visible
            ' tree.
            If parentRow.ID = rootID Then
                Return Nothing
            Else
                Return parentRow
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the IDs from the given row upward, ending with the ID of the displayed root,
    ''' which is tvwSets.Nodes(0). For example, row 15 under 7 under displayed root 0 gives {15,
    ''' 7, 0}.
    ''' </summary>
    Private Function FdGetPath(ByVal leafRow As FdTreeSchema.NodiRow) As Integer()
        ' ------------------------------------------------------------
        ' Ritorna il percorso dell'albero contente il nodo da cui
        ' è partita la ricerca. N.B. è escluso il nodo di partenza.
        ' ------------------------------------------------------------

        ' Cerchiamo con una query il livello massimo a cui sono arrivati la righe
        ' in 'Nodi'
        Dim masLevel As Integer = CType(Me.dstTree.Nodi.Compute("MAX(Livello)", ""), Integer)

        ' Creiamo l'array con percorsi da ritorna
        Dim returnPath(masLevel) As Integer

        ' Arriviamo al percoso dell'albero!!!
        Dim tempRow As FdTreeSchema.NodiRow = leafRow
        Dim path As Integer = 0
        Do While Not tempRow Is Nothing
            returnPath(path) = tempRow.ID
            ' FdGetParentRow returns Nothing for the displayed root and for rows whose parent
            ' is not in the table, which ends the walk.
            tempRow = Me.FdGetParentRow(tempRow)
            path += 1
        Loop

        ' Ridimensioniamo l'array per il percorso effettivamente calcolato
        ' ReDim Preserve aviene da zero per cui se path per 1 ad esempio ridimensionamo
        ' per 0 ovvero per 1 elemento
        ReDim Preserve returnPath(path - 1)

        ' Ritorniamo il percorso ridimensionato
        Return returnPath

    End Function

    Private Function FdGetChildNode(ByVal parentNode As TreeNode, ByVal childID As Integer) As TreeNode
        '-------------------------------------------------------------------------
        'Ritorna il nodo figlio di 'parent' con l'ID indicato
        '-------------------------------------------------------------------------
        Dim returnNode As TreeNode = Nothing
        Dim found As Boolean = False
        Dim n As Integer = 0

        ' Controlliamo l'argomento
        If parentNode Is Nothing Then
            Return Nothing
        End If

        ' Cerchiamo il nodo con un approccio top-down
        Do While Not found AndAlso n <= parentNode.Nodes.Count - 1
            If Me.FdGetRow(parentNode.Nodes(n)).ID = childID Then
                returnNode = parentNode.Nodes(n)
                found = True
            End If
            n += 1
        Loop

        Return returnNode

    End Function

    ''' <summary>
    ''' Leafness is read from the tree, not from the table, so the row must have a node under
    ''' the displayed root. Otherwise this throws.
    ''' </summary>
    Private Function FdIsLeaf(ByVal row As FdTreeSchema.NodiRow) As Boolean
        ' -------------------------------------------------------------------------
        ' Ritotna il vero se il datarow è un elemento 'foglia' (ovvero senza nodi
        ' figli), falso altrimenti
        ' -------------------------------------------------------------------------

        ' Acquisisce il nodo treeview associato alla riga di tabella
        Dim node As TreeNode = Me.FdGetNode(row)

        ' Se il nodo è un riferimento valido ritorna il confronto tra il suo numero
        ' di nodi figlia e lo zero. Se minore o uguale la row rappresentata è un elemento
        ' terminale (o foglia)
        If Not node Is Nothing Then
            Return node.Nodes.Count = 0
        Else
            Throw New _
            Exception("TreeEditorControl, metodo FdIsLeaf: " & _
                      "non è stato possibile trovare il nodo rappresentante " & _
                      "la riga passa come argomento")
        End If

    End Function

#End Region

#Region " Metodi per la manipolazione del listview "

    ''' <summary>
    ''' Matched by ID because the list items are recreated on every refill, so the earlier
    ''' ListViewItem objects are no longer in the list.
    ''' </summary>
    Private Sub FdSelectListviewItem(ByVal row As FdTreeSchema.NodiRow)
        ' Loop tra tutti gli item del listview per selezionare quello corrispondente
        ' al row che gli è stato passato
        Dim item As ListViewItem

        For Each item In Me.lsvDetails.Items
            If DirectCast(item.Tag, FdTreeSchema.NodiRow).ID = row.ID Then
                item.Selected = True
                Exit For
            End If
        Next

    End Sub


#End Region

#Region " Eventi di composizione del componente "

    Private Sub tvwSets_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvwSets.AfterSelect
        ' -------------------------------------------------------
        ' Aggiorna il listview con i figli del nodo 
        ' selezionato nel treview
        '--------------------------------------------------------

        ' Otteniamo la datarow associata al nodo selezionato
        Dim row As FdTreeSchema.NodiRow = Me.FdGetRow(e.Node)

        ' Se row non definito uscire
        If row Is Nothing Then Exit Sub

        ' Riempie il listview
        Me._rowFilter = "IDPadre = " & row.ID.ToString
        Me.FdFillListview()

        ' Aggiorna interfaccia utente
        Me.FdUpdateUI()

        ' Solleviamo l'evento
        RaiseEvent FdElementSelected(sender, New FdTreeEditorEventArgs(row))

    End Sub

    Private Sub tvwSets_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tvwSets.Click

    End Sub

    ''' <summary>
    ''' The tree and the list apply FdDoubleClickFilter the same way.
    ''' </summary>
    Private Sub tvwSets_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles tvwSets.DoubleClick
        ' Se il dobbio click è su un nodo valido 
        If Not Me.tvwSets.SelectedNode Is Nothing Then
            Dim tempRow As FdTreeSchema.NodiRow = Me.FdGetRow(Me.tvwSets.SelectedNode)
            Dim tempBoolean As Boolean = Me.FdIsLeaf(tempRow)
            Dim raiseEvent_ As Boolean = False

            Select Case Me.FdDoubleClickFilter
                Case DoubleClickFilter.AllElements
                    raiseEvent_ = True
                Case DoubleClickFilter.InternalElementsOnly
                    raiseEvent_ = Not tempBoolean
                Case DoubleClickFilter.LeafElementsOnly
                    raiseEvent_ = tempBoolean
            End Select

            If raiseEvent_ Then
                ' E' stata richiesta la gestione dell'evento da utente, passiamo quindi
                ' l'argomento con le righe aggiornate
                RaiseEvent FdElementDoubleClick(sender, New FdTreeEditorEventArgs(tempRow))
            End If
        End If

    End Sub

    Private Sub tvwSets_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvwSets.DragEnter
        ' Verrano eseguiti solo i DragDrop nel caso in cui l'utente carchi un tree node
        If e.Data.GetDataPresent(GetType(TreeNode)) Then
            ' Verrano eseguiti solo i DragDrop nel caso in cui il nodo caricato contenga
            ' il riferimento a una datarow valida per la tabella corrente
            If TypeOf (CType(e.Data.GetData(GetType(TreeNode)), TreeNode).Tag) Is DataRow Then
                ' Gestiamo lo spostamento
                If CType(e.Data.GetData(GetType(TreeNode)) _
                         , TreeNode).TreeView Is Me.tvwSets Then
                    e.Effect = DragDropEffects.Move
                Else
                    ' Gestiamo il copia-incolla
                    e.Effect = DragDropEffects.Copy
                End If


            Else
                ' Drag & Drop non possibile se Tag non contiene una data
                e.Effect = DragDropEffects.None
            End If
        Else
            ' Drag & Drop non possibile se e.Data non contiene treenode
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub tvwSets_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvwSets.DragOver
        Static lastnode As TreeNode

        ' variable node dice qual è il nodo dell´albero a cui
        ' passo sopra
        Dim node As TreeNode

        ' Punto di partenza
        Dim point As New Point(e.X, e.Y)

        ' Spostiamo il mouse sul treeview parent passando ad esso le coordinate
        ' del nodo calcolate rispetto allo 0,0 delle schermo. Ottenute le rispettive
        ' coordinate
        point = tvwSets.PointToClient(point)

        ' Recupero il node che ha le caratteristiche sopra riportate
        node = tvwSets.GetNodeAt(point.X, point.Y)

        ' Se c´è un nodo allora lo evidenzio e inoltre apro
        ' tutti i sottonodi
        If Not node Is Nothing Then

            ' Evidenza
            tvwSets.SelectedNode = node

            ' Nothing happens while hovering the same node or an already expanded one.
            ' Otherwise disabling and re-enabling the timer restarts its countdown, so a node
            ' expands only after it has been hovered for the full timer interval (1500 ms).
            If lastnode Is node OrElse node.IsExpanded Then
            ElseIf (node Is lastnode) OrElse (Not node.IsExpanded) Then
                'Attivo il timer dopo tot millisecondi verifica...
                tmrExpand.Enabled = False
                tmrExpand.Enabled = True
                System.Console.WriteLine(Me.Name & ":abilito il timer")
                lastnode = node
            End If

        Else
            ' Quando esco dall´area del treeview devo togliere
            ' l´evidenza che avevo precedentemente dato
            tmrExpand.Enabled = False
            ' With no node under the pointer the selection is cleared, so a drop there finds
            ' SelectedNode Nothing and is ignored.
            tvwSets.SelectedNode = Nothing
            System.Console.WriteLine(Me.Name & ": disabilito")

        End If


    End Sub

    Private Sub tvwSets_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvwSets.DragDrop
        ' Se ho effettuato un drag barra destra
        If e.Effect = DragDropEffects.Move Then
            ' Se l'oggetto caricato non è un treenode, return
            If Not e.Data.GetDataPresent(GetType(TreeNode)) Then Exit Sub

            ' Se l'oggetto non è stato caricato dal nodo corrente, return
            Dim draggedNode As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
            If tvwSets.SelectedNode Is Nothing OrElse draggedNode Is Nothing Then
                Exit Sub
            Else
                ' Dropping a node onto itself does nothing.
                If Not draggedNode Is tvwSets.SelectedNode Then
                Else
                    Exit Sub
                End If
            End If

            ' Recuperiamo le due righe che sono gli argomenti 
            ' che ci interessano affinchè avvenga il drag
            Dim parentRow, draggedRow As FdTreeSchema.NodiRow
            draggedRow = Me.FdGetRow(draggedNode)
            parentRow = Me.FdGetRow(tvwSets.SelectedNode)

            ' Se il padre del noto dragato è uguale a quello di destinazione esci
            If parentRow.ID = draggedRow.IDPadre Then
                Exit Sub
            End If

            ' Cambiamo il padre del nodo dragato
            draggedRow.IDPadre = parentRow.ID

            ' Cambiamo la radice del nodo
            draggedRow.IDRadice = parentRow.IDRadice

            ' Creare il progresivvo di questa draghed row
            If Not IsDBNull(dstTree.Nodi.Compute("MAX(Progressivo)+1", Me._rowFilter)) Then
                draggedRow.Progressivo = CType(dstTree.Nodi.Compute("MAX(Progressivo)+1", Me._rowFilter), Int32)
            Else
                draggedRow.Progressivo = 1
            End If

            ' Refresh listview e treeview
            Me.FdFillTreeview()
            tvwSets.SelectedNode = Me.FdGetNode(draggedRow)

            Return
        End If

        ' Se ho effettuato un drag barra sinistra
        If e.Effect = DragDropEffects.Copy Then

            ' Se l'oggetto caricato non è un treenode, return
            If Not e.Data.GetDataPresent(GetType(TreeNode)) Then Exit Sub

            ' Se l'oggetto non è stato caricato dal nodo corrente, return
            Dim draggedNode As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
            Dim draggedRow As FdTreeSchema.NodiRow = Me.FdGetRow(draggedNode)

            ' Se non ho un tree node nel treeview corrente e il drag and contains non è un treenode esco
            If tvwSets.SelectedNode Is Nothing OrElse draggedNode Is Nothing Then Exit Sub

            ' Creiamo un nuovo nodo dentro nodo corrente
            Dim newNode As TreeNode = Me.FdAddChildNode()
            Dim newRow As FdTreeSchema.NodiRow = Nothing
            If Not newNode Is Nothing Then
                newRow = Me.FdGetRow(newNode)

                ' Copiamo poi la descrizione dal nod oche abbiamo cliccato
                newRow.Descrizione = draggedRow.Descrizione

            End If

            ' Refresh treview e cambio focalize la nuova row
            Me.FdFillTreeview()
            tvwSets.SelectedNode = Me.FdGetNode(newRow)

        End If

    End Sub

    Private Sub tvwSets_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles tvwSets.ItemDrag
        ' Mettiamo il noto corrente nodo all'interno dell oggetto drag and drop
        Dim currentNode As TreeNode = CType(e.Item, TreeNode)
        ' Both effects are offered, and DragEnter picks one depending on which tree the node
        ' came from.
        DoDragDrop(currentNode, DragDropEffects.Copy Or DragDropEffects.Move)

    End Sub

    Private Sub lsvDetails_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lsvDetails.DoubleClick
        ' Sondare se in lsv detail c'è qualcosa
        If Me.lsvDetails.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim tempItem As ListViewItem = Me.lsvDetails.SelectedItems(0)
        If tempItem Is Nothing Then Exit Sub

        Dim tempRow As FdTreeSchema.NodiRow = DirectCast(tempItem.Tag, FdTreeSchema.NodiRow)
        If tempRow Is Nothing Then Exit Sub

        Dim tempBoolean As Boolean = Me.FdIsLeaf(tempRow)
        Dim raiseEvent_ As Boolean = False

        Select Case Me.FdDoubleClickFilter
            Case DoubleClickFilter.AllElements
                raiseEvent_ = True
            Case DoubleClickFilter.InternalElementsOnly
                raiseEvent_ = Not tempBoolean
            Case DoubleClickFilter.LeafElementsOnly
                raiseEvent_ = tempBoolean
        End Select

        If raiseEvent_ Then
            ' E' stata richiesta la gestione dell'evento da utente, passiamo quindi
            ' l'argomento con le righe aggiornate
            RaiseEvent FdElementDoubleClick(sender, New FdTreeEditorEventArgs(tempRow))
        End If

        ' Choosing an inner element in the list moves the tree selection to it, and
        ' AfterSelect then lists that element's children.
        If Not tempBoolean Then
            'Espandiamo il nodo del treeview
            Me.tvwSets.SelectedNode = Me.FdGetNode(tempRow)
        End If

    End Sub

    Private Sub lsvDetails_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lsvDetails.BeforeLabelEdit
        Me._editingLabel = True
    End Sub

    Private Sub lsvDetails_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lsvDetails.AfterLabelEdit
        Me._editingLabel = False
        ' Converte la il TreeNodcorrente in una data row
        Dim listItem As ListViewItem = Me.lsvDetails.Items(e.Item)

        ' Verifichiamo um cambiamento significatvo
        If listItem Is Nothing Then
            Exit Sub
        End If

        Dim tempRow As FdTreeSchema.NodiRow = DirectCast(listItem.Tag, FdTreeSchema.NodiRow)

        ' Esco se non ho un riferimento ad una datarow...
        If tempRow Is Nothing Then
            Exit Sub
        End If

        ' Modifichiamo la riga solo se modificabile
        If tempRow.ID < 1000 Then
            MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Impossibile modificare la voce selezionata perchè di sistema."), False)
            e.CancelEdit = True
        ElseIf e.Label Is Nothing Then

            e.CancelEdit = True
        Else
            tempRow.Descrizione = e.Label
            ' The tree node shows the same description and is updated by hand, because nothing
            ' binds it to the row.
            Me.FdGetNode(tempRow).Text = e.Label

            ' Solleva l'evento
            RaiseEvent FdElementModified(Me, New FdTreeEditorEventArgs(tempRow))

            ' Se bisogna tenere sempre ordinate le voci in ordine alfabetico si effettudegli aggiornamenti
            If Me._sortByDescription Then
                Dim parentRow As FdTreeSchema.NodiRow = Me.FdGetParentRow(tempRow)
                Dim parentNode As TreeNode = Me.FdGetNode(parentRow)
                Me.FdRefreshTreeviewLevel(parentNode, parentRow.Livello)
                Me.tmrRefresh.Enabled = True
            End If
        End If
    End Sub

    Private Sub lsvDetails_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvDetails.SelectedIndexChanged

        Me.FdUpdateUI()
    End Sub

    Private Sub lsvDetails_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvDetails.SizeChanged
        ' Modifica la larghezza della colonna descrizione...
        Me.clhDescrizione.Width = Me.lsvDetails.ClientRectangle.Width - Me.clhID.Width - 25

    End Sub

    Private Sub lblRoot_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblRoot.Paint
        ' Effetto sfumatura
        Dim fullRect As Rectangle = New Rectangle(0, 0, Me.lblRoot.Width, Me.lblRoot.Height)
        ' Horizontal gradient (angle 0) from SteelBlue to the control's back colour, with the
        ' text drawn at 2,2 on top.
        Using lgbr As New LinearGradientBrush(fullRect, Color.SteelBlue, Me.BackColor, 0, True)
            e.Graphics.FillRectangle(lgbr, 0, 0, Me.lblRoot.Width, Me.lblRoot.Height)
        End Using
        Using textBrush As New SolidBrush(Me.lblRoot.ForeColor)
            e.Graphics.DrawString(Me.lblRoot.Text, Me.lblRoot.Font, textBrush, 2, 2, StringFormat.GenericDefault)
        End Using

    End Sub

    Private Sub splTreeValues_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles splVerticale.MouseHover
        ' The splitter is red while hovered and returns to the control colour when the pointer
        ' leaves.
        Me.splVerticale.BackColor = Color.Red
    End Sub

    Private Sub splTreeValues_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles splVerticale.MouseLeave
        Me.splVerticale.BackColor = SystemColors.Control
    End Sub

    Private Sub mniListviewModeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniListviewModeDetails.Click
        Me.lsvDetails.View = View.Details
        Dim tempMniNotChecked As MenuItem
        ' The three items form one radio group, so all are cleared before the chosen one is
        ' checked.
        For Each tempMniNotChecked In Me.cmnListviewMode.MenuItems
            tempMniNotChecked.Checked = False
        Next
        Me.mniListviewModeDetails.Checked = True

    End Sub

    Private Sub mniListviewModeLargeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniListviewModeLargeIcons.Click
        Me.lsvDetails.View = View.LargeIcon
        Dim tempMniNotChecked As MenuItem
        For Each tempMniNotChecked In Me.cmnListviewMode.MenuItems
            tempMniNotChecked.Checked = False
        Next
        Me.mniListviewModeLargeIcons.Checked = True

    End Sub

    Private Sub mniListviewModeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniListviewModeList.Click
        Me.lsvDetails.View = View.List
        Dim tempMniNotChecked As MenuItem
        For Each tempMniNotChecked In Me.cmnListviewMode.MenuItems
            tempMniNotChecked.Checked = False
        Next
        Me.mniListviewModeList.Checked = True

    End Sub

    Private Sub tlbMain_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick
        ' Verifichiamo il bottone premuto
        If e.Button Is Me.tbbNew Then
            ' Aggiungi nuovo nodo
            Me.FdAddChildNode()

        ElseIf e.Button Is Me.tbbRemove Then
            ' Elimina nodi selezionati
            Me.FdRemoveNodes()

        ElseIf e.Button Is Me.tbbMoveUp Then
            ' Sposta in su
            If Me.lsvDetails.SelectedItems.Count > 0 Then
                Dim tempNode As TreeNode = Me.FdGetNode(DirectCast(Me.lsvDetails.SelectedItems(0).Tag, FdTreeSchema.NodiRow))
                Me.FdMoveNodeUp(tempNode)
            End If

        ElseIf e.Button Is Me.tbbMoveDown Then
            ' Sposta in giu
            If Me.lsvDetails.SelectedItems.Count > 0 Then
                Dim tempNode As TreeNode = Me.FdGetNode(DirectCast(Me.lsvDetails.SelectedItems(0).Tag, FdTreeSchema.NodiRow))
                Me.FdMoveNodeDown(tempNode)
            End If

        ElseIf e.Button Is Me.tbbSaveNow Then
            ' Chiamata della funzione di salvataggio utente
            ' Salviamo prima di togliere il focus dalla textbox
            Me.tlbMain.Focus()
            Me.FdCallUserSaveFunction()

        ElseIf e.Button Is Me.tbbListviewMode Then
            ' Cambiamento modo visualizzazione
            If Me.mniListviewModeDetails.Checked Then
                Me.mniListviewModeLargeIcons.PerformClick()
            ElseIf Me.mniListviewModeLargeIcons.Checked Then
                Me.mniListviewModeList.PerformClick()
            ElseIf Me.mniListviewModeList.Checked Then
                Me.mniListviewModeDetails.PerformClick()
            End If

        End If

    End Sub

#End Region

#Region " Metodi publici pubblicci per il node editor (aggiungere node, save, ecc... )-------------------------------------------------------"

    ''' <summary>
    ''' Public entry point for the same save the toolbar button triggers.
    ''' </summary>
    Public Sub FdSave()
        ' Si potrebbe chiamare attraveso l'evento dei drag' and drop
        ' quindni viene fatto attraverso una public sub
        Me.FdCallUserSaveFunction()

    End Sub

#End Region

#Region " Metodi publici pubblicci per il tree view editor (riempimento, aggiornamente, modifca delle proprieta base ) -------------------------------------------------------"

    Private Sub FdTreeEditorControl_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Tutale il passaggio da nessuna vista
        If Me.FdShowDetails Then
            Return
        End If

        ' Keeps the tree filling the control while the details part is hidden.
        Me.pnlTree.Width = Me.pnlControls.Width

    End Sub

    Private Sub tmrExpand_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExpand.Tick
        System.Console.WriteLine(Me.Name & ": timer tick")
        ' One-shot: expands the hovered node once and stops the timer.
        If Not Me.tvwSets.SelectedNode Is Nothing AndAlso Not Me.tvwSets.SelectedNode.IsExpanded Then
            Me.tvwSets.SelectedNode.Expand()
        End If
        tmrExpand.Enabled = False
    End Sub

#End Region

#Region " Aggiornameto proprieta' specifiche del designer tree "

    ''' <summary>
    ''' Selects what FdSelectedRows returns: the single selected tree node or the selected list
    ''' items.
    ''' </summary>
    Enum SelectedRowContents
        <Description("FdSelectedRows contiene l'elemento selezionato nel treeview")> SelectedTreeNode
        <Description("FdSelectedRows contiene gli elementi selezionati nel listview")> SelectedListviewNodes
    End Enum

    Enum DoubleClickFilter
        <Description("Su tutti gli elementi")> AllElements
        <Description("Solo sugli elementi terminali")> LeafElementsOnly
        <Description("Solo sugli elementi intermedi")> InternalElementsOnly
    End Enum

    ''' <summary>
    ''' The values 0 to 7 are used directly as image indexes, so this order must match the image
    ''' order in imlTree, imlSmall and imlLarge.
    ''' </summary>
    Enum NodeImageIndex
        UnselectedElement
        UnselectedElementGroup
        SelectedElement
        SelectedElementGroup
        NotErasableUnselectedElement
        NotErasableUnselectedElementGroup
        NotErasableSelectedElement
        NotErasableSelectedElementGroup
    End Enum

#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True consumes the Delete key so it does not also reach the focused child
        ' control.
        If keyData = Keys.Delete AndAlso Not Me._editingLabel AndAlso Me.lsvDetails.SelectedItems.Count > 0 Then
            Me.FdRemoveNodes()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub tmrRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
        ' Disabled first, so each rename triggers exactly one refill.
        Me.tmrRefresh.Enabled = False
        If Me._sortByDescription Then
            Dim selectedRow As FdTreeSchema.NodiRow = Nothing
            If Me.lsvDetails.SelectedItems.Count > 0 Then
                Dim selectedItem As ListViewItem
                selectedItem = Me.lsvDetails.SelectedItems(0)
                selectedRow = CType(selectedItem.Tag, FdTreeSchema.NodiRow)
            End If
            'refresh listview
            Me.FdFillListview()
            Me.FdUpdateUI()
            If Not selectedRow Is Nothing Then
                ' Items are recreated by the refill and may have moved after the re-sort, so
                ' the previous selection is found again by ID.
                Dim selectedId As Integer = selectedRow.ID
                'riposiziona selezione in base ad ID anzichè descrizione!
                Dim x As Integer
                For x = 0 To Me.lsvDetails.Items.Count - 1
                    Dim selectedItem As ListViewItem
                    selectedItem = Me.lsvDetails.Items(x)
                    selectedRow = CType(selectedItem.Tag, FdTreeSchema.NodiRow)
                    If selectedRow.ID = selectedId Then
                        Me.lsvDetails.Items(x).Selected = True
                        Me.lsvDetails.Items(x).EnsureVisible()
                    End If
                Next

            End If
        End If
    End Sub

End Class
