Imports Vellelio.Utilities.Controlli.Controllo

Public Class FdSceltaInsiemiControl
    Inherits System.Windows.Forms.UserControl


    '#######################################################################################
    '
    '           PROPER VARIABLES 1/2 (menu' variables; gestione automatica)
    '
    '#######################################################################################

    '     Variabile che contiene la select da eseguire sulla tabella che contiene gli insiemi
    Dim _comandoSQL As String
    Private _selezioneEseguita As Boolean
    Private _isVisibleChanging As Boolean = True

    <System.ComponentModel.Browsable(False)> _
    Public Property FdComandoSQL() As String
        Get
            Return _comandoSQL
        End Get
        Set(ByVal value As String)
            _comandoSQL = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property FdSelezioneEseguita() As Boolean
        Get
            Return _selezioneEseguita
        End Get
        Set(ByVal value As Boolean)
            _selezioneEseguita = value
        End Set
    End Property

    '#######################################################################################
    '
    '           NORMAL VARIABLES 2/2 (using variables; read-only)
    '
    '#######################################################################################

    'Variabile che sarà valorizzata alla selezione di un elemento della listBox
    Dim elementoSelezionato As String
    ''' <summary>
    ''' Description of the parent of the groups last added; "God" after a level 0 or 1 node, "" in
    ''' single-group mode.
    ''' </summary>
    Dim nodoPadreGlobale As String
    'Variabile che conterrà i nodi-figli e del nodo selezionato sarà bypassata se la listbox contiene piu di un elemento
    ' ALL DEVELOP TO PREPARE VARIABLE WITH A PRECISE FORMAT FOR THE SELECT
    Dim famigliaNodi As String = "0"
    'Hashtable che conterrà tutti gli insiemi selezionati
    Dim hashInsiemiAggiunti As New Collections.Hashtable

    '   ####    IMPORTANT:   ####
    '   being clear about discussions, this variable manage this (User) requirement:
    '   until for items you can work on more then 1 item at a time, for groups only 1 at the time, TRUE for items and FALSE for groups
    Dim selezioneMultiplaArticoli As Boolean = True


    '#######################################################################################
    '
    '           PROPER VARIABLES 2/2 (menu' variables; gestione automatica)
    '
    '#######################################################################################


    Private visualizzaTerzoCampo As Boolean
    Private visualizzaBottoneReset As Boolean
    ' Variabile che tiene conto se una selezione è stata effettuata sul controllo o se si è chiuso senza prima aver fatto una selezione
    Private modificato As Boolean = False
    ' Variabile che contiene se si vogliono gestire gli elementi dei nodi figli o meno del nodo selezionato
    Dim visualizzaElementiDeiNodiFigli As Boolean
    ' Variabile che contiene se si vuole o meno la selezione doppio click degli insiemi
    Dim disabilitaSelezioneConDoppioClick As Boolean
    ' Variabile per tener conto dell'ID del nodo selezionato
    Private nodoSelezionatoID As Integer = -1
    ' Variabile per memorizzare il livello dell'ultimo nodo selezionato
    Private nodoSelezionatoLivello As Integer = -1
    Private livelliProfondita As Integer = -1
    ' Variabile pubblica che permette di visualizzare una solo insieme (o gruppo) oppure permette di visualizzare anche gli insiemi (o gruppi) figli
    Private visualizzaUnSoloInsieme As Boolean = False

    ' Variabile pubblica per descrivere se visualizzare o meno tutti gli articoli quando viene selezionato solo la radice
    Private elencaTuttiGliArticoli As Boolean = False

    ''' <summary>
    ''' These setters run before InitializeComponent, so they must not touch child controls.
    ''' FdAddGroupsWithDoubleClick only reaches cntGroups when set to False.
    ''' </summary>
    Public Sub New()

        'Impostazioni predefinite prima della chiamata a InitializeComponent()
        Me.FdMultipleSelectionOfGroups = True
        Me.FdAddGroupsWithDoubleClick = True

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

#Region "METODI PER COMUNICARE COL MODULO DI BACKEND"


    ''' <summary>
    ''' Returns the description text of the selected node, not its numeric ID.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetSelectedNodeID() As String
        Get
            Return elementoSelezionato
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetSelectedNodeLevel() As Integer
        Get
            Return nodoSelezionatoLivello
        End Get
    End Property

    ''' <summary>
    ''' Comma-separated IDs, "0" until a selection is made.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetSelectedNodeAndProgenyID() As String
        Get
            Return famigliaNodi
        End Get

    End Property

    ''' <summary>
    ''' Returns the instance the control itself edits, not a copy.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetHashInsiemiAggiunti() As Collections.Hashtable
        Get
            Return hashInsiemiAggiunti
        End Get

    End Property


    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property FdGetModifiedState() As Boolean
        Get
            Return modificato
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property FdSetModifiedState() As Boolean
        Set(ByVal value As Boolean)
            modificato = value
        End Set
    End Property

#End Region

