' Shows a search list of document series and returns the one the user picks through AdReturnValue.
' The caller sets the dataset, table name and options before showing the form, and then reads the
' result after the form closes. On load the list is bound to the data, sorted, and given its saved
' column layout. After the search ends, the list preselects the suggested series. The OK button
' checks the selected row, stores its series and closes the form.
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.UI.Common

''' <summary>
''' Form di visualizzazione/selezione della serie da utilizzare per il documento.
''' </summary>
Friend Class SelectSeriePerPostazioneForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Compared case-insensitively with the second column of each row when the search ends. A
    ''' Nothing value compares equal to String.Empty in VB, so it behaves like no suggestion.
    ''' </summary>
    Private _serieSuggerita As String

    Private _dataset As DataSet
    Private _tableName As String

    ''' <summary>
    ''' Stays empty unless OK passes validation, so an empty value means the user picked nothing.
    ''' </summary>
    Private _returnValue As String = String.Empty
    Private _saveSearchConfiguration As Boolean = True
    ''' <summary>
    ''' The same context key is used to read the layout on load and to write it on close, so both
    ''' refer to one saved configuration.
    ''' </summary>
    Private _context As String = "SeriePerPostazione"

    ''' <summary>
    ''' Set only by the FdItemSelected handler and read by the OK button.
    ''' </summary>
    Private _selectedRow As DataRow
    ''' <summary>
    ''' When False, OK rejects any series whose ConsentiNumeroManuale flag is true.
    ''' </summary>
    Private _allowNumeroManuale As Boolean

    Public Sub New()
        MyBase.New()
        '
        ' Chiamata richiesta da Progettazione Windows Form.
        '
        InitializeComponent()
    End Sub

    Public Property AdSerieSuggerita() As String
        Get
            Return _serieSuggerita
        End Get
        Set(ByVal value As String)
            _serieSuggerita = value
        End Set
    End Property

    Public Property AdDataset() As DataSet
        Get
            Return _dataset
        End Get
        Set(ByVal value As DataSet)
            _dataset = value
        End Set
    End Property

    Public Property AdTableName() As String
        Get
            Return _tableName
        End Get
        Set(ByVal value As String)
            _tableName = value
        End Set
    End Property

    Public ReadOnly Property AdReturnValue() As String
        Get
            Return _returnValue
        End Get
    End Property

    Public Property AdSaveSearchConfiguration() As Boolean
        Get
            Return _saveSearchConfiguration
        End Get
        Set(ByVal value As Boolean)
            _saveSearchConfiguration = value
        End Set
    End Property

    Public Property AdAllowNumeroManuale() As Boolean
        Get
            Return _allowNumeroManuale
        End Get
        Set(ByVal value As Boolean)
            _allowNumeroManuale = value
        End Set
    End Property

    Private Sub SelectSeriePerPostazioneForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        cntSearch.FdDataset = _dataset
        cntSearch.FdTableName = _tableName

        cntSearch.FdSQLSort = "Sequenza"

        ' The saved layout is read only when saving is enabled. Otherwise every column is shown on
        ' the first display.
        If (_saveSearchConfiguration) Then
            cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(_tableName, _context, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Utente, True, False)
        Else
            cntSearch.FdShowAllColumnsAtFirstVisualization = True
        End If

        cntSearch.Visible = True
    End Sub

    Private Sub SelectSeriePerPostazioneForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Writes the layout back only in the same case that read it on load.
        If (_saveSearchConfiguration) Then
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntSearch, _tableName, _context, "", False, False)
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If (cntSearch.FdSelectedRowsCount = 0) Then
            MsgBox_Fatto.Warning(Me, Traduci("E' necessario selezionare una serie"), False)
            Exit Sub
        End If

        ' Checks the manual-number flag of the selected row against this form's permission, and
        ' keeps the form open if the row is not allowed.
        If (CBool(_selectedRow("ConsentiNumeroManuale")) AndAlso _allowNumeroManuale = False) Then
            MsgBox_Fatto.Warning(Me, Traduci("La serie selezionata non è utilizzabile nell'applicazione corrente perchè ammette numero manuale."), False)
            Exit Sub
        End If

        _returnValue = _selectedRow("Serie").ToString()

        Me.Close()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        _returnValue = String.Empty
        Me.Close()
    End Sub

    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearch.FdSearchEnd
        ' For example, a suggestion "ab" with "AB" in the fourth row selects index 3. If nothing
        ' matches, the loop ends and the first row is selected.
        If _serieSuggerita <> String.Empty Then
            Dim rows() As DataRow = cntSearch.FdRows
            For i As Integer = 0 To rows.Length - 1
                If (rows(i)(1).ToString().ToUpper() = _serieSuggerita.ToUpper()) Then
                    cntSearch.FdSelectItem(i)
                    Exit Sub
                End If
            Next
        End If
        cntSearch.FdSelectItem(0)
    End Sub

    Private Sub cntSearch_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntSearch.FdRowDoubleClick
        ' A double-click goes through the same checks as pressing OK.
        btnOk.PerformClick()
    End Sub

    Private Sub cntSearch_FdItemSelected(ByVal sender As Object, ByVal e As Vellelio.UI.FdListViewItemEventArgs) Handles cntSearch.FdItemSelected
        ' Ignores selection events that fire before the window handle exists.
        If Not IsHandleCreated Then Exit Sub

        _selectedRow = e.Row
    End Sub

End Class
