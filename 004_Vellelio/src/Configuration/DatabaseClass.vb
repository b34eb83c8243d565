Imports Vellelio.Data
Imports Vellelio.Configuration
Imports Vellelio.SelveLia



Namespace Configuration
''' <summary>
''' Shared cache of the databases configured for the current user and execution environment.
''' LoadData fills it and every lookup reads from it.
''' </summary>
Public Class DatabaseClass

#Region " Variables "

    Private Shared _dstDatabase As New DatabaseSchema

    ''' <summary>
    ''' There is one entry per row of the configuration query, rebuilt on every load.
    ''' databaseNomeFisico and databaseNomeIstanza stay Nothing when the connection string lacks the
    ''' key.
    ''' </summary>
    Public Structure DatabaseUsatiStructure
        Public utilizzo As String
        Public database As String
        Public descrizione As String
        Public stringaDiConnessione As String
        Public databaseNomeFisico As String
        Public databaseNomeIstanza As String
    End Structure

    Public Shared DatabaseUsati() As DatabaseUsatiStructure

    ''' <summary>
    ''' This is set only at the end of a complete load. While it is False, each call to LoadData
    ''' queries the configuration database again.
    ''' </summary>
    Public Shared databasesForExecutionEnvironmentInUse_Loaded As Boolean = False

#End Region

#Region " Database Usati "

    ' OBSOLETO
    '     Il parametro necessita dell'ambiente di esecuzione
    '
    '     GetConnectionString(executionEnvironment as string, dbName as string) as String
    '
    Public Shared Function GetConnectionString(ByVal executionEnvironment As String, ByVal dbName As String) As String

        Dim dr As DatabaseSchema.DatabasesRow

        ' Carica la tabella, se vuota
        '
        LoadData()

        ' Recupera la stringa di connessione del database richiesto (AmbienteDiEsecuzione/DbUsato)
        '
        dr = _dstDatabase.Databases.FindByExecutionEnvironmentDatabaseName(executionEnvironment, dbName)
        ' An unknown environment and name pair gives an empty string, not an error.
        If dr Is Nothing Then
            Return String.Empty
        End If

        Return AlterConnectionStringIfSQLAuthentication(dr.ConnectionString)

    End Function

    ' OBSOLETO
    '     Non necessita dell'ambiente di esecuzione
    '
    '     GetConnectionString(ByVal dbName As String) As String
    '
    Public Shared Function GetConnectionString(ByVal dbName As String) As String
        ' The inner call has already adapted the string. Once User ID= has been inserted, this
        ' second pass leaves it unchanged.
        Return AlterConnectionStringIfSQLAuthentication(GetConnectionString(Env.User.CurrentExecutionEnvironment.Name, dbName))
    End Function


    ''' <summary>
    ''' Returns the Initial Catalog value of an SQLOLEDB connection string, or an empty string for
    ''' any other provider. The key is found ignoring case, and the value must end with a semicolon:
    ''' "Provider=SQLOLEDB.1;Initial Catalog=Sales;" gives "Sales".
    ''' </summary>
    Public Shared Function GetDBNameRealOnServer(ByVal dbName As String) As String

        Dim connStr As String
        Dim nomeFisico As String
        Dim msgErr As String
        Dim lunghezzaChiave As Integer
        Dim Inz As Integer
        Dim fine As Integer

        connStr = AlterConnectionStringIfSQLAuthentication(GetConnectionString(Env.User.CurrentExecutionEnvironment.Name, dbName))

        nomeFisico = ""

        ' OLEDB
        If connStr.ToLower.IndexOf("provider=sqloledb.1") <> -1 Then

            ' This is the length of "initial catalog=", so the value starts right after the key.
            lunghezzaChiave = 16

            Inz = connStr.ToLower.IndexOf("initial catalog=")
            If Inz = -1 Then
                msgErr = Traduci("Stringa di connessione sprovvista del parametro 'Initial Catalog='") & CrLf()
                msgErr &= Traduci("(Il parametro è sensibile alle minuscole/maiuscole)") & CrLfDoppio()
                msgErr &= Traduci("Mnemonico database") & ": " & dbName & CrLfDoppio()
                msgErr &= Traduci("Stringa di connessione") & ": " & CrLf()
                msgErr &= connStr
                MsgBox_Fatto.Stop(Nothing, msgErr, True)
            End If

            fine = connStr.IndexOf(";", Inz)

            nomeFisico = connStr.Substring(Inz + lunghezzaChiave, fine - Inz - lunghezzaChiave)

        End If

        Return nomeFisico

    End Function


    ''' <summary>
    ''' Acts only with SQL Server authentication, the SQLOLEDB provider, and a string holding
    ''' neither User ID= nor Password=. In that case Integrated Security=SSPI is replaced by the
    ''' user's SQL credentials and Persist Security Info is set to True. Any other string is
    ''' returned unchanged.
    ''' </summary>
    Public Shared Function AlterConnectionStringIfSQLAuthentication(ByVal ConnectionString As String) As String

        Dim msgErr As String
        Dim sqlUser As String


        If Env.User.Settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then

            ' SQLUser - Assunzione
            sqlUser = Env.User.Name

            ' SQLUser - Caricamento
            ' 
            If String.IsNullOrEmpty(Env.User.Settings.SQLUser) = False Then
                ' A non-empty SQLUser setting overrides the login name taken above.
                sqlUser = Env.User.Settings.SQLUser
            End If


            ' OLEDB
            '
            If ConnectionString.ToLower.IndexOf("provider=sqloledb.1") <> -1 Then

                ' The provider and credential checks ignore case. The Integrated Security and
                ' Persist Security Info checks below are case-sensitive, as their messages state.
                If ConnectionString.ToLower.IndexOf("user id=") = -1 And _
                   ConnectionString.ToLower.IndexOf("password=") = -1 Then


                    If ConnectionString.IndexOf("Integrated Security=SSPI") = -1 Then
                        msgErr = Traduci("Stringa di connessione sprovvista del parametro") & Shortcut.TraApici("Integrated Security=SSPI") & CrLf()
                        msgErr &= Traduci("(Il parametro è sensibile alle minuscole/maiuscole)") & CrLfDoppio()
                        msgErr &= Traduci("Stringa di connessione") & ": " & CrLf()
                        msgErr &= ConnectionString
                        MsgBox_Fatto.Stop(Nothing, msgErr, True)
                    End If

                    If ConnectionString.IndexOf("Persist Security Info=False") = -1 And _
                       ConnectionString.IndexOf("Persist Security Info=True;") = -1 Then
                        msgErr = Traduci("Stringa di connessione sprovvista del parametro") & Shortcut.TraApici("Persist Security Info=False;") & CrLf()
                        msgErr &= Traduci("(Il parametro è sensibile alle minuscole/maiuscole)") & CrLfDoppio()
                        msgErr &= Traduci("Stringa di connessione") & ": " & CrLf()
                        msgErr &= ConnectionString
                        MsgBox_Fatto.Stop(Nothing, msgErr, True)
                    End If

                    ' Example: "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security
                    ' Info=False;Initial Catalog=Sales" becomes "Provider=SQLOLEDB.1;User
                    ' ID=u;Password=p;Persist Security Info=True;Initial Catalog=Sales".
                    ConnectionString = ConnectionString.Replace("Integrated Security=SSPI", "User ID=" & sqlUser & ";Password=" & Env.User.Settings.SQLPassword)
                    ConnectionString = ConnectionString.Replace("Persist Security Info=False", "Persist Security Info=True")

                End If

            End If

        End If


        Return ConnectionString

    End Function


    ' OBSOLETO
    '     Il parametro necessita dell'ambiente di esecuzione
    '
    '     GetRow(executionEnvironment as string, dbName as string) as DatabaseSchema.DatabasesRow
    '
    Public Shared Function GetRow(ByVal executionEnvironment As String, ByVal dbName As String) As DatabaseSchema.DatabasesRow

        Dim dr As DatabaseSchema.DatabasesRow


        ' Carica la tabella, se vuota
        '
        LoadData()

        ' Recupera la riga 
        '
        dr = _dstDatabase.Databases.FindByExecutionEnvironmentDatabaseName(executionEnvironment, dbName)
        ' Returns Nothing when the pair is not configured.
        If dr Is Nothing Then
            Return Nothing
        End If

        Return dr

    End Function

    ' OBSOLETO
    '     Non necessita dell'ambiente di esecuzione
    '
    '     GetRow(dbName as string) as DatabaseSchema.DatabasesRow
    '
    Public Shared Function GetRow(ByVal dbName As String) As DatabaseSchema.DatabasesRow
        Return GetRow(Env.User.CurrentExecutionEnvironment.Name, dbName)
    End Function


    ''' <summary>
    ''' Returns every cached row, loading the cache first if needed.
    ''' </summary>
    Public Shared Function [Select]() As DatabaseSchema.DatabasesRow()

        LoadData()

        Return _dstDatabase.Databases.Select

    End Function

    ''' <summary>
    ''' filter is a DataTable.Select expression over the cached columns, for example "DatabaseUse =
    ''' 'X'".
    ''' </summary>
    Public Shared Function [Select](ByVal filter As String) As DatabaseSchema.DatabasesRow()

        LoadData()

        Return _dstDatabase.Databases.Select(filter)

    End Function

    ''' <summary>
    ''' Returns the DatabaseName of the first row, in DatabaseName order, whose use and environment
    ''' match ignoring case. Rows stored under the SelveLia environment were renamed to the
    ''' current environment by LoadData, so they match here.
    ''' </summary>
    Public Shared Function GetDBName(ByVal executionEnvironment As String, _
                                     ByVal databaseUse As String, _
                                     Optional ByVal throwExcetpion As Boolean = True) As String

        Dim dr As DatabaseSchema.DatabasesRow
        Dim msgErr As String()


        LoadData()

        For Each dr In _dstDatabase.Databases
            If dr.DatabaseUse.ToUpper = databaseUse.ToUpper AndAlso _
               dr.ExecutionEnvironment.ToUpper = executionEnvironment.ToUpper Then
                Return dr.DatabaseName
            End If
        Next

        ' Without a match the result is an empty string either way. throwExcetpion only decides
        ' whether MsgBox.Stop is called first.
        If throwExcetpion Then
            msgErr = New String() {"Non è stata trovata alcuna combinazione 'utente/modo di utilizzo del database/ambiente di esecuzione'", _
                                   CrLf, _
                                   "valida per '", Env.User.Name, "/", databaseUse, "/", executionEnvironment, "'"}
            MsgBox.Stop(Nothing, String.Concat(msgErr), True)
            Return String.Empty
        Else
            Return String.Empty
        End If

    End Function

    Public Shared Function GetDBName(ByVal databaseUse As String, _
                                     Optional ByVal throwExcetpion As Boolean = True) As String
        Return GetDBName(Env.User.CurrentExecutionEnvironment.Name, databaseUse, throwExcetpion)
    End Function

    Public Shared Function IsConfigured(ByVal executionEnvironment As String, ByVal dbName As String) As Boolean

        Dim dr As DatabaseSchema.DatabasesRow

        LoadData()

        dr = _dstDatabase.Databases.FindByExecutionEnvironmentDatabaseName(executionEnvironment, dbName)
        If dr Is Nothing Then
            Return False
        End If

        Return True

    End Function

    Public Shared Function IsConfigured(ByVal dbName As String) As Boolean
        Return IsConfigured(Env.User.CurrentExecutionEnvironment.Name, dbName)
    End Function

    ''' <summary>
    ''' Fills _dstDatabase.Databases and DatabaseUsati for the current user and execution
    ''' environment. Once loaded it does nothing unless reload is True.
    ''' </summary>
    Friend Shared Sub LoadData(Optional ByVal reload As Boolean = False)


        Dim cmd As FdQuery
        Dim dt As DataTable
        Dim i As Integer
        Dim j As Integer
        Dim dr As DataRow
        Dim indexRowSelveLia As Integer
        Dim newString As String

        Dim indexRowSelveLiaHavingSelveLia As Integer
        Dim drb As DatabaseSchema.DatabasesRow

        ' Verifica che non sia già stata effettuata la lettura dei dati
        '
        If databasesForExecutionEnvironmentInUse_Loaded AndAlso reload = False Then
            Exit Sub
        End If

        ' -------------------------------------------------------------------------------------------------------
        '                                 CARICA LA TABELLA DEI DATABASE
        ' -------------------------------------------------------------------------------------------------------
        ' 
        ' Inizializza la Dataset con i database
        '
        _dstDatabase.Databases.Clear()

        ' The table was cleared before the query. A failure therefore leaves it empty and the
        ' loaded flag False, so the next call tries again.
        Try

            ' Formatta la query per ottenre la lista dei database legati all'utente + ambiente di esecuzione
            cmd = New FdQuery(Env.ConfigurationDatabase, 30)

            cmd.CommandText = "SELECT "
            cmd.CommandText &= "           CfgAmbientiDiEsecuzione_MnemoniciDatabases.AmbienteDiEsecuzione AS ExecutionEnvironment, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.MnemonicoDatabase AS DatabaseName, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.UtilizzoDatabase AS DatabaseUse, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.Descrizione AS DatabaseDescription, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.TipoConnessione AS ConnectionType, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.StringaDiConnessione AS ConnectionString, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.Attivo AS IsDatabaseActive, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.Attivo AS IsExecutionEnvironmentActive, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneInUso AS IsExecutionEnvironmentInUse, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.Owner AS Owner, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.Workdate AS Workdate, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.WorkdateManual AS WorkdateManual, "
            cmd.CommandText &= "           CfgAmbientiDiEsecuzione.MostraInStatusBar AS ExecutionEnvironmentShow, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.Lingua AS Lingua, "
            cmd.CommandText &= "           CfgMnemoniciDatabases.FormatoData AS FormatoDataDataBase, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.Personalita AS Personalita, "
            cmd.CommandText &= "           CfgNomiUtenti_AmbientiDiEsecuzione.FormatoData AS FormatoDataUtente "
            cmd.CommandText &= " FROM      CfgNomiUtenti_AmbientiDiEsecuzione INNER JOIN"
            cmd.CommandText &= "           CfgAmbientiDiEsecuzione ON CfgAmbientiDiEsecuzione.AmbienteDiEsecuzione = CfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzione INNER JOIN"
            cmd.CommandText &= "           CfgAmbientiDiEsecuzione_MnemoniciDatabases ON CfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzione = CfgAmbientiDiEsecuzione_MnemoniciDatabases.AmbienteDiEsecuzione INNER JOIN"
            cmd.CommandText &= "           CfgMnemoniciDatabases ON CfgAmbientiDiEsecuzione_MnemoniciDatabases.MnemonicoDatabase = CfgMnemoniciDatabases.MnemonicoDatabase"

            cmd.CommandText &= " WHERE "
            ' Single quotes in the names are doubled before quoting, so a name containing a quote
            ' stays one SQL literal.
            cmd.CommandText &= " CfgNomiUtenti_AmbientiDiEsecuzione.NomeUtente = " & Shortcut.TraApici(Replace(Env.User.Name, "'", "''"))
            cmd.CommandText &= " AND "
            cmd.CommandText &= " CfgAmbientiDiEsecuzione_MnemoniciDatabases.AmbienteDiEsecuzione = " & Shortcut.TraApici(Replace(Env.User.CurrentExecutionEnvironment.Name, "'", "''"))
            cmd.CommandText &= " ORDER BY  CfgMnemoniciDatabases.MnemonicoDatabase"

            ' Legge i database
            '
            cmd.Execute()

            ' With no rows this gives an empty array.
            ReDim DatabaseUsati(cmd.Count - 1)
            For i = 0 To cmd.Count - 1
                cmd.MoveAt(i)
                DatabaseUsati(i).utilizzo = cmd.Row("DatabaseUse").ToString
                DatabaseUsati(i).database = cmd.Row("DatabaseName").ToString
                DatabaseUsati(i).descrizione = cmd.Row("DatabaseDescription").ToString
                DatabaseUsati(i).stringaDiConnessione = cmd.Row("ConnectionString").ToString
                ' The added semicolon gives a terminator when Initial Catalog or Data Source is
                ' the last key. Example: "Data Source=SRV1;Initial Catalog=Sales" gives
                ' databaseNomeFisico "Sales" and databaseNomeIstanza "SRV1".
                newString = DatabaseUsati(i).stringaDiConnessione & ";"
                j = newString.ToUpper.IndexOf("INITIAL CATALOG=")
                If j <> -1 Then
                    ' 16 is the length of "INITIAL CATALOG=".
                    DatabaseUsati(i).databaseNomeFisico = newString.Substring(j + 16)
                    j = DatabaseUsati(i).databaseNomeFisico.IndexOf(";")
                    If j <> -1 Then
                        DatabaseUsati(i).databaseNomeFisico = DatabaseUsati(i).databaseNomeFisico.Substring(0, j).Trim(New Char() {" "c})
                    Else
                        DatabaseUsati(i).databaseNomeFisico = ""
                    End If
                End If

                j = newString.ToUpper.IndexOf("DATA SOURCE=")
                If j <> -1 Then
                    ' 12 is the length of "DATA SOURCE=".
                    DatabaseUsati(i).databaseNomeIstanza = newString.Substring(j + 12)
                    j = DatabaseUsati(i).databaseNomeIstanza.IndexOf(";")
                    If j <> -1 Then
                        DatabaseUsati(i).databaseNomeIstanza = DatabaseUsati(i).databaseNomeIstanza.Substring(0, j).Trim(New Char() {" "c})
                    Else
                        DatabaseUsati(i).databaseNomeIstanza = ""
                    End If
                End If

            Next

            ' ------------------------------------------------------------------------------------------
            '                               LISTA DEI DATABASE INTERESSATI
            ' ------------------------------------------------------------------------------------------

            ' Conserva la tabella ottenuta dalla query
            '
            dt = New DataTable
            dt = cmd.Table.Copy

            ' tolgo riga con SelveLia se esiste e c'è almeno uno con stesso AmbienteDiEsecuzione
            ' che non sia SelveLia
            ' 1) Nella tabella ci devono essere i possibili valori di:
            '    DatabaseUse SelveLia e ExecutionEnvironment SelveLia
            '                DatabaseUse SelveLia e ExecutionEnvironment *correnteSelveLia*
            '    Significa che occorre evitare di restituire il database SelveLia che non è associato 
            '    all'ambiente corrente (se esiste un associazione con quell'utilizzo)
            '    Significa che va restituito SelveLia associato a *correnteSelveLia* (se esiste)
            ' 2) Cerca gli indici dei 2 record (indexRowSelveLia e indexRowSelveLiaHavingSelveLia), 
            '    siccome vengono sempre restituiti nell'ordine SelveLia, *correnteSelveLia*
            '    la mia logica prevede di cancellare il *correnteSelveLia*
            indexRowSelveLia = -1
            indexRowSelveLiaHavingSelveLia = -1
            ' Finds the SelveLia-use row for the current environment and the one stored under
            ' the SelveLia environment. If there are several of either, the last index wins.
            For i = 0 To dt.Rows.Count - 1

                ' SelveLia senza corrispondenze multiple su *correnteSelveLia*
                If dt.Rows(i)("DatabaseUse").ToString = "SelveLia" And _
                   dt.Rows(i)("ExecutionEnvironment").ToString = Env.User.CurrentExecutionEnvironment.Name Then
                    indexRowSelveLia = i
                End If

                ' SelveLia associato a SelveLia
                If dt.Rows(i)("DatabaseUse").ToString = "SelveLia" And _
                   dt.Rows(i)("ExecutionEnvironment").ToString = "SelveLia" Then
                    indexRowSelveLiaHavingSelveLia = i
                End If


            Next
            ' The row under the SelveLia environment is dropped only when both exist as separate
            ' rows, so the row bound to the current environment is kept.
            If indexRowSelveLia <> -1 And indexRowSelveLiaHavingSelveLia <> -1 And _
               indexRowSelveLia <> indexRowSelveLiaHavingSelveLia Then
                dt.Rows(indexRowSelveLiaHavingSelveLia).Delete()
            End If


            ' Ricopia la tabella ottenuta dalla query
            '
            For i = 0 To dt.Rows.Count - 1

                ' The copy reads cmd.Table at the same index, so dt must keep the row positions of
                ' the query result.
                If dt.Rows(i).RowState <> DataRowState.Deleted Then

                    dr = _dstDatabase.Databases.NewRow
                    dr.ItemArray = cmd.Table.Rows(i).ItemArray

                    Try

                        ' Databases is keyed on environment and database name, as
                        ' FindByExecutionEnvironmentDatabaseName shows. A duplicate raises here
                        ' and is caught row by row.
                        _dstDatabase.Databases.Rows.Add(dr)

                    Catch ex As Exception
                        ' Se il database non è configurato, il MnemonicoDatabase sarà SelveLia
                        MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Attenzione!") & CrLfDoppio() & Shortcut.Traduci("Il contenuto dei files di configurazione nel database 'Selvelia' non è coerente."), True)
                    End Try

                End If

            Next


            ' -------------------------------------------------------------------------
            '                           GESTIONE DI DIPLOSYTEM
            ' -------------------------------------------------------------------------
            ' Se l'applicazione semplicemente non ha nessun modo di utilizzo, 
            ' anche il database di SelveLia non lo ha e quindi non è noto sapere
            ' quale sia.
            ' Allora sostituisce semplicemente il nome dell'ambiente di esecuzione corretto
            ' a quello di selvelia.
            ' Runtime posso avere SelveLia || *correjo* (a seconda dei casi in cui il valore è memorizzato) e lo valgo
            ' a *corretto*
            '
            For i = 0 To _dstDatabase.Databases.Rows.Count - 1

                ' Rows stored under the SelveLia environment are relabelled with the current
                ' environment so lookups by current environment find them. The rename can clash
                ' with a row already keyed on that environment; the error is caught and reported.
                If _dstDatabase.Databases.Rows(i)("ExecutionEnvironment").ToString = "SelveLia" Then
                    Try
                        _dstDatabase.Databases.Rows(i)("ExecutionEnvironment") = Env.User.CurrentExecutionEnvironment.Name
                    Catch ex As Exception
                        ' Se il database non è configurato, il MnemonicoDatabase sarà il mnemonico della query
                        ' (e il MnemonicoUtilizzo sarà vuoto ''). Questa query ha infatti ricevuto una lista di combinazioni vuota
                        MsgBox_Fatto.Stop(Nothing, Shortcut.Traduci("Attenzione!") & CrLfDoppio() & Shortcut.Traduci("Il contenuto dei files di configurazione nel database 'Selvelia' non è coerente."), True)
                    End Try
                End If

            Next

            ' Se il tipo di autenticazione è quella del server SQL allora deve essere apportata
            ' una modifica alla connectionstring, gestendo l'eventuale assenza del SQLUser sui database utente
            ' e il cambio della password predefinita
            If Env.User.Settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
                ' Only rows with ConnectionType 1 are adapted here. The Get methods adapt again on
                ' read, which leaves an already adapted string unchanged.
                For Each drb In _dstDatabase.Databases.Select("ConnectionType = 1")
                    drb.ConnectionString = AlterConnectionStringIfSQLAuthentication(drb.ConnectionString)
                    ' Keeps the row Unchanged so the adapted string does not show as a pending
                    ' edit.
                    drb.AcceptChanges()
                Next
            End If


            ' Segna la lettura effettuata
            '
            databasesForExecutionEnvironmentInUse_Loaded = True

        Catch ex As Exception
            ' Any failure during the load is reported here and not rethrown. Callers then see an
            ' empty or partly filled table.
            FdMsgBox.ErrorProgram(ex.Message, True)
        End Try


    End Sub

#End Region

End Class
End Namespace
