' Extends the shared configuration environment with the point-of-sale context of the logged-in
' user: workstation, deposit, department, node and country. Each Initialize overload first runs
' the base environment setup and then InternalInitialize. InternalInitialize opens the application
' database, re-enables disabled constraints and checks table structures. It then reads the user's
' workstation row and its deposit row, copies their values into shared fields, and loads company
' and optional parameters. The shared getters throw until both the base environment and this layer
' are initialized, so every read must come after a completed Initialize call.
Imports Vellelio.Conversions
Imports Vellelio.Logging
Imports VellelioCommerce.DB
Imports Vellelio.Configuration
Imports Vellelio.Configuration.DB
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.Utilities

Imports Crystal = CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports

''' <summary>
''' Members are Shared and declared Shadows, so a call made through the base class name runs only
''' the base behaviour and never reaches InternalInitialize.
''' </summary>
Public Class Env
  Inherits Vellelio.Configuration.Env

#Region "Private Variables"

  Private Shared _deposito As Int32
  Private Shared _reparto As Int32
  Private Shared _nodo As Int32
  Private Shared _paese As String
  Private Shared _postazione As String
  ''' <summary>
  ''' Set to True only inside InternalInitialize, after the workstation and deposit values have been
  ''' stored.
  ''' </summary>
  Private Shared _isInitialized As Boolean = False

#End Region

#Region "Public Methods"

  Public Shared Shadows ReadOnly Property IsInitialized() As Boolean
    Get
      ' Both layers must be ready; a base environment initialized on its own still reports False
      ' here.
      Return Vellelio.Configuration.Env.IsInitialized AndAlso _isInitialized
    End Get
  End Property

  Public Shared ReadOnly Property Deposito() As Int32
    Get
      ' Each of the five getters repeats this guard, so reading any context value before
      ' Initialize raises an ApplicationException instead of returning default zeros or Nothing.
      If Not IsInitialized Then Throw New ApplicationException("Non è stato inizializzato l'ambiente 'Vellelio.Commerce'. Impossibile ottenere l'informazione richiesta.")
      Return _deposito
    End Get
  End Property

  Public Shared ReadOnly Property Reparto() As Int32
    Get
      If Not IsInitialized Then Throw New ApplicationException("Non è stato inizializzato l'ambiente 'Vellelio.Commerce'. Impossibile ottenere l'informazione richiesta.")
      Return _reparto
    End Get
  End Property

  Public Shared ReadOnly Property Nodo() As Int32
    Get
      If Not IsInitialized Then Throw New ApplicationException("Non è stato inizializzato l'ambiente 'Vellelio.Commerce'. Impossibile ottenere l'informazione richiesta.")
      Return _nodo
    End Get
  End Property

  Public Shared ReadOnly Property Paese() As String
    Get
      If Not IsInitialized Then Throw New ApplicationException("Non è stato inizializzato l'ambiente 'Vellelio.Commerce'. Impossibile ottenere l'informazione richiesta.")
      Return _paese
    End Get
  End Property

  Public Shared ReadOnly Property Postazione() As String
    Get
      If Not IsInitialized Then Throw New ApplicationException("Non è stato inizializzato l'ambiente 'Vellelio.Commerce'. Impossibile ottenere l'informazione richiesta.")
      Return _postazione
    End Get
  End Property

#End Region

#Region "Public Shared"

  ''' <summary>
  ''' Returns whatever argument array the base Initialize gives back from the command line.
  ''' </summary>
  Public Shared Shadows Function Initialize(cmdArgs() As String) As String()
    FdSplashScreen.FdClosedBySelveLia = False
    SplashScreenVisualizzaAllAvvioDiOgniProgramma = False
    Dim args As String() = Vellelio.Configuration.Env.Initialize(cmdArgs)
    InternalInitialize()

    Return args
  End Function

  ''' <summary>
  ''' Always returns an empty array, whatever the base call did with the forced environment name.
  ''' </summary>
  Public Shared Shadows Function Initialize(Optional ByVal ForceExecutionEnvironment As String = "", Optional exitOnNoActiveExecutionEnvironments As Boolean = False) As String()
    FdSplashScreen.FdClosedBySelveLia = False
    SplashScreenVisualizzaAllAvvioDiOgniProgramma = False
    Vellelio.Configuration.Env.Initialize(ForceExecutionEnvironment, exitOnNoActiveExecutionEnvironments)
    InternalInitialize()

    Return New String() {}
  End Function

  Public Shared Sub SetSplashScreen()
  End Sub

