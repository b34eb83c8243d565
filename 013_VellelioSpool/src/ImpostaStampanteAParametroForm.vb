' Lets the user pick a printer and store its name as the string value of one row in a parameters
' table, keyed by category, parameter name, workstation and depot. The caller sets the key
' properties, and optionally a database and a table name, before showing the form. Load fills in
' the workstation and fills the printer list. The confirm click resolves a connection, looks up
' the keyed row, inserts or updates it, and only then fills fdPrinterSetted, which the caller
' reads after the form closes to learn whether a printer was actually stored.
Imports System.ComponentModel
Imports Vellelio.Framework
Imports Vellelio.Data
Imports Vellelio.Configuration

Public Class ImpostaStampanteAParametroForm

#Region "Member Fields"
  ''' <summary>
  ''' Holds the printer name written by the latest confirm click. It is emptied at the start of
  ''' every click and filled only when the insert or update affects exactly one row, so an empty
  ''' value after the form closes means nothing was stored.
  ''' </summary>
  Private _printerSetted As String = ""
  Private _printerToSetDefaultCategoria As String = ""
  Private _printerToSetDefaultParametro As String = ""
  Private _printerToSetDefaultPostazione As String = ""
  ''' <summary>
  ''' The default -1 goes into the SQL as a bare number, both in the lookup filter and in the
  ''' inserted row.
  ''' </summary>
  Private _printerToSetDefaultDeposito As Integer = -1
  Private _printerToSetDefaultDatabase As Vellelio.Data.FdDatabase = Nothing
  ''' <summary>
  ''' If this is left empty, the click sets it to "Parametri" and keeps that value for later clicks.
  ''' </summary>
  Private _printerToSetDefaultTableParametriName As String = ""
#End Region

