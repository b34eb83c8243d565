' A form that runs one restore procedure at a time. Each procedure is an INI file in the user's
' application data folder, shown in a list box. Selecting an item parses that INI into the shared
' fields. A connection step then checks the configured source and destination SQL Server instances
' and databases and works out the backup file paths. The backup, restore and post-restore
' configuration steps all depend on that connection step: they use the authentication fields, the
' database names and the two paths it fills in. One of the connection steps is driven through the
' cntMain comparer control, and its verification event handlers finish the setup. The flag
' _eseguiAutomatico is cleared by any failing step, which stops btnAggiorna from running the later
' steps.
Imports Vellelio.Framework
Imports Vellelio.Framework.Constants
Imports Vellelio.Configuration
Imports Vellelio.Configuration.Enums
Imports Vellelio.UI
Imports SelveLia.DB

''' <summary>
''' The form has two layouts: a compact one built by EasyGUI and a full one built by AdvancedGUI.
''' They share the same controls, which are resized, moved or hidden rather than created.
''' </summary>
Public Class DatabaseBackupERestoreDBForm
    Inherits FdExtensionBaseForm

#Region "Dati membri"
    'Costanti modificabili
    Private Const EasyGUIWidthForm As Integer = 344
    Private Const EasyGUIHeightForm As Integer = 500
    ''' <summary>
    ''' Margin used on each side in the compact layout. With a border of 8, the list width is 344 -
    ''' 16 - 16 = 312.
    ''' </summary>
    Private Const Space As Integer = 8
    ''' <summary>
    ''' Height of grpBackup when btnBackup is visible (Max) or hidden (Min). SetShowBackupButton
    ''' chooses one from the SHOWBUTTON value.
    ''' </summary>
    Private Const GrpBackupHeightMax As Integer = 208
    Private Const GrpBackupHeightMin As Integer = 164

    'Costante VellelioRestoreSystem.ini
    Private Const PrefissoFile As String = "VellelioRestoreDatabase"
    ''' <summary>
    ''' Used both to match the procedure files and to strip the extension when building the names
    ''' shown in the list.
    ''' </summary>
    Private Const EstensioneFile As String = ".ini"

    'Suffisso per file temporanei
    Private Const TempSuffix As String = "Temp"

    'Costante file VellelioRestoreXXX.ini
    Public Const Section_Database As String = "DATABASE"
    ''' <summary>
    ''' Section and key names read by ReadFilesBackupRestoreIni. Each value is read from the
    ''' temporary copy of the selected file.
    ''' </summary>
    Public Const Key_Database_Source As String = "SOURCE"
    Public Const Key_Database_Destination As String = "DESTINATION"

    Public Const Section_Backup As String = "BACKUP"
    Public Const Key_Backup_Execution As String = "EXECUTION"
    Public Const Key_Backup_DirectorySource As String = "DIRECTORYSOURCE"
    Public Const Key_Backup_DirectoryDestination As String = "DIRECTORYDESTINATION"
    Public Const Key_Backup_DatabaseName As String = "DATABASENAME"
    Public Const Key_Backup_DatabaseShrink As String = "DATABASESHRINK"
    Public Const Key_Backup_RemoveLocal As String = "REMOVELOCAL"
    Public Const Key_Backup_ShowButton As String = "SHOWBUTTON"

    Public Const Section_SeriesToCheck As String = "SERIES_TO_CHECK"
    Public Const Key_SeriesToCheck_Serie As String = "SERIE"

    Public Const Section_DatabaseChanges As String = "DATABASE_CHANGES"
    Public Const Key_DatabaseChanges_Database As String = "DATABASE"
    Public Const Key_DatabaseChanges_KeyTableName As String = "KEYTABLENAME"

    Public Const Section_RelationsToDelete As String = "RELATIONS_TO_DELETE"
    Public Const Key_RelationsToDelete_TableAndRelation As String = "TABLEANDRELATION"

    Public Const Section_TablesToDelete As String = "TABLES_TO_DELETE"
    Public Const Key_TablesToDelete_TableAndWhere As String = "TABLEANDWHERE"
    ''' <summary>
    ''' These three suffixes build the join keys of the TABLES_TO_DELETE section. For the first
    ''' table the keys are TABLEANDWHERE1_JOIN1, TABLEANDWHERE1_JOIN1FIELDS0 and
    ''' TABLEANDWHERE1_JOIN1FIELDS1.
    ''' </summary>
    Public Const Key_TablesToDelete_TableAndWhere_Join As String = "_JOIN" 'Posizionata alla fine del campo chiave del TableAndWhere
    Public Const Key_TablesToDelete_TableAndWhere_JoinFields0 As String = "FIELDS0" 'Posizionata alla fine del campo chiave del TableAndWhere
    Public Const Key_TablesToDelete_TableAndWhere_JoinFields1 As String = "FIELDS1" 'Posizionata alla fine del campo chiave del TableAndWhere

    'Dati database di destinazione
    Private _dbDestination As New SelveLia.DB.AdDBSelveLia

    'Dati database sorgente
    Private _dbSource As New SelveLia.DB.AdDBSelveLia

    'Dati database sorgente temporaneo per popolamento dati
    Private _dbSourceTemporaneo As New SelveLia.DB.AdDBSelveLia

    ''' <summary>
    ''' EseguiConnessioni sets the user and password only when the instance uses SQL Server
    ''' authentication. With Windows authentication they keep whatever a previous connection left in
    ''' them.
    ''' </summary>
    Private _serverSourceAuthenticationType As AuthenticationTypeEnum
    Private _serverSourceSQLPassword As String
    Private _serverSourceSQLUser As String

    Private _serverDestinationAuthenticationType As AuthenticationTypeEnum
    Private _serverDestinationSQLPassword As String
    Private _serverDestinationSQLUser As String

    'Dati file per backup e restore
    Private _pathFileBackupRemote As String
    ''' <summary>
    ''' _pathFileBackupLocale is the restore directory joined with the backup file name.
    ''' _nomeFileINISelezionato is the full path of the INI chosen in the list.
    ''' </summary>
    Private _pathFileBackupLocale As String
    Private _nomeFileINISelezionato As String

    ''' <summary>
    ''' Parallel to the lsbFilesIni items: entry i holds the real file name behind display item i.
    ''' The selection handler depends on this alignment.
    ''' </summary>
    Private _nomiFiles() As String

    ''' <summary>
    ''' Cleared by any failing connection, share or file check. btnAggiorna runs backup and restore
    ''' only while it is still True. Each connection attempt resets it to True first.
    ''' </summary>
    Private _eseguiAutomatico As Boolean = True
    ''' <summary>
    ''' Kept in a field because the success message is shown later, inside the destination
    ''' verification handler, and not in the method that received silentMode.
    ''' </summary>
    Private _connectionSilentMode As Boolean
    ''' <summary>
    ''' True only until the first EasyGUI finishes. The startup wait window is therefore shown only
    ''' at load, not on later layout switches.
    ''' </summary>
    Private _onLoad As Boolean = True

    ''' <summary>
    ''' The full-layout size of pnlCenter. EasyGUI saves it before collapsing the panel to 0×0, and
    ''' AdvancedGUI restores it.
    ''' </summary>
    Private _pnlCenterWidth As Integer
    Private _pnlCenterHeigth As Integer

    ''' <summary>
    ''' Width of one side of the window frame, computed at load from the outer and client widths.
    ''' </summary>
    Private _borderWidth As Integer

    ''' <summary>
    ''' Shared default "N", so the backup button is hidden at load, before any INI has been read.
    ''' </summary>
    Public Shared _backup_ShowButton As String = "N"
    ''' <summary>
    ''' TrimEnd applies only to the literal before concatenation, so the stored path has no trailing
    ''' backslash. Paths are later built with Path.Combine.
    ''' </summary>
    Private _directoryInstallationFilesINI As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Vellelio\Installazione\".TrimEnd("\"c)

    ''' <summary>
    ''' Starts True so the load event builds the compact layout. Each layout method sets it to match
    ''' itself, and the toggle button uses it to pick the other layout.
    ''' </summary>
    Private _easyGUI As Boolean = True
    ''' <summary>
    ''' Computed once in the load event. It selects the share and INI refresh path, forces the
    ''' no-copy restore in the two test modes, and enables the pre-restore checks only for
    ''' AgenteDaClient.
    ''' </summary>
    Private _updateType As DatabaseBackupAndRestoreClass.UpdateType

    ' File VellelioRestoreXXX.ini
    Public Shared _database_Source As String
    ''' <summary>
    ''' These shared fields hold the values of the selected INI. Every read overwrites them, and
    ''' they are kept across instances of the form.
    ''' </summary>
    Public Shared _database_Destination As String
    Public Shared _backup_Execution As String
    Public Shared _backup_DirectorySource As String
    Public Shared _backup_DirectoryDestination As String
    Public Shared _backup_DatabaseName As String
    Public Shared _backup_DatabaseShrink As String
    Public Shared _backup_RemoveLocal As String
    ''' <summary>
    ''' Arrays returned by GetArrayINIValuesArray. Each entry is a raw "a;b" string until the loops
    ''' in ReadFilesBackupRestoreIni split it into the matching structure array.
    ''' </summary>
    Public Shared _seriesToCheck_Serie() As String
    Public Shared _databaseChanges_Database() As String
    ''' <summary>
    ''' One element per DATABASE_CHANGES entry. For example, "OldDb ; NewDb" becomes oldDatabase
    ''' "OldDb" and newDatabase "NewDb".
    ''' </summary>
    Public Shared _databaseChanges_DatabaseStruct() As DatabaseDataElaborationClass.DatabaseChangesStructure
    ''' <summary>
    ''' Same length as the database structure array. Every element maps the server instance to the
    ''' agent instance.
    ''' </summary>
    Public Shared _serverChanges_ServerStruct() As DatabaseDataElaborationClass.ServerChangesStructure
    Public Shared _databaseChanges_KeyTableName As String
    Public Shared _relationsToDelete_TableAndRelation() As String
    ''' <summary>
    ''' Parsed from the "table;relation" entries of RELATIONS_TO_DELETE. It is passed with the raw
    ''' array to SvuotaTabelle.
    ''' </summary>
    Public Shared _relationsToDelete_TableAndRelationStruct() As DatabaseDataElaborationClass.RelationToDeleteStructure
    ''' <summary>
    ''' Grown one element per numbered TABLEANDWHERE key until the first missing key. Each element
    ''' may carry one join table with its two field lists.
    ''' </summary>
    Public Shared _tablesToDelete_TableAndWhereStruct() As DatabaseDataElaborationClass.TablesToDeleteStructure
#End Region

#Region "Costruttore & Dispose"
    ''' <summary>
    ''' All setup beyond the designer controls happens in the Load handler.
    ''' </summary>
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

