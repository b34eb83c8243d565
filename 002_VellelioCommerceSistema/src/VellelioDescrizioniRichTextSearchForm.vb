' Hosts a search control over the rich-text descriptions table and connects it at load time to a
' commerce database object. That object is either supplied by the caller, or created from a
' connection string and then owned and disposed by this form. Filter, categories, suggested name
' and context must be set before Load, which uses them to build the control's SQL filter and read
' the saved list configuration; they are also passed to each editor form the control creates. With
' a suggested name the form searches for it, opens a new or the existing record, and closes once
' the editor is disposed. After every search, description cells are shown as plain text behind a
' marker.
Imports VellelioCommerce.DB

Public Class VellelioDescrizioniRichTextSearchForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Ad Proprieta' "
    ''' <summary>
    ''' Specifica il database da utilizzare nella selezioni
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property AdDatabase() As Vellelio.Data.FdDatabase
        Get
            ' Load overwrites cntSearch.FdDatabase with the commerce database, but reads this
            ' value first to take its connection string.
            Return Me.cntSearch.FdDatabase
        End Get
        Set(ByVal Value As Vellelio.Data.FdDatabase)
            Me.cntSearch.FdDatabase = Value
        End Set
    End Property

    ''' <summary>
    ''' Grazie al context possono essere configurate liste personalizzate e maschere differenziate
    ''' </summary>
    Private _context As String = "Ricerca"
    Public Property AdContext() As String
        Get
            Return _context
        End Get
        Set(ByVal value As String)
            _context = value
        End Set
    End Property

    ''' <summary>
    ''' When left Nothing, Load creates an instance and marks it as locally owned.
    ''' </summary>
    Private _dbCommerce As VellelioCommerce.DB.AdDBVellelioCommerce
    Public Property AdDBCommerce() As VellelioCommerce.DB.AdDBVellelioCommerce
        Get
            Return _dbCommerce
        End Get
        Set(ByVal value As VellelioCommerce.DB.AdDBVellelioCommerce)
            _dbCommerce = value
        End Set
    End Property

    ''' <summary>
    ''' Set to True only when Load created _dbCommerce itself; Closed disposes its Database and
    ''' DataSet only in that case, leaving a caller's instance untouched.
    ''' </summary>
    Private _isDbCommerceLocal As Boolean = False

    Private _sqlFilter As String
    Public Property AdSqlFilter() As String
        Get
            Return _sqlFilter
        End Get
        Set(ByVal value As String)
            _sqlFilter = value
        End Set
    End Property

    Private _categorieSuggerite() As String
    <System.ComponentModel.Browsable(False)> _
    Friend Property AdCategorieSuggerite() As String()
        Get
            Return _categorieSuggerite
        End Get
        Set(ByVal value As String())
            _categorieSuggerite = value
        End Set
    End Property

    Private _nomeSuggerito As String
    <System.ComponentModel.Browsable(False)> _
    Friend Property AdNomeSuggerito() As String
        Get
            Return _nomeSuggerito
        End Get
        Set(ByVal value As String)
            _nomeSuggerito = value
        End Set
    End Property

#End Region

