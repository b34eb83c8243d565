' Exposes the search control's data-source settings and its selection queries. The table, dataset
' and database setters store the new value and call FdRefresh once the matching other half of the
' source is already set, so the order in which they are assigned decides when the refresh happens.
' The selection properties read lsvSearchResults, whose items carry their DataRow in Tag. Some
' take a position counted among the selected items only, others an absolute item index, and
' FdSelectedIndices combines FdSelectedRowsCount, FdRowsCount and FdGetSelectedRowAt to map one
' onto the other.
Imports System.Resources
Imports System.ComponentModel
Imports Vellelio.Data
Imports Vellelio.FrameworkBase.Data
Imports Vellelio.FrameworkBase.UI

Imports Vellelio.UI.TraduzioneContainerControl

Partial Public Class FdSearchControl
    Inherits System.Windows.Forms.UserControl

    '*****************************
    ' PROPRIETA CAMPIRICERCA
    '*****************************
    <Category("Vellelio"), DefaultValue(False), Browsable(True)> _
    <Description("Ad ogni 'Cerca' esegue una ricerca utilizzando tutti i campi (TEST solo in design MODE alla ricerca di colonne ambigue)")> _
    Public Property FdAAATestCampiRicerca() As Boolean
        Get
            Return _AAATestCampiRicerca
        End Get
        Set(ByVal value As Boolean)
            _AAATestCampiRicerca = value
        End Set
    End Property


    '*****************************
    ' PROPRIETA TABELLE SORGENTE
    '*****************************
    <CategoryAttribute("Vellelio")> _
    <Description("Il nome della tabella su cui lavorare")> _
    Public Property FdTableName As String
        Get
            Return _tableName
        End Get
        Set(ByVal value As String)
            ' The check runs only when a query command text is set, and it compares the
            ' upper-cased name against "_TMP", so "_tmpX" passes. The message box does not stop
            ' the assignment below.
            If _queryCommandText <> "" AndAlso Not value.ToUpper.StartsWith("_TMP") Then _
               MsgBox_Fatto.Stop(Me.Parent, Shortcut.Traduci("Se è impostato il comando 'FdQueryCommandText' il nome della tabella deve iniziare con '_tmp'") & Shortcut.CrLfDoppio & value, True)

            _tableName = value
            ' Refreshes only when a dataset or database is already present, so a name set before
            ' the source is just stored until that source is assigned.
            If FdDataset IsNot Nothing OrElse FdDatabase IsNot Nothing Then FdRefresh(True)
        End Set
    End Property

    <CategoryAttribute("Vellelio")> _
    <Description("Il nome della tabella di visualizzazione (se diversa da quella di lavoro)")> _
    Public Property FdTableName_Visualization As String
        Get
            Return _tableName_Visualization
        End Get
        Set(ByVal value As String)
            _tableName_Visualization = value
            ' The visualization table triggers a refresh when either the visualization dataset or
            ' the database exists, and it uses the same True argument as the working table.
            If FdDataset_Visualization IsNot Nothing OrElse FdDatabase IsNot Nothing Then FdRefresh(True)
        End Set
    End Property

    <CategoryAttribute("Vellelio")> _
    <Description("Elenco delle colonne mancanti sulla tabella di visualizzazione (da non controllare)")> _
    Public Property FdTableName_Visualization_ColumnsUnchecked As String
        Get
            Return _tableName_Visualization_ColumnsUnchecked
        End Get
        Set(ByVal value As String)
            ' Stored only; unlike the table setters, changing this list never triggers FdRefresh.
            _tableName_Visualization_ColumnsUnchecked = value
        End Set
    End Property

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public Property FdDatabaseUse() As String
        Get
            Return _dataBaseUse
        End Get
        Set(ByVal value As String)
            _dataBaseUse = value
            ' A database choice change refreshes with False, as the FdDatabase setter does, while
            ' table and dataset changes pass True.
            If FdDataset IsNot Nothing OrElse FdDatabase IsNot Nothing Then FdRefresh(False)
        End Set
    End Property


    <Browsable(False)> _
    Public Property FdDatabase() As FdDatabase
        Get
            Return _database
        End Get
        Set(ByVal value As FdDatabase)
            _database = value
            ' Needs a table name. If the database is assigned before FdTableName, the refresh
            ' waits until the table name setter runs.
            If FdTableName IsNot Nothing Then FdRefresh(False)
        End Set
    End Property

    <CategoryAttribute("Vellelio")> _
    <Description("Il dataset su cui lavorare")> _
    Public Property FdDataset() As DataSet
        Get
            Return _dataset
        End Get
        Set(ByVal value As DataSet)
            _dataset = value
            ' Same ordering rule as FdDatabase, but the refresh passes True.
            If FdTableName IsNot Nothing Then FdRefresh(True)
        End Set
    End Property

    <CategoryAttribute("Vellelio")> _
    <Description("Il dataset di visualizzazione (se diverso da quello di lavoro)")> _
    Public Property FdDataset_Visualization() As DataSet
        Get
            Return _dataset_Visualization
        End Get
        Set(ByVal value As DataSet)
            _dataset_Visualization = value
            ' Keyed on the visualization table name, not the working one, so the two sources
            ' refresh independently.
            If FdTableName_Visualization IsNot Nothing Then FdRefresh(True)
        End Set
    End Property


    ''' <summary>
    ''' Ritorna la dataRow comprendendo che se selezionati alcuni elementi devono considerarsi solo questi
    ''' (la selezione del detailLine non rimuove la selezione dei masterLine - default dello SmartComboBox -)
    ''' Se invece viene fatta una selezione 'a mano' (alt/Ctrl) Il primo elemento selezionato è il manuale (anche se non selezionabile)
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property FdSelectedRowsIndex(Optional ByVal selectedRow As Integer = 0) As Integer
        Get
            ' Returns -1 when nothing is selected. The loop below also returns -1 when selectedRow
            ' is at or beyond the number of selected items.
            If lsvSearchResults.SelectedItems.Count = 0 Then Return -1

            ' Starting at -1 makes the first selected item count as 0. With items 1, 4 and 6
            ' selected, selectedRow=1 walks the items in list order and returns 4.
            Dim count As Integer = -1
            For current As Integer = 0 To lsvSearchResults.Items.Count - 1
                If lsvSearchResults.Items(current).Selected Then
                    count += 1
                    If count = selectedRow Then Return current
                End If
            Next
            Return -1
        End Get
    End Property


    <Browsable(False)> _
    Public ReadOnly Property FdSelectedIndices() As Integer()
        Get
            Dim selected As DataRow = Nothing
            Dim indices() As Integer = {}
            Dim count As Integer = 0
            Dim numRowSel As Integer = 0
            ' The array is sized to the number of selected items and filled with their absolute
            ' positions. With no selection, an empty array is returned.
            numRowSel = FdSelectedRowsCount
            If numRowSel > 0 Then
                ReDim Preserve indices(numRowSel - 1)
                count = 0
                For numRow As Integer = 0 To FdRowsCount - 1
                    ' Returns Nothing for unselected items, so only positions whose lookup yields
                    ' a row are written into the array.
                    selected = FdGetSelectedRowAt(numRow)
                    If Not selected Is Nothing Then
                        indices(count) = numRow
                        count += 1
                    End If
                Next
            End If
            Return indices
        End Get
    End Property


    ''' <param name="indexSelected">N-esimo elemento selezionato (da 0 a n)</param>
    <Browsable(False)> _
    Public ReadOnly Property FdSelectedRowAt(ByVal indexSelected As Integer) As DataRow
        Get
            Dim selected As DataRow = Nothing
            If lsvSearchResults.SelectedItems.Count > 0 Then
                ' indexSelected is a position within SelectedItems, not an item index.
                ' Out-of-range values give Nothing instead of raising an error.
                If indexSelected >= 0 AndAlso indexSelected < lsvSearchResults.SelectedItems.Count Then
                    selected = CType(lsvSearchResults.SelectedItems(indexSelected).Tag, DataRow)
                End If
            End If
            Return selected
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property FdGetSelectedRowAt(ByVal indexAbsolute As Integer) As DataRow
        Get
            Dim selected As DataRow = Nothing
            If lsvSearchResults.Items.Count > 0 Then
                If indexAbsolute >= 0 AndAlso indexAbsolute < lsvSearchResults.Items.Count Then
                    ' Works on absolute item indices and yields a row only when that item is
                    ' selected, which lets callers such as FdSelectedIndices test selection and
                    ' fetch the row in one call.
                    If lsvSearchResults.Items(indexAbsolute).Selected Then selected = CType(lsvSearchResults.Items(indexAbsolute).Tag, DataRow)
                End If
            End If
            Return selected
        End Get
    End Property


    <Browsable(False)> _
    Public ReadOnly Property FdSelectedRowsCount() As Integer
        Get
            ' Counts the selected list items; FdSelectedIndices uses this count to size its
            ' result.
            Return lsvSearchResults.SelectedItems.Count
        End Get
    End Property

    '*****************************
    ' EVENTS LSVRESULTS
    '*****************************

    'Parametri di 'e.retVal'
    '-1 Nessuna azione
    ' 0 La ricerca viene comunque fatta
    ' 1 La ricerca non viene fatta - USARE IL CANCELLA SE SI VUOLE BLOCCARE LA RICERCA

    '******************
    ' EVENTS FdLOADED
    '******************


    '******************
    ' EVENTS EditForm
    '******************

    '*****************************
    ' EVENTS ENTERSEARCHFIELD
    '*****************************

    '*****************************
    ' EVENTS EXPORT (PER ORA SOLO EXCEL)
    '*****************************

    '*****************************
    ' EVENTS PER GESTIRE MULTISELECTION FROM SMARTCOMBOBOX
    '*****************************

    '*****************************
    ' EVENTS INTERRUPTION (PER ORA SOLO PER LA CREDSUMMARYINTERRUPTION)
    '*****************************

End Class
