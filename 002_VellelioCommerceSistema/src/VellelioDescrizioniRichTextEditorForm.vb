' Embeds a running WordPad window in a panel of a record editor so the user can write a formatted
' description, and moves that text through the clipboard between WordPad and a hidden rich text
' box bound to the row's description column, saving and restoring the user's clipboard around each
' move. The form also binds category, name, deposit, station and sequence to the base editor's
' working row, checks them before saving and shows the RTF in a Crystal Reports preview. OnLoad
' prepares the database context and combo lists before calling the base load, which raises Load,
' which starts WordPad. On display, text goes row → hidden box → WordPad (FdFromRowToVideo, then
' FdUpdateUI). On save, it goes WordPad → hidden box → row (FdFromVideoToRow).
Imports Vellelio.UI.MsgBox
Imports Vellelio.UI.Common.Base
Imports Vellelio.UI.Common.Base.Win32
Imports Vellelio.UI.Common.Base.Win32.WinDef
Imports Vellelio.Data
Imports VellelioCommerce.DB
Imports Vellelio.Utilities
Imports Vellelio.Spool
Imports SelveLia.DB
Imports System.ComponentModel

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Text


Public Class VellelioDescrizioniRichTextEditorForm

#Region "Codice da non modificare"

    ''' <summary>
    ''' With zero as the child-after handle and Nothing as the window name, returns the first direct
    ''' child of hWnd1 whose class is lpsz1; used to find the text area under WordPad's main window.
    ''' </summary>
    Private Declare Ansi Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" ( _
        ByVal hWnd1 As IntPtr, _
        ByVal hWnd2 As Int32, ByVal lpsz1 As String, _
        ByVal lpsz2 As String) As IntPtr

    ''' <summary>
    ''' lParam is declared as String, so WM_SETTEXT receives the window title through it; the other
    ''' calls in this form pass numbers as text or Nothing.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)> _
    Private Shared Function SendMessage( _
        ByVal hWnd As IntPtr, _
        ByVal Msg As Integer, _
        ByVal wParam As Integer, _
        ByVal lParam As String) _
        As IntPtr
    End Function

    ''' <summary>
    ''' Makes WordPad's top-level window a child of pnlWordpad, so it is drawn and moved inside the
    ''' form.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetParent", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SetParent( _
        ByVal hWndChild As IntPtr, _
        ByVal hWndNewParent As IntPtr) _
        As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="SetForegroundWindow", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Window class of WordPad's text area, searched for under its main window before every copy or
    ''' paste.
    ''' </summary>
    Private Const RICH_EDIT_CLASS As String = "RICHEDIT50W"
    Private Const EDIT_CLASS As String = "Edit"
    ''' <summary>
    ''' Win32 values sent to WordPad: system command (with maximize), clipboard copy and paste, set
    ''' window text, key down (with the backspace key) and select text range.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = 274
    Private Const WM_PASTE As Integer = 770
    Private Const WM_COPY As Integer = 769
    Private Const WM_SETTEXT As Integer = 12
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const VK_BACK As Integer = 8
    Private Const SC_MAXIMIZE As Integer = 61488
    Private Const EM_SETSEL As Integer = &HB1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Proprietà elementi esterni"
    ''' <summary>
    ''' True while the preview is docked at the top; btnInverti_Click flips it each time it switches
    ''' the layout.
    ''' </summary>
    Private orizzontale As Boolean = True
    Private _dbCommerce As AdDBVellelioCommerce
    ''' <summary>
    ''' True only when OnLoad created the context itself, so OnClosed disposes only what this form
    ''' made.
    ''' </summary>
    Private _isDbCommerceLocal As Boolean = False
    Private _width As Integer
    Private _categorieSuggerite As String()
    Private _nomeSuggerito As String
    ''' <summary>
    ''' Set after a successful commit so the next record index change reruns the owner's search once
    ''' before selecting the row.
    ''' </summary>
    Private _refreshOwnerOnRecordChangedIndex As Boolean
    Private _currentFormWindowState As FormWindowState
    ''' <summary>
    ''' Gates cmbDeposito_SelectedValueChanged: False until OnLoad ends and again while
    ''' AdFillPostazioni rebinds the station list.
    ''' </summary>
    Private _initialized As Boolean
    ''' <summary>
    ''' False from the start of OnLoad until the Load handler has started WordPad, so printer
    ''' changes during setup do not build a preview.
    ''' </summary>
    Private _enableAnteprima As Boolean
    ''' <summary>
    ''' Wait window shown by FdCheckFields while the form hides itself; FdOnButtonOkClick closes it.
    ''' </summary>
    Private _wait As New UI.WaitClass
    ''' <summary>
    ''' Last zoom the user chose in the viewer, in percent; reapplied on every paint so a newly
    ''' built report keeps it.
    ''' </summary>
    Private _zoomFactor As Integer = 100
    ''' <summary>
    ''' Format captured by ClipboardSave; Nothing means ClipboardRestore writes nothing back.
    ''' </summary>
    Private _clipboardDataFormat As String
    Private _clipboardData As String = ""
#End Region


#Region " Workbench properties"
    ''' <summary>
    ''' Context VellelioCommerce
    ''' </summary>
    Public Property AdDBCommerce() As VellelioCommerce.DB.AdDBVellelioCommerce
        Get
            Return Me._dbCommerce
        End Get
        Set(ByVal Value As VellelioCommerce.DB.AdDBVellelioCommerce)
            Me._dbCommerce = Value
        End Set
    End Property

    ''' <summary>
    ''' Width della form.
    ''' </summary>
    <Browsable(False)> _
    Friend Property AdWidth() As Integer
        Get
            Return Me._width
        End Get
        Set(ByVal Value As Integer)
            Me._width = Value
        End Set
    End Property

    ''' <summary>
    ''' Elenco delle categorie suggerite
    ''' </summary>
    <Browsable(False)> _
    Friend Property AdCategorieSuggerite() As String()
        Get
            Return Me._categorieSuggerite
        End Get
        Set(ByVal Value As String())
            Me._categorieSuggerite = Value
        End Set
    End Property

    ''' <summary>
    ''' Nome suggerito
    ''' </summary>
    <Browsable(False)> _
    Friend Property AdNomeSuggerito() As String
        Get
            Return Me._nomeSuggerito
        End Get
        Set(ByVal Value As String)
            Me._nomeSuggerito = Value
        End Set
    End Property
#End Region


#Region "Form Events"

    ''' <summary>
    ''' The WordPad process embedded in pnlWordpad; Nothing until ApriWordPad runs and again after
    ''' the closing handler releases it.
    ''' </summary>
    Private _process As Process

    ''' <summary>
    ''' Runs inside MyBase.OnLoad, so the database and combos are ready but _initialized is still
    ''' False; preview refresh is enabled only once WordPad is up.
    ''' </summary>
    Private Sub VellelioDescrizioniRichTextEditorForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApriWordPad()
        _enableAnteprima = True
    End Sub

    ''' <summary>
    ''' Ends WordPad if it is still running. A failing Kill, for example when the process exits
    ''' between the check and the call, is ignored so Dispose still runs. ApriWordPad also calls
    ''' this with Nothing as event args, which this handler never reads.
    ''' </summary>
    Private Sub VellelioDescrizioniRichTextEditorForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not (_process Is Nothing) Then
            Try
                If Not _process.HasExited Then
                    _process.Kill()
                End If
            Catch ex As Exception
            End Try
            _process.Dispose()
            _process = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Hides the rich text box, which only carries RTF between WordPad, the row and the preview,
    ''' and shrinks the key group box to end 8 pixels below txtSequenza.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        txtDescrizioneRichText.Visible = False
        lblDescrizioneRichText.Visible = False
        grbCampiChiave.Height = txtSequenza.Bottom + 8

        _enableAnteprima = False

        ' Context used, in order: one set through AdDBCommerce, else a new one on FdDatabase's
        ' connection, else on the application database; with neither, loading stops with an
        ' exception.
        If Me._dbCommerce Is Nothing Then
            Me._dbCommerce = New AdDBVellelioCommerce
            If Not Me.FdDatabase Is Nothing Then
                Me._dbCommerce.InitializeWithConnectionString(FdDatabase.ConnectionString)
            ElseIf Not Globals.ApplicationDatabase Is Nothing Then
                Me._dbCommerce.InitializeWithConnectionString(Globals.ApplicationDatabase.ConnectionString)
            Else
                Throw New System.ApplicationException("Database non specificato per la form " & Shortcut.TraApici(Me.GetType().Name, "'", "'", True))
            End If
            Me._isDbCommerceLocal = True
        End If


        ' With no suggested categories, the combo becomes editable (DropDown) so a new category
        ' can be typed, and the distinct categories already in the table are offered as
        ' suggestions.
        If Me._categorieSuggerite Is Nothing OrElse Me._categorieSuggerite.Length = 0 Then

            Me.cmbCategoria.DropDownStyle = ComboBoxStyle.DropDown

            Dim query As Data.FdQuery = New Data.FdQuery(Me._dbCommerce.Database, 30)
            query.CommandText = " SELECT DISTINCT " & FdVellelioDescrizioniRichtextSchema.GetCategoriaColumnName
            query.CommandText &= " FROM " & FdVellelioDescrizioniRichtextSchema.GetTableName
            query.CommandText &= " ORDER BY " & FdVellelioDescrizioniRichtextSchema.GetCategoriaColumnName
            query.Execute()

            If query.Count <> 0 Then
                ' The array is sized to the row count and filled with the names, which also
                ' go into the combo. With zero rows, _categorieSuggerite stays
                ' Nothing.
                ReDim Preserve Me._categorieSuggerite(query.Count - 1)
                For i As Integer = 0 To query.Count - 1
                    ' Moves the query onto row i, so Row(0) reads its only selected column, the
                    ' category.
                    query.MoveAt(i)
                    Me._categorieSuggerite(i) = query.Row(0).ToString
                    cmbCategoria.Items.Add(Me._categorieSuggerite(i))
                Next
            End If

        Else
            ' Supplied suggestions are used as given, and the combo's style is left as designed.
            cmbCategoria.Items.AddRange(Me._categorieSuggerite)
        End If

        ' The deposit combo shows names for deposit keys, ordered by sequence; the station combo
        ' starts with every station, and AdFillPostazioni narrows it later by deposit.
        ComboBoxBindToTableWithDecode(Me.cmbDeposito, Me._dbCommerce.Database, _
         Me._dbCommerce.vwDepositi.Table, _
         Me._dbCommerce.vwDepositi.DepositoColumn.ColumnName, _
         Me._dbCommerce.vwDepositi.PseudonimoColumn.ColumnName, _
         String.Empty, _
         Me._dbCommerce.vwDepositi.SequenzaColumn.ColumnName, _
         False, True, 4, False)
        ComboBoxBindToTable(Me.cmbPostazione, Me.FdDatabase, Me.FdDataset.Tables(Me._dbCommerce.vwPostazioni.Table.TableName), _
         Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, _
         Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, _
         String.Empty, _
         Me._dbCommerce.vwPostazioni.SequenzaColumn.ColumnName, _
         False, True)

        Me.Width = Me._width

        Me.FdAlertOnCancelModifiedRecord = Globals.AdAlertOnCancelModifiedRecord
        Me.FdAlertOnCancelNewRecord = Globals.AdAlertOnCancelNewRecord


        ' Raises Load, so WordPad is started here, before _initialized becomes True.
        MyBase.OnLoad(e)

        Me._currentFormWindowState = Me.WindowState
        Me._initialized = True
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As EventArgs)
        MyBase.OnClosed(e)

        ' Only a context this form created is disposed; one passed in through AdDBCommerce stays
        ' with its caller.
        If Me._isDbCommerceLocal Then
            Me._dbCommerce.Database.Dispose()
            Me._dbCommerce.DataSet.Dispose()
            Me._dbCommerce = Nothing
        End If
    End Sub

    Protected Overrides Property FdHasErrors() As Boolean
        Get
            Return MyBase.FdHasErrors
        End Get
        Set(ByVal value As Boolean)
            MyBase.FdHasErrors = value
            ' The main panel stays disabled while the base form reports errors.
            Me.pnlMain.Enabled = Not MyBase.FdHasErrors
        End Set
    End Property

    ''' <summary>
    ''' Stops at the first failing check and focuses that field. The checks are category, name,
    ''' deposit, station, a non-empty hidden description box, and, for new or duplicated records,
    ''' that the key of category, name, deposit and station is not already stored.
    ''' </summary>
    Protected Overrides Function FdCheckFields(ByVal sender As Object) As Boolean

        If Me.cmbCategoria.Text = String.Empty Then
            MsgBox.Warning(Me, Shortcut.Traduci("Il campo 'Categoria' non può essere vuoto"), False)
            Me.cmbCategoria.Focus()
            Return False
        End If
        If Me.txtNome.Text = String.Empty Then
            MsgBox.Warning(Me, Shortcut.Traduci("Il campo 'Nome' non può essere vuoto"), False)
            Me.txtNome.Focus()
            Return False
        End If

        If Me.cmbDeposito.SelectedValue Is Nothing Then
            MsgBox.Warning(Me, Shortcut.Traduci("Il campo 'Deposito' non può essere vuoto"), False)
            Me.cmbDeposito.Focus()
            Return False
        End If

        If Me.cmbPostazione.SelectedValue Is Nothing Then
            MsgBox.Warning(Me, Shortcut.Traduci("Il campo 'Postazione' non può essere vuoto"), False)
            Me.cmbPostazione.Focus()
            Return False
        End If

        If Me.txtDescrizioneRichText.Text = String.Empty Then
            MsgBox.Warning(Me, Shortcut.Traduci("Non è stata eseguita nessuna anteprima"), False)
            Me.txtDescrizioneRichText.Focus()
            Return False
        End If

        If Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.DuplicateRecord OrElse Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.CreateNewRecord Then
            If Me._dbCommerce.VellelioDescrizioniRichtext.Exists(Me.cmbCategoria.Text, Me.txtNome.Text, Me.cmbDeposito.SelectedValue, Me.cmbPostazione.SelectedValue) Then
                MsgBox.Warning(Me, Shortcut.Traduci("Il record esiste già"), False)
                Me.cmbCategoria.Focus()
                Return False
            End If

        End If

        ' After the checks pass, the form, and its owner when a name was suggested, is hidden and
        ' a wait window is shown. FdCommitChanges shows them again if saving fails.
        If Me._nomeSuggerito <> "" Then
            Me.Owner.Visible = False
        End If

        Me.Visible = False
        Me.Refresh()
        _wait.Show(Me, "Chiusura in corso", "Chiusura finestra di editazione in corso...", False, False)

        Return True
    End Function

    Protected Overrides Sub FdSetConstraints()
        'set constraints sugli oggetti
        ComboBoxSetConstraints(Me.FdDatabase, Me._dbCommerce.vwVellelioDescrizioniRichText.CategoriaColumn.ColumnName, Me.FdDataset.Tables(Me.FdTableName), Me.cmbCategoria)
        TextBoxSetConstraints(Me.FdDatabase, Me._dbCommerce.vwVellelioDescrizioniRichText.NomeColumn.ColumnName, Me.FdTableName, Me.txtNome)
        ComboBoxSetConstraints(Me.FdDatabase, Me._dbCommerce.vwVellelioDescrizioniRichText.DepositoColumn.ColumnName, Me.FdDataset.Tables(Me.FdTableName), Me.cmbDeposito)
        ComboBoxSetConstraints(Me.FdDatabase, Me._dbCommerce.vwVellelioDescrizioniRichText.PostazioneColumn.ColumnName, Me.FdDataset.Tables(Me.FdTableName), Me.cmbPostazione)
        TextBoxSetConstraints(Me.FdDatabase, Me._dbCommerce.vwVellelioDescrizioniRichText.SequenzaColumn.ColumnName, Me.FdTableName, Me.txtSequenza)
        RichTextBoxSetConstraints(Me.FdDatabase, Me._dbCommerce.vwVellelioDescrizioniRichText.DescrizioneColumn.ColumnName, Me.FdTableName, Me.txtDescrizioneRichText)
    End Sub

    ''' <summary>
    ''' Unlocks the four key fields; the name box uses ReadOnly, while the combos use Enabled.
    ''' </summary>
    Protected Overrides Sub FdEnableKeyControls()
        Me.cmbCategoria.Enabled = True
        Me.cmbCategoria.TabStop = True
        Me.txtNome.ReadOnly = False
        Me.txtNome.TabStop = True
        Me.cmbPostazione.Enabled = True
        Me.cmbPostazione.TabStop = True
        Me.cmbDeposito.Enabled = True
        Me.cmbDeposito.TabStop = True
    End Sub

    ''' <summary>
    ''' Locks the same four key fields that FdEnableKeyControls unlocks.
    ''' </summary>
    Protected Overrides Sub FdDisableKeyControls()
        Me.cmbCategoria.Enabled = False
        Me.cmbCategoria.TabStop = False
        Me.txtNome.ReadOnly = True
        Me.txtNome.TabStop = False
        Me.cmbPostazione.Enabled = False
        Me.cmbPostazione.TabStop = False
        Me.cmbDeposito.Enabled = False
        Me.cmbDeposito.TabStop = False
    End Sub

    ''' <summary>
    ''' Moves every field between FdWorkingRow and the controls in the given direction; used for
    ''' both load and save, and it always ends by rebuilding the preview.
    ''' </summary>
    Private Sub FdSetFields(ByVal direction As UI.Common.Base.DirectionEnum)
        ComboBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.CategoriaColumn.ColumnName, Me.FdWorkingRow, Me.cmbCategoria)

        ' For a new record with a suggested name, loading forces that name, applies the defaults
        ' and locks the name, category, station and deposit. Saving still writes the name to the
        ' row.
        If Me._nomeSuggerito <> "" And Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.CreateNewRecord Then
            If direction = UI.Common.Base.DirectionEnum.FromRow Then
                Me.txtNome.Text = Me._nomeSuggerito
                Me.txtNome.Enabled = False
                Me.FdSetDefaults()
                Me.cmbCategoria.Enabled = False
                Me.cmbPostazione.Enabled = False
                Me.cmbDeposito.Enabled = False
                Me.chkCaricamentoRicorsivo.Visible = False
            Else
                TextBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.NomeColumn.ColumnName, Me.FdWorkingRow, Me.txtNome)
            End If
        Else
            TextBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.NomeColumn.ColumnName, Me.FdWorkingRow, Me.txtNome)
        End If
        TextBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.SequenzaColumn.ColumnName, Me.FdWorkingRow, Me.txtSequenza)
        RichTextBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.DescrizioneColumn.ColumnName, Me.FdWorkingRow, Me.txtDescrizioneRichText)
        ComboBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.DepositoColumn.ColumnName, Me.FdWorkingRow, Me.cmbDeposito)
        ' On load, a deposit found in the list refills the station list for it; if an existing or
        ' duplicated record's deposit is not in the list, a stop message is shown.
        If direction = UI.Common.Base.DirectionEnum.FromRow Then
            ComboBoxFromRow(Me._dbCommerce.vwVellelioDescrizioniRichText.DepositoColumn.ColumnName, Me.FdWorkingRow, Me.cmbDeposito)
            If Not Me.cmbDeposito.SelectedValue Is Nothing Then
                Me.AdFillPostazioni()
            ElseIf FdMode = Vellelio.UI.FdEditorBaseForm.Mode.ModifyExistingRecord OrElse FdMode = Vellelio.UI.FdEditorBaseForm.Mode.DuplicateRecord Then
                MsgBox.Stop(Me, "Il deposito selezionato non esiste!", True)
            End If
        Else
            ComboBoxToRow(Me._dbCommerce.vwVellelioDescrizioniRichText.DepositoColumn.ColumnName, Me.FdWorkingRow, Me.cmbDeposito)
        End If
        ' The station is moved after the deposit because on load the station list has just been
        ' rebuilt for that deposit.
        ComboBoxMoveValue(direction, Me._dbCommerce.vwVellelioDescrizioniRichText.PostazioneColumn.ColumnName, Me.FdWorkingRow, Me.cmbPostazione)

        Me.Anteprima()
    End Sub

    ''' <summary>
    ''' Does nothing until the window handle exists. After loading, an existing record's station is
    ''' checked against the stations table, then FdUpdateUI copies the description into WordPad.
    ''' </summary>
    Protected Overrides Sub FdFromRowToVideo()
        If Not Me.IsHandleCreated Then Return

        FdSetFields(UI.Common.Base.DirectionEnum.FromRow)

        If Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.ModifyExistingRecord Then
            Me.AdValidatePostazione()
        End If
        Me.FdUpdateUI()
    End Sub

    ''' <summary>
    ''' Questo metodo serve per settare il FdWorkingRow con il testo editato dall'utente al fine di 
    ''' consentire il controllo effettuato dalla FdControlCheck
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub FdFromVideoToRow()
        Dim dataRow As DataRow = FdWorkingRow
        ' WordPad's text is copied into the hidden box only while the process is alive; otherwise
        ' the box's current text is what reaches the row.
        If Not _process Is Nothing AndAlso Not _process.HasExited Then
            Me.SpostaDaWordPadInRichTextBox()
        End If
        FdSetFields(UI.Common.Base.DirectionEnum.ToRow)
    End Sub

    ''' <summary>
    ''' If the commit fails, the windows hidden by FdCheckFields are shown again, the error is
    ''' displayed and DialogResult is reset to None, so the dialog stays open.
    ''' </summary>
    Protected Overrides Function FdCommitChanges() As Boolean
        Try
            DatabaseFunctions.CommitDatabase(Me.FdDatabase, Me.FdDataset)
            Me._refreshOwnerOnRecordChangedIndex = True
        Catch ex As Exception
            If Me._nomeSuggerito <> "" Then
                Me.Owner.Visible = True
            End If
            Me.Visible = True
            MsgBox.Warning(Me, ex.Message, False)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' New-row defaults: the first suggested category, station "Sistema" and deposit -1, each set
    ''' only if its combo has items. AdFillPostazioni treats -1 as "list all stations".
    ''' </summary>
    Protected Overrides Sub FdSetDefaults()
        With CType(Me.FdDataset.Tables.Item(Me.FdTableName), VellelioCommerce.DB.FdDataset.VellelioDescrizioniRichtextDataTable)
            If Me.cmbCategoria.Items.Count > 0 Then
                .Columns(Me._dbCommerce.vwVellelioDescrizioniRichText.CategoriaColumn.ColumnName).DefaultValue = Me._categorieSuggerite(0)
            End If
            If Me.cmbPostazione.Items.Count > 0 Then
                .Columns(Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName).DefaultValue = "Sistema"
            End If
            If Me.cmbDeposito.Items.Count > 0 Then
                .Columns(Me._dbCommerce.vwDepositi.DepositoColumn.ColumnName).DefaultValue = -1
            End If
        End With
    End Sub

    Protected Overrides Sub FdInitialize()

    End Sub

    ''' <summary>
    ''' Refreshing the UI means copying the hidden box's RTF into WordPad.
    ''' </summary>
    Protected Overrides Sub FdUpdateUI()
        Me.SpostaDaRichTextBoxInWordPad()
    End Sub

    ''' <summary>
    ''' In modify mode only, the owner list follows the editor. After a save, it reruns its search
    ''' once, then selects the row at the new position.
    ''' </summary>
    Protected Overrides Sub FdOnRecordIndexChanged(ByVal e As UI.FdRowEventArgs)
        If Me.FdMode = Vellelio.UI.FdEditorBaseForm.Mode.ModifyExistingRecord Then
            If Me._refreshOwnerOnRecordChangedIndex Then
                Me.FdOwnerControl.FdPerformSearch(False, False)
                Me._refreshOwnerOnRecordChangedIndex = False
            End If
            Me.FdOwnerControl.FdSelectItem(e.RowPosition)
        End If
    End Sub

    ''' <summary>
    ''' The base OK handling runs first, then the wait window opened by FdCheckFields is closed.
    ''' </summary>
    Protected Overrides Sub FdOnButtonOkClick(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.FdOnButtonOkClick(sender, e)
        Me._wait.Close()
    End Sub

    ''' <summary>
    ''' Ignored before the handle exists and while _initialized is False. Otherwise the station list
    ''' is rebuilt for the new deposit and "Sistema" is selected, since every filtered list includes
    ''' it.
    ''' </summary>
    Private Sub cmbDeposito_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDeposito.SelectedValueChanged
        If Not Me.IsHandleCreated Then Return

        If Me._initialized Then
            Me.AdFillPostazioni()
            Me.cmbPostazione.SelectedValue = "Sistema"
        End If
    End Sub

    Private Sub cmbPostazione_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.AdValidatePostazione()
    End Sub