#Region " EventHandler "
    Private Sub VellelioDescrizioniRichTextSearchForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resolution order: a caller-supplied commerce DB first, then the connection string of
        ' AdDatabase, then Globals.ApplicationDatabase; if none is available, loading fails with
        ' an exception.
        If _dbCommerce Is Nothing Then
            _dbCommerce = New VellelioCommerce.DB.AdDBVellelioCommerce
            'Se DB passato come proprieta', ne utilizziamo la connection string
            If Not Me.AdDatabase Is Nothing Then
                _dbCommerce.InitializeWithConnectionString(Me.AdDatabase.ConnectionString)
            ElseIf Not (Globals.ApplicationDatabase Is Nothing) Then
                _dbCommerce.InitializeWithConnectionString(Globals.ApplicationDatabase.ConnectionString)
            Else
                Throw New ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType().Name, "'", "'", True))
            End If
            _isDbCommerceLocal = True
        End If
        ' The control is switched to the commerce database even when AdDatabase was set, so that
        ' the search and the editor share one connection.
        Me.cntSearch.FdDatabase = _dbCommerce.Database
        Dim ds As New VellelioCommerce.DB.FdDataset
        Me.cntSearch.FdDataset = ds
        Me.cntSearch.FdTableName = _dbCommerce.VellelioDescrizioniRichtext.Table.TableName
        Me.cntSearch.FdTableName_Visualization = _dbCommerce.VellelioDescrizioniRichtext.Table.TableName
        Me.cntSearch.FdRecordEditorFormFullTypeName = GetType(VellelioDescrizioniRichTextEditorForm).FullName
        ' The caller's filter is combined with any filter already on the control, joined by ' AND
        ' ' only when both are present.
        If _sqlFilter <> String.Empty Then
            If Me.cntSearch.FdSQLFilter = String.Empty Then
                Me.cntSearch.FdSQLFilter = _sqlFilter
            Else
                Me.cntSearch.FdSQLFilter &= " AND " & _sqlFilter
            End If
        End If
        ' The exact-name condition is added on top of the category filter built by the caller.
        If _nomeSuggerito <> "" Then
            Dim sqlFilterLocal As String
            sqlFilterLocal = VellelioCommerce.DB.FdVellelioDescrizioniRichtextSchema.GetNomeColumnName() & " = " & Shortcut.TraApici(_nomeSuggerito, "'", "'", True)
            If Me.cntSearch.FdSQLFilter = String.Empty Then
                Me.cntSearch.FdSQLFilter = sqlFilterLocal
            Else
                Me.cntSearch.FdSQLFilter &= " AND " & sqlFilterLocal
            End If
            Me.cntSearch.FdAllowQueryMaxSelection = False
        End If
        Me.cntSearch.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearch.FdTableName, _context, "", CType(2, Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum), True, False)
        Me.cntSearch.Visible = True
        ' Fields are cleared before the search so that only the SQL filter decides the result. No
        ' matching row opens a new record; otherwise the control's modify path is taken on the
        ' results.
        If _nomeSuggerito <> "" Then
            Me.cntSearch.FdClearFields()
            Me.cntSearch.FdPerformSearch(False, False)
            If Me.cntSearch.FdRowsCount = 0 Then
                Me.cntSearch.FdNew()
            Else
                Me.cntSearch.FdModify()
            End If
        End If
    End Sub

    Private Sub VellelioDescrizioniRichTextSearchForm_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        ' Only normal search mode persists the list configuration; the suggested-name mode leaves
        ' the saved layout as it was.
        If _nomeSuggerito = "" Then
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearch, Me.cntSearch.FdTableName, _context, "", False, False)
        End If
        ' Disposing here depends on Load having created the instance; a caller-supplied DB would
        ' otherwise be torn down while still in use.
        If _isDbCommerceLocal Then
            _dbCommerce.Database.Dispose()
            _dbCommerce.DataSet.Dispose()
            _dbCommerce = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The editor gets the same commerce DB, so its edits go through this form's connection,
    ''' together with the suggested categories and name.
    ''' </summary>
    Private Sub cntSearch_FdInitializeEditorForm(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdInitializeEditorForm
        Dim locEF As VellelioDescrizioniRichTextEditorForm
        locEF = CType(Me.cntSearch.FdRecordEditorForm, VellelioDescrizioniRichTextEditorForm)
        locEF.AdDBCommerce = _dbCommerce
        locEF.AdCategorieSuggerite = _categorieSuggerite
        locEF.AdNomeSuggerito = _nomeSuggerito
    End Sub

    Protected Overridable Sub cntSearch_FdDisposingEditorForm(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdDisposingEditorForm
        Me.pnlMain.Dock = DockStyle.Fill
        ' In suggested-name mode the editor is the form's only purpose, so disposing the editor
        ' also closes this form.
        If _nomeSuggerito <> "" Then
            Me.Visible = False
            Me.Close()
        End If
    End Sub

    Private Sub cntSearch_FdCancelRequested(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdCancelRequested
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter and Escape trigger the control's confirm and cancel actions only while the control
    ''' enables them; returning True consumes the key, and any other key goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Not Me.DesignMode Then
            If keyData = Keys.Enter Then
                If Me.cntSearch.FdEnableAcceptButtonOnEnter Then
                    Me.cntSearch.FdPerformConfirmClick()
                    Return True
                End If
            ElseIf keyData = Keys.Escape Then
                If Me.cntSearch.FdEnableCancelButtonOnEscape Then
                    Me.cntSearch.FdPerformCancelClick()
                    Return True
                End If
            End If
        End If

        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub cntSearch_FdSearchEnd(ByVal sender As Object, ByVal e As EventArgs) Handles cntSearch.FdSearchEnd
        ' A value of -1 means the description column is not among the listed columns, in which
        ' case no cell is changed.
        Dim idxColumnDescrizione As Integer = -1
        Dim i As Integer
        ' The column is matched by its data column name rather than by position, so it is found
        ' wherever the list places it; if several match, the last one wins.
        For i = 0 To Me.cntSearch.lsvSearchResults.Columns.Count - 1
            If CType(Me.cntSearch.lsvSearchResults.Columns(i), Vellelio.UI.FdColumnHeaderEx).FdColumnName = Me.AdDBCommerce.VellelioDescrizioniRichtext.DescrizioneColumn.ColumnName Then
                idxColumnDescrizione = Me.cntSearch.lsvSearchResults.Columns(i).Index
            End If
        Next
        For i = 0 To Me.cntSearch.lsvSearchResults.Items.Count - 1
            Dim textPresenteFormattato As Boolean
            If idxColumnDescrizione = -1 Then
                textPresenteFormattato = False
            Else
                textPresenteFormattato = Me.cntSearch.lsvSearchResults.Items(i).SubItems(idxColumnDescrizione).Text <> ""
            End If
            If textPresenteFormattato Then
                ' Loading the value into a RichTextBox extracts its plain text. For example, a
                ' valid RTF value for "Ciao" becomes "(Testo formattato) Ciao". A value that is
                ' not RTF, such as "abc", makes the Rtf setter throw, so the raw value is used
                ' instead and the cell shows "(Testo formattato) abc".
                Using rtb As New System.Windows.Forms.RichTextBox
                    Try
                        rtb.Rtf = Me.cntSearch.lsvSearchResults.Items(i).SubItems(idxColumnDescrizione).Text
                    Catch ex As Exception
                        rtb.Text = Me.cntSearch.lsvSearchResults.Items(i).SubItems(idxColumnDescrizione).Text
                    End Try
                    Me.cntSearch.lsvSearchResults.Items(i).SubItems(idxColumnDescrizione).Text = "(Testo formattato) " & rtb.Text
                End Using
            End If
        Next i
    End Sub
#End Region

End Class