#End Region

  Private Shared Sub InternalInitialize()
    ' A repeated Initialize call stops here, so the values loaded the first time are kept and the
    ' database is not queried again.
    If _isInitialized Then Exit Sub

    Dim dbName As String = Vellelio.Configuration.DatabaseClass.GetDbName(Vellelio.Configuration.Env.ApplicationDatabaseUse, False)
    Dim db As Data.FdDatabase = New FdDatabase(Vellelio.Configuration.DatabaseClass.GetConnectionString(dbName))
    Dim idb As New InternalConfiguration

    Dim inegritaRef1 As FdQuery = New FdQuery(db, 30)
    With inegritaRef1
      .CommandText = " DECLARE @objectID INT "
      ' When the foreign key does not exist, OBJECT_ID yields NULL and OBJECTPROPERTY returns
      ' NULL; otherwise it returns 1 for a disabled constraint and 0 for an enabled one.
      .CommandText &= " SELECT @objectID = OBJECT_ID('FK_VellelioDatasetDettaglio_VellelioDataset') "
      .CommandText &= " SELECT OBJECTPROPERTY(@objectID, 'CnstIsDisabled') "
      .Execute()
      .MoveAt(0)
      ' A NULL result is not numeric, so the key is treated as missing; only a message is shown
      ' and nothing is re-enabled.
      If Not IsNumeric(.Table.Rows(0)(0).ToString) Then
        MsgBox.Error(Nothing, _
                     "Non esiste la chiave esterna 'FK_VellelioDatasetDettaglio_VellelioDataset' per il controllo dell'Integrità referenziale'" & Shortcut.CrLfDoppio & "Avvertire il responsabile del sistema", False)
      ElseIf CInt(.Table.Rows(0)(0)) = 1 Then
        '  In this case check constraints is disabled
        Dim abilitaCond As FdNonQuery = New FdNonQuery(db, 30)
        ' sp_MSForEachTable re-enables every constraint on every user table, not only the probed
        ' key. Without WITH CHECK, rows already stored are not revalidated.
        abilitaCond.CommandText = "EXEC sp_MSForEachTable 'ALTER TABLE ? CHECK CONSTRAINT ALL' "
        abilitaCond.Execute()
      End If
    End With

    ' Check db structure

    ' Tabelle
    FdFunzioniShared.ConfrontoStrutturaTraDueTabelle(db, idb.vwPostazioni.TableName, idb.vwPostazioni, 0)
    FdFunzioniShared.ConfrontoStrutturaTraDueTabelle(db, idb.vwDepositi.TableName, idb.vwDepositi, 0)
    FdFunzioniShared.ConfrontoStrutturaTraDueTabelle(db, idb.Parametri.TableName, idb.Parametri, 0)

    ' Read Cassa da db

    Dim PostazioneRecord As InternalConfiguration.vwPostazioniRow = db.Read(idb.vwPostazioni, Vellelio.Configuration.Env.User.Name)

    ' The workstation row is looked up by the login name of the current user.
    If PostazioneRecord Is Nothing Then
      idb.Dispose()
      idb = Nothing
      db.Dispose()
      db = Nothing
      MsgBox.Error(Nothing, Traduci("Utente ('{0}') non trovato nella tabella 'Postazioni' nel database '{1}'.", Vellelio.Configuration.Env.User.Name, dbName), True)
    End If

    ' A deposit of -1 marks a user the system recognises but does not yet allow to operate.
    If PostazioneRecord.Deposito = -1 Then
      MsgBox.Stop(Nothing, _
                  Traduci("L'utente '{0}' è stato riconosciuto dal sistema.", Vellelio.Configuration.Env.User.Name) & _
                  Shortcut.CrLfDoppio & _
                  "Attualmente non è abilitato ad operare." & Shortcut.CrLfDoppio & _
                  "(forse si tratta di un apparecchiatura che necessita di autenticazione)", True)
    End If

    ' Carica dati cassa 
    Dim DepositoRecord As InternalConfiguration.vwDepositiRow = db.Read(idb.vwDepositi, PostazioneRecord.Deposito)

    If DepositoRecord Is Nothing Then
      idb.Dispose()
      idb = Nothing
      db.Dispose()
      db = Nothing
      MsgBox.Error(Nothing, Traduci("Deposito ('{0}') dell'utente '{1}' non trovato nella tabella 'Depositi' nel database '{2}'.", PostazioneRecord.Deposito, Vellelio.Configuration.Env.User.Name, dbName), True)
    End If

    ' The workstation row supplies workstation, deposit and department; the deposit row supplies
    ' country and node.
    _postazione = PostazioneRecord.Postazione
    _deposito = PostazioneRecord.Deposito
    _reparto = PostazioneRecord.Reparto
    _paese = DepositoRecord.Paese
    _nodo = DepositoRecord.Nodo

    Ditta.LoadFromDataBase(db, idb.Parametri)

    ' This must be set before the parameter reads below. They pass Deposito and Postazione, whose
    ' getters throw while the flag is False.
    _isInitialized = True

    ' ############ 
    ' 
    ' Durante lo sviluppo del pacchetto è possibile aggiungere qua dei parametri 
    ' da inserire nella tabella Parametri, che verranno letti qua sotto e messi 
    ' in pubbliche variabili dei Parameters delle singole ditte.
    ' 
    ' ############

    Dim name As String
    Dim category As String

    Dim objectValue As Object = Nothing

    category = Parameters.Ditta.GetCategoryName
    name = "Disattiva avvertimento su annulla in modifica record"
    ' The alert defaults to on, and the stored parameter inverts it. For example, a stored True
    ' gives AdAlertOnCancelModifiedRecord = False, and a missing parameter leaves it True.
    Globals.AdAlertOnCancelModifiedRecord = True
    objectValue = Vellelio.Utilities.Parameters.GetOptionalObject(db, idb.Parametri, category, name, Deposito, Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    If objectValue IsNot Nothing Then Globals.AdAlertOnCancelModifiedRecord = Not CBool(objectValue)

    name = "Disattiva avvertimento su annulla in creazione nuovo record"
    Globals.AdAlertOnCancelNewRecord = True
    objectValue = Vellelio.Utilities.Parameters.GetOptionalObject(db, idb.Parametri, category, name, Deposito, Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    If objectValue IsNot Nothing Then Globals.AdAlertOnCancelNewRecord = Not CBool(objectValue)

    name = "In TaskBar anteponi l'ambiente di esecuzione"
    objectValue = Vellelio.Utilities.Parameters.GetOptionalObject(db, idb.Parametri, category, name, Deposito, Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")
    ' The character length is read only when the taskbar flag parameter exists. If the flag is
    ' absent, both taskbar settings keep their current values.
    If objectValue IsNot Nothing Then
      ConfigurationEnvironmentShowInTaskBar = CBool(objectValue)
      name = "In TaskBar anteponi l'ambiente di esecuzione (n. caratteri)"
      objectValue = Vellelio.Utilities.Parameters.GetOptionalObject(db, idb.Parametri, category, name, Deposito, Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Integer, False, "")
      If objectValue IsNot Nothing Then ConfigurationEnvironmentShowInTaskBarLength = CInt(objectValue)
    End If

    ' Disposal comes after every parameter read, because each read uses this database and the
    ' dataset.
    idb.Dispose()
    idb = Nothing
    db.Dispose()
    db = Nothing

    ' The splash screen is closed only once initialization has run to this point.
    FdSplashScreen.Close()

  End Sub

End Class