#End Region

#Region "Metodi Form"
    ''' <summary>
    ''' The order matters. The border width must exist before EasyGUI sizes controls. The
    ''' configuration must be read before the server combo, the VPN panel and the update type use
    ''' it.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _onLoad = True

        ' For example, a Width of 360 with a ClientSize.Width of 344 gives a border of 8 per side.
        _borderWidth = (Me.Width - Me.ClientSize.Width) \ 2

        If _easyGUI Then
            EasyGUI()
        Else
            AdvancedGUI()
        End If

        ' At this point no procedure INI has been read, so this uses the shared default and hides
        ' the backup button.
        SetShowBackupButton()

        ' The source panel stays disabled until EseguiConnessioni has found both the server and
        ' the database.
        cntMain.pnlSource.Enabled = False

        RiempiListBox()
        AllineamentoConfigurazioniClass.ReadFileIni(True)
        ' The configured source instance is added as an item so the exact FindStringExact lookup
        ' in EseguiConnessioni can select it.
        cntMain.cmbServerSource.Items.Add(AllineamentoConfigurazioniClass.datiServer_SQLIstanza)
        SetVPNVisualization()

        ' In both test modes the copy is always skipped. The checkbox is forced on and locked, and
        ' EseguiRestore also checks the update type directly.
        _updateType = GetUpdateType()

        If (_updateType = DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaServer OrElse _updateType = DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaClient) Then
            chkNonEseguireXcopy.Checked = True
            chkNonEseguireXcopy.Enabled = False
        End If
    End Sub

    Private Sub BackupERestoreDBForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Applied on every repaint of the form.
        Me.Opacity = 100
    End Sub

    ''' <summary>
    ''' Builds the compact layout. The wait window appears only during the first call from the load
    ''' event.
    ''' </summary>
    Private Sub EasyGUI()
        Dim waitForms As New WaitClass

        If _onLoad Then
            waitForms.Show(Me, "Aggiornamento ambiente Vellelio", "Avvio applicazione in corso...", False, False)
        End If

        ' Worked example with a border of 8: 344 - 16 - 16 = 312, applied to the list, VPN group,
        ' label and toggle button.
        Dim lsbFilesIniWidth As Integer = EasyGUIWidthForm - Space * 2 - _borderWidth * 2

        Me.Width = EasyGUIWidthForm
        Me.Height = EasyGUIHeightForm
        Me.pnlMain.Width = EasyGUIWidthForm - _borderWidth * 2
        Me.AutoScroll = False

        ' The size must be saved before the collapse below, or AdvancedGUI would restore a 0×0
        ' panel.
        _pnlCenterWidth = pnlCenter.Width
        _pnlCenterHeigth = pnlCenter.Height
        pnlCenter.Width = 0
        pnlCenter.Height = 0
        pnlCenter.Visible = True

        btnCambiaVisualizzazione.Text = "Funzioni Avanzate"
        lsbFilesIni.Width = lsbFilesIniWidth
        grpConnessioneVPN.Width = lsbFilesIniWidth
        lblProcedureDiRestore.Width = lsbFilesIniWidth
        btnCambiaVisualizzazione.Width = lsbFilesIniWidth
        btnChiudi.Left = btnCambiaVisualizzazione.Right - btnChiudi.Width
        btnCambiaVisualizzazione.Top = chkEseguiBackup.Top + 5 + 23
        btnAggiorna.Top = chkEseguiBackup.Top
        btnChiudi.Top = btnAggiorna.Top

        chkNonEseguireXcopy.Visible = False
        chkEseguiBackup.Visible = False
        ' Moved above the visible area instead of hidden. In this layout the connection step runs
        ' only through btnAggiorna.
        btnEseguiConnessioni.Top = -100
        pnlBottom.Height = 58
        ' pnlTop takes whatever height the bottom panel, status bar and VPN panel leave free.
        pnlTop.Height = Me.Height - pnlBottom.Height - stbMain.Height - pnlVPN.Height
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Me.WindowState = FormWindowState.Normal

        Me.CenterToScreen()
        _easyGUI = True

        If _onLoad Then
            waitForms.Close()
        End If

        _onLoad = False
    End Sub

    ''' <summary>
    ''' Builds the full layout. It depends on EasyGUI having saved the size of pnlCenter first,
    ''' which the load event guarantees.
    ''' </summary>
    Private Sub AdvancedGUI()
        ' The panel is hidden while it is resized back to its saved size and then shown again.
        pnlCenter.Visible = False
        pnlCenter.Width = _pnlCenterWidth
        pnlCenter.Height = _pnlCenterHeigth
        pnlCenter.Visible = True
        ' The main panel is 1000 wide plus the two borders, matching the fixed 1000 width given to
        ' the list and label.
        pnlMain.Width = 1000 + _borderWidth * 2
        Me.AutoScroll = True

        btnCambiaVisualizzazione.Text = "Funzioni Base"
        ' btnAggiorna takes the toggle button's current row and the toggle button moves one row
        ' down. EasyGUI re-anchors both buttons to chkEseguiBackup, so repeated switches do not
        ' drift.
        btnAggiorna.Top = btnCambiaVisualizzazione.Top
        btnCambiaVisualizzazione.Top = btnCambiaVisualizzazione.Top + 23 + 5
        btnChiudi.Left = grpRestore.Right - btnChiudi.Width
        pnlBottom.Height = 84
        pnlTop.Height = 152 - pnlVPN.Height
        btnEseguiConnessioni.Top = 4
        chkNonEseguireXcopy.Visible = True
        chkEseguiBackup.Visible = True
        btnChiudi.Top = btnCambiaVisualizzazione.Top
        lsbFilesIni.Width = 1000
        grpConnessioneVPN.Width = cntMain.Width
        lblProcedureDiRestore.Width = 1000
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.WindowState = FormWindowState.Maximized
        btnCambiaVisualizzazione.Width = 156
        ' Centres the main panel in the maximized window. The SizeChanged handler keeps it centred
        ' afterwards.
        pnlMain.Left = (Me.Width - pnlMain.Width) \ 2

        _easyGUI = False
    End Sub

    Private Sub BackupERestoreDBForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A zero-height VPN panel means the VPN was configured as "NOT USED", so the connection is
        ' closed only when it can have been opened.
        If (chkUtilizzaVPN.Checked And pnlVPN.Height <> 0) Then
            AccessoReteClass.ConnessioneVPN(txtNomeConnessioneVPN.Text, False, True)
        End If
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' The share is disconnected only for a UNC backup path and only when all three server
        ' credentials are set. These are the same conditions under which ConnettiShareEAggiornaINI
        ' connects it.
        If (txtPathBackup.Text.StartsWith("\\")) Then
            'Disconnessione shares di rete
            If AllineamentoConfigurazioniClass.datiServer_IP <> String.Empty And
                AllineamentoConfigurazioniClass.datiServer_User <> String.Empty And
                AllineamentoConfigurazioniClass.datiServer_Password <> String.Empty Then
                AccessoReteClass.DisconnettiShare(AllineamentoConfigurazioniClass.datiServer_IP, True)
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the list box and _nomiFiles together, with one index each, so both stay aligned. If no
    ''' file matches, _nomiFiles stays Nothing.
    ''' </summary>
    Private Sub RiempiListBox()
        Dim iCounter As Integer = 0
        Dim fsoDir As New System.IO.DirectoryInfo(_directoryInstallationFilesINI)
        Dim fsoFile As System.IO.FileInfo
        Dim nomeFile As String
        Dim i As Integer = 0

        ' Files are taken in the order GetFiles returns them, and the list shows them in that
        ' order.
        For Each fsoFile In fsoDir.GetFiles
            ' The prefix check ignores case, but the Replace calls that build the display name do
            ' not. For example, "VellelioRestoreDatabaseCommerce_Sede.ini" is shown as "Dati Sede".
            If fsoFile.Name.ToUpper.StartsWith(PrefissoFile.ToUpper) Then
                ' The display name is the file name without the prefix and extension. Any name
                ' that then ends in "OLD" is excluded from both the list and the array.
                nomeFile = fsoFile.Name.Replace(PrefissoFile, "")
                nomeFile = nomeFile.Replace(EstensioneFile, "")
                nomeFile = nomeFile.Replace("Commerce_", "Dati ")
                nomeFile = nomeFile.Replace("System_", "Programmi ")
                If Not nomeFile.EndsWith("OLD") Then
                    ' The array grows by one slot per accepted file, so its upper bound always
                    ' equals the last list index.
                    ReDim Preserve _nomiFiles(i)
                    _nomiFiles(i) = fsoFile.Name
                    lsbFilesIni.Items.Add(nomeFile)
                    i = i + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The checks run in order and the first match wins. A local server IP always gives
    ''' TestSuServerDaServer.
    ''' </summary>
    Private Function GetUpdateType() As DatabaseBackupAndRestoreClass.UpdateType
        ' Otherwise the instances must be equal and the agent commerce database must be the
        ' server's name plus "__TEST", ignoring case. For example, "Shop" on the server and
        ' "SHOP__TEST" on the agent give TestSuServerDaClient. Anything else is AgenteDaClient.
        If AccessoReteClass.IsLocalIP(AllineamentoConfigurazioniClass.datiServer_IP) Then
            Return DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaServer
        ElseIf (AllineamentoConfigurazioniClass.datiServer_SQLIstanza = AllineamentoConfigurazioniClass.datiAgente_SQLIstanza And
                AllineamentoConfigurazioniClass.datiServer_SQLDatabaseCommerceName.ToUpper & "__TEST" = AllineamentoConfigurazioniClass.datiAgente_SQLDatabaseCommerceName.ToUpper) Then
            Return DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaClient
        Else
            Return DatabaseBackupAndRestoreClass.UpdateType.AgenteDaClient
        End If
    End Function

    ''' <summary>
    ''' Reloads the general configuration before re-reading the procedure INI, so the placeholder
    ''' values substituted into it are current. It needs _nomeFileINISelezionato, which the list
    ''' selection sets.
    ''' </summary>
    Private Sub ReadAllFilesINI(ByVal valueEquivalentToNothing As String)
        AllineamentoConfigurazioniClass.ReadFileIni(True)
        ReadFilesBackupRestoreIni(_nomeFileINISelezionato, valueEquivalentToNothing)
    End Sub

    ''' <summary>
    ''' Loads the selected INI into the shared fields and structures, then syncs the three
    ''' checkboxes. It runs on every list selection and again during each connection step.
    ''' </summary>
    Private Sub ReadFilesBackupRestoreIni(ByVal pathFileINI As String, ByVal valueEquivalentToNothing As String)
        Dim fileIO As New IOFile.IOFileClass
        Dim chiave As String
        Dim sezione As String
        Dim i As Integer

        ' The file is checked with LeggiFile before it is read as text below.
        If Not fileIO.LeggiFile(pathFileINI, IOFile.IOFileClass.TipoFileEnum.Ini) Then
            MsgBox.Stop(Me, "Errore nella decodifica del file" & Shortcut.TraApici(pathFileINI, "'", "'", True) & "." & Shortcut.CrLfDoppio & "Esecuzione terminata", True)
        End If

        ' Placeholders are substituted into a copy placed next to the INI files, so all following
        ' GetINIValue calls read that copy. For example, VellelioRestoreDatabaseX.ini is copied to
        ' VellelioRestoreDatabaseXTemp.ini. The copy starts with the listed prefix, so if it
        ' survived, the next load would show it as a procedure.
        Dim pathFileINITemp As String = IO.Path.Combine(_directoryInstallationFilesINI, String.Concat(IO.Path.GetFileNameWithoutExtension(pathFileINI), TempSuffix, IO.Path.GetExtension(pathFileINI)))
        ' The original is read whole and the placeholders are replaced as plain text. The original
        ' file is never rewritten.
        Dim reader As New IO.StreamReader(pathFileINI)
        Dim INIContent As String = reader.ReadToEnd()
        reader.Close()
        Dim writer As New IO.StreamWriter(pathFileINITemp)
        ' Each placeholder is replaced everywhere in the file with the current configuration
        ' value.
        INIContent = INIContent.Replace("@SERVER_IP", AllineamentoConfigurazioniClass.datiServer_IP)
        INIContent = INIContent.Replace("@AGENTE_ORDININUMERAZIONE", AllineamentoConfigurazioniClass.datiAgente_OrdiniNumerazione)
        INIContent = INIContent.Replace("@AGENTE_CODICE", AllineamentoConfigurazioniClass.datiAgente_Codice)
        INIContent = INIContent.Replace("@AGENTE_FORNITORECODICE", AllineamentoConfigurazioniClass.datiAgente_FornitoreCodice)
        INIContent = INIContent.Replace("@SERVER_SQLSYSTEMDATABASENAME", AllineamentoConfigurazioniClass.datiServer_SQLDatabaseSystemName)
        INIContent = INIContent.Replace("@SERVER_SQLCOMMERCEDATABASENAME", AllineamentoConfigurazioniClass.datiServer_SQLDatabaseCommerceName)
        INIContent = INIContent.Replace("@AGENTE_SQLSYSTEMDATABASENAME", AllineamentoConfigurazioniClass.datiAgente_SQLDatabaseSystemName)
        INIContent = INIContent.Replace("@AGENTE_SQLCOMMERCEDATABASENAME", AllineamentoConfigurazioniClass.datiAgente_SQLDatabaseCommerceName)
        writer.Write(INIContent)
        writer.Close()

        'sezione [DATABASE]
        sezione = Section_Database
        ' The database names read here are the ones looked up in the combos and used in the
        ' connection strings.
        chiave = Key_Database_Source
        _database_Source = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)
        chiave = Key_Database_Destination
        _database_Destination = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)

        'sezione [BACKUP]
        sezione = Section_Backup
        chiave = Key_Backup_Execution
        _backup_Execution = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)

        chiave = Key_Backup_DirectorySource
        _backup_DirectorySource = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)
        chiave = Key_Backup_DirectoryDestination
        _backup_DirectoryDestination = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)

        chiave = Key_Backup_DatabaseName
        _backup_DatabaseName = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)
        chiave = Key_Backup_DatabaseShrink
        _backup_DatabaseShrink = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)
        chiave = Key_Backup_RemoveLocal
        _backup_RemoveLocal = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)
        chiave = Key_Backup_ShowButton
        ' Unlike the other BACKUP keys, this one is read with the flag False. When it is empty it
        ' falls back to "N", which hides the backup button.
        _backup_ShowButton = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, False)
        If _backup_ShowButton = String.Empty Then _backup_ShowButton = "N"

        'Sezione [SERIES_TO_CHECK]
        sezione = Section_SeriesToCheck
        chiave = Key_SeriesToCheck_Serie
        ' valueEquivalentToNothing is passed through unchanged. All callers shown pass "...".
        _seriesToCheck_Serie = INIWrapperClass.GetArrayINIValuesArray(pathFileINITemp, sezione, chiave, valueEquivalentToNothing)

        'Sezione [DATABASE_CHANGES]
        sezione = Section_DatabaseChanges
        chiave = Key_DatabaseChanges_Database
        _databaseChanges_Database = INIWrapperClass.GetArrayINIValuesArray(pathFileINITemp, sezione, chiave, valueEquivalentToNothing)

        ' A zero-length entry array gives ReDim(-1), an empty structure array, and the loop does
        ' not run.
        ReDim _databaseChanges_DatabaseStruct(_databaseChanges_Database.Length - 1)
        Dim ValCambio() As String
        For i = 0 To _databaseChanges_Database.Length - 1
            ' Each entry must be exactly "old;new". Both parts are trimmed, so spaces around the
            ' semicolon are ignored.
            ValCambio = _databaseChanges_Database(i).Split(CChar(";"))
            If ValCambio.Length <> 2 Then
                MsgBox.Stop(Me, "Il numero dei parametri per i databases da modificare è diverso da 2" & Shortcut.TraApici(_databaseChanges_Database(i), "'", "'", True), True)
            End If
            _databaseChanges_DatabaseStruct(i).oldDatabase = ValCambio(0).Trim
            _databaseChanges_DatabaseStruct(i).newDatabase = ValCambio(1).Trim
        Next

        ' One server pair per database pair, all with the same values: the server instance as old
        ' and the agent instance as new.
        ReDim _serverChanges_ServerStruct(_databaseChanges_DatabaseStruct.Length - 1)
        For i = 0 To _serverChanges_ServerStruct.Length - 1
            _serverChanges_ServerStruct(i).oldServer = AllineamentoConfigurazioniClass.datiServer_SQLIstanza
            _serverChanges_ServerStruct(i).newServer = AllineamentoConfigurazioniClass.datiAgente_SQLIstanza
        Next

        ' This key is read from DATABASE_CHANGES, because sezione still holds that section here.
        chiave = Key_DatabaseChanges_KeyTableName
        _databaseChanges_KeyTableName = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, True)

        'Sezione [RELATIONS_TO_DELETE]
        sezione = Section_RelationsToDelete
        chiave = Key_RelationsToDelete_TableAndRelation
        _relationsToDelete_TableAndRelation = INIWrapperClass.GetArrayINIValuesArray(pathFileINITemp, sezione, chiave, valueEquivalentToNothing)

        ' Same pattern as the database changes: each "table;relation" entry is split on the
        ' semicolon and trimmed.
        ReDim _relationsToDelete_TableAndRelationStruct(_relationsToDelete_TableAndRelation.Length - 1)
        For i = 0 To _relationsToDelete_TableAndRelation.Length - 1
            ValCambio = _relationsToDelete_TableAndRelation(i).Split(CChar(";"))
            If ValCambio.Length <> 2 Then
                MsgBox.Stop(Me, "Il numero dei parametri per la relazione da cancellare è diverso da 2" & Shortcut.TraApici(_relationsToDelete_TableAndRelation(i), "'", "'", True), True)
            End If
            _relationsToDelete_TableAndRelationStruct(i).table = ValCambio(0).Trim
            _relationsToDelete_TableAndRelationStruct(i).relation = ValCambio(1).Trim
        Next

        'Sezione [TABLES_TO_DELETE]
        sezione = Section_TablesToDelete
        ' The keys are numbered from 1 and read until the first one that is missing or empty. A
        ' gap ends the list, so TABLEANDWHERE3 is ignored when TABLEANDWHERE2 is absent.
        Dim continua As Boolean = True
        Dim chiave1 As String
        i = 0

        ' The array is grown before each read and trimmed when the loop ends.
        While continua
            ReDim Preserve _tablesToDelete_TableAndWhereStruct(i)
            chiave = Key_TablesToDelete_TableAndWhere
            ' i is zero-based, so the key suffix is i + 1. For example, i = 0 reads
            ' TABLEANDWHERE1.
            _tablesToDelete_TableAndWhereStruct(i).tableName = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave & (i + 1).ToString, False)

            ' The empty slot just added is dropped. For example, with keys 1 and 2 present, i = 2
            ' finds key 3 empty and shrinks the array to two elements. With no keys, ReDim(-1)
            ' leaves it empty.
            If _tablesToDelete_TableAndWhereStruct(i).tableName = "" Then
                ReDim Preserve _tablesToDelete_TableAndWhereStruct(i - 1)
                Exit While
            Else
                ' The value has the form "table;where" and is stored as two trimmed parts in the
                ' same element.
                ValCambio = _tablesToDelete_TableAndWhereStruct(i).tableName.Split(CChar(";"))
                If ValCambio.Length <> 2 Then
                    MsgBox.Stop(Me, "Il numero dei parametri per la tabella da cancellare è diverso da 2" & Shortcut.TraApici(_tablesToDelete_TableAndWhereStruct(i).tableName, "'", "'", True), True)
                End If
                _tablesToDelete_TableAndWhereStruct(i).tableName = ValCambio(0).Trim
                _tablesToDelete_TableAndWhereStruct(i).tableWhere = ValCambio(1).Trim

                ' Only the JOIN1 key is read for each table. For i = 0 this is
                ' TABLEANDWHERE1_JOIN1.
                chiave1 = Key_TablesToDelete_TableAndWhere & (i + 1).ToString & Key_TablesToDelete_TableAndWhere_Join & 1.ToString
                _tablesToDelete_TableAndWhereStruct(i).join1TableName = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave1, False)
                ' The join fields are read only when a join table is given. Without one, the join
                ' members stay empty.
                If _tablesToDelete_TableAndWhereStruct(i).join1TableName <> "" Then
                    ValCambio = _tablesToDelete_TableAndWhereStruct(i).join1TableName.Split(CChar(";"))
                    If ValCambio.Length <> 2 Then
                        MsgBox.Stop(Me, "Il numero dei parametri per la tabella da cancellare è diverso da 2" & Shortcut.TraApici(_tablesToDelete_TableAndWhereStruct(i).join1TableName, "'", "'", True), True)
                    End If
                    _tablesToDelete_TableAndWhereStruct(i).join1TableName = ValCambio(0).Trim
                    _tablesToDelete_TableAndWhereStruct(i).join1TableWhere = ValCambio(1).Trim

                    ' For i = 0 this is TABLEANDWHERE1_JOIN1FIELDS0. FIELDS1 is built the same way
                    ' below.
                    chiave = chiave1 & Key_TablesToDelete_TableAndWhere_JoinFields0
                    _tablesToDelete_TableAndWhereStruct(i).join1FieldsName0 = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, False)
                    If _tablesToDelete_TableAndWhereStruct(i).join1FieldsName0 = "" Then
                        MsgBox.Stop(Me, "Manca l'elenco dei campi su tabella base per effettuare la JOIN" & Shortcut.TraApici(_tablesToDelete_TableAndWhereStruct(i).join1TableName, "'", "'", True), True)
                    End If

                    chiave = chiave1 & Key_TablesToDelete_TableAndWhere_JoinFields1
                    _tablesToDelete_TableAndWhereStruct(i).join1FieldsName1 = INIWrapperClass.GetINIValue(pathFileINITemp, sezione, chiave, False)
                    If _tablesToDelete_TableAndWhereStruct(i).join1FieldsName1 = "" Then
                        MsgBox.Stop(Me, "Manca l'elenco dei campi su tabella base per effettuare la JOIN" & Shortcut.TraApici(_tablesToDelete_TableAndWhereStruct(i).join1TableName, "'", "'", True), True)
                    End If
                End If
            End If

            i = i + 1
        End While

        ' Every read from the temporary copy must finish before this delete.
        System.IO.File.Delete(pathFileINITemp)

        ' The checkboxes are set from the values just read, replacing any manual change the user
        ' made before this read.
        SetEseguiBackupCheck()
        SetShrinkCheck()
        SetShowBackupButton()
    End Sub

    ''' <summary>
    ''' Runs before any connection attempt. Its only False return is when the server is unreachable
    ''' and the VPN connection also fails.
    ''' </summary>
    Private Function ConnettiShareEAggiornaINI(ByVal valueEquivalentToNothing As String) As Boolean
        ' The VPN is tried only when the server does not answer. A server that is already
        ' reachable skips it.
        If (chkUtilizzaVPN.Checked And pnlVPN.Height <> 0) Then
            If Not AccessoReteClass.ServerRaggiungibile(AllineamentoConfigurazioniClass.datiServer_IP, True, True) Then
                If Not AccessoReteClass.ConnessioneVPN(txtNomeConnessioneVPN.Text, True, True) Then
                    Return False
                End If
            End If
        End If

        ' A failed share connection does not stop this method. It only clears _eseguiAutomatico,
        ' and the INI is still read.
        Select Case _updateType
            Case DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaClient
                ' The share is connected only when the IP, user and password are all non-empty.
                If AllineamentoConfigurazioniClass.datiServer_IP <> String.Empty And
                    AllineamentoConfigurazioniClass.datiServer_User <> String.Empty And
                    AllineamentoConfigurazioniClass.datiServer_Password <> String.Empty Then
                    If Not AccessoReteClass.ConnettiShare(AllineamentoConfigurazioniClass.datiServer_IP,
                                                          AllineamentoConfigurazioniClass.datiServer_AccessEncrypted,
                                                          AllineamentoConfigurazioniClass.datiServer_User,
                                                          AllineamentoConfigurazioniClass.datiServer_Password, True) Then
                        _eseguiAutomatico = False
                    End If
                End If

                ' Only this mode copies the INI files from the update server before reading them.
                AggiornaFilesIni(valueEquivalentToNothing)
            Case DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaServer
                ' TestSuServerDaServer connects no share and just re-reads the local files.
                ReadAllFilesINI(valueEquivalentToNothing)
            Case DatabaseBackupAndRestoreClass.UpdateType.AgenteDaClient
                If AllineamentoConfigurazioniClass.datiServer_IP <> String.Empty And
                    AllineamentoConfigurazioniClass.datiServer_User <> String.Empty And
                    AllineamentoConfigurazioniClass.datiServer_Password <> String.Empty Then
                    If Not AccessoReteClass.ConnettiShare(AllineamentoConfigurazioniClass.datiServer_IP, AllineamentoConfigurazioniClass.datiServer_AccessEncrypted, AllineamentoConfigurazioniClass.datiServer_User, AllineamentoConfigurazioniClass.datiServer_Password, True) Then
                        _eseguiAutomatico = False
                    End If
                End If
                ' AgenteDaClient connects the share like the client test mode but reads only the
                ' local INI copies.
                ReadAllFilesINI(valueEquivalentToNothing)
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Copies every *.ini file from the update server folder into the local INI folder, overwriting
    ''' files with the same name.
    ''' </summary>
    Private Sub AggiornaFilesIni(ByVal valueEquivalentToNothing As String)
        If IO.Directory.Exists(AllineamentoConfigurazioniClass.path_ServerAggiornamento) Then
            Dim fileIniServer() As String = IO.Directory.GetFiles(AllineamentoConfigurazioniClass.path_ServerAggiornamento, "*.ini")

            ' Files are copied under their own names, so a server file replaces the local file
            ' that matches it.
            For i As Integer = 0 To fileIniServer.Length - 1
                IO.File.Copy(fileIniServer(i),
                             IO.Path.Combine(_directoryInstallationFilesINI, IO.Path.GetFileName(fileIniServer(i))),
                             True)
            Next
        Else
            MsgBox.Stop(Me, "Aggiornamento files INI non eseguito", True)
        End If
        ' The selected file is read after the copy, so it picks up the server's version of the
        ' same file name.
        ReadAllFilesINI(valueEquivalentToNothing)
    End Sub
#End Region

#Region "Connessioni"
    ''' <summary>
    ''' Runs the connection step with silentMode False, so a successful setup is confirmed with a
    ''' message.
    ''' </summary>
    Private Sub btnEseguiConnessioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEseguiConnessioni.Click
        EseguiConnessioni(False, "...")
    End Sub

    ''' <summary>
    ''' Does the same setup as EseguiConnessioni, but opens both instances directly with SQLDMO and
    ''' fills the paths itself instead of waiting for the cntMain verification events.
    ''' </summary>
    Private Function EseguiConnessioniSenzaDatabaseComparerControl(ByVal silentMode As Boolean, ByVal valueEquivalentToNothing As String) As Boolean
        Dim pathServer As String
        Dim dbServer As SQLDMO.SQLServer2
        Dim dbAgente As SQLDMO.SQLServer2
        Dim errCError As Exception

        ' The flag is reset at the start, so a failure from an earlier attempt does not carry
        ' over.
        _eseguiAutomatico = True

        'Imposto il percorso del programma Zip in uso (Es. 7-Zip - WinZip - WinRar) nel registro di sistema
        DatabaseBackupAndRestoreClass.SetZipProgramPathLocal()
        _connectionSilentMode = silentMode
        txtPathBackup.Text = ""
        txtPathRestore.Text = ""
        txtNomeFile.Text = ""
        txtDimensione.Text = ""
        txtDataEOra.Text = ""

        ' Nothing is selected, so there is no INI to work from. Both action buttons are disabled.
        If lsbFilesIni.Text = "" Then
            btnBackup.Enabled = False
            btnRestore.Enabled = False
            MsgBox.Warning(Me, "Non è stata selezionata nessuna procedura di aggiornamento.", False)
            _eseguiAutomatico = False
            Return False
        End If

        If Not ConnettiShareEAggiornaINI(valueEquivalentToNothing) Then
            Return False
        End If

        ' The connection types below are compared ignoring case with the enum member names. For
        ' example, "sqlserverauthentication" matches SQLServerAuthentication. Any other value
        ' aborts with both buttons disabled.
        pathServer = lsbFilesIni.Text

        'imposto il tipo di autentificazione per il connessione
        If AllineamentoConfigurazioniClass.datiServer_SQLConnectionType.ToUpper = AuthenticationTypeEnum.WindowsAuthentication.ToString.ToUpper Then
            _serverSourceAuthenticationType = AuthenticationTypeEnum.WindowsAuthentication
        ElseIf AllineamentoConfigurazioniClass.datiServer_SQLConnectionType.ToUpper = AuthenticationTypeEnum.SQLServerAuthentication.ToString.ToUpper Then
            _serverSourceAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication
            _serverSourceSQLUser = AllineamentoConfigurazioniClass.datiServer_SQLUser
            _serverSourceSQLPassword = AllineamentoConfigurazioniClass.datiServer_SQLPassword
        Else
            btnBackup.Enabled = False
            btnRestore.Enabled = False
            MsgBox.Warning(Me, "Il valore del parametro" & Shortcut.TraApici("DATISERVER-" & AllineamentoConfigurazioniClass.datiServer_SQLConnectionType, "'", "'", True) & "non è valido (" & AllineamentoConfigurazioniClass.datiServer_SQLConnectionType.ToUpper & ")", False)
            _eseguiAutomatico = False
            Return False
        End If

        If AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType.ToUpper = AuthenticationTypeEnum.WindowsAuthentication.ToString.ToUpper Then
            _serverDestinationAuthenticationType = AuthenticationTypeEnum.WindowsAuthentication
        ElseIf AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType.ToUpper = AuthenticationTypeEnum.SQLServerAuthentication.ToString.ToUpper Then
            _serverDestinationAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication
            _serverDestinationSQLUser = AllineamentoConfigurazioniClass.datiAgente_SQLUser
            _serverDestinationSQLPassword = AllineamentoConfigurazioniClass.datiAgente_SQLPassword
        Else
            btnBackup.Enabled = False
            btnRestore.Enabled = False
            MsgBox.Warning(Me, "Il valore del parametro" & Shortcut.TraApici("DATIAGENTE-" & AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType, "'", "'", True) & "non è valido (" & AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType.ToUpper & ")", False)
            _eseguiAutomatico = False
            Return False
        End If

        'Tentativo di connessione al server
        dbServer = New SQLDMO.SQLServer2Class
        ' The source instance is logged into with a SQL login or with Windows security, depending
        ' on the type found above. Any exception from Connect is reported as a connection failure.
        dbServer.Name = AllineamentoConfigurazioniClass.datiServer_SQLIstanza
        If _serverSourceAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication Then
            dbServer.LoginSecure = False
        Else
            dbServer.LoginSecure = True
        End If
        dbServer.Login = _serverSourceSQLUser
        dbServer.Password = _serverSourceSQLPassword

        Try
            dbServer.Connect()
        Catch errCError
            MsgBox.Error(Me, "Errore di connessione al database di origine dati " & Shortcut.TraApici(_database_Source, "'", "'", True) & Shortcut.CrLf & _
                           "del server" & Shortcut.TraApici(AllineamentoConfigurazioniClass.datiServer_SQLIstanza, "'", "'", True) & "non esiste o non è accessibile." & Shortcut.CrLf & _
                           "Controllare i dati sul file" & Shortcut.TraApici(_nomeFileINISelezionato, "'", "'", True), False)
            _eseguiAutomatico = False
            Return False
        End Try

        ' The destination instance is checked the same way, using the agent instance and its
        ' credentials.
        dbAgente = New SQLDMO.SQLServer2Class
        dbAgente.Name = AllineamentoConfigurazioniClass.datiAgente_SQLIstanza
        If _serverDestinationAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication Then
            dbAgente.LoginSecure = False
            dbAgente.Login = _serverDestinationSQLUser
            dbAgente.Password = _serverDestinationSQLPassword
        Else
            dbAgente.LoginSecure = True
            dbAgente.Login = _serverDestinationSQLUser
            dbAgente.Password = _serverDestinationSQLPassword
        End If

        Try
            dbAgente.Connect()
        Catch errCError
            MsgBox.Error(Me, "Errore di connessione al database di destinazione" & Shortcut.TraApici(_database_Source, "'", "'", True) & Shortcut.CrLf & _
                           "del server" & Shortcut.TraApici(AllineamentoConfigurazioniClass.datiServer_SQLIstanza, "'", "'", True) & "non esiste o non è accessibile." & Shortcut.CrLf & _
                           "Controllare i dati sul file" & Shortcut.TraApici(_nomeFileINISelezionato, "'", "'", True), False)
            _eseguiAutomatico = False
            Return False
        End Try


        ' The directories and file name come from the BACKUP section of the INI.
        txtPathBackup.Text = _backup_DirectorySource
        txtPathRestore.Text = _backup_DirectoryDestination
        txtNomeFile.Text = _backup_DatabaseName

        ' For example, the directory "\\srv\bak" and the name "Shop.bak" give
        ' "\\srv\bak\Shop.bak".
        _pathFileBackupRemote = IO.Path.Combine(txtPathBackup.Text, txtNomeFile.Text)
        _pathFileBackupLocale = IO.Path.Combine(txtPathRestore.Text, txtNomeFile.Text)

        ' This block runs only when no earlier step cleared the flag, such as a failed share
        ' connection.
        If _eseguiAutomatico Then
            Try
                ' Reading Length on a missing file throws FileNotFoundException, which is a
                ' SystemException. The missing-backup branch below relies on that.
                Dim fileInfoRemote As New IO.FileInfo(_pathFileBackupRemote)
                txtDimensione.Text = fileInfoRemote.Length.ToString("#,##0") & " Bytes"
                txtDataEOra.Text = fileInfoRemote.LastWriteTime.ToString("dd-MMM-yyyy") & "  Alle ore " & fileInfoRemote.LastWriteTime.ToString("HH:mm")

                btnBackup.Enabled = True
                btnRestore.Enabled = True

                If Not _connectionSilentMode Then
                    MsgBox.Information(Me, "Connessione al database e impostazione dati backup/restore eseguite con successo")
                End If
            Catch ex As SystemException
                ' With no remote backup, restoring is disabled but backing up is allowed.
                txtDimensione.Text = ""
                txtDataEOra.Text = "Nessun backup presente"
                btnBackup.Enabled = True
                btnRestore.Enabled = False

                ' A missing backup stops the procedure only when no backup is going to be made
                ' first.
                If chkEseguiBackup.Checked = False Then
                    _eseguiAutomatico = False
                    MsgBox.Warning(Me, ex.Message & Shortcut.CrLf & "Controllare l'accessibilità del file o eseguire il backup del database.", False)
                    Return False
                End If
            End Try
        End If

        Return True
    End Function

    ''' <summary>
    ''' Drives the cntMain comparer control. It fills in the authentication fields and selects the
    ''' source server and database, then asks the control to verify the source. The destination
    ''' lookup and the path setup continue in the two verification handlers below. A True result
    ''' covers only the source side, and btnAggiorna checks _eseguiAutomatico afterwards for the
    ''' rest.
    ''' </summary>
    Private Function EseguiConnessioni(ByVal silentMode As Boolean, ByVal valueEquivalentToNothing As String) As Boolean
        Dim pathServer As String
        Dim pind As Integer
        Dim waitForms As WaitClass

        ' The flag is reset and the display fields cleared, so nothing from a previous procedure
        ' remains on screen.
        _eseguiAutomatico = True
        _connectionSilentMode = silentMode
        txtPathBackup.Text = ""
        txtPathRestore.Text = ""
        txtNomeFile.Text = ""
        txtDimensione.Text = ""
        txtDataEOra.Text = ""

        ' Nothing is selected, so there is no INI to work from. Both action buttons are disabled.
        If lsbFilesIni.Text = "" Then
            btnBackup.Enabled = False
            btnRestore.Enabled = False
            MsgBox.Warning(Me, "Non è stata selezionata nessuna procedura di aggiornamento.", False)
            _eseguiAutomatico = False
            Return False
        Else
            ' The wait window is closed on every return path below before any message box is
            ' shown.
            waitForms = New WaitClass
            waitForms.Show(Me, "Connessione al server", "Connessione al server in corso...", False, False)
            If Not ConnettiShareEAggiornaINI(valueEquivalentToNothing) Then
                waitForms.Close()
                Return False
            End If

            ' cntMain.AdSilentMode is set to True before the control's fields are filled.
            pathServer = lsbFilesIni.Text

            cntMain.AdSilentMode = True
            cntMain.Focus()

            'imposto il tipo di autentificazione per il connessione
            If AllineamentoConfigurazioniClass.datiServer_SQLConnectionType.ToUpper = AuthenticationTypeEnum.WindowsAuthentication.ToString.ToUpper Then
                ' Windows authentication: the SQL checkbox is cleared and the user and password
                ' boxes are emptied, so no old login stays in the control.
                cntMain.rdbSQLAutSource.Checked = False
                cntMain.txtUserSource.Text = ""
                cntMain.txtPasswordSource.Text = ""
                _serverSourceAuthenticationType = AuthenticationTypeEnum.WindowsAuthentication
            Else
                ' SQL authentication: the credentials go to both the control and the fields, and
                ' the connection string builders read them from the fields.
                If AllineamentoConfigurazioniClass.datiServer_SQLConnectionType.ToUpper = AuthenticationTypeEnum.SQLServerAuthentication.ToString.ToUpper Then
                    cntMain.rdbSQLAutSource.Checked = True
                    cntMain.txtUserSource.Text = AllineamentoConfigurazioniClass.datiServer_SQLUser
                    cntMain.txtPasswordSource.Text = AllineamentoConfigurazioniClass.datiServer_SQLPassword
                    _serverSourceAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication
                    _serverSourceSQLUser = cntMain.txtUserSource.Text
                    _serverSourceSQLPassword = cntMain.txtPasswordSource.Text
                Else
                    btnBackup.Enabled = False
                    btnRestore.Enabled = False
                    waitForms.Close()
                    MsgBox.Warning(Me, "Il valore del parametro" & Shortcut.TraApici("DATISERVER-" & AllineamentoConfigurazioniClass.datiServer_SQLConnectionType, "'", "'", True) & "non è valido (" & AllineamentoConfigurazioniClass.datiServer_SQLConnectionType.ToUpper & ")", False)
                    _eseguiAutomatico = False
                    Return False
                End If
            End If

            'imposto il tipo di autentificazione per il connessione
            If AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType.ToUpper = AuthenticationTypeEnum.WindowsAuthentication.ToString.ToUpper Then
                ' The destination side mirrors the source side, using the agent's connection type
                ' and credentials.
                cntMain.rdbSQLAutDestination.Checked = False
                cntMain.txtUserDestination.Text = ""
                cntMain.txtPasswordDestination.Text = ""
                _serverDestinationAuthenticationType = AuthenticationTypeEnum.WindowsAuthentication
            Else
                ' SQL authentication: the agent credentials go to both the control and the
                ' destination fields.
                If AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType.ToUpper = AuthenticationTypeEnum.SQLServerAuthentication.ToString.ToUpper Then
                    cntMain.rdbSQLAutDestination.Checked = True
                    cntMain.txtUserDestination.Text = AllineamentoConfigurazioniClass.datiAgente_SQLUser
                    cntMain.txtPasswordDestination.Text = AllineamentoConfigurazioniClass.datiAgente_SQLPassword
                    _serverDestinationAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication
                    _serverDestinationSQLUser = cntMain.txtUserDestination.Text
                    _serverDestinationSQLPassword = cntMain.txtPasswordDestination.Text
                Else
                    btnBackup.Enabled = False
                    btnRestore.Enabled = False
                    waitForms.Close()
                    MsgBox.Warning(Me, "Il valore del parametro" & Shortcut.TraApici("DATIAGENTE-" & AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType, "'", "'", True) & "non è valido (" & AllineamentoConfigurazioniClass.datiAgente_SQLConnectionType.ToUpper & ")", False)
                    _eseguiAutomatico = False
                    Return False
                End If
            End If

            ' An exact match on the configured instance is tried first. FindString then takes the
            ' first item that starts with "(local)", ignoring case.
            pind = cntMain.cmbServerSource.FindStringExact(AllineamentoConfigurazioniClass.datiServer_SQLIstanza)
            If pind = -1 Then
                pind = cntMain.cmbServerSource.FindString("(local)")
            End If

            ' An index of -1 clears the selection, so a failed lookup leaves no server selected.
            cntMain.cmbServerSource.SelectedIndex = pind
            If pind = -1 Then
                waitForms.Close()
                MsgBox.Error(Me, "Il server" & Shortcut.TraApici(AllineamentoConfigurazioniClass.datiServer_SQLIstanza, "'", "'", True) & "non esiste o non è accessibile." & Shortcut.CrLf & _
                                 "Controllare i dati sul file" & Shortcut.TraApici(_nomeFileINISelezionato, "'", "'", True), False)
                cntMain.pnlSource.Enabled = False
                _eseguiAutomatico = False
                Return False
            Else
                ' The database must match the INI name exactly. There is no fallback.
                pind = cntMain.cmbDatabaseSource.FindStringExact(_database_Source)
                cntMain.cmbDatabaseSource.SelectedIndex = pind
                If pind = -1 Then
                    waitForms.Close()
                    MsgBox.Error(Me, "Il database" & Shortcut.TraApici(_database_Source, "'", "'", True) & "sul server" & Shortcut.TraApici(cntMain.cmbServerSource.Text, "'", "'", True) & "non esiste." & Shortcut.CrLf & _
                                     "Controllare i dati sul file" & Shortcut.TraApici(_nomeFileINISelezionato, "'", "'", True), False)
                    cntMain.pnlSource.Enabled = False
                    _eseguiAutomatico = False
                    Return False
                Else

                    ' The source panel is enabled only after both lookups succeed.
                    waitForms.Close()
                    cntMain.pnlSource.Enabled = True
                    cntMain.Focus()
                    ' The following steps run in cntMain_AdSourceConnectionVerified and
                    ' cntMain_AdDestinationConnectionVerified, when the control raises those
                    ' events.
                    cntMain.btnConnectionVerifySource.PerformClick()
                    'Imposto il percorso del programma Zip in uso (Es. 7-Zip - WinZip - WinRar) nel registro di sistema
                    DatabaseBackupAndRestoreClass.SetZipProgramPathLocal()
                    ' The zip program path is set only on this successful path.
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Alla verifica della connessione al database sorgente, collegato mediante il componente FdDBComparerControl
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="arg"></param>
    Private Sub cntMain_AdSourceConnectionVerified(ByVal sender As Object, ByVal arg As Vellelio.DBComparer.ConnectionVerifiedEventArgs) Handles cntMain.AdSourceConnectionVerified
        ' Second link in the verification chain. It selects the destination server and database,
        ' then asks the control to verify the destination.
        Dim pind As Integer

        cntMain.AdSilentMode = True

        ' This side tries FindString on the agent instance first, a match on the start of the
        ' name, ignoring case. Only then does it try the exact "(local)".
        pind = cntMain.cmbServerDestination.FindString(AllineamentoConfigurazioniClass.datiAgente_SQLIstanza)
        If pind = -1 Then
            pind = cntMain.cmbServerDestination.FindStringExact("(local)")
        End If

        ' On either failure both panels are disabled and the flag is cleared. Nothing is returned,
        ' because this is an event handler.
        cntMain.cmbServerDestination.SelectedIndex = pind
        If pind = -1 Then
            MsgBox.Error(Me, "Il server" & Shortcut.TraApici(AllineamentoConfigurazioniClass.datiAgente_SQLIstanza, "'", "'", True) & "non esiste o non è accessibile." & Shortcut.CrLf & _
                             "Controllare i dati sul file" & Shortcut.TraApici(_nomeFileINISelezionato, "'", "'", True), False)
            cntMain.pnlDestination.Enabled = False
            cntMain.pnlSource.Enabled = False
            _eseguiAutomatico = False
        Else
            ' The destination database must match the INI name exactly.
            pind = cntMain.cmbDataBaseDestination.FindStringExact(_database_Destination)
            cntMain.cmbDataBaseDestination.SelectedIndex = pind
            If pind = -1 Then
                MsgBox.Error(Me, "Il database" & Shortcut.TraApici(_database_Destination, "'", "'", True) & "sul server" & Shortcut.TraApici(cntMain.cmbServerDestination.Text, "'", "'", True) & "non esiste." & Shortcut.CrLf & _
                                 "Controllare i dati sul file" & Shortcut.TraApici(_nomeFileINISelezionato, "'", "'", True), False)
                cntMain.pnlDestination.Enabled = False
                cntMain.pnlSource.Enabled = False
                _eseguiAutomatico = False
            Else
                Me.Focus()
                cntMain.pnlSource.Enabled = True
                cntMain.pnlDestination.Enabled = True
                cntMain.Focus()
                ' Triggers verification of the destination, which continues in
                ' cntMain_AdDestinationConnectionVerified.
                cntMain.btnConnectionVerifyDestination.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alla verifica della connessione al database destinazione, collegato mediante il componente FdDBComparerControl
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="arg"></param>
    Private Sub cntMain_AdDestinationConnectionVerified(ByVal sender As Object, ByVal arg As Vellelio.DBComparer.ConnectionVerifiedEventArgs) Handles cntMain.AdDestinationConnectionVerified
        ' Last link in the verification chain. It locks both panels and sets the backup paths and
        ' file details.
        cntMain.AdSilentMode = True

        cntMain.pnlDestination.Enabled = False
        cntMain.pnlSource.Enabled = False
        ' The paths come from the shared INI fields read during the connection step.
        txtPathBackup.Text = _backup_DirectorySource
        txtPathRestore.Text = _backup_DirectoryDestination
        txtNomeFile.Text = _backup_DatabaseName

        ' These two paths are the inputs of EseguiBackup and EseguiRestore.
        _pathFileBackupRemote = IO.Path.Combine(txtPathBackup.Text, txtNomeFile.Text)
        _pathFileBackupLocale = IO.Path.Combine(txtPathRestore.Text, txtNomeFile.Text)

        ' The file check mirrors the direct-connection variant, except that a failure only clears
        ' the flag and shows a warning.
        If _eseguiAutomatico Then
            Try
                Dim fileInfoRemote As New IO.FileInfo(_pathFileBackupRemote)
                txtDimensione.Text = fileInfoRemote.Length.ToString("#,##0") & " Bytes"
                txtDataEOra.Text = fileInfoRemote.LastWriteTime.ToString("dd-MMM-yyyy") & "  Alle ore " & fileInfoRemote.LastWriteTime.ToString("HH:mm")

                btnBackup.Enabled = True
                btnRestore.Enabled = True

                If Not _connectionSilentMode Then
                    MsgBox.Information(Me, "Connessione al database e impostazione dati backup/restore eseguite con successo")
                End If
            Catch ex As SystemException
                txtDimensione.Text = ""
                txtDataEOra.Text = "Nessun backup presente"
                btnBackup.Enabled = True
                btnRestore.Enabled = False

                ' A missing backup stops btnAggiorna only when no backup is going to be made
                ' first.
                If chkEseguiBackup.Checked = False Then
                    _eseguiAutomatico = False
                    MsgBox.Warning(Me, ex.Message & Shortcut.CrLf & "Controllare l'accessibilità del file o eseguire il backup del database.", False)
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds an OLE DB connection string for the destination by replacing the "Server" and
    ''' "DataBase" markers in a template, then initialises _dbDestination with it.
    ''' </summary>
    Private Sub ConnettiDBDestination()
        Dim sSQLConnection As String

        sSQLConnection = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
        ' "(local)" is replaced by the machine name. Any other instance name is used as it is.
        If AllineamentoConfigurazioniClass.datiAgente_SQLIstanza = "(local)" Then
            sSQLConnection = sSQLConnection.Replace("Server", System.Environment.MachineName)
        Else
            sSQLConnection = sSQLConnection.Replace("Server", AllineamentoConfigurazioniClass.datiAgente_SQLIstanza)
        End If
        ' For example, the instance "SRV1\SQL" and the database "Shop" give "...Initial
        ' Catalog=Shop;Data Source=SRV1\SQL".
        sSQLConnection = sSQLConnection.Replace("DataBase", _database_Destination)
        ' With a SQL login, the SSPI part is replaced by the stored user and password, and Persist
        ' Security Info is switched to True.
        If _serverDestinationAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication Then
            ' Replace is case-sensitive, so these fragments must match the template text exactly.
            sSQLConnection = sSQLConnection.Replace("Integrated Security=SSPI;", String.Concat("Password=", _serverDestinationSQLPassword, ";User ID=", _serverDestinationSQLUser, ";"))
            sSQLConnection = sSQLConnection.Replace("Persist Security Info=False;", "Persist Security Info=True;")
        End If

        _dbDestination.InitializeWithConnectionString(sSQLConnection)
    End Sub

    ''' <summary>
    ''' Same template for the source. Here the instance name is inserted as it is, with no "(local)"
    ''' substitution.
    ''' </summary>
    Private Sub ConnettiDBSource()
        Dim sSQLConnection As String

        sSQLConnection = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
        sSQLConnection = sSQLConnection.Replace("Server", AllineamentoConfigurazioniClass.datiServer_SQLIstanza)
        sSQLConnection = sSQLConnection.Replace("DataBase", _database_Source)
        ' With SQL authentication, the Integrated Security part is replaced by the source login.
        If _serverSourceAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication Then
            sSQLConnection = sSQLConnection.Replace("Integrated Security=SSPI;", String.Concat("Password=", _serverSourceSQLPassword, ";User ID=", _serverSourceSQLUser, ";"))
            sSQLConnection = sSQLConnection.Replace("Persist Security Info=False;", "Persist Security Info=True;")
        End If

        _dbSource.InitializeWithConnectionString(sSQLConnection)
    End Sub

    ''' <summary>
    ''' Prepares the optional temporary source database passed to CheckSerie.
    ''' </summary>
    Private Sub ConnettiDBSourceTemporaneo()
        Dim sSQLConnection As String

        ' Only when a temporary commerce database name is configured. Otherwise the field is set
        ' to Nothing and CheckSerie receives Nothing.
        If (Not AllineamentoConfigurazioniClass.datiServer_SQLDatabaseCommerceNameTemp = "") Then
            ' Same template as the source, with the temporary database name and the source
            ' instance and credentials.
            sSQLConnection = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
            sSQLConnection = sSQLConnection.Replace("Server", AllineamentoConfigurazioniClass.datiServer_SQLIstanza)
            sSQLConnection = sSQLConnection.Replace("DataBase", AllineamentoConfigurazioniClass.datiServer_SQLDatabaseCommerceNameTemp)
            If _serverSourceAuthenticationType = AuthenticationTypeEnum.SQLServerAuthentication Then
                sSQLConnection = sSQLConnection.Replace("Integrated Security=SSPI;", String.Concat("Password=", _serverSourceSQLPassword, ";User ID=", _serverSourceSQLUser, ";"))
                sSQLConnection = sSQLConnection.Replace("Persist Security Info=False;", "Persist Security Info=True;")
            End If

            _dbSourceTemporaneo.InitializeWithConnectionString(sSQLConnection)
        Else
            _dbSourceTemporaneo = Nothing
        End If
    End Sub
#End Region

#Region "Backup e Restore"
    ''' <summary>
    ''' Manual backup with messages shown.
    ''' </summary>
    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        EseguiBackup(False)
    End Sub

    ''' <summary>
    ''' Backs up the source database to _pathFileBackupRemote. The chkCompatta value is passed
    ''' along. It needs the paths and authentication fields from a completed connection step.
    ''' </summary>
    Private Function EseguiBackup(ByVal silentMode As Boolean) As Boolean
        ' Restore is enabled only if the backup call reports success. This function returns that
        ' same outcome. The file details below reflect whatever file is on disk
        ' afterwards.
        Dim riuscito As Boolean = DatabaseBackupAndRestoreClass.Backup(AllineamentoConfigurazioniClass.datiServer_SQLIstanza, _database_Source, _serverSourceAuthenticationType, _serverSourceSQLUser, _serverSourceSQLPassword, silentMode, chkCompatta.Checked, _pathFileBackupRemote, False, Nothing)
        btnRestore.Enabled = riuscito

        ' The file details are refreshed from the disk whatever the backup result was.
        If IO.File.Exists(_pathFileBackupRemote) Then
            Dim fileInfoRemote As New IO.FileInfo(_pathFileBackupRemote)
            txtDimensione.Text = fileInfoRemote.Length.ToString("#,##0") & " Bytes"
            txtDataEOra.Text = fileInfoRemote.LastWriteTime.ToString("dd-MMM-yyyy") & "  Alle ore " & fileInfoRemote.LastWriteTime.ToString("HH:mm")
        Else
            txtDimensione.Text = ""
            txtDataEOra.Text = "Nessun backup presente"
        End If

        Return riuscito
    End Function

    ''' <summary>
    ''' Manual restore with messages shown.
    ''' </summary>
    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        EseguiRestore(False)
    End Sub

    ''' <summary>
    ''' Initialises the three database objects, runs the agent-only checks, restores the
    ''' destination, then configures it and optionally shrinks it. Each step runs only if the one
    ''' before it succeeded.
    ''' </summary>
    Private Function EseguiRestore(ByVal silentMode As Boolean) As Boolean
        ' The connections are built on every call from the current INI values, so they match the
        ' procedure that is selected now.
        ConnettiDBDestination()
        ConnettiDBSource()
        ConnettiDBSourceTemporaneo()

        ' The series and minimum-stock checks run only in AgenteDaClient mode, before the restore
        ' replaces the destination.
        If _updateType = DatabaseBackupAndRestoreClass.UpdateType.AgenteDaClient Then
            Dim waitForms As New WaitClass

            waitForms.Show(Me, "Controllo abilitazione all'aggiornamento", "Controllo abilitazione all'aggiornamento dell'ambiente di esecuzione in corso...", False, False)
            ' Copies the zip program from the update server before the checks run.
            DatabaseBackupAndRestoreClass.CopyZipProgram(AllineamentoConfigurazioniClass.path_ServerAggiornamento_7Zip)
            DatabaseDataElaborationClass.CheckSerie(_dbSource, _dbDestination, _dbSourceTemporaneo, _seriesToCheck_Serie)
            DatabaseDataElaborationClass.CheckArticoliScortaMinimaInventario(_dbDestination)
            waitForms.Close()
        End If

        Dim riuscito As Boolean
        ' The two Restore calls differ only in their ninth argument. When the copy is skipped,
        ' either by the user or by a test mode, that argument is "" instead of the remote backup
        ' path.
        If chkNonEseguireXcopy.Checked OrElse (_updateType = DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaServer OrElse _updateType = DatabaseBackupAndRestoreClass.UpdateType.TestSuServerDaClient) Then

            riuscito = DatabaseBackupAndRestoreClass.Restore(AllineamentoConfigurazioniClass.datiAgente_SQLIstanza, _
                                                             _database_Destination, _
                                                             _serverDestinationAuthenticationType, _
                                                             _serverDestinationSQLUser, _
                                                             _serverDestinationSQLPassword, _
                                                             silentMode, _pathFileBackupLocale, False, "", True, Nothing)
        Else

            riuscito = DatabaseBackupAndRestoreClass.Restore(AllineamentoConfigurazioniClass.datiAgente_SQLIstanza,
                                                            _database_Destination,
                                                            _serverDestinationAuthenticationType,
                                                            _serverDestinationSQLUser,
                                                            _serverDestinationSQLPassword,
                                                            silentMode, _pathFileBackupLocale, False, _pathFileBackupRemote, True, Nothing)
        End If

        ' A failed restore or configuration returns False. When compaction is requested, the
        ' result of Shrink becomes the result of the whole restore.
        If riuscito Then
            If ConfiguraDatabase(silentMode) Then
                If chkCompatta.Checked Then
                    Return DatabaseBackupAndRestoreClass.Shrink(AllineamentoConfigurazioniClass.datiAgente_SQLIstanza, _database_Destination, _serverDestinationAuthenticationType, _serverDestinationSQLUser, _serverDestinationSQLPassword, silentMode, False, Nothing)
                Else
                    Return True
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Adapts the restored destination. It rewrites its connection strings, empties the configured
    ''' tables and relations, and can remove the local backup files. Any exception becomes a warning
    ''' and a False result.
    ''' </summary>
    Private Function ConfiguraDatabase(ByVal silentMode As Boolean) As Boolean
        Dim waitForms As New WaitClass
        Dim pathFileBackupLocaleZip As String

        Try
            waitForms.Show(Nothing, "", "Configurazione del database" & Shortcut.TraApici(_database_Destination, "'", "'", True) & "in corso.", False, False)

            ' The connection strings stored in the destination are changed using the server pairs
            ' and database pairs parsed from the INI.
            DatabaseDataElaborationClass.CambiaStringheDiConnessione(_dbDestination, _serverChanges_ServerStruct, _databaseChanges_DatabaseStruct)
            ' Deletes data using the RELATIONS_TO_DELETE and TABLES_TO_DELETE settings and the key
            ' table name from DATABASE_CHANGES.
            DatabaseDataElaborationClass.SvuotaTabelle(_dbDestination, _relationsToDelete_TableAndRelation, _relationsToDelete_TableAndRelationStruct, _tablesToDelete_TableAndWhereStruct, _databaseChanges_KeyTableName, False, True)

            ' When REMOVELOCAL is "Y" or "S", the local backup is deleted and restoring is
            ' disabled, because no file remains to restore from.
            If (_backup_RemoveLocal = "Y" OrElse _backup_RemoveLocal = "S") AndAlso
                IO.File.Exists(_pathFileBackupLocale) Then
                IO.File.Delete(_pathFileBackupLocale)
                txtDimensione.Text = ""
                txtDataEOra.Text = "Nessun backup presente"
                btnRestore.Enabled = False
            End If
            ' A zip file with the same base name is also removed. For example, "D:\Bak\Shop.bak"
            ' gives "D:\Bak\Shop.zip".
            pathFileBackupLocaleZip = IO.Path.ChangeExtension(_pathFileBackupLocale, ".zip")
            If (_backup_RemoveLocal = "Y" OrElse _backup_RemoveLocal = "S") AndAlso
                IO.File.Exists(pathFileBackupLocaleZip) Then
                IO.File.Delete(pathFileBackupLocaleZip)
            End If

            ' The wait window is closed before the success message, or in the Catch block on
            ' failure.
            waitForms.Close()
            If Not silentMode Then
                MsgBox.Information(Me, "Configurazione del database '" & _database_Destination & "' finita correttamente")
            End If
            Return True
        Catch ex As Exception
            ' Any exception from the steps above ends up here and makes the method return False.
            waitForms.Close()
            MsgBox.Warning(Nothing, "Errore nella configurazione del database" & Shortcut.TraApici(_database_Destination, "'", "'", True) & _
                           vbCrLf & vbCrLf & ex.Message, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole procedure silently: connect, optionally back up, then restore. Each step runs
    ''' only when the previous one succeeded.
    ''' </summary>
    Private Sub btnAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiorna.Click
        Dim valueEquivalentToNothing As String = "..."

        ' EseguiConnessioni may return True while a verification handler has already cleared
        ' _eseguiAutomatico, which is why the flag is checked again.
        If EseguiConnessioni(True, valueEquivalentToNothing) Then
            If _eseguiAutomatico Then
                If chkEseguiBackup.Checked = True AndAlso _eseguiAutomatico Then
                    ' When EXECUTION is set, the new backup must succeed before the restore is
                    ' tried.
                    If EseguiBackup(True) Then
                        If EseguiRestore(True) Then
                            MsgBox.Information(Me, "Aggiornamento dell'ambiente di esecuzione terminato con successo", "Esecuzione terminata")
                        End If
                    End If
                Else
                    ' Without a backup, the restore uses the existing file. The success message
                    ' names the selected list item.
                    If EseguiRestore(True) Then
                        MsgBox.Information(Me, "Aggiornamento dell'ambiente di esecuzione" & Shortcut.TraApici(lsbFilesIni.SelectedItem.ToString, "'", "'", True) & "terminato con successo", "Esecuzione terminata")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the other layout, using _easyGUI to know which one is showing.
    ''' </summary>
    Private Sub btnCambiaVisualizzazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaVisualizzazione.Click
        If Not _easyGUI Then
            EasyGUI()
        Else
            AdvancedGUI()
        End If
    End Sub
