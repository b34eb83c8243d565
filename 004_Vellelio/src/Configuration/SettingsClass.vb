' Holds the per-user connection and display settings and moves them to and from XML files with
' XmlSerializer. Read and Save are the file access points: Read gives Nothing for an empty-named,
' missing or unreadable file, and Save creates the target folder first. Edit shows the current
' settings in SettingsForm and writes them back on OK. ChangeServer lists the suffixed copies in
' ChooseServerAndConfigurationDBForm and copies the chosen one over the settings file.
' CurrentFileConfiguration is shared state that ChangeServer sets to the full path of the last
' copy chosen.
Imports System.IO
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports Vellelio.Forms
Imports Vellelio.Configuration.Enums

Namespace Configuration

''' <summary>
''' Useful settings during flow of SW execution
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class SettingsClass
    ''' <summary>
    ''' Field defaults are what a new instance has, and what deserialization leaves in place for any
    ''' element missing from the XML.
    ''' </summary>
    Private _serverName As String = String.Empty
    Private _configurationDatabaseName As String = "Vellelio310System"
    Private _authenticationType As AuthenticationTypeEnum = AuthenticationTypeEnum.WindowsAuthentication
    Private _sqlUser As String = String.Empty
    Private _sqlPassword As String = String.Empty
    Private _videoFormsStyle As VideoFormsStyleEnum = VideoFormsStyleEnum.XP
    Private _touchScreenMode As TouchScreenModeEnum = TouchScreenModeEnum.Disabled
    Private _aliasUser As String = String.Empty '"" mette in menu il nome dell'utente di Windows. 'Pinco Pallino'  mette in menu il nome di pinco pallino
    ''' <summary>
    ''' Both sizes default to zero; the property descriptions tie non-zero values to reduced
    ''' screens.
    ''' </summary>
    Private _screenWidth As Integer
    Private _screenHeight As Integer
    Private _menuSelectionOnly As Boolean = True
    ''' <summary>
    ''' Its property is marked XmlIgnore, so this color reaches the XML only through
    ''' ObjectActiveRGBBackColor.
    ''' </summary>
    Private _objectActiveBackColor As Color = Color.BlanchedAlmond
    Private _discYMappedDriveLetter As String = "Y"
    Private _vellelioUpdateEnabled As Boolean = False
    Private _vellelioUpdateAdministrator As Boolean = False

    ''' <summary>
    ''' Shared, so XmlSerializer does not write it; ChangeServer sets it to the full path of the
    ''' copy chosen in the dialog.
    ''' </summary>
    Public Shared CurrentFileConfiguration As String

    <Description("Il nome del server su cui risiede il database Vellelio di configurazione (Vellelio310System)")> _
    Public Property ServerName() As String
        Get
            Return Me._serverName
        End Get
        Set(ByVal value As String)
            Me._serverName = value
        End Set
    End Property

    <Description("Il nome del database di configurazione")> _
    Public Property ConfigurationDatabaseName() As String
        Get
            Return Me._configurationDatabaseName
        End Get
        Set(ByVal value As String)
            Me._configurationDatabaseName = value
        End Set
    End Property

    <Description("Il tipo di autenticazione da utilizzare per la connessione")> _
    Public Property AuthenticationType() As AuthenticationTypeEnum
        Get
            Return _authenticationType
        End Get
        Set(ByVal value As AuthenticationTypeEnum)
            _authenticationType = value
        End Set
    End Property

    <Description("Utente per l'accesso tramite autenticazione SQLServer (Opzionale). Se non specificato, verrà usato l'utente di Windows.")> _
    Public Property SQLUser() As String
        Get
            Return Me._sqlUser
        End Get
        Set(ByVal value As String)
            Me._sqlUser = value
        End Set
    End Property

    <Description("La password per l'accesso tramite autenticazione SQLServer (Opzionale). Se non specificata, verrà chiesta ogni volta.")> _
    Public Property SQLPassword() As String
        Get
            Return Me._sqlPassword
        End Get
        Set(ByVal value As String)
            Me._sqlPassword = value
        End Set
    End Property

    <Description("Stile usato per le finestre")> _
    Public Property VideoFormsStyle() As VideoFormsStyleEnum
        Get
            Return Me._videoFormsStyle
        End Get
        Set(ByVal value As VideoFormsStyleEnum)
            Me._videoFormsStyle = value
        End Set
    End Property

    <Description("Modalità di utilizzo del touch screen")> _
    Public Property TouchScreenMode() As TouchScreenModeEnum
        Get
            Return Me._touchScreenMode
        End Get
        Set(ByVal value As TouchScreenModeEnum)
            Me._touchScreenMode = value
        End Set
    End Property

    <Description("Utente Vellelio da utilizzare. Se non specificato si utilizza l'utente corrente di Windows.")> _
    Public Property AliasUser() As String
        Get
            Return _aliasUser
        End Get
        Set(ByVal value As String)
            _aliasUser = value
        End Set
    End Property

    <Description("Larghezza schermo (se ridotta - per palmari).")> _
    Public Property ScreenWidth() As Integer
        Get
            Return _screenWidth
        End Get
        Set(ByVal value As Integer)
            _screenWidth = value
        End Set
    End Property

    <Description("Altezza schermo (se ridotta - per palmari).")> _
    Public Property ScreenHeight() As Integer
        Get
            Return _screenHeight
        End Get
        Set(ByVal value As Integer)
            _screenHeight = value
        End Set
    End Property

    <Description("Scelta dell'ambiente di esecuzione solo da 'Menu Vellelio'.")> _
    Public Property MenuSelectionOnly() As Boolean
        Get
            Return Me._menuSelectionOnly
        End Get
        Set(ByVal value As Boolean)
            Me._menuSelectionOnly = value
        End Set
    End Property

    <XmlIgnore(), Description("Colore di sfondo del campo selezionato")> _
    Public Property ObjectActiveBackColor() As Color
        Get
            Return Me._objectActiveBackColor
        End Get
        Set(ByVal value As Color)
            Me._objectActiveBackColor = value
        End Set
    End Property
    ''' <summary>
    ''' ToArgb packs alpha, red, green and blue into one Integer, so a fully opaque color, with
    ''' alpha 255 in the top byte, is stored as a negative number. ReadOnly only affects property
    ''' grids; XmlSerializer still writes this value and, on reading, passes it through the setter,
    ''' which rebuilds the Color.
    ''' </summary>
    <Description("Colore di sfondo del campo selezionato (solo in lettura)."), [ReadOnly](True)> _
    Public Property ObjectActiveRGBBackColor() As Integer
        Get
            Return Me._objectActiveBackColor.ToArgb()
        End Get
        Set(ByVal value As Integer)
            Me._objectActiveBackColor = Color.FromArgb(value)
        End Set
    End Property


    <Description("Lettera dell'unità mappata dei programmi Vellelio utilizzata per 'VellelioUpdate'.")> _
    Public Property DiscYMappedDriveLetter() As String
        Get
            Return Me._discYMappedDriveLetter
        End Get
        Set(ByVal value As String)
            Me._discYMappedDriveLetter = value
        End Set
    End Property

    <Description("Funzione 'VellelioUpdate' abilitata.")> _
    Public Property VellelioUpdateEnabled() As Boolean
        Get
            Return Me._vellelioUpdateEnabled
        End Get
        Set(ByVal value As Boolean)
            Me._vellelioUpdateEnabled = value
        End Set
    End Property

    <Description("Funzione 'VellelioUpdate' in modalita amministratore.")> _
    Public Property VellelioUpdateAdministrator() As Boolean
        Get
            Return Me._vellelioUpdateAdministrator
        End Get
        Set(ByVal value As Boolean)
            Me._vellelioUpdateAdministrator = value
        End Set
    End Property

    Shared Function Read(ByVal fileName As String) As SettingsClass
        Dim reader As StreamReader = Nothing
        Dim info As SettingsClass = Nothing
        ' An empty name is caught before File.Exists, so both an empty and a missing name return
        ' Nothing.
        If fileName = String.Empty OrElse Not File.Exists(fileName) Then
            ' The stop message appears only when a non-standard suffix was requested; otherwise a
            ' missing file yields Nothing with no message.
            If Env.suffissoSelveLiaXMLDaUtilizzare <> "" Then
                MsgBox_Fatto.Stop(Nothing, Traduci("E' esplicitamente richiesto l'uso di un file di configurazione diverso dallo standard; ma questo non è stato trovato") & TraApici(Path.GetFileName(fileName), "(", ")", True), True)
            End If
            Return Nothing
        End If
        Try
            reader = New StreamReader(fileName)
            Dim section As XmlSerializer = New XmlSerializer(GetType(SettingsClass))
            info = CType(section.Deserialize(reader), SettingsClass)
        Catch ex As Exception
            ' Any failure while opening or deserializing ends here, not only a changed structure,
            ' and the method returns Nothing; ChangeServer skips such files.
            MsgBox_Fatto.Information(Nothing, Traduci("La struttura del file di configurazione") & TraApici("Vellelio310System.xml", "'", "'", True) & Traduci("è cambiata, si procede con la sua ricreazione."))
            info = Nothing
        Finally
            ' Runs on every path, including after an exception, so the file is released before
            ' returning.
            If Not reader Is Nothing Then reader.Close()
        End Try
        Return info
    End Function

    Shared Sub Save(ByVal obj As SettingsClass, ByVal fileName As String)
        Dim writer As StreamWriter = Nothing
        Try
            Dim directoryPath As String = Path.GetDirectoryName(fileName)
            ' GetDirectoryName gives an empty string for a bare file name; then the file goes to
            ' the current folder and nothing is created.
            If directoryPath <> String.Empty AndAlso Not Directory.Exists(directoryPath) Then
                Directory.CreateDirectory(directoryPath)
            End If
            writer = New StreamWriter(fileName)
            ' Uses the runtime type of obj, so a derived instance is written with its own members.
            Dim section As XmlSerializer = New XmlSerializer(obj.GetType)
            section.Serialize(writer, obj)
        Catch ex As Exception
            ' Rethrows with the original stack so the caller sees the failure; Finally still
            ' closes the writer.
            Throw
        Finally
            If Not writer Is Nothing Then writer.Close()
        End Try
    End Sub

    Sub Save(ByVal fileName As String)
        ' Delegates to the shared overload, passing this instance.
        Save(Me, fileName)
    End Sub


    Public Shared Sub Edit()
        Dim frm As SettingsForm = New SettingsForm
        ' Switching to another copy is not offered here; that goes through ChangeServer.
        frm.btnCambioServerDB.Enabled = False
        ' If the file is missing or unreadable, the form receives Nothing.
        frm.FdSettings = Read(Env.User.SettingsFileName)
        If frm.ShowDialog = DialogResult.OK Then
            ' Only OK writes back; any other way of closing discards the edits.
            Save(frm.FdSettings, Env.User.SettingsFileName)
        End If
        frm.Dispose()
    End Sub

    Public Shared Function ChangeServer(ByVal configurationFiles() As String, ByVal showEditConfigurationButton As Boolean) As DialogResult
        Dim frm As ChooseServerAndConfigurationDBForm = New ChooseServerAndConfigurationDBForm
        frm.btnEditaXml.Visible = showEditConfigurationButton
        ' BeginUpdate and EndUpdate suspend repainting while the list is rebuilt.
        frm.lsvScelta.BeginUpdate()
        frm.lsvScelta.Items.Clear()
        Dim frmConfig As SettingsForm
        ' One SettingsForm serves as holder for every file read and is disposed after the loop.
        frmConfig = New SettingsForm
        For Each fileConfigurazione As String In configurationFiles
            ' Only suffixed copies are listed: "Vellelio310System.xml#test" is kept, while the main
            ' "Vellelio310System.xml" is skipped.
            If Path.GetFileName(fileConfigurazione).IndexOf("Vellelio310System.xml#") = -1 Then Continue For
            frmConfig.FdSettings = Read(fileConfigurazione)
            ' Unreadable copies come back as Nothing and are left out of the list.
            If frmConfig.FdSettings Is Nothing Then Continue For
            frmConfig.Name = System.IO.Path.GetFileName(fileConfigurazione)
            Dim lsvi As New ListViewItem(System.IO.Path.GetFileName(fileConfigurazione))
            ' Tag keeps the full path for the double-click handler; the subitems show server,
            ' database and alias in that column order.
            lsvi.Tag = fileConfigurazione
            lsvi.SubItems.Add(frmConfig.FdSettings.ServerName)
            lsvi.SubItems.Add(frmConfig.FdSettings.ConfigurationDatabaseName)
            lsvi.SubItems.Add(frmConfig.FdSettings.AliasUser)
            frm.lsvScelta.Items.Add(lsvi)
        Next
        frm.lsvScelta.EndUpdate()
        frmConfig.Dispose()

        Dim risultato As DialogResult = frm.ShowDialog()
        If risultato = DialogResult.OK Then
            Dim fileName As String
            fileName = Path.GetDirectoryName(Env.User.SettingsFileName)
            ' The path is rebuilt from the settings folder plus the chosen name: with settings at
            ' dir\Vellelio310System.xml and the choice Vellelio310System.xml#test,
            ' dir\Vellelio310System.xml#test is copied over the settings file.
            fileName = fileName & "\" & frm.newFileConfiguration
            CurrentFileConfiguration = fileName
            System.IO.File.Copy(fileName, Env.User.SettingsFileName, True)
            ' OK becomes Yes so callers can tell that a switch happened; any other result is
            ' returned unchanged.
            risultato = DialogResult.Yes
        End If
        frm.Dispose()
        frm = Nothing
        Return risultato
    End Function


End Class

End Namespace
