' Lets the user edit a settings object in a property grid, point it at a SQL Server configuration
' database, choose one of that database's users and save the result as a suffixed copy of the
' system XML file next to the user settings file. On load and after each verified connection,
' ReadVellelioUsers fills the user list and reads the owner. btnImposta then builds the suffix
' from the owner and user, and btnSalva writes the file under that suffix. The configuration files
' found at load feed the server-change button.
Imports Vellelio.DBComparer
Imports System.IO
Imports Vellelio.Configuration

Namespace Configuration
Public Class SettingsForm
    ''' <summary>
    ''' Filled once at load with the matching configuration files and passed to ChangeServer; never
    ''' Nothing after load.
    ''' </summary>
    Dim _configurationFiles As String()
    Private _directoryCheckInVellelio As String = "\\fileserver.example\Y-Sviluppo"
    ''' <summary>
    ''' Set by ReadVellelioUsers from CfgOwner and used as the suffix prefix; empty when no owner
    ''' could be read.
    ''' </summary>
    Private _owner As String = ""

    Dim _settings As SettingsClass = Nothing

    ''' <summary>
    ''' A caller may assign settings before the form loads; otherwise the Load handler creates a new
    ''' instance.
    ''' </summary>
    Public Property FdSettings() As SettingsClass
        Get
            Return _settings
        End Get
        Set(ByVal Value As SettingsClass)
            _settings = Value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' The base call raises Load, so the Load handler has already run when the labels below are
        ' set.
        MyBase.OnLoad(e)

        cntDatabaseConnectionControl.lblConnectionTypeSource.Text = "Tipo connessione"
        cntDatabaseConnectionControl.lblHeaderSource.Text = "Connessione database"
        cntDatabaseConnectionControl.btnConnectionVerifySource.Text = "Verifica connessione"
        cntDatabaseConnectionControl.btnDisconnectSource.Text = "Disconnetti"
    End Sub

    Private Sub VellelioConfigSettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _settings Is Nothing Then
            _settings = New SettingsClass
        End If

        pgMain.SelectedObject = _settings

        Dim settingsFileName As String = Path.GetDirectoryName(Env.User.SettingsFileName)
        If Directory.Exists(settingsFileName) Then
            ' The wildcard matches the base file and any suffixed copies written by btnSalva.
            _configurationFiles = Directory.GetFiles(settingsFileName, "Vellelio310System.xml*")

        Else
            _configurationFiles = New String() {}
        End If

        ' Stays disabled until ReadVellelioUsers has loaded the users.
        grbSelezioneUtenti.Enabled = False

        If _configurationFiles.Length = 0 Then
            btnCambioServerDB.Enabled = False
        End If
        ' An exception from the directory check leaves MenuSelectionOnly as it was.
        Try
            If CheckInVellelio() Then
                _settings.MenuSelectionOnly = False
            End If
        Catch ex As Exception

        End Try
        ReadVellelioUsers()
    End Sub

    Private Sub cntDatabaseConnectionControl_AdConnectionVerified(ByVal sender As Object, ByVal arg As DBComparer.ConnectionVerifiedEventArgs) Handles cntDatabaseConnectionControl.AdConnectionVerified
        ' Runs after the control verifies a connection: the control's current values are copied
        ' into the settings, then the users are reloaded for that database.
        _settings.ServerName = cntDatabaseConnectionControl.cmbServerSource.Text
        _settings.ConfigurationDatabaseName = cntDatabaseConnectionControl.cmbDatabaseSource.Text

        If cntDatabaseConnectionControl.rdbSQLAutSource.Checked Then
            _settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication
            _settings.SQLUser = cntDatabaseConnectionControl.txtUserSource.Text
            _settings.SQLPassword = cntDatabaseConnectionControl.txtPasswordSource.Text
        Else
            _settings.AuthenticationType = Enums.AuthenticationTypeEnum.WindowsAuthentication
            _settings.SQLUser = ""
            _settings.SQLPassword = ""
        End If

        ' Assigning SelectedObject again makes the grid show the updated values.
        pgMain.SelectedObject = _settings

        ReadVellelioUsers()
    End Sub

    Private Sub btnCambioServerDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioServerDB.Click
        ' TopMost is cleared while ChangeServer runs and restored afterwards; a non-None result
        ' closes the form when it is shown modally.
        Me.TopMost = False
        Me.DialogResult = SettingsClass.ChangeServer(_configurationFiles, False)
        Me.TopMost = True
    End Sub

    Private Sub btnImposta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImposta.Click

        If cmbUtentiVellelio.SelectedItem IsNot Nothing Then
            _settings.AliasUser = cmbUtentiVellelio.SelectedItem.ToString
            pgMain.SelectedObject = _settings
            txtSuffisso.Text = ""
            ' With owner "ABC" and user "U2" the suffix becomes "ABC_U2"; without the directory or
            ' an owner it is just "U2".
            If CheckInVellelio() And _owner <> "" Then
                txtSuffisso.Text = _owner + "_"
            End If
            txtSuffisso.Text += cmbUtentiVellelio.SelectedItem.ToString
        End If
    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        If txtSuffisso.Text = "" Then
            MessageBox.Show(Me, "Il campo del suffisso non può essere vuoto", "Salvataggio configurazione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim filePath As String = Path.GetDirectoryName(Env.User.SettingsFileName)
            ' For example, suffix OWN_USR1 gives "Vellelio310System.xml#OWN_USR1" next to the
            ' settings file.
            filePath += "\Vellelio310System.xml#" & txtSuffisso.Text

            If File.Exists(filePath) Then
                ' Any answer other than Yes cancels the save and keeps the existing file.
                If MessageBox.Show(Me, "Il suffisso" + Shortcut.TraApici(txtSuffisso.Text, "'", "'", True) + "è già presente. Vuoi sovrascrivere?", "Salvataggio configurazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            SettingsClass.Save(_settings, filePath)
            MessageBox.Show(Me, "Configurazione salvata correttamente con il suffisso" + Shortcut.TraApici(txtSuffisso.Text, "'", "'", True), "Salvataggio configurazione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If

    End Sub

    ''' <summary>
    ''' Checked again on each call, so the result reflects whether the fixed directory is reachable
    ''' at that moment.
    ''' </summary>
    Public Function CheckInVellelio() As Boolean
        Return Directory.Exists(_directoryCheckInVellelio)
    End Function

    Private Sub ReadVellelioUsers()
        Try
            ' The list, owner and group are reset first, so an early exit or failure leaves the
            ' user selection empty and disabled.
            cmbUtentiVellelio.Items.Clear()
            _owner = ""
            grbSelezioneUtenti.Enabled = False
            If _settings.ServerName = "" OrElse _settings.ConfigurationDatabaseName = "" Then
                Exit Sub
            End If

            ' AndAlso binds tighter than OrElse: Windows authentication passes on its own, while
            ' SQL authentication needs both a user and a password.
            If _settings.AuthenticationType = Enums.AuthenticationTypeEnum.WindowsAuthentication OrElse _settings.SQLPassword <> "" AndAlso _settings.SQLUser <> "" Then


                Dim database As New SelveLia.DB.AdDBSelveLia
                ' The words Server and DataBase in this template are placeholders, replaced below
                ' with the server and database from the settings.
                Dim stringConnection As String = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"

                stringConnection = stringConnection.Replace("Server", _settings.ServerName)
                stringConnection = stringConnection.Replace("DataBase", _settings.ConfigurationDatabaseName)

                If _settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
                    ' For SQL authentication the integrated-security part is replaced with the
                    ' password and user, and Persist Security Info is switched to True.
                    stringConnection = stringConnection.Replace("Integrated Security=SSPI;", "Password=" & _settings.SQLPassword & ";User ID=" & _settings.SQLUser & ";")
                    stringConnection = stringConnection.Replace("Persist Security Info=False;", "Persist Security Info=True;")
                End If


                database.InitializeWithConnectionString(stringConnection)

                Dim fdQuery As New Vellelio.Data.FdQuery(database.Database, 30)
                fdQuery.CommandText = "SELECT DISTINCT NomeUtente "
                fdQuery.CommandText &= " FROM CfgNomiUtenti_AmbientiDiEsecuzione "
                ' Rows whose Personalita equals the quoted name of the Sistema value are excluded.
                fdQuery.CommandText &= " WHERE Personalita <> " + Shortcut.TraApici(Enums.PersonalitaEnum.Sistema.ToString, "'", "'", True)
                fdQuery.Execute()


                cmbUtentiVellelio.Items.Clear()
                ' Each row is visited by position and its NomeUtente is added as text.
                For indexCnt As Integer = 0 To fdQuery.Count - 1
                    fdQuery.MoveAt(indexCnt)
                    cmbUtentiVellelio.Items.Add(fdQuery.Row("NomeUtente").ToString)
                Next
                ' A missing table or an empty result here only clears the owner; the user list
                ' stays usable.
                Try
                    Dim fdQuery2 As New Vellelio.Data.FdQuery(database.Database, 30)
                    fdQuery2.CommandText = "SELECT Owner "
                    fdQuery2.CommandText &= " FROM CfgOwner "
                    fdQuery2.Execute()
                    fdQuery2.MoveAt(0)
                    _owner = fdQuery2.Row("Owner").ToString
                Catch ex As Exception
                    _owner = ""
                End Try


                ' Enabled only after the users have loaded, so the selection cannot be used
                ' against a database that was not read.
                grbSelezioneUtenti.Enabled = True

            End If

        Catch ex As Exception
            ' Any failure while connecting or listing users shows a warning with the database name
            ' and the error message instead of raising.
            MsgBox_Fatto.Warning(Me, Shortcut.Traduci("Impossibile selezionare gli utenti Vellelio per il database") + Shortcut.TraApici(_settings.ConfigurationDatabaseName, "'", "'", True) + Shortcut.CrLfDoppio() + ex.Message, False)

        End Try


    End Sub

End Class
End Namespace
