' Lists the popup messages in the spool table that the viewing user sent or received, within a
' date window and optionally narrowed to one colleague, and lets the user reply, forward or send a
' new popup. On Load, the user list is read into the combo, the search control is configured, and
' a base SQL filter is built from that list. Each search then adds the date and combo conditions
' to the base filter. Reply, forward and new-message actions all go through Invia and then re-run
' the search. The grid layout is read from a stored configuration keyed by table name and
' _context, and written back to it on close.
Imports Vellelio.Configuration
Imports Vellelio.Data
Imports Vellelio.Spool.VisualizzaPopUpClass
Imports Vellelio.UI
Imports Vellelio.UI.Common.Base
Imports Vellelio.UI.PopupManagementClass
Imports SelveLia.DB
Public Class VisualizzaConversazioniPopUpForm
    Inherits FdExtensionBaseForm
    Dim _filterInitial As String = ""
    ''' <summary>
    ''' Key for loading the grid configuration on Load and saving it on Closed; both calls must use
    ''' the same value.
    ''' </summary>
    Dim _context As String = "VisualizzaConversazioniPopUp"
    Const MniRispondiText As String = "Rispondi"
    Const MniInoltraText As String = "Inoltra"

    ''' <summary>
    ''' Created on Load; the context-menu handler toggles their Enabled state for the selected row.
    ''' </summary>
    Dim _mniRispondi As MenuItem
    Dim _mniInoltra As MenuItem


    ''' <summary>
    ''' Empty means the current user: OnLoad replaces it with Env.User.Name, so set it before the
    ''' form loads to view another user's conversations.
    ''' </summary>
    Dim _mittente As String = ""

    Public _db As AdDBSelveLia

    Public Property Mittente() As String
        Get
            Return _mittente
        End Get
        Set(value As String)
            _mittente = value
        End Set
    End Property

    Public Property DB() As AdDBSelveLia
        Get
            Return _db
        End Get
        Set(value As AdDBSelveLia)
            _db = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Runs before the Load handler, which MyBase.OnLoad raises below, so _mittente is settled
        ' before ReadVellelioUsers excludes it and the filter uses it.
        If _mittente = "" Then _mittente = Env.User.Name
        Me.Text += " con " & Mittente
        MyBase.OnLoad(e)
    End Sub

    Private Sub VisualizzaConversazioniPopUpForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ReadVellelioUsers()

        ' Default window: messages sent in the last 15 days.
        dtpDal.FdValue = Today.AddDays(-15)

        cntSearch.FdDatabase = _db.Database
        Dim FdDataset As New SelveLia.DB.FdDataset
        cntSearch.FdDataset = FdDataset
        cntSearch.FdTableName = _db.SpoolPopUp.Table.TableName

        cntSearch.FdAllowMultiSelect = False
        cntSearch.FdAllowModify = False
        cntSearch.FdAllowNew = False
        cntSearch.FdAllowDelete = False
        cntSearch.FdAllowHistoryVisualization = False
        cntSearch.FdColumnsToShowAtFirstVisualization = {_db.SpoolPopUp.MittenteColumn.ColumnName, _db.SpoolPopUp.DestinatarioColumn.ColumnName, _db.SpoolPopUp.TitoloColumn.ColumnName, _db.SpoolPopUp.OggettoColumn.ColumnName, _db.SpoolPopUp.TestoColumn.ColumnName, _db.SpoolPopUp.ColoreColumn.ColumnName, _db.SpoolPopUp.InviatoColumn.ColumnName, _db.SpoolPopUp.RicevutoColumn.ColumnName}
        cntSearch.FdAllowDuplicate = False

        cntSearch.FdAllowFindOnStart = True
        ' Every search goes through FdSearchBegin, which reads _filterInitial and the current
        ' combo and date values.
        cntSearch.FdForcePerformSearchOnLoad = True

        cntSearch.FdAllowCustomAction = True
        cntSearch.FdCustomActionText = "Invia nuovo popop"

        ' Both handlers act on the first selected row; multi-select is off above, so that is the
        ' row the user picked.
        _mniRispondi = cntSearch.FdAddRecordMenuItem(MniRispondiText, AddressOf PopupReplay)
        _mniInoltra = cntSearch.FdAddRecordMenuItem(MniInoltraText, AddressOf PopupForward)

        ' Each combo entry, the empty first item included, is quoted by Shortcut.TraApici and
        ' followed by ", ". The viewer is appended last, so no trailing comma remains.
        Dim users As String = ""
        For i As Integer = 0 To cmbUtente.Items.Count - 1
            users &= Shortcut.TraApici(cmbUtente.Items(i).ToString, "'", "'", True) & ", "
        Next
        users &= Shortcut.TraApici(Mittente, "'", "'", True)

        ' Built from the combo items, so it must follow ReadVellelioUsers. Both sender and
        ' recipient must be known users or the viewer, and one of them must be the viewer. With
        ' colleagues A and B and viewer M, both columns must be in (A, B, M) and one of them must
        ' equal M.
        _filterInitial = " ( " & _db.SpoolPopUp.MittenteColumn.ColumnName & " IN ( " & users & " ) "
        _filterInitial &= " AND " & _db.SpoolPopUp.DestinatarioColumn.ColumnName & " IN ( " & users & " )  ) "

        _filterInitial &= " AND ( " & _db.SpoolPopUp.MittenteColumn.ColumnName & " = " & Shortcut.TraApici(_mittente, "'", "'", True)
        _filterInitial &= " OR " & _db.SpoolPopUp.DestinatarioColumn.ColumnName & " = " & Shortcut.TraApici(_mittente, "'", "'", True) & " ) "

        ' Restores the saved layout for this table and context, as stored by the Closed handler.
        cntSearch.FdConfiguration = ReadFromDocumentsAndSettings(cntSearch.FdTableName, _context)
        cntSearch.Visible = True

    End Sub

    ''' <summary>
    ''' Fills the combo with an empty first item, meaning no colleague filter, and each distinct
    ''' user name whose Personalita is not Sistema. The viewer is skipped because the filter appends
    ''' the viewer separately. On failure a warning is shown, and the combo keeps whatever was added
    ''' before the exception.
    ''' </summary>
    Private Sub ReadVellelioUsers()
        Try
            Dim Query As New FdQuery(_db.Database, 30)
            Query.CommandText = "SELECT DISTINCT NomeUtente "
            Query.CommandText &= " FROM CfgNomiUtenti_AmbientiDiEsecuzione "
            Query.CommandText &= " WHERE" _
                             & " Personalita <> " & Shortcut.TraApici(Configuration.Enums.PersonalitaEnum.Sistema.ToString, "'", "'", True)

            Query.Execute()
            cmbUtente.Items.Clear()
            cmbUtente.Items.Add("")
            For i As Integer = 0 To Query.Count - 1
                Query.MoveAt(i)
                If Query(0).ToString <> _mittente Then
                    cmbUtente.Items.Add(Query(0).ToString)
                End If
            Next
        Catch ex As Exception
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Impossibile leggere gli utenti Vellelio") & Shortcut.CrLfDoppio() & ex.Message, False)
        End Try

    End Sub

    Private Sub VisualizzaConversazioniPopUpForm_Closed(sender As Object, e As System.EventArgs) Handles MyBase.Closed
        ' Saves the grid layout under the same table name and _context that Load reads.
        WriteToDocumentsAndSettings(cntSearch, cntSearch.FdTableName, _context, "", False, False)
    End Sub
    Private Sub cntSearch_FdCancelRequested(sender As Object, e As System.EventArgs) Handles cntSearch.FdCancelRequested
        ' Cancel in the search control closes the whole form with a Cancel result.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changing the colleague or the start date re-runs the search, so FdSearchBegin rebuilds the
    ''' filter with the new value.
    ''' </summary>
    Private Sub cmbUtente_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbUtente.SelectedIndexChanged
        cntSearch.FdPerformSearch(False, False)
    End Sub

    Private Sub dtpDal_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles dtpDal.Validating
        cntSearch.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Replies to the sender of the selected row. It keeps the same title and colour, puts "Re: "
    ''' before the subject, and places the original text below a separator line. It then refreshes
    ''' so the new popup appears in the list.
    ''' </summary>
    Private Sub PopupReplay(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Invia(_db, _mittente, cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.MittenteColumn.ColumnName).ToString, cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.TitoloColumn.ColumnName).ToString, "Re: " & cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.OggettoColumn.ColumnName).ToString, Shortcut.CrLfDoppio() & "_____________________________________________________________________" & Shortcut.CrLfDoppio() & cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.TestoColumn.ColumnName).ToString, GetColore(cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.ColoreColumn.ColumnName).ToString))
        cntSearch.FdPerformSearch(False, False)

    End Sub

    ''' <summary>
    ''' Passes the same arguments as PopupReplay, except that the subject and text are left
    ''' unchanged.
    ''' </summary>
    Private Sub PopupForward(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Invia(_db, _mittente, cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.MittenteColumn.ColumnName).ToString, cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.TitoloColumn.ColumnName).ToString, cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.OggettoColumn.ColumnName).ToString, cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.TestoColumn.ColumnName).ToString, GetColore(cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.ColoreColumn.ColumnName).ToString))
        cntSearch.FdPerformSearch(False, False)

    End Sub

    Private Sub cntSearch_FdCustomActionRequested(sender As Object, e As System.EventArgs) Handles cntSearch.FdCustomActionRequested
        ' New popup addressed to the colleague shown in the combo, which may be empty, with blank
        ' title, subject and text and red colour.
        Invia(_db, _mittente, cmbUtente.Text, "", "", "", FdColoriPopUpEnum.Rosso)
        cntSearch.FdPerformSearch(False, False)

    End Sub

    Private Sub cntSearch_FdItemAdded(sender As Object, e As FdListViewItemEventArgs) Handles cntSearch.FdItemAdded
        ' The row colour follows the stored colour name; any other value keeps the default
        ' background.
        Select Case e.Row.Item(_db.SpoolPopUp.ColoreColumn.ColumnName).ToString
            Case FdColoriPopUpEnum.Verde.ToString
                e.Item.BackColor = Color.FromArgb(192, 255, 192)
            Case FdColoriPopUpEnum.Rosso.ToString
                e.Item.BackColor = Color.FromArgb(255, 192, 192)
            Case FdColoriPopUpEnum.Giallo.ToString
                e.Item.BackColor = Color.LemonChiffon
        End Select
    End Sub

    Private Sub cntSearch_FdSearchBegin(sender As Object, e As System.EventArgs) Handles cntSearch.FdSearchBegin
        ' Rebuilt from _filterInitial on every search, so earlier date or colleague conditions
        ' don't pile up. Example: with a start date and colleague A chosen, the filter becomes
        ' (base) AND sent > date AND (sender = A OR recipient = A). The results are sorted newest
        ' first.
        cntSearch.FdSQLFilter = " ( " & _filterInitial & " ) "
        If dtpDal.Text <> "" Then
            cntSearch.FdSQLFilter &= " AND " & _db.SpoolPopUp.InviatoColumn.ColumnName & " > " & Env.SQLDateTimeToStringTraApici(dtpDal.FdValue)
        End If
        If cmbUtente.Text <> "" Then
            cntSearch.FdSQLFilter &= " AND "
            cntSearch.FdSQLFilter &= " ( " & _db.SpoolPopUp.MittenteColumn.ColumnName & " = " & Shortcut.TraApici(cmbUtente.Text, "'", "'", True)
            cntSearch.FdSQLFilter &= " OR " & _db.SpoolPopUp.DestinatarioColumn.ColumnName & " = " & Shortcut.TraApici(cmbUtente.Text, "'", "'", True) & " ) "
        End If
        cntSearch.FdSQLSort = _db.SpoolPopUp.InviatoColumn.ColumnName & " DESC "
    End Sub
    Private Sub cntSearch_FdItemsContextMenuPopup(sender As Object, e As FdRowContextMenuPopupEventArgs) Handles cntSearch.FdItemsContextMenuPopup
        _mniInoltra.Enabled = True
        _mniRispondi.Enabled = True
        ' A reply goes to the row's sender, so on the viewer's own messages it would go back to
        ' the viewer. Reply is therefore disabled there, while forward stays enabled.
        If cntSearch.FdSelectedRowAt(0).Item(_db.SpoolPopUp.MittenteColumn.ColumnName).ToString = _mittente Then
            _mniRispondi.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Maps a stored colour name back to its enum value, so reply and forward keep the original
    ''' message's colour.
    ''' </summary>
    Private Function GetColore(ByVal colore As String) As PopupManagementClass.FdColoriPopUpEnum
        Select Case colore
            Case FdColoriPopUpEnum.Verde.ToString
                Return FdColoriPopUpEnum.Verde
            Case FdColoriPopUpEnum.Rosso.ToString
                Return FdColoriPopUpEnum.Rosso
            Case FdColoriPopUpEnum.Giallo.ToString
                Return FdColoriPopUpEnum.Giallo
        End Select

    End Function

End Class
