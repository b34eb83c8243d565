' Runs a sequence of database structure checks and repairs from a window, against the database
' picked in a connection control. Each successful connection verification opens a new `FdDatabase`
' into `_database` and resets the buttons so the work restarts from the rowguid check. The later
' steps (users-and-dates, deleting and creating the '__Autonodo' columns) are enabled only after
' earlier steps have run. View regeneration and collation take the control's own connection info
' instead of `_database`. The consistency check builds a separate connection from configuration.
Imports Vellelio.Configuration
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.DBComparer

Public Class DatabaseControlloCaratteristicheForm
  Inherits Vellelio.UI.FdExtensionBaseForm

#Region " Declarations - Variables "
  Private _database As FdDatabase
  Private _dbSystemPerQuery As New SelveLia.DB.AdDBSelveLia
#End Region

#Region " Public - Form methods "

  Public Sub New()
    MyBase.New()

    '
    ' Avvio codice di impostazione controlli
    '
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' The header text is set before `MyBase.OnLoad`, which raises `Load`, so it is already in place
  ''' when `GestioneDBForm_Load` runs.
  ''' </summary>
  Protected Overrides Sub OnLoad(ByVal e As EventArgs)
    Me.cntDatabaseConnectionControl.lblHeaderSource.Text = "Selezionare il database da controllare"
    MyBase.OnLoad(e)
  End Sub

#End Region