#End Region

#Region "Form Functions"

    ''' <summary>
    ''' An empty or missing station passes. Otherwise the stations table is cleared and the station
    ''' is read by key. If the read returns Nothing, a warning is shown and the result is False;
    ''' otherwise the table is positioned on the row that was read.
    ''' </summary>
    Private Function AdValidatePostazione() As Boolean
        If Not Me.cmbPostazione.SelectedValue Is Nothing AndAlso Me.cmbPostazione.SelectedValue.ToString <> String.Empty Then
            Me._dbCommerce.vwPostazioni.Table.Clear()
            If Me.FdDatabase.Read(Me._dbCommerce.vwPostazioni.Table, Me.cmbPostazione.SelectedValue, 0) Is Nothing Then
                MsgBox.Warning(Me, Shortcut.Traduci("Postazione '" & Me.cmbPostazione.SelectedValue.ToString & "' non esiste"), False)
                Me.cmbPostazione.Focus()
                Return False
            End If
            Me._dbCommerce.vwPostazioni.MoveAt(0)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Clears _initialized while rebinding and sets it True on exit, whatever it was before, so
    ''' deposit changes are handled from then on.
    ''' </summary>
    Private Sub AdFillPostazioni()

        Me._initialized = False

        ' Example: deposit -1 binds every station; deposit 3 binds with the filter "<deposit
        ' column> = 3 OR <station column> = 'Sistema'".
        If CInt(Me.cmbDeposito.SelectedValue) = -1 Then
            ComboBoxBindToTable(Me.cmbPostazione, Me.FdDatabase, Me.FdDataset.Tables(Me._dbCommerce.vwPostazioni.Table.TableName), _
                              Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, _
                              Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, _
                              String.Empty, _
                              Me._dbCommerce.vwPostazioni.SequenzaColumn.ColumnName, _
                              False, True)
        Else
            Dim sb As New System.Text.StringBuilder
            sb.AppendFormat("{0} = {1} OR ", Me._dbCommerce.vwPostazioni.DepositoColumn.ColumnName, CInt(Me.cmbDeposito.SelectedValue))
            sb.AppendFormat("{0} = '{1}'", Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, "Sistema")
            ComboBoxBindToTable(Me.cmbPostazione, Me.FdDatabase, Me.FdDataset.Tables(Me._dbCommerce.vwPostazioni.Table.TableName), _
                                Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, _
                                Me._dbCommerce.vwPostazioni.PostazioneColumn.ColumnName, _
                                sb.ToString, _
                                Me._dbCommerce.vwPostazioni.SequenzaColumn.ColumnName, _
                                False, False)
            sb = Nothing
        End If

        Me._initialized = True
    End Sub


#End Region

#Region "Anteprima"

    ''' <summary>
    ''' Takes WordPad's current text before rebuilding, so the preview shows what is being edited.
    ''' </summary>
    Private Sub btnAggiornaAnteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiornaAnteprima.Click
        Me.SpostaDaWordPadInRichTextBox()
        Me.Anteprima()
    End Sub

    ''' <summary>
    ''' Overwrites WordPad with the hidden box's text, which drops WordPad edits not yet taken by a
    ''' preview or save.
    ''' </summary>
    Private Sub btnAggiornaEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiornaEditor.Click
        Me.SpostaDaRichTextBoxInWordPad()
    End Sub

    ''' <summary>
    ''' Builds a one-row dataset holding the description and binds it to a new report. The default
    ''' printer is switched to the chosen spool printer while the report is set up and refreshed,
    ''' then switched back. The old report is closed and disposed only after the viewer holds the
    ''' new one.
    ''' </summary>
    Private Sub Anteprima()
        Dim descrizione As New VellelioDescrizioniRichTextAnteprimaDataset
        descrizione.Clear()
        Dim Tabella As VellelioDescrizioniRichTextAnteprimaDataset.TabellaRow
        Dim report As ReportClass
        Tabella = descrizione.Tabella.NewTabellaRow()
        ' An empty box gives an empty string rather than the RTF markup of an empty document.
        If Me.txtDescrizioneRichText.Text = "" Then
            Tabella.Descrizione = Me.txtDescrizioneRichText.Text
        Else
            Tabella.Descrizione = Me.txtDescrizioneRichText.Rtf
        End If
        descrizione.Tabella.Rows.Add(Tabella)
        report = New VellelioDescrizioniRichTextAnteprimaReport
        Dim defaultPrinterName As String = FunzioniSharedClass.GetPrinterDefault(True)
        FunzioniSharedClass.SetPrinterDefault(Me.cntSpoolPrint.FdPrinterName, True)
        report.SetDataSource(descrizione)
        report.PrintOptions.PrinterName = Me.cntSpoolPrint.FdPrinterName
        report.Refresh()
        FunzioniSharedClass.SetPrinterDefault(defaultPrinterName, True)
        Dim previousReport As ReportDocument = TryCast(Me.crvAnteprima.ReportSource, ReportDocument)
        Me.crvAnteprima.ReportSource = report
        If Not previousReport Is Nothing Then
            previousReport.Close()
            previousReport.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' A printer change rebuilds the preview through the button, so WordPad's text is taken first,
    ''' but only once loading is over.
    ''' </summary>
    Private Sub cntSpoolPrint_FdPrinterNameChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSpoolPrint.FdPrinterNameChanged
        If Me._enableAnteprima Then
            Me.btnAggiornaAnteprima.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Remembers the user's zoom so the Paint handler can reapply it.
    ''' </summary>
    Private Sub crvAnteprima_ViewZoom(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ZoomEventArgs) Handles crvAnteprima.ViewZoom
        Me._zoomFactor = e.NewZoomFactor
    End Sub

    ''' <summary>
    ''' Reapplies the remembered zoom on every paint, so a report replaced by Anteprima opens at the
    ''' same zoom.
    ''' </summary>
    Private Sub crvAnteprima_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles crvAnteprima.Paint
        Me.crvAnteprima.Zoom(Me._zoomFactor)
    End Sub

#End Region

#Region "WordPad"

    ''' <summary>
    ''' Shows a wait window while any earlier WordPad is ended and a new one is started.
    ''' WaitForInputIdle waits until WordPad accepts input, then it is embedded and maximized, with
    ''' a 500 ms pause. The description is pasted into it after the wait window closes.
    ''' </summary>
    Private Sub ApriWordPad()
        Dim ww As New UI.WaitClass
        ww.Show(Me, "Avvio in corso", "Avvio editor di testo in corso...", False, False)
        Try
        ' An earlier WordPad is ended and released as the form's closing does it.
        VellelioDescrizioniRichTextEditorForm_Closing(Me, Nothing)
        _process = New Process()
        _process.StartInfo.FileName = "wordpad.exe"
        _process.StartInfo.CreateNoWindow = True
        _process.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
        _process.Start()
        _process.WaitForInputIdle()

        Me.SetWordpadMaximazed()
        System.Threading.Thread.Sleep(500)
        Finally
            ww.Close()
        End Try
        Me.SpostaDaRichTextBoxInWordPad()
    End Sub

    ''' <summary>
    ''' Re-embeds and re-maximizes WordPad so it keeps filling the panel after a resize.
    ''' </summary>
    Private Sub pnlWordPad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWordpad.Resize
        If Not _process Is Nothing Then
            Me.SetWordpadMaximazed()
        End If
    End Sub

    ''' <summary>
    ''' The panel is hidden while WordPad is reparented and maximized inside it, so it reappears
    ''' already filling the panel. WM_SETTEXT sets the caption text.
    ''' </summary>
    Private Sub SetWordpadMaximazed()
        Me.pnlWordpad.Visible = False
        SetParent(_process.MainWindowHandle, Me.pnlWordpad.Handle)
        SendMessage(_process.MainWindowHandle, WM_SYSCOMMAND, SC_MAXIMIZE, SC_MAXIMIZE.ToString)
        SendMessage(_process.MainWindowHandle, WM_SETTEXT, 0, "Inserimento descrizione formattata")
        Me.pnlWordpad.Visible = True
    End Sub

    Private Sub VellelioDescrizioniRichTextEditorForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me._currentFormWindowState <> Me.WindowState Then
        End If
    End Sub

    Private Sub btnApriWordPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriWordPad.Click
        ApriWordPad()
    End Sub

    ''' <summary>
    ''' Sequence: save the clipboard, select all of WordPad's text, copy it, clear the selection,
    ''' read the RTF, then restore the clipboard. If the clipboard holds no RTF, the hidden box
    ''' keeps its old text.
    ''' </summary>
    Private Sub SpostaDaWordPadInRichTextBox()

        '# Salvataggio clipboard
        ClipboardSave()
        '# Impostazione dell' handle della finestra di WordPad
        Dim wordpadMainHandle As IntPtr = _process.MainWindowHandle
        '# Individuazione dell' handle della area di testo
        Dim wordpadEditHandle As IntPtr = FindWindowEx(wordpadMainHandle, 0, RICH_EDIT_CLASS, Nothing)
        '# Selezione di tutto il testo
        SendMessage(wordpadEditHandle, EM_SETSEL, 0, (-1).ToString)
        '# Copia
        SendMessage(wordpadEditHandle, WM_COPY, 0, Nothing)
        '# Deselezione di tutto il testo
        SendMessage(wordpadEditHandle, EM_SETSEL, 0, Nothing)

        ' The clipboard read is retried when it throws, for example while the clipboard is busy.
        ' Failures 1 to 9 each wait 100 ms and the 10th gives up, so there are at most 10 attempts
        ' and about 900 ms of waiting.
        Dim cont As Integer = 0
        While True
            Try
                '# Importazione della formattazione del testo
                Dim data As IDataObject = Clipboard.GetDataObject
                If data.GetDataPresent(DataFormats.Rtf) Then
                    txtDescrizioneRichText.Rtf = data.GetData(DataFormats.Rtf).ToString.TrimEnd
                End If

                Exit While
            Catch ex As Exception
                cont += 1

                If cont < 10 Then
                    System.Threading.Thread.Sleep(100)
                Else
                    Exit While
                End If
            End Try
        End While

        '# Ripristino clipboard
        ClipboardRestore()

    End Sub

    ''' <summary>
    ''' Does nothing without a WordPad process. Otherwise it saves the clipboard, puts the box's RTF
    ''' on it (or empty plain text, so the paste clears WordPad), selects all of WordPad's text,
    ''' pastes over it and restores the clipboard.
    ''' </summary>
    Private Sub SpostaDaRichTextBoxInWordPad()

        If Not _process Is Nothing Then

            '# Salvataggio clipboard
            ClipboardSave()

            '# Esportazione della formattazione del testo
            Dim data As New DataObject
            If txtDescrizioneRichText.Text <> "" Then
                data.SetData(DataFormats.Rtf, False, txtDescrizioneRichText.Rtf)
                Clipboard.SetDataObject(data)
            Else
                data.SetData(DataFormats.Text, "")
                Clipboard.SetDataObject(data)
            End If

            '# Impostazione dell' handle della finestra di WordPad
            Dim wordpadMainHandle As IntPtr = _process.MainWindowHandle
            '# Individuazione dell' handle della area di testo
            Dim wordpadEditHandle As IntPtr = FindWindowEx(wordpadMainHandle, 0, RICH_EDIT_CLASS, Nothing)
            '# Selezione di tutto il testo
            SendMessage(wordpadEditHandle, EM_SETSEL, 0, (-1).ToString)
            '# Incollatura nella area di testo
            SendMessage(wordpadEditHandle, WM_PASTE, 0, Nothing)
            '# Eliminazione del carattere a capoverso aggiunto automaticamente in coda al testo incollato
            SendMessage(wordpadEditHandle, WM_KEYDOWN, VK_BACK, (0).ToString)

            '# Ripristino clipboard
            ClipboardRestore()

        End If

    End Sub

    ''' <summary>
    ''' Only RTF or plain text is kept, and trailing whitespace is trimmed. If neither format is
    ''' present, nothing is kept, and ClipboardRestore writes nothing back.
    ''' </summary>
    Private Sub ClipboardSave()
        Dim data As IDataObject = Clipboard.GetDataObject

        If data.GetDataPresent(DataFormats.Rtf) Then
            _clipboardDataFormat = DataFormats.Rtf
            _clipboardData = data.GetData(DataFormats.Rtf).ToString.TrimEnd
        ElseIf data.GetDataPresent(DataFormats.Text) Then
            _clipboardDataFormat = DataFormats.Text
            _clipboardData = data.GetData(DataFormats.Text).ToString.TrimEnd
        Else
            _clipboardDataFormat = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Nothing is written when the last ClipboardSave found neither RTF nor text.
    ''' </summary>
    Private Sub ClipboardRestore()
        Dim data As New DataObject
        If _clipboardDataFormat = DataFormats.Rtf Then
            data.SetData(DataFormats.Rtf, False, _clipboardData)
            Clipboard.SetDataObject(data)
        ElseIf _clipboardDataFormat = DataFormats.Text Then
            data.SetData(DataFormats.Text, False, _clipboardData)
            Clipboard.SetDataObject(data)
        End If

    End Sub

    ''' <summary>
    ''' Sets the viewer's zoom directly to 155 percent.
    ''' </summary>
    Private Sub btnProvaInvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProvaInvio.Click
        Me.crvAnteprima.Zoom(155)
    End Sub

    ''' <summary>
    ''' Switches the preview between docking at the right and at the top, giving it half of
    ''' pnlDestra's size; for example, an 800-pixel-wide pnlDestra gives a 400-pixel-wide preview.
    ''' </summary>
    Private Sub btnInverti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInverti.Click
        If orizzontale Then
            Splitter1.Dock = DockStyle.Right
            pnlCrystal.Dock = DockStyle.Right
            pnlCrystal.Width = pnlDestra.Width / 2
            orizzontale = False
        Else
            Splitter1.Dock = DockStyle.Top
            pnlCrystal.Dock = DockStyle.Top
            pnlCrystal.Height = pnlDestra.Height / 2
            orizzontale = True
        End If
    End Sub

#End Region

End Class