#Region "PROPRIETA PUBBLICHE BROWSABLE"


    <System.ComponentModel.Description("Visualizza uno o più insiemi nell'elenco dei nodi selezionati")> _
        <System.ComponentModel.Category("Vellelio")> _
        <System.ComponentModel.Browsable(True)> _
        <System.ComponentModel.DefaultValue(True)> _
    Public Property FdMultipleSelectionOfGroups() As Boolean
        Get
            ' The field stores the opposite of the property.
            Return Not visualizzaUnSoloInsieme
        End Get
        Set(ByVal value As Boolean)
            visualizzaUnSoloInsieme = Not value
        End Set
    End Property
    <System.ComponentModel.Description("Visualizza uno o più insiemi nell'elenco dei nodi selezionati")> _
    <System.ComponentModel.Category("Vellelio")> _
     <System.ComponentModel.Browsable(True)> _
     <System.ComponentModel.DefaultValue(True)> _
    Public Property FdMultipleSelectionOfItems() As Boolean
        Get
            Return selezioneMultiplaArticoli
        End Get
        Set(ByVal value As Boolean)
            Me.lsvElenco.MultiSelect = value
            selezioneMultiplaArticoli = value
        End Set
    End Property

    <System.ComponentModel.Description("Visualizza gli elementi che appartengono ai nodi figli del nodo selezionato")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.DefaultValue(False)> _
    Public Property FdShowElementsOfChildrenNodes() As Boolean
        Get
            Return visualizzaElementiDeiNodiFigli
        End Get
        Set(ByVal value As Boolean)
            Me.visualizzaElementiDeiNodiFigli = value
        End Set
    End Property

    <System.ComponentModel.Description("Visualizza tutti gli articoli se il nodo radice è selezionato")> _
    <System.ComponentModel.Browsable(True)> _
        <System.ComponentModel.Category("Vellelio")> _
        <System.ComponentModel.DefaultValue(False)> _
    Public Property FdListAllItemsIfRootNodeIsSelected() As Boolean
        Get
            Return elencaTuttiGliArticoli
        End Get
        Set(ByVal value As Boolean)
            elencaTuttiGliArticoli = value
        End Set
    End Property

    <System.ComponentModel.Description("Aggiungi gli insiemi con un doppio click")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Property FdAddGroupsWithDoubleClick() As Boolean
        Get
            Return disabilitaSelezioneConDoppioClick
        End Get
        Set(ByVal value As Boolean)
            disabilitaSelezioneConDoppioClick = value
            If disabilitaSelezioneConDoppioClick = False Then
                RemoveHandler Me.cntGroups.FdElementDoubleClick, AddressOf cntGroups_FdElementDoubleClick
            End If
        End Set
    End Property

    <System.ComponentModel.Description("Visualizza un campo aggiuntivo nel listview (es: 'Descrizione')")> _
        <System.ComponentModel.Browsable(True)> _
        <System.ComponentModel.DefaultValue(False)> _
        <System.ComponentModel.Category("Vellelio")> _
    Public Property FdShow3rdField() As Boolean
        Get
            Return Me.visualizzaTerzoCampo
        End Get
        Set(ByVal value As Boolean)
            Me.visualizzaTerzoCampo = value
        End Set
    End Property

    <System.ComponentModel.Description("Visualizza un bottone per resettare il contenuto delle listview")> _
    <System.ComponentModel.Browsable(True)> _
        <System.ComponentModel.DefaultValue(False)> _
        <System.ComponentModel.Category("Vellelio")> _
    Public Property FdShowResetButton() As Boolean
        Get
            Return visualizzaBottoneReset
        End Get
        Set(ByVal value As Boolean)
            visualizzaBottoneReset = value
            ' Re-runs the layout with the current bounds so the button row switches between two
            ' and three buttons at once.
            SetBoundsCore(Me.Left, Me.Top, Me.Width, Me.Height, BoundsSpecified.All)
        End Set
    End Property

    <System.ComponentModel.Description("Imposta l'etichetta del tree view control")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Vellelio")> _
    <System.ComponentModel.DefaultValue("")> _
    Public Property FdTreeviewLabel() As String
        Get
            Return Me.cntGroups.FdTreeviewLabel
        End Get
        Set(ByVal value As String)
            Me.cntGroups.FdTreeviewLabel = value
        End Set
    End Property

#End Region

    <System.ComponentModel.Browsable(False)> _
    Public Property FdCntGroups() As Vellelio.UI.FdTreeEditorControl
        Get
            Return Me.cntGroups
        End Get
        Set(ByVal value As Vellelio.UI.FdTreeEditorControl)
            Me.cntGroups = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property FdLsvElenco() As Vellelio.UI.FdListView
        Get
            Return Me.lsvElenco
        End Get
        Set(ByVal value As Vellelio.UI.FdListView)
            Me.lsvElenco = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FdLsvInsiemi() As ListBox
        Get
            Return Me.lstInsiemi
        End Get
        Set(ByVal value As ListBox)
            Me.lstInsiemi = value
        End Set
    End Property