#End Region

#Region "ListBox"
    ''' <summary>
    ''' Double-clicking a procedure starts the full automatic update.
    ''' </summary>
    Private Sub lsbFilesIni_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbFilesIni.DoubleClick
        btnAggiorna.PerformClick()
    End Sub

    ''' <summary>
    ''' Resolves the display item to its real file name through _nomiFiles and loads it straight
    ''' away, which also resets the three checkboxes from that file.
    ''' </summary>
    Private Sub lsbFilesIni_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbFilesIni.SelectedIndexChanged
        _nomeFileINISelezionato = IO.Path.Combine(_directoryInstallationFilesINI, _nomiFiles(lsbFilesIni.SelectedIndex))
        ReadFilesBackupRestoreIni(_nomeFileINISelezionato, "...")
    End Sub
#End Region

#Region "Points of View"
    Private Sub SetVPNVisualization()
        ' "NOT USED" hides the VPN panel by giving it zero height. The close handler and the share
        ' connection both treat a zero height as no VPN.
        If (AllineamentoConfigurazioniClass.datiAgente_VPNNome = "NOT USED") Then
            pnlVPN.Height = 0
            chkUtilizzaVPN.Checked = False
        Else
            txtNomeConnessioneVPN.Text = AllineamentoConfigurazioniClass.datiAgente_VPNNome
            chkUtilizzaVPN.Checked = True
        End If
    End Sub

    Private Sub SetEseguiBackupCheck()
        ' Only the exact values "Y" and "S" turn the option on. Any other value, including an
        ' empty one or lower case, turns it off.
        If _backup_Execution = "Y" OrElse _backup_Execution = "S" Then
            chkEseguiBackup.Checked = True
        Else
            chkEseguiBackup.Checked = False
        End If
    End Sub

    Private Sub SetShowBackupButton()
        ' Same "Y" or "S" rule. The group height changes together with the button's visibility.
        If _backup_ShowButton = "Y" OrElse _backup_ShowButton = "S" Then
            grpBackup.Height = GrpBackupHeightMax
            btnBackup.Visible = True
        Else
            grpBackup.Height = GrpBackupHeightMin
            btnBackup.Visible = False
        End If
    End Sub

    Private Sub SetShrinkCheck()
        ' Same "Y" or "S" rule, applied to the compaction checkbox used by backup and restore.
        If _backup_DatabaseShrink = "Y" OrElse _backup_DatabaseShrink = "S" Then
            chkCompatta.Checked = True
        Else
            chkCompatta.Checked = False
        End If
    End Sub

    Private Sub BackupERestoreDBForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Centres the main panel inside the frame. For example, a Width of 1200, a border of 8 and
        ' a panel of 1016 give (1200 - 16 - 1016) \ 2 = 84.
        pnlMain.Left = (Me.Width - (_borderWidth * 2) - pnlMain.Width) \ 2
        ' A negative Left, when the form is narrower than the panel, is clamped to 0.
        If pnlMain.Left < 0 Then
            pnlMain.Left = 0
        End If
    End Sub
#End Region

End Class