#Region "Methods & Properties"
  ''' <summary>
  ''' Returns the name stored by the latest confirm click. It stays empty if that click failed,
  ''' found the same printer already stored, or did not affect exactly one row.
  ''' </summary>
  Public ReadOnly Property fdPrinterSetted() As String
    Get
      Return _printerSetted
    End Get
  End Property
  <Category("Vellelio"), Description("Imposto la categoria del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri"), Browsable(False)> _
  Public Property FdPrinterToSetDefaultCategoria() As String
    Get
      Return _printerToSetDefaultCategoria
    End Get
    Set(ByVal value As String)
      _printerToSetDefaultCategoria = value
    End Set
  End Property
  <Category("Vellelio"), Description("Imposto il nome del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri"), Browsable(False)> _
  Public Property FdPrinterToSetDefaultParametro() As String
    Get
      Return _printerToSetDefaultParametro
    End Get
    Set(ByVal value As String)
      _printerToSetDefaultParametro = value
    End Set
  End Property
  ''' <summary>
  ''' If this is left empty, Load replaces it with Env.User.Name and shows it in lblPostazione. Set
  ''' it before the form loads, because a later change does not reach the label that the INSERT
  ''' reads.
  ''' </summary>
  <Category("Vellelio"), Description("Opzionale - Imposto la postazione (valore di default = l'utente corrente) del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri"), Browsable(False)> _
  Public Property FdPrinterToSetDefaultPostazione() As String
    Get
      Return _printerToSetDefaultPostazione
    End Get
    Set(ByVal value As String)
      _printerToSetDefaultPostazione = value
    End Set
  End Property
  <Category("Vellelio"), Description("Opzionale - Imposto il deposito (valore di default = '-1' - Tutti i Depositi) del parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri"), Browsable(False)> _
  Public Property FdPrinterToSetDefaultDeposito() As Integer
    Get
      Return _printerToSetDefaultDeposito
    End Get
    Set(ByVal value As Integer)
      _printerToSetDefaultDeposito = value
    End Set
  End Property
  ''' <summary>
  ''' When Nothing, the click looks up the VellelioCommerce database by name. It replaces this value
  ''' with the database it connected to.
  ''' </summary>
  <Category("Vellelio"), Description("Opzionale - Imposto il database (valore di default = il database di tipo VellelioCommerce) sul quale inserire il parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri"), Browsable(False)> _
  Public Property FdPrinterToSetDefaultDatabase() As Vellelio.Data.FdDatabase
    Get
      Return _printerToSetDefaultDatabase
    End Get
    Set(ByVal value As Vellelio.Data.FdDatabase)
      _printerToSetDefaultDatabase = value
    End Set
  End Property
  <Category("Vellelio"), Description("Opzionale - Imposto il nome della tabella (valore di default = 'Parametri') sulla quale inserire il parametro della stampante predefinita da inserire, se non presente, nella tabella dei parametri"), Browsable(False)> _
  Public Property FdPrinterToSetDefaultTableParametriName() As String
    Get
      Return _printerToSetDefaultTableParametriName
    End Get
    Set(ByVal value As String)
      _printerToSetDefaultTableParametriName = value
    End Set
  End Property
#End Region

#Region "Event Handlers"
  ''' <summary>
  ''' Runs once when the form loads. It settles the workstation key before any click, because both
  ''' the label and the SQL filters depend on it.
  ''' </summary>
  Private Sub ImpostaStampanteAParametroForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' -------------------------------------------------------------------------
    ' Controllo se devo visualizzare la postazione dell'utente corrente
    ' -------------------------------------------------------------------------
    If _printerToSetDefaultPostazione = "" Then
      _printerToSetDefaultPostazione = Env.User.Name
    End If
    Me.lblPostazione.Text = _printerToSetDefaultPostazione
    ' The printer list is initialised only at run time, so the form designer does not run
    ' FdInitialize when it shows the form.
    If Not DesignMode Then cmbPrinters.FdInitialize(True)
  End Sub

  ''' -------------------------------------------------------------------------------------
  ''' <summary>
  ''' Conferma l'impostazione della stampante come stampante predefinita 
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' -------------------------------------------------------------------------------------
  Private Sub btnConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConferma.Click
    ' The click runs in stages: get a connection string, open the data class, look up the keyed
    ' row, then write it. Each stage that fails shows a message and ends the handler with
    ' fdPrinterSetted still empty. The hashKey text built below only labels those messages; it is
    ' not used in any SQL.
    Dim databaseConnectionString As String
    Dim databaseVellelioCommerceName As String
    Dim adDBSelveLia As New SelveLia.DB.AdDBSelveLia()
    Dim hashKey As String
    Dim printerNameParametro As String
    Dim parametroTrovato As Boolean = False
    Dim qy As FdQuery
    Dim cm As FdNonQuery

    ' -------------------------------------------------------------------------
    ' Inizializzazzione variabile di stato stampante settata
    ' -------------------------------------------------------------------------
    _printerSetted = ""

    ' -------------------------------------------------------------------------
    ' Controllo il valore degli argumenti per inserire un parametro
    ' -------------------------------------------------------------------------
    hashKey = "Categoria =" & TraApici(_printerToSetDefaultCategoria, "'", "'", True) & CrLf() _
      & "Parametro =" & TraApici(_printerToSetDefaultParametro, "'", "'", True) & CrLf() _
      & "Postazione =" & TraApici(_printerToSetDefaultPostazione, "'", "'", True) & CrLf() _
      & "Deposito =" & _printerToSetDefaultDeposito

    ' -------------------------------------------------------------------------
    ' Controllo se devo inizializzare la classe di accesso ai dati 
    ' con la stringa di connessione del database di tipo VellelioCommerce
    ' -------------------------------------------------------------------------
    If _printerToSetDefaultDatabase Is Nothing Then

      ' -----------------------------------------------------------------------
      ' Ricavo il nome del database di tipo VellelioCommerce
      ' -----------------------------------------------------------------------
      databaseVellelioCommerceName = DatabaseClass.GetDBName("VellelioCommerce", True)

      ' -----------------------------------------------------------------------
      ' Se il nome del database di tipo VellelioCommerce è stato trovato,
      ' Ricavo la stringa di connessione al database
      ' -----------------------------------------------------------------------
      If databaseVellelioCommerceName <> "" Then
        ' The name comes from DatabaseClass with the type "VellelioCommerce". Only its connection
        ' string is passed on to the data class.
        databaseConnectionString = DatabaseClass.GetConnectionString(databaseVellelioCommerceName)
      Else
        ' -----------------------------------------------------------------------
        ' Segnalo che il database di tipo VellelioCommerce non è stato trovato 
        ' -----------------------------------------------------------------------
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Warning(Me, _
                              Traduci("Impossibile trovate sulla tabella 'MnemoniciDatabase' il database di tipo VellelioCommerce su cui impostare il parametro") & CrLf() _
                              & hashKey & CrLf() _
                              & "ValoreStringa = " & TraApici(cmbPrinters.Text, "'", "'", True), False)
        ' Without an VellelioCommerce database name, nothing is queried or written and
        ' fdPrinterSetted stays empty.
        Exit Sub
      End If
    Else
      ' When the caller supplied a database, only its connection string is used, so adDBSelveLia
      ' opens its own connection rather than using the caller's object.
      databaseConnectionString = _printerToSetDefaultDatabase.ConnectionString
    End If

    ' -------------------------------------------------------------------------
    ' Inizializzazzione della classe di accesso ai dati del database di sistema
    ' -------------------------------------------------------------------------
    Try
      ' Any exception while connecting ends the click with a warning. That includes an empty or
      ' invalid connection string.
      adDBSelveLia.InitializeWithConnectionString(databaseConnectionString)
    Catch ex As Exception
      MsgBox_Fatto.AutoSize = True
      MsgBox_Fatto.Warning(Me, _
                            Traduci("Impossibile connettersi al database di tipo 'VellelioCommerce' su cui impostare il parametro") & CrLf() _
                            & hashKey & CrLf() _
                            & "ValoreStringa = " & TraApici(cmbPrinters.Text, "'", "'", True), False)
      Exit Sub
    End Try
    ' From here on the property holds the database of adDBSelveLia. A second click therefore
    ' reuses it instead of looking up VellelioCommerce again.
    _printerToSetDefaultDatabase = adDBSelveLia.Database

    ' -------------------------------------------------------------------------
    ' Inizializzo il nome della tabella se il valore è ""
    ' -------------------------------------------------------------------------
    If _printerToSetDefaultTableParametriName = "" Then _printerToSetDefaultTableParametriName = "Parametri"

    ' -------------------------------------------------------------------------
    ' Controllo se esiste già il parametro passato nella tabella Parametri
    ' -------------------------------------------------------------------------
    printerNameParametro = ""
    Try

      ' Every lookup and write below goes through the database object that was stored from
      ' adDBSelveLia just above.
      qy = New FdQuery(_printerToSetDefaultDatabase, 30)
      qy.CommandText = CrLf()
      qy.CommandText &= " SELECT ValoreStringa " & CrLf()
      qy.CommandText &= " FROM " & _printerToSetDefaultTableParametriName & CrLf()
      ' Filters on the same four keys that hashKey lists and that the UPDATE below uses. The table
      ' name is taken from the property as it stands.
      qy.CommandText &= " WHERE Categoria =" & TraApici(_printerToSetDefaultCategoria, "'", "'", True) _
        & "AND Parametro =" & TraApici(_printerToSetDefaultParametro, "'", "'", True) _
        & "AND Postazione =" & TraApici(_printerToSetDefaultPostazione, "'", "'", True) _
        & "AND Deposito =" & _printerToSetDefaultDeposito.ToString() & CrLf()
      qy.Execute()
      ' Only exactly one matching row counts as found. With zero rows, or two or more,
      ' parametroTrovato stays False and the click goes on to INSERT. For example, two existing
      ' matching rows lead to a third row being added.
      If qy.Count = 1 Then
        qy.MoveAt(0)
        ' Reads the first column, ValoreStringa. If that stored value is empty,
        ' printerNameParametro stays "" while parametroTrovato is True, so the write below is an
        ' UPDATE and not an INSERT.
        printerNameParametro = qy.Row(0).ToString
        parametroTrovato = True
      Else
        printerNameParametro = ""
      End If

    Catch ex As Exception
      MsgBox_Fatto.AutoSize = True
      MsgBox_Fatto.Error(Me, _
                            Traduci("Impossibile verificare se il parametro") & CrLf() _
                            & hashKey & CrLf() _
                            & Traduci("esiste già.") & CrLfDoppio() _
                            & ex.Message, False)
      Exit Sub
    End Try

    ' -------------------------------------------------------------------------
    ' Inserisco il parametro passato se non esiste
    ' -------------------------------------------------------------------------
    If printerNameParametro = "" OrElse (Not printerNameParametro = "" AndAlso Not printerNameParametro = cmbPrinters.Text) Then

      ' -----------------------------------------------------------------------
      ' Effettuo l'inserimento del parametro passato
      ' -----------------------------------------------------------------------
      Try

        ' A write happens only when there is no stored value or it differs from the selected
        ' printer. Stored 'A' with 'B' selected gives an UPDATE. No row gives an INSERT. Stored
        ' 'B' with 'B' selected skips to the warning at the end.
        cm = New FdNonQuery(_printerToSetDefaultDatabase, 30)

        ' ---------------------------------------------------------------------
        ' Inserisco il nome del parametro passato con il valorestringa della 
        ' stampante passata
        ' ---------------------------------------------------------------------
        If Not parametroTrovato Then
          cm.CommandText = CrLf()
          cm.CommandText &= " INSERT INTO " & _printerToSetDefaultTableParametriName & CrLf()
          cm.CommandText &= "   (Categoria, Parametro, Postazione, Deposito, ValoreStringa, DataCreazione, UtenteCreazione)" & CrLf()
          ' The workstation is taken from lblPostazione.Text, which Load set to the property's
          ' value. The creation date and user are filled from Now and Env.User.Name.
          cm.CommandText &= " VALUES (" _
            & TraApici(_printerToSetDefaultCategoria, "'", "'", True) & ", " _
            & TraApici(_printerToSetDefaultParametro, "'", "'", True) & ", " _
            & TraApici(lblPostazione.Text, "'", "'", True) & ", " _
            & _printerToSetDefaultDeposito & ", " _
            & TraApici(cmbPrinters.Text, "'", "'", True) & ", " _
            & Env.SQLDateTimeToStringTraApici(Now) & ", " _
            & TraApici(Env.User.Name, "'", "'", True) & " )" & CrLf()
        Else
          cm.CommandText = CrLf()
          cm.CommandText &= " UPDATE " & _printerToSetDefaultTableParametriName & CrLf()
          cm.CommandText &= " SET ValoreStringa =" & TraApici(cmbPrinters.Text, "'", "'", True) & ", " _
            & "DataModifica =" & Env.SQLDateTimeToStringTraApici(Now) & ", " _
            & "UtenteModifica =" & TraApici(Env.User.Name, "'", "'", True) & CrLf()
          ' Matches the same four keys as the lookup, so it changes the row that the lookup
          ' counted as found.
          cm.CommandText &= " WHERE Categoria =" & TraApici(_printerToSetDefaultCategoria, "'", "'", True) _
            & "AND Parametro =" & TraApici(_printerToSetDefaultParametro, "'", "'", True) _
            & "AND Postazione =" & TraApici(_printerToSetDefaultPostazione, "'", "'", True) _
            & "AND Deposito =" & _printerToSetDefaultDeposito.ToString() & CrLf()
        End If

        cm.Execute()

        ' Only exactly one affected row counts as success. Zero rows leads to the error message
        ' below, and fdPrinterSetted stays empty.
        If cm.RowsAffected = 1 Then
          ' Se il comando è andato a buon fine setto il valore della stampante
          _printerSetted = cmbPrinters.Text
          ' The success dialog is sized to the form's current width and height, while the warning
          ' and error dialogs use AutoSize instead.
          MsgBox_Fatto.DefaultDialogSize = New System.Drawing.Size(Me.Width, Me.Height)
          MsgBox_Fatto.Information(Me, _
                                    Traduci("Impostazione della stampante") & TraApici(cmbPrinters.Text, "'", "'", True) & CrLf() _
                                    & Traduci("come predefinita per i programmi Vellelio ") _
                                    & Traduci("per la postazione") & TraApici(_printerToSetDefaultPostazione, "'", "'", True) & CrLf() _
                                    & Traduci("eseguita con successo."))

        Else
          MsgBox_Fatto.AutoSize = True
          MsgBox_Fatto.Error(Me, _
                                Traduci("Impossibile inserire il parametro") & CrLf() _
                                & hashKey & CrLf() _
                                & "ValoreStringa = " & TraApici(cmbPrinters.Text, "'", "'", True), False)
        End If

      Catch ex As Exception
        ' An exception during the write shows the error and ends the click, and fdPrinterSetted
        ' stays empty.
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Error(Me, _
                              Traduci("Impossibile inserire il parametro") & CrLf() _
                              & hashKey & CrLf() _
                              & "ValoreStringa = " & TraApici(cmbPrinters.Text, "'", "'", True) & CrLfDoppio() _
                              & ex.Message, False)
        Exit Sub
      End Try

    Else
      ' The selected printer is already the stored value. The user only sees a warning, nothing is
      ' written, and fdPrinterSetted stays empty even though the wanted printer is in place.
      MsgBox_Fatto.AutoSize = True
      MsgBox_Fatto.Warning(Me, _
                            Traduci("Il parametro") & CrLf() _
                            & hashKey & CrLf() _
                            & "con ValoreStringa = " & TraApici(cmbPrinters.Text, "'", "'", True) & CrLf() _
                            & Traduci("esiste già."), False)
    End If

  End Sub
#End Region
End Class
