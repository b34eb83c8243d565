Imports Vellelio.Configuration

''' <summary>
''' Example host of 008 (a library): starts as a commerce program (002's example's start) and shows MailFaxForm.
''' Optional arguments, the servers this station uses, kept in its spool server (SpoolServer, named as the
''' user, as an administrator sets it): smtp=HOST (mail sent on port 25 without authentication),
''' pop3=HOST:PORT utente=USER password=PASSWORD (its mailbox); sito=HOST:PORT, the SharePoint site administered.
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        ' The commerce database keeps no dataset version (VellelioVersione) to check.
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Dim options As New Dictionary(Of String, String)
        For Each arg As String In Vellelio.Configuration.Env.Initialize(args)
            If arg.Contains("=") Then options(arg.Substring(0, arg.IndexOf("="c))) = arg.Substring(arg.IndexOf("="c) + 1)
        Next
        Application.EnableVisualStyles()
        Application.Run(New MailFaxForm(options))
        Return 0
    End Function

End Module

''' <summary>
''' Mail and Fax open the recipients pickers (customers and suppliers of VellelioCommerce, Outlook, typed ones),
''' from which the message is composed and sent. Posta in arrivo lists the station's POP3 mailbox; Leggi and
''' Cancella act on the message chosen. SharePoint: the library named in Libreria is created, given the fields
''' of its rows in the grid (SharePointTabelleDettaglio, Salva campi writes them) and a folder (Cartella, which
''' the environment archives into: SpoolSharePoint); users join a group of the site.
''' </summary>
Friend Class MailFaxForm
    Inherits Form

    Private ReadOnly _selveLia As New SelveLia.DB.AdDBSelveLia
    Private ReadOnly _commerce As String = DatabaseClass.GetConnectionString("VellelioCommerce")
    Private ReadOnly _sito As String
    Private ReadOnly _pulsanti As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 150}
    Private ReadOnly _posta As New ListBox With {.Dock = DockStyle.Left, .Width = 380}
    Private ReadOnly _testo As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Both}
    Private ReadOnly _campi As New DataGrid With {.Dock = DockStyle.Bottom, .Height = 200}

    Public Sub New(ByVal options As Dictionary(Of String, String))
        Text = "Vellelio.MailFax"
        ClientSize = New Size(900, 620)
        _selveLia.InitializeWithConnectionString(DatabaseClass.GetConnectionString("SelveLia"))
        If options.ContainsKey("smtp") Then ImpostaServer(options)
        _sito = If(options.ContainsKey("sito"), options("sito"), "")
        If _sito <> "" Then SharepointWebServiceClass.SharePointInitialize(DatabaseClass.GetConnectionString("SelveLia"), _sito, False, Env.User.Name)
        _selveLia.Database.Load(_selveLia.SharePointTabelleDettaglio.Table)
        _campi.DataSource = _selveLia.SharePointTabelleDettaglio.Table
        For Each c As DataColumn In _selveLia.SharePointTabelleDettaglio.Table.Columns
            If Not c.AllowDBNull Then c.DefaultValue = If(c.DataType Is GetType(String), "", If(c.DataType Is GetType(Date), CObj(Today), Convert.ChangeType(0, c.DataType)))
        Next

        AddButton("Mail", Sub() InterfacciaMailFaxClass.Attiva(Me, New InterfacciaMailFaxDataset, InterfacciaMailFaxClass.FormDaVisualizzareEnum.SelezioneDestinatariMail, _commerce))
        AddButton("Fax", Sub() InterfacciaMailFaxClass.Attiva(Me, New InterfacciaMailFaxDataset, InterfacciaMailFaxClass.FormDaVisualizzareEnum.SelezioneDestinatariFax, _commerce))
        AddButton("Posta in arrivo", AddressOf PostaInArrivo)
        AddButton("Leggi", Sub() If Casella(Function(s, p, u, pw) VellelioMailRemoteAccessClass.LeggiUnaMail(Numero(), s, p, u, pw, False, False)) Then _testo.Text = VellelioMailRemoteAccessUtilityClass.MailBody)
        AddButton("Cancella", Sub() If Casella(Function(s, p, u, pw) VellelioMailRemoteAccessClass.CancellaUnaMail(Numero(), s, p, u, pw, False, False)) Then PostaInArrivo())
        Dim libreria = AddBox("Libreria"), descrizione = AddBox("Descrizione"), cartella = AddBox("Cartella")
        AddButton("Salva campi", Sub() _selveLia.SharePointTabelleDettaglio.Commit())
        AddButton("Crea libreria", Sub() SharepointWebServiceClass.LibraryCreate(SharepointWebServiceClass.listService, libreria.Text, descrizione.Text, SharepointWebServiceClass.LibraryTemplateID, False))
        AddButton("Aggiungi campi", Sub() SharepointWebServiceClass.LibraryAddFields(SharepointWebServiceClass.listService, SharepointWebServiceClass.viewService, "All Documents", libreria.Text, False))
        AddButton("Crea cartella", Sub() If SharepointWebServiceClass.FolderCreate(SharepointWebServiceClass.dwsService, libreria.Text, cartella.Text, False) Then Archivio(libreria.Text, cartella.Text, descrizione.Text))
        AddButton("Elimina libreria", Sub() SharepointWebServiceClass.LibraryDelete(SharepointWebServiceClass.listService, libreria.Text, False))
        Dim gruppo = AddBox("Gruppo"), login = AddBox("Utente")
        AddButton("Aggiungi utente", Sub() SharepointWebServiceClass.AddUser(SharepointWebServiceClass.userGroupService, gruppo.Text, login.Text, login.Text, "", "", False))
        AddButton("Gruppi e utenti", Sub() _testo.Text = String.Join(vbCrLf, SharepointWebServiceClass.GetGroups()) & vbCrLf & vbCrLf & String.Join(vbCrLf, SharepointWebServiceClass.GetUsers()))
        Controls.AddRange({_testo, _posta, _campi, _pulsanti})
    End Sub

    Private Sub AddButton(ByVal text As String, ByVal action As Action)
        Dim button As New Button With {.Text = text, .AutoSize = True}
        AddHandler button.Click, Sub() action()
        _pulsanti.Controls.Add(button)
    End Sub

    Private Function AddBox(ByVal label As String) As TextBox
        Dim box As New TextBox With {.Width = 140}
        _pulsanti.Controls.AddRange({New Label With {.Text = label, .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, box})
        Return box
    End Function

    ''' <summary>The station's spool server: mail through the given servers, fax, pop-ups managed by 013's example.</summary>
    Private Sub ImpostaServer(ByVal options As Dictionary(Of String, String))
        Dim server = _selveLia.SpoolServer
        If Not server.Read(Env.User.Name) Then
            server.NewRow(True, True)
            server.Row.Server = Env.User.Name
            server.Add()
        End If
        Dim pop3 = If(options.ContainsKey("pop3"), options("pop3"), ":110").Split(":"c)
        With server.Row
            .OperativitaTipo = "InvioAutomaticoDocumenti" : .MailServerTipo = "Windows" : .FaxServerTipo = "Windows" : .FaxServerNome = "FAX"
            .MailServerNomeSmtp = options("smtp") : .MailServerPortaSmtp = 25 : .MailAutenticazioneTipo = "2"
            .MailServerNomePop3 = pop3(0) : .MailServerPortaPop3 = CInt(pop3(1))
            .MailUtente = If(options.ContainsKey("utente"), options("utente"), "") : .MailPassword = If(options.ContainsKey("password"), options("password"), "")
            .MailMittente = Env.User.Name & "@localhost" : .MailBox = .MailMittente : .FaxMittenteNome = Env.User.Name
            .PulsazioniIntervalloMillisecondi = 1000 : .PopUpPulsazioni = 1 : .PopUpGestoreNome = "Vellelio.Spool.Example" : .PopUpPausaMillisecondi = 3000 : .PopUpMovimentoMillisecondi = 15
            .Attivo = True
        End With
        server.Commit()
    End Sub

    ''' <summary>Runs a POP3 call on the mailbox of the station's spool server.</summary>
    Private Function Casella(ByVal chiamata As Func(Of String, Integer, String, String, Boolean)) As Boolean
        If Not _selveLia.SpoolServer.Read(Env.User.Name) Then Return False
        With _selveLia.SpoolServer.Row
            Return chiamata(.MailServerNomePop3, .MailServerPortaPop3, .MailUtente, .MailPassword)
        End With
    End Function

    Private Sub PostaInArrivo()
        _posta.Items.Clear()
        If Not Casella(Function(s, p, u, pw) VellelioMailRemoteAccessClass.GetIntestazioni(s, p, u, pw, False, False)) Then Return
        For i As Integer = 0 To VellelioMailRemoteAccessUtilityClass.MailNumeri.Length - 1
            _posta.Items.Add(VellelioMailRemoteAccessUtilityClass.MailNumeri(i) & "  " & VellelioMailRemoteAccessUtilityClass.MailMittenti(i) & "  " & VellelioMailRemoteAccessUtilityClass.MailSoggetti(i))
        Next
    End Sub

    ''' <summary>The number of the message chosen in the list.</summary>
    Private Function Numero() As Integer
        Return CInt(Split(CStr(If(_posta.SelectedItem, "0")))(0))
    End Function

    ''' <summary>The folder as an archive of the environment (SpoolSharePoint), on the site administered, reached as this user.</summary>
    Private Sub Archivio(ByVal libreria As String, ByVal cartella As String, ByVal descrizione As String)
        Dim archivio = _selveLia.SpoolSharePoint
        Dim ambiente = Env.User.CurrentExecutionEnvironment.Name
        If Not archivio.Read(ambiente, libreria, cartella) Then
            archivio.NewRow(True, True)
            archivio.Row.AmbienteDiEsecuzione = ambiente : archivio.Row.Tabella = libreria : archivio.Row.Cartella = cartella
            archivio.Add()
        End If
        archivio.Row.Descrizione = descrizione : archivio.Row.Sito = _sito : archivio.Row.NomeUtente = Env.User.Name
        archivio.Commit()
    End Sub

End Class