#Region " Private - Form methods "

  ''' <summary>
  ''' Starts with every action disabled, so nothing can run before a connection is verified, and
  ''' preselects SQL authentication with its login fields filled in.
  ''' </summary>
  Private Sub GestioneDBForm_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load

    '
    ' Disabilita controlli
    '
    DisabilitaControlli()

    '
    ' Abilita control collegamento a DB
    '
    Me.cntDatabaseConnectionControl.rdbSQLAutSource.Checked = True
    Me.cntDatabaseConnectionControl.txtUserSource.Text = "dbadmin"
    Me.cntDatabaseConnectionControl.txtPasswordSource.Text = "<PASSWORD>"

  End Sub

  Private Sub btnChiudi_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles btnChiudi.Click

    Me.Close()

  End Sub

  ''' <summary>
  ''' Shared reset used at load, when the connection turns invalid, and when connecting fails; it
  ''' leaves only the connection control and Close usable.
  ''' </summary>
  Private Sub DisabilitaControlli()

    '
    ' Disabilita controlli
    '
    Me.btnCheckRowguid.Enabled = False

    Me.btnCreaRowGuid.Enabled = False
    Me.btnCancellaAutoNodo.Enabled = False
    Me.btnCreaAutoNodo.Enabled = False
    Me.btnCreaUtentiEDate.Enabled = False

    Me.btnRigeneraViste.Enabled = False
    Me.btnSetCollation.Enabled = False
    Me.btnCheckCoerenza.Enabled = False

    Me.txtUtilizziDatabase.Enabled = False
  End Sub

  ''' <summary>
  ''' Each verification replaces `_database` and switches the follow-up buttons off again, so the
  ''' rowguid, users-and-dates and '__Autonodo' steps have to be repeated in order for the new
  ''' database.
  ''' </summary>
  Private Sub cntDatabaseConnectionControl_AdSourceConnectionVerified(ByVal sender As Object, ByVal arg As ConnectionVerifiedEventArgs) Handles cntDatabaseConnectionControl.AdConnectionVerified
    '
    ' Abilita controlli
    '
    ' Dimentica la connessione precedente
    Me._database = DatabaseFunctions.ConnectDatabase(Me.cntDatabaseConnectionControl.cmbServerSource.Text, _
                                   Me.cntDatabaseConnectionControl.cmbDatabaseSource.Text, _
                                   Me.cntDatabaseConnectionControl.rdbWinAutSource.Checked, _
                                   Me.cntDatabaseConnectionControl.txtUserSource.Text, _
                                   Me.cntDatabaseConnectionControl.txtPasswordSource.Text)
    ' A connection that could not be made (its error already shown) leaves the steps off.
    If Me._database Is Nothing Then DisabilitaControlli() : Exit Sub

    ' Abilita controllo di esistenza delle proprietà rowguid
    Me.btnCheckRowguid.Enabled = True
    Me.btnCheckCoerenza.Enabled = True

    Me.txtUtilizziDatabase.Enabled = True

    ' Abilita controllo da gestire in gruppo
    Me.btnRigeneraViste.Enabled = True
    Me.btnSetCollation.Enabled = True

    ' Disabilita controlli che verranno abilitati durante l'esecuzione e gestione delle funzioni
    Me.btnCreaRowGuid.Enabled = False
    Me.btnCreaUtentiEDate.Enabled = False
    Me.btnCancellaAutoNodo.Enabled = False
    Me.btnCreaAutoNodo.Enabled = False

  End Sub

  Private Sub cntDatabaseConnectionControl_AdConnectionInvalid(ByVal sender As Object) Handles cntDatabaseConnectionControl.AdConnectionInvalid
    '
    ' Disabilita controlli
    '
    DisabilitaControlli()
  End Sub

  Private Sub btnCheckRowguid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckRowguid.Click
    ' An empty database name stops the check before `_database` is used.
    If Me.cntDatabaseConnectionControl.cmbDatabaseSource.Text = "" Then
      MsgBox.Warning(Me, "Non è stato selezionato il database", False)
    Else
      ' `FdRowguideCheckOK` is read right after this call, so the check must run first for the
      ' flag to reflect this database.
      DatabaseControlloCaratteristicheClass.FdRowguideCheck(Me.cntDatabaseConnectionControl, _database)
      ' Rowguid creation is enabled whatever the check found, while users-and-dates becomes
      ' available only when the check passes.
      Me.btnCreaRowGuid.Enabled = True
      If DatabaseControlloCaratteristicheClass.FdRowguideCheckOK Then
        Me.btnCreaUtentiEDate.Enabled = True
      End If
    End If
  End Sub

  Private Sub btnCreaRowguid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreaRowGuid.Click
    ' Works on the `FdDatabase` opened at verification, not on whatever the control shows now.
    DatabaseControlloCaratteristicheClass.FdRowguideCrea(_database)
  End Sub

  Private Sub btnCheckCoerenza_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckCoerenza.Click

    Dim strDBName As String

    Dim strCnnString As String
    Dim strUtilizziDatabase As String = Me.txtUtilizziDatabase.Text
    ' The text box holds a usage name, not a database name; only "SelveLia" runs the check,
    ' and every other value exits before the completion message.
    If strUtilizziDatabase = "VellelioCommerce" Then
      MsgBox.Information(Me, "Per questo utilizzo database il check di coerenza deve essere eseguito da CommerceConfiguration")
      Exit Sub
    ElseIf strUtilizziDatabase = "SelveLia" Then
      ' This connection comes from the configured name for "SelveLia", not from the database
      ' chosen in the control, and it is compared against the `DataSet` of the same object.
      Dim dbSystemPerQuery As New SelveLia.DB.AdDBSelveLia
      strDBName = DatabaseClass.GetDBName("SelveLia", True)
      strCnnString = DatabaseClass.GetConnectionString(strDBName)
      dbSystemPerQuery.InitializeWithConnectionString(strCnnString)
      DatabaseControlloCaratteristicheClass.FdCheckCoerenzaDatabaseDataset(dbSystemPerQuery.Database, dbSystemPerQuery.DataSet)
    Else
      MsgBox.Information(Me, "Per questo utilizzo database non è ancora previsto il check di coerenza")
      Exit Sub
    End If

    ' Reached only through the "SelveLia" branch, since both other branches exit first.
    MsgBox.Information(Me, "Il controllo di coerenza DB vs DS è terminato")

  End Sub

  Private Sub btnRigeneraViste_Click(ByVal sender As Object, _
                                     ByVal e As EventArgs) Handles btnRigeneraViste.Click

    ' Uses the control's current connection info, so it can run without going through the rowguid
    ' steps.
    Dim connectionInfo As DataAccessInfo = Me.cntDatabaseConnectionControl.AdConnectionInfo
    DatabaseControlloCaratteristicheClass.FdDatabaseRigeneraViste(connectionInfo, Me.Cursor)

  End Sub

  Private Sub btnCollating_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetCollation.Click

    ' Like view regeneration, this depends only on the connection string held by the control.
    Dim strCnnString As String = Me.cntDatabaseConnectionControl.AdConnectionString
    DatabaseControlloCaratteristicheClass.FdDatabaseAggiornaCollation(strCnnString)

  End Sub

  Private Sub btnCreaUtentiEDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCreaUtentiEDate.Click

    ' The returned text lists tables that need manual work on '__Autonodo'; an empty string means
    ' none, and the messages below choose their wording from it.
    Dim strAutonodoError As String = DatabaseControlloCaratteristicheClass.FdUtentiEDateCrea(_database)

    ' Answering No keeps column deletion disabled and asks only for creation; Yes enables deletion
    ' as well.
    If MsgBox.Question(Me, "Abilitare la cancellazione delle colonne '__Autonodo' e quindi dei dati in esse contenuti (questa procedura è sconsigliata se il database è utilizzato in processi di Replica dei dati)?", "Definizione operazioni su colonna '__Autonodo'") = DialogResult.No Then

      If strAutonodoError = String.Empty Then
        MsgBox.Information(Me, "OPERAZIONI DA ESEGUIRE:" _
          + Shortcut.CrLf() + "1 - Creare, nelle tabelle del database in cui non è presente, la colonna '__Autonodo' con il pulsante" _
          + Shortcut.TraApici(Me.btnCreaAutoNodo.Text, "'", "'", True))
      Else
        ' Tells one table from several by checking whether the first CrLf is the final one. "T1" +
        ' CrLf (length 4) has its CrLf at index 2 = 4 − 2, so the singular text is used. "T1" +
        ' CrLf + "T2" + CrLf gives index 2 ≠ 6, so the plural text is used.
        If strAutonodoError.IndexOf(vbCrLf) <> strAutonodoError.Length - 2 Then
          MsgBox.Information(Me, "OPERAZIONI DA ESEGUIRE:" _
            + Shortcut.CrLf() + "1 - Spostare MANUALMENTE in ultima posizione la colonna '__Autonodo' (se già presente) nelle tabelle:" _
            + Shortcut.CrLf() + strAutonodoError _
            + Shortcut.CrLf() + "2 - Creare le colonne '__Autonodo' mancanti con il pulsante" _
            + Shortcut.TraApici(Me.btnCreaAutoNodo.Text, "'", "'", True))
        Else
          MsgBox.Information(Me, "OPERAZIONI DA ESEGUIRE:" _
            + Shortcut.CrLf() + "1 - Spostare MANUALMENTE in ultima posizione la colonna '__Autonodo' (se già presente) nella tabella:" _
            + Shortcut.CrLf() + strAutonodoError _
            + Shortcut.CrLf() + "2 - Creare le colonne '__Autonodo' mancanti con il pulsante" _
            + Shortcut.TraApici(Me.btnCreaAutoNodo.Text, "'", "'", True))
        End If
      End If

      Me.btnCancellaAutoNodo.Enabled = False

    Else

      'PROCEDURA SCONSIGLIATA SE IL DB E' CONDIVISO TRA PIU' UTENTI IN REPLICA
      MsgBox.Information(Me, "OPERAZIONI DA ESEGUIRE:" _
        + Shortcut.CrLf() + "1 - Cancellare la colonna '__Autonodo' da tutte le tabelle del database con il pulsante" _
        + Shortcut.TraApici(Me.btnCancellaAutoNodo.Text, "'", "'", True) _
        + Shortcut.CrLf() + "2 - Creare la colonna '__Autonodo' in tutte le tabelle del database con il pulsante" _
        + Shortcut.TraApici(Me.btnCreaAutoNodo.Text, "'", "'", True))

      Me.btnCancellaAutoNodo.Enabled = True

    End If

    ' Creation is enabled in both branches, because each set of instructions ends with creating
    ' the '__Autonodo' columns.
    Me.btnCreaAutoNodo.Enabled = True

  End Sub

  Private Sub btnCancellaAutoNodo_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCancellaAutoNodo.Click
    ' Deletion only becomes reachable through the Yes answer in the users-and-dates step.
    DatabaseControlloCaratteristicheClass.FdAutonodoCancella(_database)
  End Sub

  Private Sub btnCreaAutoNodo_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCreaAutoNodo.Click
    DatabaseControlloCaratteristicheClass.FdAutonodoCrea(_database)
  End Sub

#End Region

End Class
