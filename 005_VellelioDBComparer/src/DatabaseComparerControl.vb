' Hosts a WinForms user control where a user picks a source and a destination SQL Server database,
' verifies both connections, and runs a schema comparison between them. The work goes in stages.
' AdInitializeControl fills the server lists and disables the destination and bottom panels.
' Verifying the source enables the destination panel, and verifying the destination enables the
' bottom panel and loads the object-list combo from dstObjectList. Any change to a server,
' database or credential resets the later stages, clears the matching existence flags and raises
' an invalid event so a host can react. Comparison pushes filter and option flags into Comparer,
' calls CompareDatabases, then either reports identity or opens ChangesForm; both outcomes can end
' in AdOnCompareCorrectlyTerminate.
Imports Vellelio.UI

Public Class DatabaseComparerControl
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#Region "Variables"
    ''' <summary>
    ''' Connection holders for each side, created only in AdInitializeControl. Until that runs they
    ''' are Nothing, so verify, compare and disconnect all depend on initialization having happened
    ''' first.
    ''' </summary>
    Private _sourceDAInfo As DataAccessInfo
    Private _destinationDAInfo As DataAccessInfo
    ''' <summary>
    ''' Set to True only after the matching verify succeeds, and reset to False by every
    ''' invalidation path. AdSourceConnection and AdDestinationConnection report their outcome by
    ''' reading these flags.
    ''' </summary>
    Private _existDatabaseSource As Boolean = False
    Private _existDatabaseDestination As Boolean = False
    ''' <summary>
    ''' When True, the success message boxes after verification are skipped; the failure
    ''' exclamations still show.
    ''' </summary>
    Private _silentMode As Boolean = False
    ''' <summary>
    ''' Read by the Load handler: False leaves the control disabled until a host calls
    ''' AdInitializeControl itself.
    ''' </summary>
    Private _initializeOnLoad As Boolean = True

#End Region

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdSourceInfo() As DataAccessInfo
        Get
            ' In design mode the designer gets Nothing instead of the live connection holder.
            If Not Me.DesignMode Then
                Return _sourceDAInfo
            Else
                Return Nothing
            End If
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdDestinationInfo() As DataAccessInfo
        Get
            If Not Me.DesignMode Then
                Return _destinationDAInfo
            Else
                Return Nothing
            End If
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property AdExistDatabaseSource() As Boolean
        Get
            ' Outside design mode returns the flag. In design mode the getter ends without a
            ' Return, so VB yields the Boolean default, False.
            If Not Me.DesignMode Then
                Return _existDatabaseSource
            End If
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
   Public ReadOnly Property AdExistDatabaseDestination() As Boolean
        Get
            If Not Me.DesignMode Then
                Return _existDatabaseDestination
            End If
        End Get
    End Property


    ''' <summary>
    ''' Returns the raw filter text, which already holds the expanded form if a leading "*" was
    ''' rewritten during validation.
    ''' </summary>
    Public ReadOnly Property AdExcludeObjectStartingWith() As String
        Get
            Return Me.txtFilterObjects.Text
        End Get
    End Property

    Public ReadOnly Property AdCompareObjectListText() As String
        Get
            Return Me.cmbObjectList.Text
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

    ''' <summary>
    ''' Writes the filter directly; the "*" expansion in txtFilterObjects_Validating runs only when
    ''' the text box validates, not on this assignment.
    ''' </summary>
    Public Sub AdSetObjectStatWithFilter(ByVal value As String)
        Me.txtFilterObjects.Text = value
    End Sub

#Region "Form Coordinator"

    Private Sub AdCompareDataBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Neither branch runs in design mode, so the designer shows the control enabled but
        ' unpopulated.
        If Not Me.DesignMode AndAlso _initializeOnLoad Then
            AdInitializeControl()
        ElseIf Not Me.DesignMode AndAlso Not _initializeOnLoad Then
            Me.Enabled = False
        End If
    End Sub

