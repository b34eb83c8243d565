' Lets the user pick rows from a caller-supplied DataSet through the cntSearch control, which
' searches a private copy of that data instead of a database, and returns the picked rows in a
' SearchXML table. The caller sets AdDatasetSource, and optionally AdSqlFilter and AdContext,
' before showing the form. Load copies the source into the control, adds the filter and reads
' saved settings keyed by table name and context; Closed writes them back. Confirm first needs
' FindIndex to locate four key columns, then turns each selected list item into a row filter and
' copies the matching row. Cancel copies the whole source instead.
Imports Vellelio.UI.Form.Base
Imports Vellelio.Data
Imports Vellelio.UI.Common
Imports SelveLia.DB

Public Class SearchXMLSelectionForm : Inherits UI.FdExtensionBaseForm

    ''' <summary>
    ''' Paired with the table name as the key for the settings read in Load and written in Closed.
    ''' </summary>
    Private _context As String = "Selezione righe importazione"

    ''' <summary>
    ''' Nothing behaves like an empty string here, because in VB Nothing &lt;&gt; String.Empty is
    ''' False, so Load then skips the filter.
    ''' </summary>
    Private _sqlFilter As String

    ''' <summary>
    ''' Must be assigned before Load, which merges it into the control and merges it again after
    ''' every search.
    ''' </summary>
    Private _datasetSource As DataSet

    ''' <summary>
    ''' Created with the form, so AdDatasetDestination never returns Nothing; it is filled only by
    ''' the confirm or cancel handlers.
    ''' </summary>
    Private _datasetDestination As New SelveLia.DB.FdDataset

    ''' <summary>
    ''' Load later sets the control's database to Nothing, so a value assigned before the form loads
    ''' does not survive.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As FdDatabase
        Get
            Return Me.cntSearch.FdDatabase
        End Get
        Set(ByVal value As FdDatabase)
            Me.cntSearch.FdDatabase = value
        End Set
    End Property

    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property

    Public WriteOnly Property AdDatasetSource() As DataSet
        Set(ByVal value As DataSet)
            _datasetSource = value
        End Set
    End Property

    Public ReadOnly Property AdDatasetDestination() As SelveLia.DB.FdDataset
        Get
            Return _datasetDestination
        End Get
    End Property


    Private Sub SearchXMLSearchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cntSearch.FdDatabase = Nothing
        Me.cntSearch.FdQuerySuDatasetInterno = UI.FdSearchControl.FdQuerySuDatasetInternoEnum.AltreFonti
        ' A new DataSet with the source merged in keeps the control's searches off the caller's
        ' object.
        Me.cntSearch.FdDataset = New DataSet
        Me.cntSearch.FdDataset.Merge(_datasetSource)
        Me.cntSearch.FdTableName = FdSearchXMLSchema.GetTableName()
        Me.cntSearch.FdQuerySuDatasetInternoEseguita = True
        ' For example, if the control already holds "A = 1" and _sqlFilter is "B = 2", the result
        ' is "A = 1 AND B = 2".
        If _sqlFilter <> String.Empty Then
            If Me.cntSearch.FdSQLFilter = String.Empty Then
                Me.cntSearch.FdSQLFilter = _sqlFilter
            Else
                Me.cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If
        ' Must follow the FdTableName assignment, because the table name is part of the settings
        ' key.
        Me.cntSearch.FdConfiguration = Base.ReadFromDocumentsAndSettings(Me.cntSearch.FdTableName, _context, "", Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        Me.cntSearch.Visible = True
    End Sub

    Private Sub SearchXMLSearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Uses the same table name and context as Load, so the next Load reads what is saved here.
        Base.WriteToDocumentsAndSettings(Me.cntSearch, Me.cntSearch.FdTableName, _context, "", False, False)
    End Sub


    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdCancelRequested
        ' After Cancel, a caller reading AdDatasetDestination still gets every source row, merged
        ' onto whatever it already held.
        _datasetDestination.Merge(_datasetSource)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cntSearch_FdConfirmRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdConfirmRequested
        ' When a key column is missing, FindIndex shows a warning and the form stays open.
        If Me.FindIndex Then
            _datasetDestination.SearchXML.Clear()
            For index As Integer = 0 To Me.cntSearch.lsvSearchResults.SelectedItems.Count - 1
                Dim r As SelveLia.DB.FdDataset.SearchXMLRow
                r = _datasetDestination.SearchXML.NewSearchXMLRow()
                Dim [select] As String
                ' Builds one equality term for each of the four key columns, joined by AND. Each
                ' value is read from the selected item's subitem at the index FindIndex found and
                ' is passed through TraApici with single-quote delimiters.
                [select] = Shortcut.CrLf() & FdSearchXMLSchema.GetUtenteColumnName() & " = " & Shortcut.TraApici(Me.cntSearch.lsvSearchResults.SelectedItems(index).SubItems(_indexUtente).Text, "'", "'", True) & Shortcut.CrLf()
                [select] &= " AND " & FdSearchXMLSchema.GetUtilizzoDatabaseColumnName() & " = " & Shortcut.TraApici(Me.cntSearch.lsvSearchResults.SelectedItems(index).SubItems(_indexUtilizzoDatabase).Text, "'", "'", True) & Shortcut.CrLf()
                [select] &= " AND " & FdSearchXMLSchema.GetNomeTabellaColumnName() & " = " & Shortcut.TraApici(Me.cntSearch.lsvSearchResults.SelectedItems(index).SubItems(_indexNomeTabella).Text, "'", "'", True) & Shortcut.CrLf()
                [select] &= " AND " & FdSearchXMLSchema.GetContestoColumnName() & " = " & Shortcut.TraApici(Me.cntSearch.lsvSearchResults.SelectedItems(index).SubItems(_indexContesto).Text, "'", "'", True) & Shortcut.CrLf()
                ' Copies only the first row that matches the four key values; an empty result
                ' array would throw at index 0.
                r.ItemArray = Me.cntSearch.FdSearchResults.Select([select])(0).ItemArray
                _datasetDestination.SearchXML.Rows.Add(r)
            Next
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Resets the control's dataset to a fresh copy of the source, so the next search starts again
    ''' from the full data.
    ''' </summary>
    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
        Me.cntSearch.FdDataset.Clear()
        Me.cntSearch.FdDataset.Merge(_datasetSource)
        Me.cntSearch.FdQuerySuDatasetInternoEseguita = True
    End Sub

    ''' <summary>
    ''' -1 means the column was not found; FindIndex refreshes these values before every confirm.
    ''' </summary>
    Private _indexUtente As Integer = -1
    Private _indexUtilizzoDatabase As Integer = -1
    Private _indexNomeTabella As Integer = -1
    Private _indexContesto As Integer = -1

    ''' <summary>
    ''' Checks the four columns in a fixed order and reports only the first one that is missing,
    ''' since a -1 index means the column is not among those the control shows.
    ''' </summary>
    Public Function FindIndex() As Boolean
        _indexUtente = Me.cntSearch.FdGetColumnIndexByColumnName(FdSearchXMLSchema.GetUtenteColumnName)
        _indexUtilizzoDatabase = Me.cntSearch.FdGetColumnIndexByColumnName(FdSearchXMLSchema.GetUtilizzoDatabaseColumnName)
        _indexNomeTabella = Me.cntSearch.FdGetColumnIndexByColumnName(FdSearchXMLSchema.GetNomeTabellaColumnName)
        _indexContesto = Me.cntSearch.FdGetColumnIndexByColumnName(FdSearchXMLSchema.GetContestoColumnName)

        If _indexUtente = -1 Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, Traduci("La colonna") & Shortcut.TraApici(FdSearchXMLSchema.GetUtenteColumnName, "'", "'", True) & Traduci("deve essere sempre visibile."))
            Return False
        End If
        If _indexUtilizzoDatabase = -1 Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, Traduci("La colonna") & Shortcut.TraApici(FdSearchXMLSchema.GetUtilizzoDatabaseColumnName, "'", "'", True) & Traduci("deve essere sempre visibile."))
            Return False
        End If
        If _indexNomeTabella = -1 Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, Traduci("La colonna") & Shortcut.TraApici(FdSearchXMLSchema.GetNomeTabellaColumnName, "'", "'", True) & Traduci("deve essere sempre visibile."))
            Return False
        End If
        If _indexContesto = -1 Then
            MsgBox_Fatto.AutoSize = True
            MsgBox_Fatto.Warning(Nothing, Traduci("La colonna") & Shortcut.TraApici(FdSearchXMLSchema.GetContestoColumnName, "'", "'", True) & Traduci("deve essere sempre visibile."))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Escape and Enter are passed to the control's cancel or confirm action only while that action
    ''' is enabled; returning True consumes the key, and any other key gets the default dialog
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Not Me.DesignMode Then
            If keyData = Keys.Escape Then
                If Me.cntSearch.FdEnableCancelButtonOnEscape Then
                    Me.cntSearch.FdPerformCancelClick()
                    Return True
                End If
            End If
            If keyData = Keys.Enter Then
                If Me.cntSearch.FdEnableAcceptButtonOnEnter Then
                    Me.cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            End If
        End If

        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
