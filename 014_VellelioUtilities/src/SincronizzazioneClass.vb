Imports SelveLia.DB
Imports Vellelio.DBComparer
Imports Vellelio.Configuration
Imports Vellelio.Configuration.Enums
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Runs SQL Server merge or transactional replication for the local node's subscriptions by
''' starting the replication agent executable as a separate process and waiting for it to finish.
''' SincronizzaSottoscrizioni reads the local node code and, when no publications are passed, uses
''' every subscription listed for that node. It can wrap the whole batch in a VPN connection, fills
''' connection arguments for each publication through AccediTabelleReplica, and calls
''' SincronizzaSingolaSottoscrizione for each one. That method rebuilds the shared dbPubblicazione
''' and dbSottoscrizione managers, builds the agent switches, saves them as a .cmd script and checks
''' the exit code. ReinizializzaSottoscrizioneMerge depends on dbSottoscrizione having been set up
''' by that method first, and Decrypt is a standalone DES helper.
''' </summary>
Public Class SincronizzazioneClass

    ''' <summary>
    ''' One entry per publication to synchronize: nome is matched against the Pubblicazione column,
    ''' and reinit asks for a merge reinitialization before the agent runs, which only the Merge
    ''' branch honours.
    ''' </summary>
    Public Structure PubblicazioneStruct
        Dim nome As String
        Dim reinit As Boolean
    End Structure

    'DBmanager privati
    Friend Shared dbPubblicazione As New AdDBSelveLia
    ''' <summary>
    ''' Both managers are shared by every call: SincronizzaSingolaSottoscrizione reinitializes them
    ''' with each publication's connection strings, and ReinizializzaSottoscrizioneMerge runs on
    ''' whatever dbSottoscrizione was last initialized with.
    ''' </summary>
    Friend Shared dbSottoscrizione As New AdDBSelveLia

    Private Shared nomeTabellaMagazzinoMovimenti As String = "MagazzinoMovimenti"
    Private Shared nomeTabellaDepositi As String = "Depositi"
    Private Shared nomeTabellaDepositiReparti As String = "DepositiReparti"
    Private Shared nomeTabellaDepositiTipologia As String = "DepositiTipologia"

    ''' <summary>
    ''' Synchronizes a batch of publications for the local node. When eseguiConnessioneVPN is set,
    ''' the VPN is opened once before the loop and closed after it. Each single sync gets False for
    ''' its own VPN flag. The Boolean result of each single sync is not checked, so a failed
    ''' publication does not stop the remaining ones.
    ''' </summary>
    Public Shared Sub SincronizzaSottoscrizioni(ByVal db As AdDBSelveLia, ByVal pubblicazioni() As PubblicazioneStruct, ByVal eseguiConnessioneVPN As Boolean, ByVal nomeConnessioneVPN As String, ByVal IPserver As String, ByVal user As String, ByVal password As String, ByVal silentMode As Boolean)
        Dim dbN As New AdDBSelveLia
        Dim argDBPubblicazione As New ConnectionArgs
        Dim argDBSottoscrizione As New ConnectionArgs

        ' A separate manager built from the caller's connection string runs the node lookup and
        ' the replica-table reads done by AccediTabelleReplica.
        dbN.InitializeWithConnectionString(db.Database.ConnectionString)

        'recupero il nodo geografico locale
        Dim nodoLocale As String
        ' The local node is the first row of VellelioNodoGeograficoLocale; on an empty table
        ' MoveAt(0) throws, and the method reports it and exits before touching any publication or
        ' VPN.
        Dim q1 As New Data.FdQuery(dbN.Database, 30)
        q1.CommandText = " SELECT nodolocalecodice FROM VellelioNodoGeograficoLocale "
        q1.Execute()
        Try
            q1.MoveAt(0)
            nodoLocale = q1.Row("nodoLocaleCodice").ToString
        Catch ex As Exception
            MsgBox.Error(Nothing, "Non è impostato il nodo locale", False)
            Exit Sub
        End Try

        ' With no publications given, one entry is created per subscription row whose Nodo is the
        ' local node, with reinit left False. For example, 3 rows give ReDim pubblicazioni(2),
        ' which holds three elements; 0 rows give ReDim(-1), an empty array, so the loop below
        ' does nothing. The array is a ByVal parameter, so the caller's array is not replaced.
        If pubblicazioni Is Nothing OrElse pubblicazioni.Length = 0 Then
            Dim q As New Data.FdQuery(db.Database, 30)
            q.CommandText = "SELECT * FROM VellelioReplicaSottoscrizioni WHERE " & _
                            " Nodo = " & TraApici(nodoLocale, "'", "'", True)
            q.Execute()
            ReDim pubblicazioni(q.Count - 1)
            For i As Integer = 0 To q.Count - 1
                q.MoveAt(i)
                pubblicazioni(i).nome = q.Row("Pubblicazione").ToString
            Next
        End If

        ' A failed VPN connection aborts the whole batch before any publication is synchronized.
        If eseguiConnessioneVPN Then
            If Not AccessoReteClass.ConnessioneVPN(nomeConnessioneVPN, True, silentMode) Then
                MsgBox.Error(Nothing, "Sincronizzazione non eseguita a causa dell'assenza della connessione VPN.", False)
                Exit Sub
            End If
        End If

        For i As Integer = 0 To pubblicazioni.Length - 1

            'cerco nella tabella 'diploreplica' e 'diploreplicasottoscrizioni' utenze, stringhe
            'di connessione e nomi delle istanze di publish e subscribe.
            ' A publication missing from either table, already reported, is not synchronized.
            If Not AccediTabelleReplica(dbN, pubblicazioni(i).nome, nodoLocale, argDBPubblicazione, argDBSottoscrizione) Then Continue For

            ' False is passed for the VPN flag so that the single sync neither opens nor closes
            ' the VPN, which this method manages around the whole loop.
            SincronizzaSingolaSottoscrizione(pubblicazioni(i).nome, pubblicazioni(i).reinit, False, nomeConnessioneVPN, argDBPubblicazione, argDBSottoscrizione, IPserver, user, password, silentMode)
        Next

        ' Closes the VPN opened before the loop once every publication has been processed.
        If eseguiConnessioneVPN Then
            If Not AccessoReteClass.ConnessioneVPN(nomeConnessioneVPN, False, silentMode) Then
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Synchronizes one publication using connection arguments already filled, for example by
    ''' AccediTabelleReplica. It returns True only when the agent exits with code 0 and, if a share
    ''' was connected, the share disconnects cleanly. Every error path shows a message and returns
    ''' False.
    ''' </summary>
    Public Shared Function SincronizzaSingolaSottoscrizione(ByVal nomePubblicazione As String, reinit As Boolean, ByVal eseguiConnessioneVPN As Boolean, ByVal nomeConnessioneVPN As String, ByVal argDBPubblicazione As ConnectionArgs, ByVal argDBSottoscrizione As ConnectionArgs, ByVal IPserver As String, ByVal user As String, ByVal password As String, ByVal silentMode As Boolean) As Boolean
        Dim nomeDBPubblicazione, nomeDBSottoscrizione As String
        Dim parametri As String = ""
        Dim nomeProgramma As String = ""

        Dim PublicationName As String = nomePubblicazione
        Dim tipoPubblicazione As String

        ' ris starts True and is lowered only by a non-zero exit code or a failed share
        ' disconnect; every earlier failure returns False directly instead.
        Dim ris As Boolean = True
        Dim connessioneAperta As Boolean = False

        Dim publisher As String
        Dim distributor As String
        Dim subscriber As String

        Dim connStringPublisher As String
        Dim connStringSubscriber As String

        'Workaround per far funzionare la procedura
        Dim processoErrore As String

        Try

            'effettua connessione VPN e connessione all'area condivisa.
            If eseguiConnessioneVPN Then AccessoReteClass.ConnessioneVPN(nomeConnessioneVPN, True, silentMode)
            ' VB compares a Nothing string as empty, so both Nothing and "" skip the share. A
            ' failed share connection returns before connessioneAperta is set, so Finally does not
            ' try to disconnect it.
            If IPserver <> Nothing Then
                If Not AccessoReteClass.ConnettiShare(IPserver, "Y", user, password, silentMode) Then
                    Return False
                End If
            End If
            ' Marks that the share step has completed, so the Finally block disconnects the share
            ' only in this case.
            connessioneAperta = True

            'stabilisco la connessione al database in cui si ha la tabella VellelioReplica'.
            'Ottengo i parametri di pubblicazione della sincronizzazione
            connStringPublisher = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
            ' The placeholders in the template are replaced by name. For example, ServerName SRV01
            ' and DatabaseName Magazzino give "...Initial Catalog=Magazzino;Data Source=SRV01".
            connStringPublisher = connStringPublisher.Replace("Server", argDBPubblicazione.ServerName)
            connStringPublisher = connStringPublisher.Replace("DataBase", argDBPubblicazione.DatabaseName)


            ' For SQL authentication, the Integrated Security clause is swapped for Password and
            ' User ID clauses, and Persist Security Info is switched to True.
            If Not argDBPubblicazione.IsConnectionTrust Then
                connStringPublisher = connStringPublisher.Replace("Integrated Security=SSPI;", "Password=" & argDBPubblicazione.Password & ";" & "User ID=" & argDBPubblicazione.User & ";")
                connStringPublisher = connStringPublisher.Replace("Persist Security Info=False;", "Persist Security Info=True;")
            End If

            dbPubblicazione.InitializeWithConnectionString(connStringPublisher)

            Dim q As New Data.FdQuery(dbPubblicazione.Database, 30)
            ' Doubling the quotes keeps a name with an apostrophe inside the literal. This row is
            ' read from the publisher database itself, while AccediTabelleReplica read the
            ' caller's database.
            q.CommandText = "SELECT * FROM VellelioReplica WHERE Pubblicazione = '" & Replace(PublicationName, "'", "''") & "' "
            q.Execute()

            If q.Count = 0 Then
                MsgBox.Error(Nothing, "La pubblicazione" & TraApici(PublicationName, "'", "'", True) & _
                           "non è presente nella tabella 'VellelioReplica", False)
                Return False
            End If

            ' Only the first matching row supplies the publisher, distributor, database and
            ' publication type.
            q.MoveAt(0)
            publisher = q.Row("IstanzaDiPubblicazione").ToString
            distributor = q.Row("IstanzaDiDistribuzione").ToString
            nomeDBPubblicazione = q.Row("DataBasePubblicazione").ToString
            tipoPubblicazione = q.Row("TipoDiPubblicazione").ToString

            'stabilisco la connessione al database di sottoscrizione.
            'Ottengo i parametri di sottoscrizione della sincronizzazione
            connStringSubscriber = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=DataBase;Data Source=Server"
            connStringSubscriber = connStringSubscriber.Replace("Server", argDBSottoscrizione.ServerName)
            connStringSubscriber = connStringSubscriber.Replace("DataBase", argDBSottoscrizione.DatabaseName)

            If Not argDBSottoscrizione.IsConnectionTrust Then
                connStringSubscriber = connStringSubscriber.Replace("Integrated Security=SSPI;", "Password=" & argDBSottoscrizione.Password & ";" & "User ID=" & argDBSottoscrizione.User & ";")
                connStringSubscriber = connStringSubscriber.Replace("Persist Security Info=False;", "Persist Security Info=True;")
            End If

            'Creazione di un nuova connessione al DB
            dbSottoscrizione.InitializeWithConnectionString(connStringSubscriber)


            'Recupero il nome dell'istanza SQL di subscribe 
            'read 'TrueName', must login first
            Dim sqlServer As New SQLDMO.SQLServer2Class

            ' This login always uses SQL authentication, whatever IsConnectionTrust says for the
            ' subscriber.
            sqlServer.LoginSecure = False

            sqlServer.Login = "admdiplo"
            sqlServer.Password = "<PASSWORD>"


            sqlServer.Connect(argDBSottoscrizione.ServerName)
            ' The subscriber passed to the agent is the name the instance reports for itself,
            ' which can differ from the address stored in ServerName.
            subscriber = sqlServer.TrueName
            nomeDBSottoscrizione = argDBSottoscrizione.DatabaseName


            'recupero il programma da eseguire.
            Select Case tipoPubblicazione

                Case TipoDiPubblicazioneEnum.Merge.ToString
                    ' Reinitialization runs before the agent starts and uses the dbSottoscrizione
                    ' initialized above. If it fails, only a message is shown and the
                    ' synchronization still goes ahead.
                    If reinit Then ReinizializzaSottoscrizioneMerge(nomePubblicazione, nomeDBPubblicazione, publisher, silentMode)
                    ' On the VS2015 product release, " (x86)" is appended to the Program Files
                    ' folder before the agent path is added.
                    nomeProgramma = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                    If Env.ProductRelease = Env.ProductReleaseEnum.VS2015 Then
                        nomeProgramma = nomeProgramma & " (x86)"
                    End If
                    nomeProgramma = nomeProgramma & "\Microsoft SQL Server\90\COM\REPLMERG.EXE "

                    ' A missing agent is reported and the method returns False; the Finally block
                    ' still disconnects the share and the VPN.
                    If Not File.Exists(nomeProgramma) Then

                        'Workaround per far funzionare la procedura
                        processoErrore = "Non è stato trovato il programma per l'esecuzione della replica" & CrLf()
                        processoErrore = processoErrore & TraApici(nomeProgramma, "'", "'", True) & CrLfDoppio()
                        processoErrore = processoErrore & "(Controllare l'installazione di SQLServer)"
                        MsgBox.Error(Nothing, processoErrore, False)
                        Return False
                    End If

                    ' ?? neccessita DbOwner privileges
                    ' SINCRONIZZAZIONE MERGE
                    parametri = " -Publication " & PublicationName
                    ' Each switch is followed by its value. For example, publication Ordini on
                    ' SRV01 begins " -Publication Ordini -Publisher SRV01".
                    parametri = parametri & " -Publisher " & publisher
                    parametri = parametri & " -Distributor " & distributor
                    parametri = parametri & " -Subscriber " & subscriber
                    parametri = parametri & " -PublisherDB " & nomeDBPubblicazione
                    parametri = parametri & " -SubscriberDB " & nomeDBSottoscrizione

                    'Security publisher with 1 to 'Integrated Security', 0 to impose a name & password
                    If Not (argDBPubblicazione.IsConnectionTrust) Then
                        parametri = parametri & " -PublisherLogin " & argDBPubblicazione.User
                        parametri = parametri & " -PublisherPassword " & argDBPubblicazione.Password
                        parametri = parametri & " -PublisherSecurityMode 0 "
                    Else
                        parametri = parametri & " -PublisherSecurityMode 1 "
                    End If

                    'Show details of every operation !!
                    parametri = parametri & " -OutputVerboseLevel 1 "

                    'Security subscriber with 1 to 'Integrated Security', 0 to impose a name & password
                    If Not (argDBSottoscrizione.IsConnectionTrust) Then
                        parametri = parametri & " -SubscriberLogin " & argDBSottoscrizione.User
                        parametri = parametri & " -SubscriberPassword " & argDBSottoscrizione.Password
                        parametri = parametri & " -SubscriberSecurityMode 0 "
                    Else
                        parametri = parametri & " -SubscriberSecurityMode 1 "
                    End If


                    ' A value of 1 selects a pull subscription, which matches the
                    ' sp_reinitmergepullsubscription call used for reinitialization.
                    parametri = parametri & " -SubscriptionType 1 "

                    'Security distributor with 1 to 'Integrated Security', 0 to impose a name & password
                    If Not (argDBPubblicazione.IsConnectionTrust) Then
                        parametri = parametri & " -DistributorLogin " & argDBPubblicazione.User
                        parametri = parametri & " -DistributorPassword " & argDBPubblicazione.Password
                        parametri = parametri & " -DistributorSecurityMode 0 "

                    Else
                        parametri = parametri & " -DistributorSecurityMode 1 "
                    End If

                    'Returns an indicator specifying whether replication can proceed if 
                    'validation can be performed at the time replication is run.
                    '0 : replication proceeds regardless of whether row counts for the 
                    '    Subscriber and Publisher can be validated at the time that 
                    '    replication is run.
                    '1 : replication does not proceed if row counts for the Subscriber 
                    '    and Publisher cannot be validated at the time that replication 
                    '    is run.
                    parametri = parametri & " -Validate 0 "

                    'Specifies whether a check box to upload changes to the Publisher first should be visible and selected 
                    'when synchronizing Merge replication subscriptions.
                    '0 : the check box should be visible, but not selected.
                    '1 : the check box should be visible, and selected.
                    '2 : the check box should not be visible, but the upload changes out of order option is enabled.
                    parametri = parametri & " -ParallelUploadDownload 1 "

                    'Specifies whether the query should wait until execution is complete
                    '-QueryTimeout value
                    '0 : the query never times out. 
                    '300 : the value of 300 seconds (the default value)..
                    parametri = parametri & " -QueryTimeOut 3000 "

                ' The transactional branch ignores reinit and passes no publisher login switches;
                ' only subscriber and distributor security are set, and verbosity is 2.
                Case TipoDiPubblicazioneEnum.Transazionale.ToString
                    nomeProgramma = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                    If Env.ProductRelease = Env.ProductReleaseEnum.VS2015 Then
                        nomeProgramma = nomeProgramma & " (x86)"
                    End If
                    nomeProgramma = nomeProgramma & "\Microsoft SQL Server\90\COM\DISTRIB.EXE "

                    If Not File.Exists(nomeProgramma) Then

                        'Workaround per far funzionare la procedura
                        processoErrore = "Non è stato trovato il programma per l'esecuzione della replica" & CrLf()
                        processoErrore = processoErrore & TraApici(nomeProgramma, "'", "'", True) & CrLfDoppio()
                        processoErrore = processoErrore & "(Controllare l'installazione di SQLServer)"
                        MsgBox.Error(Nothing, processoErrore, False)
                        Return False
                    End If

                    parametri = " -Publication " & PublicationName
                    parametri = parametri & " -Publisher " & publisher
                    parametri = parametri & " -Distributor " & distributor
                    parametri = parametri & " -Subscriber " & subscriber
                    parametri = parametri & " -PublisherDB " & nomeDBPubblicazione
                    parametri = parametri & " -SubscriberDB " & nomeDBSottoscrizione

                    'Show details of every operation !!
                    parametri = parametri & " -OutputVerboseLevel 2 "

                    'Security subscriber with 1 to 'Integrated Security', 0 to impose a name & password
                    If Not (argDBSottoscrizione.IsConnectionTrust) Then
                        parametri = parametri & " -SubscriberLogin " & argDBSottoscrizione.User
                        parametri = parametri & " -SubscriberPassword " & argDBSottoscrizione.Password
                        parametri = parametri & " -SubscriberSecurityMode 0 "

                    Else
                        parametri = parametri & " -SubscriberSecurityMode 1 "
                    End If

                    parametri = parametri & " -SubscriptionType 1 "

                    'Security distributor with 1 to 'Integrated Security', 0 to impose a name & password
                    If Not (argDBPubblicazione.IsConnectionTrust) Then

                        parametri = parametri & " -DistributorLogin " & argDBPubblicazione.User
                        parametri = parametri & " -DistributorPassword " & argDBPubblicazione.Password
                        parametri = parametri & " -DistributorSecurityMode 0 "

                    Else
                        parametri = parametri & " -DistributorSecurityMode 1 "
                    End If


                Case TipoDiPubblicazioneEnum.Snapshot.ToString

                    MsgBox.Warning(Nothing, "Sincronizzazione di tipo 'Snapshot' non ancora implementata", False)
                    Return False

                Case TipoDiPubblicazioneEnum.TransazionaleAggiornabile.ToString

                    MsgBox.Warning(Nothing, "Sincronizzazione di tipo 'Transazionale aggiornabile' non ancora implementata", False)
                    Return False

                ' Any other publication type text, including an empty column, ends here.
                Case Else

                    MsgBox.Warning(Nothing, "Tipo di sincronizzazione errato", False)
                    Return False


            End Select


            '7-lancio la replica.
            Dim MyProcess As New Process


            MyProcess.StartInfo.FileName = nomeProgramma
            MyProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            MyProcess.StartInfo.Arguments = parametri

            ' The agent is started directly, not through the shell. Nothing is redirected, so the
            ' exit code is the only result read back.
            MyProcess.StartInfo.UseShellExecute = False


            ' Genera file CMD in \Documents & Setting\ApplicationData\...
            Dim NomeScript As String = "Sincro" & nomePubblicazione.ToUpper & " DBPub_" & nomeDBPubblicazione & " DBSubs_" & nomeDBSottoscrizione
            CreaScriptReplica(NomeScript, nomeProgramma, parametri, True)


            'effettuo replica
            MyProcess.Start()

            ' Polls once a second and blocks the calling thread until the agent ends. There is no
            ' timeout, so an agent that never exits keeps this method waiting.
            While Not (MyProcess.HasExited)
                Threading.Thread.Sleep(1000)
            End While

            ' A non-zero exit code sets the result to False but still falls through to the Finally
            ' cleanup. A success message is shown only outside silent mode.
            If Not MyProcess.ExitCode = 0 Then
                'Workaround per far funzionare la procedura
                processoErrore = "Il processo di replica è terminato con errori" & CrLf()
                processoErrore = processoErrore & "Exit code = " & MyProcess.ExitCode.ToString & CrLfDoppio()
                processoErrore = processoErrore & "(Avvertire il responsabile del sistema)"
                MsgBox.Error(Nothing, processoErrore, False)
                ris = False
            Else
                If Not silentMode Then MsgBox.Information(Nothing, "Sincronizzazione alla pubblicazione" & TraApici(PublicationName, "'", "'", True) & CrLf() & "avvenuta con successo.")
            End If

        Catch ex As Exception
            ' Any exception, such as a failed connection, SQLDMO login or process start, returns
            ' False after the Finally block runs.
            MsgBox.Error(Nothing, "Errore nella sincronizzazione alla pubblicazione" & TraApici(PublicationName, "'", "'", True) & CrLfDoppio() & ex.Message, False)
            Return False
        Finally
            'sconnette dall'area condivisa (se connessa) e dalla VPN, aperta dalla prima istruzione del Try.
            If connessioneAperta AndAlso IPserver <> Nothing Then
                If Not AccessoReteClass.DisconnettiShare(IPserver, silentMode) Then
                    ris = False
                End If
            End If
            ' Runs whenever the VPN flag is set, even when opening the VPN at the top failed,
            ' because that result was not checked.
            If eseguiConnessioneVPN Then AccessoReteClass.ConnessioneVPN(nomeConnessioneVPN, False, silentMode)
        End Try

        Return ris

    End Function


    ''' <summary>
    ''' Writes a single command line, with the program quoted and then the parameters, into
    ''' %APPDATA%\Vellelio\Scripts Replica\&lt;nomeScript&gt;.cmd. With overwrite False, each call
    ''' adds another line to the same script instead of replacing it.
    ''' </summary>
    Public Shared Sub CreaScriptReplica(ByVal nomeScript As String, ByVal programma As String, ByVal parametri As String, Optional ByVal overwrite As Boolean = True)
        Dim dir, path As String
        Dim sw As StreamWriter

        dir = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Vellelio\Scripts Replica\"

        ' CreateDirectory also creates any missing parent folders.
        If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
        path = dir & nomeScript & ".cmd"

        If overwrite Then
            sw = File.CreateText(path)
        Else
            sw = File.AppendText(path)
        End If

        ' The program path is quoted because the Program Files folder contains spaces; the
        ' parameters are written exactly as built.
        sw.WriteLine(ControlChars.Quote & programma & ControlChars.Quote & " " & parametri)

        sw.Close()
    End Sub


    ''' <summary>
    ''' Fills the publisher and subscriber connection arguments ByRef from the caller's database.
    ''' The publication row is chosen by name only, and the subscription row by name and local node.
    ''' Autenticazione must equal "SQLServerAuthentication" exactly to select an SQL login; any
    ''' other value, including empty, means a trusted connection. Returns False with a message when
    ''' either row is missing.
    ''' </summary>
    Friend Shared Function AccediTabelleReplica(ByVal db As AdDBSelveLia, ByVal NomePubblicazione As String, ByVal nodoLocale As String, ByRef argDBPubblicazione As ConnectionArgs, ByRef argDBSottoscrizione As ConnectionArgs) As Boolean
        Dim q As New Data.FdQuery(db.Database, 30)

        q.CommandText = "SELECT * FROM VellelioReplica WHERE Pubblicazione = '" & Replace(NomePubblicazione, "'", "''") & "' "
        q.Execute()
        ' On an empty result MoveAt(0) throws. The Catch reports this, or any other read error, as
        ' a publication missing from VellelioReplica.
        Try
            q.MoveAt(0)
            argDBPubblicazione.ServerName = q.Row("IstanzaDiPubblicazione").ToString
            argDBPubblicazione.DatabaseName = q.Row("DatabasePubblicazione").ToString

            If q.Row("Autenticazione").ToString = "SQLServerAuthentication" Then
                argDBPubblicazione.IsConnectionTrust = False
                argDBPubblicazione.User = q.Row("UtenteNome").ToString
                argDBPubblicazione.Password = q.Row("UtentePassword").ToString

            Else
                argDBPubblicazione.IsConnectionTrust = True
            End If

        Catch
            MsgBox.Error(Nothing, "La pubblicazione" & TraApici(NomePubblicazione, "'", "'", True) & _
                           "non è presente nella tabella 'VellelioReplica", False)
            Return False
        End Try


        Dim qq As New Data.FdQuery(db.Database, 30)

        qq.CommandText = "SELECT * FROM VellelioReplicaSottoscrizioni WHERE " & _
                         "Pubblicazione =" & TraApici(NomePubblicazione, "'", "'", True) & _
                         "AND Nodo = " & TraApici(nodoLocale, "'", "'", True)
        qq.Execute()

        ' The same pattern applies to the subscription row: a missing row or a failed read leaves
        ' the subscriber arguments partly filled and returns False.
        Try
            qq.MoveAt(0)
            argDBSottoscrizione.ServerName = qq.Row("IstanzaDiSottoscrizione").ToString
            argDBSottoscrizione.DatabaseName = qq.Row("DatabaseSottoscrizione").ToString

            If qq.Row("Autenticazione").ToString = "SQLServerAuthentication" Then
                argDBSottoscrizione.IsConnectionTrust = False
                argDBSottoscrizione.User = qq.Row("UtenteNome").ToString
                argDBSottoscrizione.Password = qq.Row("UtentePassword").ToString
            Else
                argDBSottoscrizione.IsConnectionTrust = True
            End If

        Catch
            MsgBox.Error(Nothing, "La pubblicazione" & TraApici(NomePubblicazione, "'", "'", True) & _
                           "non è presente nella tabella 'VellelioReplicaSottoscrizioni", False)
            Return False
        End Try
        Return True
    End Function


    Public Shared Sub ReinizializzaSottoscrizioneMerge(ByVal pubblicationName As String, ByVal databasePublication As String, ByVal serverPublication As String, ByVal silentMode As Boolean)
        Dim q As Data.FdNonQuery
        Try
            q = New Data.FdNonQuery(dbSottoscrizione.Database, 30)
            ' The 3000-second timeout replaces the 30 seconds given to the constructor.
            q.CommandTimeout = 3000
            q.CommandText = " exec sp_reinitmergepullsubscription @publisher = N'" & Replace(serverPublication, "'", "''") & "', " & _
                            "@publisher_db = N'" & Replace(databasePublication, "'", "''") & "', " & _
                            "@publication = N'" & Replace(pubblicationName, "'", "''") & "', " & _
                            "@upload_first = N'true' " & vbNewLine
            q.Execute()
            If Not silentMode Then MsgBox.Information(Nothing, "Pubblicazione" & TraApici(pubblicationName, "'", "'", True) & "reinizializzata con successo.")
        Catch ex As Exception
            MsgBox.Stop(Nothing, "Errore nell'inizializzazione della pubblicazione" & TraApici(pubblicationName, "'", "'", True) & CrLfDoppio() & ex.Message, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Decrypts Base64 DES ciphertext into a UTF-8 string. The key is the first 8 characters of
    ''' sEncryptionKey encoded as UTF-8, and the IV is fixed. A key that is not exactly 8 bytes
    ''' throws and returns "-1"; this happens with fewer than 8 characters or with multibyte
    ''' characters such as "è". Bad Base64 or wrong padding also returns "-1", which cannot be told
    ''' apart from a plaintext of "-1".
    ''' </summary>
    Public Shared Function Decrypt(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String
        Dim key() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray(stringToDecrypt.Length) As Byte

        Try
            key = System.Text.Encoding.UTF8.GetBytes(Left(sEncryptionKey, 8))
            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(stringToDecrypt)
            Dim ms As New MemoryStream()
            ' In Write mode the decrypted bytes collect in ms. FlushFinalBlock processes the last
            ' block and strips the padding, and it throws if the key or the data do not match.
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(key, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return encoding.GetString(ms.ToArray)
        Catch ex As Exception
            Return "-1"
        End Try

    End Function

End Class