#End Region

#Region "Event Sollevati"

    Public Event AdSourceConnectionVerified(ByVal sender As Object, ByVal arg As ConnectionVerifiedEventArgs)
    Public Event AdDestinationConnectionVerified(ByVal sender As Object, ByVal arg As ConnectionVerifiedEventArgs)
    ''' <summary>
    ''' Raised on every change of source server, database, user or password, including each
    ''' keystroke in the credential boxes, so a host should read it as "the verified state may be
    ''' stale".
    ''' </summary>
    Public Event AdSourceInvalid(ByVal sender As Object)
    Public Event AdDestinationInvalid(ByVal sender As Object)
    Public Event AdObjectListValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised without arguments after a comparison ends with identical databases, either found
    ''' directly or reported by ChangesForm.
    ''' </summary>
    Public Event AdCompareCorrectlyTerminate()

#End Region

#Region "Handle Source"

    Private Sub btnConnectionVerifySource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectionVerifySource.Click
        Dim ConnectionMessage As String = ""
        Dim d As ConnectionArgs

        ' Only the database text is checked here; an empty server name is passed on to
        ' ConnectionVerify.
        If cmbDatabaseSource.Text <> String.Empty Then
            d = New ConnectionArgs

            d.ServerName = cmbServerSource.Text
            d.DatabaseName = cmbDatabaseSource.Text
            d.IsConnectionTrust = rdbWinAutSource.Checked
            d.User = txtUserSource.Text
            d.Password = txtPasswordSource.Text

            ' Cleared before the attempt, so a failed verify leaves the flag False even if an
            ' earlier verify had succeeded.
            _existDatabaseSource = False
            If Not Connection.ConnectionVerify(_sourceDAInfo, d, ConnectionMessage, False) Then
                ' Blanking the database text on failure makes the user choose a database again
                ' before retrying.
                cmbDatabaseSource.Text = String.Empty
                FdMsgBox.Exclamation(ConnectionMessage)
            Else
                ' Success unlocks the destination stage, which stays disabled until the source is
                ' verified.
                Me.pnlDestination.Enabled = True
                Me.btnDisconnectSource.Enabled = True
                _existDatabaseSource = True
                If Not _silentMode Then FdMsgBox.Information(ConnectionMessage)
                RaiseEvent AdSourceConnectionVerified(Me, New ConnectionVerifiedEventArgs(_sourceDAInfo))
            End If

        Else
            FdMsgBox.Exclamation("Set database and server.")
        End If

    End Sub

#End Region

#Region "Handle Destination"

    Private Sub btnConnectionVerifyDestination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConnectionVerifyDestination.Click
        Dim ConnectionMessage As String = ""
        Dim d As ConnectionArgs

        If cmbDataBaseDestination.Text <> String.Empty Then
            d = New ConnectionArgs

            d.ServerName = cmbServerDestination.Text
            d.DatabaseName = cmbDataBaseDestination.Text
            d.IsConnectionTrust = rdbWinAutDestination.Checked
            d.User = txtUserDestination.Text
            d.Password = txtPasswordDestination.Text
            ' Emptied before verifying so that a failure keeps no object list left over from a
            ' previous destination.
            Me.dstObjectList.Clear()

            _existDatabaseDestination = False
            If Not Connection.ConnectionVerify(_destinationDAInfo, d, ConnectionMessage, False) Then
                cmbDataBaseDestination.Text = String.Empty
                FdMsgBox.Exclamation(ConnectionMessage)
            Else
                Me.pnlBottom.Enabled = True
                Me.btnDisconnectDestination.Enabled = True
                _existDatabaseDestination = True
                ' The object list is loaded through the source connection, not the destination. If
                ' loading fails, the combo is unbound and its panel disabled so no list can be
                ' chosen.
                If Comparer.SetDstObjectList(_sourceDAInfo, dstObjectList) Then
                    Me.pnlObjectsToCompare.Enabled = True
                    cmbObjectList.DataSource = dstObjectList.VellelioDataset
                    ' Display and value both use the dataset's column, so cmbObjectList.Text is
                    ' the list name that is later passed to Comparer and Common.
                    cmbObjectList.DisplayMember = dstObjectList.VellelioDataset.DataSetColumn.ColumnName
                    cmbObjectList.ValueMember = dstObjectList.VellelioDataset.DataSetColumn.ColumnName
                Else
                    Me.pnlObjectsToCompare.Enabled = False
                    cmbObjectList.DataSource = Nothing
                    cmbObjectList.DisplayMember = ""
                    cmbObjectList.ValueMember = ""
                End If

                If Not _silentMode Then FdMsgBox.Information(ConnectionMessage)
                RaiseEvent AdDestinationConnectionVerified(Me, New ConnectionVerifiedEventArgs(_destinationDAInfo))
            End If


        Else
            FdMsgBox.Exclamation("Set server and database.")
        End If

    End Sub

#End Region

    Private Sub btnCompareDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompareDB.Click
        Dim compareResult As Integer
        Dim changesForm As ChangesForm

        ' Three specific database names are refused as the destination: an error box appears and
        ' no comparison runs.
        If _destinationDAInfo.Info.DatabaseName = "Vellelio310Commerce" Then
            FdMsgBox.ErrorWarning("Non è possibile utilizzare il database 'Vellelio310Commerce' come destinazione dell'allineamento", False)
        ElseIf _destinationDAInfo.Info.DatabaseName = "Vellelio310System" Then
            FdMsgBox.ErrorWarning("Non è possibile utilizzare il database 'Vellelio310System' come destinazione dell'allineamento", False)
        ElseIf _destinationDAInfo.Info.DatabaseName = "Vellelio310Licenze" Then
            FdMsgBox.ErrorWarning("Non è possibile utilizzare il database 'Vellelio310Licenze' come destinazione dell'allineamento", False)
        Else

            ' Every option is set on Comparer before CompareDatabases is called, so a comparison
            ' uses the checkbox and filter values as they stand at this click.
            Comparer.SetDstObjectListDettaglio(_sourceDAInfo, dstObjectList)

            Comparer.SetObjectFilterPrefix(txtFilterObjects.Text)
            Comparer.SetCheckColumnsPositionFlag(chkColumnsPosition.Checked)
            Comparer.SetCheckTriggerEAutonodoFlag(Me.chkReplicaTriggerEDefaultAutonodo.Checked)
            Comparer.SetCheckTriggerStoricoFlag(Me.chkStoricoTrigger.Checked)
            Comparer.SetCheckNonControllareLaCollation(Me.chkNonControllareLaCollation.Checked)
            ' A result of 0 means no differences; any other value leads to the question box.
            ' dstChanges is the dataset later handed to ChangesForm for display.
            compareResult = Comparer.CompareDatabases(_sourceDAInfo, _destinationDAInfo, dstChanges, dstObjectList, True, False)

            If compareResult = 0 Then
                FdMsgBox.Information("Databases are identical." & vbCrLf & vbCrLf & "Comparision time: " & Comparer.CompareSeconds & " seconds")
                AdOnCompareCorrectlyTerminate()
            Else
                ' Only a Yes answer opens the changes dialog; No ends without raising the
                ' completion event.
                If FdMsgBox.Question("Comparision time: " & Comparer.CompareSeconds & " seconds" & vbCrLf & vbCrLf & "There are differences between databases. Visualize changes?", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    changesForm = New ChangesForm
                    changesForm.DatasetChanges = dstChanges
                    changesForm.DatasetCompareObjectList = dstObjectList
                    changesForm.SourceDAInfo = _sourceDAInfo
                    changesForm.DestinationDAInfo = _destinationDAInfo
                    ' The dialog is modal, so IsDatabaseIdentical is read after the user closes
                    ' it. ShowDialog does not dispose the form, hence the explicit Dispose.
                    changesForm.ShowDialog(Me)
                    If CType(changesForm, ChangesForm).IsDatabaseIdentical Then AdOnCompareCorrectlyTerminate()
                    changesForm.Dispose()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' A typed server name does not raise SelectedIndexChanged, so Validating reruns the same
    ''' reload; the handler ignores its null sender and args.
    ''' </summary>
    Private Sub cmbServerSource_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbServerSource.Validating
        cmbServerSource_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cmbServerDestination_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbServerDestination.Validating
        cmbServerDestination_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cmbServerSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbServerSource.SelectedIndexChanged
        Dim dbList As Object()

        ' The database choices are cleared first so an unreachable server leaves them empty. When
        ' AdGetDBList returns Nothing, the server text is blanked as well.
        cmbDatabaseSource.Items.Clear()
        cmbDatabaseSource.Text = String.Empty
        dbList = AdGetDBList(cmbServerSource.Text, rdbWinAutSource.Checked, txtUserSource.Text, txtPasswordSource.Text)
        If dbList Is Nothing Then
            cmbServerSource.Text = String.Empty
        Else
            cmbDatabaseSource.Items.AddRange(dbList)
        End If

        'aggiungo questo per invalidare il pulsante di comparazione se la verifica cambia
        cmbObjectList.DataSource = Nothing
        cmbObjectList.DisplayMember = ""
        cmbObjectList.ValueMember = ""
        ' A new source server invalidates everything after it: both panels, the destination
        ' selections, and both existence flags.
        Me.pnlDestination.Enabled = False
        Me.pnlBottom.Enabled = False
        cmbServerDestination.Text = String.Empty
        cmbDataBaseDestination.Text = String.Empty
        Me.btnDisconnectSource.Enabled = False

        _existDatabaseSource = False
        _existDatabaseDestination = False
        RaiseEvent AdSourceInvalid(Me)
    End Sub

    Private Sub cmbServerDestination_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbServerDestination.SelectedIndexChanged
        Dim dbList As Object()

        ' Same reload for the destination side. Only destination-stage state and its flag are
        ' reset; the source stays verified.
        cmbDataBaseDestination.Items.Clear()
        cmbDataBaseDestination.Text = String.Empty
        dbList = AdGetDBList(cmbServerDestination.Text, rdbWinAutDestination.Checked, txtUserDestination.Text, txtPasswordDestination.Text)
        If dbList Is Nothing Then
            cmbServerDestination.Text = String.Empty
        Else
            cmbDataBaseDestination.Items.AddRange(dbList)
        End If

        'aggiungo questo per invalidare il pulsante di comparazione se la verifica cambia
        cmbObjectList.DataSource = Nothing
        cmbObjectList.DisplayMember = ""
        cmbObjectList.ValueMember = ""
        Me.pnlBottom.Enabled = False
        Me.pnlObjectsToCompare.Enabled = True
        Me.btnDisconnectDestination.Enabled = False

        _existDatabaseDestination = False
        RaiseEvent AdDestinationInvalid(Me)
    End Sub

    ''' <summary>
    ''' A new source database voids both verifications even with the server unchanged. The reset
    ''' matches a source server change, but without reloading the database list.
    ''' </summary>
    Private Sub cmbDatabaseSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDatabaseSource.SelectedIndexChanged
        'aggiungo questo per invalidare il pulsante di comparazione se la verifica cambia
        cmbObjectList.DataSource = Nothing
        cmbObjectList.DisplayMember = ""
        cmbObjectList.ValueMember = ""
        Me.pnlDestination.Enabled = False
        Me.pnlBottom.Enabled = False
        cmbServerDestination.Text = String.Empty
        cmbDataBaseDestination.Text = String.Empty
        Me.btnDisconnectSource.Enabled = False

        _existDatabaseSource = False
        _existDatabaseDestination = False
        RaiseEvent AdSourceInvalid(Me)
    End Sub

    ''' <summary>
    ''' Only the bottom stage and the destination flag are reset; the destination server and its
    ''' database list stay as they are.
    ''' </summary>
    Private Sub cmbDataBaseDestination_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataBaseDestination.SelectedIndexChanged
        'aggiungo questo per invalidare il pulsante di comparazione se la verifica cambia
        cmbObjectList.DataSource = Nothing
        cmbObjectList.DisplayMember = ""
        cmbObjectList.ValueMember = ""
        Me.pnlBottom.Enabled = False
        _existDatabaseDestination = False
        Me.btnDisconnectDestination.Enabled = False

        RaiseEvent AdDestinationInvalid(Me)
    End Sub

    Private Sub rdbWinAutentSource_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbWinAutSource.CheckedChanged
        ' Windows authentication makes the credential boxes read-only. The server text is blanked
        ' so the user must choose it again, which reloads the databases under the new mode.
        txtUserSource.ReadOnly = rdbWinAutSource.Checked
        txtPasswordSource.ReadOnly = rdbWinAutSource.Checked
        cmbServerSource.Text = String.Empty

        ' Switching to SQL authentication fills in default credentials. These assignments also
        ' raise AdSourceInvalid through the TextChanged handlers.
        If Not rdbWinAutSource.Checked Then
            txtUserSource.Text = "AdmUser"
            txtPasswordSource.Text = "<password>"
        End If
    End Sub

    Private Sub rdbWinAutentDestination_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbWinAutDestination.CheckedChanged
        txtUserDestination.ReadOnly = rdbWinAutDestination.Checked
        txtPasswordDestination.ReadOnly = rdbWinAutDestination.Checked
        cmbServerDestination.Text = String.Empty

        If Not rdbWinAutDestination.Checked Then
            txtUserDestination.Text = "AdmUser"
            txtPasswordDestination.Text = "<password>"
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty array when the server name is empty, the list from FdSQLDMO otherwise, and
    ''' Nothing when that call yields Nothing, after showing its message. For example, a server of
    ''' "" gives {}, AddRange adds nothing and the server text stays empty. Callers treat Nothing as
    ''' an unreachable server.
    ''' </summary>
    Private Function AdGetDBList(ByVal serverName As String, ByVal isTrust As Boolean, ByVal login As String, ByVal pwd As String) As Object()
        Dim dbList() As Object = {}
        Dim ErrorMessage As String = ""

        If serverName <> String.Empty Then
            ' Trusted connections use the overload that takes no login or password.
            If isTrust Then
                dbList = FdSQLDMO.GetDBList(serverName, ErrorMessage, False)
            Else
                dbList = FdSQLDMO.GetDBList(serverName, login, pwd, ErrorMessage, False)
            End If

            If dbList Is Nothing Then
                FdMsgBox.Exclamation(ErrorMessage)
            End If
        End If

        Return dbList
    End Function

    ''' <summary>
    ''' Public so that a host which set AdInitializeOnLoad to False can run it later. Server lists
    ''' are appended without clearing, so each call adds the full list to both combos again.
    ''' </summary>
    Public Sub AdInitializeControl()
        Dim serverList As Object()

        Me.Enabled = True
        Me.Refresh()
        serverList = FdSQLDMO.GetServerList(True)
        cmbServerSource.Items.AddRange(serverList)
        cmbServerDestination.Items.AddRange(serverList)
        ' Setting the radio buttons raises CheckedChanged when the state actually changes, which
        ' makes the credential boxes read-only and blanks the server text.
        rdbWinAutSource.Checked = True
        rdbWinAutDestination.Checked = True

        Me.pnlDestination.Enabled = False
        Me.pnlBottom.Enabled = False

        ' Fresh connection holders replace any earlier ones, each wrapping its own SQLDMO server
        ' object.
        _sourceDAInfo = New DataAccessInfo(New SQLDMO.SQLServer2Class)
        _destinationDAInfo = New DataAccessInfo(New SQLDMO.SQLServer2Class)
    End Sub

    Private Sub AdOnCompareCorrectlyTerminate()
        ' Alignment runs only when an object list is selected. Empty combo text skips it, but the
        ' completion event is still raised.
        If cmbObjectList.Text <> "" Then
            Common.AlignSourceDestinationDataset(Me.cmbObjectList.Text, _sourceDAInfo, _destinationDAInfo)
        End If

        RaiseEvent AdCompareCorrectlyTerminate()
    End Sub

    ''' <summary>
    ''' Unlike the combo handlers, these only raise the event; the existence flags and panels keep
    ''' their state.
    ''' </summary>
    Private Sub txtUserSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserSource.TextChanged
        RaiseEvent AdSourceInvalid(Me)
    End Sub

    Private Sub txtPasswordSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasswordSource.TextChanged
        RaiseEvent AdSourceInvalid(Me)
    End Sub

    Private Sub txtUserDestination_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserDestination.TextChanged
        RaiseEvent AdDestinationInvalid(Me)
    End Sub

    Private Sub txtPasswordDestination_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasswordDestination.TextChanged
        RaiseEvent AdDestinationInvalid(Me)
    End Sub


    Private Sub btnDisconnectSource_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisconnectSource.Click
        ' Casts Server to the SQLDMO interface to disconnect. The destination panel stays enabled;
        ' only the source flag and disconnect button change.
        CType(_sourceDAInfo.Server, SQLDMO._SQLServer2).DisConnect()
        Me.cmbServerSource.Text = String.Empty
        Me.btnDisconnectSource.Enabled = False
        _existDatabaseSource = False
    End Sub

    Private Sub btnDisconnectDestination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisconnectDestination.Click
        CType(_destinationDAInfo.Server, SQLDMO._SQLServer2).DisConnect()
        Me.cmbServerDestination.Text = String.Empty
        Me.btnDisconnectDestination.Enabled = False
        _existDatabaseDestination = False
    End Sub

    ''' <summary>
    ''' PerformClick does nothing when the button cannot be selected, for example while disabled, so
    ''' before a verify or after a disconnect this call has no effect.
    ''' </summary>
    Public Sub AdSourceDisconnection()
        Me.btnDisconnectSource.PerformClick()
    End Sub

    Public Sub AdDestinationDisconnection()
        Me.btnDisconnectDestination.PerformClick()
    End Sub

    Public Function AdSourceConnection() As Boolean
        Me.btnConnectionVerifySource.PerformClick()
        ' Because the flag is cleared before each attempt, a failed verify returns False. If the
        ' button cannot be selected, no attempt runs and the current flag is returned unchanged.
        If _existDatabaseSource = True Then Return True Else Return False
    End Function

    Public Function AdDestinationConnection() As Boolean
        Me.btnConnectionVerifyDestination.PerformClick()
        If _existDatabaseDestination = True Then Return True Else Return False
    End Function

    Private Sub cmbObjectList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbObjectList.SelectionChangeCommitted
        ' SelectionChangeCommitted comes only from user selection, so binding the DataSource in
        ' code never reaches Comparer through here.
        If Not Me.IsHandleCreated Then
            Exit Sub
        End If

        ' Selects the chosen list by name inside dstObjectList. The event then passes the combo,
        ' not this control, as sender.
        Comparer.SelectDatasetToCompare(Me.cmbObjectList.Text, dstObjectList)

        RaiseEvent AdObjectListValueChanged(Me.cmbObjectList, New EventArgs)
    End Sub

    Private Sub txtFilterObjects_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFilterObjects.Validating
        'gestione replace parametrico *Value
        If (Me.txtFilterObjects.Text.StartsWith("*")) Then
            Me.txtFilterObjects.Text = "_" & Me.txtFilterObjects.Text.Substring(1) & ", _vw" & Me.txtFilterObjects.Text.Substring(1)
        End If
    End Sub

End Class