#Region "LANCIO DEGLI EVENTS"

    Public Event FdListaNodiCompletata(ByVal elencoIN As String)

    Public Event FdGetIDRadice(ByVal IDnodoPadre As Integer)
    Public Event FdRootNodeAdded()
    '   The next events will be used in order of managing automatically of what is happening in the ListView according to checking operations
    Public Event FdListViewIsEmpty()
    Public Event FdListViewIsNotEmpty(ByVal numberOfCurrentlyCheckedItems As Integer)
    Public Event FdListOfCheckedItemsHasChanged(ByVal indice As Integer, ByVal checkStatus As Boolean)
#End Region

    ''' <summary>
    ''' Lays out every child from the new size. The tree takes 2/5 of the height, the group list
    ''' 1/7, and the list view the rest above a 21-pixel button row. At 630 high: tree 252,
    ''' add/remove buttons at 252, group list at 273.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)
        ' Dimensioni minime del controllo
        height = Math.Max(300, height)
        width = Math.Max(200, width)
        MyBase.SetBoundsCore(x, y, width, height, specified)

        Me.cntGroups.SetBounds(0, 0, width, CInt(height * 2 / 5))
        Me.btnAggiungi.SetBounds(0, Me.cntGroups.Location.Y + Me.cntGroups.Height, CInt(width / 2), 21)
        Me.btnRimuovi.SetBounds(CInt(width / 2), Me.cntGroups.Location.Y + Me.cntGroups.Height, CInt(width / 2), 21)
        Me.lstInsiemi.SetBounds(0, Me.btnRimuovi.Location.Y + 21, width, CInt(height / 7))

        ' The list view starts where the list box's whole rows end: the height is cut back by
        ' (height - 17) Mod 13. At a control height of 630 the list box is CInt(630 / 7) = 90
        ' high, 73 Mod 13 = 8, so the list view starts 82 below the list box top.
        Dim topElenco As Integer = Me.lstInsiemi.Location.Y + Me.lstInsiemi.Height - (Me.lstInsiemi.Height - 17) Mod 13
        Me.lsvElenco.SetBounds(0, topElenco, width, Me.Height - topElenco - 21)

        If visualizzaBottoneReset Then
            Me.btnSelezionaTutti.SetBounds(0, Me.lsvElenco.Location.Y + Me.lsvElenco.Height, CInt(width / 3), 21)
            Me.btnSelezionaNessuno.SetBounds(Me.btnSelezionaTutti.Right, Me.lsvElenco.Location.Y + Me.lsvElenco.Height, CInt(width / 3), 21)
            ' The reset button takes whatever width is left, so the three buttons fill the row
            ' despite rounding: at width 320 they are 107, 107 and 106.
            Me.btnReset.SetBounds(Me.btnSelezionaNessuno.Right, Me.lsvElenco.Location.Y + Me.lsvElenco.Height, Me.lsvElenco.Width - Me.btnSelezionaNessuno.Right, 21)
        Else
            Me.btnSelezionaTutti.SetBounds(0, Me.lsvElenco.Location.Y + Me.lsvElenco.Height, CInt(width / 2), 21)
            Me.btnSelezionaNessuno.SetBounds(CInt(width / 2), Me.lsvElenco.Location.Y + Me.lsvElenco.Height, CInt(width / 2), 21)
            ' With the reset button hidden it keeps its place but gets width 0.
            Me.btnReset.SetBounds(Me.btnSelezionaNessuno.Right, Me.lsvElenco.Location.Y + Me.lsvElenco.Height, 0, 21)
        End If
    End Sub

    ''' <summary>
    ''' Depth first, appends ",ID" for every descendant of nodoPadre. For 5 with children 7 and 8,
    ''' and 9 under 7, "5" becomes "5,7,9,8". IDPadre must form no cycle, or the recursion never
    ''' ends.
    ''' </summary>
    Private Sub CercaNodiFigli(ByVal nodoPadre As Integer, ByRef famigliaNodiTemp As String)
        'Avvio una query per vedere se esistono nodi figli di nodoPadre
        Dim myRows() As DataRow = Me.cntGroups.FdDataTable.Select("IDPadre = " & nodoPadre)
        'Scorro il resultset ottenuto in cerca di nodi figli
        For i As Integer = 0 To myRows.Length - 1
            'Ogni volta che ne trovo inizializzo la variabile famigliaNodiTemp a una stringa che lo contiene
            famigliaNodiTemp += "," & CInt(myRows(i)("ID"))
            'Lancio l'elaborazione per questo nodo figlio appena trovato, per capire se esso ha dei nodi figli
            Call CercaNodiFigli(CInt(myRows(i)("ID")), famigliaNodiTemp)
        Next

    End Sub

    ''' <summary>
    ''' Raises livelliProfondita to the greatest Livello found below IDnodo, or to the node's own
    ''' level if it is a leaf. Nothing here lowers it, so it keeps the maximum across calls.
    ''' </summary>
    Private Sub DistanzaDaNodiFoglia(ByVal IDnodo As Integer)
        ' Avvio una query per individuare eventuali nodi figli del nodo passato per parametro
        Dim rowz() As DataRow = Me.cntGroups.FdDataTable.Select("IDPadre = " & IDnodo)
        ' Se non esistono nodi figli per questo rowz.length = 0 e quindi devo fermarmi per andare al nodo padre
        If rowz.Length = 0 Then
            ' preleviamo il livello del nodo padre
            rowz = Me.cntGroups.FdDataTable.Select("ID = " & IDnodo)
            'Facciamo uscire la profondità al massimo
            If livelliProfondita < CInt(rowz(0)("Livello")) Then livelliProfondita = CInt(rowz(0)("Livello"))
            Exit Sub
        End If
        For i As Integer = 0 To rowz.Length - 1
            'Facciamo uscire la profondità al massimo
            If livelliProfondita < CInt(rowz(i)("Livello")) Then livelliProfondita = CInt(rowz(i)("Livello"))
            ' Ricorsiva che lancia l'analisi sul nodo figlio trovato
            Call DistanzaDaNodiFoglia(CInt(rowz(i)("ID")))
        Next
    End Sub

    ''' <summary>
    ''' Raises exactly one of the two events, with the count of checked rows.
    ''' </summary>
    Private Sub ControllaNumeroItemSelezionati()

        If Me.lsvElenco.CheckedItems.Count = 0 Then
            RaiseEvent FdListViewIsEmpty()
            Exit Sub
        End If
        ' Start communication with the managerUI of events ListBoxChanging
        RaiseEvent FdListViewIsNotEmpty(Me.lsvElenco.CheckedItems.Count)
    End Sub

    ' function used to "refresh" the ocntrol with different parameters, different DataTable and a new group of starters
    ' PARAMETERS
    '   titolo                          title of ocntrol, used to indicate what goup is selecting
    '   tabella                         datatable to managem
    '   gruppoPredefinito               default group, if supplied (with value) the first call to BtnAdd will pass this group
    ''  aggiornaElenco                  true (if children of supplied node must to be added immediatly - false if not)
    Public Sub FdInizializzazione(ByVal titolo As String, _
                                  ByVal tabella As DataTable, _
                               Optional ByVal gruppoPredefinito As String = "", _
                               Optional ByVal aggiornaElenco As Boolean = True)
        
        ' Detached and reattached on each call, so repeated calls never stack further handlers
        ' besides the Handles clause on cntGroups_FdElementSelected.
        RemoveHandler cntGroups.FdElementSelected, AddressOf cntGroups_FdElementSelected
        AddHandler cntGroups.FdElementSelected, AddressOf cntGroups_FdElementSelected
        If titolo <> "" Then cntGroups.FdTreeviewLabel = titolo
        ' Risetto per sicurezza la tabella e lo treeView
        cntGroups.FdTreeView.Nodes.Clear()
        cntGroups.FdDataTable.Rows.Clear()

        ' Copy means edits made through the tree never reach the caller's table.
        cntGroups.FdDataTable = tabella.Copy

        ' se è presente un nodo come default va a selezionare quello...altrimenti seleziona il primo (quello col nodoPadre = 0)
        Dim nodoSenzaIfElse As TreeNode = Nothing
        ' The default group is looked up by its text. If it is not found, only a message is shown
        ' and nothing is added.
        If gruppoPredefinito <> "" Then
            ' va a selezionare il nodo salvato nel database per gpPredefinito, se esiste
            nodoSenzaIfElse = cntGroups.FdFindNodeByText(gruppoPredefinito)

            If nodoSenzaIfElse Is Nothing Then
                MsgBox_Fatto.Information(Me.Parent, Traduci("Nodo") & TraApici(gruppoPredefinito, "'", "'", True) & Traduci("non trovato"))
            End If
        ElseIf cntGroups.FdDataTable.Rows.Count > 0 Then
            nodoSenzaIfElse = cntGroups.FdFindNodeByID(cntGroups.FdRootNodeID)
        Else
            MsgBox_Fatto.Information(Me.Parent, Traduci("Non esistono nodi per l'insieme (o gruppo) su cui si sta lavorando"))
        End If

        If Not nodoSenzaIfElse Is Nothing Then
            ' Visualizzo il nodo di default senza simulare un doppioClick (legato all'aggiunta insemi) 
            nodoPadreGlobale = "God"
            cntGroups.FdEnsureNodeIsVisible(nodoSenzaIfElse)

            If aggiornaElenco = True Then
                Call btnAggiungi_Click(Nothing, Nothing)
            End If
        End If

        '  dopo Inizializzazione deve controllare se è possibile abilitare il bottone Rimuovi
        Call Me.FdCheckButtonsListBox(Me.lstInsiemi)
    End Sub

    ''' <summary>
    ''' Rebuilds the check list from the groups in hashInsiemiAggiunti. All checks are cleared
    ''' first. The host is then told the node list through FdListaNodiCompletata and fills the rows
    ''' itself.
    ''' </summary>
    Public Sub FdFillListView()
        Me.lsvElenco.Enabled = True

        ' Resetto il listview prima di creare elenco con check
        Call FdSelezionaNessuno()
        Me.lsvElenco.Items.Clear()

        If Me.hashInsiemiAggiunti.Count > 0 Then
            ' For keys 3 and 5 the filter becomes " ID IN ( 3, 5  ) ". Hashtable order is not
            ' fixed, so neither is the ID order.
            Dim elencoIN As String = " ID IN ( "

            Dim elenco As System.Collections.IDictionaryEnumerator = hashInsiemiAggiunti.GetEnumerator

            While elenco.MoveNext()
                elencoIN &= CInt(elenco.Key) & ", "
            End While
            elencoIN = elencoIN.Remove(elencoIN.LastIndexOf(","), 1)
            elencoIN &= " ) "
            ' Every key must exist in the current table, otherwise myRows(0) fails.
            Dim myRows() As DataRow = Me.cntGroups.FdDataTable.Select(elencoIN)

            ' Every path that adds a level-0 node clears the hashtable first, so the root row is
            ' then the only row. Testing the first row is enough when the root has ID 0.
            If CStr(myRows(0)("ID")) = "0" Then
                If Me.elencaTuttiGliArticoli = False Then
                    ' Clear, unlike Items.Clear, also removes the columns. This return skips
                    ' FdListaNodiCompletata and the count events and raises FdRootNodeAdded
                    ' instead.
                    Me.lsvElenco.Clear()
                    Me.lsvElenco.BackColor = SystemColors.Control
                    RaiseEvent FdRootNodeAdded()
                    Exit Sub
                End If
            Else
                Me.lsvElenco.BackColor = Color.White
            End If

            ' Example: groups 4 and 6, where 4 has child 9, give "4,9,6" when children are shown
            ' and "4,6" otherwise. With no groups added, famigliaNodi keeps its previous value.
            famigliaNodi = String.Empty
            For i As Integer = 0 To myRows.Length - 1
                If Me.famigliaNodi.Length > 0 Then famigliaNodi += ","
                ' appendo l'id del nodo selezionato
                famigliaNodi += CInt(myRows(i)("ID")).ToString

                If Me.visualizzaElementiDeiNodiFigli OrElse (Me.elencaTuttiGliArticoli = True AndAlso CStr(myRows(0)("ID")) = "0") Then
                    ' Richiamo la ricorsiva che mi visualizza le famiglie dei nodi selezionati
                    Call CercaNodiFigli(CInt(myRows(i)("ID")), famigliaNodi)
                End If

            Next

            ' Comunicazione al FrameUI, dove finisce il controllo che esiste anche un eventHandler e poi la comunicazione
            ' (FrameUI to manage the new content of ListView, so with elements to to be checked)
            RaiseEvent FdListaNodiCompletata(famigliaNodi)
        End If
        Call ControllaNumeroItemSelezionati()

        ' Index -1 means the whole list changed rather than one row; fill, all, none and reset all
        ' use it.
        RaiseEvent FdListOfCheckedItemsHasChanged(-1, False)
    End Sub

    ' Verifica lo stato dei bottoni per aggiungere o rimuovere un insieme
    Public Sub FdCheckButtonsListBox(ByVal lista As ListBox)
        Me.btnAggiungi.Enabled = False

        If lista.SelectedIndex = -1 Then
            Me.btnRimuovi.Enabled = False
            Exit Sub
        Else
            Me.btnRimuovi.Enabled = True
        End If
    End Sub

    ' Attiva o disattiva tutto il controllo
    Public Sub FdAttivaControllo(ByVal stato As Boolean)
        Me.cntGroups.Enabled = stato
        Me.lstInsiemi.Enabled = stato
        Me.btnAggiungi.Enabled = stato

        If stato = True Then
            Me.cntGroups.FdTreeView.BackColor = Color.White
            Me.lstInsiemi.BackColor = Color.White
            Me.lsvElenco.BackColor = Color.White
            If Me.lstInsiemi.SelectedIndex = -1 Then
                Me.btnRimuovi.Enabled = False
            Else
                Me.btnRimuovi.Enabled = True
            End If
            ' Manda in automatico la selezione di tutti i nodi
            Call Me.FdFillListView()
        Else
            Me.cntGroups.FdTreeView.BackColor = SystemColors.Control
            Me.lstInsiemi.BackColor = SystemColors.Control
            Me.lsvElenco.BackColor = SystemColors.Control
            Me.lsvElenco.Clear()
            Me.btnRimuovi.Enabled = False
        End If
    End Sub

    Public Sub FdSelezionaTutti()
        Call btnSelezionaTutti_Click(Nothing, Nothing)
    End Sub

    Public Sub FdSelezionaNessuno()
        btnSelezionaNessuno_Click(Nothing, Nothing)
    End Sub

    Public Sub FdAggiungiInsieme()
        Call Me.btnAggiungi_Click(Nothing, Nothing)
    End Sub

    Public Sub FdPerformClickOnReset()
        Call btnReset_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Matches rows by Descrizione, not ID; with duplicate text the last matching row wins.
    ''' </summary>
    Public Sub FdSelectNode(ByVal nomeNodo As String)
        Dim currentNode As TreeNode = Me.cntGroups.FdFindNodeByText(nomeNodo)
        Me.cntGroups.FdTreeView.SelectedNode = currentNode

        For i As Integer = 0 To Me.cntGroups.FdDataTable.Rows.Count - 1
            If Me.cntGroups.FdDataTable.Rows(i)("Descrizione").ToString = nomeNodo Then
                Me.elementoSelezionato = Me.cntGroups.FdDataTable.Rows(i)("Descrizione").ToString

                Me.nodoSelezionatoLivello = Me.cntGroups.FdDataTable.Rows(i)("Livello")
                Me.nodoSelezionatoID = Me.cntGroups.FdDataTable.Rows(i)("ID")

                Me.famigliaNodi = Me.cntGroups.FdDataTable.Rows(i)("ID").ToString
                ' Cerco distanza dalla foglia
                Call DistanzaDaNodiFoglia(nodoSelezionatoID)

                ' Aggiungi is enabled only for a node whose ID is not yet a hashtable key.
                If hashInsiemiAggiunti.ContainsKey(Me.nodoSelezionatoID) Then
                    Me.btnAggiungi.Enabled = False
                Else
                    'Se non contiene l'insieme significa che posso includerlo nella listbox
                    Me.btnAggiungi.Enabled = True
                    Me.modificato = True
                End If
            End If
        Next i
    End Sub

    Public Sub FdAddSelectedNode()
        ' Compares by text, and fails if the tree has no selected node.
        If Me.lstInsiemi.Items.Contains(Me.cntGroups.FdTreeView.SelectedNode.Text) = False Then
            Call btnAggiungi_Click(Nothing, Nothing)
        End If
    End Sub

    Public Sub FdCheckButtonsListView()
        If Me.lsvElenco.Items.Count = 0 Then
            Me.btnSelezionaTutti.Enabled = False
            Me.btnSelezionaNessuno.Enabled = False
        Else
            Me.btnSelezionaTutti.Enabled = True
            Me.btnSelezionaNessuno.Enabled = True
        End If
    End Sub

    Public Sub FdClearHashtable()
        Me.hashInsiemiAggiunti.Clear()
    End Sub

    Private Sub cntGroups_FdElementSelected(ByVal sender As Object, ByVal e As Vellelio.UI.FdTreeEditorEventArgs) Handles cntGroups.FdElementSelected
        ' Assegno a elementoSelezionato il testo del nodo selezionato
        Me.elementoSelezionato = e.Row.Descrizione

        ' Memorizzo il livello del nodo selezionato
        Me.nodoSelezionatoLivello = e.Row.Livello
        Me.nodoSelezionatoID = e.Row.ID

        'Assegno a famigliaNodi l'ID del nodo figlio
        Me.famigliaNodi = e.Row.ID

        ' Cerco distanza dalla foglia
        Call DistanzaDaNodiFoglia(nodoSelezionatoID)

        If hashInsiemiAggiunti.ContainsKey(Me.nodoSelezionatoID) Then
            Me.btnAggiungi.Enabled = False
        Else
            'Se non contiene l'insieme significa che posso includerlo nella listbox
            Me.btnAggiungi.Enabled = True
            Me.modificato = True
        End If
    End Sub

    Private Sub cntGroups_FdElementDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdTreeEditorEventArgs) Handles cntGroups.FdElementDoubleClick
        ' Effettuo il doppio click solo se il nodo non è stato già aggiunto
        If Not Me.hashInsiemiAggiunti.ContainsKey(Me.nodoSelezionatoID) Then
            Me.btnAggiungi.PerformClick()
            Me.modificato = True
        End If
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        _isVisibleChanging = True
        MyBase.OnVisibleChanged(e)
        _isVisibleChanging = False
    End Sub

    Private Sub lstInsiemi_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstInsiemi.SelectedValueChanged
        If Me.lstInsiemi.SelectedIndex <> -1 Then
            'Abilito il tasto 'Rimuovi'
            Me.btnRimuovi.Enabled = True
        End If
        ' Marks the control as modified even when the list selection is cleared.
        Me.modificato = True
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the row's check state changes, so CheckedItems still holds the old
    ''' set. With 3 rows checked, unchecking one gives CurrentValue = Checked and a count of 3 - 1 =
    ''' 2. Checking a fourth gives 3 + 1 = 4.
    ''' </summary>
    Public Sub lsvElenco_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvElenco.ItemCheck

        ' Evento (out) che descrive di quale item (per indice) è variato il checkState (anche con valore da sapere)
        RaiseEvent FdListOfCheckedItemsHasChanged(e.Index, e.NewValue)

        ' With more than two rows selected, the row is deselected; modificato and the count
        ' events still follow.
        If Me.lsvElenco.SelectedItems.Count > 2 Then
            Me.lsvElenco.Items(e.Index).Selected = False
        End If

        ' finally it "changes" content (trough changing check) and a copy of this is done
        Me.modificato = True

        ' code added to evaluate (no variables) how many item are checked and issue consequent events
        Dim nrIoC As Integer

        Try

            If e.CurrentValue = CheckState.Checked Then
                ' changing counting because now must be "enabled" not considered on the Count of the ListView
                nrIoC = Me.lsvElenco.CheckedItems.Count - 1
            Else
                nrIoC = Me.lsvElenco.CheckedItems.Count + 1
            End If


            If nrIoC = 0 Then
                RaiseEvent FdListViewIsEmpty()
            Else
                RaiseEvent FdListViewIsNotEmpty(nrIoC)
            End If


        Catch ex As Exception

        End Try

        ' Deselects the row just ticked so a check does not leave a highlighted selection.
        Me.lsvElenco.Items(e.Index).Selected = False

    End Sub

    ''' <summary>
    ''' Adds the node in nodoSelezionatoID, which only FdSelectNode and cntGroups_FdElementSelected
    ''' set. A level 0 or level 1 node, or any node when only one group is allowed, replaces every
    ''' group already added. Deeper nodes accumulate only while they share the same parent
    ''' description. For example, after A1 and A2 under A, adding B1 under B leaves only B1.
    ''' </summary>
    Private Sub btnAggiungi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click

        Dim modificatoPadre As String = ""

        ' Variabile che mi contiene il livello del nodo selezionato
        Dim livello As Integer

        Dim myRows() As DataRow = Me.cntGroups.FdDataTable.Select("ID = " & Me.nodoSelezionatoID)

        Dim IDRadice As Integer

        ' If the ID does not match exactly one row, livello and IDRadice stay 0 and the level-0
        ' branch runs.
        If myRows.Length = 1 Then
            IDRadice = CInt(myRows(0)("IDRadice"))
            Dim nodoPadre As Integer = CInt(myRows(0)("IDPadre"))
            ' Variabile che mi contiene il livello del nodo selezionato
            livello = CInt(myRows(0)("Livello"))

            myRows = Me.cntGroups.FdDataTable.Select("ID = " & nodoPadre)
            If myRows.Length = 1 Then modificatoPadre = myRows(0)("Descrizione").ToString
        End If

        RaiseEvent FdGetIDRadice(IDRadice)
        ' AddElementFromSingleToMultipleSelection
        ' aggiungo se multiplo item can be checked simultaneously per div. Group
        If Not Me.visualizzaUnSoloInsieme Then
            ' Memorizzo il testo del nodo corrente se è stato selezionato quello radice
            If livello = 0 Then
                ' "God" matches no parent description, so the next deeper node added after a level
                ' 0 or 1 node starts a fresh list.
                Me.nodoPadreGlobale = "God"
                Me.lstInsiemi.Items.Clear()
                Me.lstInsiemi.Items.Add(Me.elementoSelezionato)

                Me.lsvElenco.Enabled = False
                Me.lsvElenco.Clear()
                Me.btnAggiungi.Enabled = False
                Me.hashInsiemiAggiunti.Clear()
                ' Hashtable.Add throws if the ID is already a key. Keys are Integer node IDs;
                ' values are the node description text.
                hashInsiemiAggiunti.Add(Me.nodoSelezionatoID, Me.elementoSelezionato)
            ElseIf livello = 1 Then
                Me.nodoPadreGlobale = "God"

                Me.lstInsiemi.Items.Clear()
                Me.lstInsiemi.Items.Add(Me.elementoSelezionato)

                Me.lsvElenco.Items.Clear()
                Me.lsvElenco.Enabled = True
                Me.btnAggiungi.Enabled = False
                Me.hashInsiemiAggiunti.Clear()
                hashInsiemiAggiunti.Add(Me.nodoSelezionatoID, Me.elementoSelezionato)
            Else
                ' Groups under a different parent cannot be mixed: the list and the hashtable are
                ' emptied first.
                If Me.nodoPadreGlobale <> modificatoPadre Then
                    ' Cancello il contenuto della ListBox
                    Me.lstInsiemi.Items.Clear()
                    Me.hashInsiemiAggiunti.Clear()
                End If

                ' Aggiungo prima il nodo alla ListBox
                Me.lstInsiemi.Items.Add(Me.elementoSelezionato)

                ' Cancello l'elenco degli articoli
                Me.lsvElenco.Items.Clear()

                Me.lsvElenco.Enabled = True
                Me.btnAggiungi.Enabled = False
                Me.nodoPadreGlobale = modificatoPadre

                'Aggiungo l'insieme alla hashtable dei selezionati
                hashInsiemiAggiunti.Add(Me.nodoSelezionatoID, Me.elementoSelezionato)
            End If
        Else
            Me.nodoPadreGlobale = ""
            ' Cancello il contenuto della ListBox
            Me.lstInsiemi.Items.Clear()
            ' Aggiungo prima il nodo alla ListBox
            Me.lstInsiemi.Items.Add(Me.elementoSelezionato)
            ' Cancello l'elenco degli articoli
            Me.lsvElenco.Items.Clear()
            Me.lsvElenco.Enabled = True
            Me.btnAggiungi.Enabled = False
            'Cancello all'hashtable le selezioni precedenti
            Me.hashInsiemiAggiunti.Clear()
            'Aggiungo l'insieme alla hashtable dei selezionati
            hashInsiemiAggiunti.Add(Me.nodoSelezionatoID, Me.elementoSelezionato)
        End If
        ' Verifico che il bottone rimuovi possa essere attivato
        Call Me.FdCheckButtonsListBox(Me.lstInsiemi)
        ' Mando in automatico la selezione di tutti i nodi
        Call Me.FdFillListView()

        ' Verifico che i bottoni della listView possano essere attivati
        Call Me.FdCheckButtonsListView()

        'Ogni volta che effettuo un inserimento segnalo che il componente è stato modificato
        Me.modificato = True
    End Sub

    ''' <summary>
    ''' Finds the hashtable entry by its description text and removes the first match only.
    ''' </summary>
    Private Sub btnRimuovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRimuovi.Click
        ' Scorro la hashtable in cerca dell'elemento selezionato per rimuoverlo
        Dim elenco As System.Collections.IDictionaryEnumerator = hashInsiemiAggiunti.GetEnumerator

        While elenco.MoveNext()
            If CStr(elenco.Value) = CStr(Me.lstInsiemi.SelectedItem) Then
                hashInsiemiAggiunti.Remove(elenco.Key)
                ' Leaving the loop right after Remove is required, because MoveNext on an
                ' enumerator of a changed Hashtable throws InvalidOperationException.
                Exit While
            End If
        End While

        ' Rimuovo l'elemento selezionato dalla LiistBox
        If Me.lstInsiemi.SelectedIndex > -1 Then Me.lstInsiemi.Items.RemoveAt(Me.lstInsiemi.SelectedIndex)

        'Aggiorno lo stato dei pulsanti
        Call Me.FdCheckButtonsListBox(Me.lstInsiemi)
        Me.btnRimuovi.Enabled = False

        'Aggiorno gli articoli da visualizzare nella listView dopo la cancellazione
        Call Me.FdFillListView()

        Me.lstInsiemi.SelectedIndex = -1

        ' Re-enables Aggiungi only when the node currently chosen in the tree is no longer in the
        ' list.
        If Me.lstInsiemi.Items.IndexOf(Me.elementoSelezionato) <= -1 Then
            Me.btnAggiungi.Enabled = True
        End If

        ' Ogni volta che effettuo un inserimento segnalo che il componente è stato modificato
        Me.modificato = True
    End Sub

    ''' <summary>
    ''' The ItemCheck handler is detached so that ticking each row raises no per-row events and no
    ''' count recalculation. BeginUpdate and EndUpdate only hold back painting. After reattaching,
    ''' one -1 event and one count event sum up the change.
    ''' </summary>
    Private Sub btnSelezionaTutti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelezionaTutti.Click
        ' Stacco l'evento ItemCheck per non scatenarlo per ogni elemento
        RemoveHandler Me.lsvElenco.ItemCheck, AddressOf lsvElenco_ItemCheck
        Me.lsvElenco.BeginUpdate()

        For i As Integer = 0 To Me.lsvElenco.Items.Count - 1
            Me.lsvElenco.Items(i).Checked = True
        Next i

        ' Questa operazione fa scatenare l'evento della listView, che io non voglio
        Me.lsvElenco.EndUpdate()
        AddHandler Me.lsvElenco.ItemCheck, AddressOf lsvElenco_ItemCheck

        ' Lancio evento noto a tutti
        RaiseEvent FdListOfCheckedItemsHasChanged(-1, False)

        ' Ogni volta che effettuo un inserimento segnalo che il componente è stato modificato
        Me.modificato = True
        Call ControllaNumeroItemSelezionati()
    End Sub

    Private Sub btnSelezionaNessuno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelezionaNessuno.Click
        ' Stacco l'evento ItemCheck per non scatenarlo per ogni elemento
        RemoveHandler Me.lsvElenco.ItemCheck, AddressOf lsvElenco_ItemCheck
        Me.lsvElenco.BeginUpdate()

        For i As Integer = 0 To Me.lsvElenco.Items.Count - 1
            Me.lsvElenco.Items(i).Checked = False
        Next i

        ' Questa operazione fa scatenare l'evento della listView, che io non voglio
        Me.lsvElenco.EndUpdate()
        AddHandler Me.lsvElenco.ItemCheck, AddressOf lsvElenco_ItemCheck

        ' Lancio evento noto a tutti
        RaiseEvent FdListOfCheckedItemsHasChanged(-1, False)

        ' Ogni volta che effettuo un inserimento segnalo che il componente è stato modificato
        Me.modificato = True


        ControllaNumeroItemSelezionati()
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Me.modificato = True

        ' With an empty tree only an error is shown and nothing is cleared.
        If Me.cntGroups.FdTreeView.Nodes.Count < 1 Then
            MsgBox_Fatto.Error(Nothing, Traduci("Il controllo") & TraApici(Me.Name, "'", "'", True) & Traduci("non è inizializzato correttamente (non ci sono insiemi o gruppi)."), True)
        Else
            Me.hashInsiemiAggiunti.Clear()
            Me.lsvElenco.Items.Clear()
            Me.lstInsiemi.Items.Clear()

            ' #############################################################
            ' Selezione automatica del primo nodo
            Call Me.FdSelectNode(Me.cntGroups.FdTreeView.Nodes.Item(0).Text)
            Call Me.FdAddSelectedNode()
            ' #############################################################
            RaiseEvent FdListOfCheckedItemsHasChanged(-1, False)

            ' These counts are of checked rows.
            If Me.lsvElenco.CheckedItems.Count = 0 Then
                RaiseEvent FdListViewIsEmpty()
            Else
                RaiseEvent FdListViewIsNotEmpty(Me.lsvElenco.CheckedItems.Count)
            End If
        End If
    End Sub

End Class
