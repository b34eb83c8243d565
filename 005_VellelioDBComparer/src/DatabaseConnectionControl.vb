' Lets a user pick a SQL Server and database, verify the connection, and publish the outcome to
' the hosting form. The control loads the server list, then reloads the database list whenever the
' server changes. It verifies the chosen database through _DAInfo and builds an OLE DB connection
' string. Edits to the server, database or credentials clear the verified flag and raise
' AdConnectionInvalid, while a successful check raises AdConnectionVerified. AdInitializeControl
' must run before any verify or disconnect, because it creates _DAInfo.
Imports SQLDMO
Imports System.ComponentModel

Public Class DatabaseConnectionControl

#Region "Members"

    Private _DAInfo As DataAccessInfo
    ''' <summary>
    ''' Set to True only after a successful verification, and reset by any later edit to the inputs.
    ''' </summary>
    Private _existDatabase As Boolean = False
    Private _silentMode As Boolean = False
    Private _initializeOnLoad As Boolean = True
    Private _connectionString As String
#End Region

#Region "Properties"
    <Browsable(False)> _
    Public ReadOnly Property AdConnectionInfo() As DataAccessInfo
        Get
            If Not Me.DesignMode Then
                Return _DAInfo
            Else
                Return Nothing
            End If
        End Get
    End Property
    <Browsable(False)> _
    Public ReadOnly Property AdDatabaseExist() As Boolean
        Get
            ' In design mode the getter has no Return, so it yields the default False.
            If Not Me.DesignMode Then
                Return _existDatabase
            Else

            End If
        End Get
    End Property

    Public Property AdSilentMode() As Boolean
        Get
            Return _silentMode
        End Get
        Set(ByVal Value As Boolean)
            _silentMode = Value
        End Set
    End Property
    Public Property AdInitializeOnLoad() As Boolean
        Get
            Return _initializeOnLoad
        End Get
        Set(ByVal Value As Boolean)
            _initializeOnLoad = Value
        End Set
    End Property
    Public ReadOnly Property AdConnectionString() As String
        Get
            Return _connectionString
        End Get
    End Property
#End Region

#Region "Events"

    Private Sub AdCompareDataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When AdInitializeOnLoad is False the control stays disabled until the host calls
        ' AdInitializeControl, which enables it.
        If Not Me.DesignMode AndAlso _initializeOnLoad Then
            AdInitializeControl()
        ElseIf Not Me.DesignMode AndAlso Not _initializeOnLoad Then
            Me.Enabled = False
        End If
    End Sub

    Public Event AdConnectionVerified(ByVal sender As Object, ByVal arg As ConnectionVerifiedEventArgs)
    Public Event AdConnectionInvalid(ByVal sender As Object)

    Private Sub btnConnectionVerifySource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectionVerifySource.Click
        Dim cstrErr As String = ""

        If cmbDatabaseSource.Text <> String.Empty Then
            Dim conArg As New ConnectionArgs()
            conArg.ServerName = cmbServerSource.Text
            conArg.DatabaseName = cmbDatabaseSource.Text
            conArg.IsConnectionTrust = rdbWinAutSource.Checked
            conArg.User = txtUserSource.Text
            conArg.Password = txtPasswordSource.Text

            ' Cleared before the check so that a failed verification leaves the control marked as
            ' not connected.
            _existDatabase = False

            ' On failure cstrErr holds the message shown to the user and the database box is
            ' emptied; on success the same variable is shown as information unless silent mode is
            ' on.
            If Not Connection.ConnectionVerify(_DAInfo, conArg, cstrErr, False) Then
                cmbDatabaseSource.Text = String.Empty
                FdMsgBox.Exclamation(cstrErr)
                Exit Sub
            End If
            btnDisconnectSource.Enabled = True

            _existDatabase = True

            If Not _silentMode Then
                FdMsgBox.Information(cstrErr)
            End If

            ' The words Server and DataBase in this template are placeholders. For server SRV1 and
            ' database Sales the result ends with "Initial Catalog=Sales;Data Source=SRV1".
            _connectionString = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
            _connectionString = _connectionString.Replace("Server", cmbServerSource.Text)
            _connectionString = _connectionString.Replace("DataBase", cmbDatabaseSource.Text)

            ' SQL authentication swaps integrated security for explicit password and user ID
            ' entries and turns on Persist Security Info.
            If rdbSQLAutSource.Checked Then
                _connectionString = _connectionString.Replace("Integrated Security=SSPI;", "Password=" & _
                    txtPasswordSource.Text & ";User ID=" & _
                    txtUserSource.Text & ";")
                _connectionString = _connectionString.Replace("Persist Security Info=False;", "Persist Security Info=True;")
            End If

            RaiseEvent AdConnectionVerified(Me, New ConnectionVerifiedEventArgs(_DAInfo))
        Else
            FdMsgBox.Exclamation("Set database and server.")
        End If
    End Sub

    Private Sub cmbServerSource_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbServerSource.Validating
        ' Running the selection handler here means a typed server name also reloads the database
        ' list.
        cmbServerSource_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cmbServerSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbServerSource.SelectedIndexChanged
        Dim objDBList As Object()
        cmbDatabaseSource.Items.Clear()
        cmbDatabaseSource.Text = String.Empty

        objDBList = AdGetDBList(cmbServerSource.Text, rdbWinAutSource.Checked, txtUserSource.Text, txtPasswordSource.Text)
        ' AdGetDBList returns Nothing only when the lookup fails, so only a failed lookup clears
        ' the server text. An empty server name gives an empty array and leaves the text as it is.
        If objDBList Is Nothing Then
            cmbServerSource.Text = String.Empty
        Else
            cmbDatabaseSource.Items.AddRange(objDBList)
        End If

        btnDisconnectSource.Enabled = False
        _existDatabase = False

        RaiseEvent AdConnectionInvalid(Me)

    End Sub

    Private Sub cmbDatabaseSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDatabaseSource.SelectedIndexChanged
        btnDisconnectSource.Enabled = False
        _existDatabase = False
        RaiseEvent AdConnectionInvalid(Me)
    End Sub

    ''' <summary>
    ''' Windows authentication makes the credential boxes read-only, and clearing the server forces
    ''' the database list to be loaded again under the new mode.
    ''' </summary>
    Private Sub rdbWinAutentSource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbWinAutSource.CheckedChanged
        txtUserSource.ReadOnly = rdbWinAutSource.Checked
        txtPasswordSource.ReadOnly = rdbWinAutSource.Checked
        cmbServerSource.Text = String.Empty
        If Not rdbWinAutSource.Checked Then
            txtUserSource.Text = "dbuser"
            txtPasswordSource.Text = "YOUR_PASSWORD"
        End If
    End Sub

    Private Function AdGetDBList(ByVal serverName As String, ByVal isTrust As Boolean, ByVal login As String, ByVal pwd As String) As Object()
        Dim objDbList As Object()
        Dim cstrErr As String

        ' Starts with an empty array, so callers get Nothing only from a failed GetDBList call.
        objDbList = New Object() {}
        cstrErr = ""

        If serverName <> String.Empty Then
            ' Trusted connections use the overload without login and password.
            If isTrust Then
                objDbList = FdSQLDMO.GetDBList(serverName, cstrErr, False)
            Else
                objDbList = FdSQLDMO.GetDBList(serverName, login, pwd, cstrErr, False)
            End If
            If objDbList Is Nothing Then
                FdMsgBox.Exclamation(cstrErr)
            End If
        End If

        Return objDbList
    End Function

    ''' <summary>
    ''' Any credential edit drops both the verified state and the built connection string.
    ''' </summary>
    Private Sub txtUserSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserSource.TextChanged
        _existDatabase = False
        _connectionString = ""
        RaiseEvent AdConnectionInvalid(Me)
    End Sub

    Private Sub txtPasswordSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasswordSource.TextChanged
        _existDatabase = False
        _connectionString = ""
        RaiseEvent AdConnectionInvalid(Me)
    End Sub

    Private Sub btnDisconnectSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnectSource.Click
        ' Relies on AdInitializeControl having created _DAInfo.
        _DAInfo.Server.DisConnect()
        cmbServerSource.Text = String.Empty
        btnDisconnectSource.Enabled = False
        _existDatabase = False

    End Sub

#End Region

#Region "Methods"

    Public Sub AdDisconnection()
        ' Cleared here because the disconnect handler does not reset the connection string.
        _connectionString = ""
        btnDisconnectSource.PerformClick()
    End Sub
    ''' <summary>
    ''' The click handler runs synchronously, so the returned flag is True only if this verification
    ''' succeeded.
    ''' </summary>
    Public Function AdConnection() As Boolean
        btnConnectionVerifySource.PerformClick()
        Return _existDatabase
    End Function
    Public Sub AdInitializeControl()
        Dim servers As Object()
        Me.Enabled = True
        Me.Refresh()

        ' The loaded server list is added to the combo box as is.
        servers = FdSQLDMO.GetServerList(True)
        cmbServerSource.Items.AddRange(servers)

        rdbWinAutSource.Checked = True

        ' _DAInfo is Nothing until this line runs, and the verify and disconnect handlers depend
        ' on it.
        _DAInfo = New DataAccessInfo(New SQLDMO.SQLServer2Class)
    End Sub

#End Region

End Class
