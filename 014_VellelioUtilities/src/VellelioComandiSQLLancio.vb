' Opens a modal search window over a table of SQL commands, using a database helper built from the
' caller's connection string, and lets the user view the selected command through a custom toolbar
' action. Lancio configures the search form, attaches shared handlers, shows it modally and then
' disposes it. When the form closes, the handlers are detached and the search grid's layout is
' saved under the same table name and context that were used to read it. The custom action climbs
' from the toolbar up to the search form to read the selected row's Comando, Nome and Categoria
' columns.
Imports Vellelio.UI
Imports SelveLia.DB
Imports Vellelio.SQL.Utilities

Public Class VellelioComandiSQLLancio

#Region "Lancio"

    Private Shared _PkSavedData() As String
    ''' <summary>
    ''' Key shared by the settings read in Lancio and the write in SearchForm_Closed, so a saved
    ''' layout is found again the next time the search opens.
    ''' </summary>
    Private Shared _contesto As String = "Ricerca"

    'tabella VellelioComandiSQL
    Public Shared Sub Lancio( _
     ByVal MDI As FdEditorBaseForm.OpenMode, _
     ByVal database As Data.FdDatabase, _
     ByVal editorFormFullTypeName As String, _
     ByVal parentForm As Form, _
     ByVal nomeTabella As String, _
     ByVal SQLFilter As String, _
     ByVal titoloDellaForm As String, _
     Optional ByVal nomeTabellaVisualizzazione As String = "" _
     )
        'ricerca la maschera di editing
        Dim _form As New FdSearchForm
        ' A fresh helper is created on each call, and the search form uses its Database and
        ' DataSet rather than the object passed in.
        Dim dbVellelioComandiSQL As New AdDBSelveLia
        dbVellelioComandiSQL.InitializeWithConnectionString(database.ConnectionString)
        ' The handlers are Shared, so every AddHandler here needs a matching RemoveHandler in
        ' SearchForm_Closed, or the form stays referenced by the class's delegates.
        AddHandler _form.FdInitializeEditorForm, AddressOf SearchForm_FdInitializeEditorForm
        AddHandler _form.FdDisposingEditorForm, AddressOf SearchForm_FdDisposingEditorForm
        AddHandler _form.FdDisposedEditorForm, AddressOf SearchForm_FdDisposedEditorForm
        AddHandler _form.FdCustomActionRequested, AddressOf SearchForm_FdCustomActionRequested
        AddHandler _form.Closed, AddressOf SearchForm_Closed
        'imposta le proprietà necessarie ad aprire la ricerca
        _form.FdRecordEditorFormFullTypeName = editorFormFullTypeName
        _form.FdTableName = nomeTabella
        ' Set only when a name is given; otherwise the form keeps its own default.
        If nomeTabellaVisualizzazione <> String.Empty Then
            _form.FdTableName_Visualization = nomeTabellaVisualizzazione
        End If
        _form.FdDatabase = dbVellelioComandiSQL.Database
        _form.FdDataset = dbVellelioComandiSQL.DataSet
        _form.FdShowCancelButton = True
        _form.FdCancelButtonText = Traduci("Chiudi")
        _form.FdShowConfirmButton = False
        _form.FdRecordEditorFormOpenMode = MDI
        _form.WindowState = FormWindowState.Maximized
        _form.FdAllowMultiSelect = False

        _form.FdAllowCustomAction = True
        _form.FdCustomActionText = "Visualizza il comando"
        _form.FdCustomActionToolTipText = "Visualizza il comando selezionato"

        _form.cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True
        _form.cntSearch.FdSingleRecordAutoModified = False

        ' Reads the stored configuration keyed by table name and _contesto.
        _form.FdConfiguration = Common.Base.ReadFromDocumentsAndSettings(_form.FdTableName, _contesto, "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

        _form.FdSQLFilter = SQLFilter
        ' An empty title leaves the form's default caption.
        If titoloDellaForm <> "" Then
            _form.Text = titoloDellaForm
        End If
        _form.FdEnableCancelButtonOnEscape = True
        _form.FdShowWaitOnSearch = True

        _form.CausesValidation = False
        ' Blocks until the window closes, so SearchForm_Closed has already run by the next line.
        _form.ShowDialog(parentForm)

        ' Disposes the form only if closing has not already disposed it.
        If Not _form.IsDisposed Then
            _form.Dispose()
            _form = Nothing
        End If

    End Sub

    Private Shared Sub SearchForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _form As FdSearchForm = sender
        RemoveHandler _form.FdInitializeEditorForm, AddressOf SearchForm_FdInitializeEditorForm
        RemoveHandler _form.FdDisposingEditorForm, AddressOf SearchForm_FdDisposingEditorForm
        RemoveHandler _form.FdDisposedEditorForm, AddressOf SearchForm_FdDisposedEditorForm
        RemoveHandler _form.FdCustomActionRequested, AddressOf SearchForm_FdCustomActionRequested
        RemoveHandler _form.Closed, AddressOf SearchForm_Closed
        Common.Base.WriteToDocumentsAndSettings(_form.cntSearch, _form.FdTableName, _contesto, "", False, False)
    End Sub

    Private Shared Sub SearchForm_FdInitializeEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The editor must be a VellelioComandiSQLEditorForm; any other type raises
        ' InvalidCastException.
        Dim _form As FdEditorBaseForm = CType(sender, VellelioComandiSQLEditorForm)
    End Sub
    Private Shared Sub SearchForm_FdDisposingEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _form As FdEditorBaseForm = sender
    End Sub

    Private Shared Sub SearchForm_FdDisposedEditorForm(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Shared Sub SearchForm_FdCustomActionRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Relies on the nesting toolbar, then search control, then search form.
        Dim _toolbar As ToolBar = sender
        Dim _cont As FdSearchControl = _toolbar.Parent
        Dim _form As FdSearchForm = _cont.Parent
        ' Multi-select is off, so the count is 0 or 1; with nothing selected a warning is shown
        ' instead.
        If _form.cntSearch.FdSelectedRowsCount = 1 Then
            Dim _formrev As New VisualizzaQueryComandiSQLForm()

            _formrev.AdSQLCommand = _form.cntSearch.FdSelectedRowAt(0).Item("Comando").ToString
            _formrev.AdTableName = _form.cntSearch.FdSelectedRowAt(0).Item("Nome").ToString

            ' A row whose Categoria is "Report" gives the context "ComandiSQL Report".
            _formrev.AdContext = "ComandiSQL " + _form.cntSearch.FdSelectedRowAt(0).Item("Categoria").ToString

            ' The viewer works on the search control's own database and dataset.
            _formrev.AdDatabase = _form.cntSearch.FdDatabase
            _formrev.AdDataset = _form.cntSearch.FdDataset
            _formrev.ShowDialog(_form)
            _formrev.Dispose()
            _formrev = Nothing
        Else
            MsgBox.Warning(_form, "Non è stata selezionata nessuna comando da visualizzare", False)
        End If

    End Sub


#End Region


End Class
